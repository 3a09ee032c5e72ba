<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOption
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
        Me.cbConvertOpenwhenComplete = New System.Windows.Forms.CheckBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.cbConvertDeleteConfirm = New System.Windows.Forms.CheckBox
        Me.btnConvertBrowse = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.cbAMVCompatibilityMode = New System.Windows.Forms.CheckBox
        Me.cbConvertStopConfirm = New System.Windows.Forms.CheckBox
        Me.txtOutput = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnOK = New VideoConvert.UC_Button
        Me.btnCancel = New VideoConvert.UC_Button
        Me.Panel2.SuspendLayout()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cbConvertOpenwhenComplete
        '
        Me.cbConvertOpenwhenComplete.AutoSize = True
        Me.cbConvertOpenwhenComplete.ForeColor = System.Drawing.Color.White
        Me.cbConvertOpenwhenComplete.Location = New System.Drawing.Point(17, 98)
        Me.cbConvertOpenwhenComplete.Name = "cbConvertOpenwhenComplete"
        Me.cbConvertOpenwhenComplete.Size = New System.Drawing.Size(227, 18)
        Me.cbConvertOpenwhenComplete.TabIndex = 60
        Me.cbConvertOpenwhenComplete.Text = "Open folder when convert complete"
        Me.cbConvertOpenwhenComplete.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(16, 20)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 14)
        Me.Label7.TabIndex = 55
        Me.Label7.Text = "Destination:"
        '
        'cbConvertDeleteConfirm
        '
        Me.cbConvertDeleteConfirm.AutoSize = True
        Me.cbConvertDeleteConfirm.BackColor = System.Drawing.Color.Transparent
        Me.cbConvertDeleteConfirm.ForeColor = System.Drawing.Color.White
        Me.cbConvertDeleteConfirm.Location = New System.Drawing.Point(17, 46)
        Me.cbConvertDeleteConfirm.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cbConvertDeleteConfirm.Name = "cbConvertDeleteConfirm"
        Me.cbConvertDeleteConfirm.Size = New System.Drawing.Size(202, 18)
        Me.cbConvertDeleteConfirm.TabIndex = 58
        Me.cbConvertDeleteConfirm.Text = "Confirm before deleting any files"
        Me.cbConvertDeleteConfirm.UseVisualStyleBackColor = False
        '
        'btnConvertBrowse
        '
        Me.btnConvertBrowse.BackColor = System.Drawing.Color.White
        Me.btnConvertBrowse.BackgroundImage = My.Resources.Resources.folder_explore
        Me.btnConvertBrowse.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnConvertBrowse.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnConvertBrowse.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnConvertBrowse.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConvertBrowse.ForeColor = System.Drawing.Color.White
        Me.btnConvertBrowse.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnConvertBrowse.Location = New System.Drawing.Point(307, 18)
        Me.btnConvertBrowse.Name = "btnConvertBrowse"
        Me.btnConvertBrowse.Size = New System.Drawing.Size(20, 16)
        Me.btnConvertBrowse.TabIndex = 15
        Me.btnConvertBrowse.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BackgroundImage = My.Resources.Resources.groupbox
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel2.Controls.Add(Me.btnConvertBrowse)
        Me.Panel2.Controls.Add(Me.cbAMVCompatibilityMode)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.cbConvertDeleteConfirm)
        Me.Panel2.Controls.Add(Me.cbConvertOpenwhenComplete)
        Me.Panel2.Controls.Add(Me.cbConvertStopConfirm)
        Me.Panel2.Controls.Add(Me.txtOutput)
        Me.Panel2.Location = New System.Drawing.Point(14, 46)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(350, 154)
        Me.Panel2.TabIndex = 64
        '
        'cbAMVCompatibilityMode
        '
        Me.cbAMVCompatibilityMode.AutoSize = True
        Me.cbAMVCompatibilityMode.ForeColor = System.Drawing.Color.White
        Me.cbAMVCompatibilityMode.Location = New System.Drawing.Point(17, 122)
        Me.cbAMVCompatibilityMode.Name = "cbAMVCompatibilityMode"
        Me.cbAMVCompatibilityMode.Size = New System.Drawing.Size(157, 18)
        Me.cbAMVCompatibilityMode.TabIndex = 63
        Me.cbAMVCompatibilityMode.Text = "AMV Compatibility Mode"
        Me.cbAMVCompatibilityMode.UseVisualStyleBackColor = True
        '
        'cbConvertStopConfirm
        '
        Me.cbConvertStopConfirm.AutoSize = True
        Me.cbConvertStopConfirm.BackColor = System.Drawing.Color.Transparent
        Me.cbConvertStopConfirm.Checked = True
        Me.cbConvertStopConfirm.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbConvertStopConfirm.ForeColor = System.Drawing.Color.White
        Me.cbConvertStopConfirm.Location = New System.Drawing.Point(17, 72)
        Me.cbConvertStopConfirm.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cbConvertStopConfirm.Name = "cbConvertStopConfirm"
        Me.cbConvertStopConfirm.Size = New System.Drawing.Size(181, 18)
        Me.cbConvertStopConfirm.TabIndex = 59
        Me.cbConvertStopConfirm.Text = "Confirm before stop convert"
        Me.cbConvertStopConfirm.UseVisualStyleBackColor = False
        '
        'txtOutput
        '
        Me.txtOutput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOutput.Location = New System.Drawing.Point(95, 16)
        Me.txtOutput.Name = "txtOutput"
        Me.txtOutput.Size = New System.Drawing.Size(234, 21)
        Me.txtOutput.TabIndex = 64
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(-155, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(36, 14)
        Me.Label6.TabIndex = 80
        Me.Label6.Text = "Crop"
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.Transparent
        Me.btnClose.Image = My.Resources.Resources.btn_Close_Normal
        Me.btnClose.Location = New System.Drawing.Point(350, 7)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(17, 16)
        Me.btnClose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnClose.TabIndex = 79
        Me.btnClose.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(11, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 14)
        Me.Label1.TabIndex = 81
        Me.Label1.Text = "Options"
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.btnOK.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.btnOK.Location = New System.Drawing.Point(229, 209)
        Me.btnOK.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(70, 23)
        Me.btnOK.TabIndex = 84
        Me.btnOK.Title = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.btnCancel.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.btnCancel.Location = New System.Drawing.Point(300, 209)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(70, 23)
        Me.btnCancel.TabIndex = 85
        Me.btnCancel.Title = "Cancel"
        '
        'frmOption
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Green
        Me.BackgroundImage = My.Resources.Resources.comm_bg
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(378, 240)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.Panel2)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.5!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOption"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Options"
        Me.TransparencyKey = System.Drawing.Color.Green
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cbConvertOpenwhenComplete As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnConvertBrowse As System.Windows.Forms.Button
    Friend WithEvents cbConvertDeleteConfirm As System.Windows.Forms.CheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbAMVCompatibilityMode As System.Windows.Forms.CheckBox
    Friend WithEvents btnOK As VideoConvert.UC_Button
    Friend WithEvents btnCancel As VideoConvert.UC_Button
    Friend WithEvents cbConvertStopConfirm As System.Windows.Forms.CheckBox
    Friend WithEvents txtOutput As System.Windows.Forms.TextBox
End Class
