Imports Microsoft.DirectX.AudioVideoPlayback
''' <summary>
''' The player surface used by the main window, Trim, Crop and full screen. It plays through the
''' DirectX Video class in its own panel and raises showPosition and showTime once per second of
''' play.
''' </summary>
Public Class VideoPlayer
    Inherits System.Windows.Forms.UserControl

    Private _video As Video = Nothing
    Private ReadOnly surface As New Panel
    Private WithEvents timerPlay As New Timer
    Public Event showPosition(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event showTime(ByVal sender As Object, ByVal e As System.EventArgs)

    Public Sub New()
        surface.Dock = DockStyle.Fill
        surface.BackColor = Color.Black
        Me.Controls.Add(surface)
        timerPlay.Interval = 1000
    End Sub

    ''' <summary>
    ''' Loads the file and starts playing it. An empty path unloads the current file.
    ''' </summary>
    Public Sub Load_Video(ByVal path As String)
        Stop_Video(True)
        If path = "" Then Exit Sub
        _video = New Video(path)
        _video.Owner = surface
        Play_Video()
    End Sub

    ''' <summary>
    ''' Stops playing and goes back to the start; with release the file is also unloaded.
    ''' </summary>
    Public Sub Stop_Video(ByVal release As Boolean)
        timerPlay.Stop()
        If _video Is Nothing Then Exit Sub
        _video.Stop()
        If release Then
            _video.Dispose()
            _video = Nothing
        End If
    End Sub

    Public Sub Play_Video()
        If _video Is Nothing Then Exit Sub
        _video.Play()
        timerPlay.Start()
    End Sub

    Public Sub Pause_Video()
        If _video Is Nothing Then Exit Sub
        _video.Pause()
        timerPlay.Stop()
    End Sub

    ''' <summary>Seeks to the given second.</summary>
    Public Sub videoDrag(ByVal seconds As Integer)
        CurrentPosition = seconds
    End Sub

    ''' <summary>Length of the loaded file in whole seconds, 0 when nothing is loaded.</summary>
    Public ReadOnly Property Duration() As Integer
        Get
            If _video Is Nothing Then Return 0
            Return CInt(Math.Floor(_video.Duration))
        End Get
    End Property

    Public Property CurrentPosition() As Double
        Get
            If _video Is Nothing Then Return 0
            Return _video.CurrentPosition
        End Get
        Set(ByVal value As Double)
            If _video IsNot Nothing Then _video.CurrentPosition = value
        End Set
    End Property

    ''' <summary>The play position as "hh:mm:ss".</summary>
    Public ReadOnly Property CurrentPlayTime() As String
        Get
            Return FormartTime(CLng(Math.Floor(CurrentPosition)))
        End Get
    End Property

    Private Sub timerPlay_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timerPlay.Tick
        If _video Is Nothing Then Exit Sub
        RaiseEvent showPosition(Me, e)
        RaiseEvent showTime(Me, e)
        ' The end of the file stops the clock, so the slider does not run past its maximum.
        If _video.CurrentPosition >= _video.Duration Then Stop_Video(False)
    End Sub
End Class
