''' <summary>
''' A dialog that sets the top, bottom, left and right crop margins of one entry in myConvertParm,
''' chosen by _ID, while previewing that entry's video in myCropVideo. Load copies the entry's input
''' path, stored margins and play time into fields, starts the preview through Init_Player and seeds
''' the four spin boxes through Init_Position. Margins flow both ways: crop events from myCropVideo
''' update the spin boxes, and spin box changes are written back to myCropVideo. OK checks the
''' margins against the video size and writes them into the entry, while Cancel and the close button
''' leave it unchanged. _playStatus drives both the play button's behaviour and its images.
''' </summary>
Public Class frmCrop

    ''' <summary>
    ''' Index into myConvertParm read by Load and written by OK, so it must be set before the form
    ''' is shown.
    ''' </summary>
    Public _ID As Integer
    ''' <summary>
    ''' Overwritten in Load with the entry's input file and handed to the player as videourl by
    ''' Init_Player.
    ''' </summary>
    Public _url As String
    Private Enum PlayStatus
        StopPlay = 0 'Is it stopped
        PausePlay = 1 ' pause
        Playing = 2 'playing
    End Enum
    ''' <summary>
    ''' Starts as StopPlay, but Load calls Init_Player, which sets it to Playing.
    ''' </summary>
    Private _playStatus As PlayStatus = PlayStatus.StopPlay

    Public Sub New()
        InitializeComponent()
        ' Wired here rather than with Handles; it records the grab offset that frmCrop_MouseMove
        ' uses to drag the window.
        AddHandler Me.MouseDown, AddressOf frmCrop_MouseDown
    End Sub

    ''' <summary>
    ''' Stops any current playback before assigning the url, then shows the pause image and marks
    ''' the state Playing. Errors are only logged, so the state may stay as it was.
    ''' </summary>
    Public Sub Init_Player()
        Try
            Func.Log("Crop Init player --> video", True)
            myCropVideo.Visible = True 'Show the video control
            With myCropVideo
                .Dock = DockStyle.Fill 'fill parent control
                ' The combo's index is passed straight through, so the order of its items decides
                ' which colour each choice means.
                .Crop_LineColor = cbbColor.SelectedIndex 'Set the line color
                .VideoPlayer1.Stop_Video(True)
                .videourl = _url
            End With
            btnPlay.Image = My.Resources.btn_pause_Normal
            _playStatus = PlayStatus.Playing
        Catch ex As Exception
            Func.Log("Crop Init player error! " & ex.ToString, True)
        End Try
    End Sub
    Private Sub btnCancel_Click() Handles btnCancel.MyClick
        ' The player is stopped before Close (whose Closing handler disposes the form) so playback does not outlive it.
        myCropVideo.stopVideo()
        Me.Close()
    End Sub

    Private Sub cbbColor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbbColor.SelectedIndexChanged
        myCropVideo.Crop_LineColor = cbbColor.SelectedIndex
    End Sub

    ''' <summary>
    ''' Stored margins copied in Load and used only to seed the spin boxes; OK reads the spin boxes,
    ''' not these fields.
    ''' </summary>
    Public _top As Short
    Public _bottom As Short
    Public _left As Short
    Public _right As Short
    ''' <summary>
    ''' Play time in seconds from the entry, used as the first trackbar maximum.
    ''' </summary>
    Public Video_Length As Integer
    Private Sub frmCrop_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With Me
            ._url = myConvertParm(_ID).Video_FullNameInput
            ._top = myConvertParm(_ID).Video_CropTop
            ._bottom = myConvertParm(_ID).Video_CropBottom
            ._left = myConvertParm(_ID).Video_CropLeft
            ._right = myConvertParm(_ID).Video_CropRight
            .Video_Length = myConvertParm(_ID).Video_PlayTime_Sec
        End With

        ' Set before Init_Player, which reads SelectedIndex for the line colour.
        cbbColor.SelectedIndex = 0 'Set the default color display
        Init_Player()
        ' Runs after the player is set up; each spin box value that changes fires its ValueChanged
        ' handler, which pushes the margin into myCropVideo. A value outside a box's range throws,
        ' and Init_Position logs it and skips the remaining boxes.
        Init_Position()
        Me.Top -= 10
        ' Replaced by the player's Duration if playback is restarted from btnPlay_Click.
        MacTrackBar1.Maximum = Video_Length
    End Sub

    ''' <summary>
    ''' Every close path (OK, Cancel, the close button) passes through here, so playback is always
    ''' stopped before the form is disposed.
    ''' </summary>
    Private Sub frmcrop_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        myCropVideo.stopVideo()
        Me.Dispose()
    End Sub

    Public Sub Init_Position()
        Try
            Func.Log("Crop Init Position", True)
            NumericUpDown_top.Value = _top
            NumericUpDown_bottom.Value = _bottom
            NumericUpDown_left.Value = _left
            NumericUpDown_right.Value = _right
        Catch ex As Exception
            Func.Log("Crop Init Position Error" & ex.ToString, True)
        End Try
    End Sub

#Region " Refresh Position"

    ''' <summary>
    ''' Assigning Value fires NumericUpDown_bottom_ValueChanged, which writes the same margin back
    ''' to myCropVideo; the other three handlers make the same round trip.
    ''' </summary>
    Private Sub myCropVideo_cropBottom(ByVal sender As Object, ByVal e As System.EventArgs) Handles myCropVideo.cropBottom
        NumericUpDown_bottom.Value = myCropVideo.Crop_Bottom
    End Sub

    Private Sub myCropVideo_cropLeft(ByVal sender As Object, ByVal e As System.EventArgs) Handles myCropVideo.cropLeft
        NumericUpDown_left.Value = myCropVideo.Crop_Left
    End Sub

    Private Sub myCropVideo_cropTop(ByVal sender As Object, ByVal e As System.EventArgs) Handles myCropVideo.cropTop
        NumericUpDown_top.Value = myCropVideo.Crop_Top
    End Sub

    Private Sub myCropVideo_cropRight(ByVal sender As Object, ByVal e As System.EventArgs) Handles myCropVideo.cropRight
        NumericUpDown_right.Value = myCropVideo.Crop_Right
    End Sub
    Private Sub NumericUpDown_top_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown_top.ValueChanged
        ' The spin box's Decimal value is converted implicitly on assignment.
        myCropVideo.Crop_Top = NumericUpDown_top.Value

    End Sub

    Private Sub NumericUpDown_bottom_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown_bottom.ValueChanged
        myCropVideo.Crop_Bottom = NumericUpDown_bottom.Value
    End Sub
    Private Sub NumericUpDown_left_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown_left.ValueChanged
        myCropVideo.Crop_Left = NumericUpDown_left.Value
    End Sub

    Private Sub NumericUpDown_right_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown_right.ValueChanged
        myCropVideo.Crop_Right = NumericUpDown_right.Value
    End Sub

#End Region
    ''' <summary>
    ''' Each zero assignment fires a ValueChanged handler that clears that margin in myCropVideo.
    ''' </summary>
    Public Sub ResetPosition()
        NumericUpDown_bottom.Value = 0
        NumericUpDown_top.Value = 0
        NumericUpDown_left.Value = 0
        NumericUpDown_right.Value = 0
    End Sub
    Private Sub btnReset_Click() Handles btnReset.MyClick
        ResetPosition()
    End Sub

    ''' <summary>
    ''' The margins are saved only if both checks pass. Any exception is logged and the form closes;
    ''' if it is thrown before the With block, nothing is saved.
    ''' </summary>
    Private Sub btnOK_Click() Handles btnOK.MyClick
        Try
            'Record current cutting data 
            Dim _nnumTop As Short = NumericUpDown_top.Value
            Dim _nnumBottom As Short = NumericUpDown_bottom.Value
            Dim _nnumLeft As Short = NumericUpDown_left.Value
            Dim _nnumRight As Short = NumericUpDown_right.Value

            ' Top plus bottom must leave more than 20 pixels of height. For a 480-pixel video, 240
            ' + 230 = 470 exceeds 460 and is rejected. Only this pair is zeroed and the form stays
            ' open.
            If _nnumTop + _nnumBottom > myCropVideo.videoHeight - 20 Then
                Func.Log("Sorry, the video Cropping is incorrect, please reset!", True)
                myMsgBox(Lang.cropErrorInfo, frmConfirmationOKonly._Stly.ErrorImage, 0, 0, False)
                NumericUpDown_bottom.Value = 0
                NumericUpDown_top.Value = 0
                Exit Sub
            End If
            ' The same rule applies across the width. For a 640-pixel video, left plus right may
            ' be at most 620.
            If _nnumLeft + _nnumRight > myCropVideo.videoWidth - 20 Then
                Func.Log("Sorry, the video Cropping is incorrect, please reset!", True)
                myMsgBox(Lang.cropErrorInfo, frmConfirmationOKonly._Stly.ErrorImage, 0, 0, False)
                NumericUpDown_left.Value = 0
                NumericUpDown_right.Value = 0
                Exit Sub
            End If

            'Preservation is set to the video properties
            With myConvertParm(_ID)
                ' Written into the shared entry, so the caller sees the new margins once the form
                ' closes.
                .Video_CropTop = _nnumTop
                .Video_CropBottom = _nnumBottom
                .Video_CropLeft = _nnumLeft
                .Video_CropRight = _nnumRight
            End With
            ' Close triggers frmcrop_Closing, which calls stopVideo again before disposing.
            myCropVideo.stopVideo()
            Me.Close()
        Catch ex As Exception
            Func.Log("btnOK error" & ex.ToString, True)
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Closes without saving, and playback is still stopped by the Closing handler.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnClose_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnClose.MouseDown
        ' The close button swaps between pressed, hover and normal images.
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

