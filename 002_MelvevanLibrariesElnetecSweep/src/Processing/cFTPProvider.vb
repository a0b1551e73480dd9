' Uploads the files of a sweep to an FTP server, with cSweepProviderBase calling the overrides.
' For each file, InternalProcessFile has ValidateFolder create and enter each level of the
' destination folder. It then deletes any existing remote copy, streams the new one up through
' PerformStreamedUpload and checks that it exists afterwards. InternalSaveSweepIndex writes the
' sweep file table as XML and uploads it as sweepindex.xml. Server access takes RemoteServer,
' UserName and Password from m_oSchedule, with a new FTPclient made in each method, while the
' shared TestConnection takes its login details as arguments.
Imports System.IO
Imports System.Net
Imports Melvevan.Libraries.VelviTia.ErrorHandling

Namespace Processing

    Public Class cFTPProvider : Inherits cSweepProviderBase

        ''' <summary>
        ''' Chunk size in bytes for PerformStreamedUpload; the copy buffer is this long, and
        ''' progress is raised once per chunk.
        ''' </summary>
        Private Const BUFFERSIZE As Long = 2048

        ''' <summary>
        ''' The caption "Uploading Files..." is passed to the base together with the destination
        ''' root, sweep data, schedule and project.
        ''' </summary>
        Public Sub New(ByVal sDestinationPath As String, ByVal stSweepInfo As cSweepInfo, ByVal dtSweepFiles As SweepData.SweepFilesDataTable, ByVal oSchedule As Storage.ProjectConfig.SchedulesRow, ByVal oProject As Storage.ProjectConfig.ProjectsRow)
            MyBase.New(sDestinationPath, "Uploading Files...", stSweepInfo, dtSweepFiles, oSchedule, oProject)
        End Sub

