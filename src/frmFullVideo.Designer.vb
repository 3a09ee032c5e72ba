<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFullVideo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFullVideo))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.btnStop = New System.Windows.Forms.PictureBox
        Me.btnPlay = New System.Windows.Forms.PictureBox
        Me.MacTrackBar1 = New XComponent.SliderBar.MACTrackBar
        Me.lblTime = New System.Windows.Forms.Label
        Me.VideoPlayer1 = New VideoConvert.VideoPlayer
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.btnStop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPlay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.VideoPlayer1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(362, 298)
        Me.SplitContainer1.SplitterDistance = 258
        Me.SplitContainer1.SplitterWidth = 1
        Me.SplitContainer1.TabIndex = 0
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer2.IsSplitterFixed = True
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.btnStop)
        Me.SplitContainer2.Panel1.Controls.Add(Me.btnPlay)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.MacTrackBar1)
        Me.SplitContainer2.Panel2.Controls.Add(Me.lblTime)
        Me.SplitContainer2.Size = New System.Drawing.Size(362, 39)
        Me.SplitContainer2.SplitterDistance = 187
        Me.SplitContainer2.SplitterWidth = 1
        Me.SplitContainer2.TabIndex = 0
        '
        'btnStop
        '
        Me.btnStop.BackColor = System.Drawing.Color.Transparent
        Me.btnStop.Image = My.Resources.Resources.btn_stop_Normal
        Me.btnStop.Location = New System.Drawing.Point(101, 1)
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
        Me.btnPlay.Location = New System.Drawing.Point(12, 1)
        Me.btnPlay.Name = "btnPlay"
        Me.btnPlay.Size = New System.Drawing.Size(74, 35)
        Me.btnPlay.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnPlay.TabIndex = 85
        Me.btnPlay.TabStop = False
        '
        'MacTrackBar1
        '
        Me.MacTrackBar1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MacTrackBar1.BackColor = System.Drawing.Color.Transparent
        Me.MacTrackBar1.BorderColor = System.Drawing.Color.Transparent
        Me.MacTrackBar1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MacTrackBar1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(123, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.MacTrackBar1.IndentHeight = 6
        Me.MacTrackBar1.Location = New System.Drawing.Point(4, 5)
        Me.MacTrackBar1.Maximum = 100
        Me.MacTrackBar1.Minimum = 0
        Me.MacTrackBar1.Name = "MacTrackBar1"
        Me.MacTrackBar1.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.MacTrackBar1.Size = New System.Drawing.Size(65, 28)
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
        Me.lblTime.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblTime.AutoSize = True
        Me.lblTime.BackColor = System.Drawing.Color.Transparent
        Me.lblTime.ForeColor = System.Drawing.Color.DimGray
        Me.lblTime.Location = New System.Drawing.Point(70, 13)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(99, 13)
        Me.lblTime.TabIndex = 83
        Me.lblTime.Text = "00:00:00/00:00:00"
        '
        'VideoPlayer1
        '
        Me.VideoPlayer1.BackColor = System.Drawing.Color.Black
        Me.VideoPlayer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VideoPlayer1.Font = New System.Drawing.Font("Tahoma", 8.5!)
        Me.VideoPlayer1.Location = New System.Drawing.Point(0, 0)
        Me.VideoPlayer1.Name = "VideoPlayer1"
        Me.VideoPlayer1.Size = New System.Drawing.Size(362, 258)
        Me.VideoPlayer1.TabIndex = 2
        '
        'frmFullVideo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(362, 298)
        Me.Controls.Add(Me.SplitContainer1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(370, 326)
        Me.Name = "frmFullVideo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Zenvitor Video Player"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.Panel2.PerformLayout()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.btnStop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPlay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents VideoPlayer1 As VideoConvert.VideoPlayer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents btnStop As System.Windows.Forms.PictureBox
    Friend WithEvents btnPlay As System.Windows.Forms.PictureBox
    Friend WithEvents MacTrackBar1 As XComponent.SliderBar.MACTrackBar
    Friend WithEvents lblTime As System.Windows.Forms.Label
End Class
