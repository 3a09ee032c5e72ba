''' <summary>
''' Right-hand profile list. ItemInit builds one ItemDetail per mySetting entry. The left menu calls
''' ItemsAdd to show only the entries of the hovered category. Clicking an entry pushes its title,
''' index and format into frmMain.MyProfileShow1. Format is only stored here and is set to
''' FormatCat.Null on load. ItemInit has to run before ItemsAdd, because filtering only acts on rows
''' already in Panel_Right_Main.
''' </summary>
Public Class myProfileRight
    Private _format As FormatCat
    Public Property Format() As FormatCat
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
    Public Sub ItemInit()
        Dim item As ItemDetail
        With Me.Panel_Right_Main
            .SuspendLayout()
            ' ToArray takes a snapshot because disposing a child removes it from Controls while
            ' the loop is running; Clear then empties anything left.
            For Each old As Control In .Controls.Cast(Of Control).ToArray
                old.Dispose()
            Next
            .Controls.Clear()
            .Refresh()
            ' Building from the last setting down to the first with top docking leaves
            ' mySetting(0) at the top; Index keeps the array position so a click can look the
            ' entry up in mySetting again.
            For i As Integer = mySetting.Length - 1 To 0 Step -1
                item = New ItemDetail
                With item
                    .Title = mySetting(i).Setting_Name
                    .Description = mySetting(i).Setting_Description
                    .Dock = DockStyle.Top
                    .Index = i
                    .FormatCat = mySetting(i).Setting_Category

                    AddHandler item.myItemDetailMouseEnter, AddressOf ItemDetail1_myItemDetailMouseEnter
                    AddHandler .myClick, AddressOf ItemDetail1_myItemClick
                End With
                With Me.Panel_Right_Main
                    .Controls.Add(item)
                End With
            Next
            .ResumeLayout()
        End With
    End Sub
    Public Sub ItemsAdd(ByVal sender As ItemProfile)
        Try
            With Me.Panel_Right_Main
                .SuspendLayout()
                For Each item As ItemDetail In .Controls
                    ' Example: hovering the iPod row shows only the entries whose FormatCat is
                    ' iPod and hides the rest, while the AllProfiles row shows every entry.
                    If sender.FormatCat <> FormatCat.AllProfiles Then
                        If item.FormatCat = sender.FormatCat Then
                            item.Visible = True
                        Else
                            item.Visible = False
                        End If
                    Else
                        item.Visible = True
                    End If
                Next
                .ResumeLayout()
                .Refresh()
            End With
            Me.Visible = True
        Catch ex As Exception
            Log(ex.ToString, True)
        End Try
    End Sub
    Private Sub ItemDetail1_myItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            With frmMain.MyProfileShow1
                Dim item As ItemDetail = CType(sender, ItemDetail)
                .Title = item.Title
                .Index = item.Index
                .Format = mySetting(item.Index).Setting_Category
            End With
            ' Both the category menu and this list close once a profile is picked.
            frmMain.MyProfile1.Visible = False
            Me.Visible = False
            ' The output names change last, once MyProfileShow1 already holds the new title,
            ' index and format.
            frmMain.ChangeExtNames()
        Catch ex As Exception
            Log(ex.ToString, True)

        End Try

    End Sub
    Private Sub ItemDetail1_myItemDetailMouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub myProfileRight_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        _format = FormatCat.Null
    End Sub
End Class
