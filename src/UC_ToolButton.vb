''' <summary>
''' Picture button with a title beside the picture. ImageNormal, ImageEnter and ImageDown are shown
''' on leave, enter and press. MyClick is raised when the button is clicked.
''' </summary>
Public Class UC_ToolButton
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' The picture is docked left and kept square by OnResize. The label takes the rest of the
    ''' width.
    ''' </summary>
    Private WithEvents pic As New PictureBox
    Private WithEvents lblTitle As New Label
    ''' <summary>
    ''' ImageNormal has a backing field because its setter also shows the image at once. ImageEnter
    ''' and ImageDown are only shown by the mouse handlers. If either is left Nothing, hovering or
    ''' pressing blanks the picture, since the handlers assign them unchecked.
    ''' </summary>
    Private _imageNormal As Image
    Public Property ImageEnter As Image
    Public Property ImageDown As Image
    Public Event MyClick()

    Public Sub New()
        With pic
            .Dock = DockStyle.Left
            .SizeMode = PictureBoxSizeMode.CenterImage
            .BackColor = Color.Transparent
        End With
        With lblTitle
            .Dock = DockStyle.Fill
            .BackColor = Color.Transparent
            .TextAlign = ContentAlignment.MiddleLeft
        End With
        ' The label is added first, so the picture is docked before it. Docking runs from the last
        ' control in the collection to the first. The Fill label therefore takes only the space
        ' right of the picture.
        Me.Controls.Add(lblTitle)
        Me.Controls.Add(pic)
    End Sub

    Public Property Title() As String
        Get
            Return lblTitle.Text
        End Get
        Set(ByVal value As String)
            ' The width is computed from pic.Width, which OnResize ties to the height, so Height
            ' should be set before Title. For example, with Height 24 and a title measuring 50
            ' pixels, Width becomes 24 + 50 + 6 = 80.
            lblTitle.Text = value
            ' The button is as wide as its picture and title, so a longer translation widens it.
            Me.Width = pic.Width + TextRenderer.MeasureText(value, lblTitle.Font).Width + 6
        End Set
    End Property

    Public Property ImageNormal() As Image
        Get
            Return _imageNormal
        End Get
        Set(ByVal value As Image)
            _imageNormal = value
            pic.Image = value
        End Set
    End Property

    Protected Overrides Sub OnResize(ByVal e As System.EventArgs)
        MyBase.OnResize(e)
        ' The picture stays as wide as the control is tall, which keeps its slot square at any
        ' height.
        pic.Width = Me.Height
    End Sub

    Private Sub UC_ToolButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic.Click, lblTitle.Click, MyBase.Click
        RaiseEvent MyClick()
    End Sub

    Private Sub UC_ToolButton_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic.MouseEnter, lblTitle.MouseEnter, MyBase.MouseEnter
        pic.Image = ImageEnter
    End Sub

    Private Sub UC_ToolButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic.MouseLeave, lblTitle.MouseLeave, MyBase.MouseLeave
        pic.Image = ImageNormal
    End Sub

    Private Sub UC_ToolButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic.MouseDown, lblTitle.MouseDown, MyBase.MouseDown
        pic.Image = ImageDown
    End Sub

    Private Sub UC_ToolButton_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic.MouseUp, lblTitle.MouseUp, MyBase.MouseUp
        ' Releasing the mouse shows ImageEnter, because the pointer is still over the button.
        ' ImageNormal comes back only on MouseLeave.
        pic.Image = ImageEnter
    End Sub
End Class
