' Shared module state and helpers for the converter UI: application constants, data-file paths,
' configuration fields, dialogs, logging and formatting. Read_Config loads the INI file into the
' Config_ fields and pushes the conversion parameters into mySetting and frmMain.MyProfileShow1.
' Save_Config and Config_Save_Convert write two separate sets of INI keys back. Log writes only
' when Debug is True, and Debug is itself loaded from the INI file. Most helpers catch their own
' exceptions and return "" or False.
Imports System.IO

Module Func
    Public ItemProfileMouseEnter As ItemProfile = Nothing

    '***************** App Infomation ******************
    Public Debug As Boolean = False
    Public AppID As Integer = 1060
    Public AppName As String = "AMV Converter Studio"
    Public AppName_Start As String = System.Windows.Forms.Application.StartupPath & "\AMV Converter Studio.exe"
    Public AppWebsite As String = "http://www.product-home.example"
    Public AppSupportEmail As String = "support@vendor-home.example"
    Public AppCopyright As String = "Copyright 2007-2009"
    Public AppVersion As String = "V1.3.1 (Build 2009.8.24)"
    Public WebSupport As String = "http://www.product-home.example/amv-convert-support"
    Public WebUpdateAddress As String = "http://www.vendor-home.example/support/update/amv-converter-studio.xml"
    Public WebReportAddress As String = "http://www.vendor-home.example/support/report/amv-converter-studio.php"
    Public WebBuy_en As String = "http://www.product-home.example/buy-amv-converter"
    Public WebBuy_fr As String = "http://www.product-home.example/fr/buy-amv-converter"
    Public WebBuy_de As String = "http://www.product-home.example/de/buy-amv-converter"
    Public WebBuy_it As String = "http://www.product-home.example/it/buy-amv-converter"

    '***************** Path ******************
    Public Path_Basic As String = CheckFolderPath(IO.Directory.GetParent(System.Windows.Forms.Application.UserAppDataPath).ToString)
    ''' <summary>
    ''' Path_Basic, on the line above, is the parent of UserAppDataPath, which WinForms builds as
    ''' company\product\version, so these files live in a folder that stays the same across
    ''' versions. Module fields initialise in textual order, so Path_Basic is set before these
    ''' concatenations run.
    ''' </summary>
    Public Path_Log As String = Path_Basic & "log.log"
    Public Config_FileName As String = Path_Basic & "config.ini"
    Public Reg_FileName As String = Path_Basic & "reg"
    Public Update_FileName As String = Path_Basic & "update.xml"

    Public DenyUsers() As String = Nothing

    Public DetectedNewVersion As Boolean = False

    ''' <summary>
    ''' Built with AppName during module initialisation; 上报数据 fills in its e-mail and version before
    ''' each use.
    ''' </summary>
    Public myReport As New Report(AppName)

    ''' <summary>
    ''' Uses the file-dialog filter format: alternating description|pattern pairs, with several
    ''' patterns in one entry separated by semicolons.
    ''' </summary>
    Public filter As String = "All Support Formats|*.mp4;*.m4b;*.m4v;*.mp4v;*.3gp;*.3g2;*.mov;*.qt;*.ogm;*.ogg;*.flv;*.avi;*.mp3;*.wma;*.wav;*.aac;*.m4a;*.m4p;*.mpeg;*.mpg;*.dat;*.wmv;*.asf;*.vob;*.psp;*.vcd;*.mkv;*.swf;*.rmvb;*.dpg;|Youtube/Google/Myspace/Metacafe/Break/ Videos|*.flv|MPEG-4 Media Files(*.mp4;*.m4b;*.m4v;*.mp4v;*.3gp;*.3g2)|*.mp4;*.m4b;*.m4v;*.mp4v;*.3gp;*.3g2;|MPEG files(*.mpg;*.mpeg)|*.mpg;*.mpeg;|Video CD files(*.dat;*.vcd)|*.dat;*.vcd;|Windows Meida Video(*.wmv;*.asf)|*.wmv;*.asf;|Flv files(*.flv)|*.flv;|Flash files(*.swf)|*.swf;|QuickTime Media files(*.mov;*.qt)|*.mov;*.qt;|PSP files(*.psp)|*.psp;|VOB files(*.vob)|*.vob;|OGG Media Files(*.ogm;*.ogg)|*.ogm;*.ogg;|AVI Video(*.avi)|*.avi;|Music files(*.mp3;*.wma;*.wav;*.aac;*.m4a;*.m4p)|*.mp3;*.wma;*.wav;*.aac;*.m4a;*.m4p;|All Files(*.*)|*.*;"

