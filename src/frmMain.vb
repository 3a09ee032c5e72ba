' Drives the main window of a batch media converter. Files are probed and queued as rows in a
' GlacialComponents list, and each row's Tag indexes its settings in the shared myConvertParm
' array, so a selected row can be previewed, trimmed, cropped or renamed. Starting a batch hands
' control to a worker thread, which walks the rows in order, copies one row's settings into shared
' Convert_* fields and calls VideoConvert.StartConvert. Stopping kills the process held in
' Convert_PID and raises Convert_Stop. Load runs Init, builds the language menu and starts an
' update check that reports back through Invoke.
Imports GlacialComponents.Controls
Imports System.Runtime.InteropServices
Imports System.Threading
Imports Microsoft.Win32
Imports System.Xml


''' <summary>
''' The window has no standard border, so the MouseDown, MouseMove and MouseUp handlers move it.
''' Worker threads write to its controls directly because Load turns off the cross-thread check.
''' </summary>
Public Class frmMain
    ''' <summary>
    ''' Win32 window-style accessors; only SetWindowLong is called, from NoneBorder.
    ''' </summary>
    <DllImportAttribute("user32.dll", EntryPoint:="GetWindowLong", CharSet:=CharSet.Auto)> _
    Public Shared Function GetWindowLong(ByVal hWnd As Runtime.InteropServices.HandleRef, _
     ByVal nIndex As Integer) As Integer
    End Function

    <DllImportAttribute("user32.dll", EntryPoint:="SetWindowLong", CharSet:=CharSet.Auto)> _
    Public Shared Function SetWindowLong(ByVal hWnd As Runtime.InteropServices.HandleRef, _
     ByVal nIndex As Integer, ByVal dwNewLong As Integer) As IntPtr
    End Function
    ''' <summary>
    ''' Public so other code can see whether a batch is running. StartConvert sets it; _StartConvert
    ''' clears it when the loop ends, and _stopConvert clears it when a batch is stopped.
    ''' </summary>
    Public isConverting As Boolean = False
    ''' <summary>
    ''' Becomes True once Play has loaded a file into the preview. _remove and _clear check it
    ''' before stopping the player, and the stop button resets it.
    ''' </summary>
    Private isPlay As Boolean = False

    ''' <summary>
    ''' Chooses between pause and play artwork in the play button's press, hover, leave and release
    ''' handlers.
    ''' </summary>
    Private _playStatus As PlayStatus = PlayStatus.StopPlay
    ''' <summary>
    ''' Cursor position inside the form at MouseDown. It is subtracted from the screen cursor while
    ''' dragging, so the grabbed point stays under the pointer.
    ''' </summary>
    Private mouse_offset As Point
    Private ismove As Boolean = False

    Public Sub New()
        InitializeComponent()
        ' MouseDown is wired here rather than with Handles. Without this line ismove never becomes
        ' True and the borderless window cannot be dragged.
        AddHandler Me.MouseDown, AddressOf frmMain_MouseDown
    End Sub

    ''' <summary>
    ''' Counts running processes by name. The current process is one of them, so a count above 1
    ''' means another copy exists, and End terminates this one at once. When nothing matches the
    ''' first name, the count is redone with the alternative name; running under that name beside
    ''' one other copy gives total 2 and exits.
    ''' </summary>
    Public Sub SingleInstance()
        Try
            Dim procs As System.Diagnostics.Process()
            Dim total As Integer = 0
            Dim proc As System.Diagnostics.Process
            procs = System.Diagnostics.Process.GetProcesses()
            For Each proc In procs
                If proc.ProcessName = "AMVConverterStudio" Then total += 1
            Next
            If total > 1 Then
                Log("XP,The program is already running...! ", True)
                MsgBox("The program is already running...")
                End
            End If
            If total = 0 Then
                For Each proc In procs
                    If proc.ProcessName = "AMV-Converter-Studio" Then total += 1
                Next
                If total > 1 Then
                    Log("Vista,The program is already running...! ", True)
                    MsgBox("The program is already running...")
                    End
                End If
            End If
        Catch ex As Exception
            Log("Checking the program is already running error! " & ex.Message, True)
        End Try
    End Sub
    ''' <summary>
    ''' Writes WS_SYSMENU Or WS_MINIMIZEBOX as the entire value at index -16, so any other bits
    ''' stored there are replaced rather than merged.
    ''' </summary>
    Private Sub NoneBorder()
        Const WS_SYSMENU = &H80000
        Const WS_MINIMIZEBOX = &H20000
        Call SetWindowLong(New Runtime.InteropServices.HandleRef(Me, Me.Handle), (-16), WS_SYSMENU Or WS_MINIMIZEBOX)
    End Sub

    Public Sub Init()

        Try
            ' Has its own Try so that a failure in the instance check still lets the rest of Init
            ' run.
            SingleInstance()
        Catch ex As Exception
            Log("Checking the program is already running error! " & ex.Message, True)
        End Try
        Try
            lblTitle.Text = ""
            Me.Text = AppName
            Me.Icon = My.Resources.logo1
            Init_Format()

            ' Starts on the first AMV profile. AddFiles reads mySetting(MyProfileShow1.Index) to
            ' pick each new row's output extension.
            MyProfileShow1.Format = FormatCat.AMV
            MyProfileShow1.Index = 0

            ' The right-hand profile panel gets one AMV item and stays hidden until
            ' HideShowProfile shows it.
            Dim item As ItemProfile = New ItemProfile
            item.FormatCat = FormatCat.AMV
            MyProfileRight1.ItemsAdd(item)
            MyProfileRight1.Visible = False
            RefreshJobs()
            ' Read_Config must run before the next line copies Config_ConvertPath into the output
            ' path box.
            Read_Config()
            txtOutPath.Text = Config_ConvertPath.Trim

            检查程序是否已经注册()
            ' Unregistered copies arm Timer_Reg; its first tick shows the registration dialog.
            If Not 软件是否注册 Then
                Timer_Reg.Enabled = True
            End If

            ' Column order must match the Position_Convert_* indexes used throughout the form. The
            ' start-time column has width 0, so it exists but is hidden. The header checkbox image
            ' starts at 0, which ListView_Convert_ColumnClickedEvent treats as "next click
            ' unchecks all".
            With ListView_Convert.Columns
                .Add("", 20, HorizontalAlignment.Left)
                .Add(" " & Lang.listStatus, 45, HorizontalAlignment.Center)
                .Add(" " & Lang.listSource, 96)
                .Add(" " & Lang.listSize, 50)
                .Add(" " & Lang.listDuration, 70)
                .Add(" " & Lang.listStartTime, 0)
                .Add(" " & Lang.listTrimmedLength, 95)
                .Add(" " & Lang.listOutput, 165)
                .Item(Position_Convert_Checked).CheckBoxes = True
                .Item(Position_Convert_Checked).ImageIndex = 0
            End With
            '更新部分
            ToolStripMenuItem7.Visible = False
            ' The status bar shows name and version.
            ToolStripStatus_UpdateInfo.Text = AppName & " " & AppVersion

        Catch ex As Exception
            ' Places the error box at fixed offsets from the screen centre. On a 1920x1080 screen,
            ' x = 960 - 150 = 810 and y = 540 - 80 = 460.
            Dim x As Integer = My.Computer.Screen.Bounds.Width
            Dim y As Integer = My.Computer.Screen.Bounds.Height
            x = (x / 2) - 150
            y = (y / 2) - 80
            Log(Lang.ErrorMessage_frmMain_Init, True)
            myMsgBox(Lang.ErrorMessage_frmMain_Init, frmConfirmationOKonly._Stly.ErrorImage, x, y, False)
        End Try
    End Sub

    ''' <summary>
    ''' Shows a multi-select open dialog using the shared filter and passes each chosen path to
    ''' AddFiles, which probes and reports errors per file.
    ''' </summary>
    Public Sub Add()
        Try
            Dim ofd As New OpenFileDialog
            With ofd
                .Multiselect = True
                .Title = Lang.msgOpenVideoFiles
                .Filter = filter

                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim str As String
                    For Each str In ofd.FileNames
                        AddFiles(str)
                    Next
                End If

            End With
        Catch ex As Exception
            Log("OpenFileDialog error! " & ex.Message, True)
        End Try

    End Sub
    ''' <summary>
    ''' Probes one file with MediaInfo and refuses it when ConvertID exceeds ConvertMax or the
    ''' duration is under 1 second. Otherwise it appends a settings record at
    ''' myConvertParm(ConvertID) and a list row whose Tag is that ID. ConvertID is the next free
    ''' slot and nothing in this class lowers it, so removed rows keep their records and ConvertMax
    ''' caps all adds made so far.
    ''' </summary>
    Public Sub AddFiles(ByVal fullName_input As String)
        Try
            Dim fileName_input As String = System.IO.Path.GetFileName(fullName_input)
            If ConvertID > ConvertMax Then
                myMsgBox(Lang.InfoMessage_frmMain_ConvertMax, frmConfirmationOKonly._Stly.ErrorImage, 0, 0, False)
                Exit Sub
            End If
            Dim mediaInfo As MediaInfo = New MediaInfo(fullName_input)
            Dim metaData As MetaData = mediaInfo.GetMediaInfo
            ' A duration of 0 means the probe found no playable length, so the file is refused
            ' before any list or array state changes.
            If metaData.Duration < 1 Then
                myMsgBox(Lang.ErrorMessage_frmMain_AddFiles, frmConfirmationOKonly._Stly.ErrorImage, 0, 0, False)
                Exit Sub
            End If
            ' Grows the array to ConvertID + 1 slots. Existing records are kept because the Tags
            ' of existing rows still point at them.
            ReDim Preserve myConvertParm(ConvertID)
            myConvertParm(ConvertID) = New ConvertParm
            Dim fileInfo_input As New System.IO.FileInfo(fullName_input)
            Dim playSec As Integer = metaData.Duration
            Dim fileSize As String = FormatSize(fileInfo_input.Length, 2)
            Dim playTime As String = FormartTime(playSec)
            ' The output name is the input name with the current profile's extension; for example,
            ' clip.mp4 with extension amv becomes clip.amv.
            Dim fileName_output As String = ChangeExtName(fileName_input, mySetting(MyProfileShow1.Index).Setting_ExtName)
            ' If the output would be the input file itself, the current second is appended.
            ' Converting clip.amv into its own folder at second 37 gives clip(new37).amv.
            If CheckFolderPath(txtOutPath.Text.Trim) & fileName_output = fullName_input Then
                fileName_output = System.IO.Path.GetFileNameWithoutExtension(fileName_input) & "(new" & Now.Second & ")." & mySetting(MyProfileShow1.Index).Setting_ExtName
            End If

            With ListView_Convert
                .BeginUpdate()
                .Items.Add("")
                ' The new row is fetched by TaskCount, which is right only while TaskCount equals
                ' the row count before this add.
                With .Items(CInt(TaskCount))
                    .Tag = ConvertID

                    ' Each row owns a PictureBox in its status cell. Conversion, stop and error
                    ' code swap its image later.
                    Dim pb As New PictureBox
                    With pb
                        .Image = My.Resources.convert_Pause
                        .SizeMode = PictureBoxSizeMode.CenterImage
                    End With
                    .SubItems(Position_Convert_Status).Control = pb

                    .SubItems(Position_Convert_FileName).Text = fileName_input
                    .SubItems(Position_Convert_Size).Text = fileSize
                    .SubItems(Position_Convert_Duration).Text = playTime
                    .SubItems(Position_Convert_StartTime).Text = "00:00:00"
                    .SubItems(Position_Convert_TrimmedLength).Text = playTime
                    .SubItems(Position_Convert_OutputFile).Text = fileName_output

                    ' AMV inputs start unchecked and get the UnChecked handler, which reverses any
                    ' later attempt to check them. They can be previewed but never queued.
                    If System.IO.Path.GetExtension(fullName_input).ToLower = ".amv" Then
                        .SubItems(Position_Convert_Checked).Checked = False
                        AddHandler .SubItems(Position_Convert_Checked).ChangedEvent, AddressOf UnChecked
                    Else
                        .SubItems(Position_Convert_Checked).Checked = True
                    End If
                End With

                ' The first row added to an empty list is selected and highlighted, so the player
                ' buttons enabled below have a target.
                If TaskCount = 0 Then
                    SelectedItemIndex = 0
                    With .Items
                        .Item(0).Selected = True
                        .Item(0).SubItems(Position_Convert_Status).Control.BackColor = Color.LightSteelBlue
                    End With
                End If
                .EndUpdate()
            End With
            ' The record starts untrimmed (start 00:00:00, length equal to the full duration) and
            ' uncropped. It also records which profile was selected when the file was added.
            With myConvertParm(ConvertID)
                .Video_FullNameInput = fullName_input
                .Video_NameOutput = fileName_output
                .Video_NameInput = fileName_input
                .Video_PlayTime_Sec = playSec
                .Video_PlayTime_String = playTime
                .Video_TrimmedStartedTime = "00:00:00"
                .Video_TrimmedEndTime = playTime
                .Video_TrimmedLength = playSec
                .Video_CropTop = 0
                .Video_CropBottom = 0
                .Video_CropLeft = 0
                .Video_CropRight = 0
                .Width = metaData.Width
                .Height = metaData.Height
                .Video_SettingID = MyProfileShow1.Index
            End With

            ' Both counters advance only after the row and the record exist: ConvertID for the
            ' array, TaskCount for the visible rows.
            ConvertID += 1
            TaskCount += 1
            myReport.ReportConvert_TotalCount += 1
            RefreshJobs()
            playerBtn(True)
            PictureBox_Started.Visible = False
        Catch ex As Exception
            Log("Add files error! " & ex.Message, True)
            myMsgBox(Lang.ErrorMessage_frmMain_AddFiles, frmConfirmationOKonly._Stly.ErrorImage, 0, 0, False)
        End Try
    End Sub

    ''' <summary>
    ''' Attached only to AMV rows. Any check is immediately undone and the user is told why.
    ''' </summary>
    Private Sub UnChecked(ByVal sender As Object, ByVal e As ChangedEventArgs)
        Dim item As GLSubItem = CType(sender, GlacialComponents.Controls.GLSubItem)
        If item.Checked Then
            item.Checked = False
            myMsgBox("Sorry,the AMV files only support preview", frmConfirmationOKonly._Stly.ErrorImage, 0, 0, False)
        End If
    End Sub

    ''' <summary>
    ''' Acts only when a row is selected, and asks first when Config_ConvertAskDelete is set;
    ''' _remove does the work.
    ''' </summary>
    Public Sub Remove()
        With ListView_Convert
            If .SelectedItems.Count > 0 Then
                If Config_ConvertAskDelete Then
                    ' A "no" answer leaves the list untouched.
                    If myMsgBoxYesNo(Lang.InfoMessage_frmMain_Remove, frmConfirmationYesNo._Type.ConvertRemove, True, False) Then
                        _remove()
                    End If
                Else
                    _remove()
                End If
            End If
        End With
    End Sub
    
    ''' <summary>
    ''' Removes the row at SelectedItemIndex if it is still selected; its myConvertParm record
    ''' stays. The removed file's path is compared with lblTitle.Tag, which Play sets to the
    ''' previewed path. The player is stopped only when the list becomes empty or the shown file is
    ''' removed.
    ''' </summary>
    Public Sub _remove()
        Try
            With ListView_Convert
                .BeginUpdate()
                Dim str As String = ""
                If SelectedItemIndex <> -1 Then
                    If .Items(SelectedItemIndex).Selected Then
                        str = myConvertParm(.Items(SelectedItemIndex).Tag).Video_FullNameInput
                        .Items.Remove(SelectedItemIndex)
                        TaskCount -= 1
                    End If

                    If TaskCount = 0 Then
                        picAD.Visible = True
                        lblTitle.Text = ""
                        If isPlay Then
                            VideoPlayer_Main.Stop_Video(False)
                        End If
                    Else
                        Dim title As String = lblTitle.Tag
                        If title = str Then
                            picAD.Visible = True
                            If isPlay Then
                                VideoPlayer_Main.Stop_Video(False)
                                lblTitle.Text = ""
                            End If
                        End If
                    End If

                    ' Selection is cleared after every removal, so the player buttons stay
                    ' disabled until another row is picked.
                    SelectedItemIndex = -1
                    playerBtn(False)
                    RefreshJobs()
                    .EndUpdate()
                End If
            End With
        Catch ex As Exception
            Log("Remove files error! " & ex.Message, True)
        End Try
    End Sub
    ''' <summary>
    ''' Same confirmation pattern as Remove, but for the whole list.
    ''' </summary>
    Public Sub Clear()
        Try
            With ListView_Convert
                If .Items.Count > 0 Then
                    If Config_ConvertAskDelete Then
                        If myMsgBoxYesNo(Lang.InfoMessage_frmMain_Clear, frmConfirmationYesNo._Type.ConvertRemove, True, False) Then
                            _clear()
                        End If
                    Else
                        _clear()
                    End If
                End If
            End With
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Empties the rows and sets TaskCount to 0 so it still equals the row count. myConvertParm and
    ''' ConvertID are left alone, so later adds continue at higher IDs.
    ''' </summary>
    Public Sub _clear()
        Try
            With ListView_Convert
                .BeginUpdate()
                .Items.Clear()
                .EndUpdate()
            End With
            TaskCount = 0
            RefreshJobs()
            SelectedItemIndex = -1
            playerBtn(False)
            ' The player is only stopped if Play had started it.
            If isPlay Then VideoPlayer_Main.Stop_Video(False)
            lblTitle.Text = ""
            picAD.Visible = True
        Catch ex As Exception
            Log("Clear files error! " & ex.Message, True)
        End Try
    End Sub
    Private Sub ToolStripButton_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Add()
    End Sub
    Private Sub ToolStripButton_Option_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmOption.ShowDialog()
    End Sub
    Private Sub ToolStripButton_Trim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrimToolStripMenuItem.Click
        Trim()
    End Sub
    Private Sub ToolStripButton_Crop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CropToolStripMenuItem.Click
        Crop()
    End Sub
    Private Sub ToolStripMenuItem_Support_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        openWebsite(WebSupport)
    End Sub
    Private Sub ToolStripMenuItem_Reg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmReg.ShowDialog()
    End Sub
    Private Sub ToolStripMenuItem_About_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmAbout.ShowDialog()
    End Sub
    ''' <summary>
    ''' The cross-thread check is disabled first because the conversion and update threads write to
    ''' controls. Init reads the config, so Config_AppLanguage is known by the time the language
    ''' menu is built.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Control.CheckForIllegalCrossThreadCalls = False
        NoneBorder()
        Init()
        MyProfileRight1.ItemInit()

        Dim language As String
        Dim i As ToolStripMenuItem
        With Me.LanguageToolStripMenuItem
            ' One menu entry per available language, with the saved one checked. CheckOnClick is
            ' off because ChangeLanguage manages the check marks itself.
            For Each language In Lang.Languages
                i = New ToolStripMenuItem
                i.CheckOnClick = False
                AddHandler i.Click, AddressOf ChangeLanguage
                i.Text = language
                If Config_AppLanguage = language Then
                    i.Checked = True
                Else
                    i.Checked = False
                End If
                .DropDownItems.Add(i)
            Next
        End With
        Lang.ReadLanguage(Config_AppLanguage)

        ' The update check runs on its own thread so a slow or failing download does not block the
        ' window.
        Dim thread As New Thread(AddressOf CheckedUpdate)
        thread.Start()

    End Sub
    ''' <summary>
    ''' Clicking the language that is already checked does nothing. Otherwise every entry is
    ''' unchecked, the clicked one is checked, its strings are loaded, and the choice is saved to
    ''' config at once.
    ''' </summary>
    Private Sub ChangeLanguage(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim i As ToolStripMenuItem = sender
        If i.Checked <> True Then
            Dim language As String = i.Text.Trim
            With Me.LanguageToolStripMenuItem
                For Each subItem As ToolStripMenuItem In .DropDownItems
                    subItem.Checked = False
                Next
            End With
            i.Checked = True
            Lang.ReadLanguage(language)
            Config_AppLanguage = language
            Save_Config()
        End If


    End Sub
    ''' <summary>
    ''' Drops TopMost once the window is shown and puts focus on the profile selector.
    ''' </summary>
    Private Sub frmMain_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        TopMost = False
        Me.Activate()
        MyProfileShow1.Focus()
    End Sub
    Private Sub PlayToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlayToolStripMenuItem.Click
        Play(False)
    End Sub
    ''' <summary>
    ''' The row's Tag gives the record index. An empty result from Rename changes nothing; otherwise
    ''' the visible name and Video_NameOutput change together, so the conversion writes to the new
    ''' name.
    ''' </summary>
    Private Sub ToolStripMenuItem_Rename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_Rename.Click
        Dim index As Integer
        Dim outputFile As String
        Dim newOutputFileName As String
        With ListView_Convert
            If .SelectedItems.Count > 0 Then
                index = Convert.ToInt16(.SelectedItems(0).Tag)
                outputFile = myConvertParm(index).Video_NameOutput
                newOutputFileName = Rename(outputFile)
                If newOutputFileName <> "" Then
                    .SelectedItems(0).SubItems(Position_Convert_OutputFile).Text = newOutputFileName
                    myConvertParm(index).Video_NameOutput = newOutputFileName
                End If
            End If
        End With
    End Sub
    'Trim
    Public Sub Trim()
        ' Works on SelectedItemIndex, where -1 means no row. The preview is stopped and reset
        ' before the dialog opens, and Flash inputs are refused.
        Try
            If SelectedItemIndex <> -1 Then
                VideoPlayer_Main.Stop_Video(True)
                lblTitle.Text = ""
                picAD.Visible = True
                MacTrackBar1.Value = 0
                ' Tag holds the myConvertParm index, which differs from the row index once earlier
                ' rows have been removed; frmTrim receives the record index.
                Dim ID As Int16 = Convert.ToInt16(ListView_Convert.Items(SelectedItemIndex).Tag)

                If myConvertParm(ID).Video_FullNameInput.ToLower.EndsWith("swf") Then
                    myMsgBox("Flash(swf) file couldn't trim", frmConfirmationOKonly._Stly.ErrorImage, 0, 0, False)

                    Exit Sub
                End If

                With frmTrim
                    .SelectedIndex = ID
                    .ShowDialog()
                End With
            End If
        Catch ex As Exception
            Log("Open trim form error! " & ex.Message, True)
        End Try
    End Sub

    'Crop
    Public Sub Crop()
        ' Uses the first selected row rather than SelectedItemIndex. Flash inputs, and files whose
        ' names end with any entry of extNameAudio, are refused before frmCrop gets the record
        ' index.
        Try
            If ListView_Convert.SelectedItems.Count > 0 Then
                VideoPlayer_Main.Stop_Video(True)
                lblTitle.Text = ""
                picAD.Visible = True
                MacTrackBar1.Value = 0
                Dim ID As Int16 = Convert.ToInt16(ListView_Convert.SelectedItems(0).Tag)
                Dim fileInputName As String = myConvertParm(ID).Video_FullNameInput


                If myConvertParm(ID).Video_FullNameInput.ToLower.EndsWith("swf") Then
                    myMsgBox("Flash(swf) file couldn't crop", frmConfirmationOKonly._Stly.ErrorImage, 0, 0, False)

                    Exit Sub
                End If

                Dim iNum As Integer

                ' UBound makes the loop cover every entry; four audio extensions give indexes 0 to
                ' 3.
                For iNum = 0 To UBound(extNameAudio)
                    If fileInputName.ToLower.EndsWith(extNameAudio(iNum)) Then
                        myMsgBox("Audio file couldn't crop", frmConfirmationOKonly._Stly.ErrorImage, 0, 0, False)

                        Exit Sub
                    End If
                Next

                With frmCrop
                    ._ID = ID
                    .ShowDialog()
                End With
            End If
        Catch ex As Exception
            Log("Open crop form error! " & ex.Message, True)
        End Try
    End Sub
    'Play
    Public Sub Play(Optional ByVal onlyShowTitle As Boolean = False)
        ' Puts the selected row's file name in lblTitle and its full path in lblTitle.Tag. With
        ' onlyShowTitle set it stops there, which is how a selection change updates the title
        ' without starting playback.
        Try
            Dim ID As Int16 = Convert.ToInt16(ListView_Convert.Items(SelectedItemIndex).Tag)
            Dim tempTitle As String = ListView_Convert.Items(SelectedItemIndex).SubItems(Position_Convert_FileName).Text.Trim
            ' Long names keep 15 characters from each end. A 50-character name becomes 15 + 3 + 15
            ' = 33 characters.
            If tempTitle.Length > 40 Then
                tempTitle = tempTitle.Substring(0, 15) & "..." & tempTitle.Substring(tempTitle.Length - 15, 15)
            End If

            lblTitle.Text = tempTitle
            lblTitle.Tag = myConvertParm(ID).Video_FullNameInput

            If onlyShowTitle Then Exit Sub
            'Swf
            With VideoPlayer_Main
                ' Flash files get a title but are never loaded. AMV files play with the track bar
                ' disabled, so they cannot be sought.
                If lblTitle.Tag.ToString.ToLower.EndsWith("swf") Then
                    Exit Sub
                Else
                    If lblTitle.Tag.ToString.ToLower.EndsWith("amv") Then
                        MacTrackBar1.Enabled = False
                    Else
                        MacTrackBar1.Enabled = True
                    End If

                End If
                ' The previous video stops before the new one loads. The track bar range comes
                ' from the loaded duration, so showPosition events advance it from 0.
                .Stop_Video(True)
                .Load_Video(myConvertParm(ID).Video_FullNameInput)
                btnPlay.Image = My.Resources.btn_pause_Normal
                MacTrackBar1.Value = 0
                MacTrackBar1.Maximum = .Duration
            End With
            picAD.Visible = False
            isPlay = True
        Catch ex As Exception
            Log("Open player form error! " & ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' A dropped path is added only when its lowercased extension, including the dot GetExtension
    ''' returns, equals an entry of extNameAll. Exit For leaves the inner loop after the first
    ''' match, so no file is added twice.
    ''' </summary>
    Private Sub ListView_Convert_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListView_Convert.DragDrop
        Try
            ' For a file drop, GetData yields the dropped paths as a string array.
            Dim str() As String = e.Data.GetData(DataFormats.FileDrop)
            Dim i As Int16
            Dim j As Int16
            For i = 0 To str.Length - 1
                For j = 0 To UBound(extNameAll)
                    If System.IO.Path.GetExtension(str(i)).ToLower = extNameAll(j) Then
                        AddFiles(str(i))
                        Exit For
                    End If
                Next
            Next
        Catch ex As Exception
            Log(" Drag files error(DragDrop)!" & ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' Offers a link effect only for file drops. Other data keeps the default effect and cannot be
    ''' dropped.
    ''' </summary>
    Private Sub ListView_Convert_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListView_Convert.DragEnter
        Try
            If e.Data.GetDataPresent(DataFormats.FileDrop, True) Then
                e.Effect = DragDropEffects.Link
            End If
        Catch ex As Exception
            Log(" Drag files error(DragEnter)!" & ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' The label shows the localized prefix followed by TaskCount.
    ''' </summary>
    Public Sub RefreshJobs()
        Me.lblJobs.Text = Lang.InfoMessage_frmMain_TaskCount & TaskCount
    End Sub

    ''' <summary>
    ''' Thread entry used when Config_ConvertOpenFolder is set; it opens the folder of the batch
    ''' that just finished.
    ''' </summary>
    Public Sub OpenFolder_WhenCompleted()
        OpenFolder(Convert_OutputPath)
    End Sub
    ''' <summary>
    ''' Shared by the convert button and the Start menu item, so it recounts checked rows itself and
    ''' returns when there are none. Unregistered copies see frmConvertNote first. The output folder
    ''' is created when missing; if that fails, the idle state is restored and nothing starts. The
    ''' rows are then processed on a new thread by _StartConvert.
    ''' </summary>
    Public Sub StartConvert()
        With ListView_Convert
            Dim myCount As Integer = 0
            Dim i As Integer
            For i = 0 To .Items.Count - 1
                If .Items(i).SubItems(Position_Convert_Checked).Checked Then
                    myCount += 1
                End If
            Next
            If myCount = 0 Then
                Exit Sub
            End If
        End With

        If Not 软件是否注册 Then
            frmConvertNote.ShowDialog()
        End If
        isConverting = True
        lblStartStop.Text = Lang.btnStop
        Try
            ' CreateDirectory also creates any missing parent folders in the path.
            If Not System.IO.Directory.Exists(txtOutPath.Text.Trim) Then
                System.IO.Directory.CreateDirectory(txtOutPath.Text.Trim)
            End If
        Catch exx As Exception
            Log(exx.ToString, True)
            myMsgBox(Lang.ErrorMessage_frmMain_CreateDirectory, frmConfirmationOKonly._Stly.ErrorImage, 0, 0, False)

            ' Undoes the converting state set just above, so the start controls work again.
            isConverting = False
            lblStartStop.Text = Lang.btnStart
            btnConvert.Enabled = True
            StartToolStripMenuItem.Enabled = True
            Exit Sub
        End Try

        If Config_Convert_AMV_Compatible Then
            Log("Compatiblity Mode On", True)
        Else
            Log("Compatiblity Mode Off", True)
        End If

        Dim thread As New Thread(AddressOf _StartConvert)
        isConverting = True
        thread.Start()


    End Sub
    ''' <summary>
    ''' Worker loop. It fixes Convert_OutputPath once, then converts rows in list order. When the
    ''' loop ends, the progress bar, labels and buttons return to idle, and Convert_Stop is cleared
    ''' so the next batch starts fresh.
    ''' </summary>
    Public Sub _StartConvert()
        Convert_OutputPath = CheckFolderPath(txtOutPath.Text.Trim)
        Dim i As Integer
        With ListView_Convert
            For i = 0 To .Items.Count - 1
                ' The For bound was fixed when the loop began. The live count guards against rows
                ' removed from the UI during the batch, and Convert_Stop ends the batch after a
                ' stop request.
                If Convert_Stop Or i >= .Items.Count Then Exit For
                _StartConvert1(i)
            Next
        End With
        Convert_Stop = False
        Log("All convert complete!", True)
        PB_Convert.BarFillProcent = 0
        lblConvert_Output.Text = Lang.msgReady
        Try
            If Config_ConvertOpenFolder Then
                ' Opening the folder goes on another thread, so this worker can finish resetting
                ' the UI.
                Dim thread As New Thread(AddressOf OpenFolder_WhenCompleted)
                thread.Start()
            End If
        Catch ex As Exception
            Log(ex.ToString, True)
        End Try
        lblStartStop.Text = Lang.btnStart
        btnConvert.Tag = "Start"
        isConverting = False
        btnConvert.Enabled = True
        StartToolStripMenuItem.Enabled = True

    End Sub

    ''' <summary>
    ''' Converts one row. Unchecked rows are skipped; for checked rows the record is copied into the
    ''' shared Convert_* fields that VideoConvert.StartConvert reads, so all of them must be set
    ''' before each call. On success the row is unchecked, so a rerun picks up only rows not yet
    ''' done.
    ''' </summary>
    Public Sub _StartConvert1(ByVal i As Integer)
        Try
            With ListView_Convert
                If Not .Items(i).SubItems(Position_Convert_Checked).Checked Then
                    Exit Sub

                End If
                Dim ID As Int16 = Convert.ToInt16(.Items(i).Tag)
                ' Publishes the row's status PictureBox and index along with its settings.
                Convert_StatusPic = .Items(i).SubItems(Position_Convert_Status).Control
                Convert_ItemIndex = i
                Convert_myConvertParmID = ID
                Convert_Parm_ID = myConvertParm(ID).Video_SettingID
                Convert_InputFile = myConvertParm(ID).Video_FullNameInput
                ' The output is the batch folder fixed in _StartConvert plus the row's current
                ' output name, so a rename made before starting is honoured.
                Convert_OutputFile = Convert_OutputPath & myConvertParm(ID).Video_NameOutput
                myConvertParm(ID).Video_FullNameOutput = Convert_OutputFile
                Convert_TotalDuration = myConvertParm(ID).Video_PlayTime_Sec
                Convert_TrimmedStartTime = myConvertParm(ID).Video_TrimmedStartedTime
                Convert_TrimmedLength = myConvertParm(ID).Video_TrimmedLength
                ' Unregistered copies convert only part of the trimmed range. Lengths of 4 seconds
                ' or more become 30 percent (rounded by CInt), capped at 60: 100 gives 30, 300
                ' gives 90 and then 60, and 3 stays 3.
                If Not 软件是否注册 Then
                    If Convert_TrimmedLength >= 4 Then
                        Convert_TrimmedLength = CInt(Convert_TrimmedLength * 0.3)
                        If Convert_TrimmedLength >= 60 Then Convert_TrimmedLength = 60

                    End If
                End If
                ' The progress bar and output label are handed over as shared references along
                ' with the file settings.
                Convert_ProgressBar = PB_Convert
                Convert_OutputInfomation = lblConvert_Output
                Convert_CropTop = myConvertParm(ID).Video_CropTop
                Convert_CropBottom = myConvertParm(ID).Video_CropBottom
                Convert_CropLeft = myConvertParm(ID).Video_CropLeft
                Convert_CropRight = myConvertParm(ID).Video_CropRight
                ' Width and height are copied only for video inputs; audio inputs just set
                ' Convert_IsAudio.
                If isAudio(myConvertParm(ID).Video_NameInput) Then
                    Convert_IsAudio = True
                Else
                    Convert_Video_Width = myConvertParm(ID).Width
                    Convert_Video_Height = myConvertParm(ID).Height
                    Convert_IsAudio = False
                End If

                ' Inputs whose path has no dot are not converted, but the row is still unchecked
                ' below.
                If Convert_InputFile.Contains(".") Then
                    Dim inFileExt As String = System.IO.Path.GetExtension(Convert_InputFile).Replace(".", "")
                    Dim outFileExt As String = mySetting(Convert_Parm_ID).Setting_ExtName.ToLower
                    If outFileExt = "amv" Or outFileExt = "mtv" Then
                        ' MOV sources going to AMV or MTV are converted in two passes. The first
                        ' pass uses preset index 4 and writes a hidden intermediate named after
                        ' the output plus .wmv. The second pass converts that file with the row's
                        ' own preset into the real output, and the intermediate is then deleted.
                        ' Convert_InputFile must point at the intermediate before the second call,
                        ' and it is also the path deleted afterwards.
                        If inFileExt.ToLower = "mov" Then
                            Convert_Parm_ID = 4

                            Convert_OutputFile = Convert_OutputPath & myConvertParm(ID).Video_NameOutput & ".wmv"

                            myConvertParm(ID).Video_FullNameOutput = Convert_OutputFile
                            VideoConvert.StartConvert()
                            Try
                                ' Failures to hide or delete the intermediate are ignored, so the
                                ' row still counts as converted.
                                System.IO.File.SetAttributes(Convert_OutputFile, IO.FileAttributes.Hidden)
                            Catch exx As Exception

                            End Try

                            Convert_Parm_ID = myConvertParm(ID).Video_SettingID
                            Convert_InputFile = Convert_OutputFile
                            Convert_OutputFile = Convert_OutputPath & myConvertParm(ID).Video_NameOutput
                            VideoConvert.StartConvert()
                            Try
                                System.IO.File.Delete(Convert_InputFile)
                            Catch exx As Exception

                            End Try
                        Else
                            VideoConvert.StartConvert()
                        End If

                    Else
                        VideoConvert.StartConvert()

                    End If
                End If


                .Items(i).SubItems(Position_Convert_Checked).Checked = False


            End With

        Catch ex As Exception
            ' A failed row gets the error icon and is unchecked, so the batch moves on to the next
            ' row. A row removed while it was converted has nothing left to mark.
            If i < ListView_Convert.Items.Count Then
                Dim pb As PictureBox = ListView_Convert.Items(i).SubItems(Position_Convert_Status).Control
                pb.Image = My.Resources.convert_Error
                ListView_Convert.Items(i).SubItems(Position_Convert_Checked).Checked = False
                myConvertParm(Convert.ToInt16(ListView_Convert.Items(i).Tag)).Video_ConvertStatus = "error"
            End If
            Log("Start convert error! " & ex.Message, True)
        End Try

    End Sub

    ''' <summary>
    ''' Acts only while a batch runs, and confirms first when Config_ConvertAskStop is set.
    ''' </summary>
    Public Sub StopConvert()
        If isConverting Then
            If Config_ConvertAskStop Then
                If myMsgBoxYesNo(Lang.InfoMessage_frmMain_ConvertStop, frmConfirmationYesNo._Type.ConvertStop, True, False) Then
                    _stopConvert()
                End If
            Else
                _stopConvert()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Kills the converter process in Convert_PID (-1 means none) and sets Convert_Stop, which ends
    ''' the worker loop at its next check. Rows whose record is not marked "complete" get the pause
    ''' image back. With no process recorded, only isConverting and the Start menu item are reset.
    ''' </summary>
    Public Sub _stopConvert()
        Try
            If Convert_PID <> -1 Then
                Process.GetProcessById(Convert_PID).Kill()

                Convert_PID = -1
                Convert_Stop = True
                isConverting = False
                With ListView_Convert
                    Dim i As Int16
                    .BeginUpdate()
                    For i = 0 To .Items.Count - 1
                        Dim id As Integer = Convert.ToInt16(.Items(i).Tag)
                        ' Rows already marked "complete" keep their finished icon.
                        If myConvertParm(id).Video_ConvertStatus <> "complete" Then
                            Dim pb As PictureBox = .Items(i).SubItems(Position_Convert_Status).Control
                            pb.Image = My.Resources.convert_Pause
                        End If
                    Next
                    .EndUpdate()
                End With
            End If
            isConverting = False

            StartToolStripMenuItem.Enabled = True
        Catch ex As Exception
            Log("Stop convert error! " & ex.Message, True)
        End Try
    End Sub
    ''' <summary>
    ''' Enables or disables the four preview buttons together.
    ''' </summary>
    Public Sub playerBtn(ByVal type As Boolean)
        btnPlay.Enabled = type
        btnPause.Enabled = type
        btnFull.Enabled = type
        btnOpenFolder.Enabled = type
    End Sub

    ''' <summary>
    ''' Runs the integer overload of ChangeExtName for each row index in turn; an empty list does
    ''' nothing.
    ''' </summary>
    Public Sub ChangeExtNames()
        Dim i As Integer
        With ListView_Convert
            If .Items.Count > 0 Then
                For i = 0 To .Items.Count - 1
                    ChangeExtName(i)
                Next
            End If
        End With
    End Sub

    ''' <summary>
    ''' The timer is disabled before the dialog is shown, so the registration prompt appears only
    ''' once, not on every tick while the modal dialog is open.
    ''' </summary>
    Private Sub Timer_Reg_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Reg.Tick
        Try
            Timer_Reg.Enabled = False
            frmReg.TopMost = True
            frmReg.ShowDialog()
        Catch ex As Exception
            Timer_Reg.Enabled = False
            Log("Reg timer error! " & ex.Message, True)
        End Try

    End Sub

    Private Sub frmMain_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp
        ismove = False

    End Sub
    ''' <summary>
    ''' While a drag is active, moves the form so the point grabbed at MouseDown stays under the
    ''' cursor. Grabbed at (30,10) with the cursor at screen point (500,300), the form moves to
    ''' (470,290). Either the left or right button drags.
    ''' </summary>
    Private Sub frmMain_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove

        If ismove = True Then
            If e.Button = Windows.Forms.MouseButtons.Left Or e.Button = Windows.Forms.MouseButtons.Right Then
                Dim mouse_location As Point = Sender.findform.MousePosition
                mouse_location.Offset(-mouse_offset.X, -mouse_offset.Y)
                Sender.findform.Location = mouse_location
            End If
        End If
    End Sub
    Private Sub frmMain_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        mouse_offset = New Point(e.X, e.Y)
        ismove = True
    End Sub

    ''' <summary>
    ''' Clicking the checkbox header flips its image between 0 and 1 and applies one check state to
    ''' every row. Image 1 becomes 0 and checks all; image 0 becomes 1 and unchecks all. AMV rows
    ''' have UnChecked attached, so "check all" leaves them unchecked.
    ''' </summary>
    Private Sub ListView_Convert_ColumnClickedEvent(ByVal source As Object, ByVal e As GlacialComponents.Controls.ClickEventArgs) Handles ListView_Convert.ColumnClickedEvent
        If e.ColumnIndex = Position_Convert_Checked Then
            Dim i As Integer
            Dim bChecked As Boolean = False
            With ListView_Convert.Columns(Position_Convert_Checked)
                If .ImageIndex = 1 Then
                    .ImageIndex = 0
                    bChecked = True
                ElseIf .ImageIndex = 0 Then
                    .ImageIndex = 1
                    bChecked = False
                End If
            End With
            With ListView_Convert
                If .Items.Count > 0 Then
                    For i = 0 To .Items.Count - 1
                        .Items(i).SubItems(Position_Convert_Checked).Checked = bChecked
                    Next
                End If
            End With
        End If

    End Sub

    Private Sub ListView_Convert_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView_Convert.DoubleClick
        Play(False)
    End Sub
    ''' <summary>
    ''' Stores the clicked row in SelectedItemIndex, which Trim, Play, _remove and the player
    ''' buttons read. Every status cell's background is reset, only the new row is highlighted, and
    ''' the title is shown without playing.
    ''' </summary>
    Private Sub ListView_Convert_SelectedIndexChanged(ByVal source As Object, ByVal e As GlacialComponents.Controls.ClickEventArgs) Handles ListView_Convert.SelectedIndexChanged
        SelectedItemIndex = e.ItemIndex

        Dim c As Color = Color.LightSteelBlue
        Dim i As Integer

        With ListView_Convert
            .BeginUpdate()
            For i = 0 To .Items.Count - 1
                .Items(i).SubItems(Position_Convert_Status).Control.BackColor = .BackColor
            Next
            .Items(e.ItemIndex).SubItems(Position_Convert_Status).Control.BackColor = c
            .EndUpdate()
        End With
        playerBtn(True)
        Play(True)

    End Sub
    Private Sub ToolStripStatus_UpdateInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripStatus_UpdateInfo.Click
        frmAbout.ShowDialog()
    End Sub
    ''' <summary>
    ''' Hides the window first, then saves the chosen profile and runs 上报数据. End in Finally
    ''' terminates the program even if either step throws.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Me.Hide()
            Config_Save_Convert(MyProfileShow1.Index)
            上报数据()
        Catch ex As Exception

        Finally
            End
        End Try
    End Sub
    Private Sub ToolAdd_Click() Handles btnToolAdd.MyClick
        Add()
    End Sub
    Private Sub ToolTrim_Click() Handles btnToolTrim.MyClick
        Trim()
    End Sub
    Private Sub ToolCrop_Click() Handles btnToolCrop.MyClick
        Crop()
    End Sub

    ''' <summary>
    ''' The button and its label act as start or stop depending on isConverting. Before starting,
    ''' checked rows get the pause icon and at least one must be checked. The Start menu item is
    ''' disabled so the menu cannot launch a second batch meanwhile.
    ''' </summary>
    Private Sub btnConvert_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnConvert.Click, lblStartStop.Click
        If Not isConverting Then
            Dim checkedFiles As Integer = 0
            Dim i As Integer
            Dim pb As PictureBox
            If ListView_Convert.Items.Count = 0 Then Exit Sub

            With ListView_Convert
                .BeginUpdate()
                For i = 0 To .Items.Count - 1
                    If .Items(i).SubItems(Position_Convert_Checked).Checked Then
                        checkedFiles += 1
                        pb = .Items(i).SubItems(Position_Convert_Status).Control
                        pb.Image = My.Resources.convert_Pause
                    End If
                Next
                .EndUpdate()
            End With
            If checkedFiles = 0 Then Exit Sub
            StartToolStripMenuItem.Enabled = False
            StartConvert()
        Else
            StopConvert()

        End If
    End Sub
    ''' <summary>
    ''' These handlers swap the custom button artwork on press, hover, leave and release. The
    ''' label's text colour changes together with the convert button's background.
    ''' </summary>
    Private Sub btnConvert_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnConvert.MouseDown, lblStartStop.MouseDown
        btnConvert.BackgroundImage = My.Resources.btn_Convert_Down
        lblStartStop.ForeColor = Color.FromArgb(11, 84, 7)
    End Sub
    Private Sub btnConvert_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnConvert.MouseEnter, lblStartStop.MouseEnter

        btnConvert.BackgroundImage = My.Resources.btn_Convert_Hover
        lblStartStop.ForeColor = Color.FromArgb(17, 128, 11)

    End Sub
    Private Sub btnConvert_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnConvert.MouseLeave, lblStartStop.MouseLeave
        btnConvert.BackgroundImage = My.Resources.btn_Convert_Normal
        lblStartStop.ForeColor = Color.FromArgb(63, 146, 58)

    End Sub
    Private Sub btnConvert_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnConvert.MouseUp, lblStartStop.MouseUp
        btnConvert.BackgroundImage = My.Resources.btn_Convert_Normal
        lblStartStop.ForeColor = Color.FromArgb(63, 146, 58)

    End Sub
    Private Sub btnBuy_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnBuy.MouseDown
        btnBuy.Image = My.Resources.btn_buy_Down

    End Sub
    Private Sub btnBuy_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuy.MouseEnter
        btnBuy.Image = My.Resources.btn_buy_Hover

    End Sub
    Private Sub btnBuy_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuy.MouseLeave
        btnBuy.Image = My.Resources.btn_buy_Normal

    End Sub
    Private Sub btnBuy_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnBuy.MouseUp
        btnBuy.Image = My.Resources.btn_buy_Normal

    End Sub

    '注册按钮
    Private Sub btnReg_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnReg.MouseDown
        btnReg.Image = My.Resources.btn_reg_Downl

    End Sub
    Private Sub btnReg_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReg.MouseEnter
        btnReg.Image = My.Resources.btn_reg_Hover

    End Sub
    Private Sub btnReg_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReg.MouseLeave
        btnReg.Image = My.Resources.btn_reg_Normal

    End Sub
    Private Sub btnReg_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnReg.MouseUp
        btnReg.Image = My.Resources.btn_reg_Normal

    End Sub
    ''///////////////////////////////////////////////////////////////////////////////////////////////跳转按钮
    Private Sub btnBrowse_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnBrowse.MouseDown
        btnBrowse.Image = My.Resources.btn_browse_Down

    End Sub
    Private Sub btnBrowse_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBrowse.MouseEnter
        btnBrowse.Image = My.Resources.btn_browse_Hover

    End Sub
    Private Sub btnBrowse_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBrowse.MouseLeave
        btnBrowse.Image = My.Resources.btn_browse_Normal

    End Sub
    Private Sub btnBrowse_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnBrowse.MouseUp
        btnBrowse.Image = My.Resources.btn_browse_Normal

    End Sub
    ''///////////////////////////////////////////////////////////////////////////////////////////////播放按钮
    Private Sub btnPlay_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnPlay.MouseDown
        ' Pause artwork is used while _playStatus is Playing, play artwork otherwise; the other
        ' play-button handlers follow the same rule.
        If _playStatus = PlayStatus.Playing Then
            btnPlay.Image = My.Resources.btn_pause_Down
        Else
            btnPlay.Image = My.Resources.btn_play_Down

        End If
    End Sub
    Private Sub btnPlay_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPlay.MouseEnter
        If _playStatus = PlayStatus.Playing Then
            btnPlay.Image = My.Resources.btn_pause_Hover
        Else
            btnPlay.Image = My.Resources.btn_play_Hover

        End If
    End Sub
    Private Sub btnPlay_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPlay.MouseLeave
        If _playStatus = PlayStatus.Playing Then
            btnPlay.Image = My.Resources.btn_pause_Normal
        Else
            btnPlay.Image = My.Resources.btn_play_Normal

        End If
    End Sub
    Private Sub btnPlay_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnPlay.MouseUp
        If _playStatus = PlayStatus.Playing Then
            btnPlay.Image = My.Resources.btn_pause_Normal
        Else
            btnPlay.Image = My.Resources.btn_play_Normal

        End If
    End Sub

    Private Sub btnPause_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnPause.MouseDown
        btnPause.Image = My.Resources.btn_stop_Down

    End Sub
    Private Sub btnPause_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPause.MouseEnter
        btnPause.Image = My.Resources.btn_stop_Hover

    End Sub
    Private Sub btnPause_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPause.MouseLeave
        btnPause.Image = My.Resources.btn_stop_Normal

    End Sub
    Private Sub btnPause_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnPause.MouseUp
        btnPause.Image = My.Resources.btn_stop_Normal

    End Sub


    Private Sub btnFull_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnFull.MouseDown
        btnFull.Image = My.Resources.btn_full_Down

    End Sub
    Private Sub btnFull_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFull.MouseEnter
        btnFull.Image = My.Resources.btn_full_Hover

    End Sub
    Private Sub btnFull_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFull.MouseLeave
        btnFull.Image = My.Resources.btn_full_Normal

    End Sub
    Private Sub btnFull_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnFull.MouseUp
        btnFull.Image = My.Resources.btn_full_Normal

    End Sub


    ''' <summary>
    ''' Opens the profile editor preselected on the current profile.
    ''' </summary>
    Private Sub btnSetting_Click() Handles btnSetting.MyClick
        With frmConvertSetting
            .Preset_SelectIndex = MyProfileShow1.Index
            .ShowDialog()
        End With
    End Sub
    Private Sub btnMin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMin.Click
        Me.WindowState = FormWindowState.Minimized

    End Sub
    Private Sub btnMin_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMin.MouseDown
        btnMin.Image = My.Resources.btn_Min_Down

    End Sub
    Private Sub btnMin_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMin.MouseEnter
        btnMin.Image = My.Resources.btn_Min_Hover

    End Sub
    Private Sub btnMin_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMin.MouseLeave
        btnMin.Image = My.Resources.btn_Min_Normal

    End Sub
    Private Sub btnMin_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMin.MouseUp
        btnMin.Image = My.Resources.btn_Min_Normal

    End Sub
    ''' <summary>
    ''' Same shutdown path as the Exit menu item.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Hide()
            Config_Save_Convert(MyProfileShow1.Index)
            上报数据()
        Catch ex As Exception

        Finally
            End
        End Try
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
    'OpenFolder
    Public Sub open_folder()
        ' Thread entry for btnOpen; it opens the configured output path, not the last batch's
        ' folder.
        OpenFolder(Config_ConvertPath)
    End Sub
    Private Sub btnOpen_Click() Handles btnOpen.MyClick
        Try
            Dim thread As New Thread(AddressOf open_folder)
            thread.Start()

        Catch ex As Exception
            myMsgBox(Lang.ErrorMessage_frmMain_OpenFolder, frmConfirmationOKonly._Stly.ErrorImage, 0, 0, False)
        End Try
    End Sub
    ''' <summary>
    ''' Keeps asking until FolderCanWrite accepts a folder or the user cancels; cancelling at any
    ''' prompt keeps the current path. The accepted folder updates both the text box and
    ''' Config_ConvertPath.
    ''' </summary>
    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click


        Dim directory As String

        directory = ShowFolderBrowserDialog()
        If directory = "" Then
            Exit Sub
        End If

Jump:
        ' GoTo Jump re-checks each newly chosen folder.
        If Not FolderCanWrite(directory) Then
            MsgBox(Lang.msg39, MsgBoxStyle.Information, "Notice")
            directory = ShowFolderBrowserDialog()
            If directory = "" Then
                Exit Sub
            End If
            GoTo Jump
        End If

        If directory = "" Then Exit Sub

        txtOutPath.Text = directory
        Config_ConvertPath = txtOutPath.Text.Trim

    End Sub


    Private Sub btnDelete_Click() Handles btnDelete.MyClick
        Remove()
    End Sub
    Private Sub btnClear_Click() Handles btnClear.MyClick
        Clear()

    End Sub

    Private Sub btnPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlay.Click
        Play(False)
    End Sub

    ''' <summary>
    ''' Stops the preview and returns the view, track bar and play state to idle. Any error is
    ''' ignored.
    ''' </summary>
    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPause.Click
        Try
            VideoPlayer_Main.Stop_Video(False)
            lblTitle.Text = ""
            picAD.Visible = True
            MacTrackBar1.Value = 0
            isPlay = False
            Me._playStatus = PlayStatus.StopPlay
            btnPlay.Image = My.Resources.btn_play_Normal
        Catch ex As Exception

        End Try
    End Sub


    Private Sub btnReg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReg.Click
        frmReg.ShowDialog()

    End Sub

    Private Sub btnBuy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuy.Click
        Buy()
    End Sub

    Private Sub StartToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartToolStripMenuItem.Click
        StartConvert()
    End Sub

    Private Sub StopToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopToolStripMenuItem.Click
        StopConvert()
    End Sub

    Private Sub RemoveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveToolStripMenuItem.Click
        Remove()
    End Sub

    Private Sub ClearToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearToolStripMenuItem.Click
        Clear()
    End Sub
    Private Sub AddFilesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddFilesToolStripMenuItem.Click
        Add()
    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Add()
    End Sub

    Private Sub RemoveToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Remove()
    End Sub

    Private Sub ClearToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Clear()
    End Sub

    Private Sub TrimToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Trim()
    End Sub

    Private Sub CropToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Crop()
    End Sub

    Private Sub StartToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        StopConvert()
    End Sub

    Private Sub StopToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        StopConvert()
    End Sub

    Private Sub PlayToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Play(False)
    End Sub

    Private Sub EnterLicenseCodeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnterLicenseCodeToolStripMenuItem.Click
        frmReg.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click
        openWebsite(AppWebsite)
    End Sub

    Private Sub SupportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SupportToolStripMenuItem.Click
        openWebsite(WebSupport)
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        frmAbout.ShowDialog()
    End Sub

    Private Sub PreferencesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreferencesToolStripMenuItem.Click
        frmOption.ShowDialog()
    End Sub

    Private Sub SettingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With frmConvertSetting
            .Preset_SelectIndex = MyProfileShow1.Index
            .ShowDialog()
        End With
    End Sub

    Private Sub PictureBox_Started_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox_Started.DoubleClick
        Add()
    End Sub

    ''' <summary>
    ''' Seeks only when the drag ends, to the track bar's value at that moment.
    ''' </summary>
    Private Sub MacTrackBar1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MacTrackBar1.MouseUp
        VideoPlayer_Main.videoDrag(MacTrackBar1.Value)

    End Sub
    ''' <summary>
    ''' Advances the track bar one step per event; its maximum was set from the duration in Play.
    ''' </summary>
    Private Sub VideoPlayer_Main_showPosition(ByVal sender As Object, ByVal e As System.EventArgs) Handles VideoPlayer_Main.showPosition
        MacTrackBar1.Value += 1
    End Sub
    ''' <summary>
    ''' Stops the embedded preview before passing the file path and duration to the full-screen
    ''' form. For Flash files the preview stops but no window opens.
    ''' </summary>
    Private Sub btnFull_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFull.Click
        Dim ID As Integer = Convert.ToInt16(ListView_Convert.Items(SelectedItemIndex).Tag)

        VideoPlayer_Main.Stop_Video(True)
        picAD.Visible = True
        MacTrackBar1.Value = 0
        If myConvertParm(ID).Video_FullNameInput.ToLower.EndsWith("swf") Then
            Exit Sub
        End If

        With frmFullVideo
            .fullVideoUrl = myConvertParm(ID).Video_FullNameInput
            .VideoLength = myConvertParm(ID).Video_PlayTime_Sec
            .ShowDialog()
        End With
    End Sub
    Private Sub ListView_Convert_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView_Convert.KeyDown
        ' The Delete key follows the same confirmation path as the remove button.
        If e.KeyCode = Keys.Delete Then Remove()


    End Sub

    ''' <summary>
    ''' If the source file still exists, Explorer is started with /select so the file is
    ''' highlighted, in a normal focused window without waiting. Otherwise only the parent folder is
    ''' opened. The path is quoted so spaces survive.
    ''' </summary>
    Private Sub btnOpenFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenFolder.Click

        Dim ID As Integer = Convert.ToInt16(ListView_Convert.Items(SelectedItemIndex).Tag)
        Dim fileName As String = myConvertParm(ID).Video_FullNameInput
        Dim ChoosePath As String
        ChoosePath = "explorer /select," & """" & fileName & """"
        If System.IO.File.Exists(fileName) Then
            Try
                Shell(ChoosePath, 1, False, -1)
            Catch ex As Exception

            End Try

        Else
            OpenFolder(System.IO.Directory.GetParent(fileName).ToString)
        End If
    End Sub
    Private Sub btnOpenFolder_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnOpenFolder.MouseDown
        btnOpenFolder.Image = My.Resources.floder3
    End Sub
    Private Sub btnOpenFolder_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOpenFolder.MouseEnter

        btnOpenFolder.Image = My.Resources.floder2

    End Sub
    Private Sub btnOpenFolder_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOpenFolder.MouseLeave

        btnOpenFolder.Image = My.Resources.floder1

    End Sub
    Private Sub btnOpenFolder_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnOpenFolder.MouseUp
        btnOpenFolder.Image = My.Resources.floder1

    End Sub
    ''' <summary>
    ''' Both profile panels are shown or hidden together, based on whether MyProfile1 is visible.
    ''' </summary>
    Public Sub HideShowProfile()
        With Me
            If Not .MyProfile1.Visible Then
                .MyProfile1.Visible = True
                .MyProfileRight1.Visible = True
            Else
                .MyProfile1.Visible = False
                .MyProfileRight1.Visible = False
            End If
        End With
    End Sub

    Public Sub HideProfile()
        With Me
            .MyProfile1.Visible = False
            .MyProfileRight1.Visible = False
        End With

    End Sub
    Private Sub MyProfileShow1_myClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyProfileShow1.myClick
        HideShowProfile()
    End Sub

    ''' <summary>
    ''' Clicks on the background areas, the list or the form close the profile panels.
    ''' </summary>
    Private Sub picAD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox_Started.Click, picAD.Click, ListView_Convert.Click, Me.Click
        HideProfile()
    End Sub

    ''' <summary>
    ''' Delegate that lets the update thread run _CheckUpdateComplete on the UI thread through
    ''' Invoke.
    ''' </summary>
    Private Delegate Sub DelegateCheckComplete()
    Private CheckUpdateComplete As New DelegateCheckComplete(AddressOf _CheckUpdateComplete)

    '更新部分
    Public Sub CheckedUpdate()
        ' Runs on the thread started in Load. The update XML is loaded from WebUpdateAddress with
        ' no XmlResolver, so external resources it references are not fetched. Any failure,
        ' including a missing element that makes .Item return Nothing, ends in the Catch with
        ' DetectedNewVersion False.
        Try
            Dim doc As New XmlDocument
            doc.XmlResolver = Nothing
            doc.Load(WebUpdateAddress)
            Dim root As XmlNode = doc.SelectSingleNode("Zenvitor")
            With root
                ' The root element must have the name given to SelectSingleNode and hold AppID,
                ' AppUsers and AppDebug children.
                Dim getAppID As String = .Item("AppID").InnerText.Trim
                Dim getAppUsers As String = .Item("AppUsers").InnerText.Trim
                ' AppDebug must parse with CBool, or the whole check falls into the Catch.
                Debug = CBool(.Item("AppDebug").InnerText.Trim)
                ' AppUsers is a comma-separated list. A registered copy whose 用户的邮件 equals one
                ' entry exactly runs 清除注册信息.
                DenyUsers = getAppUsers.Split(","c)
                If 软件是否注册 AndAlso DenyUsers IsNot Nothing Then
                    For Each user As String In DenyUsers
                        If 用户的邮件 = user Then
                            清除注册信息()
                            Exit For
                        End If
                    Next
                End If

                ' The remote debug flag is written to the INI file on every successful check.
                ini.WriteINI("Main", "AppDebug", CStr(Debug), Config_FileName)
                ' AppID is compared as a number. Only a strictly larger remote value saves the
                ' document to Update_FileName and prompts through Invoke, which blocks this thread
                ' until the UI call returns.
                If CDbl(getAppID) > AppID Then
                    doc.Save(Update_FileName)
                    DetectedNewVersion = True
                    Me.Invoke(CheckUpdateComplete)
                Else
                    DetectedNewVersion = False
                End If
            End With
        Catch exx As Exception
            DetectedNewVersion = False
        End Try
    End Sub
    ''' <summary>
    ''' If the user accepts, the updater is started and End exits at once. With .NET detected, the
    ''' updater executable runs directly. Otherwise the application's own executable (its name with
    ''' spaces removed) runs with the updater's name as its argument.
    ''' </summary>
    Public Sub _CheckUpdateComplete()
        If DetectedNewVersion Then
            Beep()
            ' Pop-up window
            If MsgBox("A new version of " & AppName & " is available." & vbCrLf & "Do you want to upgrade now?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Notice") = MsgBoxResult.Yes Then
                Dim p As New Process
                If InstalledDotNet() Then
                    p.StartInfo.FileName = "ZenvitorUpdate.exe"
                Else
                    p.StartInfo.FileName = AppName.Replace(" ", "") & ".exe"
                    p.StartInfo.Arguments = "ZenvitorUpdate.exe"
                End If

                p.Start()
                End
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True when any of the three framework setup keys (v2.0.50727, v3.0, v3.5) exists
    ''' under HKEY_LOCAL_MACHINE. tKey is reused for the v3.5 lookup.
    ''' </summary>
    Private Function InstalledDotNet() As Boolean
        Dim v20Key, v30Key, tKey As RegistryKey
        tKey = Registry.LocalMachine
        v20Key = tKey.OpenSubKey("SOFTWARE\Microsoft\NET Framework Setup\NDP\v2.0.50727", False)
        v30Key = tKey.OpenSubKey("SOFTWARE\Microsoft\NET Framework Setup\NDP\v3.0", False)
        tKey = tKey.OpenSubKey("SOFTWARE\Microsoft\NET Framework Setup\NDP\v3.5", False)
        If v20Key Is Nothing And v30Key Is Nothing And tKey Is Nothing Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' In this class only StopPlay is ever assigned, while the play-button handlers test for
    ''' Playing.
    ''' </summary>
    Private Enum PlayStatus
        StopPlay
        PausePlay
        Playing
    End Enum
End Class
