Namespace Processing
    Partial Public Class cSweeper
        ''' <summary>
        ''' Starts cleaning a file-system destination of the files that are no longer in the sweep;
        ''' WaitForDeletionThread waits for it. Archives, discs and servers are not cleaned here.
        ''' </summary>
        Private Sub PerformDestinationDeletion(ByVal bReport As Boolean)
            If IsNothing(m_oSchedule) OrElse m_bAbort Then Exit Sub
            If Not m_oSchedule.UseFileSystem OrElse m_oSchedule.UseCompression OrElse m_oSchedule.UseCDDVD OrElse m_oSchedule.UseFTP Then Exit Sub

            If bReport Then Melvevan.Libraries.VelviTia.ErrorHandling.GenericDebug.InfoFeedback("Cleaning " & m_sDestinationPath)
            m_oDeleteThread = New cLocalDeletionThread(m_sDestinationPath, "*.*", m_dtSweepFiles, True)
            m_thrDelete = New Threading.Thread(AddressOf m_oDeleteThread.Delete)
            m_thrDelete.IsBackground = True
            m_thrDelete.Start()
        End Sub
    End Class
End Namespace
