<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProperties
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
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBoxv1 = New System.Windows.Forms.TextBox()
        Me.TextBoxv2 = New System.Windows.Forms.TextBox()
        Me.TextBoxv3 = New System.Windows.Forms.TextBox()
        Me.TextBoxv4 = New System.Windows.Forms.TextBox()
        Me.TextBoxv5 = New System.Windows.Forms.TextBox()
        Me.TextBoxv6 = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBoxa1 = New System.Windows.Forms.TextBox()
        Me.TextBoxa3 = New System.Windows.Forms.TextBox()
        Me.TextBoxa4 = New System.Windows.Forms.TextBox()
        Me.TextBoxa5 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btnClose = New System.Windows.Forms.PictureBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.btnOK = New VideoConvert.UC_Button()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label10
        '
        Me.Label10.AutoEllipsis = True
        Me.Label10.Location = New System.Drawing.Point(17, 20)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(84, 13)
        Me.Label10.TabIndex = 5
        Me.Label10.Text = "Codec:"
        '
        'Label9
        '
        Me.Label9.AutoEllipsis = True
        Me.Label9.Location = New System.Drawing.Point(17, 39)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(84, 13)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "Width:"
        '
        'Label8
        '
        Me.Label8.AutoEllipsis = True
        Me.Label8.Location = New System.Drawing.Point(17, 57)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(84, 13)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Height:"
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = True
        Me.Label7.Location = New System.Drawing.Point(17, 75)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(84, 13)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Bit rate:"
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.Location = New System.Drawing.Point(17, 96)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(84, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "FrameRate:"
        '
        'Label11
        '
        Me.Label11.AutoEllipsis = True
        Me.Label11.Location = New System.Drawing.Point(17, 114)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(84, 13)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "AspectRatio:"
        '
        'TextBoxv1
        '
        Me.TextBoxv1.BackColor = System.Drawing.SystemColors.Info
        Me.TextBoxv1.Location = New System.Drawing.Point(108, 18)
        Me.TextBoxv1.Multiline = True
        Me.TextBoxv1.Name = "TextBoxv1"
        Me.TextBoxv1.ReadOnly = True
        Me.TextBoxv1.Size = New System.Drawing.Size(125, 18)
        Me.TextBoxv1.TabIndex = 6
        '
        'TextBoxv2
        '
        Me.TextBoxv2.BackColor = System.Drawing.SystemColors.Info
        Me.TextBoxv2.Location = New System.Drawing.Point(108, 37)
        Me.TextBoxv2.Multiline = True
        Me.TextBoxv2.Name = "TextBoxv2"
        Me.TextBoxv2.ReadOnly = True
        Me.TextBoxv2.Size = New System.Drawing.Size(125, 18)
        Me.TextBoxv2.TabIndex = 7
        '
        'TextBoxv3
        '
        Me.TextBoxv3.BackColor = System.Drawing.SystemColors.Info
        Me.TextBoxv3.Location = New System.Drawing.Point(108, 56)
        Me.TextBoxv3.Multiline = True
        Me.TextBoxv3.Name = "TextBoxv3"
        Me.TextBoxv3.ReadOnly = True
        Me.TextBoxv3.Size = New System.Drawing.Size(125, 18)
        Me.TextBoxv3.TabIndex = 8
        '
        'TextBoxv4
        '
        Me.TextBoxv4.BackColor = System.Drawing.SystemColors.Info
        Me.TextBoxv4.Location = New System.Drawing.Point(108, 74)
        Me.TextBoxv4.Multiline = True
        Me.TextBoxv4.Name = "TextBoxv4"
        Me.TextBoxv4.ReadOnly = True
        Me.TextBoxv4.Size = New System.Drawing.Size(125, 18)
        Me.TextBoxv4.TabIndex = 9
        '
        'TextBoxv5
        '
        Me.TextBoxv5.BackColor = System.Drawing.SystemColors.Info
        Me.TextBoxv5.Location = New System.Drawing.Point(108, 93)
        Me.TextBoxv5.Multiline = True
        Me.TextBoxv5.Name = "TextBoxv5"
        Me.TextBoxv5.ReadOnly = True
        Me.TextBoxv5.Size = New System.Drawing.Size(125, 18)
        Me.TextBoxv5.TabIndex = 10
        '
        'TextBoxv6
        '
        Me.TextBoxv6.BackColor = System.Drawing.SystemColors.Info
        Me.TextBoxv6.Location = New System.Drawing.Point(108, 112)
        Me.TextBoxv6.Multiline = True
        Me.TextBoxv6.Name = "TextBoxv6"
        Me.TextBoxv6.ReadOnly = True
        Me.TextBoxv6.Size = New System.Drawing.Size(125, 18)
        Me.TextBoxv6.TabIndex = 11
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.TextBoxv6)
        Me.GroupBox2.Controls.Add(Me.TextBoxv5)
        Me.GroupBox2.Controls.Add(Me.TextBoxv4)
        Me.GroupBox2.Controls.Add(Me.TextBoxv3)
        Me.GroupBox2.Controls.Add(Me.TextBoxv2)
        Me.GroupBox2.Controls.Add(Me.TextBoxv1)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.ForeColor = System.Drawing.Color.White
        Me.GroupBox2.Location = New System.Drawing.Point(14, 30)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(264, 143)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Video"
        '
        'Label17
        '
        Me.Label17.AutoEllipsis = True
        Me.Label17.Location = New System.Drawing.Point(17, 24)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(84, 13)
        Me.Label17.TabIndex = 11
        Me.Label17.Text = "Codec:"
        '
        'Label15
        '
        Me.Label15.AutoEllipsis = True
        Me.Label15.Location = New System.Drawing.Point(17, 62)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(84, 13)
        Me.Label15.TabIndex = 13
        Me.Label15.Text = "Channel(s):"
        '
        'Label14
        '
        Me.Label14.AutoEllipsis = True
        Me.Label14.Location = New System.Drawing.Point(17, 79)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(84, 13)
        Me.Label14.TabIndex = 14
        Me.Label14.Text = "Sampling Rate:"
        '
        'TextBoxa1
        '
        Me.TextBoxa1.BackColor = System.Drawing.SystemColors.Info
        Me.TextBoxa1.Location = New System.Drawing.Point(108, 23)
        Me.TextBoxa1.Multiline = True
        Me.TextBoxa1.Name = "TextBoxa1"
        Me.TextBoxa1.ReadOnly = True
        Me.TextBoxa1.Size = New System.Drawing.Size(125, 18)
        Me.TextBoxa1.TabIndex = 12
        '
        'TextBoxa3
        '
        Me.TextBoxa3.BackColor = System.Drawing.SystemColors.Info
        Me.TextBoxa3.Location = New System.Drawing.Point(108, 42)
        Me.TextBoxa3.Multiline = True
        Me.TextBoxa3.Name = "TextBoxa3"
        Me.TextBoxa3.ReadOnly = True
        Me.TextBoxa3.Size = New System.Drawing.Size(125, 18)
        Me.TextBoxa3.TabIndex = 14
        '
        'TextBoxa4
        '
        Me.TextBoxa4.BackColor = System.Drawing.SystemColors.Info
        Me.TextBoxa4.Location = New System.Drawing.Point(108, 61)
        Me.TextBoxa4.Multiline = True
        Me.TextBoxa4.Name = "TextBoxa4"
        Me.TextBoxa4.ReadOnly = True
        Me.TextBoxa4.Size = New System.Drawing.Size(125, 18)
        Me.TextBoxa4.TabIndex = 15
        '
        'TextBoxa5
        '
        Me.TextBoxa5.BackColor = System.Drawing.SystemColors.Info
        Me.TextBoxa5.Location = New System.Drawing.Point(108, 80)
        Me.TextBoxa5.Multiline = True
        Me.TextBoxa5.Name = "TextBoxa5"
        Me.TextBoxa5.ReadOnly = True
        Me.TextBoxa5.Size = New System.Drawing.Size(125, 18)
        Me.TextBoxa5.TabIndex = 16
        '
        'Label12
        '
        Me.Label12.AutoEllipsis = True
        Me.Label12.Location = New System.Drawing.Point(17, 44)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(84, 13)
        Me.Label12.TabIndex = 17
        Me.Label12.Text = "FrameRate:"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.TextBoxa5)
        Me.GroupBox3.Controls.Add(Me.TextBoxa4)
        Me.GroupBox3.Controls.Add(Me.TextBoxa3)
        Me.GroupBox3.Controls.Add(Me.TextBoxa1)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.ForeColor = System.Drawing.Color.White
        Me.GroupBox3.Location = New System.Drawing.Point(14, 178)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(264, 121)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Audio"
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.Transparent
        Me.btnClose.Image = My.Resources.Resources.btn_Close_Normal
        Me.btnClose.Location = New System.Drawing.Point(261, 4)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(17, 16)
        Me.btnClose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.btnClose.TabIndex = 83
        Me.btnClose.TabStop = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(6, 6)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(104, 14)
        Me.Label18.TabIndex = 84
        Me.Label18.Text = "File Information"
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.btnOK.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.btnOK.Location = New System.Drawing.Point(213, 306)
        Me.btnOK.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(65, 23)
        Me.btnOK.TabIndex = 85
        Me.btnOK.Title = "OK"
        '
        'frmProperties
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.BackgroundImage = My.Resources.Resources.comm_bg
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(289, 336)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmProperties"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "File Infomation"
        Me.TransparencyKey = System.Drawing.Color.DarkSeaGreen
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBoxv1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxv2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxv3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxv4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxv5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxv6 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBoxa1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxa3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxa4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxa5 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btnClose As System.Windows.Forms.PictureBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents btnOK As VideoConvert.UC_Button
End Class
