' Runs an external program with "-i" and a media file path, then parses the lines it writes to
' standard error into a MetaData. Construct MediaInfo with the file path, then call GetMediaInfo.
' GetMediaInfo creates a fresh MetaData in _media_info before starting the process, so
' OutputDataHandler, called once per error line, fills that same object. Only lines starting
' "Input", "Duration" or "Stream #" with "Video" change it, and all other fields keep their
' defaults.
Imports System.IO

''' <summary>
''' Results of one probe. Only MediaType, Duration, IsAudio, Width and Height are filled in by
''' MediaInfo.
''' </summary>
Public Class MetaData
    Private _general_size As String
    Private _general_duration As Int32
    Private _general_type As String
    ''' <summary>
    ''' Stays True unless a video stream line is parsed.
    ''' </summary>
    Private _general_isaudio As Boolean = True
    Private _general_isflv As Boolean = False
    Private _video_width As Int32 = 0
    Private _video_height As Int32 = 0
    Private _video_bitrate As String
    Private _video_codec As String

    Private _audio_samplerate As String
    Private _audio_codec As String
    Private _audio_channel As Int32
    Private _audio_bitrate As String


    Public ReadOnly Property IsFlv() As Boolean
        Get
            Return _general_isflv
        End Get

    End Property

    Public Property IsAudio() As Boolean
        Get
            Return _general_isaudio
        End Get
        Set(ByVal value As Boolean)
            _general_isaudio = value
        End Set
    End Property

    Public Property MediaType() As String
        Get
            Return _general_type
        End Get
        Set(ByVal value As String)
            _general_type = value
            ' The match is case-insensitive, and IsFlv is only ever set to True, so assigning a
            ' non-flv type afterwards does not clear it.
            If _general_type.ToLower.Contains("flv") Then
                _general_isflv = True
            End If

        End Set
    End Property

    ''' <summary>
    ''' Whole seconds, as computed by calc_duration.
    ''' </summary>
    Public Property Duration() As Int32
        Get
            Return _general_duration
        End Get
        Set(ByVal value As Int32)
            _general_duration = value
        End Set
    End Property

    Public Property Width() As Int32
        Get
            Return _video_width
        End Get
        Set(ByVal value As Int32)
            _video_width = value
        End Set
    End Property

    Public Property Height() As Int32
        Get
            Return _video_height
        End Get
        Set(ByVal value As Int32)
            _video_height = value
        End Set
    End Property
End Class

Public Class MediaInfo
    Dim _ffmpeg_file As String = ""
    Dim _media_file As String = ""
    Dim _media_info As MetaData = Nothing

    Public Sub New(ByVal MediaFilePath As String)
        _ffmpeg_file = Application.StartupPath & "\ZenvitorConverter.dll"
        _media_file = MediaFilePath

    End Sub

    Public Function GetMediaInfo() As MetaData
        _media_info = New MetaData

        Dim run_cmd As New Process

        With run_cmd
            .StartInfo.FileName = _ffmpeg_file
            .StartInfo.UseShellExecute = False
            .StartInfo.RedirectStandardError = True
            .StartInfo.RedirectStandardOutput = True
            .StartInfo.CreateNoWindow = True
            ' The quotes keep a path containing spaces as one argument.
            .StartInfo.Arguments = " -i """ & _media_file & """"
        End With

        ' Attached before Start so that no error line arrives without a handler.
        AddHandler run_cmd.ErrorDataReceived, AddressOf OutputDataHandler
        run_cmd.Start()

        ' Priority can only be set on a running process, hence after Start.
        run_cmd.PriorityClass = ProcessPriorityClass.High

        run_cmd.BeginErrorReadLine()

        ' The parameterless wait also waits for the asynchronous line handlers to finish, so
        ' _media_info is complete when returned.
        run_cmd.WaitForExit()
        run_cmd.Close()
        run_cmd.Dispose()


        Return _media_info

    End Function

    Private Sub OutputDataHandler(ByVal sendingProcess As Object, ByVal outLine As DataReceivedEventArgs)
        ' Any exception while parsing a line is swallowed, so that line leaves the MetaData as it
        ' was.
        Try
            If Not String.IsNullOrEmpty(outLine.Data) Then
                Dim outPutText As String = outLine.Data.Trim
                ' Each block reuses outPutText, so once the Input line is reduced to its type, the
                ' later checks no longer match it.
                If outPutText.StartsWith("Input") And outPutText.Contains("#") Then
                    ' Example: "Input #0, flv, from 'a.flv':" becomes "flv". A list such as
                    ' "mov,mp4,m4a" is kept whole, up to the ", from '" before the file name.
                    outPutText = outPutText.Substring(outPutText.IndexOf(",") + 1).Trim
                    outPutText = outPutText.Substring(0, outPutText.IndexOf(", from '")).Trim
                    _media_info.MediaType = outPutText
                End If

                If outPutText.StartsWith("Duration") Then
                    ' Example: in "Duration: 00:01:30.50, start: 0.000000", ":" is at 8 and "," at
                    ' 21. Taking 21 characters from 9 and trimming gives "00:01:30.50, start:",
                    ' and cutting at "." leaves "00:01:30", which becomes 90.
                    outPutText = outPutText.Substring(outPutText.IndexOf(":") + 1, outPutText.IndexOf(",")).Trim

                    If outPutText.Contains(".") Then
                        outPutText = outPutText.Substring(0, outPutText.IndexOf("."))
                    End If
                    _media_info.Duration = calc_duration(outPutText)
                End If


                ' Every video stream line marks the media as not audio-only, even when no size is
                ' found.
                If outPutText.StartsWith("Stream #") And outPutText.Contains("Video") Then
                    _media_info.IsAudio = False
                    Dim contents() As String = outPutText.Split(","c)
                    Dim tmp_array() As String
                    For Each p As String In contents
                        p = p.Trim
                        ' Example: "1280x720 [SAR 1:1 DAR 16:9]" is cut at its first space to
                        ' "1280x720" and split into 1280 and 720. Parts whose halves are not both
                        ' numeric are skipped, and a later match overwrites an earlier one.
                        If p.Contains("x") Then
                            If p.Contains(" ") Then
                                p = p.Substring(0, p.IndexOf(" ")).Trim
                            End If

                            If p.Contains("x") Then
                                tmp_array = p.Split("x"c)
                                If IsNumeric(tmp_array(0)) And IsNumeric(tmp_array(1)) Then
                                    _media_info.Width = CInt(tmp_array(0))
                                    _media_info.Height = CInt(tmp_array(1))
                                End If
                            End If
                        End If

                    Next


                End If

            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Expects "h:m:s", so "01:02:03" gives 3600 + 120 + 3 = 3723. Fewer than three parts or a
    ''' non-numeric part throws, and the handler's Catch leaves Duration unchanged.
    ''' </summary>
    Private Function calc_duration(ByVal duration As String) As Int32

        Dim hours, minutes, seconds As Int32
        Dim time() As String = duration.Split(":"c)
        hours = CInt(time(0))
        minutes = CInt(time(1))
        seconds = CInt(time(2))
        Return hours * 3600 + minutes * 60 + seconds
    End Function


End Class
