''' <summary>
''' A confirmation dialog that reports the user's answer through Status. The caller sets Type,
''' Prompt, ShowCheckBox and Center before showing it, then reads Status once it closes. Yes sets
''' Status to True, and for the two convert types it also stores the check box choice in a Func
''' setting and saves the config. No sets Status to False, while the close button leaves Status as
''' it was. Pressing the mouse on the form records the cursor offset, and moving the mouse with a
''' button held drags the form.
''' </summary>
Public Class frmConfirmationYesNo
    Private _Status As Boolean = False
    Private _center As Boolean = False
    Private _Prompt As String
    Private _myType As _Type
    Enum _Type
        UpdateRestart
        ConvertStop
        ConvertRemove
    End Enum

    Public Sub New()
        InitializeComponent()
        AddHandler Me.MouseDown, AddressOf frmConfirmationYesNo_MouseDown
    End Sub

    WriteOnly Property Type() As _Type
        Set(ByVal value As _Type)
            _myType = value

            If _myType = _Type.UpdateRestart Then
                ' The shift is applied each time the setter gets UpdateRestart, so setting it
                ' twice moves the panel 160 pixels.
                Me.Panel_Button.Left = Me.Panel_Button.Left - 80
            End If
        End Set
    End Property

    WriteOnly Property Prompt() As String
        Set(ByVal value As String)
            Me.lbl_Prompt.Text = ""
            Me.lbl_Prompt.Text = value.Trim
        End Set
    End Property

    WriteOnly Property ShowCheckBox() As Boolean
        Set(ByVal value As Boolean)
            Me.CheckBox_notaskme.Visible = value
        End Set
    End Property

    WriteOnly Property Center() As Boolean
        Set(ByVal value As Boolean)
            ' Load reads _center, so set it before the form is shown for both StartPosition and
            ' the Load offset to take effect.
            _center = value

            If value Then
                Me.StartPosition = FormStartPosition.CenterScreen
            Else
                Me.StartPosition = FormStartPosition.CenterParent
            End If
        End Set
    End Property

    Property Status() As Boolean
        Get
            Return _Status
        End Get
        Set(ByVal value As Boolean)
            _Status = value
        End Set
    End Property

    ''' <summary>
    ''' Cursor position inside the form at the last mouse down. MouseMove subtracts it so that point
    ''' stays under the cursor while dragging.
    ''' </summary>
    Private mouse_offset As Point

    Private Sub frmConfirmationYesNo_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' The box starts unticked on every show, whatever it held before.
        CheckBox_notaskme.Checked = False
    End Sub

    Private Sub frmConfirmationYesNo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not _center Then
            ' Without centering, the form ends 40 pixels up and 100 left of its parent-centered
            ' spot.
            Me.Top -= 40
            Me.Left -= 100
        End If

        Beep()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnClose_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnClose.MouseDown
        btnClose.Image = My.Resources.btn_Close_Down
    End Sub

    Private Sub btnClose_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.MouseEnter
        btnClose.Image = My.Resources.btn_Close_Hover
    End Sub

    Private Sub btnClose_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.MouseLeave
        btnClose.Image = My.Resources.btn_Close_Normal
    End Sub

    Private Sub btnClose_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnClose.MouseUp
        btnClose.Image = My.Resources.btn_Close_Normal
    End Sub

    Private Sub frmConfirmationYesNo_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        ' Either button drags. Example: pressed at (30,10) and moved to screen point (500,300),
        ' the form goes to (470,290).
        If e.Button = Windows.Forms.MouseButtons.Left Or e.Button = Windows.Forms.MouseButtons.Right Then
            Dim myPoint As Point = Sender.findform.MousePosition
            myPoint.Offset(-mouse_offset.X, -mouse_offset.Y)
            Sender.findform.Location = myPoint
        End If
    End Sub
    ''' <summary>
    ''' Attached in New with AddHandler rather than a Handles clause.
    ''' </summary>
    Private Sub frmConfirmationYesNo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        mouse_offset = New Point(e.X, e.Y)
    End Sub

    Private Sub btnNO_Click() Handles btnNo.MyClick
        _Status = False
        Me.Close()
    End Sub

    Private Sub btnYes_Click() Handles btnYes.MyClick
        ' UpdateRestart has no case here, so Yes only sets Status.
        Select Case _myType
            Case _Type.ConvertStop
                ' Ticked stores False, unticked stores True, and the config is saved at once.
                If CheckBox_notaskme.Checked Then
                    Func.Config_ConvertAskStop = False
                Else
                    Func.Config_ConvertAskStop = True
                End If
                Func.Save_Config()

            Case _Type.ConvertRemove
                If CheckBox_notaskme.Checked Then
                    Func.Config_ConvertAskDelete = False
                Else
                    Func.Config_ConvertAskDelete = True
                End If
                Func.Save_Config()

        End Select

        _Status = True
        Me.Close()
    End Sub
End Class
