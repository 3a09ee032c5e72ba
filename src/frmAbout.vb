' An about box that fills its labels from application-wide values when it loads and opens the
' website link through openWebsite. It closes on Escape, or on a click that did not move it.
' Holding the left or right button on the form body drags it. MouseDown records the grab point and
' the form's position, MouseMove follows the cursor, and Click compares positions to tell a click
' from a drag.
Imports System.Windows.Forms

Public Class frmAbout

    Dim mouse_offset As Drawing.Point
    Dim press_location As Drawing.Point

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' The form sees Escape first, even while the link label holds the focus.
        Me.KeyPreview = True
        ' Hooked here so each press records its offset and location before any move or Click.
        AddHandler MyBase.MouseDown, AddressOf frmAbout_MouseDown
    End Sub

    Private Sub frmAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        ' A release that ends a drag only moves the window.
        If Me.Location = press_location Then Me.Close()
    End Sub

    Private Sub frmAbout_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyData = Keys.Escape Then Me.Close()
    End Sub

    Private Sub frmAbout_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblAppName.Text = AppName
        lblVersion.Text = AppVersion
        lblAppCopyright.Text = AppCopyright
        llWebsite.Text = AppWebsite
    End Sub

    Private Sub llWebsite_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llWebsite.LinkClicked
        openWebsite(AppWebsite)
    End Sub

    Private Sub frmAbout_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Or e.Button = Windows.Forms.MouseButtons.Right Then
            ' MousePosition is in screen coordinates, so subtracting the grab offset keeps the
            ' grabbed point under the cursor: a press at (30,20) with the cursor at (500,400) puts
            ' the form at (470,380).
            Dim pt As System.Drawing.Point = Sender.findform.MousePosition
            pt.Offset(-mouse_offset.X, -mouse_offset.Y)
            Sender.findform.Location = pt
        End If
    End Sub
    Private Sub frmAbout_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        mouse_offset = New Point(e.X, e.Y)
        press_location = Me.Location
    End Sub
End Class
