''' <summary>
''' Gives a small window that closes from either its Close or OK button, swaps the Close button's
''' picture to match its mouse state, and can be dragged by pressing the left or right button
''' anywhere on its surface. Dragging relies on shared state: the press handler records the grab
''' point in mouse_offset, and each later move reads it.
''' </summary>
Public Class frmProperties
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnClose_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnClose.MouseDown
        Me.btnClose.Image = My.Resources.btn_Close_Down
    End Sub

    Private Sub btnClose_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.MouseEnter
        Me.btnClose.Image = My.Resources.btn_Close_Hover
    End Sub

    Private Sub btnClose_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.MouseLeave
        Me.btnClose.Image = My.Resources.btn_Close_Normal
    End Sub

    Private Sub btnClose_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnClose.MouseUp
        ' Releasing restores the normal picture even if the cursor is still over the button.
        Me.btnClose.Image = My.Resources.btn_Close_Normal
    End Sub

    ''' <summary>
    ''' Holds the client point of the last left or right press.
    ''' </summary>
    Dim mouse_offset As New Point

    Private Sub frmProperties_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown

        If e.Button = Windows.Forms.MouseButtons.Left Or e.Button = Windows.Forms.MouseButtons.Right Then

            ' The point is in form client coordinates, so it is the grab offset from the form's
            ' corner.
            mouse_offset = New Point(e.X, e.Y)

        End If

    End Sub

    Private Sub frmProperties_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove

        If e.Button = Windows.Forms.MouseButtons.Left Or e.Button = Windows.Forms.MouseButtons.Right Then

            Dim mousePos As Point = Sender.findform.MousePosition
            ' The screen cursor position minus the grab offset keeps the grabbed spot under the
            ' cursor; a press at (10,5) with the cursor at (300,200) puts the form at (290,195).
            mousePos.Offset(-mouse_offset.X, -mouse_offset.Y)
            Sender.findform.Location = mousePos

        End If

    End Sub

    Private Sub btnOK_MyClick() Handles btnOK.MyClick
        Me.Close()
    End Sub
End Class
