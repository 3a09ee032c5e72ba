''' <summary>
''' Lets the user choose start and end times for one queued video while previewing it in an embedded
''' player, then writes the choice back to the conversion list. Load copies the entry's values from
''' myConvertParm at SelectedIndex into the public fields, sizes the sliders and starts the player.
''' The sliders and text boxes both hold the times: the sliders count whole seconds, the boxes hold
''' "hh:mm:ss", and getSec and GetLength convert between them. _playStatus drives both the play
''' button's action and its image. OK checks the times against Video_Length and, when they pass,
''' updates the list row at SelectedItemIndex and the myConvertParm entry named by that row's Tag.
''' </summary>
Public Class frmTrim

    ''' <summary>
    ''' Index into myConvertParm that Load reads, so it must be set before the form is shown.
    ''' </summary>
    Public SelectedIndex As Short
    ''' <summary>
    ''' Video length in whole seconds; it is the maximum for the sliders and the upper bound checked
    ''' by OK.
    ''' </summary>
    Public Video_Length As Integer
    Public Trim_URL As String
    Public Trim_StartTime As String
    Public Trim_EndTime As String
    Public Trim_Length As Integer
    Public Trim_FileName As String

    Private Enum PlayStatus
        StopPlay
        PausePlay
        Playing
    End Enum
    ''' <summary>
    ''' Decides what a play click does and which play/pause image is shown; it starts at StopPlay,
    ''' so a first click would reload the video.
    ''' </summary>
    Private _playStatus As PlayStatus = PlayStatus.StopPlay

#Region "My Form Move Code"
    Private mouse_offset As Point

    Private Sub frmTrim_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove

        Dim mousePos As Point


        If e.Button = MouseButtons.Left Or e.Button = MouseButtons.Right Then
            ' The screen cursor position minus the click point from MouseDown becomes the new form
            ' location, so the grabbed point stays under the cursor; FindForm is resolved at run
            ' time here.
            mousePos = Sender.findform.MousePosition
            mousePos.Offset(-mouse_offset.X, -mouse_offset.Y)
            Sender.findform.Location = mousePos

        End If

    End Sub

    Private Sub frmTrim_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown

        ' Stores the click point so MouseMove can subtract it and keep that point under
        ' the cursor.
        mouse_offset = New Point(e.X, e.Y)  'set the location of our mouse click

    End Sub
#End Region

#Region "Init Player"
    ''' <summary>
    ''' Stops any current playback, loads Trim_URL and marks the state as Playing with the pause
    ''' image shown, so Trim_URL must be set first.
    ''' </summary>
    Public Sub Init_Player()
        With VideoPlayer_Trim
            .Dock = DockStyle.Fill
            .Stop_Video(True)
            .Load_Video(Trim_URL)
            _playStatus = PlayStatus.Playing
            btnPlay.Image = My.Resources.btn_pause_Normal
        End With
    End Sub

