<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTrim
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
        Me.TrackBar_end = New System.Windows.Forms.TrackBar
        Me.txtEndTime = New System.Windows.Forms.MaskedTextBox
        Me.txtStartTime = New System.Windows.Forms.MaskedTextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnReset = New VideoConvert.UC_Button
        Me.TrackBar_start = New System.Windows.Forms.TrackBar
        Me.Panel_Player = New System.Windows.Forms.Panel
        Me.VideoPlayer_Trim = New VideoPlayer
        Me.btnClose = New System.Windows.Forms.PictureBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblTime = New System.Windows.Forms.Label
        Me.MacTrackBar1 = New XComponent.SliderBar.MACTrackBar
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label7 = New System.Windows.Forms.Label
        Me.btnStop = New System.Windows.Forms.PictureBox
        Me.btnPlay = New System.Windows.Forms.PictureBox
        Me.btnOK = New VideoConvert.UC_Button
        Me.btnCancel = New VideoConvert.UC_Button
        CType(Me.TrackBar_end, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.TrackBar_start, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Player.SuspendLayout()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.btnStop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPlay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TrackBar_end
        '
        Me.TrackBar_end.AutoSize = False
        Me.TrackBar_end.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.TrackBar_end.Location = New System.Drawing.Point(3, 140)
        Me.TrackBar_end.Name = "TrackBar_end"
        Me.TrackBar_end.Size = New System.Drawing.Size(120, 20)
        Me.TrackBar_end.TabIndex = 16
        Me.TrackBar_end.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'txtEndTime
        '
        Me.txtEndTime.Location = New System.Drawing.Point(15, 114)
        Me.txtEndTime.Mask = "00:00:00"
        Me.txtEndTime.Name = "txtEndTime"
        Me.txtEndTime.Size = New System.Drawing.Size(71, 20)
        Me.txtEndTime.TabIndex = 14
        Me.txtEndTime.Text = "000000"
        Me.txtEndTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtStartTime
        '
        Me.txtStartTime.Location = New System.Drawing.Point(15, 33)
        Me.txtStartTime.Mask = "00:00:00"
        Me.txtStartTime.Name = "txtStartTime"
        Me.txtStartTime.Size = New System.Drawing.Size(71, 20)
        Me.txtStartTime.TabIndex = 13
        Me.txtStartTime.Text = "000000"
        Me.txtStartTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label2.Location = New System.Drawing.Point(15, 98)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Set End Time:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label1.Location = New System.Drawing.Point(15, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Set Stat Time:"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.btnReset)
        Me.Panel1.Controls.Add(Me.TrackBar_start)
        Me.Panel1.Controls.Add(Me.TrackBar_end)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.txtEndTime)
        Me.Panel1.Controls.Add(Me.txtStartTime)
        Me.Panel1.Location = New System.Drawing.Point(352, 76)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(148, 219)
        Me.Panel1.TabIndex = 13
        '
        'btnReset
        '
        Me.btnReset.BackColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.btnReset.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.btnReset.Location = New System.Drawing.Point(38, 171)
        Me.btnReset.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(65, 23)
        Me.btnReset.TabIndex = 79
        Me.btnReset.Title = "Reset"
        '
        'TrackBar_start
        '
        Me.TrackBar_start.AutoSize = False
        Me.TrackBar_start.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.TrackBar_start.Location = New System.Drawing.Point(3, 59)
        Me.TrackBar_start.Name = "TrackBar_start"
        Me.TrackBar_start.Size = New System.Drawing.Size(120, 20)
        Me.TrackBar_start.TabIndex = 17
        Me.TrackBar_start.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'Panel_Player
        '
        Me.Panel_Player.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Player.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel_Player.Controls.Add(Me.VideoPlayer_Trim)
        Me.Panel_Player.Location = New System.Drawing.Point(8, 8)
        Me.Panel_Player.Name = "Panel_Player"
        Me.Panel_Player.Size = New System.Drawing.Size(324, 248)
        Me.Panel_Player.TabIndex = 15
        '
        'VideoPlayer_Trim
        '
        Me.VideoPlayer_Trim.BackColor = System.Drawing.Color.Black
        Me.VideoPlayer_Trim.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VideoPlayer_Trim.Font = New System.Drawing.Font("Tahoma", 8.5!)
        Me.VideoPlayer_Trim.Location = New System.Drawing.Point(0, 0)
        Me.VideoPlayer_Trim.Name = "VideoPlayer_Trim"
        Me.VideoPlayer_Trim.Size = New System.Drawing.Size(324, 248)
        Me.VideoPlayer_Trim.TabIndex = 2
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.Transparent
        Me.btnClose.Image = My.Resources.Resources.btn_Close_Normal
        Me.btnClose.Location = New System.Drawing.Point(501, 5)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(17, 16)
        Me.btnClose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnClose.TabIndex = 70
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
        Me.Label6.Size = New System.Drawing.Size(33, 14)
        Me.Label6.TabIndex = 79
        Me.Label6.Text = "Trim"
        '
        'lblTime
        '
        Me.lblTime.AutoSize = True
        Me.lblTime.BackColor = System.Drawing.Color.Transparent
        Me.lblTime.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.lblTime.Location = New System.Drawing.Point(199, 303)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(99, 13)
        Me.lblTime.TabIndex = 80
        Me.lblTime.Text = "00:00:00/00:00:00"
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
        Me.MacTrackBar1.Size = New System.Drawing.Size(325, 28)
        Me.MacTrackBar1.TabIndex = 82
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
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BackgroundImage = My.Resources.Resources.t3
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.btnStop)
        Me.Panel2.Controls.Add(Me.btnPlay)
        Me.Panel2.Controls.Add(Me.Panel_Player)
        Me.Panel2.Controls.Add(Me.MacTrackBar1)
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.lblTime)
        Me.Panel2.Location = New System.Drawing.Point(11, 25)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(511, 333)
        Me.Panel2.TabIndex = 83
        '
        'Label7
        '
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label7.Location = New System.Drawing.Point(346, 7)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(158, 66)
        Me.Label7.TabIndex = 88
        Me.Label7.Text = "Note: Set start time and end time in the set time box or directly drag the time b" & _
            "ar"
        '
        'btnStop
        '
        Me.btnStop.BackColor = System.Drawing.Color.Transparent
        Me.btnStop.Image = My.Resources.Resources.btn_stop_Normal
        Me.btnStop.Location = New System.Drawing.Point(97, 292)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(74, 35)
        Me.btnStop.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnStop.TabIndex = 84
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
        Me.btnPlay.TabIndex = 83
        Me.btnPlay.TabStop = False
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.btnOK.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.btnOK.Location = New System.Drawing.Point(388, 371)
        Me.btnOK.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(65, 23)
        Me.btnOK.TabIndex = 84
        Me.btnOK.Title = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.btnCancel.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.btnCancel.Location = New System.Drawing.Point(459, 371)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(65, 23)
        Me.btnCancel.TabIndex = 85
        Me.btnCancel.Title = "Cancel"
        '
        'frmTrim
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Green
        Me.BackgroundImage = My.Resources.Resources.t2
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(532, 403)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.btnClose)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTrim"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Video Trim"
        CType(Me.TrackBar_end, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.TrackBar_start, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Player.ResumeLayout(False)
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.btnStop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPlay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtStartTime As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtEndTime As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TrackBar_end As System.Windows.Forms.TrackBar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TrackBar_start As System.Windows.Forms.TrackBar
    Friend WithEvents Panel_Player As System.Windows.Forms.Panel
    Friend WithEvents btnClose As System.Windows.Forms.PictureBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents MacTrackBar1 As XComponent.SliderBar.MACTrackBar
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnPlay As System.Windows.Forms.PictureBox
    Friend WithEvents VideoPlayer_Trim As VideoPlayer
    Friend WithEvents btnStop As System.Windows.Forms.PictureBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnReset As VideoConvert.UC_Button
    Friend WithEvents btnOK As VideoConvert.UC_Button
    Friend WithEvents btnCancel As VideoConvert.UC_Button
End Class
