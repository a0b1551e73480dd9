Imports Melvevan.Libraries.VelviTia.ErrorHandling

Namespace Processing
    ''' <summary>
    ''' Stages the sweep's files under the temporary path (the rows' destinations point there), then
    ''' writes the staged folder, with the sweep index, to the disc at the destination.
    ''' </summary>
    Public Class cCDDVD : Inherits cFileSystemProvider
        Private ReadOnly m_sTemporaryPath As String

        Public Sub New(ByVal sDestinationPath As String, ByVal sTemporaryPath As String, ByVal stSweepInfo As cSweepInfo, ByVal dtSweepFiles As SweepData.SweepFilesDataTable, ByVal oSchedule As Storage.ProjectConfig.SchedulesRow, ByVal oProject As Storage.ProjectConfig.ProjectsRow)
            MyBase.New(sDestinationPath, stSweepInfo, dtSweepFiles, oSchedule, oProject)
            m_sTemporaryPath = sTemporaryPath
            m_sActivityVerb = "Staging Files..."
        End Sub

        ''' <summary>What an earlier run left staged is not written again.</summary>
        Protected Overrides Function InternalPerformPreProcessingActions() As Boolean
            If IO.Directory.Exists(m_sTemporaryPath) Then IO.Directory.Delete(m_sTemporaryPath, True)
            IO.Directory.CreateDirectory(m_sTemporaryPath)
            Return True
        End Function

        Protected Overrides Function InternalSaveSweepIndex() As Boolean
            Try
                m_dtSweepFiles.WriteXml(IO.Path.Combine(m_sTemporaryPath, INDEX_FILE))
                RaiseStatusFeedback("Writing to disc...")
                Dim oRecorder As New DiscBurning.DiscRecorder(m_sDestinationPath)
                If Not oRecorder.Burn(m_sTemporaryPath, m_oProject.ProjectName) Then Throw New ApplicationException(oRecorder.LastError)
                IO.Directory.Delete(m_sTemporaryPath, True)
                GenericDebug.InfoFeedback("The disc has been written.")
                Return True
            Catch ex As Exception
                GenericDebug.ErrorFeedback("The disc could not be written. Reason : " & ex.Message)
            End Try
        End Function
    End Class
End Namespace
