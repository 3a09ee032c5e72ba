' A small confirmation dialog showing a trimmed prompt, an OK or error icon, an OK control and a
' close button. Callers set the write-only properties before showing it: Prompt, Stly, Center,
' newLeft and newTop. The last three are only read when the form loads. Load applies the stored
' coordinates or a fixed shift, then beeps. Dragging the form body with the left or right button
' moves it, but no click on the body closes it. The close button swaps its image through pressed,
' hover and normal states.
Imports System.ComponentModel

Public Class frmConfirmationOKonly

    Private _top As Integer = 0
    Private _left As Integer = 0
    Private _center As Boolean = False

    ''' <summary>
    ''' Sets the start position at once and stores the flag, which Load reads again.
    ''' </summary>
    Public WriteOnly Property Center() As Boolean
        Set(ByVal value As Boolean)
            _center = value
            If _center Then
                Me.StartPosition = FormStartPosition.CenterScreen
            Else
                Me.StartPosition = FormStartPosition.CenterParent
            End If
        End Set
    End Property

    Public WriteOnly Property Prompt() As String
        Set(ByVal value As String)
            lbl_Prompt.Text = value.Trim
        End Set
    End Property

    Public WriteOnly Property newLeft() As Integer
        Set(ByVal value As Integer)
            _left = value
        End Set
    End Property

    Public WriteOnly Property newTop() As Integer
        Set(ByVal value As Integer)
            _top = value
        End Set
    End Property

    Public WriteOnly Property Stly() As _Stly
        Set(ByVal value As _Stly)
            ' With no Case Else, any other value leaves the current image in place.
            Select Case value
                Case _Stly.OKImage
                    Me.PictureBox1.Image = My.Resources.ConfirmationOK
                Case _Stly.ErrorImage
                    Me.PictureBox1.Image = My.Resources.ConfirmationError
            End Select
        End Set
    End Property

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        AddHandler MyBase.MouseDown, AddressOf frmConfirmationOKonly_MouseDown
    End Sub

    Private Sub frmConfirmationOKonly_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both coordinates must be nonzero, so a request for newLeft 200 and newTop 0 takes the
        ' shift path. The shift moves the form 40 pixels up and 100 pixels left of where it would
        ' otherwise start.
        If _left <> 0 And _top <> 0 Then
            Me.Left = _left
            Me.Top = _top
        Else
            Me.Top = Me.Top - 40
            Me.Left = Me.Left - 100
        End If
        If _center Then
            Me.StartPosition = FormStartPosition.CenterScreen
        End If
        Beep()
    End Sub

    Private Sub btnOK_Click() Handles btnOK.MyClick
        Me.Close()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Pressed shows the down image, entering shows the hover image, and leaving or releasing
    ''' restores the normal image.
    ''' </summary>
    Private Sub btnClose_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnClose.MouseDown
        btnClose.Image = My.Resources.btn_Close_Down
    End Sub

    Private Sub btnClose_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.MouseEnter
        btnClose.Image = My.Resources.btn_Close_Hover
    End Sub
    Private Sub btnClose_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.MouseLeave
        btnClose.Image = My.Resources.btn_Close_Normal
    End Sub

    Private Sub btnClose_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnClose.MouseUp
        btnClose.Image = My.Resources.btn_Close_Normal
    End Sub

    Public Enum _Stly
        ErrorImage
        OKImage
    End Enum

    ''' <summary>
    ''' Set on each MouseDown and read by MouseMove. No press location is kept, so a drag is never
    ''' told apart from a click.
    ''' </summary>
    Dim mouse_offset As Drawing.Point

    ''' <summary>
    ''' Uses the same screen-position-minus-grab-offset placement as the about box.
    ''' </summary>
    Private Sub frmConfirmationOKonly_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Or e.Button = Windows.Forms.MouseButtons.Right Then
            Dim pt As System.Drawing.Point = Sender.findform.MousePosition
            pt.Offset(-mouse_offset.X, -mouse_offset.Y)
            Sender.findform.Location = pt
        End If
    End Sub
    Private Sub frmConfirmationOKonly_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        mouse_offset = New Point(e.X, e.Y)
    End Sub

End Class
