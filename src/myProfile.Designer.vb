<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class myProfile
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
        Me.SuspendLayout()
        '
        'Panel_Left
        '
        Me.Panel_Left.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(209, Byte), Integer))
        Me.Panel_Left.Location = New System.Drawing.Point(1, 1)
        Me.Panel_Left.Name = "Panel_Left"
        Me.Panel_Left.Size = New System.Drawing.Size(148, 302)
        Me.Panel_Left.TabIndex = 0
        '
        'myProfile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.Controls.Add(Me.Panel_Left)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "myProfile"
        Me.Size = New System.Drawing.Size(150, 304)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel_Left As System.Windows.Forms.Panel

End Class
