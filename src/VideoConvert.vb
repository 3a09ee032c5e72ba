#Region "Convert parameters structure"
''' <summary>
''' This stores the convert parameters such as id, top, left, right, button, width, height and the input and output filenames...
''' </summary>
''' <remarks></remarks>
Public Class ConvertParm
    ''' <summary>
    ''' Read by Video_SettingID and written through it; nothing else in this class uses it.
    ''' </summary>
    Private _id As Short
    Private _fullNameInput As String
    Private _fullNameOutput As String
    Private _NameInput As String
    Private _NameOutput As String
    ''' <summary>
    ''' Starts empty. StartConvert compares it with "complete" after the converter exits, and
    ''' ShowStatus sets it to "complete" or "error" from the converter's output, so these literal
    ''' strings are the contract between them.
    ''' </summary>
    Private _ConvertStatus As String = ""
    Private _playTime_Sec As Integer
    Private _playTime_String As String
    Private _StartedTime As String
    Private _EndTime As String
    Private _TrimmedLength As Integer
    Private _width As Integer = 0
    Private _height As Integer = 0
    Private _cropTop As Short = 0
    Private _cropBottom As Short = 0
    Private _cropLeft As Short = 0
    Private _cropRight As Short = 0

    Public Property Width() As Integer
        Get
            Return _width
        End Get
        Set(ByVal value As Integer)
            _width = value
        End Set
    End Property

    Public Property Height() As Integer
        Get
            Return _height
        End Get
        Set(ByVal value As Integer)
            _height = value
        End Set
    End Property

    Public Property Video_SettingID() As Short
        Get
            Return _id
        End Get
        Set(ByVal value As Short)
            _id = value
        End Set
    End Property

    Public Property Video_FullNameInput() As String
        Get
            Return _fullNameInput
        End Get
        Set(ByVal value As String)
            _fullNameInput = value
        End Set
    End Property

    Public Property Video_FullNameOutput() As String
        Get
            Return _fullNameOutput
        End Get
        Set(ByVal value As String)
            _fullNameOutput = value
        End Set
    End Property

    Public Property Video_NameOutput() As String
        Get
            Return _NameOutput
        End Get
        Set(ByVal value As String)
            _NameOutput = value
        End Set
    End Property

    Public Property Video_ConvertStatus() As String
        Get
            Return _ConvertStatus
        End Get
        Set(ByVal value As String)
            _ConvertStatus = value
        End Set
    End Property

    Public Property Video_TrimmedStartedTime() As String
        Get
            Return _StartedTime
        End Get
        Set(ByVal value As String)
            _StartedTime = value
        End Set
    End Property

    Public Property Video_TrimmedEndTime() As String
        Get
            Return _EndTime
        End Get
        Set(ByVal value As String)
            _EndTime = value
        End Set
    End Property

    Public Property Video_NameInput() As String
        Get
            Return _NameInput
        End Get
        Set(ByVal value As String)
            _NameInput = value
        End Set
    End Property

    Public Property Video_PlayTime_Sec() As Integer
        Get
            Return _playTime_Sec
        End Get
        Set(ByVal value As Integer)
            _playTime_Sec = value
        End Set
    End Property

    Public Property Video_PlayTime_String() As String
        Get
            Return _playTime_String
        End Get
        Set(ByVal value As String)
            _playTime_String = value
        End Set
    End Property

    Public Property Video_TrimmedLength() As Integer
        Get
            Return _TrimmedLength
        End Get
        Set(ByVal value As Integer)
            _TrimmedLength = value
        End Set
    End Property

    ''' <summary>
    ''' The crop properties expose Integer but store Short, so any assigned value must fit in the
    ''' Short range.
    ''' </summary>
    Public Property Video_CropTop() As Integer
        Get
            Return _cropTop
        End Get
        Set(ByVal value As Integer)
            _cropTop = value
        End Set
    End Property
    Public Property Video_CropBottom() As Integer
        Get
            Return _cropBottom
        End Get
        Set(ByVal value As Integer)
            _cropBottom = value
        End Set
    End Property
    Public Property Video_CropLeft() As Integer
        Get
            Return _cropLeft
        End Get
        Set(ByVal value As Integer)
            _cropLeft = value
        End Set
    End Property
    Public Property Video_CropRight() As Integer
        Get
            Return _cropRight
        End Get
        Set(ByVal value As Integer)
            _cropRight = value
        End Set
    End Property
