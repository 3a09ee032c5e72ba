' Offers register, buy, contact-support and close actions, and every action button closes the form
' after its work. Pressing and dragging with the left or right button moves the form: MouseDown
' stores where the cursor sits inside the form, and MouseMove keeps that point under the cursor.
Partial Public Class frmConvertNote
#Region "时间处理"
    Private Sub btnLater_Click() Handles btnLater.MyClick
        Me.Close()
    End Sub
#End Region

#Region "button:关闭"
    '/// <summary>
    '/// function：button:关闭单击事件，关闭窗体
    '/// </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    Private Sub btnClose_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnClose.MouseDown
        btnClose.Image = My.Resources.btn_Close_Down
    End Sub
    Private Sub btnClose_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.MouseEnter
        btnClose.Image = My.Resources.btn_Close_Hover
    End Sub
    Private Sub btnClose_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.MouseLeave
        btnClose.Image = My.Resources.btn_Close_Normal
    End Sub

    Private Sub btnClose_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnClose.MouseUp
        ' Resets to the normal image on release even while the cursor is still over the button.
        btnClose.Image = My.Resources.btn_Close_Normal
    End Sub
#End Region

#Region "窗体相关事件"
    Private mouse_offset As Point
    Private Sub frmConvertNote_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        If e.Button = MouseButtons.Left Or e.Button = MouseButtons.Right Then
            ' MousePosition is in screen coordinates, so subtracting the stored offset gives the
            ' new top-left corner, e.g. cursor (500,300) with offset (20,10) puts the form at
            ' (480,290).
            Dim mousePos As Point = Sender.findform.MousePosition()
            mousePos.Offset(-mouse_offset.X, -mouse_offset.Y)
            Sender.findform.Location = mousePos
        End If
    End Sub
    Private Sub frmConvertNote_MouseDown(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        ' Client coordinates, so the offset is relative to the form's top-left corner.
        mouse_offset = New Point(e.X, e.Y)
    End Sub
#End Region
#Region "窗体加载事件"
    Private Sub frmConvertNote_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        llEmail.Text = AppSupportEmail
        ' Moves the form 30 pixels up after loading.
        Top -= 30
    End Sub

    Private Sub llEmail_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llEmail.LinkClicked
        openWebsite("mailto:" & AppSupportEmail)
    End Sub

#End Region
    Private Sub 注册_Click() Handles btnRegister.MyClick
        ' ShowDialog blocks until the registration form closes, and only then does this form
        ' close.
        frmReg.ShowDialog()
        Me.Close()
    End Sub

    Private Sub btnBuy_Click() Handles btnBuy.MyClick
        Buy()
        Me.Close()
    End Sub
End Class
