<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCrop
    Inherits System.Windows.Forms.Form

    'Form returns to dispose clean component list.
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

    'Required by Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Don't edit using code editing.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.NumericUpDown_top = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown_bottom = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.NumericUpDown_left = New System.Windows.Forms.NumericUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.NumericUpDown_right = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.cbbColor = New System.Windows.Forms.ComboBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.btnReset = New UC_Button
        Me.Panel_Player = New System.Windows.Forms.Panel
        Me.myCropVideo = New CropVideo
        Me.btnClose = New System.Windows.Forms.PictureBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.MacTrackBar1 = New XComponent.SliderBar.MACTrackBar
        Me.lblTime = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label7 = New System.Windows.Forms.Label
        Me.btnStop = New System.Windows.Forms.PictureBox
        Me.btnPlay = New System.Windows.Forms.PictureBox
        Me.btnOK = New UC_Button
        Me.btnCancel = New UC_Button
        CType(Me.NumericUpDown_top, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown_bottom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown_left, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown_right, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel_Player.SuspendLayout()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.btnStop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPlay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label4.Location = New System.Drawing.Point(107, 93)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Right"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label5.Location = New System.Drawing.Point(14, 91)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(26, 13)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Left"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NumericUpDown_top
        '
        Me.NumericUpDown_top.Location = New System.Drawing.Point(56, 29)
        Me.NumericUpDown_top.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.NumericUpDown_top.Name = "NumericUpDown_top"
        Me.NumericUpDown_top.Size = New System.Drawing.Size(45, 20)
        Me.NumericUpDown_top.TabIndex = 5
        '
        'NumericUpDown_bottom
        '
        Me.NumericUpDown_bottom.Location = New System.Drawing.Point(56, 101)
        Me.NumericUpDown_bottom.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.NumericUpDown_bottom.Name = "NumericUpDown_bottom"
        Me.NumericUpDown_bottom.Size = New System.Drawing.Size(45, 20)
        Me.NumericUpDown_bottom.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label3.Location = New System.Drawing.Point(58, 127)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Bottom"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NumericUpDown_left
        '
        Me.NumericUpDown_left.Location = New System.Drawing.Point(13, 66)
        Me.NumericUpDown_left.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.NumericUpDown_left.Name = "NumericUpDown_left"
        Me.NumericUpDown_left.Size = New System.Drawing.Size(45, 20)
        Me.NumericUpDown_left.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label1.Location = New System.Drawing.Point(67, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(25, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Top"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NumericUpDown_right
        '
        Me.NumericUpDown_right.Location = New System.Drawing.Point(102, 65)
        Me.NumericUpDown_right.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.NumericUpDown_right.Name = "NumericUpDown_right"
        Me.NumericUpDown_right.Size = New System.Drawing.Size(45, 20)
        Me.NumericUpDown_right.TabIndex = 8
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label2.Location = New System.Drawing.Point(9, 207)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 13)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "Line Color:"
        '
        'cbbColor
        '
        Me.cbbColor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbColor.FormattingEnabled = True
        Me.cbbColor.Items.AddRange(New Object() {"White", "Black", "Blue", "Green", "Red", "Aqua", "Beige", "DarkMagenta"})
        Me.cbbColor.Location = New System.Drawing.Point(73, 204)
        Me.cbbColor.Name = "cbbColor"
        Me.cbbColor.Size = New System.Drawing.Size(77, 21)
        Me.cbbColor.TabIndex = 21
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.btnReset)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.cbbColor)
        Me.Panel3.Controls.Add(Me.NumericUpDown_top)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.NumericUpDown_right)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.NumericUpDown_left)
        Me.Panel3.Controls.Add(Me.NumericUpDown_bottom)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Location = New System.Drawing.Point(345, 92)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(158, 230)
        Me.Panel3.TabIndex = 31
        '
        'btnReset
        '
        Me.btnReset.BackColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.btnReset.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.btnReset.Location = New System.Drawing.Point(47, 161)
        Me.btnReset.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(65, 23)
        Me.btnReset.TabIndex = 23
        Me.btnReset.Title = "Reset"
        '
        'Panel_Player
        '
        Me.Panel_Player.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Player.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_Player.Controls.Add(Me.myCropVideo)
        Me.Panel_Player.Location = New System.Drawing.Point(9, 9)
        Me.Panel_Player.Name = "Panel_Player"
        Me.Panel_Player.Size = New System.Drawing.Size(323, 246)
        Me.Panel_Player.TabIndex = 15
        '
        'myCropVideo
        '
        Me.myCropVideo.Crop_Bottom = CType(0, Short)
        Me.myCropVideo.Crop_Left = CType(0, Short)
        Me.myCropVideo.Crop_Right = CType(0, Short)
        Me.myCropVideo.Crop_Top = CType(0, Short)
        Me.myCropVideo.CurrentPlayTime = Nothing
        Me.myCropVideo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.myCropVideo.Font = New System.Drawing.Font("Tahoma", 8.5!)
        Me.myCropVideo.Location = New System.Drawing.Point(0, 0)
        Me.myCropVideo.Name = "myCropVideo"
        Me.myCropVideo.Size = New System.Drawing.Size(323, 246)
        Me.myCropVideo.TabIndex = 3
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.Transparent
        Me.btnClose.Image = My.Resources.Resources.btn_Close_Normal
        Me.btnClose.Location = New System.Drawing.Point(501, 5)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(17, 16)
        Me.btnClose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnClose.TabIndex = 71
        Me.btnClose.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(8, 4)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(36, 14)
        Me.Label6.TabIndex = 78
        Me.Label6.Text = "Crop"
        '
        'MacTrackBar1
        '
        Me.MacTrackBar1.BackColor = System.Drawing.Color.Transparent
        Me.MacTrackBar1.BorderColor = System.Drawing.Color.Transparent
        Me.MacTrackBar1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MacTrackBar1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(123, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.MacTrackBar1.IndentHeight = 6
        Me.MacTrackBar1.Location = New System.Drawing.Point(6, 262)
        Me.MacTrackBar1.Maximum = 100
        Me.MacTrackBar1.Minimum = 0
        Me.MacTrackBar1.Name = "MacTrackBar1"
        Me.MacTrackBar1.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.MacTrackBar1.Size = New System.Drawing.Size(326, 28)
        Me.MacTrackBar1.TabIndex = 84
        Me.MacTrackBar1.TextTickStyle = System.Windows.Forms.TickStyle.None
        Me.MacTrackBar1.TickColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MacTrackBar1.TickHeight = 2
        Me.MacTrackBar1.TickStyle = System.Windows.Forms.TickStyle.None
        Me.MacTrackBar1.TrackerColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.MacTrackBar1.TrackerSize = New System.Drawing.Size(8, 16)
        Me.MacTrackBar1.TrackLineColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.MacTrackBar1.TrackLineHeight = 5
        Me.MacTrackBar1.Value = 0
        '
        'lblTime
        '
        Me.lblTime.AutoSize = True
        Me.lblTime.BackColor = System.Drawing.Color.Transparent
        Me.lblTime.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.lblTime.Location = New System.Drawing.Point(199, 303)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(99, 13)
        Me.lblTime.TabIndex = 83
        Me.lblTime.Text = "00:00:00/00:00:00"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BackgroundImage = My.Resources.Resources.t3
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.btnStop)
        Me.Panel1.Controls.Add(Me.btnPlay)
        Me.Panel1.Controls.Add(Me.Panel_Player)
        Me.Panel1.Controls.Add(Me.MacTrackBar1)
        Me.Panel1.Controls.Add(Me.lblTime)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Location = New System.Drawing.Point(11, 25)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(511, 333)
        Me.Panel1.TabIndex = 85
        '
        'Label7
        '
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label7.Location = New System.Drawing.Point(346, 7)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(158, 82)
        Me.Label7.TabIndex = 87
        Me.Label7.Text = "Note: Crop by draging lines around the movie video or setting crop values on the " & _
            "right"
        '
        'btnStop
        '
        Me.btnStop.BackColor = System.Drawing.Color.Transparent
        Me.btnStop.Image = My.Resources.Resources.btn_stop_Normal
        Me.btnStop.Location = New System.Drawing.Point(97, 292)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(74, 35)
        Me.btnStop.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnStop.TabIndex = 86
        Me.btnStop.TabStop = False
        '
        'btnPlay
        '
        Me.btnPlay.BackColor = System.Drawing.Color.Transparent
        Me.btnPlay.Image = My.Resources.Resources.btn_play_Normal
        Me.btnPlay.Location = New System.Drawing.Point(8, 292)
        Me.btnPlay.Name = "btnPlay"
        Me.btnPlay.Size = New System.Drawing.Size(74, 35)
        Me.btnPlay.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnPlay.TabIndex = 85
        Me.btnPlay.TabStop = False
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.btnOK.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.btnOK.Location = New System.Drawing.Point(379, 371)
        Me.btnOK.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(65, 23)
        Me.btnOK.TabIndex = 87
        Me.btnOK.Title = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.btnCancel.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.btnCancel.Location = New System.Drawing.Point(453, 371)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(65, 23)
        Me.btnCancel.TabIndex = 88
        Me.btnCancel.Title = "Cancel"
        '
        'frmCrop
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Green
        Me.BackgroundImage = My.Resources.Resources.t2
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(532, 407)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.btnClose)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCrop"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Video Crop"
        CType(Me.NumericUpDown_top, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_bottom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_left, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_right, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel_Player.ResumeLayout(False)
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.btnStop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPlay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown_top As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown_bottom As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown_left As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown_right As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbbColor As System.Windows.Forms.ComboBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel_Player As System.Windows.Forms.Panel
    Friend WithEvents btnClose As System.Windows.Forms.PictureBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents MacTrackBar1 As XComponent.SliderBar.MACTrackBar
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents myCropVideo As VideoConvert.CropVideo
    Friend WithEvents btnStop As System.Windows.Forms.PictureBox
    Friend WithEvents btnPlay As System.Windows.Forms.PictureBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnReset As VideoConvert.UC_Button
    Friend WithEvents btnOK As VideoConvert.UC_Button
    Friend WithEvents btnCancel As VideoConvert.UC_Button
End Class
