''' <summary>
''' Plays a single video in a resizable window, reading the URL, requested size and length from
''' public fields that must be set before the form loads. Load sizes the window, then calls
''' Init_Player, which stops any video, loads the URL and sets the status to Playing. A three-state
''' status drives the play button: clicks cycle through reload, pause and resume, and the mouse
''' handlers choose pause or play images from the same status. Player events update the time label
''' and step the trackbar. Releasing the trackbar seeks, and closing stops playback and disposes the
''' form.
''' </summary>
Public Class frmFullVideo
    Public fullVideoUrl As String = ""
    Public myWidth As Integer
    Public myHeight As Integer
    Public VideoLength As Integer
    ''' <summary>
    ''' Starts as StopPlay and becomes Playing in Init_Player, so the play button shows the pause
    ''' image as soon as the form opens.
    ''' </summary>
    Private _playStatus As PlayStatus = PlayStatus.StopPlay
    Private Enum PlayStatus
        StopPlay = 0
        PausePlay = 1
        Playing = 2
    End Enum

    Private Sub frmFullVideo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim winHeight, minHeight As Integer
        Dim minWidth As Integer = 370
        minHeight = 326
        Dim winWidth As Integer
        ' Each dimension is at least its minimum: a requested 300x200 gives a 370x326 window, and
        ' 640x480 is kept as is.
        If myWidth < minWidth Then
            winWidth = minWidth
        Else
            winWidth = myWidth
        End If
        If myHeight < minHeight Then
            winHeight = minHeight
        Else
            winHeight = myHeight
        End If
        Me.Width = winWidth
        Me.Height = winHeight
        Init_Player()
    End Sub

    Public Sub Init_Player()
        ' When Init_Player runs from btnPlay_Click with a StopPlay status, this maximum is then
        ' replaced by the player's Duration.
        MacTrackBar1.Maximum = VideoLength
        With VideoPlayer1
            ' Stops any current playback before loading, so the new URL does not play alongside a
            ' previous one.
            .Stop_Video(True)
            .Load_Video(fullVideoUrl)
        End With
        ' Set without checking whether the load succeeded.
        _playStatus = PlayStatus.Playing
        btnPlay.Image = My.Resources.btn_pause_Normal
    End Sub

    ''' <summary>
    ''' Stops playback first so the video does not keep running after the form is disposed, then
    ''' hands focus back to the main form.
    ''' </summary>
    Private Sub frmFullVideo_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        VideoPlayer1.Stop_Video(True)
        frmMain.Focus()
        Me.Dispose()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' The play button's images follow the status: the pause image shows while Playing because a
    ''' click would pause.
    ''' </summary>
    Private Sub btnPlay_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnPlay.MouseDown
        If _playStatus = PlayStatus.Playing Then
            btnPlay.Image = My.Resources.btn_pause_Down
        Else
            btnPlay.Image = My.Resources.btn_play_Down
        End If
    End Sub

    ''' <summary>
    ''' Runs on MouseEnter.
    ''' </summary>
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

    ''' <summary>
    ''' Puts back the normal image after release, because the Down image from MouseDown would
    ''' otherwise stay.
    ''' </summary>
    Private Sub btnPlay_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnPlay.MouseUp
        If _playStatus = PlayStatus.Playing Then
            btnPlay.Image = My.Resources.btn_pause_Normal
        Else
            btnPlay.Image = My.Resources.btn_play_Normal
        End If

    End Sub


    ''' <summary>
    ''' The stop button's images do not depend on the play status.
    ''' </summary>
    Private Sub btnStop_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnStop.MouseDown
            btnStop.Image = My.Resources.btn_stop_Down
    End Sub

    Private Sub btnStop_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.MouseEnter
            btnStop.Image = My.Resources.btn_stop_Hover
    End Sub

    Private Sub btnStop_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.MouseLeave
            btnStop.Image = My.Resources.btn_stop_Normal
    End Sub

    Private Sub btnStop_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnStop.MouseUp
            btnStop.Image = My.Resources.btn_stop_Normal
    End Sub

    Private Sub VideoPlayer1_showTime(ByVal sender As Object, ByVal e As System.EventArgs) Handles VideoPlayer1.showTime
        lblTime.Text = VideoPlayer1.CurrentPlayTime
    End Sub

    ''' <summary>
    ''' Seeks only when the thumb is released, using the same units as the trackbar Maximum.
    ''' </summary>
    Private Sub MacTrackBar1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MacTrackBar1.MouseUp
        VideoPlayer1.videoDrag(MacTrackBar1.Value)
    End Sub

    Private Sub VideoPlayer1_showPosition(ByVal sender As Object, ByVal e As System.EventArgs) Handles VideoPlayer1.showPosition
        ' The thumb counts showPosition events instead of reading the player's position, and only
        ' btnStop_Click resets it to 0.
        MacTrackBar1.Value = MacTrackBar1.Value + 1
    End Sub

    Private Sub btnPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlay.Click
        Try
            With VideoPlayer1
                ' Status cycles: StopPlay reloads through Init_Player, Playing pauses, and
                ' PausePlay resumes.
                Select Case _playStatus
                    Case PlayStatus.StopPlay
                        Init_Player()
                        btnPlay.Image = My.Resources.btn_pause_Normal
                        ' Read after Init_Player has loaded the video.
                        MacTrackBar1.Maximum = .Duration
                    Case PlayStatus.Playing
                        .Pause_Video()
                        btnPlay.Image = My.Resources.btn_play_Normal
                        _playStatus = PlayStatus.PausePlay
                    Case PlayStatus.PausePlay
                        .Play_Video()
                        ' The image is left unchanged here; MouseUp, which follows the click,
                        ' shows the pause image now that the status is Playing.
                        _playStatus = PlayStatus.Playing
                End Select
            End With

        Catch ex As Exception
            ' Failures are logged and the status is left unchanged.
            Log("Play video error " & ex.Message, True)
        End Try

    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        Try
            With VideoPlayer1
                ' Resets position, thumb and status together, so the next play click reloads from
                ' the start through Init_Player.
                .CurrentPosition = 0
                .Stop_Video(False)
                MacTrackBar1.Value = 0
                _playStatus = PlayStatus.StopPlay
                btnPlay.Image = My.Resources.btn_play_Normal
            End With
        Catch ex As Exception

        End Try

    End Sub


    Private Sub VideoPlayer1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
