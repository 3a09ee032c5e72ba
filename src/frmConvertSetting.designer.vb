<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConvertSetting
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConvertSetting))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CheckBox_Novideo = New System.Windows.Forms.CheckBox()
        Me.GroupBox_audio = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cbb_A_BitRate = New System.Windows.Forms.ComboBox()
        Me.cbb_A_Channel = New System.Windows.Forms.ComboBox()
        Me.cbb_A_Encoder = New System.Windows.Forms.ComboBox()
        Me.cbb_A_SampleRate = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CheckBox_Noaudio = New System.Windows.Forms.CheckBox()
        Me.GroupBox_video = New System.Windows.Forms.GroupBox()
        Me.llAmvHelp = New System.Windows.Forms.LinkLabel()
        Me.cbb_V_Aspect = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Num_V_Height = New System.Windows.Forms.NumericUpDown()
        Me.Num_V_Width = New System.Windows.Forms.NumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cbb_V_BitRate = New System.Windows.Forms.ComboBox()
        Me.cbb_V_FrameRate = New System.Windows.Forms.ComboBox()
        Me.cbb_V_Encoder = New System.Windows.Forms.ComboBox()
        Me.cbb_V_Resolution = New System.Windows.Forms.ComboBox()
        Me.llAVMVideoQuality = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.PictureBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnOK = New VideoConvert.UC_Button()
        Me.btnDefault = New VideoConvert.UC_Button()
        Me.btnCancel = New VideoConvert.UC_Button()
        Me.cbbProfile = New System.Windows.Forms.ComboBox()
        Me.GroupBox_audio.SuspendLayout()
        Me.GroupBox_video.SuspendLayout()
        CType(Me.Num_V_Height, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_V_Width, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(12, 45)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Profile:"
        '
        'CheckBox_Novideo
        '
        Me.CheckBox_Novideo.AutoSize = True
        Me.CheckBox_Novideo.BackColor = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(63, Byte), Integer))
        Me.CheckBox_Novideo.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckBox_Novideo.ForeColor = System.Drawing.Color.White
        Me.CheckBox_Novideo.Location = New System.Drawing.Point(21, 76)
        Me.CheckBox_Novideo.Name = "CheckBox_Novideo"
        Me.CheckBox_Novideo.Size = New System.Drawing.Size(98, 18)
        Me.CheckBox_Novideo.TabIndex = 29
        Me.CheckBox_Novideo.Text = "Disable Video"
        Me.CheckBox_Novideo.UseVisualStyleBackColor = False
        '
        'GroupBox_audio
        '
        Me.GroupBox_audio.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox_audio.Controls.Add(Me.Label6)
        Me.GroupBox_audio.Controls.Add(Me.cbb_A_BitRate)
        Me.GroupBox_audio.Controls.Add(Me.cbb_A_Channel)
        Me.GroupBox_audio.Controls.Add(Me.cbb_A_Encoder)
        Me.GroupBox_audio.Controls.Add(Me.cbb_A_SampleRate)
        Me.GroupBox_audio.Controls.Add(Me.Label7)
        Me.GroupBox_audio.Controls.Add(Me.Label8)
        Me.GroupBox_audio.Controls.Add(Me.Label9)
        Me.GroupBox_audio.ForeColor = System.Drawing.Color.White
        Me.GroupBox_audio.Location = New System.Drawing.Point(12, 205)
        Me.GroupBox_audio.Name = "GroupBox_audio"
        Me.GroupBox_audio.Size = New System.Drawing.Size(415, 95)
        Me.GroupBox_audio.TabIndex = 30
        Me.GroupBox_audio.TabStop = False
        Me.GroupBox_audio.Text = "Audio Setting"
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(248, 63)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(82, 13)
        Me.Label6.TabIndex = 39
        Me.Label6.Text = "Bit Rate(kbps):"
        '
        'cbb_A_BitRate
        '
        Me.cbb_A_BitRate.BackColor = System.Drawing.Color.White
        Me.cbb_A_BitRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbb_A_BitRate.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cbb_A_BitRate.FormattingEnabled = True
        Me.cbb_A_BitRate.Location = New System.Drawing.Point(336, 60)
        Me.cbb_A_BitRate.Name = "cbb_A_BitRate"
        Me.cbb_A_BitRate.Size = New System.Drawing.Size(57, 21)
        Me.cbb_A_BitRate.TabIndex = 33
        '
        'cbb_A_Channel
        '
        Me.cbb_A_Channel.BackColor = System.Drawing.Color.White
        Me.cbb_A_Channel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbb_A_Channel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cbb_A_Channel.FormattingEnabled = True
        Me.cbb_A_Channel.Location = New System.Drawing.Point(336, 32)
        Me.cbb_A_Channel.Name = "cbb_A_Channel"
        Me.cbb_A_Channel.Size = New System.Drawing.Size(57, 21)
        Me.cbb_A_Channel.TabIndex = 31
        '
        'cbb_A_Encoder
        '
        Me.cbb_A_Encoder.BackColor = System.Drawing.Color.White
        Me.cbb_A_Encoder.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbb_A_Encoder.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cbb_A_Encoder.FormattingEnabled = True
        Me.cbb_A_Encoder.Location = New System.Drawing.Point(123, 58)
        Me.cbb_A_Encoder.Name = "cbb_A_Encoder"
        Me.cbb_A_Encoder.Size = New System.Drawing.Size(84, 21)
        Me.cbb_A_Encoder.TabIndex = 32
        '
        'cbb_A_SampleRate
        '
        Me.cbb_A_SampleRate.BackColor = System.Drawing.Color.White
        Me.cbb_A_SampleRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbb_A_SampleRate.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cbb_A_SampleRate.FormattingEnabled = True
        Me.cbb_A_SampleRate.Location = New System.Drawing.Point(123, 31)
        Me.cbb_A_SampleRate.Name = "cbb_A_SampleRate"
        Me.cbb_A_SampleRate.Size = New System.Drawing.Size(84, 21)
        Me.cbb_A_SampleRate.TabIndex = 30
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = True
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(248, 35)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(82, 13)
        Me.Label7.TabIndex = 36
        Me.Label7.Text = "Channel:"
        '
        'Label8
        '
        Me.Label8.AutoEllipsis = True
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(15, 61)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(94, 13)
        Me.Label8.TabIndex = 35
        Me.Label8.Text = "Encoder:"
        '
        'Label9
        '
        Me.Label9.AutoEllipsis = True
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(15, 32)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(94, 13)
        Me.Label9.TabIndex = 34
        Me.Label9.Text = "Sample Rate(Hz):"
        '
        'CheckBox_Noaudio
        '
        Me.CheckBox_Noaudio.AutoSize = True
        Me.CheckBox_Noaudio.BackColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.CheckBox_Noaudio.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.CheckBox_Noaudio.ForeColor = System.Drawing.Color.White
        Me.CheckBox_Noaudio.Location = New System.Drawing.Point(21, 204)
        Me.CheckBox_Noaudio.Name = "CheckBox_Noaudio"
        Me.CheckBox_Noaudio.Size = New System.Drawing.Size(98, 18)
        Me.CheckBox_Noaudio.TabIndex = 39
        Me.CheckBox_Noaudio.Text = "Disable Audio"
        Me.CheckBox_Noaudio.UseVisualStyleBackColor = False
        '
        'GroupBox_video
        '
        Me.GroupBox_video.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox_video.Controls.Add(Me.llAmvHelp)
        Me.GroupBox_video.Controls.Add(Me.cbb_V_Aspect)
        Me.GroupBox_video.Controls.Add(Me.Label12)
        Me.GroupBox_video.Controls.Add(Me.Num_V_Height)
        Me.GroupBox_video.Controls.Add(Me.Num_V_Width)
        Me.GroupBox_video.Controls.Add(Me.Label11)
        Me.GroupBox_video.Controls.Add(Me.Label10)
        Me.GroupBox_video.Controls.Add(Me.cbb_V_BitRate)
        Me.GroupBox_video.Controls.Add(Me.cbb_V_FrameRate)
        Me.GroupBox_video.Controls.Add(Me.cbb_V_Encoder)
        Me.GroupBox_video.Controls.Add(Me.cbb_V_Resolution)
        Me.GroupBox_video.Controls.Add(Me.llAVMVideoQuality)
        Me.GroupBox_video.Controls.Add(Me.Label4)
        Me.GroupBox_video.Controls.Add(Me.Label3)
        Me.GroupBox_video.Controls.Add(Me.Label2)
        Me.GroupBox_video.ForeColor = System.Drawing.Color.White
        Me.GroupBox_video.Location = New System.Drawing.Point(13, 76)
        Me.GroupBox_video.Name = "GroupBox_video"
        Me.GroupBox_video.Size = New System.Drawing.Size(414, 125)
        Me.GroupBox_video.TabIndex = 40
        Me.GroupBox_video.TabStop = False
        Me.GroupBox_video.Text = "Video Setting"
        '
        'llAmvHelp
        '
        Me.llAmvHelp.AutoSize = True
        Me.llAmvHelp.LinkColor = System.Drawing.Color.Gold
        Me.llAmvHelp.Location = New System.Drawing.Point(211, 27)
        Me.llAmvHelp.Name = "llAmvHelp"
        Me.llAmvHelp.Size = New System.Drawing.Size(33, 13)
        Me.llAmvHelp.TabIndex = 43
        Me.llAmvHelp.TabStop = True
        Me.llAmvHelp.Text = "Help?"
        Me.ToolTip1.SetToolTip(Me.llAmvHelp, resources.GetString("llAmvHelp.ToolTip"))
        Me.llAmvHelp.Visible = False
        '
        'cbb_V_Aspect
        '
        Me.cbb_V_Aspect.BackColor = System.Drawing.Color.White
        Me.cbb_V_Aspect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbb_V_Aspect.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cbb_V_Aspect.FormattingEnabled = True
        Me.cbb_V_Aspect.Location = New System.Drawing.Point(336, 79)
        Me.cbb_V_Aspect.Name = "cbb_V_Aspect"
        Me.cbb_V_Aspect.Size = New System.Drawing.Size(58, 21)
        Me.cbb_V_Aspect.TabIndex = 41
        '
        'Label12
        '
        Me.Label12.AutoEllipsis = True
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(248, 82)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(82, 13)
        Me.Label12.TabIndex = 42
        Me.Label12.Text = "Aspect:"
        '
        'Num_V_Height
        '
        Me.Num_V_Height.BackColor = System.Drawing.Color.White
        Me.Num_V_Height.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Num_V_Height.Enabled = False
        Me.Num_V_Height.Location = New System.Drawing.Point(336, 53)
        Me.Num_V_Height.Maximum = New Decimal(New Integer() {1200, 0, 0, 0})
        Me.Num_V_Height.Name = "Num_V_Height"
        Me.Num_V_Height.Size = New System.Drawing.Size(57, 20)
        Me.Num_V_Height.TabIndex = 30
        '
        'Num_V_Width
        '
        Me.Num_V_Width.BackColor = System.Drawing.Color.White
        Me.Num_V_Width.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Num_V_Width.Enabled = False
        Me.Num_V_Width.Location = New System.Drawing.Point(336, 27)
        Me.Num_V_Width.Maximum = New Decimal(New Integer() {1920, 0, 0, 0})
        Me.Num_V_Width.Name = "Num_V_Width"
        Me.Num_V_Width.Size = New System.Drawing.Size(57, 20)
        Me.Num_V_Width.TabIndex = 29
        '
        'Label11
        '
        Me.Label11.AutoEllipsis = True
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(248, 56)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(82, 13)
        Me.Label11.TabIndex = 39
        Me.Label11.Text = "Height:"
        '
        'Label10
        '
        Me.Label10.AutoEllipsis = True
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(248, 28)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(82, 13)
        Me.Label10.TabIndex = 38
        Me.Label10.Text = "Width:"
        '
        'cbb_V_BitRate
        '
        Me.cbb_V_BitRate.BackColor = System.Drawing.Color.White
        Me.cbb_V_BitRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbb_V_BitRate.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cbb_V_BitRate.FormattingEnabled = True
        Me.cbb_V_BitRate.Location = New System.Drawing.Point(123, 70)
        Me.cbb_V_BitRate.Name = "cbb_V_BitRate"
        Me.cbb_V_BitRate.Size = New System.Drawing.Size(84, 21)
        Me.cbb_V_BitRate.TabIndex = 35
        '
        'cbb_V_FrameRate
        '
        Me.cbb_V_FrameRate.BackColor = System.Drawing.Color.White
        Me.cbb_V_FrameRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbb_V_FrameRate.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cbb_V_FrameRate.FormattingEnabled = True
        Me.cbb_V_FrameRate.Location = New System.Drawing.Point(123, 47)
        Me.cbb_V_FrameRate.Name = "cbb_V_FrameRate"
        Me.cbb_V_FrameRate.Size = New System.Drawing.Size(84, 21)
        Me.cbb_V_FrameRate.TabIndex = 31
        '
        'cbb_V_Encoder
        '
        Me.cbb_V_Encoder.BackColor = System.Drawing.Color.White
        Me.cbb_V_Encoder.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbb_V_Encoder.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cbb_V_Encoder.FormattingEnabled = True
        Me.cbb_V_Encoder.Location = New System.Drawing.Point(123, 93)
        Me.cbb_V_Encoder.Name = "cbb_V_Encoder"
        Me.cbb_V_Encoder.Size = New System.Drawing.Size(84, 21)
        Me.cbb_V_Encoder.TabIndex = 32
        '
        'cbb_V_Resolution
        '
        Me.cbb_V_Resolution.BackColor = System.Drawing.Color.White
        Me.cbb_V_Resolution.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbb_V_Resolution.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cbb_V_Resolution.FormattingEnabled = True
        Me.cbb_V_Resolution.Location = New System.Drawing.Point(123, 24)
        Me.cbb_V_Resolution.Name = "cbb_V_Resolution"
        Me.cbb_V_Resolution.Size = New System.Drawing.Size(84, 21)
        Me.cbb_V_Resolution.TabIndex = 28
        '
        'llAVMVideoQuality
        '
        Me.llAVMVideoQuality.AutoEllipsis = True
        Me.llAVMVideoQuality.ForeColor = System.Drawing.Color.White
        Me.llAVMVideoQuality.Location = New System.Drawing.Point(14, 74)
        Me.llAVMVideoQuality.Name = "llAVMVideoQuality"
        Me.llAVMVideoQuality.Size = New System.Drawing.Size(94, 13)
        Me.llAVMVideoQuality.TabIndex = 37
        Me.llAVMVideoQuality.Text = "Bit Rate(kbps):"
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(14, 50)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(94, 13)
        Me.Label4.TabIndex = 36
        Me.Label4.Text = "Frame Rate(fps):"
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(14, 98)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(94, 13)
        Me.Label3.TabIndex = 34
        Me.Label3.Text = "Encoder:"
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(14, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 13)
        Me.Label2.TabIndex = 33
        Me.Label2.Text = "Resolution:"
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.Transparent
        Me.btnClose.Image = My.Resources.Resources.btn_Close_Normal
        Me.btnClose.Location = New System.Drawing.Point(406, 8)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(17, 16)
        Me.btnClose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.btnClose.TabIndex = 79
        Me.btnClose.TabStop = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(8, 9)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 14)
        Me.Label13.TabIndex = 83
        Me.Label13.Text = "Setting"
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.btnOK.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.btnOK.Location = New System.Drawing.Point(216, 314)
        Me.btnOK.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(70, 23)
        Me.btnOK.TabIndex = 84
        Me.btnOK.Title = "OK"
        '
        'btnDefault
        '
        Me.btnDefault.BackColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.btnDefault.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.btnDefault.Location = New System.Drawing.Point(288, 314)
        Me.btnDefault.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnDefault.Name = "btnDefault"
        Me.btnDefault.Size = New System.Drawing.Size(70, 23)
        Me.btnDefault.TabIndex = 85
        Me.btnDefault.Title = "Default"
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.btnCancel.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.btnCancel.Location = New System.Drawing.Point(360, 314)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(70, 23)
        Me.btnCancel.TabIndex = 86
        Me.btnCancel.Title = "Cancel"
        '
        'cbbProfile
        '
        Me.cbbProfile.FormattingEnabled = True
        Me.cbbProfile.Location = New System.Drawing.Point(64, 42)
        Me.cbbProfile.Name = "cbbProfile"
        Me.cbbProfile.Size = New System.Drawing.Size(359, 21)
        Me.cbbProfile.TabIndex = 87
        '
        'frmConvertSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BackgroundImage = My.Resources.Resources.comm_bg
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(437, 349)
        Me.Controls.Add(Me.cbbProfile)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnDefault)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.CheckBox_Novideo)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.GroupBox_video)
        Me.Controls.Add(Me.CheckBox_Noaudio)
        Me.Controls.Add(Me.GroupBox_audio)
        Me.Controls.Add(Me.Label1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmConvertSetting"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Advanced Setting"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GroupBox_audio.ResumeLayout(False)
        Me.GroupBox_video.ResumeLayout(False)
        Me.GroupBox_video.PerformLayout()
        CType(Me.Num_V_Height, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_V_Width, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CheckBox_Novideo As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox_audio As System.Windows.Forms.GroupBox
    Friend WithEvents cbb_A_BitRate As System.Windows.Forms.ComboBox
    Friend WithEvents cbb_A_Channel As System.Windows.Forms.ComboBox
    Friend WithEvents cbb_A_Encoder As System.Windows.Forms.ComboBox
    Friend WithEvents cbb_A_SampleRate As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CheckBox_Noaudio As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox_video As System.Windows.Forms.GroupBox
    Friend WithEvents Num_V_Height As System.Windows.Forms.NumericUpDown
    Friend WithEvents Num_V_Width As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cbb_V_BitRate As System.Windows.Forms.ComboBox
    Friend WithEvents cbb_V_FrameRate As System.Windows.Forms.ComboBox
    Friend WithEvents cbb_V_Encoder As System.Windows.Forms.ComboBox
    Friend WithEvents cbb_V_Resolution As System.Windows.Forms.ComboBox
    Friend WithEvents llAVMVideoQuality As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cbb_V_Aspect As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.PictureBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents llAmvHelp As System.Windows.Forms.LinkLabel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnOK As VideoConvert.UC_Button
    Friend WithEvents btnDefault As VideoConvert.UC_Button
    Friend WithEvents btnCancel As VideoConvert.UC_Button
    Friend WithEvents cbbProfile As System.Windows.Forms.ComboBox
End Class