End Class
#End Region

#Region "Start convert Module"
Module VideoConvertModule
    ''' <summary>
    ''' Holds the running converter's process id between Start and cleanup. It is -1 whenever no
    ''' converter process is held, including after a failed start.
    ''' </summary>
    Public Convert_PID As Long = -1
    ''' <summary>
    ''' Set to True only by the outer failure handler in StartConvert.
    ''' </summary>
    Public Convert_Stop As Boolean = False
    Public Enum _Status
        Convert_Error = 0
        Convert_Waitting = 1
        Convert_Converting1 = 2
        Convert_Converting2 = 3
        Convert_Complete = 4
    End Enum
    ''' <summary>
    ''' Caller-set inputs for the next StartConvert call. Every field from here down is read
    ''' directly by the conversion code rather than passed as an argument.
    ''' </summary>
    Public Convert_InputFile As String
    Public Convert_OutputFile As String
    Public Convert_OutputPath As String
    ''' <summary>
    ''' Crop amounts measured against a 320x240 preview. StartConvert rescales these in place to
    ''' source pixels, so they must be set again before each run; otherwise an already scaled value
    ''' is scaled a second time.
    ''' </summary>
    Public Convert_CropTop As Short = 0
    Public Convert_CropBottom As Short = 0
    Public Convert_CropLeft As Short = 0
    Public Convert_CropRight As Short = 0
    Public Convert_Video_Height As Integer = 0
    Public Convert_Video_Width As Integer = 0
    Public Convert_IsAudio As Boolean = False
    ''' <summary>
    ''' Compared with Convert_TrimmedLength to decide whether to trim, and used in ShowProgress to
    ''' ignore time stamps beyond the source length.
    ''' </summary>
    Public Convert_TotalDuration As Integer
    Public Convert_TrimmedStartTime As String
    Public Convert_TrimmedLength As Integer
    Public Convert_NoVideo As Boolean = False
    Public Convert_NoAudio As Boolean = False
    ''' <summary>
    ''' These three controls must be assigned before StartConvert. ShowStatus, OutputDataHandler and
    ''' ShowProgress update them for every status or progress line.
    ''' </summary>
    Public Convert_StatusPic As PictureBox
    Public Convert_OutputInfomation As Label
    Public Convert_ProgressBar As MG.Controls.BarLib.iBar
    Public Convert_Parm_Str As String
    ''' <summary>
    ''' Index into FuncConvert.mySetting. It selects the output preset whose extension and encoder
    ''' settings drive every branch below.
    ''' </summary>
    Public Convert_Parm_ID As Short = 0
    ''' <summary>
    ''' Index into FuncConvert.myConvertParm. It selects the job entry whose Video_ConvertStatus
    ''' ShowStatus writes and StartConvert reads back.
    ''' </summary>
    Public Convert_myConvertParmID As Integer
    Public Convert_ItemIndex As Integer
#End Region

