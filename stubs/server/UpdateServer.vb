' Stand-in for the vendor's update and report server. It listens on 127.0.0.1 only; the program
' reaches it through http_proxy. A GET is answered with the update XML file it is given, and the
' body of a POST (the usage report) is recorded, one line each, in the log file with every request.
' Usage: UpdateServer.exe port update.xml log
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Module UpdateServer
    Sub Main(ByVal args As String())
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        listener.Start()
        Do
            Using client As TcpClient = listener.AcceptTcpClient(), stream As NetworkStream = client.GetStream()
                Try
                    Serve(stream, args(1), args(2))
                Catch ex As Exception
                    File.AppendAllText(args(2), "ERROR " & ex.Message & vbLf)
                End Try
            End Using
        Loop
    End Sub

    Private Sub Serve(ByVal stream As NetworkStream, ByVal updateFile As String, ByVal logFile As String)
        Dim reader As New StreamReader(stream, Encoding.ASCII)
        Dim requestLine As String = reader.ReadLine()
        Dim length As Integer = 0
        Dim header As String = reader.ReadLine()
        While Not String.IsNullOrEmpty(header)
            If header.ToLower.StartsWith("content-length:") Then length = CInt(header.Substring(15).Trim)
            header = reader.ReadLine()
        End While
        Dim body(length - 1) As Char
        Dim read As Integer = 0
        While read < length
            read += reader.Read(body, read, length - read)
        End While
        File.AppendAllText(logFile, requestLine & vbLf & If(length > 0, "BODY " & New String(body) & vbLf, ""))
        Dim content As Byte() = If(requestLine.StartsWith("GET"), File.ReadAllBytes(updateFile), Encoding.ASCII.GetBytes("OK"))
        Dim head As Byte() = Encoding.ASCII.GetBytes("HTTP/1.0 200 OK" & vbCrLf & "Content-Type: text/xml" & vbCrLf & "Content-Length: " & content.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
        stream.Write(head, 0, head.Length)
        stream.Write(content, 0, content.Length)
    End Sub
End Module