#Region "Config Manager"
    '***************** Config ******************
    Public Config_AppLanguage As String = "English"

    ''' <summary>
    ''' This takes the drive letter of the system folder. For example, "C:\Windows\system32" gives
    ''' "C:\My Videos\Convert", and "C" stands in where there is no system folder. Read_Config
    ''' later replaces it with a path under the Personal folder.
    ''' </summary>
    Public Config_ConvertPath As String = (System.Environment.SystemDirectory & "C").Substring(0, 1) & ":\My Videos\Convert"
    ''' <summary>
    ''' These flags default to True; Read_Config overwrites them from the [Convert] section and
    ''' Save_Config writes them back as "True"/"False".
    ''' </summary>
    Public Config_ConvertAskDelete As Boolean = True
    Public Config_ConvertAskStop As Boolean = True
    Public Config_ConvertOpenFolder As Boolean = True
    Public Config_Convert_AMV_Compatible As Boolean = True
    ''' <summary>
    ''' Index into mySetting of the default conversion profile; the string fields below are copied
    ''' to and from that entry by Read_Config and Config_Save_Convert.
    ''' </summary>
    Public Config_ConvertParmIndex As Integer = 0
    Public Config_VideoEncoder As String = ""
    Public Config_VideoWidth As String = ""
    Public Config_VideoHeight As String = ""
    Public Config_VideoFrameRate As String = ""
    Public Config_VideoBitrate As String = ""
    Public Config_AudioSampleRate As String = ""
    Public Config_AudioBitRate As String = ""
    Public Config_AudioChannels As String = ""
    Public Config_AudioEncoder As String = ""
    Public Config_VideoResolutionCustom As Integer = 0
    Public Config_VideoResolution As String = ""

    ''' <summary>
    ''' Only the four listed language names open a page; any other Config_AppLanguage value opens
    ''' nothing. If opening throws, the English page is tried instead.
    ''' </summary>
    Sub Buy()
        Try
            Select Case Config_AppLanguage
                Case "English"
                    openWebsite(WebBuy_en)
                Case "French"
                    openWebsite(WebBuy_fr)
                Case "German"
                    openWebsite(WebBuy_de)
                Case "Italian"
                    openWebsite(WebBuy_it)
            End Select
        Catch ex As Exception
            openWebsite(WebBuy_en)
        End Try
    End Sub

    ''' <summary>
    ''' Tests writability by creating tmp.temp in the folder and deleting it. Any exception, from
    ''' access denied to a missing folder, yields False. FileMode.Create overwrites an existing file
    ''' of that name.
    ''' </summary>
    Function FolderCanWrite(ByVal path As String) As Boolean
        path = CheckFolderPath(path)
        Try
            Dim tmp As String = path & "tmp.temp"
            Dim tmpfile As New FileStream(tmp, FileMode.Create)
            tmpfile.Close()
            File.Delete(tmp)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns "" both on cancel and on error, so callers cannot tell the two apart.
    ''' </summary>
    Public Function ShowFolderBrowserDialog() As String
        Try
            Dim fbd As New FolderBrowserDialog
            With fbd
                If .ShowDialog = DialogResult.OK Then
                    Return .SelectedPath
                Else
                    Return ""
                End If
            End With
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Works on the default instance of frmConfirmationOKonly, so the position, style and prompt
    ''' set here replace those of any earlier call. A tab is put before the prompt text. left and
    ''' top are handed over as newLeft/newTop, alongside the Center flag.
    ''' </summary>
    Sub myMsgBox(ByVal promat As String, ByVal type As VideoConvert.frmConfirmationOKonly._Stly, Optional ByVal left As Integer = 0, Optional ByVal top As Integer = 0, Optional ByVal Center As Boolean = False)
        Try
            With frmConfirmationOKonly
                .Center = Center
                .newLeft = left
                .newTop = top
                .Stly = type
                .Prompt = ControlChars.Tab & promat
                .ShowDialog()
            End With
        Catch ex As Exception
            Log("Show myMsgBox dialog error " & ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' A fresh dialog is made on each call; its Status after closing is the result. If anything
    ''' throws, the function ends without a Return and so yields False.
    ''' </summary>
    Function myMsgBoxYesNo(ByVal Prompt As String, ByVal Type As VideoConvert.frmConfirmationYesNo._Type, ByVal showCheckBox As Boolean, Optional ByVal Center As Boolean = False) As Boolean
        Try
            With New VideoConvert.frmConfirmationYesNo
                .Center = Center
                .Type = Type
                .Prompt = Prompt
                .ShowCheckBox = showCheckBox
                .ShowDialog()
                Return .Status
            End With
        Catch ex As Exception
            Log("Show myMsgBoxYesNo dialog error " & ex.Message, True)
        End Try
    End Function

    '读取程序配置信息
    Sub Read_Config()
        ' Loads [Main] and [Convert] from Config_FileName, with each GetINI default used when a
        ' key is absent, then applies the conversion values to mySetting(Config_ConvertParmIndex).
        ' mySetting must already be filled and frmMain must exist before this runs.
        Try
            '程序信息
            Debug = ini.GetINI("Main", "AppDebug", False, Config_FileName)
            ' Debug, read on the line above, is loaded first, so it already decides whether the
            ' Log call in the catch below writes anything.
            AppID = ini.GetINI("Main", "ID", "", Config_FileName)
            AppVersion = ini.GetINI("Main", "Version", "", Config_FileName)
            Config_AppLanguage = ini.GetINI("Main", "Language", "English", Config_FileName)
            '转换信息
            Config_ConvertAskDelete = ini.GetINI("Convert", "AskBeforeDeleting", True, Config_FileName)
            Config_ConvertAskStop = ini.GetINI("Convert", "AskBeforeStopting", True, Config_FileName)
            Config_ConvertOpenFolder = ini.GetINI("Convert", "OpenFolderWhenComplete", True, Config_FileName)
            Config_ConvertPath = ini.GetINI("Convert", "ConvertSavePath", System.Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\My Videos\Convert", Config_FileName)
            Config_Convert_AMV_Compatible = ini.GetINI("Convert", "AMVCompatible", True, Config_FileName)

            ' A key that is present but blank is replaced with the Personal-folder default and
            ' written back, so the next read finds a usable path.
            If Config_ConvertPath = "" Then
                Config_ConvertPath = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\My Videos\Convert"
                ini.WriteINI("Convert", "ConvertSavePath", Config_ConvertPath, Config_FileName)
            End If

            '转换默认参数
            Config_ConvertParmIndex = ini.GetINI("Convert", "DefaultIndex", Config_ConvertParmIndex, Config_FileName)
            Config_VideoEncoder = ini.GetINI("Convert", "VideoEncoder", "", Config_FileName)
            Config_VideoWidth = ini.GetINI("Convert", "VideoWidth", "", Config_FileName)
            Config_VideoHeight = ini.GetINI("Convert", "VideoHeight", "", Config_FileName)
            Config_VideoResolutionCustom = ini.GetINI("Convert", "VideoResolutionCustom", "", Config_FileName)
            Config_VideoResolution = ini.GetINI("Convert", "VideoResolution", "", Config_FileName)
            Config_VideoFrameRate = ini.GetINI("Convert", "VideoFrameRate", Config_VideoFrameRate, Config_FileName)
            Config_VideoFrameRate = ini.GetINI("Convert", "VideoFrameRate", "", Config_FileName)
            Config_VideoBitrate = ini.GetINI("Convert", "VideoBitrate", "", Config_FileName)
            Config_AudioSampleRate = ini.GetINI("Convert", "AudioSampleRate", "", Config_FileName)
            Config_AudioBitRate = ini.GetINI("Convert", "AudioBitRate", "", Config_FileName)
            Config_AudioChannels = ini.GetINI("Convert", "AudioChannels", "", Config_FileName)
            Config_AudioEncoder = ini.GetINI("Convert", "AudioEncoder", "", Config_FileName)


            ' An index with no matching mySetting entry throws here and lands in the catch, after
            ' all the Config_ fields are already loaded.
            With frmMain.MyProfileShow1
                .Index = Config_ConvertParmIndex
                .Title = mySetting(Config_ConvertParmIndex).Setting_Name
                .Format = mySetting(Config_ConvertParmIndex).Setting_Category

                With mySetting(Config_ConvertParmIndex)
                    .Setting_VideoEncoder = Config_VideoEncoder
                    .Setting_VideoWidth = Config_VideoWidth
                    .Setting_VideoHeight = Config_VideoHeight
                    .Setting_VideoFrameRate = Config_VideoFrameRate
                    .Setting_VideoBitRate = Config_VideoBitrate
                    .Setting_AudioSampleRate = Config_AudioSampleRate
                    .Setting_AudioBitRate = Config_AudioBitRate
                    .Setting_AudioChannel = Config_AudioChannels
                    .Setting_AudioEncoder = Config_AudioEncoder
                    .Setting_VideoResolution = Config_VideoResolution
                    .Setting_Custom = Config_VideoResolutionCustom
                End With

            End With

        Catch ex As Exception
            ' Save_Config then rewrites the file from whatever is in memory: values read before
            ' the failure plus field defaults for the rest.
            Log("Read configuratiion error!" & ex.Message, True)
            Save_Config()
        End Try
    End Sub

    '保存程序配置信息
    Sub Save_Config()
        ' Writes only the language and the [Convert] flags and path. Debug, ID and Version are
        ' never written here, and the conversion parameters are written only by
        ' Config_Save_Convert.
        Try
            '程序信息
            ini.WriteINI("Main", "Language", Config_AppLanguage, Config_FileName)
            '转换信息
            ini.WriteINI("Convert", "AskBeforeDeleting", CStr(Config_ConvertAskDelete), Config_FileName)
            ini.WriteINI("Convert", "AskBeforeStopting", CStr(Config_ConvertAskStop), Config_FileName)
            ini.WriteINI("Convert", "OpenFolderWhenComplete", CStr(Config_ConvertOpenFolder), Config_FileName)
            ini.WriteINI("Convert", "ConvertSavePath", Config_ConvertPath, Config_FileName)
            ini.WriteINI("Convert", "AMVCompatible", CStr(Config_Convert_AMV_Compatible), Config_FileName)
        Catch ex As Exception
            Log("Save configuratiion error!" & ex.Message, True)
        End Try
    End Sub

    '保存转换参数
    Sub Config_Save_Convert(ByVal Index As Integer)
        ' Reverse of the second half of Read_Config: copies mySetting(Index) into the Config_
        ' fields and writes them under the same keys, so the next Read_Config restores this
        ' profile. Exceptions are swallowed without a log entry.
        Try
            Config_ConvertParmIndex = Index
            With mySetting(Index)
                Config_VideoEncoder = .Setting_VideoEncoder
                Config_VideoWidth = .Setting_VideoWidth
                Config_VideoHeight = .Setting_VideoHeight
                Config_VideoFrameRate = .Setting_VideoFrameRate
                Config_VideoBitrate = .Setting_VideoBitRate
                Config_AudioSampleRate = .Setting_AudioSampleRate
                Config_AudioBitRate = .Setting_AudioBitRate
                Config_AudioChannels = .Setting_AudioChannel
                Config_AudioEncoder = .Setting_AudioEncoder
                Config_VideoResolutionCustom = .Setting_Custom
                Config_VideoResolution = .Setting_VideoResolution
            End With
            ini.WriteINI("Convert", "DefaultIndex", Config_ConvertParmIndex, Config_FileName)
            ini.WriteINI("Convert", "VideoEncoder", Config_VideoEncoder, Config_FileName)
            ini.WriteINI("Convert", "VideoWidth", Config_VideoWidth, Config_FileName)
            ini.WriteINI("Convert", "VideoHeight", Config_VideoHeight, Config_FileName)
            ini.WriteINI("Convert", "VideoResolutionCustom", Config_VideoResolutionCustom, Config_FileName)
            ini.WriteINI("Convert", "VideoResolution", Config_VideoResolution, Config_FileName)
            ini.WriteINI("Convert", "VideoFrameRate", Config_VideoFrameRate, Config_FileName)
            ini.WriteINI("Convert", "VideoBitrate", Config_VideoBitrate, Config_FileName)
            ini.WriteINI("Convert", "AudioSampleRate", Config_AudioSampleRate, Config_FileName)
            ini.WriteINI("Convert", "AudioBitRate", Config_AudioBitRate, Config_FileName)
            ini.WriteINI("Convert", "AudioChannels", Config_AudioChannels, Config_FileName)
            ini.WriteINI("Convert", "AudioEncoder", Config_AudioEncoder, Config_FileName)
        Catch ex As Exception
        End Try
    End Sub
#End Region

    '打开目录
    Function OpenFolder(ByVal path As String) As Boolean
        ' Starting a process on a directory path opens it in the Windows shell. A missing
        ' directory returns False without logging; only a failure to start is logged.
        Try
            If IO.Directory.Exists(path) Then
                Process.Start(path)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Log("Open Folder error " & ex.Message, True)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Errors are only logged, and only when Debug is on, so a failed launch is otherwise silent.
    ''' </summary>
    Sub openWebsite(ByVal web As String)
        Try
            Process.Start(web)
        Catch ex As Exception
            Log("Show openWebsite dialog error " & ex.Message, True)
        End Try
    End Sub

    '检测文件夹路径
    Function CheckFolderPath(ByVal path As String) As String
        ' Example: "C:\Data" becomes "C:\Data\", and "C:\Data\" is returned unchanged, so callers
        ' can append file names directly.
        If Not path.EndsWith("\") Then path = path & "\"
        Return path
    End Function

    '改变文件扩展名
    Function ChangeExtName(ByVal file As String, ByVal newExtName As String) As String
        ' When the input has a dot, GetFileNameWithoutExtension also drops the directory:
        ' "C:\in\clip.avi" with "amv" gives "clip.amv". Without a dot the whole string is kept, so
        ' "clip" gives "clip.amv". On error the result is "".
        Try
            If file.Contains(".") Then
                file = System.IO.Path.GetFileNameWithoutExtension(file) & "." & newExtName
            Else
                file = file & "." & newExtName
            End If
            Return file
        Catch ex As Exception
            Log("ChangeExtName error " & ex.Message, True)
            Return ""
        End Try
    End Function

    Sub ChangeExtName(ByVal _SelectItemIndex As Integer)
        ' Renames the output of one list row to the extension of the profile currently shown in
        ' MyProfileShow1 and records that profile as the row's Video_SettingID.
        Try
            Dim myIndex As Integer = 0
            With frmMain.ListView_Convert
                ' The row's Tag holds the index into myConvertParm, so list order and parameter
                ' order can differ. A Tag that does not convert to Int16 throws and is logged by
                ' the catch.
                myIndex = Convert.ToInt16(.Items(_SelectItemIndex).Tag)
            End With

            Dim myOldName As String = myConvertParm(myIndex).Video_NameOutput
            ' Here GetFileNameWithoutExtension is applied unconditionally, so any directory part
            ' of Video_NameOutput is dropped too.
            Dim myExtName As String = mySetting(frmMain.MyProfileShow1.Index).Setting_ExtName
            myOldName = System.IO.Path.GetFileNameWithoutExtension(myOldName) & "." & myExtName
            myConvertParm(myIndex).Video_NameOutput = myOldName
            myConvertParm(myIndex).Video_SettingID = frmMain.MyProfileShow1.Index
            With frmMain.ListView_Convert
                ' BeginUpdate/EndUpdate bracket the cell change so the list redraws once.
                .BeginUpdate()
                .Items(_SelectItemIndex).SubItems(Position_Convert_OutputFile).Text = myOldName
                .EndUpdate()
            End With

        Catch ex As Exception
            Log("ChangeExtName error " & ex.Message, True)
        End Try
    End Sub

    '重命名文件
    Public Function Rename(ByVal oldfileName As String) As String
        ' Returns the edited name only when the dialog's Status is True; cancel and errors both
        ' give "".
        Try
            With New frmRename
                .FileName = ""
                .FileName = oldfileName
                .ShowDialog()
                If .Status = True Then
                    Return .FileName
                Else
                    Return ""
                End If
            End With
        Catch ex As Exception
            Log("Show myMsgBox dialog error " & ex.Message, True)
            Return ""
        End Try
    End Function

    '日志系统
    Sub Log(ByVal LogContent As String, Optional ByVal Append As Boolean = True)
        ' Does nothing unless Debug is True, so Read_Config must have run for logging to start.
        ' Each call opens, writes one "timestamp : text" line and closes the file. Failures are
        ' swallowed.
        If Debug = False Then Exit Sub
        Try
            ' Append = False truncates the log file to this one line.
            Dim myStreamWriter As New StreamWriter(Path_Log, Append)
            With myStreamWriter
                .WriteLine(Now & " : " & LogContent)
                .Flush()
                .Close()
            End With
            myStreamWriter = Nothing
        Catch ex As Exception
        End Try
    End Sub

    '***************** 上报数据 ******************
    Sub 上报数据()
        ' Copies the user e-mail from VideoConverterStudio and the AppVersion loaded by
        ' Read_Config into myReport, so 上传升级通知 runs with those values.
        myReport.Email = VideoConverterStudio.用户的邮件
        myReport.AppVersion = AppVersion
        myReport.上传升级通知()
    End Sub

    '格式化文件大分小，比如１024转化为1KiB
    Function FormatSize(ByVal size As Double, Optional ByVal decimals As Integer = 2) As String
        ' Divides by 1024 until the value is below 1024, advancing one suffix per step. The Double
        ' counter is converted implicitly when used as the array index.
        Dim suffixes() As String = New String() {"B", "KiB", "MiB", "GiB", "TiB", "PiB", "EiB", "ZiB", "YiB"}
        Dim intI As Double = size
        Dim intSuf As Double = 0.0
        ' Example: 1536 gives one division to 1.5 with suffix index 1, so the result is "1.5KiB".
        ' 500 skips the loop and gives "500B".
        While intI >= 1024 And intSuf < suffixes.Length
            intI /= 1024
            intSuf += 1
        End While
        ' The number and suffix are joined with no space between them.
        Return Math.Round(intI, decimals).ToString + suffixes(intSuf)
    End Function

    '秒转化为小时:分:秒
    Function FormartTime(ByVal duration As Long) As String
        ' Splits seconds into two-digit hours, minutes and seconds. Example: 3725 gives hour 1,
        ' minute 62 Mod 60 = 2 and second 5, so "01:02:05".
        Dim hour As Short = 0
        Dim minute As Short = 0
        Dim second As Short = 0
        ' For any non-negative duration the integer quotients here are never negative, so the
        ' outer Else branch does the work.
        If duration \ 3600 < 0 Then
            If duration \ 60 < 0 Then
                second = duration
            Else
                minute = duration \ 60
                second = duration Mod 60
            End If
        Else
            hour = duration \ 3600
            If duration Mod 3600 \ 60 < 0 Then
                second = duration
            Else
                minute = (duration Mod 3600) \ 60
                second = duration Mod 3600 Mod 60
            End If
        End If
        Dim time As String
        time = Format(hour, "00") + ":" + Format(minute, "00") + ":" + Format(second, "00")
        Return time
    End Function
End Module