#Region "Convert"
    ''' <summary>
    ''' The main convert procedure. 
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub StartConvert()
        ' Records which preset was used by appending its id plus a comma to the report's format
        ' list on every run.
        Func.myReport.ReportConvert_Format &= Convert_Parm_ID & ","
        Dim audioParm As String, videoParm As String, trimParm As String
        audioParm = ""
        videoParm = ""
        ShowStatus(_Status.Convert_Converting1)
        ' Trims only when the requested length differs from the full duration. For example, a
        ' total of 120 with a length of 30 and a start of "00:00:10" yields " -ss 00:00:10 -t 30
        ' ".
        If Convert_TotalDuration = Convert_TrimmedLength Then
            trimParm = ""
        Else
            trimParm = " -ss " & Convert_TrimmedStartTime & " -t " & Convert_TrimmedLength & " "
        End If
        Select Case FuncConvert.mySetting(Convert_Parm_ID).Setting_ExtName.ToLower

            ' AMV and MTV use a fixed recipe: an explicit size, 22050 Hz mono audio, and quality
            ' set by pinning qmin and qmax to one value instead of using a bitrate.
            Case "amv", "mtv"

                Dim qualityParm As String
                Dim videoSizeParm As String
                With FuncConvert.mySetting(Convert_Parm_ID)
                    videoSizeParm = " -s " & .Setting_VideoWidth & "x" & .Setting_VideoHeight & " "

                    audioParm = "  -ar 22050 -ac 1 "
                    qualityParm = ""
                    ' Any bitrate setting other than the three names leaves qualityParm empty, so
                    ' the encoder's own default quality applies.
                    Select Case .Setting_VideoBitRate
                        Case "Best"
                            qualityParm = " -qmin 3 -qmax 3 "
                        Case "Medium"
                            qualityParm = " -qmin 4 -qmax 4 "
                        Case "Low"
                            qualityParm = " -qmin 5 -qmax 5 "
                    End Select
                    Dim aspectParm As String = ""
                    If .Setting_VideoAspect = "Auto" Then
                        aspectParm = ""
                    Else
                        aspectParm = " -aspect " & .Setting_VideoAspect & " "
                    End If
                    videoParm = videoSizeParm & " -vcodec " & .Setting_VideoEncoder & _
                                                                 qualityParm & _
                                                                 " -r " & .Setting_VideoFrameRate & aspectParm
                End With

                Convert_Parm_Str = " -i " & Chr(34) & Convert_InputFile & Chr(34) & videoParm & audioParm & _
                        trimParm & " -y " & Chr(34) & Convert_OutputFile & Chr(34)

                ' MTV output is first written to the output name with ".amv" appended. After the
                ' process exits, the file is renamed to the real output name.
                If FuncConvert.mySetting(Convert_Parm_ID).Setting_ExtName.ToLower = "mtv" Then
                    Convert_Parm_Str = " -i " & Chr(34) & Convert_InputFile & Chr(34) & _
                        videoParm & audioParm & _
                        trimParm & " -y " & Chr(34) & Convert_OutputFile & ".amv" & Chr(34)
                End If

            Case Else
                If Not Convert_IsAudio Then
                    Dim AudioEncoder As String
                    Dim CropEncodeParm As String
                    CropEncodeParm = ""

                    ' Scales each crop edge from preview units to source pixels and then rounds
                    ' odd results up to the next even number. For example, a top crop of 7 on a
                    ' 576-line source gives 7/240*576 = 16.8, which CShort rounds to 17 and the
                    ' even step turns into 18.
                    If Convert_CropTop <> 0 Then
                        Convert_CropTop = CShort(Convert_CropTop / 240 * Convert_Video_Height)
                        If Convert_CropTop Mod 2 <> 0 Then Convert_CropTop += 1
                        CropEncodeParm = " -croptop " & Convert_CropTop
                    End If
                    If Convert_CropBottom <> 0 Then
                        Convert_CropBottom = CShort(Convert_CropBottom / 240 * Convert_Video_Height)
                        If Convert_CropBottom Mod 2 <> 0 Then Convert_CropBottom += 1
                        CropEncodeParm &= " -cropbottom " & Convert_CropBottom
                    End If
                    If Convert_CropLeft <> 0 Then
                        ' Left and right crops scale by width over 320 in the same way. For
                        ' example, 40 on a 640-wide source becomes 80.
                        Convert_CropLeft = CShort(Convert_CropLeft / 320 * Convert_Video_Width)
                        If Convert_CropLeft Mod 2 <> 0 Then Convert_CropLeft += 1
                        CropEncodeParm &= " -cropleft " & Convert_CropLeft
                    End If
                    If Convert_CropRight <> 0 Then
                        Convert_CropRight = CShort(Convert_CropRight / 320 * Convert_Video_Width)
                        If Convert_CropRight Mod 2 <> 0 Then Convert_CropRight += 1
                        CropEncodeParm &= " -cropright " & Convert_CropRight
                    End If

                    With FuncConvert.mySetting(Convert_Parm_ID)
                        '-Audio
                        If .Setting_NoAudio = 0 Then
                            Dim channels As String
                            If .Setting_AudioChannel = "Stereo" Then
                                channels = 2
                            Else
                                channels = 1
                            End If
                            AudioEncoder = .Setting_AudioEncoder.ToLower
                            ' Maps the preset's "mp3" name to the LAME encoder name the converter
                            ' expects. Other encoder names pass through lowercased.
                            If AudioEncoder = "mp3" Then
                                AudioEncoder = "libmp3lame"
                            End If
                            If .Setting_AudioBitRate = "Auto" Then
                                audioParm = "-acodec " & AudioEncoder & " -ar " & .Setting_AudioSampleRate & " -ac " & CStr(channels)
                            Else
                                ' The preset stores audio bitrate in kbit/s, so "128" becomes -ab
                                ' 128000.
                                audioParm = "-acodec " & AudioEncoder & " -ab " & CDbl(.Setting_AudioBitRate) * 1000 & " -ar " & .Setting_AudioSampleRate & " -ac " & CStr(channels)
                            End If

                            ' Applies a fixed volume of 512 to every kept audio track, on ffmpeg's
                            ' -vol scale where 256 leaves the volume unchanged.
                            audioParm &= " -vol 512 "
                        Else
                            audioParm = " -an "
                        End If

                        '-Video
                        If .Setting_NoVideo = 0 Then
                            Dim VideoWidthAndHeight As String = ""
                            Dim VideoFrameRate As String = ""
                            Dim VideoBitRate As String = ""
                            Dim VideoAspect As String = ""
                            Dim VideoEncoder As String

                            ' A width or height of 0 in the preset means no -s option, so the
                            ' source frame size is kept.
                            If .Setting_VideoWidth = 0 Or .Setting_VideoHeight = 0 Then
                                VideoWidthAndHeight = ""
                            Else
                                VideoWidthAndHeight = " -s " & .Setting_VideoWidth & "x" & .Setting_VideoHeight & " "
                            End If

                            If .Setting_VideoFrameRate = "Auto" Then
                                VideoFrameRate = ""
                            Else
                                VideoFrameRate = " -r " & .Setting_VideoFrameRate & " "
                            End If

                            If .Setting_VideoBitRate = "Auto" Then
                                VideoBitRate = ""
                            Else
                                ' Unlike audio, video bitrate is passed in kbit/s with a "k"
                                ' suffix. For example, "800" becomes -b 800k.
                                VideoBitRate = " -b " & .Setting_VideoBitRate & "k "
                            End If

                            If .Setting_VideoAspect = "Auto" Then
                                VideoAspect = ""
                            Else
                                VideoAspect = " -aspect " & .Setting_VideoAspect & " "
                            End If

                            ' Trims and lowercases the encoder name and maps "h264" to "libx264".
                            ' The vob, VCD, dpg and xvid strings below use the lowercased preset
                            ' name without this mapping.
                            VideoEncoder = .Setting_VideoEncoder.ToLower.Trim
                            If VideoEncoder = "h264" Then VideoEncoder = "libx264"
                            videoParm = " -vcodec " & VideoEncoder & VideoWidthAndHeight & _
                                                VideoAspect & _
                                                VideoFrameRate & _
                                                VideoBitRate & CropEncodeParm & " "

                            ' The following checks run one after another, and each match replaces
                            ' videoParm entirely. For example, a vob preset whose encoder is
                            ' libxvid ends with the xvid string and so loses "-target dvd". SWF
                            ' output drops both -vcodec and the crop options.
                            If FuncConvert.mySetting(Convert_Parm_ID).Setting_ExtName.ToLower = "swf" Then
                                videoParm = " -f swf " & VideoWidthAndHeight & _
                                                VideoAspect & _
                                                VideoFrameRate & _
                                                VideoBitRate & " "
                            End If

                            If FuncConvert.mySetting(Convert_Parm_ID).Setting_ExtName.ToLower = "vob" Then
                                videoParm = " -vcodec " & .Setting_VideoEncoder.ToLower & VideoWidthAndHeight & _
                                                VideoAspect & _
                                                VideoFrameRate & _
                                                VideoBitRate & CropEncodeParm & _
                                                " -target dvd "
                            End If
                            ' An mpg preset gets the VCD target only when its preset name contains
                            ' "VCD", case-sensitive. Other mpg presets keep the generic string.
                            If FuncConvert.mySetting(Convert_Parm_ID).Setting_ExtName.ToLower = "mpg" And FuncConvert.mySetting(Convert_Parm_ID).Setting_Name.Contains("VCD") Then
                                videoParm = " -vcodec " & .Setting_VideoEncoder.ToLower & VideoWidthAndHeight & _
                                                VideoAspect & _
                                                VideoFrameRate & _
                                                VideoBitRate & CropEncodeParm & _
                                                " -target vcd "
                            End If
                            If FuncConvert.mySetting(Convert_Parm_ID).Setting_ExtName.ToLower = "dpg" Then
                                videoParm = " -vcodec " & .Setting_VideoEncoder.ToLower & VideoWidthAndHeight & _
                                                VideoAspect & _
                                                VideoFrameRate & _
                                                VideoBitRate & CropEncodeParm & _
                                                " -f mpeg "
                            End If
                            ' Appends a fixed 4:3 aspect after any aspect option already chosen
                            ' from the preset.
                            If VideoEncoder = "libxvid" Then
                                videoParm = " -vcodec " & .Setting_VideoEncoder.ToLower & VideoWidthAndHeight & _
                                                VideoAspect & _
                                                VideoFrameRate & _
                                                VideoBitRate & CropEncodeParm & _
                                                " -aspect 4:3 "
                            End If
                        Else
                            videoParm = " -vn "
                        End If
                    End With

                    ' Argument order is input, video, audio, trim, -y (overwrite an existing
                    ' output), then output. Trim options placed after the input apply to the
                    ' output. The paths are wrapped in double quotes so that spaces survive.
                    Convert_Parm_Str = " -i " & Chr(34) & Convert_InputFile & Chr(34) & videoParm & audioParm & trimParm & " -y " & Chr(34) & Convert_OutputFile & Chr(34)
                    ' DV output discards the video and audio options built above and relies on a
                    ' target preset. A preset height of 576 selects PAL, and any other height
                    ' selects NTSC.
                    If FuncConvert.mySetting(Convert_Parm_ID).Setting_ExtName.ToLower = "dv" Then
                        If FuncConvert.mySetting(Convert_Parm_ID).Setting_VideoHeight = 576 Then
                            Convert_Parm_Str = " -i " & Chr(34) & Convert_InputFile & Chr(34) & " -target pal-dv " & trimParm & " -y " & Chr(34) & Convert_OutputFile & Chr(34)
                        Else
                            Convert_Parm_Str = " -i " & Chr(34) & Convert_InputFile & Chr(34) & " -target ntsc-dv " & trimParm & " -y " & Chr(34) & Convert_OutputFile & Chr(34)
                        End If
                    End If

                Else
                    '---------Audio only
                    Dim channels As String
                    With FuncConvert.mySetting(Convert_Parm_ID)
                        If .Setting_AudioChannel = "Stereo" Then
                            channels = 2
                        Else
                            channels = 1
                        End If
                        ' A bitrate of "Auto" passes no -ab, as for video input. The encoder name
                        ' is not mapped to libmp3lame here.
                        audioParm = " -acodec " & .Setting_AudioEncoder.ToLower & If(.Setting_AudioBitRate = "Auto", "", " -ab " & _
                            CDbl(.Setting_AudioBitRate) * 1000) & "  -ar " & .Setting_AudioSampleRate & " -ac " & channels
                        ' Audio-only input gets no video options, so crop and encoder mapping
                        ' never apply here.
                        Convert_Parm_Str = " -i " & Chr(34) & Convert_InputFile & Chr(34) & audioParm & trimParm & " -y " & Chr(34) & Convert_OutputFile & Chr(34)
                    End With
                End If
        End Select

        Dim sourceConverter As System.Diagnostics.Process = New System.Diagnostics.Process
        Try
            Func.Log("Input file:" & Convert_InputFile, True)
            Func.Log("Output file:" & Convert_OutputFile, True)
            With sourceConverter
                If FuncConvert.mySetting(Convert_Parm_ID).Setting_ExtName.ToLower = "amv" Or FuncConvert.mySetting(Convert_Parm_ID).Setting_ExtName.ToLower = "mtv" Then
                    ' AMV and MTV use a separate converter executable in the application's startup
                    ' folder. All other formats use the general one, and both receive the same
                    ' style of arguments.
                    .StartInfo.FileName = System.Windows.Forms.Application.StartupPath.Trim & "\ZenvitorAMV.dll"
                Else
                    .StartInfo.FileName = System.Windows.Forms.Application.StartupPath.Trim & "\ZenvitorConverter.dll"
                End If
                ' Redirection requires UseShellExecute to be False. Progress is read only from
                ' standard error, through OutputDataHandler.
                .StartInfo.UseShellExecute = False
                .StartInfo.RedirectStandardError = True
                .StartInfo.RedirectStandardOutput = True
                .StartInfo.CreateNoWindow = True
                .StartInfo.Arguments = Convert_Parm_Str
            End With
            ' The handler must be attached before Start, and BeginErrorReadLine must be called
            ' after Start, or no progress lines are delivered.
            AddHandler sourceConverter.ErrorDataReceived, AddressOf OutputDataHandler
            sourceConverter.Start()
            Convert_PID = sourceConverter.Id
            Func.Log("PID:" & Convert_PID, True)
            ' Priority can only be changed once the process exists, which is why this comes after
            ' Start.
            sourceConverter.PriorityClass = ProcessPriorityClass.BelowNormal
            sourceConverter.BeginErrorReadLine()
            ' Blocks the calling thread until the converter exits. Meanwhile, status and progress
            ' arrive through OutputDataHandler.
            sourceConverter.WaitForExit()
            If sourceConverter.HasExited Then
                ' The job is "complete" only if the handler saw a final "video" summary line. In
                ' every other case, including when a "Could" line set "error", the icon returns to
                ' the pause image and the job list is refreshed.
                If Not FuncConvert.myConvertParm(Convert_myConvertParmID).Video_ConvertStatus = "complete" Then
                    ShowStatus(_Status.Convert_Waitting)
                End If
            End If
            sourceConverter.Close()
            sourceConverter.Dispose()
            ' Marks that no converter process is held any more.
            Convert_PID = -1
            Try
                If FuncConvert.mySetting(Convert_Parm_ID).Setting_ExtName.ToLower = "mtv" Then
                    ' Renames the temporary ".amv" file written for MTV. File.Move throws if the
                    ' target already exists, and the exception is logged by the catch below.
                    System.IO.File.Move(Convert_OutputFile & ".amv", Convert_OutputFile)
                End If
                ' When AMV compatibility is enabled, the finished AMV or MTV file's header is
                ' rewritten. A failure here is logged without affecting the job status.
                If Config_Convert_AMV_Compatible Then
                    Try
                        If FuncConvert.mySetting(Convert_Parm_ID).Setting_ExtName.ToLower = "amv" Or FuncConvert.mySetting(Convert_Parm_ID).Setting_ExtName.ToLower = "mtv" Then
                            Update_AMV_Header.UpdateHeader(Convert_OutputFile)
                        End If
                    Catch es As Exception
                        Func.Log("AMV Compatible Error:" & es.ToString, True)
                    End Try
                End If
            Catch ex As Exception
                Func.Log(ex.ToString, True)
            End Try

        Catch ex As Exception
            ' Reached when logging, setup or starting the process throws. It flags Convert_Stop,
            ' releases the process, clears the PID and shows the message to the user.
            Convert_Stop = True
            sourceConverter.Dispose()
            Convert_PID = -1
            Func.Log(ex.Message, True)
            Func.myMsgBox(ex.Message, frmConfirmationOKonly._Stly.ErrorImage, 0, 0, True)
        End Try
    End Sub
