Imports System.IO
Imports System.Reflection

<Collection("App")>
Public Class DialogTests
    Private ReadOnly main As frmMain = AppFixture.Main

    Private Sub Raise(ByVal c As Control, ByVal name As String)
        ' Calls Control's protected On<name> method by reflection with empty EventArgs, which
        ' raises that event's handlers. It fits only events whose On method takes plain EventArgs,
        ' such as MouseHover.
        GetType(Control).GetMethod("On" & name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub ProfileChooserFiltersAndChangesEveryRow()
        Ui.NewBatch()
        main.AddFiles(Ui.MakeClip("chooser.avi", 2, "320x240", "-c:v mpeg4"))
        ' Clicking the profile button opens both the category panel and the detail panel.
        Ui.Click(main.MyProfileShow1)
        Assert.True(main.MyProfile1.Visible And main.MyProfileRight1.Visible)
        Dim categories = main.MyProfile1.Panel_Left.Controls.OfType(Of ItemProfile).ToList
        Assert.Equal(14, categories.Count)
        Dim details = main.MyProfileRight1.Panel_Right_Main.Controls.OfType(Of ItemDetail).ToList
        ' Hovering a category shows only its profiles: General video keeps details 2 to 8 visible,
        ' and All profiles shows 21.
        Raise(categories.First(Function(c) c.FormatCat = FormatCat.GeneralVideo), "MouseHover")
        Assert.Equal({2, 3, 4, 5, 6, 7, 8}, details.Where(Function(d) d.Visible).Select(Function(d) d.Index).OrderBy(Function(i) i).ToArray)
        Raise(categories.First(Function(c) c.FormatCat = FormatCat.AllProfiles), "MouseHover")
        Assert.Equal(21, details.Where(Function(d) d.Visible).Count)
        ' Clicking detail 19 sets the button's title, index and format, changes the row's output
        ' to .flv and its SettingID to 19, and closes both panels.
        Ui.Click(details.First(Function(d) d.Index = 19))
        Assert.Equal({"Flash Video FLV (.flv)", "19", "Animation"}, {main.MyProfileShow1.Title, main.MyProfileShow1.Index.ToString, main.MyProfileShow1.Format.ToString})
        Assert.Equal("chooser.flv", main.ListView_Convert.Items(0).SubItems(Position_Convert_OutputFile).Text)
        Assert.Equal(19, FuncConvert.myConvertParm(CInt(main.ListView_Convert.Items(0).Tag)).Video_SettingID)
        Assert.False(main.MyProfile1.Visible Or main.MyProfileRight1.Visible)
        Ui.Click(main.MyProfileShow1)
        Ui.Click(main.picAD)
        Assert.False(main.MyProfileRight1.Visible)
    End Sub

    <Fact>
    Public Sub SettingsAreEditedSavedAndReadBack()
        Dim xvid As ConvertSetting = FuncConvert.mySetting(2)
        Dim seen As New List(Of String)
        ' The profile index decides which setting the dialog edits, here profile 2.
        main.MyProfileShow1.Index = 2
        Ui.Answer(Of frmConvertSetting)(Sub(f)
                                            f.cbb_V_Resolution.Text = "320x240"
                                            ' A preset resolution fills the two number boxes and
                                            ' disables them. Auto sets both to 0, and only Custom
                                            ' enables them again.
                                            seen.Add(f.Num_V_Width.Value & "x" & f.Num_V_Height.Value & " " & f.Num_V_Width.Enabled)
                                            f.cbb_V_Resolution.Text = "Auto"
                                            seen.Add(f.Num_V_Width.Value & "x" & f.Num_V_Height.Value)
                                            f.cbb_V_Resolution.Text = "Custom"
                                            f.Num_V_Width.Value = 400
                                            f.Num_V_Height.Value = 300
                                            seen.Add(f.Num_V_Width.Enabled.ToString)
                                            f.CheckBox_Novideo.Checked = True
                                            f.CheckBox_Noaudio.Checked = True
                                            ' Ticking No video and then No audio leaves only No
                                            ' audio ticked, as the expected False True shows: the
                                            ' two exclude each other.
                                            seen.Add(f.CheckBox_Novideo.Checked & " " & f.CheckBox_Noaudio.Checked)
                                            f.CheckBox_Noaudio.Checked = False
                                            f.cbb_V_FrameRate.Text = "15"
                                            f.cbb_A_BitRate.Text = "96"
                                            Ui.Click(f.btnOK)
                                        End Sub)
        Ui.Click(main.btnSetting)
        Assert.Equal({"320x240 False", "0x0", "True", "False True"}, seen.ToArray)
        ' The setting keeps text values: Custom is stored as 1, and NoAudio as 0 once its box is
        ' cleared.
        Assert.Equal({"400", "300", "1", "15", "96", "0"}, {xvid.Setting_VideoWidth, xvid.Setting_VideoHeight, xvid.Setting_Custom.ToString, xvid.Setting_VideoFrameRate, xvid.Setting_AudioBitRate, xvid.Setting_NoAudio.ToString})
        ' The conversion takes the saved values.
        Assert.Contains(" -s 400x300 ", Ui.CommandLine(2))
        ' At exit the values are written to config.ini; the next start reads them back.
        Func.Config_Save_Convert(2)
        ' The values are changed in memory first, so the assertion after Read_Config proves they
        ' came from the file. Reading also restores the selected index 2.
        xvid.Setting_VideoWidth = 640
        xvid.Setting_VideoFrameRate = "25"
        Func.Read_Config()
        Assert.Equal({"400", "15", "2"}, {xvid.Setting_VideoWidth, xvid.Setting_VideoFrameRate, main.MyProfileShow1.Index.ToString})
        ' Default puts the profile's own values back in the dialog.
        Ui.Answer(Of frmConvertSetting)(Sub(f)
                                            ' Default refills the dialog from the profile itself,
                                            ' 640x480 at 25, not from the saved 400x300 at 15.
                                            Ui.Click(f.btnDefault)
                                            seen.Add(f.cbb_V_Resolution.Text & " " & f.cbb_V_FrameRate.Text)
                                            Ui.Click(f.btnOK)
                                        End Sub)
        Ui.Click(main.btnSetting)
        Assert.Equal("640x480 25", seen.Last)
        Func.Config_Save_Convert(0)
        ' A config.ini without DefaultIndex gives its values to the first profile.
        Dim file As String = Func.Config_FileName
        ' Every DefaultIndex= line is removed from the saved file, so Read_Config has no index to
        ' go by.
        IO.File.WriteAllLines(file, IO.File.ReadAllLines(file).Where(Function(l) Not l.StartsWith("DefaultIndex=")).ToArray)
        Dim saved As String = FuncConvert.mySetting(0).Setting_VideoBitRate
        ' This value differs from the saved one, so the assertion shows that Read_Config wrote the
        ' file's values into profile 0.
        FuncConvert.mySetting(0).Setting_VideoBitRate = "Other"
        Func.Read_Config()
        Assert.Equal(saved, FuncConvert.mySetting(0).Setting_VideoBitRate)
    End Sub

    <Fact>
    Public Sub PreferencesAreSaved()
        Dim folder As String = Path.Combine(AppFixture.Media, "preferred")
        Directory.CreateDirectory(folder)
        Ui.Answer(Of frmOption)(Sub(f)
                                    f.cbConvertDeleteConfirm.Checked = False
                                    f.cbConvertStopConfirm.Checked = False
                                    f.cbConvertOpenwhenComplete.Checked = False
                                    f.cbAMVCompatibilityMode.Checked = False
                                    f.txtOutput.Text = folder
                                    Ui.Click(f.btnOK)
                                End Sub)
        main.PreferencesToolStripMenuItem.PerformClick()
        Assert.Equal(folder, main.txtOutPath.Text)
        Dim file As String = Func.Config_FileName
        ' Each key is read with an empty default, so a missing key fails the compare instead of
        ' matching a default. The four boxes are written as the text False.
        Assert.Equal({"False", "False", "False", "False", folder}, {ini.GetINI("Convert", "AskBeforeDeleting", "", file), ini.GetINI("Convert", "AskBeforeStopting", "", file),
                     ini.GetINI("Convert", "OpenFolderWhenComplete", "", file), ini.GetINI("Convert", "AMVCompatible", "", file), ini.GetINI("Convert", "ConvertSavePath", "", file)})
        ' The three options are set back and saved so later tests get their confirmations and AMV
        ' mode; the output folder stays on the new path.
        Func.Config_ConvertAskDelete = True : Func.Config_ConvertAskStop = True : Func.Config_Convert_AMV_Compatible = True
        Func.Save_Config()
        ' /proc is expected to count as not writable, and the folder just made as writable.
        Assert.False(Func.FolderCanWrite("/proc"))
        Assert.True(Func.FolderCanWrite(folder))
    End Sub

    ''' <summary>Presses at (40, 10) and moves with the left button; True when the window keeps that point under the pointer.</summary>
    Private Function Drag(ByVal f As Form) As Boolean
        Ui.Mouse(f, "MouseDown", 40, 10)
        Ui.Mouse(f, "MouseMove", 40, 10)
        ' These windows have no border, so their client origin is their Location. After the move,
        ' the pressed point must sit under the pointer.
        Return f.Location = Control.MousePosition - New Size(40, 10)
    End Function

    <Fact>
    Public Sub BorderlessWindowsFollowTheDrag()
        Using properties As New frmProperties
            properties.Show()
            Assert.True(Drag(properties))
        End Using
        Ui.NewBatch()
        main.AddFiles(Ui.MakeClip("dragged.avi", 2, "320x240", "-c:v mpeg4"))
        FuncConvert.SelectedItemIndex = 0
        Dim followed As Boolean
        ' The trim dialog is answered from inside its own display. The drag result is kept in
        ' followed and asserted after Trim returns.
        Ui.Answer(Of frmTrim)(Sub(f)
                                  followed = Drag(f)
                                  Ui.Click(f.btnCancel)
                              End Sub)
        main.Trim()
        Assert.True(followed)
        ' The release that ends a drag leaves About open; Escape closes it, even from the link.
        Dim about As New frmAbout
        about.Show()
        Assert.True(Drag(about))
        Ui.Click(about)
        Assert.True(about.Visible)
        ' &H100 is the Windows WM_KEYDOWN message, here with Escape as the key. It goes through
        ' the link label's key processing, yet the whole About window is expected to close.
        Dim escape As Message = Message.Create(about.llWebsite.Handle, &H100, New IntPtr(Keys.Escape), IntPtr.Zero)
        GetType(Control).GetMethod("ProcessKeyMessage", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(about.llWebsite, {escape})
        Assert.False(about.Visible)
        ' A click without a drag closes it.
        about = New frmAbout
        about.Show()
        ' A press with no move after it counts as no drag, so the click that follows closes the
        ' window.
        Ui.Mouse(about, "MouseDown", 40, 10)
        Ui.Click(about)
        Assert.False(about.Visible)
    End Sub

    <Fact>
    Public Sub RenameChangesTheOutputName()
        Ui.NewBatch()
        main.MyProfileShow1.Index = 0
        main.AddFiles(Ui.MakeClip("rename.avi", 2, "320x240", "-c:v mpeg4"))
        main.ListView_Convert.Items(0).Selected = True
        Ui.Answer(Of frmRename)(Sub(f)
                                    f.txtFileName.Text = "other"
                                    ' Cancel leaves the output name as it was, although the box
                                    ' was changed.
                                    Ui.Click(f.btnCancel)
                                End Sub)
        main.ToolStripMenuItem_Rename.PerformClick()
        Assert.Equal("rename.amv", main.ListView_Convert.Items(0).SubItems(Position_Convert_OutputFile).Text)
        Ui.Answer(Of frmRename)(Sub(f)
                                    ' The colon, which Windows file names cannot hold, is dropped:
                                    ' new:name becomes newname.
                                    f.txtFileName.Text = "new:name"
                                    Ui.Click(f.btnOK)
                                End Sub)
        main.ToolStripMenuItem_Rename.PerformClick()
        Assert.Equal("newname.amv", main.ListView_Convert.Items(0).SubItems(Position_Convert_OutputFile).Text)
        ' The new name reaches the row's record as well as the list.
        Assert.Equal("newname.amv", FuncConvert.myConvertParm(CInt(main.ListView_Convert.Items(0).Tag)).Video_NameOutput)
    End Sub
End Class
