''' <summary>
''' When the form loads, writes a separator line to the log, followed by the OS version string with
''' its major and minor numbers, and the processor count.
''' </summary>
Public Class frmLoad

    Private Sub frmLoad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Log("--------------------------------------------------------------------------------" & vbCrLf, True)
        Dim oSInfo As OperatingSystem = Environment.OSVersion
        Log("OS.OS Version:" & oSInfo.ToString & "  Major:" & oSInfo.Version.Major & "   Minor" & oSInfo.Version.Minor, True)
        oSInfo = Nothing
        Log("OS.CPU Count:" & Environment.ProcessorCount.ToString, True)
    End Sub
End Class