#End Region

    Private Sub frmTrim_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        ' Every close path ends here, so the player is stopped, the main form gets focus back and
        ' this form is disposed.
        VideoPlayer_Trim.Stop_Video(True)
        frmMain.Focus()

        Me.Dispose()
    End Sub

    Private Sub frmTrim_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The values are copied before anything else, because Init_Player needs Trim_URL and the
        ' sliders need Video_Length.
        With myConvertParm(SelectedIndex)
            Trim_URL = .Video_FullNameInput
            Video_Length = .Video_PlayTime_Sec
            Trim_StartTime = .Video_TrimmedStartedTime
            Trim_EndTime = .Video_TrimmedEndTime
            Trim_Length = .Video_TrimmedLength
            Trim_FileName = .Video_NameInput
        End With

        MacTrackBar1.Maximum = Video_Length


        Init_Player()

        txtStartTime.Text = Trim_StartTime
        txtEndTime.Text = Trim_EndTime


        ' Each Maximum is set before its Value, since a TrackBar rejects a Value above its
        ' Maximum.
        TrackBar_start.Maximum = Video_Length
        TrackBar_end.Maximum = Video_Length


        TrackBar_start.Value = getSec(Trim_StartTime)
        TrackBar_end.Value = getSec(Trim_EndTime)
    End Sub

    ''' <summary>
    ''' Turns "hh:mm:ss" into seconds, e.g. "01:02:05" gives 3600 + 120 + 5 = 3725; fewer than three
    ''' parts or a non-numeric part throws, which btnOK_Click catches.
    ''' </summary>
    Public Function getSec(ByVal str As String) As Integer
        Dim tsa() As String = Split(str, ":")
        Dim tsHour As Integer = CInt(tsa(0))
        Dim tsMinute As Integer = CInt(tsa(1))
        Dim tsSecond As Integer = CInt(tsa(2))
        Return tsHour * 3600 + tsMinute * 60 + tsSecond
    End Function

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnClose_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnClose.MouseDown
        ' The close, play and stop buttons each swap images on press, hover, leave and release;
        ' the play button's set also depends on _playStatus.
        btnClose.Image = My.Resources.btn_Close_Down
    End Sub

    Private Sub btnClose_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.MouseEnter
        btnClose.Image = My.Resources.btn_Close_Hover
    End Sub

    Private Sub btnClose_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.MouseLeave
        btnClose.Image = My.Resources.btn_Close_Normal
    End Sub

    Private Sub btnClose_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnClose.MouseUp
        btnClose.Image = My.Resources.btn_Close_Normal
    End Sub

    Private Sub btnPlay_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnPlay.MouseDown
        ' While playing, the button shows the pause image, since a click will pause; otherwise it
        ' shows the play image.
        If _playStatus = PlayStatus.Playing Then
            btnPlay.Image = My.Resources.btn_pause_Down
        Else
            btnPlay.Image = My.Resources.btn_play_Down
        End If

    End Sub

    Private Sub btnPlay_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPlay.MouseEnter
        If _playStatus = PlayStatus.Playing Then
            btnPlay.Image = My.Resources.btn_pause_Hover
        Else
            btnPlay.Image = My.Resources.btn_play_Hover

        End If
    End Sub

    Private Sub btnPlay_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPlay.MouseLeave
        If _playStatus = PlayStatus.Playing Then
            btnPlay.Image = My.Resources.btn_pause_Normal
        Else
            btnPlay.Image = My.Resources.btn_play_Normal
        End If
    End Sub

    Private Sub btnPlay_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnPlay.MouseUp
        If _playStatus = PlayStatus.Playing Then
            btnPlay.Image = My.Resources.btn_pause_Normal
        Else
            btnPlay.Image = My.Resources.btn_play_Normal
        End If
    End Sub

    Private Sub btnStop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnStop.MouseDown
        btnStop.Image = My.Resources.btn_stop_Down
    End Sub

    Private Sub btnStop_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStop.MouseEnter
        btnStop.Image = My.Resources.btn_stop_Hover
    End Sub

    Private Sub btnStop_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStop.MouseLeave
        btnStop.Image = My.Resources.btn_stop_Normal
    End Sub

    Private Sub btnStop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnStop.MouseUp
        btnStop.Image = My.Resources.btn_stop_Normal
    End Sub

    ''' <summary>
    ''' Restores the start to zero and the end, in the box as on the slider, to Video_Length.
    ''' </summary>
    Private Sub btnReset_Click() Handles btnReset.MyClick
        txtStartTime.Text = "00:00:00"
        txtEndTime.Text = GetLength(Video_Length)
        TrackBar_start.Value = 0
        TrackBar_end.Value = TrackBar_end.Maximum
    End Sub

    Public Sub CheckTime()
        Dim StartTime As String = txtStartTime.Text()
        Dim EndTime As String = txtEndTime.Text()

        Dim wrEndTime_Hour As Short
        Dim wrEndTime_Minute As Short
        Dim wrEndTime_Second As Short

        Dim wrStartTime_Hour As Short
        Dim wrStartTime_Minute As Short
        Dim wrStartTime_Second As Short

        Dim wrTrimLength_Hour As Short
        Dim wrTrimLength_Minute As Short
        Dim wrTrimLength_Second As Short

        Dim wrStartTimeParm() = StartTime.Split(":")
        Dim wrEndTimeParm() = EndTime.Split(":")
        ' The third time comes from Trim_EndTime, the end time loaded from myConvertParm, and not
        ' from a text box.
        Dim wrTrimLength() = Trim_EndTime.Split(":")

        wrStartTime_Hour = wrStartTimeParm(0)
        wrStartTime_Minute = wrStartTimeParm(1)
        wrStartTime_Second = wrStartTimeParm(2)

        wrEndTime_Hour = wrEndTimeParm(0)
        wrEndTime_Minute = wrEndTimeParm(1)
        wrEndTime_Second = wrEndTimeParm(2)

        wrTrimLength_Hour = wrTrimLength(0)
        wrTrimLength_Minute = wrTrimLength(1)
        wrTrimLength_Second = wrTrimLength(2)

        ' Each total is computed in Integer and then stored in a Short, so a time above 32767
        ' seconds throws OverflowException.
        Dim TimeStart As Short = wrStartTime_Hour * 60 * 60 + wrStartTime_Minute * 60 + wrStartTime_Second
        Dim TimeEnd As Short = wrEndTime_Hour * 60 * 60 + wrEndTime_Minute * 60 + wrEndTime_Second
        Dim TrimLength As Short = wrTrimLength_Hour * 60 * 60 + wrTrimLength_Minute * 60 + wrTrimLength_Second


        ' The checks run in order and each failure shows its message and stops; the first and
        ' third checks share the same message.
        If TimeStart >= TrimLength Then
            Func.myMsgBox(Lang.trimError1, frmConfirmationOKonly._Stly.ErrorImage, 0, 0, False)
            Exit Sub
        End If

        If TimeEnd >= TrimLength Then
            Func.myMsgBox(Lang.trimError2, frmConfirmationOKonly._Stly.ErrorImage, 0, 0, False)
            Exit Sub
        End If

        If TimeStart >= TimeEnd Then
            Func.myMsgBox(Lang.trimError1, frmConfirmationOKonly._Stly.ErrorImage, 0, 0, False)
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Splits seconds into hours, minutes and seconds with two-digit padding, e.g. 3725 gives hour
    ''' 1, then 125 \ 60 = 2 minutes and 125 Mod 60 = 5 seconds, so "01:02:05".
    ''' </summary>
    Private Function GetLength(ByVal duration As Long) As String
        Dim hour As Short = 0
        Dim minute As Short = 0
        Dim second As Short = 0

        If duration \ 3600 >= 0 Then
            hour = duration \ 3600
            If (duration Mod 3600) \ 60 >= 0 Then
                minute = (duration Mod 3600) \ 60
                second = (duration Mod 3600) Mod 60
            Else
                second = duration
            End If
        Else
            If (duration \ 60) >= 0 Then
                minute = duration \ 60
                second = duration Mod 60
            Else
                second = duration
            End If
        End If

        Return Format$(hour, "00") & ":" & Format$(minute, "00") & ":" & Format$(second, "00")
    End Function

    Private Sub TrackBar_end_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar_end.Scroll
        ' Dragging a slider rewrites its text box; typing in a box does not move the slider.
        txtEndTime.Text = GetLength(TrackBar_end.Value)
    End Sub

    Private Sub TrackBar_start_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar_start.Scroll
        txtStartTime.Text = GetLength(TrackBar_start.Value)
    End Sub

    Private Sub btnOK_Click() Handles btnOK.MyClick
        ' Both boxes must hold a full eight-character "hh:mm:ss"; otherwise the click does
        ' nothing. Eight characters that are not such a time are refused with a message.
        If txtStartTime.Text.Length() <> 8 Or txtEndTime.Text.Length <> 8 Then
            Exit Sub
        End If

        ' Long holds the seconds and their difference, which is stored as the trimmed length.
        Dim TimeStart As Long
        Dim TimeEnd As Long

        Try
            TimeStart = getSec(txtStartTime.Text)
        Catch ex As Exception
            Func.myMsgBox(Lang.trimError1, frmConfirmationOKonly._Stly.ErrorImage, 0, 0, False)
            Exit Sub
        End Try

        Try
            TimeEnd = getSec(txtEndTime.Text)
        Catch ex As Exception
            Func.myMsgBox(Lang.trimError2, frmConfirmationOKonly._Stly.ErrorImage, 0, 0, False)
            Exit Sub
        End Try


        ' The video's length is the upper bound for both new times. The start must be below the
        ' bound, the end may equal it, and the start must come before the end.
        If TimeStart >= Video_Length Then
            Func.myMsgBox(Lang.trimError3, frmConfirmationOKonly._Stly.ErrorImage, 0, 0, False)
            Exit Sub
        End If

        If TimeEnd > Video_Length Then
            Func.myMsgBox(Lang.trimError4, frmConfirmationOKonly._Stly.ErrorImage, 0, 0, False)
            Exit Sub
        End If

        If TimeStart >= TimeEnd Then
            Func.myMsgBox(Lang.trimError5, frmConfirmationOKonly._Stly.ErrorImage, 0, 0, False)
            Exit Sub
        End If

        With frmMain.ListView_Convert

            ' BeginUpdate and EndUpdate keep the list from repainting between the two cell edits.
            .BeginUpdate()
            .Items(SelectedItemIndex).SubItems(Position_Convert_StartTime).Text() = txtStartTime.Text.Trim()
            ' The length cell gets the difference formatted, e.g. start 00:01:00 and end 00:03:30
            ' give 150 seconds, shown as "00:02:30".
            .Items(SelectedItemIndex).SubItems(Position_Convert_TrimmedLength).Text() = GetLength(TimeEnd - TimeStart)

            ' The row's Tag holds the index of its entry in myConvertParm; Convert.ToInt16 throws
            ' if that index exceeds 32767.
            Dim wrIndexParm As Integer = Convert.ToInt16(.Items(SelectedItemIndex).Tag)

            With myConvertParm(wrIndexParm)
                ' The trimmed values are stored as the box text with outer spaces removed.
                .Video_TrimmedStartedTime = txtStartTime.Text.Trim
                .Video_TrimmedEndTime = txtEndTime.Text.Trim
                .Video_TrimmedLength = TimeEnd - TimeStart
            End With

            .EndUpdate()

        End With

        ' The player is stopped before Close (whose Closing handler disposes the form) so playback does not outlive it.
        VideoPlayer_Trim.Stop_Video(True)
        Me.Close()


    End Sub

    Private Sub VideoPlayer_Trim_showTime(ByVal sender As Object, ByVal e As System.EventArgs) Handles VideoPlayer_Trim.showTime
        ' Mirrors the player's current time string in the label each time the player raises
        ' showTime.
        lblTime.Text = VideoPlayer_Trim.CurrentPlayTime
    End Sub

    Private Sub MacTrackBar1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MacTrackBar1.MouseUp
        ' Releasing the position slider seeks the player to the slider's value.
        VideoPlayer_Trim.videoDrag(MacTrackBar1.Value)
    End Sub

    Private Sub VideoPlayer_Trim_showPosition(ByVal sender As Object, ByVal e As System.EventArgs) Handles VideoPlayer_Trim.showPosition
        ' The slider advances one step per showPosition event rather than being read from the
        ' player's position.
        MacTrackBar1.Value += 1
    End Sub

#Region "Player Control"
    Private Sub btnPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlay.Click
        Try
            With Me.VideoPlayer_Trim
                Select Case _playStatus
                    Case PlayStatus.StopPlay
                        ' From StopPlay the video is reloaded through Init_Player, which sets the
                        ' state to Playing, and the slider takes the player's Duration as its
                        ' maximum.
                        Me.Init_Player()
                        btnPlay.Image = My.Resources.btn_pause_Normal
                        MacTrackBar1.Maximum = .Duration

                    Case PlayStatus.Playing
                        .Pause_Video()
                        btnPlay.Image = My.Resources.btn_play_Normal
                        _playStatus = PlayStatus.PausePlay

                    Case PlayStatus.PausePlay
                        ' No image is set here; MouseUp follows Click in WinForms and shows the
                        ' pause image for the new Playing state.
                        .Play_Video()
                        _playStatus = PlayStatus.Playing
                End Select
            End With

        Catch ex As Exception
            ' Any player error is logged and the state is left as it was.
            Log("Play video error " & ex.Message, True)
        End Try
    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        Try
            With Me.VideoPlayer_Trim
                ' The position is reset and the state set to StopPlay, so the next play click
                ' reloads through Init_Player; errors here are ignored.
                .CurrentPosition = 0
                .Stop_Video(False)
                MacTrackBar1.Value = 0
                _playStatus = PlayStatus.StopPlay
                btnPlay.Image = My.Resources.btn_play_Normal
            End With

        Catch ex As Exception
        End Try
    End Sub
#End Region

    Private Sub btnCancel_MyClick() Handles btnCancel.MyClick
        ' Cancel stops playback and closes without writing anything to the list or myConvertParm.
        VideoPlayer_Trim.Stop_Video(True)
        Me.Close()
    End Sub

End Class
