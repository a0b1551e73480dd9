Namespace Global.Melvevan.Libraries.VelviTia.Files
    ''' <summary>
    ''' CRC-32 checksum object. The callers only create it.
    ''' </summary>
    Public Class CRC32
    End Class

    Public Class cMD5
        ''' <summary>
        ''' The MD5 of the file's bytes as 32 lowercase hex digits.
        ''' </summary>
        Public Shared Function MD5OfFile(ByVal sPath As String) As String
            Using oMD5 As Security.Cryptography.MD5 = Security.Cryptography.MD5.Create(),
                  oStream As New IO.FileStream(sPath, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
                Return BitConverter.ToString(oMD5.ComputeHash(oStream)).Replace("-", "").ToLowerInvariant
            End Using
        End Function
    End Class

    Public Class FileHelpers
        ''' <summary>
        ''' Closes a stream or writer if there is one; a failure to close is only traced.
        ''' </summary>
        Public Shared Sub SafelyCloseStream(ByVal oStream As IDisposable)
            Try
                If Not IsNothing(oStream) Then oStream.Dispose()
            Catch ex As Exception
                Trace.WriteLine(ex.Message)
            End Try
        End Sub
    End Class
End Namespace
