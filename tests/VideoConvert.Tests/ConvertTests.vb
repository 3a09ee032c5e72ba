Imports System.IO
Imports System.Reflection

<Collection("App")>
Public Class ConvertTests
    Private ReadOnly main As frmMain = AppFixture.Main

    ''' <summary>Drops files on the list as Explorer does.</summary>
    Private Sub Drop(ByVal ParamArray files As String())
        ' A FileDrop data object holding the path array, with Link both allowed and chosen, is
        ' what the list's drop handler receives from Explorer.
        Dim e As New DragEventArgs(New DataObject(DataFormats.FileDrop, files), 0, 0, 0, DragDropEffects.Link, DragDropEffects.Link)
        ' OnDragDrop is protected, so it is called by reflection; this raises the list's DragDrop
        ' handlers without a real drag.
        GetType(Control).GetMethod("OnDragDrop", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(main.ListView_Convert, {e})
    End Sub

    Private Function Row(ByVal i As Integer) As ConvertParm
        ' A row's Tag holds its index in FuncConvert.myConvertParm, not its place in the list.
        ' After a removal the two differ.
        Return FuncConvert.myConvertParm(CInt(main.ListView_Convert.Items(i).Tag))
    End Function

    <Fact>
    Public Sub AddFilesProbesEachFile()
        Ui.NewBatch()
        Dim clip As String = Ui.MakeClip("add.avi", 6, "320x240", "-c:v mpeg4")
        ' ffmpeg's AMV muxer needs mono IMA ADPCM at 22050 Hz with one audio block per video
        ' frame: 22050 / 25 fps = 882 samples.
        Dim amv As String = Ui.MakeClip("add.amv", 3, "160x128", "-c:v amv -pix_fmt yuvj420p -c:a adpcm_ima_amv -ar 22050 -ac 1 -block_size 882 -r 25")
        Dim bad As String = Path.Combine(AppFixture.Media, "bad.avi")
        File.WriteAllText(bad, "not a video")
        Dim message = Ui.AnswerMessage()
        ' Of the three dropped paths only the real clip becomes a row. The .avi holding text is
        ' refused with the error message checked below.
        Drop(clip, bad, Path.Combine(AppFixture.Media, "note.txt"))
        ' AMV files are not taken by drag and drop; the Add dialog hands them on.
        main.AddFiles(amv)
        Assert.Equal(Lang.ErrorMessage_frmMain_AddFiles.Trim, message())
        With main.ListView_Convert
            Assert.Equal(2, .Items.Count)
            Assert.Equal("add.avi", .Items(0).SubItems(Position_Convert_FileName).Text)
            Assert.Equal("00:00:06", .Items(0).SubItems(Position_Convert_Duration).Text)
            ' The output name keeps the input's base name and takes the extension of the chosen
            ' profile.
            Assert.Equal("add.amv", .Items(0).SubItems(Position_Convert_OutputFile).Text)
            Assert.True(.Items(0).SubItems(Position_Convert_Checked).Checked)
            Assert.Equal(320, Row(0).Width)
            Assert.False(.Items(1).SubItems(Position_Convert_Checked).Checked)
            ' An AMV row cannot be checked: the click is undone with a message.
            message = Ui.AnswerMessage()
            .Items(1).SubItems(Position_Convert_Checked).Checked = True
            Assert.False(.Items(1).SubItems(Position_Convert_Checked).Checked)
            Assert.Contains("only support preview", message())
            ' A click on the check box column's header unchecks every row, the next checks them.
            Dim header = GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic)
            ' A left press at (5, 5) falls on the first column's header. The first press clears
            ' every check and sets that header's image to 1.
            header.Invoke(main.ListView_Convert, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
            Assert.Equal({1, 0, 0}, {.Columns(0).ImageIndex, If(.Items(0).SubItems(0).Checked, 1, 0), If(.Items(1).SubItems(0).Checked, 1, 0)})
            ' Checking all rows again is expected to show the AMV message once more, since that
            ' row refuses the check.
            message = Ui.AnswerMessage()
            header.Invoke(main.ListView_Convert, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
            Assert.Equal({0, 1, 0}, {.Columns(0).ImageIndex, If(.Items(0).SubItems(0).Checked, 1, 0), If(.Items(1).SubItems(0).Checked, 1, 0)})
        End With
        Assert.Equal(Lang.InfoMessage_frmMain_TaskCount & "2", main.lblJobs.Text)
    End Sub

    <Fact>
    Public Sub RemoveAndClearAskFirst()
        Ui.NewBatch()
        Dim clip As String = Ui.MakeClip("remove.avi", 2, "320x240", "-c:v mpeg4")
        Drop(clip, clip, clip)
        main.ListView_Convert.Items(1).Selected = True
        ' Remove goes by both the selection and SelectedItemIndex, so the test sets the two
        ' together.
        FuncConvert.SelectedItemIndex = 1
        Ui.Answer(Of frmConfirmationYesNo)(Sub(f) Ui.Click(f.btnNo))
        main.Remove()
        Assert.Equal(3, main.ListView_Convert.Items.Count)
        Ui.Answer(Of frmConfirmationYesNo)(Sub(f)
                                               ' Yes with the do-not-ask box ticked clears
                                               ' Config_ConvertAskDelete, so later removals run
                                               ' without a dialog. The end of the test sets it back
                                               ' for the other tests.
                                               f.CheckBox_notaskme.Checked = True
                                               Ui.Click(f.btnYes)
                                           End Sub)
        main.Remove()
        Assert.Equal(2, main.ListView_Convert.Items.Count)
        Assert.False(Func.Config_ConvertAskDelete)
        ' The remembered row is no longer selected: nothing is removed, the count stays.
        main.ListView_Convert.Items(0).Selected = False
        main.ListView_Convert.Items(1).Selected = True
        FuncConvert.SelectedItemIndex = 0
        main.Remove()
        Assert.Equal(Lang.InfoMessage_frmMain_TaskCount & "2", main.lblJobs.Text)
        main.Clear()
        Assert.Equal(0, main.ListView_Convert.Items.Count)
        Func.Config_ConvertAskDelete = True
    End Sub

    <Fact>
    Public Sub ConvertWritesEachCheckedRow()
        Dim output As String = Ui.NewBatch()
        Drop(Ui.MakeClip("conv1.avi", 6, "320x240", "-c:v mpeg4"), Ui.MakeClip("conv2.avi", 4, "352x288", "-c:v mpeg4"), Ui.MakeClip("conv3.mov", 4, "320x240", "-c:v mpeg4 -c:a aac"))
        Ui.ChooseProfile(0)
        Ui.ConvertAll()
        ' The MOV row goes through profile 4 (WMV) first; that file is removed afterwards.
        Assert.False(File.Exists(Path.Combine(output, "conv3.amv.wmv")))
        For Each name As String In {"conv1.amv", "conv2.amv", "conv3.amv"}
            Dim file As String = Path.Combine(output, name)
            ' ffprobe prints one codec per stream, video then audio. Windows line ends are turned
            ' into plain line feeds before the compare.
            Assert.Equal("amv" & vbLf & "adpcm_ima_amv", Ui.Probe("stream=codec_name", file).Replace(vbCrLf, vbLf))
        Next
        ' Unregistered: 30 % of each length is converted, so 6 s gives 2 s.
        Assert.Equal("complete", Row(0).Video_ConvertStatus)
        ' A finished row is unchecked, so the next ConvertAll leaves it out. Only row 0 is checked
        ' again, which is why conv2.mp4 never appears.
        Assert.False(main.ListView_Convert.Items(0).SubItems(Position_Convert_Checked).Checked)
        ' A general profile: H.264 MP4 at 640x480.
        main.ListView_Convert.Items(0).SubItems(Position_Convert_Checked).Checked = True
        Ui.ChooseProfile(3)
        Ui.ConvertAll()
        Dim mp4 As String = Path.Combine(output, "conv1.mp4")
        Assert.Equal("h264" & vbLf & "640" & vbLf & "480", Ui.Probe("stream=codec_name,width,height -select_streams v", mp4).Replace(vbCrLf, vbLf))
        ' Precision 0 rounds both values to whole seconds, so any length from 1.5 to 2.5 passes;
        ' 30 % of 6 s is 1.8.
        Assert.Equal(2.0, CDbl(Ui.Probe("format=duration", mp4)), 0)
        Assert.False(File.Exists(Path.Combine(output, "conv2.mp4")))
        Assert.Equal(Lang.btnStart, main.lblStartStop.Text)
    End Sub

    <Fact>
    Public Sub FailingRowAfterARemovalMarksItsOwnRecord()
        Ui.NewBatch()
        Drop(Ui.MakeClip("kept.avi", 2, "320x240", "-c:v mpeg4"), Ui.MakeClip("failing.mp3", 2, ""))
        ' The record of the row about to go is kept. Afterwards Row(0) is the MP3 row, whose Tag
        ' still points to its own record, so the two status checks tell the records apart.
        Dim removed As ConvertParm = Row(0)
        main.ListView_Convert.Items(0).Selected = True
        FuncConvert.SelectedItemIndex = 0
        Ui.Answer(Of frmConfirmationYesNo)(Sub(f) Ui.Click(f.btnYes))
        main.Remove()
        ' DV PAL takes no MP3 alone, so the encoder fails the MP3 row.
        Ui.ChooseProfile(7)
        Ui.ConvertAll()
        Assert.Equal("error", Row(0).Video_ConvertStatus)
        Assert.NotEqual("error", removed.Video_ConvertStatus)
    End Sub

    <Fact>
    Public Sub RowRemovedDuringTheBatchIsLeftOut()
        Dim output As String = Ui.NewBatch()
        Drop(Ui.MakeClip("busy.avi", 60, "320x240", "-c:v mpeg4"), Ui.MakeClip("gone.avi", 2, "320x240", "-c:v mpeg4"))
        Ui.ChooseProfile(3)
        Func.Config_ConvertOpenFolder = False
        Ui.Answer(Of frmConvertNote)(Sub(f) Ui.Click(f.btnLater))
        Ui.Click(main.btnConvert)
        ' Convert_PID stays -1 until an encoder process runs, so this waits until the first encode
        ' has started.
        Ui.PumpUntil(Function() VideoConvertModule.Convert_PID <> -1, 30)
        main.ListView_Convert.Items(1).Selected = True
        FuncConvert.SelectedItemIndex = 1
        main._remove()
        Ui.PumpUntil(Function() Not main.isConverting, 120)
        Assert.Equal("complete", Row(0).Video_ConvertStatus)
        Assert.False(File.Exists(Path.Combine(output, "gone.mp4")))
    End Sub

    <Fact>
    Public Sub StopEndsTheRunningEncoder()
        Dim output As String = Ui.NewBatch()
        Func.Config_ConvertOpenFolder = False
        Drop(Ui.MakeClip("long.avi", 200, "320x240", "-c:v mpeg4"))
        Ui.ChooseProfile(17)
        Ui.Answer(Of frmConvertNote)(Sub(f) Ui.Click(f.btnLater))
        Ui.Click(main.btnConvert)
        Ui.PumpUntil(Function() VideoConvertModule.Convert_PID <> -1, 30)
        Dim pid As Integer = VideoConvertModule.Convert_PID
        Ui.Answer(Of frmConfirmationYesNo)(Sub(f) Ui.Click(f.btnYes))
        ' While a batch runs, the same button stops it after a Yes in the confirmation.
        Ui.Click(main.btnConvert)
        Ui.PumpUntil(Function() main.lblStartStop.Text = Lang.btnStart, 30)
        ' GetProcessById throws ArgumentException when no process has that id, which shows the
        ' encoder was ended and not left running.
        Assert.Throws(Of ArgumentException)(Sub() Process.GetProcessById(pid))
        Assert.Equal(-1, VideoConvertModule.Convert_PID)
        Assert.NotEqual("complete", Row(0).Video_ConvertStatus)
    End Sub
End Class
