''' <summary>
''' Shows the conversion options dialog: Init copies the current Func configuration values into the
''' checkboxes and output-path box, and the browse button lets the user choose a writable output
''' folder. OK writes the controls back into Func's configuration, saves it and copies the resulting
''' path into frmMain's output box. Cancel and the close button discard the edits. The form is
''' dragged by pressing on its surface, with mouse_offset carrying the press point from MouseDown to
''' MouseMove.
''' </summary>
Public Class frmOption
    Dim ErrorMessage_frmOption_Init As String = "Init configuration error!"
    Dim ErrorMessage_frmOption_Save As String = "Save configuration error!"

    Public Sub Init()
        Try
            cbConvertDeleteConfirm.Checked = Func.Config_ConvertAskDelete
            cbConvertStopConfirm.Checked = Func.Config_ConvertAskStop
            cbConvertOpenwhenComplete.Checked = Func.Config_ConvertOpenFolder
            ' The path is trimmed both here and when saving, so surrounding spaces never reach the
            ' configuration.
            txtOutput.Text = Func.Config_ConvertPath.Trim
            cbAMVCompatibilityMode.Checked = Func.Config_Convert_AMV_Compatible
        Catch ex As Exception
            ' Controls filled before the failing line keep their new values; the rest keep their
            ' designer defaults.
            Func.Log("Init error " & ex.Message, True)
            Func.myMsgBox(ErrorMessage_frmOption_Init, frmConfirmationOKonly._Stly.ErrorImage, 0, 0, False)
        End Try
    End Sub
    Private Sub btnCancel_Click() Handles btnCancel.MyClick
        Me.Close()
    End Sub

    Private Sub frmOption_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Nudges the dialog 30 pixels up and 80 left of its starting position before filling the
        ' controls.
        Me.Top -= 30 : Me.Left -= 80
        Init()
    End Sub

    Private Sub btnConvertBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConvertBrowse.Click
        Dim p As String = Func.ShowFolderBrowserDialog
        ' An empty result leaves txtOutput unchanged.
        If p = "" Then Return
ReOpen:
        ' Re-prompts until a folder passes FolderCanWrite or the dialog returns an empty path.
        If Func.FolderCanWrite(p) = False Then
            MsgBox(Lang.msg39, MsgBoxStyle.Information, "Notice")
            p = Func.ShowFolderBrowserDialog
            If p = "" Then Return
            GoTo ReOpen
        Else
            If p = "" Then Return
            txtOutput.Text = p
        End If
    End Sub

    Private Sub btnOK_Click() Handles btnOK.MyClick
        Try
            Func.Config_ConvertAskDelete = cbConvertDeleteConfirm.Checked
            Func.Config_ConvertAskStop = cbConvertStopConfirm.Checked
            Func.Config_ConvertOpenFolder = cbConvertOpenwhenComplete.Checked
            Func.Config_Convert_AMV_Compatible = cbAMVCompatibilityMode.Checked
            ' All settings are assigned before Save_Config so the saved configuration includes
            ' them, and frmMain reads the path back from the configuration afterwards.
            Func.Config_ConvertPath = txtOutput.Text.Trim
            Func.Save_Config()
            frmMain.txtOutPath.Text = Func.Config_ConvertPath
            Me.Close()
        Catch ex As Exception
            Func.Log("Save configuration error:" & ex.ToString, True)
            Func.myMsgBox(ErrorMessage_frmOption_Save, frmConfirmationOKonly._Stly.ErrorImage, 0, 0, False)
            ' The dialog closes even on failure; values assigned before the exception remain in
            ' Func's configuration in memory.
            Me.Close()
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' These four handlers swap the close button image to match press, hover and release states.
    ''' </summary>
    Private Sub btnClose_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnClose.MouseDown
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

    ''' <summary>
    ''' Cursor position inside the form at the last mouse-down, used as the drag anchor.
    ''' </summary>
    Private mouse_offset As Point
    Private Sub frmOption_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Or e.Button = Windows.Forms.MouseButtons.Right Then
            Dim mousePos As Point = Sender.findform().MousePosition
            ' Keeps the pressed point under the cursor: pressing at (10,5) with the cursor at
            ' screen (300,200) puts the form at (290,195).
            mousePos.Offset(-mouse_offset.X, -mouse_offset.Y)
            Sender.findform().Location = mousePos
        End If
    End Sub

    Private Sub frmOption_MouseDown(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        mouse_offset = New Point(e.X, e.Y)
    End Sub
End Class