#End Region

#Region "Update convert info"
    ''' <summary>
    ''' When convert, get progress information from ffmpeg itself. 
    ''' </summary>
    ''' <param name="sendingProcess"></param>
    ''' <param name="outLine"></param>
    ''' <remarks></remarks>
    Private Sub OutputDataHandler(ByVal sendingProcess As Object, _
                                   ByVal outLine As DataReceivedEventArgs)
        Try
            ' Only four line prefixes change status. "frame" and "size" are progress lines for
            ' video and audio-only output, "video" is the end-of-run summary, and any line
            ' starting with "Could" counts as an error.
            If Not String.IsNullOrEmpty(outLine.Data) Then
                If outLine.Data.Trim.StartsWith("Stream") Then
                    Func.Log(outLine.Data, True)
                End If
                If outLine.Data.StartsWith("frame") Or outLine.Data.StartsWith("size") Or _
                outLine.Data.StartsWith("Could") Or outLine.Data.StartsWith("video") Then
                    If outLine.Data.StartsWith("frame") Or outLine.Data.StartsWith("size") Then
                        ShowStatus(_Status.Convert_Converting1)
                    ElseIf outLine.Data.StartsWith("video") Then
                        ' Each "video" line marks the job complete and adds one to the success
                        ' count.
                        ShowStatus(_Status.Convert_Complete)
                    Else
                        ShowStatus(_Status.Convert_Error)
                        Func.Log(outLine.Data, True)
                    End If
                    ' Called for every matching line. Non-progress lines such as "video" or
                    ' "Could" reset the bar to 0, and the raw line is shown in the label.
                    ShowProgress(outLine.Data)
                    Convert_OutputInfomation.Text = outLine.Data
                End If
            End If
        Catch ex As Exception
            Func.Log("OutputDataHandler error" & ex.Message, True)
        End Try
    End Sub
