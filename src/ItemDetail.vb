''' <summary>
''' Shows a title and a description in two labels and makes the whole control behave as one
''' highlightable, clickable row. Entering the control or either label paints the highlight color
''' and raises myItemDetailMouseEnter. Leaving any of them restores the normal color, and a click on
''' any of them raises myClick. Index and FormatCat are only stored for the owner to read back.
''' </summary>
Public Class ItemDetail

    Private _colorMouseOver As Color = Color.FromArgb(143, 235, 112)
    Private _colorNormal As Color = Color.FromArgb(221, 253, 209)

    Private _format As FormatCat

    Private _title As String
    Private _desc As String

    ''' <summary>
    ''' Both events pass the control itself as sender, not the label that was hit, so a listener can
    ''' cast sender to ItemDetail and read Index or FormatCat.
    ''' </summary>
    Public Event myItemDetailMouseEnter As EventHandler
    Public Event myClick As EventHandler

    Private _index As Integer = 0

    Public Property Index() As Integer
        Get
            Return _index
        End Get
        Set(ByVal value As Integer)
            Try
                _index = value
            Catch ex As Exception

            End Try
        End Set
    End Property


    Public Property FormatCat() As FormatCat
        Get
            Return _format
        End Get
        Set(ByVal value As FormatCat)
            Try
                _format = value
            Catch ex As Exception

            End Try
        End Set
    End Property

    Public Property Title() As String
        Get
            Return _title
        End Get
        Set(ByVal value As String)
            Try
                _title = value
                lblTitle.Text = _title
            Catch ex As Exception

            End Try
        End Set
    End Property

    Public Property Description() As String
        Get
            Return _desc
        End Get
        Set(ByVal value As String)
            Try
                _desc = value
                lblDesc.Text = _desc
            Catch ex As Exception

            End Try
        End Set
    End Property


    ''' <summary>
    ''' Moving the pointer between the control and its labels can raise myItemDetailMouseEnter
    ''' several times while it stays inside the row.
    ''' </summary>
    Private Sub ItemDetail_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter, lblTitle.MouseEnter, lblDesc.MouseEnter
        Me.BackColor = _colorMouseOver
        RaiseEvent myItemDetailMouseEnter(Me, e)

    End Sub

    Private Sub ItemDetail_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseLeave, lblTitle.MouseLeave, lblDesc.MouseLeave
        Me.BackColor = _colorNormal

    End Sub

    Private Sub lblTitle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblTitle.Click, lblDesc.Click, Me.Click
        RaiseEvent myClick(Me, e)
    End Sub

    Private Sub ItemDetail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
