' Opens a media file with DirectX audio-video playback, returns its duration as text, and disposes
' the player.
Imports Microsoft.DirectX.AudioVideoPlayback
Public Class GetAMVInfo
    Private Shared Duration As String = ""


    Public Shared Function GetDuration(ByVal fileName As String) As String
        Using dvplayer As New Microsoft.DirectX.AudioVideoPlayback.Video(fileName)
            Return dvplayer.Duration
        End Using
    End Function
End Class
