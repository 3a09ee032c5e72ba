Imports System.IO
Imports System.Reflection

<Collection("App")>
Public Class PlayerTests
    Private ReadOnly main As frmMain = AppFixture.Main

    ''' <summary>Queues one clip and selects its row as a click on it does.</summary>
    Private Function QueueOne(ByVal name As String, ByVal seconds As Integer) As ConvertParm
        Ui.NewBatch()
        main.AddFiles(Ui.MakeClip(name, seconds, "320x240", "-c:v mpeg4"))
        FuncConvert.SelectedItemIndex = 0
        Return FuncConvert.myConvertParm(CInt(main.ListView_Convert.Items(0).Tag))
    End Function

    <Fact>
    Public Sub PreviewPlaysSeeksAndStops()
        QueueOne("a-clip-with-a-very-long-name-for-the-title-label.avi", 5)
        main.Play(False)
        ' The long name is shortened to its first 15 characters, "...", and its last 15:
        ' "a-clip-with-a-v" + "..." + "title-label.avi".
        Assert.Equal("a-clip-with-a-v...title-label.avi", main.lblTitle.Text)
        ' The bar's maximum is the clip length in whole seconds, here 5.
        Assert.Equal(5, main.MacTrackBar1.Maximum)
        ' Waiting until the bar reaches at least 1 shows that playback moves it.
        Ui.PumpUntil(Function() main.MacTrackBar1.Value >= 1, 5)
        main.MacTrackBar1.Value = 3
        ' The seek is taken when the bar is released, so MouseUp follows the new value; the range
        ' 3.0 to 3.9 allows playback to move on before the check.
        Ui.Mouse(main.MacTrackBar1, "MouseUp", 0, 0)
        Assert.InRange(main.VideoPlayer_Main.CurrentPosition, 3.0, 3.9)
        ' A click on btnPause is expected to end playback fully: the title is cleared and both bar
        ' and position go back to 0.
        Ui.Click(main.btnPause)
        Assert.Equal("", main.lblTitle.Text)
        Assert.Equal(0, main.MacTrackBar1.Value)
        Assert.Equal(0.0, main.VideoPlayer_Main.CurrentPosition)
    End Sub

    <Fact>
    Public Sub FullScreenPlaysPausesAndStops()
        QueueOne("full.avi", 4)
        Dim duration As Integer = -1, paused As Double = -1, resumed As Boolean
        ' The handler is registered before btnFull is clicked, because the click returns only
        ' after the dialog closes; the timer fires inside the dialog's message loop.
        Ui.Answer(Of frmFullVideo)(Sub(f)
                                       duration = f.VideoPlayer1.Duration
                                       Ui.Click(f.btnPlay)
                                       paused = f.VideoPlayer1.CurrentPosition
                                       Threading.Thread.Sleep(300)
                                       ' resumed holds the comparison: True when the position did
                                       ' not move in 300 ms, so the first btnPlay click paused
                                       ' playback.
                                       resumed = paused = f.VideoPlayer1.CurrentPosition
                                       Ui.Click(f.btnPlay)
                                       Ui.Click(f.btnStop)
                                       f.Close()
                                   End Sub)
        Ui.Click(main.btnFull)
        Assert.Equal(4, duration)
        Assert.True(resumed)
        ' Closing the dialog must leave no frmFullVideo open.
        Assert.False(Application.OpenForms.OfType(Of frmFullVideo).Any)
    End Sub

    <Fact>
    Public Sub TrimChecksTimesAndCutsTheConversion()
        Dim row As ConvertParm = QueueOne("trim.avi", 6)
        Dim messages As New List(Of String)
        Ui.Answer(Of frmTrim)(Sub(f)
                                  ' The four refused pairs are: zero length at the clip's end, an
                                  ' end past the 6 s clip, a start after the end, and an
                                  ' unreadable start. A new AnswerMessage is armed before each OK,
                                  ' and its text is read once the click returns.
                                  For Each times As String() In {({"00:00:06", "00:00:06"}), ({"00:00:01", "00:00:07"}), ({"00:00:03", "00:00:02"}), ({"00:  :01", "00:00:03"})}
                                      f.txtStartTime.Text = times(0)
                                      f.txtEndTime.Text = times(1)
                                      Dim message = Ui.AnswerMessage()
                                      Ui.Click(f.btnOK)
                                      messages.Add(message())
                                  Next
                                  ' A valid range from 1 to 3 s then closes the dialog.
                                  f.txtStartTime.Text = "00:00:01"
                                  f.txtEndTime.Text = "00:00:03"
                                  Ui.Click(f.btnOK)
                              End Sub)
        main.Trim()
        ' The main window takes input again once the dialog is gone.
        Assert.True(main.Enabled)
        ' The expected order shows which message each refused pair maps to: trimError3, 4, 5, then
        ' 1.
        Assert.Equal({Lang.trimError3.Trim, Lang.trimError4.Trim, Lang.trimError5.Trim, Lang.trimError1.Trim}, messages.ToArray)
        ' Trimmed length is end minus start: 3 - 1 = 2.
        Assert.Equal(2, row.Video_TrimmedLength)
        Assert.Equal("00:00:01", main.ListView_Convert.Items(0).SubItems(Position_Convert_StartTime).Text)
        Assert.Equal("00:00:02", main.ListView_Convert.Items(0).SubItems(Position_Convert_TrimmedLength).Text)
        ' Profile 4 writes a .wmv file, which the probe below reads.
        Ui.ChooseProfile(4)
        Ui.ConvertAll()
        ' The trim reaches the encoder as a start of -ss 00:00:01 and a duration of -t 2 seconds.
        Assert.Contains(" -ss 00:00:01 -t 2 ", VideoConvertModule.Convert_Parm_Str)
        ' Precision 0 rounds both values to whole seconds, so small encoder differences in the
        ' probed duration still pass.
        Assert.Equal(2.0, CDbl(Ui.Probe("format=duration", Path.Combine(main.txtOutPath.Text, "trim.wmv"))), 0)
    End Sub

    <Fact>
    Public Sub TrimmedRowIsBoundByTheVideoLength()
        Dim row As ConvertParm = QueueOne("retrim.avi", 6)
        row.Video_TrimmedStartedTime = "00:00:01"
        row.Video_TrimmedEndTime = "00:00:03"
        Dim seen As New List(Of String)
        Ui.Answer(Of frmTrim)(Sub(f)
                                  ' Reset must bring the end back to the full clip, 00:00:06, with
                                  ' the end bar at 6, even though the row was already trimmed to
                                  ' 1–3 s.
                                  Ui.Click(f.btnReset)
                                  seen.Add(f.txtEndTime.Text & " " & f.TrackBar_end.Value)
                                  f.txtStartTime.Text = "00:00:01"
                                  f.txtEndTime.Text = "00:00:05"
                                  Ui.Click(f.btnOK)
                              End Sub)
        main.Trim()
        Assert.Equal("00:00:06 6", seen(0))
        ' The new range 1 to 5 gives 5 - 1 = 4.
        Assert.Equal(4, row.Video_TrimmedLength)
        Assert.Equal("00:00:04", main.ListView_Convert.Items(0).SubItems(Position_Convert_TrimmedLength).Text)
    End Sub

    <Fact>
    Public Sub CropStoresMarginsAndTheConversionCrops()
        Dim row As ConvertParm = QueueOne("crop.avi", 3)
        Dim typed As Short = -1, message As Func(Of String) = Nothing
        Ui.Answer(Of frmCrop)(Sub(f)
                                  ' typed records that a change in the number box reaches the
                                  ' preview control at once.
                                  f.NumericUpDown_top.Value = 20
                                  typed = f.myCropVideo.Crop_Top
                                  ' A bottom margin of 300 on a clip 240 pixels high is refused
                                  ' with cropErrorInfo when OK is clicked.
                                  f.NumericUpDown_bottom.Value = 300
                                  message = Ui.AnswerMessage()
                                  Ui.Click(f.btnOK)
                                  f.NumericUpDown_bottom.Value = 20
                                  f.NumericUpDown_left.Value = 20
                                  f.NumericUpDown_right.Value = 20
                                  f.NumericUpDown_top.Value = 20
                                  Ui.Click(f.btnOK)
                              End Sub)
        main.Crop()
        Assert.True(main.Enabled)
        Assert.Equal(20, typed)
        Assert.Equal(Lang.cropErrorInfo.Trim, message())
        Assert.Equal({20, 20, 20, 20}, {row.Video_CropTop, row.Video_CropBottom, row.Video_CropLeft, row.Video_CropRight})
        ' The WMV profile keeps the source size, so the output shows the crop: 320-40 by 240-40.
        Ui.ChooseProfile(4)
        Ui.ConvertAll()
        ' ffprobe prints width and height on separate lines; CRLF is turned into LF so the
        ' comparison does not depend on line endings.
        Assert.Equal("280" & vbLf & "200", Ui.Probe("stream=width,height -select_streams v", Path.Combine(main.txtOutPath.Text, "crop.wmv")).Replace(vbCrLf, vbLf))
    End Sub

    <Fact>
    Public Sub DraggedCropLineSetsItsBoxAndTheRow()
        Dim row As ConvertParm = QueueOne("drag.avi", 2)
        Dim seen As New List(Of Integer)
        Ui.Answer(Of frmCrop)(Sub(f)
                                  ' zero is the line's starting Left, so the difference measures
                                  ' only the drag.
                                  Dim line As Label = f.myCropVideo.lblDragLeft, zero As Integer = line.Left
                                  Ui.Mouse(line, "MouseDown", 0, 0)
                                  ' Each move's x is taken relative to the label, which has
                                  ' already moved, so the offsets add up: 7 + 5 = 12 pixels.
                                  Ui.Mouse(line, "MouseMove", 7, 0)
                                  Ui.Mouse(line, "MouseMove", 5, 0)
                                  Ui.Mouse(line, "MouseUp", 0, 0)
                                  seen.AddRange({line.Left - zero, f.myCropVideo.Crop_Left, CInt(f.NumericUpDown_left.Value)})
                                  Ui.Click(f.btnOK)
                              End Sub)
        main.Crop()
        ' The line's offset, the control's Crop_Left and the number box all end at 12, so one
        ' pixel of drag equals one unit of crop here.
        Assert.Equal({12, 12, 12}, seen.ToArray)
        Assert.Equal(12, row.Video_CropLeft)
    End Sub

    <Fact>
    Public Sub SwfAndAudioRowsAreRefused()
        Ui.NewBatch()
        ' The swf clip holds FLV video with MP3 audio; the mp3 clip is made with an empty size, so
        ' it has only the sine audio.
        main.AddFiles(Ui.MakeClip("refuse.swf", 2, "320x240", "-c:v flv -c:a libmp3lame -ar 22050"))
        main.AddFiles(Ui.MakeClip("refuse.mp3", 2, ""))
        Dim texts As New List(Of String)
        For Each index As Integer In {0, 1}
            FuncConvert.SelectedItemIndex = index
            ' Clearing every row's selection first makes the chosen row the only one selected for
            ' each Crop call.
            For Each item As GlacialComponents.Controls.GLItem In main.ListView_Convert.Items
                item.Selected = False
            Next
            main.ListView_Convert.Items(index).Selected = True
            Dim message = Ui.AnswerMessage()
            main.Crop()
            texts.Add(message())
        Next
        Dim trimMessage = Ui.AnswerMessage()
        FuncConvert.SelectedItemIndex = 0
        main.Trim()
        ' The literal English texts require English to be the current language.
        Assert.Equal({"Flash(swf) file couldn't crop", "Audio file couldn't crop", "Flash(swf) file couldn't trim"}, {texts(0), texts(1), trimMessage()})
    End Sub
End Class
