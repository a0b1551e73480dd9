Namespace Processing
    ''' <summary>
    ''' Deletes, on its own thread, what lies in the destination but is not part of the sweep. The
    ''' thread runs Delete: Start, the subclass's InternalDelete, then Complete.
    ''' </summary>
    Public MustInherit Class cDeletionThreadBase
        Public Event Start()
        Public Event Complete()
        Public Event SetCurrentFile(ByVal sPath As String, ByVal sName As String, ByVal lSize As Long)

        Protected m_sDestinationPath As String
        Protected m_bRecurse As Boolean
        Private ReadOnly m_hsSweepFiles As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        Private m_bAbort As Boolean

        Public Sub New(ByVal sDestinationPath As String, ByVal dtIgnoredFiles As SweepData.SweepFilesDataTable, ByVal bRecurse As Boolean)
            m_sDestinationPath = sDestinationPath
            m_bRecurse = bRecurse
            For Each oRow As SweepData.SweepFilesRow In dtIgnoredFiles
                m_hsSweepFiles.Add(FullPath(oRow.DestinationFullFileName))
            Next
        End Sub

        Public Property Abort() As Boolean
            Get
                Return m_bAbort
            End Get
            Set(ByVal value As Boolean)
                m_bAbort = value
            End Set
        End Property

        Public MustOverride Sub InternalDelete(ByRef iDeletedItems As Integer)

        ''' <summary>The thread's entry.</summary>
        Public Sub Delete()
            Dim iDeletedItems As Integer
            RaiseEvent Start()
            Try
                InternalDelete(iDeletedItems)
                Melvevan.Libraries.VelviTia.ErrorHandling.GenericDebug.InfoFeedback("Deleted from destination : " & iDeletedItems)
            Catch ex As Exception
                mGlobals.g_Debug.HandleError(ex)
            Finally
                RaiseEvent Complete()
            End Try
        End Sub

        ''' <summary>Whether no file of the sweep is copied to this destination file.</summary>
        Protected Function FileNotInSweep(ByVal sFullName As String) As Boolean
            Return Not m_hsSweepFiles.Contains(FullPath(sFullName))
        End Function

        ''' <summary>The paths use both separators ("\" from QualifyPath); either stands for the same folder.</summary>
        Private Shared Function FullPath(ByVal sPath As String) As String
            Return IO.Path.GetFullPath(sPath.Replace("\"c, "/"c))
        End Function

        Protected Sub RaiseSetCurrentFile(ByVal sPath As String, ByVal sName As String, ByVal lSize As Long)
            RaiseEvent SetCurrentFile(sPath, sName, lSize)
        End Sub
    End Class
End Namespace
