' Runs a rename dialog: the caller sets FileName to a full name, shows the form, then reads Status
' and FileName. The setter keeps the extension aside and shows only the base name for editing. OK
' stores the typed text and sets Status. The getter then strips illegal characters and adds the
' saved extension back. The form can also be dragged by its client area.
Imports System.ComponentModel
Imports System.IO

Public Class frmRename

    Private _FileName As String
    Private _status As Boolean = False
    Private _extName As String

    Public Property FileName() As String
        Get
            ' Filtering happens on read, so the result holds only the extension when OK was never
            ' clicked. Example: "a<b>" with ".mp4" gives "ab.mp4".
            Return 过滤非法字符(_FileName) & _extName
        End Get
        Set(ByVal value As String)
            ' An empty value only clears the box, so an extension kept from an earlier assignment
            ' is still appended by the getter.
            If value = "" Then
                txtFileName.Text = ""
            Else
                _extName = Path.GetExtension(value)
                txtFileName.Text = Path.GetFileNameWithoutExtension(value)
            End If
        End Set
    End Property

    Public Property Status() As Boolean
        Get
            Return _status
        End Get
        Set(ByVal value As Boolean)
            _status = value
        End Set
    End Property

    Private Sub frmRename_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Not _status = True Then
            _status = False
        End If
    End Sub

    Private Sub btnOK_Click() Handles btnOK.MyClick
        ' A box that is empty once illegal characters and spaces are dropped keeps the dialog open.
        If 过滤非法字符(txtFileName.Text) = "" Then Exit Sub
        ' The unfiltered text is stored here; filtering is applied again each time FileName is
        ' read.
        _FileName = txtFileName.Text
        _status = True
        Me.Close()
    End Sub

    Private Sub btnCancel_Click() Handles btnCancel.MyClick
        _status = False
        Me.Close()
    End Sub

    Private Sub frmRename_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Moves the dialog 70 pixels up and 80 pixels left of its starting position.
        Me.Top = Me.Top - 70
        Me.Left = Me.Left - 80
    End Sub

    Private Function 过滤非法字符(ByVal str As String) As String

        str = Replace(str, "\", "")
        str = Replace(str, "/", "")
        str = Replace(str, ":", "")
        str = Replace(str, "*", "")
        str = Replace(str, "?", "")
        str = Replace(str, """", "")
        str = Replace(str, "<", "")
        str = Replace(str, ">", "")
        str = Replace(str, "|", "")
        str = Replace(str, "&", "")
        ' In Visual Basic a comparison with Nothing is also true for an empty string, so both null
        ' and empty input return "".
        If str = Nothing Then Return ""
        Return str.Trim

    End Function

#Region "窗体移动"
    Dim mouse_offset As Point
    Private Sub frmRename_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        mouse_offset = e.Location
        '鼠标左键=1048576; 右键 = 2097152, 中键 = 4194304
    End Sub

    Private Sub frmRename_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        Dim temp_Point As New Point
        If e.Button = MouseButtons.Left Or e.Button = MouseButtons.Right Then
            temp_Point = Sender.findform.MousePosition
            ' Subtracting the press point keeps the same spot of the form under the cursor:
            ' pressing at (10, 5) with the cursor now at (300, 200) puts the form at (290, 195).
            temp_Point.Offset(-mouse_offset.X, -mouse_offset.Y)
            Sender.findform.Location = temp_Point
        End If
    End Sub
#End Region
End Class
