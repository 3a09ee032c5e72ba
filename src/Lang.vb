Imports System.Xml
Imports System.IO
Imports System.Reflection

''' <summary>
''' Holds every interface string. The English defaults apply until ReadLanguage runs. After that,
''' each field keeps the last language loaded.
''' </summary>
Module Lang
    ''' <summary>
    ''' ReadLanguage builds the resource name from these entries, so each one needs an embedded
    ''' "VideoConvert.&lt;name&gt;.xml" file.
    ''' </summary>
    Public Languages() As String = {"English", "French", "German", "Italian"}

    ''' <summary>
    ''' Default captions for the three toolbar buttons on frmMain. ReadLanguage overwrites them from
    ''' the toolAdd, toolTrim and toolCrop attributes of the ToolBar section, and then lays out the
    ''' toolbar spacing from the button widths.
    ''' </summary>
    Public toolAdd As String = "Add"
    Public toolTrim As String = "Trim"
    Public toolCrop As String = "Crop"


    ''' <summary>
    ''' Filled from the MainMenu section. menuOptions is used on frmMain's Options menu item and
    ''' also as both window title and Label1 heading of frmOption.
    ''' </summary>
    Public menuOptions As String = "Options"
    Public menuLanguage As String = "Language"
    Public menuPreferences As String = "Preferences"
    Public menuHelp As String = "Help"
    Public menuLicense As String = "Enter License Code..."
    Public menuHomepage As String = "Home Page"
    Public menuSupport As String = "Support"
    Public menuAbout As String = "About"

    ''' <summary>
    ''' Column header texts for ListView_Convert, filled from the Listview section. Attributes are
    ''' looked up by name, so their order inside the XML element does not matter. ReadLanguage
    ''' assigns listStartTime last even though it is declared fifth.
    ''' </summary>
    Public listStatus As String = "Status"
    Public listSource As String = "Source"
    Public listSize As String = "Size"
    Public listDuration As String = "Duration"
    Public listStartTime As String = "Start Time"
    Public listTrimmedLength As String = "Trimmed Length"
    Public listOutput As String = "Output File"

    ''' <summary>
    ''' Context menu texts, filled from the ListviewMenu section. ReadLanguage puts lmProperties on
    ''' no menu item. It becomes the window title and Label18 heading of frmProperties instead.
    ''' </summary>
    Public lmAddfiles As String = "Add files..."
    Public lmStart As String = "Start Convert"
    Public lmStop As String = "Stop Convert"
    Public lmPlay As String = "Play"
    Public lmTrim As String = "Trim..."
    Public lmCrop As String = "Crop..."
    Public lmRemove As String = "Remove Selected"
    Public lmClear As String = "Clear All"
    Public lmRename As String = "Rename..."
    Public lmProperties As String = "Properties"

    ''' <summary>
    ''' Button captions from the Button section, shared across forms. btnOK and btnCancel title the
    ''' matching buttons on several dialogs, so one translated value changes all of them at once.
    ''' </summary>
    Public btnDelete As String = "Delete"
    Public btnClear As String = "Clear"
    Public btnSetting As String = "Setting"
    Public btnOpen As String = "Open"
    Public btnReset As String = "Reset"
    Public btnOK As String = "OK"
    Public btnCancel As String = "Cancel"
    Public btnRegister As String = "Register"
    Public btnOrder As String = "Order Now"
    Public btnLater As String = "Later"
    Public btnYes As String = "Yes"
    Public btnNo As String = "No"
    Public btnDefault As String = "Default"
    ''' <summary>
    ''' ReadLanguage does not use these two as button titles. One of them becomes the text of
    ''' frmMain's lblStartStop, picked by isConverting at the moment the language is loaded.
    ''' </summary>
    Public btnStop As String = "Stop"
    Public btnStart As String = "Convert"

    ''' <summary>
    ''' Texts for frmCrop, filled from the Crop section. pTop, pRight, pBottom and pLeft each go to
    ''' their own label, and cropText serves as both the window title and the Label6 heading.
    ''' </summary>
    Public cropText As String = "Video Crop"
    Public pPosition As String = "Crop Position"
    Public pTop As String = "Top"
    Public pLeft As String = "Left"
    Public pRight As String = "Right"
    Public pBottom As String = "Bottom"
    Public cropStyle As String = "Style"
    Public cropLineColor As String = "Line Color:"
    Public cropErrorInfo As String = "Sorry, the video Cropping is incorrect, please reset!"
    Public cropDesc As String = "Note: Crop by draging lines around the movie video or setting crop values on the right"

    ''' <summary>
    ''' Texts for frmTrim, filled from the Trim section. trimError1 to trimError5 are loaded from
    ''' the same section and kept in these fields. ReadLanguage does not place them on the form.
    ''' </summary>
    Public trimText As String = "Video Trim"
    Public trimStartTime As String = "Set Start Time:"
    Public trimEndTime As String = "Set End Time:"
    Public trimDesc As String = "Note: Set start time and end time in the set time box or directly drag the time bar"
    Public trimError1 As String = "Start Time Error"
    Public trimError2 As String = "End Time Error"
    Public trimError3 As String = "Error: The start time has exceeded the video length"
    Public trimError4 As String = "Error: The end time has exceeded the video length"
    Public trimError5 As String = "Error: The start time has exceeded the end time"

    ''' <summary>
    ''' Filled from the ConvertSetting section and shared by frmConvertSetting and frmProperties.
    ''' lblEncoder labels two controls on each form. lblBitRate labels one on frmConvertSetting and
    ''' two on frmProperties.
    ''' </summary>
    Public convertSettingText As String = "Advanced Setting"
    Public lblResolution As String = "Resolution:"
    Public lblFrameRate As String = "Frame Rate(fps):"
    Public lblBitRate As String = "Bit Rate(kbps):"
    Public lblEncoder As String = "Encoder:"
    Public lblWidth As String = "Width:"
    Public lblHeight As String = "Height:"
    Public lblAspect As String = "Aspect:"
    Public lblSampleRate As String = "Sample Rate(Hz):"
    Public lblChannel As String = "Channel:"
    Public chkNoVideo As String = "Disable Video"
    Public chkNoAudio As String = "Disable Audio"
    Public lblVideoQuality As String = "Video Quality:"

    ''' <summary>
    ''' These two are read from the ConvertSetting section, not from a section of their own, and
    ''' become the captions of GroupBox2 and GroupBox3 on frmProperties.
    ''' </summary>
    Public lblVideo As String = "Video"
    Public lblAudio As String = "Audio"


    ''' <summary>
    ''' Texts for frmReg, filled from the Reg section. Each attribute key is spelled exactly like
    ''' its field name, so a language file must use these same spellings.
    ''' </summary>
    Public lblregText As String = "Register"
    Public lblNote As String = "Note:E-mail address is case-sensitive."
    Public lblEmal As String = "1. E-mail Address:"
    Public lblCode As String = "2. Registration Code:"
    Public lblDesc As String = "Registration can enable you to use full function of the software and keep you informed about upgrades, new information of our products."
    Public lblTechnical As String = "Technical support:"
    Public lblChangeLicense As String = "Change License"
    Public lblRegistredFor As String = "Registred for"
    Public lblRegistred As String = "Registered"
    Public lblUnregistered As String = "Unregistered"
    Public lblRegInfo1 As String = "Invalid Email address! Please make sure you enter a correct E-mail address."
    Public lblRegInfo2 As String = "Invalid registeration code!"
    Public lblRegInfo3 As String = "License Type:"
    Public lblRegInfo4 As String = "Thank you for registration"


    ''' <summary>
    ''' Filled from the Message section. msgProfile is also reused as Label1 on frmConvertSetting.
    ''' msgReady is written to frmMain's lblConvert_Output on every language load.
    ''' </summary>
    Public msgProfile As String = "Profile:"
    Public msgDestination As String = "Output Path:"
    ''' <summary>
    ''' The default ends in a space. A loaded value passes through Trim, which strips trailing
    ''' spaces as well, so a translated value cannot keep one.
    ''' </summary>
    Public InfoMessage_frmMain_TaskCount As String = "Jobs: "
    Public msgReady As String = "Ready"
    Public msgOpenVideoFiles As String = "Open Video Files"

    Public ErrorMessage_frmMain_Init As String = "Initialization Failed, Re-installing the program may fix this problem."
    Public ErrorMessage_frmMain_OpenFolder As String = "The folder you selected does not exist,please specify a different folder."
    Public ErrorMessage_frmMain_AddFiles As String = "The file is incorrect and could not be loaded!"
    Public InfoMessage_frmMain_Remove As String = "Are you sure to delete the file?"
    Public InfoMessage_frmMain_Clear As String = "Are you sure to clean all the task?"
    Public InfoMessage_frmMain_ConvertMax As String = "Out of maximum conversion process, please restart the program!"
    Public ErrorMessage_frmMain_CreateDirectory As String = "Failed to creat new folder."
    Public InfoMessage_frmMain_ConvertStop As String = "Are you sure you want to stop it now"
    Public msg8 As String = "Confirmation"
    ''' <summary>
    ''' Caption of CheckBox_notaskme on frmConfirmationYesNo.
    ''' </summary>
    Public msg9 As String = "Dont't ask me again."
    Public msg10 As String = "Trial copy reminder"
    Public msg11 As String = "Output video will be limited to 30% with trial version"
    ''' <summary>
    ''' Translations mark line breaks with "#". They are turned into vbCrLf when the note dialog is
    ''' filled.
    ''' </summary>
    Public msg12 As String = "1. Get Registration Key immediately, key code sends by email automatically.#" & _
        "2. Remove all limitations of trial version, No time limit, No notice Pop up, full length video conversion.#" & _
        "3. Free lifetime and priority email support.#" & _
        "4. 30-day money back guarantee."

    ''' <summary>
    ''' Used as both the title and Label1 of frmRename. msg14 and msg39 are read from the same
    ''' Message section under their own key names.
    ''' </summary>
    Public msg13 As String = "Rename Output File"
    Public msg14 As String = "The file is incorrect but the program will try to convert"
    Public msg39 As String = "The directory you selected is read-only, please try others."

    ''' <summary>
    ''' Filled from the Setting section and shown on frmOption. settingInfo1 goes to Label7.
    ''' settingInfo2, settingInfo3, settingInfo4 and settingInfo5 caption the delete-confirm,
    ''' open-when-complete, AMV and stop-confirm check boxes in that order.
    ''' </summary>
    Public settingInfo1 As String = "Destination:"
    Public settingInfo2 As String = "Confirm before removing convert tasks"
    Public settingInfo3 As String = "Open folder when convert complete"
    Public settingInfo4 As String = "AMV Compatibility Mode"
    Public settingInfo5 As String = "Confirm before stop convert"

    ''' <summary>
    ''' Loads one embedded language file and then retitles every window. Every section and attribute
    ''' read below is required. A missing section leaves mainNode as Nothing, and a missing
    ''' attribute leaves Attributes(...) as Nothing. Either one throws, and the fields read before
    ''' that point keep the new language while later ones keep the old text.
    ''' </summary>
    Public Sub ReadLanguage(ByVal LanguageName As String)
        ' The whole file is parsed into this document first, and every field below is read from
        ' it, so the resource is opened once per call.
        Dim doc As XmlDocument
        doc = New XmlDocument
        Dim mainNode As XmlNode

        ' An unknown name gives no resource stream, so Load fails before any field changes.
        Dim stream As Stream = Assembly.GetExecutingAssembly.GetManifestResourceStream("VideoConvert." & LanguageName & ".xml")


        ' XmlDocument.Load reads the entire stream into memory, so the stream can be closed right
        ' after and every later SelectSingleNode works on the in-memory tree. Malformed XML throws
        ' here, before any field is touched.
        doc.Load(stream)
        stream.Close()

        ' Translate MainWin
        mainNode = doc.DocumentElement.SelectSingleNode("ToolBar")
        ' Trim drops any padding around the values in the XML.
        toolAdd = mainNode.Attributes("toolAdd").Value.Trim()
        toolTrim = mainNode.Attributes("toolTrim").Value.Trim()
        toolCrop = mainNode.Attributes("toolCrop").Value.Trim()

        ' SelectSingleNode with a bare element name matches child elements of the root with that
        ' name and returns the first in document order. If a section appears twice, only its first
        ' copy is read.
        mainNode = doc.DocumentElement.SelectSingleNode("MainMenu")
        menuOptions = mainNode.Attributes("menuOptions").Value.Trim()
        menuLanguage = mainNode.Attributes("menuLanguage").Value.Trim()
        menuPreferences = mainNode.Attributes("menuPreferences").Value.Trim()
        menuHelp = mainNode.Attributes("menuHelp").Value.Trim()
        menuLicense = mainNode.Attributes("menuLicense").Value.Trim()
        menuHomepage = mainNode.Attributes("menuHomepage").Value.Trim()
        menuSupport = mainNode.Attributes("menuSupport").Value.Trim()
        menuAbout = mainNode.Attributes("menuAbout").Value.Trim()

        ' Attributes the code never asks for are ignored, so a language file may carry extra keys
        ' without effect.
        mainNode = doc.DocumentElement.SelectSingleNode("Listview")
        listStatus = mainNode.Attributes("listStatus").Value.Trim()
        listSource = mainNode.Attributes("listSource").Value.Trim()
        listSize = mainNode.Attributes("listSize").Value.Trim()
        listDuration = mainNode.Attributes("listDuration").Value.Trim()
        listTrimmedLength = mainNode.Attributes("listTrimmedLength").Value.Trim()
        listOutput = mainNode.Attributes("listOutput").Value.Trim()
        listStartTime = mainNode.Attributes("listStartTime").Value.Trim()


        mainNode = doc.DocumentElement.SelectSingleNode("ListviewMenu")
        lmAddfiles = mainNode.Attributes("lmAddfiles").Value.Trim()
        lmStart = mainNode.Attributes("lmStart").Value.Trim()
        lmStop = mainNode.Attributes("lmStop").Value.Trim()
        lmPlay = mainNode.Attributes("lmPlay").Value.Trim()
        lmTrim = mainNode.Attributes("lmTrim").Value.Trim()
        lmCrop = mainNode.Attributes("lmCrop").Value.Trim()
        lmRemove = mainNode.Attributes("lmRemove").Value.Trim()
        lmClear = mainNode.Attributes("lmClear").Value.Trim()
        lmRename = mainNode.Attributes("lmRename").Value.Trim()
        lmProperties = mainNode.Attributes("lmProperties").Value.Trim()

        mainNode = doc.DocumentElement.SelectSingleNode("Button")
        ' Example: btnDelete written as "  Delete " in the file stores "Delete". A value of only
        ' spaces becomes an empty caption rather than an error.
        btnDelete = mainNode.Attributes("btnDelete").Value.Trim()
        btnClear = mainNode.Attributes("btnClear").Value.Trim()
        btnSetting = mainNode.Attributes("btnSetting").Value.Trim()
        btnOpen = mainNode.Attributes("btnOpen").Value.Trim()
        btnReset = mainNode.Attributes("btnReset").Value.Trim()
        btnOK = mainNode.Attributes("btnOK").Value.Trim()
        btnCancel = mainNode.Attributes("btnCancel").Value.Trim()
        btnRegister = mainNode.Attributes("btnRegister").Value.Trim()
        btnOrder = mainNode.Attributes("btnOrder").Value.Trim()
        btnLater = mainNode.Attributes("btnLater").Value.Trim()
        btnYes = mainNode.Attributes("btnYes").Value.Trim()
        btnNo = mainNode.Attributes("btnNo").Value.Trim()
        btnDefault = mainNode.Attributes("btnDefault").Value.Trim()
        btnStop = mainNode.Attributes("btnStop").Value.Trim()
        btnStart = mainNode.Attributes("btnStart").Value.Trim()

        mainNode = doc.DocumentElement.SelectSingleNode("Reg")
        lblregText = mainNode.Attributes("lblregText").Value.Trim()
        lblNote = mainNode.Attributes("lblNote").Value.Trim()
        lblEmal = mainNode.Attributes("lblEmal").Value.Trim()
        lblCode = mainNode.Attributes("lblCode").Value.Trim()
        lblDesc = mainNode.Attributes("lblDesc").Value.Trim()
        lblTechnical = mainNode.Attributes("lblTechnical").Value.Trim()
        lblChangeLicense = mainNode.Attributes("lblChangeLicense").Value.Trim()
        lblRegistredFor = mainNode.Attributes("lblRegistredFor").Value.Trim()
        lblRegistred = mainNode.Attributes("lblRegistred").Value.Trim()
        lblUnregistered = mainNode.Attributes("lblUnregistered").Value.Trim()
        lblRegInfo1 = mainNode.Attributes("lblRegInfo1").Value.Trim()
        lblRegInfo2 = mainNode.Attributes("lblRegInfo2").Value.Trim()
        lblRegInfo3 = mainNode.Attributes("lblRegInfo3").Value.Trim()
        lblRegInfo4 = mainNode.Attributes("lblRegInfo4").Value.Trim()


        mainNode = doc.DocumentElement.SelectSingleNode("ConvertSetting")
        convertSettingText = mainNode.Attributes("convertSettingText").Value.Trim()
        lblResolution = mainNode.Attributes("lblResolution").Value.Trim()
        lblFrameRate = mainNode.Attributes("lblFrameRate").Value.Trim()
        lblBitRate = mainNode.Attributes("lblBitRate").Value.Trim()
        lblEncoder = mainNode.Attributes("lblEncoder").Value.Trim()
        lblWidth = mainNode.Attributes("lblWidth").Value.Trim()
        lblHeight = mainNode.Attributes("lblHeight").Value.Trim()
        lblAspect = mainNode.Attributes("lblAspect").Value.Trim()
        lblSampleRate = mainNode.Attributes("lblSampleRate").Value.Trim()
        lblChannel = mainNode.Attributes("lblChannel").Value.Trim()
        lblVideoQuality = mainNode.Attributes("lblVideoQuality").Value.Trim()
        chkNoVideo = mainNode.Attributes("chkNoVideo").Value.Trim()
        chkNoAudio = mainNode.Attributes("chkNoAudio").Value.Trim()
        lblVideo = mainNode.Attributes("lblVideo").Value.Trim()
        lblAudio = mainNode.Attributes("lblAudio").Value.Trim()

        mainNode = doc.DocumentElement.SelectSingleNode("Crop")
        cropText = mainNode.Attributes("cropText").Value.Trim()
        pPosition = mainNode.Attributes("pPosition").Value.Trim()
        pTop = mainNode.Attributes("pTop").Value.Trim()
        pLeft = mainNode.Attributes("pLeft").Value.Trim()
        pRight = mainNode.Attributes("pRight").Value.Trim()
        pBottom = mainNode.Attributes("pBottom").Value.Trim()
        cropStyle = mainNode.Attributes("cropStyle").Value.Trim()
        cropLineColor = mainNode.Attributes("cropLineColor").Value.Trim()
        cropErrorInfo = mainNode.Attributes("cropErrorInfo").Value.Trim()
        cropDesc = mainNode.Attributes("cropDesc").Value.Trim()

        mainNode = doc.DocumentElement.SelectSingleNode("Trim")
        trimText = mainNode.Attributes("trimText").Value.Trim()
        trimStartTime = mainNode.Attributes("trimStartTime").Value.Trim()
        trimEndTime = mainNode.Attributes("trimEndTime").Value.Trim()
        trimDesc = mainNode.Attributes("trimDesc").Value.Trim()
        trimError1 = mainNode.Attributes("trimError1").Value.Trim()
        trimError2 = mainNode.Attributes("trimError2").Value.Trim()
        trimError3 = mainNode.Attributes("trimError3").Value.Trim()
        trimError4 = mainNode.Attributes("trimError4").Value.Trim()
        trimError5 = mainNode.Attributes("trimError5").Value.Trim()

        mainNode = doc.DocumentElement.SelectSingleNode("Message")
        msgProfile = mainNode.Attributes("msgProfile").Value.Trim()
        msgDestination = mainNode.Attributes("msgDestination").Value.Trim()
        ' The attribute name differs from the field name. It is read from "msgJobs".
        InfoMessage_frmMain_TaskCount = mainNode.Attributes("msgJobs").Value.Trim()
        msgReady = mainNode.Attributes("msgReady").Value.Trim()
        msgOpenVideoFiles = mainNode.Attributes("msgOpenVideoFiles").Value.Trim()

        ' The file's numbered keys do not line up with the field names. msg1 to msg5 fill these
        ' five fields in order, and msg6 and msg7 fill the two fields after ConvertMax.
        ErrorMessage_frmMain_Init = mainNode.Attributes("msg1").Value.Trim()
        ErrorMessage_frmMain_OpenFolder = mainNode.Attributes("msg2").Value.Trim()
        ErrorMessage_frmMain_AddFiles = mainNode.Attributes("msg3").Value.Trim()
        InfoMessage_frmMain_Remove = mainNode.Attributes("msg4").Value.Trim()
        InfoMessage_frmMain_Clear = mainNode.Attributes("msg5").Value.Trim()
        ' This one is not read from the file, so it stays English in every language.
        InfoMessage_frmMain_ConvertMax = "Out of maximum conversion process, please restart the program!"
        ErrorMessage_frmMain_CreateDirectory = mainNode.Attributes("msg6").Value.Trim()
        InfoMessage_frmMain_ConvertStop = mainNode.Attributes("msg7").Value.Trim()
        msg8 = mainNode.Attributes("msg8").Value.Trim()
        msg9 = mainNode.Attributes("msg9").Value.Trim()
        msg10 = mainNode.Attributes("msg10").Value.Trim()
        msg11 = mainNode.Attributes("msg11").Value.Trim()
        ' Trim only removes whitespace at the two ends, so the "#" markers inside msg12 survive
        ' here until the note dialog converts them.
        msg12 = mainNode.Attributes("msg12").Value.Trim()
        msg13 = mainNode.Attributes("msg13").Value.Trim()
        msg14 = mainNode.Attributes("msg14").Value.Trim()
        ' The keys msg15 to msg38 are not read at all. This field needs an attribute named msg39
        ' itself.
        msg39 = mainNode.Attributes("msg39").Value.Trim()

        mainNode = doc.DocumentElement.SelectSingleNode("Setting")
        settingInfo1 = mainNode.Attributes("settingInfo1").Value.Trim()
        settingInfo2 = mainNode.Attributes("settingInfo2").Value.Trim()
        settingInfo3 = mainNode.Attributes("settingInfo3").Value.Trim()
        settingInfo4 = mainNode.Attributes("settingInfo4").Value.Trim()
        settingInfo5 = mainNode.Attributes("settingInfo5").Value.Trim()

        ' Gap in pixels between right-aligned dialog buttons, and after the last one.
        Dim leftmargin As Integer = 5

        'Main
        With frmMain
            ' Layout is suspended so the form lays out once, after all the new text and positions
            ' are in place.
            .SuspendLayout()

            .btnToolAdd.Title = toolAdd
            .btnToolTrim.Title = toolTrim
            .btnToolCrop.Title = toolCrop

            ' The positions below depend on the button widths, so they are worked out after the
            ' new titles are assigned. Example: btnToolAdd at Left 10 with Width 60 puts
            ' PictureBoxAdd at 85 and btnToolTrim at 100.
            Dim dl As Integer = 15
            .PictureBoxAdd.Left = .btnToolAdd.Left + .btnToolAdd.Width + dl
            ' Each following button starts dl pixels past the Left of the picture box before it,
            ' not past that box's right edge. Each picture box starts dl pixels past the right
            ' edge of the button before it.
            .btnToolTrim.Left = .PictureBoxAdd.Left + dl
            .PictureBoxTrim.Left = .btnToolTrim.Left + .btnToolTrim.Width + dl
            .btnToolCrop.Left = .PictureBoxTrim.Left + dl
            .PictureBoxCrop.Left = .btnToolCrop.Left + .btnToolCrop.Width + dl

            ' Only columns 1 to 7 are retitled, and column 0 keeps its designer text. Each header
            ' gets one leading space back after the Trim.
            With .ListView_Convert
                ' The Position_Convert_ names are column indexes into ListView_Convert. An index
                ' outside the column collection throws here, part way through retitling frmMain.
                .Columns(Position_Convert_Status).Text = " " & listStatus
                .Columns(Position_Convert_FileName).Text = " " & listSource
                .Columns(Position_Convert_Size).Text = " " & listSize
                .Columns(Position_Convert_Duration).Text = " " & listDuration
                .Columns(Position_Convert_StartTime).Text = " " & listStartTime
                .Columns(Position_Convert_TrimmedLength).Text = " " & listTrimmedLength
                .Columns(Position_Convert_OutputFile).Text = " " & listOutput
            End With

            ' Both titles are set before the widths are compared below, so the shared width is
            ' based on the translated text.
            .btnSetting.Title = btnSetting
            .btnOpen.Title = btnOpen

            ' Both buttons take the wider of the two widths, so 70 and 90 become 90 and 90.
            If .btnSetting.Width > .btnOpen.Width Then
                .btnOpen.Width = .btnSetting.Width
            Else
                .btnSetting.Width = .btnOpen.Width
            End If

            ' These two labels just take the new text. ReadLanguage moves nothing to fit it.
            .lblProfile.Text = msgProfile
            .lblDestination.Text = msgDestination

            .OptionsToolStripMenuItem.Text = menuOptions
            .LanguageToolStripMenuItem.Text = menuLanguage
            .PreferencesToolStripMenuItem.Text = menuPreferences
            .HelpToolStripMenuItem.Text = menuHelp

            .EnterLicenseCodeToolStripMenuItem.Text = menuLicense
            ' ToolStripMenuItem6 is the item that receives the home page text.
            .ToolStripMenuItem6.Text = menuHomepage
            .SupportToolStripMenuItem.Text = menuSupport

            .AboutToolStripMenuItem.Text = menuAbout

            ' The status label is reset to msgReady without looking at isConverting. RefreshJobs
            ' runs after all Message fields already hold the new language.
            .lblConvert_Output.Text = msgReady
            .RefreshJobs()

            .btnDelete.Title = btnDelete
            .btnClear.Title = btnClear

            ' The caption follows the current state, so switching language during a conversion
            ' still shows the matching action.
            If .isConverting = False Then
                .lblStartStop.Text = btnStart
            Else
                .lblStartStop.Text = btnStop
            End If
            

            .AddFilesToolStripMenuItem.Text = lmAddfiles
            .StartToolStripMenuItem.Text = lmStart
            .StopToolStripMenuItem.Text = lmStop
            .PlayToolStripMenuItem.Text = lmPlay
            .TrimToolStripMenuItem.Text = lmTrim
            .CropToolStripMenuItem.Text = lmCrop
            .RemoveToolStripMenuItem.Text = lmRemove
            .ClearToolStripMenuItem.Text = lmClear
            .ToolStripMenuItem_Rename.Text = lmRename

            ' Only frmMain is wrapped in SuspendLayout and ResumeLayout. The dialogs below are
            ' updated control by control without it.
            .ResumeLayout()
        End With


        'frmConfirmation
        With (frmConfirmationOKonly)

            ' The confirmation dialogs use msg8 both as the window title and as the heading label.
            .Label6.Text = msg8
            .Text = msg8
            ' This dialog has a single button, so no row layout is computed for it.
            .btnOK.Title = btnOK

        End With

        ' Naming a form by its class uses the Visual Basic default instance. This block and every
        ' later one create that form on first use and update only that instance.
        With (frmConfirmationYesNo)

            .Text = msg8
            .Label6.Text = msg8
            ' The Yes and No buttons keep their designer positions, because no width arithmetic is
            ' done for this form.
            .CheckBox_notaskme.Text = msg9
            .btnYes.Title = btnYes
            .btnNo.Title = btnNo

        End With

        'Note
        With (frmConvertNote)

            ' msg10 is both the Label3 heading and the window title of the note dialog, and msg11
            ' goes to Label1.
            .Label3.Text = msg10
            .Text = msg10
            .Label1.Text = msg11
            ' This turns the "#" markers in msg12 into real line breaks.
            .Label2.Text = msg12.Replace("#", vbCrLf)
            Dim width1 As Integer
            ' The three titles are set before width1 is computed, because the row layout reads
            ' each button's resulting Width.
            .btnRegister.Title = btnRegister
            .btnLater.Title = btnLater
            .btnBuy.Title = btnOrder

            ' Right-aligns the row as Register, Buy, Later. Example: three 80-pixel buttons give
            ' width1 = 255. On a 500-pixel form they start at 245, 330 and 415, which leaves 5
            ' pixels at the right edge.
            width1 = .btnRegister.Width + .btnLater.Width + .btnBuy.Width + leftmargin * 3
            .btnRegister.Left = .Width - width1
            .btnBuy.Left = .btnRegister.Left + .btnRegister.Width + leftmargin
            .btnLater.Left = .btnBuy.Left + .btnBuy.Width + leftmargin
        End With

        'Setting
        With frmConvertSetting
            ' OK, Cancel and Default are titled first, because the row arithmetic at the end of
            ' this block reads their widths.
            .btnOK.Title = btnOK
            .btnCancel.Title = btnCancel
            .btnDefault.Title = btnDefault
            .Text = convertSettingText
            ' convertSettingText serves as both the window title and the Label13 heading.
            .Label13.Text = convertSettingText
            .Label1.Text = msgProfile
            .Label2.Text = lblResolution
            .Label4.Text = lblFrameRate
            .Label3.Text = lblEncoder
            .Label10.Text = lblWidth
            .Label11.Text = lblHeight
            .Label12.Text = lblAspect
            .Label9.Text = lblSampleRate
            .Label7.Text = lblChannel
            .Label8.Text = lblEncoder
            .Label6.Text = lblBitRate
            .CheckBox_Novideo.Text = chkNoVideo
            .CheckBox_Noaudio.Text = chkNoAudio

            ' Same right-aligned layout with the order OK, Default, Cancel.
            Dim width As Integer = .btnOK.Width + .btnCancel.Width + .btnDefault.Width + leftmargin * 3
            .btnOK.Left = .Width - width
            .btnDefault.Left = .btnOK.Left + .btnOK.Width + leftmargin
            .btnCancel.Left = .btnDefault.Left + .btnDefault.Width + leftmargin

        End With

        'crop
        With frmCrop
            .Label6.Text = cropText
            .Text = cropText
            .Label7.Text = cropDesc
            .Label1.Text = pTop
            .Label4.Text = pRight
            .Label3.Text = pBottom
            .Label5.Text = pLeft
            .Label2.Text = cropLineColor


            .btnOK.Title = btnOK
            .btnCancel.Title = btnCancel

            ' Two buttons, so the row needs only two gaps.
            Dim width As Integer = .btnOK.Width + .btnCancel.Width + leftmargin * 2
            ' Example: buttons of 75 and 90 pixels on a 400-pixel form give width 175. OK then
            ' starts at 225 and Cancel at 305, which leaves 5 pixels at the right.
            .btnOK.Left = .Width - width
            .btnCancel.Left = .btnOK.Left + .btnOK.Width + leftmargin

        End With


        'Option
        With frmOption

            ' frmOption only gets texts. Its OK and Cancel buttons are titled but not
            ' repositioned.
            .Text = menuOptions
            .Label1.Text = menuOptions
            .Label7.Text = settingInfo1
            .cbConvertDeleteConfirm.Text = settingInfo2
            .cbConvertStopConfirm.Text = settingInfo5
            .cbConvertOpenwhenComplete.Text = settingInfo3
            .cbAMVCompatibilityMode.Text = settingInfo4

            .btnOK.Title = btnOK
            .btnCancel.Title = btnCancel

        End With


        'Prop
        With frmProperties
            ' No buttons are repositioned on this form. Only texts and the single OK title change.
            .Label18.Text = lmProperties
            .Text = lmProperties
            .GroupBox2.Text = lblVideo
            .GroupBox3.Text = lblAudio
            .Label10.Text = lblEncoder
            .Label9.Text = lblWidth
            .Label8.Text = lblHeight
            .Label7.Text = lblBitRate
            .Label6.Text = lblFrameRate
            .Label11.Text = lblAspect
            .Label17.Text = lblEncoder
            .Label12.Text = lblBitRate
            .Label15.Text = lblChannel
            .Label14.Text = lblSampleRate
            .btnOK.Title = btnOK
        End With


        'Reg
        With frmReg
            ' A Dim inside a With block is scoped to that block, so this width1 is separate from
            ' the one used for frmConvertNote.
            Dim width1 As Integer

            ' lblregText is both the window title and the Label3 heading, and Label7 takes
            ' lblRegInfo4.
            .Text = lblregText
            .Label3.Text = lblregText
            .Label5.Text = lblDesc
            .Label6.Text = lblTechnical
            .Label2.Text = lblNote
            .Label1.Text = lblEmal
            .Label4.Text = lblCode
            .Label7.Text = lblRegInfo4
            .btnOK.Title = btnOK
            .稍后注册.Title = btnLater
            .注册.Title = btnRegister
            .btnBuy.Title = btnOrder

            ' The widths are summed in a different order from the layout, which runs 注册, btnBuy,
            ' 稍后注册. Example: a 400-pixel Panel_未注册 with three 80-pixel buttons gives width1 = 255,
            ' so they start at 145, 230 and 315.
            width1 = .btnBuy.Width + .稍后注册.Width + .注册.Width + leftmargin * 3
            ' This row is right-aligned inside Panel_未注册, not inside the whole form.
            .注册.Left = .Panel_未注册.Width - width1
            .btnBuy.Left = .注册.Left + .注册.Width + leftmargin
            .稍后注册.Left = .btnBuy.Left + .btnBuy.Width + leftmargin

        End With

        'Trim
        With frmTrim
            ' trimText serves as both the window title and the Label6 heading.
            .Text = trimText
            .Label6.Text = trimText
            .Label7.Text = trimDesc
            .Label1.Text = trimStartTime
            .Label2.Text = trimEndTime
            .btnOK.Title = btnOK
            .btnCancel.Title = btnCancel
            .btnReset.Title = btnReset
            ' Only OK and Cancel are moved. btnReset keeps its designer position.
            Dim width As Integer = .btnOK.Width + .btnCancel.Width + leftmargin * 2
            ' Example: on a 450-pixel form with 80-pixel OK and Cancel buttons, width is 170. OK
            ' starts at 280 and Cancel at 365, which leaves 5 pixels at the right.
            .btnOK.Left = .Width - width
            .btnCancel.Left = .btnOK.Left + .btnOK.Width + leftmargin


        End With

        ' frmRename gets a title, one label and two button captions, and its buttons keep their
        ' designer positions. It is the last form this call updates.
        With frmRename
            .Text = msg13
            .Label1.Text = msg13
            .btnOK.Title = btnOK
            .btnCancel.Title = btnCancel
        End With


    End Sub


End Module
