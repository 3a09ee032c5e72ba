''' <summary>
''' Overwrites two four-byte fields of an existing file with zeros. UpdateHeader opens the file for
''' reading and writing into the shared myStream, then calls Update to write at byte offsets 4 and
''' 16, then closes the stream. Update depends on UpdateHeader having opened myStream first.
''' Failures are passed to Func.Log rather than thrown.
''' </summary>
Public Class Update_AMV_Header
    Private Shared myStream As System.IO.FileStream

    Public Shared Sub UpdateHeader(ByVal filename As String)
        Try
            myStream = New System.IO.FileStream(filename, System.IO.FileMode.Open, System.IO.FileAccess.ReadWrite)
            ' BitConverter.GetBytes on the Integer 0 gives four zero bytes, so the two calls cover
            ' bytes 4 to 7 and 16 to 19.
            Dim data As Byte() = BitConverter.GetBytes(0)
            Update(4, data.Length, data)
            Update(16, data.Length, data)
            myStream.Close()
        Catch ex As Exception
            Func.Log(ex.ToString(), True)
        End Try


    End Sub

    Private Shared Sub Update(ByVal pos As Integer, ByVal length As Integer, ByVal bytes As Byte())
        Try
            myStream.Seek(pos, System.IO.SeekOrigin.Begin)
            myStream.Write(bytes, 0, bytes.Length)
            ' This pads with zeros when fewer bytes than length are given; both calls here pass
            ' length equal to bytes.Length, so the loop does not run.
            If bytes.Length < length Then
                While length > bytes.Length
                    myStream.WriteByte(0)
                    length -= 1
                End While
            End If
            myStream.Flush()
        Catch ex As Exception
            Func.Log(ex.ToString(), True)
        End Try
    End Sub
End Class
