' Stand-in for the DirectX renderer Microsoft.DirectX.AudioVideoPlayback.Video. It draws no
' frames: it reads the length of the file with ffprobe and keeps a play position that runs with
' the clock while playing.
Namespace Microsoft.DirectX.AudioVideoPlayback
    Public Class Video
        Implements IDisposable

        Private ReadOnly _duration As Double
        Private _position As Double = 0
        Private _startedAt As DateTime
        Private _playing As Boolean = False

        Public Property Owner As Control

        Public Sub New(ByVal fileName As String)
            If Not IO.File.Exists(fileName) Then Throw New IO.FileNotFoundException(fileName)
            ' The DirectX class opens the file through DirectShow; this stub instead starts an
            ' ffprobe process by its bare name, so construction fails when no ffprobe can be
            ' started. It throws InvalidOperationException when ffprobe reports neither a duration
            ' nor a frame count with a frame rate.
            Dim text As String = FFprobe("-show_entries format=duration", fileName)
            If Not Double.TryParse(text, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, _duration) Then
                ' An AMV header gives no length: it is the frame count over the frame rate.
                Dim frames As String() = FFprobe("-select_streams v -count_packets -show_entries stream=nb_read_packets,r_frame_rate", fileName).Split({vbLf, "/"}, StringSplitOptions.RemoveEmptyEntries)
                If frames.Length < 3 Then Throw New InvalidOperationException("Cannot read the length of " & fileName)
                _duration = CDbl(frames(2)) * CDbl(frames(1)) / CDbl(frames(0))
            End If
        End Sub

        Private Shared Function FFprobe(ByVal entries As String, ByVal fileName As String) As String
            Dim probe As New Diagnostics.Process
            With probe.StartInfo
                .FileName = "ffprobe"
                .Arguments = "-v error " & entries & " -of default=noprint_wrappers=1:nokey=1 """ & fileName & """"
                .UseShellExecute = False
                .RedirectStandardOutput = True
                .CreateNoWindow = True
            End With
            probe.Start()
            Dim text As String = probe.StandardOutput.ReadToEnd.Trim
            probe.WaitForExit()
            Return text
        End Function

        Public ReadOnly Property Duration As Double
            Get
                Return _duration
            End Get
        End Property

        Public Property CurrentPosition As Double
            Get
                If _playing Then Return Math.Min(_duration, _position + (DateTime.Now - _startedAt).TotalSeconds)
                Return _position
            End Get
            Set(ByVal value As Double)
                _position = Math.Max(0, Math.Min(_duration, value))
                _startedAt = DateTime.Now
            End Set
        End Property

        Public Sub Play()
            If Not _playing Then
                _startedAt = DateTime.Now
                _playing = True
            End If
        End Sub

        Public Sub Pause()
            _position = CurrentPosition
            _playing = False
        End Sub

        Public Sub [Stop]()
            _playing = False
            _position = 0
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            _playing = False
            Owner = Nothing
        End Sub
    End Class
End Namespace