#End Region

#Region "Get progress"
    Private Sub ShowProgress(ByVal str As String)
        Try
            Dim foundTime As Boolean = False
            ' Splits on single spaces and looks for a token such as "time=12.34". The foundTime
            ' flag becomes True only after the first pass, so the first token is never examined.
            If str.StartsWith("frame") Or str.StartsWith("size") Then
                Dim strArray As Object = Split(str, " ")
                Dim i As Short
                Dim iText As Object
                Dim iNumber As Double
                For i = 0 To UBound(strArray)
                    If foundTime Then
                        If strArray(i).ToString.ToLower.StartsWith("time") Then
                            iText = Split(CStr(strArray(i)), "=")
                            ' The text after "=" is converted to Double, so the time must be plain
                            ' seconds. A value such as "00:00:12.34" fails to convert, and the
                            ' catch then logs it and marks the job as an error.
                            iNumber = iText(1)
                            ' Times beyond the full source duration are ignored. The percentage is
                            ' based on the trimmed length: with a length of 60, a time of 12.34
                            ' gives 20.57, which becomes 21. A length of 0 overflows CShort and
                            ' ends in the catch.
                            If iNumber <= Convert_TotalDuration Then
                                Convert_ProgressBar.BarFillProcent = CSng(CShort(iNumber / Convert_TrimmedLength * 100))
                            End If
                        End If
                    End If
                    foundTime = True
                Next
                ' Leaves before the reset so that a progress line keeps the value just set.
                Exit Sub
            End If
            Convert_ProgressBar.BarFillProcent = 0
        Catch ex As Exception
            Func.Log("Show progress error " & ex.Message, True)
            ShowStatus(_Status.Convert_Error)
        End Try
    End Sub
