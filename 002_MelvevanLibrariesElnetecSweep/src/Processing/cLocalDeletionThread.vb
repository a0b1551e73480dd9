' Deletes the files in a local destination folder that are not part of the current sweep, and
' counts each deleted file in iDeletedItems. InternalDelete starts at m_sDestinationPath with
' m_sMask. When recursion is on, CleanDestination then descends into subfolders and removes any
' that are left empty. The base class's Abort and FileNotInSweep steer the walk: Abort is checked
' before each file and each folder.
Imports Melvevan.Libraries.VelviTia.ErrorHandling

Namespace Processing
    Public Class cLocalDeletionThread : Inherits cDeletionThreadBase

        Private m_sMask As String

        Public Sub New(ByVal sDestinationPath As String, ByVal sMask As String, ByVal dtIgnoredFiles As SweepData.SweepFilesDataTable, ByVal bRecurse As Boolean)
            MyBase.New(sDestinationPath, dtIgnoredFiles, bRecurse)
            m_sMask = sMask
        End Sub

        ''' <summary>
        ''' Does nothing when the destination folder is missing, and iDeletedItems is left
        ''' unchanged.
        ''' </summary>
        Public Overrides Sub InternalDelete(ByRef iDeletedItems As Integer)
            If IO.Directory.Exists(m_sDestinationPath) Then
                CleanDestination(m_sDestinationPath, m_sMask, m_bRecurse, iDeletedItems)
            End If
        End Sub

        Private Sub CleanDestination(ByVal sPath As String, ByVal sMask As String, ByVal bRecurse As Boolean, ByRef iDeletedItems As Integer)
            Dim foundFiles() As String
            Dim foundFolders() As String
            Dim lCount As Integer
            Dim oFile As IO.FileInfo
            Try
                If Abort = False Then
                    Try
                        foundFiles = IO.Directory.GetFiles(sPath, sMask)
                        For lCount = 0 To foundFiles.Length - 1

                            If Abort = True Then Exit For
                            Try
                                oFile = New IO.FileInfo(foundFiles(lCount))
                                RaiseSetCurrentFile(sPath, oFile.Name, oFile.Length)
                                ' Files listed in the sweep are kept; only the others are deleted
                                ' and counted.
                                If (FileNotInSweep(oFile.FullName)) Then
                                    oFile.Attributes = IO.FileAttributes.Normal
                                    If SafeDelete(oFile) = True Then iDeletedItems += 1
                                End If
                            Catch ex As Exception
                                ' An error on one file is logged, and the loop moves on to the
                                ' next file.
                                GenericDebug.ErrorFeedback(ex.Message)
                            End Try
                        Next
                        If bRecurse = True Then
                            foundFolders = System.IO.Directory.GetDirectories(sPath)
                            For lCount = 0 To foundFolders.Length - 1
                                ' Subfolders are cleaned with "*.*", so the mask filters only the
                                ' top folder. A subfolder emptied this way is then removed, but
                                ' removed folders are not added to iDeletedItems.
                                CleanDestination(foundFolders(lCount), "*.*", True, iDeletedItems)
                                If Abort = False Then SafeDelete(foundFolders(lCount))
                            Next
                        End If

                    Catch ex As Exception
                        GenericDebug.ErrorFeedback(ex.Message)
                    End Try
                End If
            Catch ex As Exception
                g_Debug.HandleError(ex)
            End Try
        End Sub

        ''' <summary>
        ''' Returns True when the file is gone; a failure is logged as a warning and returns False,
        ''' the default.
        ''' </summary>
        Private Function SafeDelete(ByVal oFI As IO.FileInfo) As Boolean
            Try
                oFI.Attributes = IO.FileAttributes.Normal
                oFI.Delete()
                Return True
            Catch ex As Exception
                GenericDebug.WarningFeedback("Could not delete : " & oFI.FullName & "    Details : " & ex.Message)
            End Try
        End Function

        Private Function SafeDelete(ByVal sFolder As String) As Boolean
            Dim oDI As New System.IO.DirectoryInfo(sFolder)
            Try
                ' Only a folder with no entries left is deleted, so a folder still holding kept
                ' files stays; such a folder returns False, the default.
                If oDI.GetFileSystemInfos.Length = 0 Then
                    oDI.Delete()
                    Return True
                End If
            Catch ex As Exception
                GenericDebug.WarningFeedback("Could not delete : " & sFolder & "    Details : " & ex.Message)
            End Try
        End Function

        Public ReadOnly Property Mask() As String
            Get
                Return m_sMask
            End Get
        End Property
    End Class
End Namespace
