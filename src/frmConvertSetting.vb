''' <summary>
''' Lets the user edit the video and audio parameters of one conversion preset chosen in cbbProfile.
''' Choosing a preset sets Preset_SelectIndex and runs LoadParm, which calls Init to refill each
''' option list from FuncConvert.myInitSetting and then Init_Details to show the preset's stored
''' values from FuncConvert.mySetting. Save writes the control values back into the same mySetting
''' entry and updates the profile display on frmMain. The default buttons reload the preset's
''' Default_ values into the controls without saving. The form can be dragged by pressing on its
''' background and moving the mouse.
''' </summary>
Public Class frmConvertSetting
    ''' <summary>
    ''' Backing field for Preset_SelectIndex; default_Video and default_Audio read it directly
    ''' instead of going through the property.
    ''' </summary>
    Private _selectedIndex As Integer = 0

    Public Sub New()
        InitializeComponent()
        AddHandler Me.MouseDown, AddressOf frmConvertSetting_MouseDown
    End Sub

    Public Property Preset_SelectIndex() As Integer
        Get
            Return _selectedIndex
        End Get
        Set(ByVal value As Integer)
            _selectedIndex = value
            ' Keeps cbbProfile in step with the property; a new value raises SelectedIndexChanged,
            ' which reloads every control through LoadParm.
            cbbProfile.SelectedIndex = _selectedIndex
        End Set
    End Property

    ''' <summary>
    ''' Appends one item per comma-separated piece without clearing first, so "320x240,640x480" adds
    ''' two items after any already present.
    ''' </summary>
    Public Sub myInit(ByVal cbb As ComboBox, ByVal str As String)
        Dim item As Object = Split(str, ",")
        Dim i As Short
        For i = 0 To UBound(item)
            cbb.Items.Add(item(i))
        Next i
    End Sub

    Public Sub Init()
        ' Must run before the myInit calls below, because myInit only appends and switching
        ' presets would otherwise stack the lists.
        cbb_V_Resolution.Items.Clear()
        cbb_V_FrameRate.Items.Clear()
        cbb_V_BitRate.Items.Clear()
        cbb_V_Encoder.Items.Clear()
        cbb_V_Aspect.Items.Clear()
        cbb_A_Channel.Items.Clear()
        cbb_A_Encoder.Items.Clear()
        cbb_A_SampleRate.Items.Clear()
        cbb_A_BitRate.Items.Clear()

        CheckBox_Noaudio.Enabled = True
        CheckBox_Novideo.Enabled = True

        cbbProfile.SelectedIndex = Me.Preset_SelectIndex

        ' Each list is read from myInitSetting for the current index, so the choices offered
        ' differ per preset.
        myInit(cbb_V_Resolution, FuncConvert.myInitSetting(Me.Preset_SelectIndex).Setting_VideoResolution)
        myInit(cbb_V_FrameRate, FuncConvert.myInitSetting(Me.Preset_SelectIndex).Setting_VideoFrameRate)
        myInit(cbb_V_BitRate, FuncConvert.myInitSetting(Me.Preset_SelectIndex).Setting_VideoBitRate)
        myInit(cbb_V_Encoder, FuncConvert.myInitSetting(Me.Preset_SelectIndex).Setting_VideoEncoder)
        myInit(cbb_V_Aspect, FuncConvert.myInitSetting(Me.Preset_SelectIndex).Setting_VideoAspect)

        myInit(cbb_A_Channel, FuncConvert.myInitSetting(Me.Preset_SelectIndex).Setting_AudioChannel)
        myInit(cbb_A_Encoder, FuncConvert.myInitSetting(Me.Preset_SelectIndex).Setting_AudioEncoder)
        myInit(cbb_A_SampleRate, FuncConvert.myInitSetting(Me.Preset_SelectIndex).Setting_AudioSampleRate)
        myInit(cbb_A_BitRate, FuncConvert.myInitSetting(Me.Preset_SelectIndex).Setting_AudioBitRate)
    End Sub

    Public Sub Init_Details()
        ' Setting Checked and Text here can raise the form's change handlers, so the
        ' no-video/no-audio exclusion and the resolution parsing also run while the stored values
        ' load.
        Dim setting As ConvertSetting = FuncConvert.mySetting(Me.Preset_SelectIndex)

        cbb_V_Encoder.Text = setting.Setting_VideoEncoder
        Num_V_Height.Value = setting.Setting_VideoHeight
        Num_V_Width.Value = setting.Setting_VideoWidth

        ' Checking one box unchecks the other through its handler, so if both flags are 1 the
        ' later no-audio check wins and no-video ends unchecked.
        If setting.Setting_NoVideo = 1 Then
            CheckBox_Novideo.Checked = True
        Else
            CheckBox_Novideo.Checked = False
        End If

        If setting.Setting_NoAudio = 1 Then
            CheckBox_Noaudio.Checked = True
        Else
            CheckBox_Noaudio.Checked = False
        End If

        ' Custom wins over the stored size; only when width and height are both 0 does it show
        ' Auto; otherwise 640 and 480 become "640x480", the form the resolution handler splits.
        If setting.Setting_Custom = 1 Then
            cbb_V_Resolution.Text = "Custom"
        ElseIf setting.Setting_VideoWidth = 0 And setting.Setting_VideoHeight = 0 Then
            cbb_V_Resolution.Text = "Auto"
        Else
            cbb_V_Resolution.Text = setting.Setting_VideoWidth & "x" & setting.Setting_VideoHeight
        End If

        cbb_V_FrameRate.Text = setting.Setting_VideoFrameRate
        cbb_V_BitRate.Text = setting.Setting_VideoBitRate

        cbb_A_BitRate.Text = setting.Setting_AudioBitRate
        cbb_A_Encoder.Text = setting.Setting_AudioEncoder

        cbb_V_Aspect.Text = setting.Setting_VideoAspect
        cbb_A_SampleRate.Text = setting.Setting_AudioSampleRate
        cbb_A_Channel.Text = setting.Setting_AudioChannel

        setting = Nothing
    End Sub

    Public Sub Save()
        Dim index As Short
        index = Me.Preset_SelectIndex
        Dim Setting As ConvertSetting = FuncConvert.mySetting(index)
        ' Width and height are always taken from the numeric fields, so Auto stores 0x0, because
        ' the resolution handler zeroes them.
        Setting.Setting_VideoWidth = Num_V_Width.Value
        Setting.Setting_VideoHeight = Num_V_Height.Value
        ' Only the literal text "Custom" sets the custom flag; any listed size or Auto clears it.
        If cbb_V_Resolution.Text = "Custom" Then
            Setting.Setting_Custom = 1
        Else
            Setting.Setting_Custom = 0
        End If

        If CheckBox_Novideo.Checked = True Then
            Setting.Setting_NoVideo = 1
        Else
            Setting.Setting_NoVideo = 0
        End If

        If CheckBox_Noaudio.Checked = True Then
            Setting.Setting_NoAudio = 1
        Else
            Setting.Setting_NoAudio = 0
        End If

        Setting.Setting_VideoFrameRate = cbb_V_FrameRate.Text
        Setting.Setting_VideoBitRate = cbb_V_BitRate.Text
        Setting.Setting_VideoEncoder = cbb_V_Encoder.Text
        ' Only the aspect text is trimmed before storing.
        Setting.Setting_VideoAspect = cbb_V_Aspect.Text.Trim()

        Setting.Setting_AudioSampleRate = cbb_A_SampleRate.Text
        Setting.Setting_AudioChannel = cbb_A_Channel.Text
        Setting.Setting_AudioEncoder = cbb_A_Encoder.Text
        Setting.Setting_AudioBitRate = cbb_A_BitRate.Text

        Setting = Nothing
        ' Reads mySetting(index) again so the main form shows the preset's name and category after
        ' the save.
        With My.Forms.frmMain.MyProfileShow1
            .Index = Me.Preset_SelectIndex
            .Title = FuncConvert.mySetting(index).Setting_Name
            .Format = FuncConvert.mySetting(index).Setting_Category
        End With
    End Sub

    #Region "Form Events"
    ''' <summary>
    ''' Cursor position inside the form at the last mouse press; subtracting it from the screen
    ''' cursor keeps the grabbed point under the pointer, e.g. a press at (30,10) with the cursor at
    ''' (500,300) puts the form at (470,290).
    ''' </summary>
    Private mouse_offset As Point

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnClose_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnClose.MouseDown
        Me.btnClose.Image = My.Resources.btn_Close_Down
    End Sub

    Private Sub btnClose_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.MouseEnter
        Me.btnClose.Image = My.Resources.btn_Close_Hover
    End Sub

    Private Sub btnClose_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.MouseLeave
        Me.btnClose.Image = My.Resources.btn_Close_Normal
    End Sub

    Private Sub btnClose_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnClose.MouseUp
        Me.btnClose.Image = My.Resources.btn_Close_Normal
    End Sub

    Private Sub frmConvertSetting_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        ' Either the left or the right button drags the form.
        If e.Button = Windows.Forms.MouseButtons.Left Or e.Button = Windows.Forms.MouseButtons.Right Then
            Dim mousePos As Point
            mousePos = Sender.findform.MousePosition
            mousePos.Offset(-mouse_offset.X, -mouse_offset.Y)
            Sender.findform.Location = mousePos
        End If
    End Sub
    ''' <summary>
    ''' Attached with AddHandler in the constructor rather than with Handles.
    ''' </summary>
    Private Sub frmConvertSetting_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        mouse_offset = New Point(e.X, e.Y)
    End Sub

    ''' <summary>
    ''' Init must run before Init_Details so the stored values are set on freshly filled lists. For
    ''' an amv or mtv extension, compared in lowercase, the help link shows, the bitrate caption
    ''' reads as video quality, and audio encoder and bitrate are locked.
    ''' </summary>
    Private Sub LoadParm()
        Me.Init()
        Me.Init_Details()
        If FuncConvert.mySetting(Me.Preset_SelectIndex).Setting_ExtName.ToLower = "amv" Or FuncConvert.mySetting(Me.Preset_SelectIndex).Setting_ExtName.ToLower = "mtv" Then
            llAmvHelp.Visible = True
            llAVMVideoQuality.Text = Lang.lblVideoQuality
            cbb_A_Encoder.Enabled = False
            cbb_A_BitRate.Enabled = False
        Else
            llAmvHelp.Visible = False
            llAVMVideoQuality.Text = Lang.lblBitRate
            cbb_A_Encoder.Enabled = True
            cbb_A_BitRate.Enabled = True
        End If
    End Sub

    Private Sub frmConvertSetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' DropDownList stops free typing, so a preset can only be picked from the list.
        cbbProfile.DropDownStyle = ComboBoxStyle.DropDownList
        cbbProfile.DropDownHeight = 400
    End Sub

    Private Sub cbb_Preset_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbbProfile.SelectedIndexChanged
        Me.Preset_SelectIndex = cbbProfile.SelectedIndex
        LoadParm()
    End Sub

    Private Sub cbb_V_Resolution_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbb_V_Resolution.SelectedIndexChanged
        Dim select_str As Object

        ' An empty text is ignored, which covers the moment a list has just been cleared.
        If cbb_V_Resolution.Text = "" Then Exit Sub
        ' Custom unlocks the numeric fields and keeps their current values for the user to edit.
        If cbb_V_Resolution.Text = "Custom" Then
            Num_V_Height.Enabled = True
            Num_V_Width.Enabled = True
            Exit Sub
        ElseIf cbb_V_Resolution.Text = "Auto" Then
            Num_V_Height.Enabled = False
            Num_V_Width.Enabled = False
            Num_V_Width.Value = 0
            Num_V_Height.Value = 0
            Exit Sub
        Else
            ' A listed size such as "1280x720" splits on "x" into width 1280 and height 720, which
            ' fill the locked numeric fields.
            select_str = Split(cbb_V_Resolution.Text.Trim(), "x")
            Num_V_Height.Enabled = False
            Num_V_Width.Enabled = False
            Num_V_Width.Value = select_str(0)
            Num_V_Height.Value = select_str(1)
        End If
    End Sub

    Public Sub default_Video()
        Dim setting As ConvertSetting = FuncConvert.mySetting(Me._selectedIndex)
        ' Unlike Init_Details, Auto is chosen here when either default dimension is 0, not only
        ' when both are.
        If setting.Default_VideoHeight = 0 Or setting.Default_VideoWidth = 0 Then
            cbb_V_Resolution.Text = "Auto"
        Else
            cbb_V_Resolution.Text = setting.Default_VideoWidth & "x" & setting.Default_VideoHeight
        End If
        ' These Text assignments only fill the controls; nothing is stored until Save.
        cbb_V_FrameRate.Text = setting.Default_FrameRate
        cbb_V_BitRate.Text = setting.Default_VideoBitrate
        cbb_V_Aspect.Text = setting.Default_VideoAspect
        cbb_V_Encoder.Text = setting.Default_VideoEncoder
        setting = Nothing
    End Sub

    Public Sub default_Audio()
        Dim setting As ConvertSetting = FuncConvert.mySetting(Me._selectedIndex)
        ' Restores the preset's default audio values into the controls; the stored setting is
        ' unchanged until Save.
        cbb_A_SampleRate.Text = setting.Default_SampleRate
        cbb_A_Channel.Text = setting.Default_Channels
        cbb_A_Encoder.Text = setting.Default_AudioEncoder
        cbb_A_BitRate.Text = setting.Default_AudioBitrate
        setting = Nothing
    End Sub

    ''' <summary>
    ''' Applies the default flags in the same order as Init_Details, so if both defaults are 1 only
    ''' no-audio stays checked.
    ''' </summary>
    Public Sub default_Checked()
        Dim setting As ConvertSetting = FuncConvert.mySetting(Me.Preset_SelectIndex)
        If setting.Setting_DefaultNoVideo = 1 Then
            CheckBox_Novideo.Checked = True
        Else
            CheckBox_Novideo.Checked = False
        End If
        If setting.Setting_DefaultNoAudio = 1 Then
            CheckBox_Noaudio.Checked = True
        Else
            CheckBox_Noaudio.Checked = False
        End If
        setting = Nothing
    End Sub


    Private Sub CheckBox_Novideo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_Novideo.CheckedChanged
        ' Checking no-video disables the video group and unchecks no-audio, so video and audio can
        ' never both be dropped.
        If CheckBox_Novideo.Checked = True Then
            GroupBox_video.Enabled = False
            CheckBox_Noaudio.Checked = False
        Else
            GroupBox_video.Enabled = True
            ' Re-enables the no-audio box, undoing the Enabled state Init resets.
            CheckBox_Noaudio.Enabled = True

        End If
    End Sub

    Private Sub CheckBox_Noaudio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_Noaudio.CheckedChanged
        ' The mirror of the no-video handler: it disables the audio group and clears no-video.
        If CheckBox_Noaudio.Checked = True Then
            GroupBox_audio.Enabled = False
            CheckBox_Novideo.Checked = False
        Else
            GroupBox_audio.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Restores video, audio and the two checkboxes to the preset's defaults in one step; the user
    ''' must still press OK to keep them.
    ''' </summary>
    Private Sub btnDefault_Click() Handles btnDefault.MyClick
        Dim setting As ConvertSetting = FuncConvert.mySetting(Me.Preset_SelectIndex)
        default_Video()
        default_Audio()
        default_Checked()
        setting = Nothing
    End Sub

    Private Sub llAmv_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llAmvHelp.LinkClicked
        ' Opens the WebSupport address through openWebsite.
        openWebsite(WebSupport)
    End Sub

    ''' <summary>
    ''' Only OK stores the edits; it saves into mySetting and refreshes the main form before
    ''' closing.
    ''' </summary>
    Private Sub btnOK_MyClick() Handles btnOK.MyClick
        Save()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without calling Save, so edits made in the controls are discarded.
    ''' </summary>
    Private Sub btnCancel_MyClick() Handles btnCancel.MyClick
        Me.Close()
    End Sub

#End Region

End Class