#End Region

#Region "Trigger status"
    ''' <summary>
    ''' Besides swapping the status image, the end states write the job's status string, refresh the
    ''' job list, and bump the report counters. Each call counts again, so repeated lines are
    ''' counted repeatedly.
    ''' </summary>
    Private Sub ShowStatus(ByVal status As _Status)
        Try
            With Convert_StatusPic
                Select Case status
                    ' Waiting only changes the icon and refreshes the list. It leaves
                    ' Video_ConvertStatus as it was.
                    Case _Status.Convert_Waitting
                        .Image = My.Resources.convert_Pause
                        frmMain.RefreshJobs()

                    Case _Status.Convert_Converting1
                        .Image = My.Resources.convert_Converting1

                    Case _Status.Convert_Converting2
                        .Image = My.Resources.convert_Converting2

                    Case _Status.Convert_Complete
                        .Image = My.Resources.convert_Complete
                        FuncConvert.myConvertParm(Convert_myConvertParmID).Video_ConvertStatus = "complete"
                        frmMain.RefreshJobs()
                        Func.myReport.ReportConvert_OKCount += 1
                    ' An error marks the job "error" and counts it. StartConvert then sees a
                    ' status other than "complete" and switches the icon back to the pause image.
                    Case _Status.Convert_Error
                        .Image = My.Resources.convert_Error
                        FuncConvert.myConvertParm(Convert_myConvertParmID).Video_ConvertStatus = "error"
                        frmMain.RefreshJobs()
                        Func.myReport.ReportConvert_ErrorCount += 1
                End Select
            End With
        Catch ex As Exception
            Func.Log("Switch status pic error" & ex.Message, True)
        End Try
    End Sub
#End Region

End Module