#Region "配系窗体"
    'Drag window
    Private mouse_offset As Point
    ''' <summary>
    ''' Dragging with either button keeps the grab point under the cursor. Pressed at (30,10) with
    ''' the cursor at screen (500,300), the form moves to (470,290).
    ''' </summary>
    Private Sub frmCrop_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If ((e.Button = MouseButtons.Left) Or (e.Button = MouseButtons.Right)) Then
            Dim mousePos As System.Drawing.Point = Sender.findform.MousePosition
            mousePos.Offset(-mouse_offset.X, -mouse_offset.Y)
            Sender.findform.Location = mousePos
        End If
    End Sub
    Private Sub frmCrop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' e.X and e.Y are relative to the form, giving the offset subtracted in frmCrop_MouseMove.
        mouse_offset = New Point(e.X, e.Y)
    End Sub
#End Region
    Private Sub btnPlay_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnPlay.MouseDown
        ' The button shows what a click will do: the pause image while playing, the play image
        ' otherwise.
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
    Private Sub btnStop_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStop.MouseEnter
        btnStop.Image = My.Resources.btn_stop_Hover
    End Sub

    Private Sub btnStop_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStop.MouseLeave
        btnStop.Image = My.Resources.btn_stop_Normal
    End Sub

    Private Sub btnStop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnStop.MouseUp
        btnStop.Image = My.Resources.btn_stop_Normal
    End Sub
    Private Sub myCropVideo_ShowPostion(ByVal sender As Object, ByVal e As System.EventArgs) Handles myCropVideo.ShowPostion
        ' Each position event moves the trackbar one step; btnStop_Click resets it to 0.
        MacTrackBar1.Value += 1
    End Sub
    Private Sub myCropVideo_ShowTime(ByVal sender As Object, ByVal e As System.EventArgs) Handles myCropVideo.ShowTime
        lblTime.Text = myCropVideo.VideoPlayer1.CurrentPlayTime
    End Sub
    Private Sub MacTrackBar1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MacTrackBar1.MouseUp
        ' The player seeks only when the trackbar is released, not while it is being dragged.
        myCropVideo.VideoPlayer1.videoDrag(MacTrackBar1.Value)
    End Sub
    
    ''' <summary>
    ''' Works as a state machine. Stopped reloads the video through Init_Player, Playing pauses, and
    ''' Paused resumes. On resume the image is left for the MouseUp and MouseLeave handlers to
    ''' refresh.
    ''' </summary>
    Private Sub btnPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlay.Click
        Try
            With myCropVideo.VideoPlayer1
                Select Case _playStatus
                    Case PlayStatus.StopPlay
                        Init_Player()
                        btnPlay.Image = My.Resources.btn_pause_Normal
                        ' Duration comes from the freshly loaded player and replaces the stored
                        ' Video_Length.
                        MacTrackBar1.Maximum = .Duration
                    Case PlayStatus.Playing
                        .Pause_Video()
                        btnPlay.Image = My.Resources.btn_play_Normal
                        _playStatus = PlayStatus.PausePlay
                    Case PlayStatus.PausePlay
                        .Play_Video()
                        
                        _playStatus = PlayStatus.Playing
                End Select
            End With
        Catch ex As Exception
            Log("Play video error " & ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' Rewinds, stops and sets StopPlay, so the next play click reloads the video through
    ''' Init_Player instead of resuming.
    ''' </summary>
    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        Try
            With myCropVideo.VideoPlayer1
                .CurrentPosition = 0
                .Stop_Video(False)
                MacTrackBar1.Value = 0
                _playStatus = PlayStatus.StopPlay
                btnPlay.Image = My.Resources.btn_play_Normal
            End With
        Catch ex As Exception
            Log("Stop video error " & ex.Message, True)
        End Try
    End Sub

End Class
