<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CropVideo
    Inherits System.Windows.Forms.UserControl

    'UserControl 重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel_Left = New System.Windows.Forms.Panel
        Me.lblLeft = New System.Windows.Forms.Label
        Me.lblDragLeft = New System.Windows.Forms.Label
        Me.Panel_Bottom = New System.Windows.Forms.Panel
        Me.lblBottom = New System.Windows.Forms.Label
        Me.PanelFlv = New System.Windows.Forms.Panel
        Me.lblDragBottom = New System.Windows.Forms.Label
        Me.Panel_Top = New System.Windows.Forms.Panel
        Me.lblTop = New System.Windows.Forms.Label
        Me.lblDragTop = New System.Windows.Forms.Label
        Me.lblDragRight = New System.Windows.Forms.Label
        Me.Panel_Right = New System.Windows.Forms.Panel
        Me.lblRight = New System.Windows.Forms.Label
        Me.VideoPlayer1 = New VideoConvert.VideoPlayer
        Me.Panel_Left.SuspendLayout()
        Me.Panel_Bottom.SuspendLayout()
        Me.PanelFlv.SuspendLayout()
        Me.Panel_Top.SuspendLayout()
        Me.Panel_Right.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_Left
        '
        Me.Panel_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer))
        Me.Panel_Left.Controls.Add(Me.lblLeft)
        Me.Panel_Left.Location = New System.Drawing.Point(-1000, -1)
        Me.Panel_Left.Name = "Panel_Left"
        Me.Panel_Left.Size = New System.Drawing.Size(1000, 248)
        Me.Panel_Left.TabIndex = 33
        '
        'lblLeft
        '
        Me.lblLeft.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblLeft.ForeColor = System.Drawing.Color.White
        Me.lblLeft.Location = New System.Drawing.Point(958, 0)
        Me.lblLeft.Name = "lblLeft"
        Me.lblLeft.Size = New System.Drawing.Size(42, 248)
        Me.lblLeft.TabIndex = 0
        Me.lblLeft.Text = "Label2"
        Me.lblLeft.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDragLeft
        '
        Me.lblDragLeft.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblDragLeft.BackColor = System.Drawing.Color.Red
        Me.lblDragLeft.Cursor = System.Windows.Forms.Cursors.SizeWE
        Me.lblDragLeft.Location = New System.Drawing.Point(0, -1)
        Me.lblDragLeft.Name = "lblDragLeft"
        Me.lblDragLeft.Size = New System.Drawing.Size(5, 258)
        Me.lblDragLeft.TabIndex = 29
        '
        'Panel_Bottom
        '
        Me.Panel_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer))
        Me.Panel_Bottom.Controls.Add(Me.lblBottom)
        Me.Panel_Bottom.Location = New System.Drawing.Point(0, 246)
        Me.Panel_Bottom.Name = "Panel_Bottom"
        Me.Panel_Bottom.Size = New System.Drawing.Size(330, 1000)
        Me.Panel_Bottom.TabIndex = 31
        '
        'lblBottom
        '
        Me.lblBottom.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblBottom.ForeColor = System.Drawing.Color.White
        Me.lblBottom.Location = New System.Drawing.Point(0, 0)
        Me.lblBottom.Name = "lblBottom"
        Me.lblBottom.Size = New System.Drawing.Size(330, 14)
        Me.lblBottom.TabIndex = 0
        Me.lblBottom.Text = "Label3"
        Me.lblBottom.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PanelFlv
        '
        Me.PanelFlv.BackColor = System.Drawing.Color.Black
        Me.PanelFlv.Controls.Add(Me.Panel_Bottom)
        Me.PanelFlv.Controls.Add(Me.lblDragBottom)
        Me.PanelFlv.Controls.Add(Me.Panel_Top)
        Me.PanelFlv.Controls.Add(Me.lblDragTop)
        Me.PanelFlv.Controls.Add(Me.lblDragRight)
        Me.PanelFlv.Controls.Add(Me.lblDragLeft)
        Me.PanelFlv.Controls.Add(Me.Panel_Left)
        Me.PanelFlv.Controls.Add(Me.Panel_Right)
        Me.PanelFlv.Controls.Add(Me.VideoPlayer1)
        Me.PanelFlv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelFlv.Location = New System.Drawing.Point(0, 0)
        Me.PanelFlv.Name = "PanelFlv"
        Me.PanelFlv.Size = New System.Drawing.Size(323, 246)
        Me.PanelFlv.TabIndex = 30
        '
        'lblDragBottom
        '
        Me.lblDragBottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDragBottom.BackColor = System.Drawing.Color.Red
        Me.lblDragBottom.Cursor = System.Windows.Forms.Cursors.SizeNS
        Me.lblDragBottom.Location = New System.Drawing.Point(0, 241)
        Me.lblDragBottom.Name = "lblDragBottom"
        Me.lblDragBottom.Size = New System.Drawing.Size(322, 5)
        Me.lblDragBottom.TabIndex = 37
        '
        'Panel_Top
        '
        Me.Panel_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer))
        Me.Panel_Top.Controls.Add(Me.lblTop)
        Me.Panel_Top.Location = New System.Drawing.Point(0, -1000)
        Me.Panel_Top.Name = "Panel_Top"
        Me.Panel_Top.Size = New System.Drawing.Size(330, 1000)
        Me.Panel_Top.TabIndex = 35
        '
        'lblTop
        '
        Me.lblTop.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblTop.ForeColor = System.Drawing.Color.White
        Me.lblTop.Location = New System.Drawing.Point(0, 986)
        Me.lblTop.Name = "lblTop"
        Me.lblTop.Size = New System.Drawing.Size(330, 14)
        Me.lblTop.TabIndex = 0
        Me.lblTop.Text = "Label1"
        Me.lblTop.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDragTop
        '
        Me.lblDragTop.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDragTop.BackColor = System.Drawing.Color.Red
        Me.lblDragTop.Cursor = System.Windows.Forms.Cursors.SizeNS
        Me.lblDragTop.Location = New System.Drawing.Point(0, 0)
        Me.lblDragTop.Name = "lblDragTop"
        Me.lblDragTop.Size = New System.Drawing.Size(322, 5)
        Me.lblDragTop.TabIndex = 36
        '
        'lblDragRight
        '
        Me.lblDragRight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblDragRight.BackColor = System.Drawing.Color.Red
        Me.lblDragRight.Cursor = System.Windows.Forms.Cursors.SizeWE
        Me.lblDragRight.Location = New System.Drawing.Point(318, 0)
        Me.lblDragRight.Name = "lblDragRight"
        Me.lblDragRight.Size = New System.Drawing.Size(5, 258)
        Me.lblDragRight.TabIndex = 34
        '
        'Panel_Right
        '
        Me.Panel_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer))
        Me.Panel_Right.Controls.Add(Me.lblRight)
        Me.Panel_Right.Location = New System.Drawing.Point(322, 2)
        Me.Panel_Right.Name = "Panel_Right"
        Me.Panel_Right.Size = New System.Drawing.Size(1000, 240)
        Me.Panel_Right.TabIndex = 30
        '
        'lblRight
        '
        Me.lblRight.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblRight.ForeColor = System.Drawing.Color.White
        Me.lblRight.Location = New System.Drawing.Point(0, 0)
        Me.lblRight.Name = "lblRight"
        Me.lblRight.Size = New System.Drawing.Size(42, 240)
        Me.lblRight.TabIndex = 0
        Me.lblRight.Text = "Label4"
        Me.lblRight.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VideoPlayer1
        '
        Me.VideoPlayer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VideoPlayer1.BackColor = System.Drawing.Color.Black
        Me.VideoPlayer1.Font = New System.Drawing.Font("Tahoma", 8.5!)
        Me.VideoPlayer1.Location = New System.Drawing.Point(3, 5)
        Me.VideoPlayer1.Name = "VideoPlayer1"
        Me.VideoPlayer1.Size = New System.Drawing.Size(313, 235)
        Me.VideoPlayer1.TabIndex = 38
        '
        'CropVideo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelFlv)
        Me.Font = New System.Drawing.Font("Tahoma", 8.5!)
        Me.Name = "CropVideo"
        Me.Size = New System.Drawing.Size(323, 246)
        Me.Panel_Left.ResumeLayout(False)
        Me.Panel_Bottom.ResumeLayout(False)
        Me.PanelFlv.ResumeLayout(False)
        Me.Panel_Top.ResumeLayout(False)
        Me.Panel_Right.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel_Left As System.Windows.Forms.Panel
    Friend WithEvents lblDragLeft As System.Windows.Forms.Label
    Friend WithEvents Panel_Bottom As System.Windows.Forms.Panel
    Friend WithEvents PanelFlv As System.Windows.Forms.Panel
    Friend WithEvents Panel_Right As System.Windows.Forms.Panel
    Friend WithEvents lblDragRight As System.Windows.Forms.Label
    Friend WithEvents lblBottom As System.Windows.Forms.Label
    Friend WithEvents lblRight As System.Windows.Forms.Label
    Friend WithEvents Panel_Top As System.Windows.Forms.Panel
    Friend WithEvents lblTop As System.Windows.Forms.Label
    Friend WithEvents lblLeft As System.Windows.Forms.Label
    Friend WithEvents lblDragTop As System.Windows.Forms.Label
    Friend WithEvents lblDragBottom As System.Windows.Forms.Label
    Friend WithEvents VideoPlayer1 As VideoConvert.VideoPlayer

End Class
