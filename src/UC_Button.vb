''' <summary>
''' Text button drawn with the button_bg images for normal, hover and pressed. MyClick is raised
''' when the button is clicked.
''' </summary>
Public Class UC_Button
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' The label fills the whole control, so it is declared WithEvents and its mouse events go to
    ''' the same handlers as the control's own. Without that, pointer actions over the text would
    ''' never change the picture or raise MyClick.
    ''' </summary>
    Private WithEvents lblTitle As New Label
    Public Event MyClick()

    Public Sub New()
        Me.BackgroundImage = My.Resources.button_bg_normal
        Me.BackgroundImageLayout = ImageLayout.Stretch
        With lblTitle
            .Dock = DockStyle.Fill
            ' The transparent label lets the stretched background image, which carries the normal,
            ' hover and pressed look, show behind the text.
            .BackColor = Color.Transparent
            .ForeColor = Color.White
            .TextAlign = ContentAlignment.MiddleCenter
        End With
        Me.Controls.Add(lblTitle)
    End Sub

    Public Property Title() As String
        Get
            Return lblTitle.Text
        End Get
        Set(ByVal value As String)
            lblTitle.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Both sources are handled because the docked label covers the control's surface, so most
    ''' clicks reach the label and not MyBase.
    ''' </summary>
    Private Sub UC_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblTitle.Click, MyBase.Click
        RaiseEvent MyClick()
    End Sub

    Private Sub UC_Button_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblTitle.MouseEnter, MyBase.MouseEnter
        Me.BackgroundImage = My.Resources.button_bg_hover
    End Sub

    Private Sub UC_Button_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblTitle.MouseLeave, MyBase.MouseLeave
        Me.BackgroundImage = My.Resources.button_bg_normal
    End Sub

    Private Sub UC_Button_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblTitle.MouseDown, MyBase.MouseDown
        Me.BackgroundImage = My.Resources.button_bg_down
    End Sub

    ''' <summary>
    ''' Releasing the button goes back to the hover image, not the normal one, because the pointer
    ''' is still over the button. Only MouseLeave restores button_bg_normal.
    ''' </summary>
    Private Sub UC_Button_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblTitle.MouseUp, MyBase.MouseUp
        Me.BackgroundImage = My.Resources.button_bg_hover
    End Sub
End Class
