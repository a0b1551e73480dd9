Imports Melvevan.Libraries.VelviTia.ErrorHandling

Namespace Processing
    ''' <summary>
    ''' Copies each sweep file to its destination on a file system, skipping a file whose copy is
    ''' already there with the same size and time, and saves the sweep index beside the backup.
    ''' </summary>
    Public Class cFileSystemProvider : Inherits cSweepProviderBase
        Private Const BUFFERSIZE As Integer = 65536
        Public Const INDEX_FILE As String = "sweepindex.xml"

        Public Sub New(ByVal sDestinationPath As String, ByVal stSweepInfo As cSweepInfo, ByVal dtSweepFiles As SweepData.SweepFilesDataTable, ByVal oSchedule As Storage.ProjectConfig.SchedulesRow, ByVal oProject As Storage.ProjectConfig.ProjectsRow)
            MyBase.New(sDestinationPath, "Copying Files...", stSweepInfo, dtSweepFiles, oSchedule, oProject)
        End Sub

        Protected Overrides Function InternalProcessFile(ByVal drSweepFile As SweepData.SweepFilesRow, ByRef sMessage As String) As FileProcessedState
            Try
                Dim oSource As New IO.FileInfo(drSweepFile.FullFileName)
                Dim oTarget As New IO.FileInfo(drSweepFile.DestinationFullFileName)
                ' File systems keep times to their own precision (FAT to 2 seconds), so times this close count as equal.
                If oTarget.Exists AndAlso oTarget.Length = oSource.Length AndAlso Math.Abs((oTarget.LastWriteTimeUtc - oSource.LastWriteTimeUtc).TotalSeconds) < 2 Then
                    Return FileProcessedState.fps_Skipped
                End If
                ValidateFolder(drSweepFile.DestinationPath)
                CopyFile(oSource, oTarget)
                Return FileProcessedState.fps_Processed
            Catch ex As Exception
                sMessage = ex.Message
                Return FileProcessedState.fps_Errored
            End Try
        End Function

        ''' <summary>Copies in chunks, raising the progress of each; the copy keeps the source's time.</summary>
        Protected Sub CopyFile(ByVal oSource As IO.FileInfo, ByVal oTarget As IO.FileInfo)
            Dim abBuffer(BUFFERSIZE - 1) As Byte
            Dim lCopied As Long
            Dim iRead As Integer
            If oTarget.Exists Then oTarget.Attributes = IO.FileAttributes.Normal
            Using fsSource As New IO.FileStream(oSource.FullName, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite),
                  fsTarget As New IO.FileStream(oTarget.FullName, IO.FileMode.Create, IO.FileAccess.Write)
                iRead = fsSource.Read(abBuffer, 0, BUFFERSIZE)
                Do While iRead > 0
                    fsTarget.Write(abBuffer, 0, iRead)
                    lCopied += iRead
                    RaiseSetCurrentFileProgress(oSource.FullName, oSource.Length, lCopied)
                    iRead = fsSource.Read(abBuffer, 0, BUFFERSIZE)
                Loop
            End Using
            oTarget.LastWriteTimeUtc = oSource.LastWriteTimeUtc
        End Sub

        Protected Overrides Function InternalSaveSweepIndex() As Boolean
            Try
                IO.Directory.CreateDirectory(m_sDestinationPath)
                m_dtSweepFiles.WriteXml(IO.Path.Combine(m_sDestinationPath, INDEX_FILE))
                GenericDebug.InfoFeedback("Index File has been saved.")
                Return True
            Catch ex As Exception
                GenericDebug.InfoFeedback("Index File creation failed. Reason : " & ex.Message)
            End Try
        End Function
    End Class
End Namespace
