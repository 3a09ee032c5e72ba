''' <summary>
''' Shows one format category as a row with an icon, a caption and an arrow picture. Setting
''' FormatCat picks the icon and caption for that category, and ColorOrg sets the resting
''' background. Entering any part of the row switches to the highlight color and the alternate arrow
''' image. Func.ItemProfileMouseEnter holds the profile that last raised myItemProfileMouseEnter, so
''' that event fires once per profile until another profile takes the slot, while hover events are
''' raised every time.
''' </summary>
Public Class ItemProfile

    Private _title As String = ""
    Private _image As Image = Nothing
    Private _colorMouseOver As Color = Color.FromArgb(110, 216, 75)
    ''' <summary>
    ''' Starts as an empty Color; BackColor follows it only when ColorOrg is assigned.
    ''' </summary>
    Private _colorOrg As System.Drawing.Color = New System.Drawing.Color()
    Private _format As FormatCat

    Public Property ColorOrg() As System.Drawing.Color
        Get
            Return _colorOrg
        End Get
        Set(ByVal value As System.Drawing.Color)
            Try
                _colorOrg = value
                Me.BackColor = _colorOrg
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
                ' A later FormatCat assignment overwrites this label text without touching _title,
                ' so the Title getter keeps returning what was last assigned here.
                lblTitle.Text = _title
            Catch ex As Exception

            End Try
        End Set
    End Property

    Public Property FormatCat() As FormatCat
        Get
            Return _format
        End Get
        Set(ByVal value As FormatCat)
            Try
                _format = value
                With Pic
                    ' Each listed category sets both the icon and the caption; a value with no
                    ' matching Case leaves the previous image and text in place. For example,
                    ' FormatCat.iPod shows the ipod_16 resource with the caption iPod.
                    Select Case _format
                        Case FormatCat.AMV
                            .Image = My.Resources.xbox_16
                            lblTitle.Text = "AMV / MTV"
                        Case FormatCat.GeneralVideo
                            .Image = My.Resources.general_video_16
                            lblTitle.Text = "General Video"
                        Case FormatCat.GeneralAudio
                            .Image = My.Resources.general_audio_16
                            lblTitle.Text = "General Audio"
                        Case FormatCat.iPod
                            .Image = My.Resources.ipod_16
                            lblTitle.Text = "iPod"
                        Case FormatCat.iPhone
                            .Image = My.Resources.iphone_16
                            lblTitle.Text = "iPhone"
                        Case FormatCat.AppleTV
                            .Image = My.Resources.apple_tv_16
                            lblTitle.Text = "Apple TV"
                        Case FormatCat.PSP_PS3
                            .Image = My.Resources.psp_16
                            lblTitle.Text = "PSP/PS3"
                        Case FormatCat.MobilePhone
                            .Image = My.Resources.mobile_phone_16
                            lblTitle.Text = "Mobile Phone"
                        Case FormatCat.WindowsMobile
                            .Image = My.Resources.xbox_16
                            lblTitle.Text = "Xbox/Zune"
                        Case FormatCat.PortableDevice
                            .Image = My.Resources.portable_media_16
                            lblTitle.Text = "PMP"
                        Case FormatCat.HDVideo
                            .Image = My.Resources.HD_16
                            lblTitle.Text = "HD Video"
                        Case FormatCat.Animation
                            .Image = My.Resources.flash
                            lblTitle.Text = "Flash"
                        Case FormatCat.AllProfiles
                            .Image = My.Resources.recent_16
                            lblTitle.Text = "All Profiles"
                        Case FormatCat.WiiDS
                            .Image = My.Resources.wii_and_ds_16
                            lblTitle.Text = "Wii and DS"
                    End Select
                End With
            Catch ex As Exception

            End Try
        End Set
    End Property
    Public Event myItemProfileMouseEnter As EventHandler
    Public Event myItemProfileMouseHover As EventHandler

    ''' <summary>
    ''' Handles the label, icon, arrow and the control itself, so the highlight appears wherever the
    ''' pointer enters. The color and image change happen on every enter, but the event is gated
    ''' below.
    ''' </summary>
    Private Sub lblTitle_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblTitle.MouseEnter, Pic.MouseEnter, Me.MouseEnter, picNext.MouseEnter
        Me.BackColor = _colorMouseOver
        picNext.Image = My.Resources.profile_next2
        ' Comparing against the shared reference stops repeated enters from the label, icon and
        ' arrow of the same profile from raising the event again. It fires once more only after a
        ' different profile has stored itself there.
        If Func.ItemProfileMouseEnter IsNot Me Then
            RaiseEvent myItemProfileMouseEnter(Me, e)
            Func.ItemProfileMouseEnter = Me
        End If
    End Sub


    Private Sub ItemProfile_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblTitle.MouseHover, Pic.MouseHover, Me.MouseHover, picNext.MouseHover
        RaiseEvent myItemProfileMouseHover(Me, e)
    End Sub


End Class
