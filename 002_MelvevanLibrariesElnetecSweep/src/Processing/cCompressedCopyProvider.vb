Imports Ionic.Zip
Imports Melvevan.Libraries.VelviTia.ErrorHandling

Namespace Processing
    ''' <summary>
    ''' Writes the sweep's files into a zip archive at the destination (one archive per file with
    ''' UseIndividualCompression), at the schedule's compression level and with its password when
    ''' UsePassword. Entries keep their destination paths; the sweep index goes in too.
    ''' </summary>
    Public Class cCompressedCopyProvider : Inherits cSweepProviderBase
        Private m_oZip As ZipFile

        Public Sub New(ByVal sDestinationPath As String, ByVal stSweepInfo As cSweepInfo, ByVal dtSweepFiles As SweepData.SweepFilesDataTable, ByVal oSchedule As Storage.ProjectConfig.SchedulesRow, ByVal oProject As Storage.ProjectConfig.ProjectsRow)
            MyBase.New(sDestinationPath, "Compressing Files...", stSweepInfo, dtSweepFiles, oSchedule, oProject)
        End Sub

        ''' <summary>The single archive: the project's name, in the destination.</summary>
        Public ReadOnly Property ArchiveFileName() As String
            Get
                ' The single archive's path, for example destination D:\Backup and project Docs
                ' give D:\Backup\Docs.zip; it is used only when UseIndividualCompression is off.
                Return IO.Path.Combine(m_sDestinationPath, m_oProject.ProjectName & ".zip")
            End Get
        End Property

        ''' <summary>
        ''' Each archive gets the same settings: compression level 6 when the schedule has none, the
        ''' password only when UsePassword is set and not null, and the progress handler that
        ''' reports the bytes saved.
        ''' </summary>
        Private Function NewArchive() As ZipFile
            Dim oZip As New ZipFile
            oZip.CompressionLevel = CType(If(m_oSchedule.IsCompressionLevelNull, 6, m_oSchedule.CompressionLevel), Ionic.Zlib.CompressionLevel)
            If Not m_oSchedule.IsUsePasswordNull AndAlso m_oSchedule.UsePassword Then oZip.Password = m_oSchedule.ArchivePassword
            AddHandler oZip.SaveProgress, AddressOf Zip_SaveProgress
            Return oZip
        End Function

        ''' <summary>The entry's folder: the destination folder relative to the destination.</summary>
        Private Function EntryFolder(ByVal drSweepFile As SweepData.SweepFilesRow) As String
            ' Trimming the trailing separator makes "D:\Backup" and "D:\Backup\" give the same
            ' root, so the substring below never leaves a stray separator.
            Dim sRoot As String = IO.Path.GetFullPath(m_sDestinationPath).TrimEnd(IO.Path.DirectorySeparatorChar)
            Dim sFolder As String = IO.Path.GetFullPath(drSweepFile.DestinationPath)
            ' For example, root D:\Backup and destination D:\Backup\Docs\Letters give
            ' "\Docs\Letters", then "Docs\Letters" once trimmed; a folder outside the root keeps
            ' its full path.
            If sFolder.StartsWith(sRoot, StringComparison.OrdinalIgnoreCase) Then sFolder = sFolder.Substring(sRoot.Length)
            Return sFolder.Trim(IO.Path.DirectorySeparatorChar)
        End Function

        Protected Overrides Function InternalPerformPreProcessingActions() As Boolean
            ' The destination must exist before the shared archive or the index file is saved into
            ' it.
            IO.Directory.CreateDirectory(m_sDestinationPath)
            ' The shared archive exists only when files are not compressed one by one; otherwise
            ' m_oZip stays Nothing.
            If Not m_oSchedule.UseIndividualCompression Then m_oZip = NewArchive()
            Return True
        End Function

        Protected Overrides Function InternalProcessFile(ByVal drSweepFile As SweepData.SweepFilesRow, ByRef sMessage As String) As FileProcessedState
            Try
                ' Per-file mode saves each archive at once beside the file's destination name, for
                ' example report.doc becomes report.doc.zip, creating its folder first.
                If m_oSchedule.UseIndividualCompression Then
                    Using oZip As ZipFile = NewArchive()
                        oZip.AddFile(drSweepFile.FullFileName, EntryFolder(drSweepFile))
                        IO.Directory.CreateDirectory(drSweepFile.DestinationPath)
                        oZip.Save(drSweepFile.DestinationFullFileName & ".zip")
                    End Using
                Else
                    ' In shared mode the file is only added here; nothing is written until
                    ' InternalSaveSweepIndex saves the archive.
                    m_oZip.AddFile(drSweepFile.FullFileName, EntryFolder(drSweepFile))
                End If
                Return FileProcessedState.fps_Processed
            Catch ex As Exception
                ' The message goes back through the ByRef parameter so the base class can record
                ' why the file errored.
                sMessage = ex.Message
                Return FileProcessedState.fps_Errored
            End Try
        End Function

        Protected Overrides Function InternalSaveSweepIndex() As Boolean
            Try
                ' The index is written to a string so it can go into the archive as an entry
                ' without a temporary file.
                Using swIndex As New IO.StringWriter
                    m_dtSweepFiles.WriteXml(swIndex)
                    If m_oSchedule.UseIndividualCompression Then
                        ' With no shared archive, the index is saved as a plain file in the
                        ' destination.
                        IO.File.WriteAllText(IO.Path.Combine(m_sDestinationPath, cFileSystemProvider.INDEX_FILE), swIndex.ToString)
                    Else
                        ' The index is added after every file, just before the archive is saved.
                        m_oZip.AddEntry(cFileSystemProvider.INDEX_FILE, swIndex.ToString)
                        RaiseStatusFeedback("Writing " & ArchiveFileName)
                        m_oZip.Save(ArchiveFileName)
                    End If
                End Using
                GenericDebug.InfoFeedback("Index File has been saved.")
                Return True
            Catch ex As Exception
                GenericDebug.ErrorFeedback("The archive could not be written. Reason : " & ex.Message)
            Finally
                ' The shared archive is disposed whether or not the save worked; on failure the
                ' function returns its default False.
                If Not IsNothing(m_oZip) Then m_oZip.Dispose()
            End Try
        End Function

        Private Sub Zip_SaveProgress(ByVal sender As Object, ByVal e As SaveProgressEventArgs)
            ' Only the entry-bytes-read events are reported, giving the current entry's name with
            ' its total and transferred byte counts.
            If e.EventType = ZipProgressEventType.Saving_EntryBytesRead Then
                RaiseSetCurrentFileProgress(e.CurrentEntry.FileName, e.TotalBytesToTransfer, e.BytesTransferred)
            End If
        End Sub
    End Class
End Namespace
