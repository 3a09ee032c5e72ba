''' <summary>
''' Shows one of two panels depending on the shared flag 软件是否注册, and on submit passes the trimmed
''' text of 邮件地址 and 输入序列号 to 生成注册码. A true result sets the flag and switches to Panel_已注册 showing
''' 用户的邮件. A false result clears both boxes and shows an error. The window is dragged by storing the
''' press point in mouse_offset on MouseDown and moving the form on MouseMove.
''' </summary>
Public Class frmReg
    Private mouse_offset As Point

    Public Sub New()
        InitializeComponent()
        ' Wired here rather than with Handles; it fires only for presses on the form's own
        ' surface, not on child controls.
        AddHandler Me.MouseDown, AddressOf frmReg_MouseDown
    End Sub

    Private Sub 点击开始注册() Handles 注册.MyClick
        ' Text of only spaces passes this test and reaches 生成注册码 as an empty string after Trim.
        If 邮件地址.Text = "" Then
            ' Each "#" in the localized text becomes a line break.
            myMsgBox(Lang.lblRegInfo1.Replace("#", vbNewLine), frmConfirmationOKonly._Stly.ErrorImage, 0, 0, True)
            Exit Sub
        End If
        If 生成注册码(邮件地址.Text.Trim, 输入序列号.Text.Trim, False) Then
            软件是否注册 = True
            If 软件是否注册 Then
                Me.Text = Lang.lblRegistred
                显示面板(Panel_已注册)
                lblregInfo.Text = Lang.lblRegistredFor & " " & 用户的邮件
            End If
        Else
            邮件地址.Text = ""
            输入序列号.Text = ""
            myMsgBox(Lang.lblRegInfo2, frmConfirmationOKonly._Stly.ErrorImage, 0, 0, True)
            Exit Sub
        End If
    End Sub

    Private Sub 稍后注册_Click() Handles 稍后注册.MyClick
        Me.Close()
    End Sub

  
    Public Sub 显示面板(ByVal p As Panel)
        ' Hiding both first leaves only p visible, placed at (12,144).
        Panel_未注册.Visible = False
        Panel_已注册.Visible = False

        Dim location As New Point
        location.X = 12
        location.Y = 144
        With p
            .Visible = True
            .Location = location
        End With
    End Sub

    Private Sub frmReg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With Me
            .llsupportEmail.Text = AppSupportEmail
            .Width = 444
            .Height = 330
        End With
        If 软件是否注册 Then
            Me.Text = Lang.lblRegistred
            显示面板(Panel_已注册)
            lblregInfo.Text = Lang.lblRegistredFor & " " & 用户的邮件
        Else
            Me.Text = Lang.lblUnregistered
            显示面板(Panel_未注册)
        End If
    End Sub

    Private Sub btnBuy_Click() Handles btnBuy.MyClick
        Func.Buy()
    End Sub
    Private Sub llsupportEmail_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llsupportEmail.LinkClicked
        ' Builds a mailto URI from AppSupportEmail.
        openWebsite("mailto" & ":" & AppSupportEmail)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub


    Private Sub btnClose_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnClose.MouseDown
        btnClose.Image = My.Resources.btn_Close_Down
    End Sub

    Private Sub btnClose_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.MouseEnter
        btnClose.Image = My.Resources.btn_Close_Hover
    End Sub

    Private Sub btnClose_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.MouseLeave
        btnClose.Image = My.Resources.btn_Close_Normal
    End Sub

    Private Sub btnClose_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnClose.MouseUp
        btnClose.Image = My.Resources.btn_Close_Normal
    End Sub

    Private Sub frmReg_MouseMove(ByVal Sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        ' Either the left or the right button drags the window.
        If e.Button = Windows.Forms.MouseButtons.Left Or e.Button = Windows.Forms.MouseButtons.Right Then
            ' MousePosition is in screen coordinates, so subtracting the press offset keeps the
            ' grabbed point under the cursor. A press at (30,10) with the cursor at (500,300) puts
            ' the form at (470,290).
            Dim loc As System.Drawing.Point = Sender.findform.MousePosition
            loc.Offset(-mouse_offset.X, -mouse_offset.Y)
            Sender.findform.Location = loc
        End If
    End Sub
    Private Sub frmReg_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        mouse_offset = New Point(e.X, e.Y)
    End Sub

    Private Sub btnOK_Click() Handles btnOK.MyClick
        Me.Close()
    End Sub

End Class