#Region "Overrides"


        ''' <summary>
        ''' Returns True once the index is uploaded, and False, the default, if writing or uploading
        ''' throws; the error is only logged. "sweepindex.xml" is appended straight to
        ''' m_sDestinationPath with no separator added.
        ''' </summary>
        Protected Overrides Function InternalSaveSweepIndex() As Boolean
            Dim sTmp As String = My.Computer.FileSystem.GetTempFileName
            Try
                Dim ftp As New Utilities.FTP.FTPclient(m_oSchedule.RemoteServer, m_oSchedule.UserName, m_oSchedule.Password)

                m_dtSweepFiles.WriteXml(sTmp)
                ftp.Upload(sTmp, m_sDestinationPath & "sweepindex.xml")
                GenericDebug.InfoFeedback("Index File has been uploaded.")
                Return True
            Catch ex As Exception
                GenericDebug.InfoFeedback("Index File creation failed. Reason : " & ex.Message)
            Finally
                ' The local copy is only needed for the upload.
                If IO.File.Exists(sTmp) Then IO.File.Delete(sTmp)
            End Try

        End Function

        ''' <summary>
        ''' Returns fps_Processed or fps_Errored. Any failure in the delete, upload or verify stage
        ''' becomes fps_Errored rather than an exception, and sMessage is left unchanged; a
        ''' destination folder that cannot be made errs the file with its reason in sMessage.
        ''' </summary>
        Protected Overrides Function InternalProcessFile(ByVal drSweepFile As SweepData.SweepFilesRow, ByRef sMessage As String) As FileProcessedState
            Dim eRetVal As FileProcessedState = FileProcessedState.fps_Unknown
            Dim sLastPath As String = ""
            Dim ftp As New Utilities.FTP.FTPclient(m_oSchedule.RemoteServer, m_oSchedule.UserName, m_oSchedule.Password)
            Try
                ' The row itself is rewritten with forward slashes, because FTP paths use "/" and
                ' ValidateFolder splits on it; "a\b" becomes "a/b".
                drSweepFile.DestinationPath = drSweepFile.DestinationPath.Replace("\", "/")
                ' sLastPath starts empty on every call, so ValidateFolder runs for every file
                ' whose destination path is not empty. A folder that cannot be made or entered
                ' errs the file, with the reason reported when logging is verbose.
                If sLastPath <> drSweepFile.DestinationPath Then
                    If Me.ValidateFolder(drSweepFile.DestinationPath, VerboseLogging) = False Then
                        sMessage = "The folder " & drSweepFile.DestinationPath & " could not be created or entered"
                        Return FileProcessedState.fps_Errored
                    End If
                    sLastPath = drSweepFile.DestinationPath
                End If
                Try
                    ' Removing an existing remote copy first means the existence check after the
                    ' upload can only be met by the new file.
                    If ftp.FtpFileExists(drSweepFile.DestinationFullFileName) Then
                        If VerboseLogging Then GenericDebug.Feedback(GenericDebug.eMessageLevel.levelInformation, "Deleteing - " & drSweepFile.FullFileName)
                        ftp.FtpDelete(drSweepFile.DestinationFullFileName)
                    End If
                    If VerboseLogging Then GenericDebug.Feedback(GenericDebug.eMessageLevel.levelInformation, "Uploading - " & drSweepFile.FullFileName)
                    ' An upload cut short by an abort leaves a partial remote file, so it errs.
                    If Me.PerformStreamedUpload(drSweepFile.FullFileName, drSweepFile.DestinationFullFileName) = False Then
                        Throw New ApplicationException("The upload of " & drSweepFile.DestinationFullFileName & " was not completed")
                    End If
                    If ftp.FtpFileExists(drSweepFile.DestinationFullFileName) = False Then
                        Throw New ApplicationException("The upload of " & drSweepFile.DestinationFullFileName & " seems to have failed")
                    End If
                    eRetVal = FileProcessedState.fps_Processed
                    ' Only a successful row is rewritten to "UserName@RemoteServer%path", for
                    ' example "user@host%dir/file.txt"; an errored row keeps its plain
                    ' destination.
                    drSweepFile.DestinationFullFileName = GetHostString() & "%" & drSweepFile.DestinationFullFileName
                Catch ex As Exception
                    eRetVal = FileProcessedState.fps_Errored
                End Try
            Catch ex As Exception
                ' Failures outside the inner block, such as a null DestinationPath at the Replace,
                ' reach the caller as exceptions instead of becoming fps_Errored.
                Throw ex
            End Try

            Return eRetVal
        End Function

#End Region

        Private Function GetHostString() As String
            Return m_oSchedule.UserName & "@" & m_oSchedule.RemoteServer
        End Function

        Private Function PerformStreamedUpload(ByVal sSourceFile As String, ByVal sDestinationFile As String) As Boolean
            Dim bRetVal As Boolean
            Dim lCopiedBytes As Long

            Dim fsSourceFile As FileStream = Nothing
            Dim osDestinationFileStream As Stream = Nothing

            Dim bytBuffer() As Byte = New Byte(BUFFERSIZE - 1) {}
            Dim iReadBytes As Integer

            Dim sHost As String = m_oSchedule.RemoteServer
            Dim sUserName As String = m_oSchedule.UserName
            Dim sPassword As String = m_oSchedule.Password
            Try
                If sHost.StartsWith("ftp://") = False Then sHost = "ftp://" + sHost
                Dim sPath As String = sHost & "/" & sDestinationFile
                Dim reqFTPUplodFile As FtpWebRequest = CType(WebRequest.Create(sPath), FtpWebRequest)
                reqFTPUplodFile.Credentials = New Net.NetworkCredential(sUserName, sPassword)
                ' KeepAlive False closes the control connection after this request, and UseBinary
                ' sends the bytes unchanged instead of in ASCII mode.
                reqFTPUplodFile.KeepAlive = False
                reqFTPUplodFile.UseBinary = True
                reqFTPUplodFile.Method = WebRequestMethods.Ftp.UploadFile
                fsSourceFile = New FileStream(sSourceFile, FileMode.Open, FileAccess.Read, FileShare.Read)
                osDestinationFileStream = reqFTPUplodFile.GetRequestStream()

                If IsNothing(fsSourceFile) = True Then Throw New ApplicationException("Unable to open : " & sSourceFile & " for Reading")
                If IsNothing(osDestinationFileStream) = True Then Throw New Exception("Unable to create : " & sDestinationFile & " for Uploading")

                iReadBytes = fsSourceFile.Read(bytBuffer, 0, bytBuffer.Length)
                ' m_bAbort is checked before each chunk, so an abort stops the copy at the next
                ' chunk boundary.
                Do While iReadBytes > 0 And m_bAbort = False
                    osDestinationFileStream.Write(bytBuffer, 0, iReadBytes)
                    lCopiedBytes += iReadBytes
                    RaiseSetCurrentFileProgress(sSourceFile, fsSourceFile.Length, lCopiedBytes)
                    iReadBytes = fsSourceFile.Read(bytBuffer, 0, bytBuffer.Length)
                Loop
                osDestinationFileStream.Close()
                ' Clearing the variable keeps the Finally block from closing the request stream a
                ' second time.
                osDestinationFileStream = Nothing
                ' A 5000-byte file goes up as 2048, 2048 and 904 bytes, totalling 5000, so the
                ' result is True; an abort after the first chunk leaves 2048 and gives False.
                bRetVal = (lCopiedBytes = fsSourceFile.Length)
            Catch ex As Exception
                Throw ex
            Finally
                ' Once the source is open, its progress is reset to zero on every exit, success or
                ' failure.
                If IsNothing(fsSourceFile) = False Then RaiseSetCurrentFileProgress(sSourceFile, fsSourceFile.Length, 0)
                If IsNothing(fsSourceFile) = False Then fsSourceFile.Close()
                If IsNothing(osDestinationFileStream) = False Then osDestinationFileStream.Close()
            End Try

            Return bRetVal
        End Function

        ''' <summary>
        ''' Probes a login in a fixed order: read the current directory, remove any leftover LS_TEST
        ''' folder, create it, upload an empty file into it, then delete the file and the folder. A
        ''' failure at reading, creating or uploading replaces sErr with its message and returns
        ''' False, the default. A failed file or folder delete only appends a line to sErr, and the
        ''' result is still True.
        ''' </summary>
        Public Shared Function TestConnection(ByVal sServer As String, ByVal sUsername As String, ByVal sPassword As String, ByVal sRoot As String, ByRef sErr As String) As Boolean
            Try
                Dim ftp As New Utilities.FTP.FTPclient(sServer, sUsername, sPassword)
                Dim sCurrentPath As String = ftp.CurrentDirectory
                Dim sWorkingPath As String
                If sCurrentPath = "" Then
                    Throw New ApplicationException("Current Directory test failed at the Root Location. Please check Login details.")
                End If
                ' With "/" as the current directory, the test folder is "/LS_TEST/".
                sWorkingPath = sCurrentPath & "LS_TEST/"

                ' A listing that throws is taken to mean the folder is absent, which leaves
                ' liSubFolder Nothing; a listing that succeeds means a leftover folder, which is
                ' deleted first.
                Dim liSubFolder As Object = Nothing
                Try
                    liSubFolder = ftp.ListDirectoryDetail(sWorkingPath)
                Catch
                End Try
                If Not IsNothing(liSubFolder) Then
                    ftp.FtpDeleteDirectory(sWorkingPath)
                End If
                liSubFolder = Nothing
                ' If the folder still lists after the delete attempt, creation is skipped and a
                ' note is added to sErr instead of failing the test.
                Try
                    liSubFolder = ftp.ListDirectoryDetail(sWorkingPath)
                Catch
                End Try
                If IsNothing(liSubFolder) = True Then
                    If ftp.FtpCreateDirectory(sWorkingPath) = False Then
                        Throw New ApplicationException("Folder creation failed at the Root Location. Please check Permissons")
                    End If
                Else
                    sErr &= "Folder creation test was not run. It appears the test Folder was already present and could not be removed." & vbNewLine
                End If

                ' An empty temp file serves as the upload payload; the Finally deletes it locally
                ' whatever the upload result.
                Dim sTmp As String = My.Computer.FileSystem.GetTempFileName
                Dim wr As System.IO.StreamWriter
                wr = System.IO.File.CreateText(sTmp)
                wr.Close()
                Try
                    If ftp.Upload(sTmp, sWorkingPath & "/test.log") = False Then
                        Throw New ApplicationException("Upload test failed. Please check Permissons")
                    End If
                Finally
                    System.IO.File.Delete(sTmp)
                End Try

                If ftp.FtpDelete(sWorkingPath & "/test.log") = False Then
                    sErr &= "File deletion test failed. Please check Permissons" & vbNewLine

                End If

                If ftp.FtpDeleteDirectory(sWorkingPath) = False Then
                    sErr &= "Folder deletion test failed. Please check Permissons" & vbNewLine
                End If

                Return True
            Catch ex As Exception
                sErr = ex.Message
            End Try
        End Function

        ''' <summary>
        ''' Walks sDest one "/"-separated segment at a time from the client's current directory,
        ''' trying to create each level and then changing into it. For "a/b" it tries
        ''' "&lt;current&gt;a/" and then "&lt;current&gt;a/b/". A create that returns False is only
        ''' logged, because the level may already exist. The deciding check is whether
        ''' CurrentDirectory then reports the new path. Success resets the client to "/" and returns
        ''' True, and any exception returns False, the default.
        ''' </summary>
        Protected Overrides Function ValidateFolder(ByVal sDest As String, Optional ByVal bVerbose As Boolean = False) As Boolean

            Dim tokens() As String
            Dim sTmpBuilder As String
            Dim sToken As String
            Dim ftp As New Utilities.FTP.FTPclient(m_oSchedule.RemoteServer, m_oSchedule.UserName, m_oSchedule.Password)

            Try
                tokens = sDest.Split("/"c)
                For Each sToken In tokens
                    sTmpBuilder = ftp.CurrentDirectory & sToken & "/"
                    If ftp.FtpCreateDirectory(sTmpBuilder) Then
                        If bVerbose Then GenericDebug.Feedback(GenericDebug.eMessageLevel.levelInformation, "Created : " & sTmpBuilder)
                    Else
                        If bVerbose Then GenericDebug.Feedback(GenericDebug.eMessageLevel.levelInformation, "Did not create : " & sTmpBuilder)
                    End If
                    ftp.CurrentDirectory = sTmpBuilder
                    If (ftp.CurrentDirectory <> sTmpBuilder) Then
                        Throw New ApplicationException("Unable to chnge to " & sTmpBuilder & ". The Directory may not have been created")
                    End If
                Next
                ftp.CurrentDirectory = "/"
                Return True
            Catch ex As Exception
                If bVerbose Then GenericDebug.Feedback(GenericDebug.eMessageLevel.levelError, ex.Message)
            End Try

        End Function

    End Class


End Namespace
