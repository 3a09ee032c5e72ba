Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection

<Collection("App")>
Public Class ServerTests
    Private ReadOnly main As frmMain = AppFixture.Main

    ''' <summary>Puts the desktop stand-ins of stubs/ first on PATH and returns their log.</summary>
    Private Function DesktopLog() As String
        Dim desktop As String = Path.GetFullPath(Path.Combine(Path.GetDirectoryName(GetType(AppFixture).Assembly.Location), "..", "..", "..", "..", "..", "stubs", "desktop"))
        If Not Environment.GetEnvironmentVariable("PATH").StartsWith(desktop) Then
            Environment.SetEnvironmentVariable("PATH", desktop & ":" & Environment.GetEnvironmentVariable("PATH"))
        End If
        ' Ticks make a new log file per call, so lines from earlier tests are never counted.
        Dim log As String = Path.Combine(AppFixture.Media, "desktop" & Now.Ticks & ".log")
        Environment.SetEnvironmentVariable("STANDIN_LOG", log)
        Return log
    End Function

    Private Function Lines(ByVal log As String, ByVal count As Integer) As String()
        ' Waits up to 10 s for the log to reach count lines; PumpUntil fails the test on timeout.
        Ui.PumpUntil(Function() File.Exists(log) AndAlso File.ReadAllLines(log).Length >= count, 10)
        Return File.ReadAllLines(log)
    End Function

    Private Function UpdateFile(ByVal appID As String, ByVal users As String) As String
        Dim file As String = Path.Combine(AppFixture.Media, "update" & appID & ".xml")
        ' Writes the smallest update file the check needs: an AppID, the AppUsers text and
        ' AppDebug set to False.
        IO.File.WriteAllText(file, "<Zenvitor><AppID>" & appID & "</AppID><AppUsers>" & users & "</AppUsers><AppDebug>False</AppDebug></Zenvitor>")
        Return file
    End Function

    <Fact>
    Public Sub UpdateCheckAsksOnlyForANewerVersion()
        Dim asked As String = Nothing
        Try
            ' Deleting any earlier update file means its absence after the first check shows that
            ' nothing was saved.
            If File.Exists(Func.Update_FileName) Then File.Delete(Func.Update_FileName)
            ' 1060 equals Func.AppID (see StartTests), so it is not newer and must not be offered.
            Func.WebUpdateAddress = UpdateFile("1060", "")
            main.CheckedUpdate()
            Assert.False(Func.DetectedNewVersion)
            Assert.False(File.Exists(Func.Update_FileName))
            ' A newer version is saved and offered; No goes on.
            Func.WebUpdateAddress = UpdateFile("1061", "user@example.org")
            ' The prompt form is matched by its type name, and No is found by its text once the
            ' '&' access-key markers are removed.
            Ui.Answer(Of Form)(Function(f) f.GetType.Name = "MessageBoxForm", Sub(f)
                                   asked = f.Controls.OfType(Of Label).Select(Function(l) l.Text).FirstOrDefault
                                   f.Controls.OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = "No").PerformClick()
                               End Sub)
            main.CheckedUpdate()
            Assert.True(Func.DetectedNewVersion)
            Assert.Contains("<AppID>1061</AppID>", File.ReadAllText(Func.Update_FileName))
            ' The AppDebug value from the update file is copied into the config file.
            Assert.Equal("False", ini.GetINI("Main", "AppDebug", "", Func.Config_FileName))
            ' A missing file counts as no update.
            Func.WebUpdateAddress = Path.Combine(AppFixture.Media, "none.xml")
            main.CheckedUpdate()
            Assert.False(Func.DetectedNewVersion)
        Finally
            ' Restored in Finally so later update checks do not read the files written here.
            Func.WebUpdateAddress = "http://127.0.0.1:9/update.xml"
        End Try
    End Sub

    <Fact>
    Public Sub ReportReachesTheServerWithTheCounts()
        Dim output As String = Ui.NewBatch()
        ' The count is taken before converting, so the report must show it raised by exactly one.
        Dim before As Integer = Func.myReport.ReportConvert_OKCount
        main.MyProfileShow1.Index = 0
        main.AddFiles(Ui.MakeClip("report.avi", 2, "320x240", "-c:v mpeg4"))
        Ui.ConvertAll(60)
        ' Port 0 lets the system pick a free port, which is read back from LocalEndpoint for the
        ' address.
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim request As String = ""
        ' Two requests, each answered in the charset the header names.
        Dim server As New Threading.Thread(Sub()
                                               For k As Integer = 1 To 2
                                                   Using client As TcpClient = listener.AcceptTcpClient(), reader As New StreamReader(client.GetStream)
                                                       Dim line As String = reader.ReadLine
                                                       While line <> ""
                                                           request &= line & vbLf
                                                           line = reader.ReadLine
                                                       End While
                                                       Dim body(511) As Char
                                                       request &= New String(body, 0, reader.Read(body, 0, 512))
                                                       Dim answer As Byte() = Text.Encoding.GetEncoding("iso-8859-1").GetBytes("HTTP/1.0 200 OK" & vbCrLf & "Content-Type: text/plain; charset=iso-8859-1" & vbCrLf & "Content-Length: 4" & vbCrLf & vbCrLf & "café")
                                                       client.GetStream.Write(answer, 0, answer.Length)
                                                   End Using
                                               Next
                                           End Sub)
        server.Start()
        Func.WebReportAddress = "http://127.0.0.1:" & CType(listener.LocalEndpoint, IPEndPoint).Port & "/report"
        Func.上报数据()
        Assert.Equal("café", Func.myReport.上传升级通知())
        ' The join is bounded to 5 s, so a missing second request cannot hang the test.
        server.Join(5000)
        listener.Stop()
        Assert.StartsWith("POST /report", request)
        Assert.Contains("OKCount=" & (before + 1), request)
        ' The counts are sent as &-joined name=value pairs in the request body.
        Assert.Contains("&ErrorCount=" & Func.myReport.ReportConvert_ErrorCount & "&TotalCount=" & Func.myReport.ReportConvert_TotalCount, request)
        Assert.Contains("AppVersion=V1.3.1", request)
    End Sub

    <Fact>
    Public Sub FolderButtonShowsTheInputInExplorer()
        Dim log As String = DesktopLog()
        Ui.NewBatch()
        Dim clip As String = Ui.MakeClip("shown.avi", 2, "320x240", "-c:v mpeg4")
        main.AddFiles(clip)
        FuncConvert.SelectedItemIndex = 0
        Ui.Click(main.btnOpenFolder)
        ' Exactly one logged line is expected: explorer with /select and the full input path.
        Assert.Equal({"explorer /select," & clip}, Lines(log, 1))
    End Sub
End Class
