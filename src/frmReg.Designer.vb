<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReg
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReg))
        Me.Label1 = New System.Windows.Forms.Label
        Me.邮件地址 = New System.Windows.Forms.TextBox
        Me.输入序列号 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.llsupportEmail = New System.Windows.Forms.LinkLabel
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Panel_未注册 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel_已注册 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblregInfo = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.btnClose = New System.Windows.Forms.PictureBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnOK = New UC_Button
        Me.稍后注册 = New UC_Button
        Me.btnBuy = New UC_Button
        Me.注册 = New UC_Button
        Me.Panel_未注册.SuspendLayout()
        Me.Panel_已注册.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(17, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "1. E-mail Address:"
        '
        '邮件地址
        '
        Me.邮件地址.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.邮件地址.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.邮件地址.Location = New System.Drawing.Point(17, 59)
        Me.邮件地址.Name = "邮件地址"
        Me.邮件地址.Size = New System.Drawing.Size(376, 20)
        Me.邮件地址.TabIndex = 1
        '
        '输入序列号
        '
        Me.输入序列号.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.输入序列号.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.输入序列号.Location = New System.Drawing.Point(17, 109)
        Me.输入序列号.Name = "输入序列号"
        Me.输入序列号.Size = New System.Drawing.Size(376, 20)
        Me.输入序列号.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(17, 91)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(110, 13)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "2. Registration Code:"
        '
        'llsupportEmail
        '
        Me.llsupportEmail.ActiveLinkColor = System.Drawing.Color.White
        Me.llsupportEmail.AutoSize = True
        Me.llsupportEmail.BackColor = System.Drawing.Color.Transparent
        Me.llsupportEmail.Font = New System.Drawing.Font("Tahoma", 8.5!)
        Me.llsupportEmail.LinkColor = System.Drawing.Color.White
        Me.llsupportEmail.Location = New System.Drawing.Point(151, 101)
        Me.llsupportEmail.Name = "llsupportEmail"
        Me.llsupportEmail.Size = New System.Drawing.Size(63, 14)
        Me.llsupportEmail.TabIndex = 3
        Me.llsupportEmail.TabStop = True
        Me.llsupportEmail.Text = "LinkLabel1"
        Me.llsupportEmail.VisitedLinkColor = System.Drawing.Color.White
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.5!)
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(26, 101)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(108, 14)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Technical support:"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.5!)
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(26, 53)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(382, 43)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Registration can enable you to use full function of the software and keep you inf" & _
            "ormed about upgrades, new information."
        '
        'Panel_未注册
        '
        Me.Panel_未注册.BackColor = System.Drawing.Color.Transparent
        Me.Panel_未注册.Controls.Add(Me.稍后注册)
        Me.Panel_未注册.Controls.Add(Me.btnBuy)
        Me.Panel_未注册.Controls.Add(Me.注册)
        Me.Panel_未注册.Controls.Add(Me.Label2)
        Me.Panel_未注册.Controls.Add(Me.邮件地址)
        Me.Panel_未注册.Controls.Add(Me.Label1)
        Me.Panel_未注册.Controls.Add(Me.Label4)
        Me.Panel_未注册.Controls.Add(Me.输入序列号)
        Me.Panel_未注册.Location = New System.Drawing.Point(12, 144)
        Me.Panel_未注册.Name = "Panel_未注册"
        Me.Panel_未注册.Size = New System.Drawing.Size(406, 180)
        Me.Panel_未注册.TabIndex = 20
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(17, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(222, 13)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Note: E-mail address is case-sensitive."
        '
        'Panel_已注册
        '
        Me.Panel_已注册.BackColor = System.Drawing.Color.Transparent
        Me.Panel_已注册.Controls.Add(Me.btnOK)
        Me.Panel_已注册.Controls.Add(Me.Panel2)
        Me.Panel_已注册.Location = New System.Drawing.Point(12, 341)
        Me.Panel_已注册.Name = "Panel_已注册"
        Me.Panel_已注册.Size = New System.Drawing.Size(406, 180)
        Me.Panel_已注册.TabIndex = 22
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.lblregInfo)
        Me.Panel2.Location = New System.Drawing.Point(5, 6)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(397, 137)
        Me.Panel2.TabIndex = 21
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(17, 19)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(169, 14)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Thank you for registration"
        '
        'lblregInfo
        '
        Me.lblregInfo.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblregInfo.ForeColor = System.Drawing.Color.White
        Me.lblregInfo.Location = New System.Drawing.Point(11, 44)
        Me.lblregInfo.Name = "lblregInfo"
        Me.lblregInfo.Size = New System.Drawing.Size(376, 81)
        Me.lblregInfo.TabIndex = 0
        Me.lblregInfo.Text = "注册成功后显示的信息"
        Me.lblregInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.groupbox
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Image = My.Resources.Resources.groupbox
        Me.PictureBox1.Location = New System.Drawing.Point(12, 43)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(406, 85)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 23
        Me.PictureBox1.TabStop = False
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.Transparent
        Me.btnClose.Image = My.Resources.Resources.btn_Close_Normal
        Me.btnClose.Location = New System.Drawing.Point(398, 10)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(17, 16)
        Me.btnClose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.btnClose.TabIndex = 71
        Me.btnClose.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(9, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 14)
        Me.Label3.TabIndex = 81
        Me.Label3.Text = "Register"
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.btnOK.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.btnOK.Location = New System.Drawing.Point(329, 153)
        Me.btnOK.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(70, 23)
        Me.btnOK.TabIndex = 77
        Me.btnOK.Title = "OK"
        '
        '稍后注册
        '
        Me.稍后注册.BackColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.稍后注册.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.稍后注册.Location = New System.Drawing.Point(338, 152)
        Me.稍后注册.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.稍后注册.Name = "稍后注册"
        Me.稍后注册.Size = New System.Drawing.Size(70, 23)
        Me.稍后注册.TabIndex = 82
        Me.稍后注册.Title = "Later"
        '
        'btnBuy
        '
        Me.btnBuy.BackColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.btnBuy.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.btnBuy.Location = New System.Drawing.Point(230, 152)
        Me.btnBuy.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnBuy.Name = "btnBuy"
        Me.btnBuy.Size = New System.Drawing.Size(70, 23)
        Me.btnBuy.TabIndex = 81
        Me.btnBuy.Title = "Order Now"
        '
        '注册
        '
        Me.注册.BackColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.注册.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.注册.Location = New System.Drawing.Point(150, 152)
        Me.注册.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.注册.Name = "注册"
        Me.注册.Size = New System.Drawing.Size(70, 23)
        Me.注册.TabIndex = 80
        Me.注册.Title = "Register"
        '
        'frmReg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Green
        Me.BackgroundImage = My.Resources.Resources.comm_bg
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(433, 330)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.llsupportEmail)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Panel_已注册)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Panel_未注册)
        Me.Controls.Add(Me.PictureBox1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmReg"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Register"
        Me.TransparencyKey = System.Drawing.Color.Green
        Me.Panel_未注册.ResumeLayout(False)
        Me.Panel_未注册.PerformLayout()
        Me.Panel_已注册.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents 邮件地址 As System.Windows.Forms.TextBox
    Friend WithEvents 输入序列号 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel_未注册 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblregInfo As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel_已注册 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents llsupportEmail As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnClose As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents 稍后注册 As UC_Button
    Friend WithEvents btnBuy As UC_Button
    Friend WithEvents 注册 As UC_Button
    Friend WithEvents btnOK As UC_Button
End Class
