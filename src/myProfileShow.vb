''' <summary>
''' Compact button that shows the chosen output profile as an icon and a title. myProfileRight fills
''' in its Format, Title and Index when a profile is clicked. Format picks the icon, and Title
''' updates the label and its tooltip. Clicks on the icon, the label or the background all raise one
''' myClick event. Mouse enter and leave swap between two background images.
''' </summary>
Public Class myProfileShow
    ''' <summary>
    ''' These are the defaults before any profile is picked; field initialisers do not run the
    ''' property setters, so they do not update the label or icon.
    ''' </summary>
    Private _title As String = "Advance Media Video(*.amv)"
    Private _index As Integer = 0

    Public Event myClick As EventHandler
    Private _format As FormatCat = FormatCat.AMV
    Private hover As Boolean = False
    Public Property Format() As FormatCat
        Get
            Return _format
        End Get
        Set(ByVal value As FormatCat)
            Try
                _format = value
                With pic
                    ' Each category maps to its own icon resource; a value with no Case, such as
                    ' FormatCat.Null, is stored but leaves the previous image shown.
                    Select Case _format
                        Case FormatCat.AMV
                            .Image = My.Resources.xbox_16
                        Case FormatCat.GeneralVideo
                            .Image = My.Resources.general_video_16

                        Case FormatCat.GeneralAudio
                            .Image = My.Resources.general_audio_16
                        Case FormatCat.iPod
                            .Image = My.Resources.ipod_16
                        Case FormatCat.iPhone
                            .Image = My.Resources.iphone_16
                        Case FormatCat.AppleTV
                            .Image = My.Resources.apple_tv_16
                        Case FormatCat.PSP_PS3
                            .Image = My.Resources.ps3_16
                        Case FormatCat.MobilePhone
                            .Image = My.Resources.mobile_phone_16
                        Case FormatCat.WindowsMobile
                            .Image = My.Resources.windows_mobile_16
                        Case FormatCat.PortableDevice
                            .Image = My.Resources.portable_media_16
                        Case FormatCat.HDVideo
                            .Image = My.Resources.HD_16
                        Case FormatCat.Animation
                            .Image = My.Resources.flash
                        Case FormatCat.AllProfiles
                            .Image = My.Resources.recent_16
                        Case FormatCat.WiiDS
                            .Image = My.Resources.wii_and_ds_16
                    End Select
                End With
            Catch ex As Exception

            End Try
        End Set
    End Property
    Public Property Title() As String
        Get
            Return _title
        End Get
        Set(ByVal value As String)
            Try
                _title = value
                lblTitle.Text = _title
                ' The tooltip repeats the title, so a name too long for the label can still be
                ' read in full.
                ToolTip1.SetToolTip(lblTitle, _title)
            Catch ex As Exception

            End Try
        End Set
    End Property
    Public Property Index() As Integer
        Get
            Return _index
        End Get
        Set(ByVal value As Integer)
            Try
                _index = value
            Catch ex As Exception

            End Try
        End Set
    End Property
    Private Sub lblTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic.Click, lblTitle.Click, MyBase.Click
        ' Sender is replaced with the control itself, so subscribers get myProfileShow whichever
        ' of the three parts was clicked.
        sender = Me
        RaiseEvent myClick(sender, e)
    End Sub
    Private Sub myProfileShow_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic.MouseEnter, lblTitle.MouseEnter, MyBase.MouseEnter
        ' The hover flag turns repeated enter events from the icon, label and control into no-ops
        ' until a leave resets it, so the background changes only on a real change of state.
        If hover Then Exit Sub
        Me.BackgroundImage = My.Resources.selectbg2
        hover = True
    End Sub
    Private Sub myProfileShow_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic.MouseLeave, lblTitle.MouseLeave, MyBase.MouseLeave
        If Not hover Then Exit Sub
        Me.BackgroundImage = My.Resources.selectbg1
        hover = False
    End Sub
End Class
