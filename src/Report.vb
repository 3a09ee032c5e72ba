''' <summary>
''' Usage report of one run: the conversions made and their results. 上传升级通知 sends it to
''' Func.WebReportAddress when the program ends.
''' </summary>
Public Class Report
    Public AppName As String
    Public Email As String = ""
    Public AppVersion As String = ""
    Public ReportConvert_Format As String = ""
    Public ReportConvert_OKCount As Integer = 0
    Public ReportConvert_ErrorCount As Integer = 0
    Public ReportConvert_TotalCount As Integer = 0

    Public Sub New(ByVal appName As String)
        Me.AppName = appName
    End Sub

    ''' <summary>
    ''' Posts the report as a form. A failure is logged and returned, never thrown, so the exit
    ''' goes on.
    ''' </summary>
    Public Function 上传升级通知() As String
        Try
            Dim data As String = "AppName=" & Uri.EscapeDataString(AppName) & _
                "&Email=" & Uri.EscapeDataString(If(Email, "")) & _
                "&AppVersion=" & Uri.EscapeDataString(If(AppVersion, "")) & _
                "&Format=" & Uri.EscapeDataString(ReportConvert_Format) & _
                "&OKCount=" & ReportConvert_OKCount & _
                "&ErrorCount=" & ReportConvert_ErrorCount & _
                "&TotalCount=" & ReportConvert_TotalCount
            Return EasyHttp.Send(Func.WebReportAddress, data, EasyHttp.HTTPMethod.HTTP_POST)
        Catch ex As Exception
            Func.Log("Report error " & ex.Message, True)
            Return "Exception:" & ex.Message
        End Try
    End Function
End Class
