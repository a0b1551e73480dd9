' Stand-in for the Utilities.FTP client library (not served by any registry here): real FTP through
' the framework's FtpWebRequest. Paths that start with "/" are taken from the server's root, others
' from CurrentDirectory.
Imports System.Net

Namespace Utilities.FTP
    Public Class FTPclient
        Private ReadOnly m_sServer As String
        Private ReadOnly m_sUser As String
        Private ReadOnly m_sPassword As String
        Private m_sCurrentDirectory As String = "/"

        Public Sub New(ByVal sServer As String, ByVal sUser As String, ByVal sPassword As String)
            m_sServer = sServer
            If m_sServer.StartsWith("ftp://", StringComparison.OrdinalIgnoreCase) Then m_sServer = m_sServer.Substring(6)
            m_sServer = m_sServer.TrimEnd("/"c)
            m_sUser = sUser
            m_sPassword = sPassword
        End Sub

        ''' <summary>Always starts and ends with "/".</summary>
        Public Property CurrentDirectory As String
            Get
                Return m_sCurrentDirectory
            End Get
            Set(ByVal value As String)
                If Not value.StartsWith("/") Then value = "/" & value
                If Not value.EndsWith("/") Then value &= "/"
                m_sCurrentDirectory = value
            End Set
        End Property

        Private Function GetRequest(ByVal sPath As String, ByVal sMethod As String) As FtpWebRequest
            If Not sPath.StartsWith("/") Then sPath = m_sCurrentDirectory & sPath
            Do While sPath.Contains("//")
                sPath = sPath.Replace("//", "/")
            Loop
            Dim oRequest As FtpWebRequest = CType(WebRequest.Create("ftp://" & m_sServer & sPath), FtpWebRequest)
            oRequest.Credentials = New NetworkCredential(m_sUser, m_sPassword)
            oRequest.Method = sMethod
            oRequest.UseBinary = True
            oRequest.KeepAlive = False
            Return oRequest
        End Function

        Private Function Execute(ByVal sPath As String, ByVal sMethod As String) As Boolean
            Try
                Using oResponse As FtpWebResponse = CType(GetRequest(sPath, sMethod).GetResponse, FtpWebResponse)
                End Using
                Return True
            Catch ex As WebException
                Return False
            End Try
        End Function

        Public Function Upload(ByVal sLocalFile As String, ByVal sTarget As String) As Boolean
            Dim oRequest As FtpWebRequest = GetRequest(sTarget, WebRequestMethods.Ftp.UploadFile)
            Using oSource As New IO.FileStream(sLocalFile, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read), oTarget As IO.Stream = oRequest.GetRequestStream
                oSource.CopyTo(oTarget)
            End Using
            Using oResponse As FtpWebResponse = CType(oRequest.GetResponse, FtpWebResponse)
                Return oResponse.StatusCode = FtpStatusCode.ClosingData OrElse oResponse.StatusCode = FtpStatusCode.FileActionOK
            End Using
        End Function

        ''' <summary>Whether the file's name is in the listing of its folder.</summary>
        Public Function FtpFileExists(ByVal sFile As String) As Boolean
            Dim iSlash As Integer = sFile.LastIndexOf("/"c)
            Dim sFolder As String = If(iSlash < 0, m_sCurrentDirectory, sFile.Substring(0, iSlash + 1))
            Try
                Using oResponse As FtpWebResponse = CType(GetRequest(sFolder, WebRequestMethods.Ftp.ListDirectory).GetResponse, FtpWebResponse),
                      oReader As New IO.StreamReader(oResponse.GetResponseStream)
                    Dim sName As String = sFile.Substring(iSlash + 1)
                    Return oReader.ReadToEnd.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries).Any(Function(s) s = sName OrElse s.EndsWith("/" & sName))
                End Using
            Catch ex As WebException
                Return False
            End Try
        End Function

        Public Function FtpDelete(ByVal sFile As String) As Boolean
            Return Execute(sFile, WebRequestMethods.Ftp.DeleteFile)
        End Function

        Public Function FtpCreateDirectory(ByVal sDirectory As String) As Boolean
            Return Execute(sDirectory, WebRequestMethods.Ftp.MakeDirectory)
        End Function

        Public Function FtpDeleteDirectory(ByVal sDirectory As String) As Boolean
            Return Execute(sDirectory, WebRequestMethods.Ftp.RemoveDirectory)
        End Function

        ''' <summary>The lines of the server's detailed listing; a folder that is not there throws.</summary>
        Public Function ListDirectoryDetail(ByVal sDirectory As String) As List(Of String)
            Dim lstLines As New List(Of String)
            Using oResponse As FtpWebResponse = CType(GetRequest(sDirectory, WebRequestMethods.Ftp.ListDirectoryDetails).GetResponse, FtpWebResponse),
                  oReader As New IO.StreamReader(oResponse.GetResponseStream)
                Do While oReader.Peek >= 0
                    lstLines.Add(oReader.ReadLine)
                Loop
            End Using
            Return lstLines
        End Function
    End Class
End Namespace
