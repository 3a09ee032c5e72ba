<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ItemProfile
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ItemProfile))
        Me.lblTitle = New System.Windows.Forms.Label
        Me.picNext = New System.Windows.Forms.PictureBox
        Me.Pic = New System.Windows.Forms.PictureBox
        CType(Me.picNext, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.lblTitle.Location = New System.Drawing.Point(26, 6)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(95, 12)
        Me.lblTitle.TabIndex = 1
        '
        'picNext
        '
        Me.picNext.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.picNext.BackColor = System.Drawing.Color.Transparent
        Me.picNext.Image = CType(resources.GetObject("picNext.Image"), System.Drawing.Image)
        Me.picNext.Location = New System.Drawing.Point(127, 7)
        Me.picNext.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.picNext.Name = "picNext"
        Me.picNext.Size = New System.Drawing.Size(8, 9)
        Me.picNext.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picNext.TabIndex = 2
        Me.picNext.TabStop = False
        '
        'Pic
        '
        Me.Pic.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Pic.BackColor = System.Drawing.Color.Transparent
        Me.Pic.Image = CType(resources.GetObject("Pic.Image"), System.Drawing.Image)
        Me.Pic.Location = New System.Drawing.Point(4, 4)
        Me.Pic.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Pic.Name = "Pic"
        Me.Pic.Size = New System.Drawing.Size(16, 16)
        Me.Pic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic.TabIndex = 0
        Me.Pic.TabStop = False
        '
        'ItemProfile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.picNext)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.Pic)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "ItemProfile"
        Me.Size = New System.Drawing.Size(147, 25)
        CType(Me.picNext, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Pic As System.Windows.Forms.PictureBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents picNext As System.Windows.Forms.PictureBox

End Class
