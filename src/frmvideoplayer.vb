Public Enum FormatCat
    ''' <summary>
    ''' This is kept outside the 0 to 13 range of real categories.
    ''' </summary>
    Null = -3
    ''' <remarks> AMV </remarks>
    AMV = 0
    ''' <remarks> General Video Formats </remarks>
    GeneralVideo = 1
    ''' <remarks> General Audio Formats </remarks>
    GeneralAudio = 2
    ''' <remarks> Apple iPod Formats </remarks>
    iPod = 3
    ''' <remarks> Apple iPhone Formats </remarks>
    iPhone = 4
    ''' <remarks> Apple TV Formats </remarks>
    AppleTV = 5
    ''' <remarks> Sony Playstation Portable/3 Formats </remarks>
    PSP_PS3 = 6
    ''' <remarks> Mobile Phones Formats </remarks>
    MobilePhone = 7
    ''' <remarks> Windows Mobile Formats </remarks>
    WindowsMobile = 8
    ''' <remarks> Other Portable Devices </remarks>
    PortableDevice = 9
    ''' <remarks> HD Video </remarks>
    HDVideo = 10
    ''' <remarks> Animation Formats </remarks>
    Animation = 11
    ''' <remarks> Nintendo Wii/DS Format </remarks>
    WiiDS = 12
    ''' <remarks> All Profiles </remarks>
    AllProfiles = 13

End Enum
Partial Public Class frmVideoPlayer

    Public URL As String

    Private _hasVideo As Boolean = False
    Private _hasFlv As Boolean = False
    Public _videoPlayer As VideoPlayer

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Public Sub InitPlayer(ByVal videoURL As String)
        ' A second call reuses the existing player and loads the new file into it rather than
        ' creating another.
        If _hasVideo = False Then _videoPlayer = New VideoPlayer
        With _videoPlayer
            .Load_Video(videoURL)
            .Dock = DockStyle.Fill
        End With
        Me.Controls.Add(_videoPlayer)
        _hasVideo = True
    End Sub

    Private Sub frmvideoplayer_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        ' _videoPlayer is Nothing until InitPlayer has run.
        If _hasVideo = True Then _videoPlayer.Load_Video("")
        Me.Dispose()
    End Sub

    Private Sub frmVideoPlayer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyData = Keys.Escape Then
            Me.Dispose()
        End If
    End Sub

    Private Sub frmVideoPlayer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Centres this window horizontally on the main window. For example, a main window at Left
        ' 100 and Width 800 with this window 400 wide gives Left 300.
        Me.Left = frmMain.Left + (frmMain.Width - Me.Width) / 2
        ' Sits 70 pixels below the top edge of the main window.
        Me.Top = frmMain.Top + 70
    End Sub
End Class
