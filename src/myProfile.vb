''' <summary>
''' Left-hand category menu that fills Panel_Left with fourteen ItemProfile rows on load and routes
''' their mouse events back here. Entering a row highlights only that row. Hovering a row passes it
''' to frmMain.MyProfileRight1.ItemsAdd, which filters and shows the matching profiles. Clicking the
''' control itself hides it.
''' </summary>
Public Class myProfile
    Public Event myClick As EventHandler
    Private Const ItemContPerPage As Integer = 6
    Private Sub myProfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click
        Me.Visible = False
    End Sub
    Private Sub myProfile_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Panel_Left.SuspendLayout()
            ' Rows are added from 13 down to 0 and each docks to the top, so the last one added,
            ' category 0, ends up at the top and 13 at the bottom.
            For ic As Integer = 13 To 0 Step -1
                Dim item As New ItemProfile
                With item
                    ' Even categories get the darker of the two greens and odd ones the lighter,
                    ' giving alternating stripes.
                    If ic Mod 2 = 0 Then
                        .BackColor = Color.FromArgb(160, 237, 134)

                    Else
                        .BackColor = Color.FromArgb(179, 245, 157)

                    End If
                    ' ColorOrg keeps the stripe colour so the mouse-enter handler can restore it
                    ' after a highlight.
                    .ColorOrg = .BackColor
                    .Dock = DockStyle.Top
                    ' The loop counter doubles as the category, so row ic stands for FormatCat
                    ' value ic.
                    .FormatCat = ic
                    AddHandler .myItemProfileMouseEnter, AddressOf myItemProfileMouseEnter
                    AddHandler .myItemProfileMouseHover, AddressOf myItemProfileMouseHover
                End With
                Me.Panel_Left.Controls.Add(item)
            Next
            Me.Panel_Left.ResumeLayout()
        Catch ex As Exception
            Log("UserControl myProfile Load Error." & ex.ToString, True)
        End Try
    End Sub
    Private Sub myItemProfileMouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            With frmMain.MyProfileRight1
                Dim item As ItemProfile = CType(sender, ItemProfile)
                .ItemsAdd(item)
            End With
        Catch ex As Exception
            Log("UserControl myProfile myItemProfileMouseHover Error." & ex.ToString, True)
        End Try
    End Sub
    Private Sub myItemProfileMouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim item As ItemProfile = CType(sender, ItemProfile)
            With Me.Panel_Left
                ' Every row is reset first and only then is the entered row highlighted, so at
                ' most one row looks selected; the cast assumes Panel_Left holds only ItemProfile
                ' rows.
                For i As Integer = 0 To .Controls.Count - 1
                    Dim item_f As ItemProfile = CType(.Controls(i), ItemProfile)
                    item_f.BackColor = item_f.ColorOrg
                    item_f.picNext.Image = My.Resources.profile_next1
                Next
            End With
            item.BackColor = Color.FromArgb(110, 216, 75)
            item.picNext.Image = My.Resources.profile_next2

        Catch ex As Exception
            Log("UserControl myProfile myItemProfileMouseEnter Error." & ex.ToString, True)
        End Try
    End Sub

End Class
