<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfirmationYesNo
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
        Me.CheckBox_notaskme = New System.Windows.Forms.CheckBox
        Me.Panel_Button = New System.Windows.Forms.Panel
        Me.btnNo = New VideoConvert.UC_Button
        Me.btnYes = New VideoConvert.UC_Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lbl_Prompt = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.PictureBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Panel_Button.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CheckBox_notaskme
        '
        Me.CheckBox_notaskme.AutoSize = True
        Me.CheckBox_notaskme.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_notaskme.ForeColor = System.Drawing.Color.White
        Me.CheckBox_notaskme.Location = New System.Drawing.Point(11, 123)
        Me.CheckBox_notaskme.Name = "CheckBox_notaskme"
        Me.CheckBox_notaskme.Size = New System.Drawing.Size(124, 17)
        Me.CheckBox_notaskme.TabIndex = 7
        Me.CheckBox_notaskme.Text = "Dont't ask me again."
        Me.CheckBox_notaskme.UseVisualStyleBackColor = False
        '
        'Panel_Button
        '
        Me.Panel_Button.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Button.Controls.Add(Me.btnNo)
        Me.Panel_Button.Controls.Add(Me.btnYes)
        Me.Panel_Button.Location = New System.Drawing.Point(178, 116)
        Me.Panel_Button.Name = "Panel_Button"
        Me.Panel_Button.Size = New System.Drawing.Size(162, 31)
        Me.Panel_Button.TabIndex = 6
        '
        'btnNo
        '
        Me.btnNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.btnNo.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.btnNo.Location = New System.Drawing.Point(93, 4)
        Me.btnNo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnNo.Name = "btnNo"
        Me.btnNo.Size = New System.Drawing.Size(70, 23)
        Me.btnNo.TabIndex = 1
        Me.btnNo.Title = "No"
        '
        'btnYes
        '
        Me.btnYes.BackColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.btnYes.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.btnYes.Location = New System.Drawing.Point(21, 4)
        Me.btnYes.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnYes.Name = "btnYes"
        Me.btnYes.Size = New System.Drawing.Size(70, 23)
        Me.btnYes.TabIndex = 0
        Me.btnYes.Title = "Yes"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BackgroundImage = My.Resources.Resources.groupbox
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.lbl_Prompt)
        Me.Panel1.Location = New System.Drawing.Point(11, 30)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(327, 83)
        Me.Panel1.TabIndex = 8
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.question
        Me.PictureBox1.Location = New System.Drawing.Point(14, 15)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(49, 49)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 7
        Me.PictureBox1.TabStop = False
        '
        'lbl_Prompt
        '
        Me.lbl_Prompt.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_Prompt.ForeColor = System.Drawing.Color.White
        Me.lbl_Prompt.Location = New System.Drawing.Point(77, 10)
        Me.lbl_Prompt.Name = "lbl_Prompt"
        Me.lbl_Prompt.Size = New System.Drawing.Size(233, 64)
        Me.lbl_Prompt.TabIndex = 6
        Me.lbl_Prompt.Text = "Do you  really want to stop?"
        Me.lbl_Prompt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.Transparent
        Me.btnClose.Image = My.Resources.Resources.btn_Close_Normal
        Me.btnClose.Location = New System.Drawing.Point(321, 4)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(17, 16)
        Me.btnClose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.btnClose.TabIndex = 79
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
        Me.Label6.Size = New System.Drawing.Size(87, 14)
        Me.Label6.TabIndex = 81
        Me.Label6.Text = "Confirmation"
        '
        'frmConfirmationYesNo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.comm_bg
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(351, 152)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel_Button)
        Me.Controls.Add(Me.CheckBox_notaskme)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmConfirmationYesNo"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Confirmation"
        Me.TopMost = True
        Me.Panel_Button.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CheckBox_notaskme As System.Windows.Forms.CheckBox
    Friend WithEvents Panel_Button As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_Prompt As System.Windows.Forms.Label
    Friend WithEvents btnClose As PictureBox
    Friend WithEvents Label6 As Label
    Friend WithEvents btnNo As UC_Button
    Friend WithEvents btnYes As UC_Button
End Class
