' Maintains a project's included and excluded folder lists in the shared g_dsProjects dataset. It
' adds rows, deletes them singly or per project, and answers whether a path is listed. Paths pass
' through QualifyPath before they are stored or looked up, so the caller's form of a folder is
' compared with the same normalized form. Included folders are keyed by backup group, project and
' path, while excluded folders are keyed by path and project only, so the backup group stored on
' an excluded row plays no part in finding or removing it. Filter expressions double single
' quotes, so a name such as Q4's Docs stays inside the quoted literal.
Option Strict On
Option Explicit On 
Imports Melvevan.Libraries.VelviTia.General.mGlobals

Namespace Storage
    Public Class FolderHelper
        ''' <summary>
        ''' Adds the given Folder parameters to the Determine Dataset
        ''' </summary>
        ''' <param name="sFolder">The Folder Path to add</param>
        ''' <param name="bIncluded">Determines if the the Folder will be included with 
        ''' it's subfolders and files for Sweeping, indcluded is <b>TRUE</b>, or excluded.</param>
        Public Shared Sub AddFolder(ByRef sIdentifier As String, ByRef sFolder As String, ByVal sBackupGroup As String, _
                               ByVal bIsCustom As Boolean, ByVal bIncluded As Boolean, _
                               ByVal oProj As ProjectConfig.ProjectsRow)
            '
            sFolder = QualifyPath(sFolder)
            Dim oExcludedRow As ProjectConfig.ExcludedFoldersRow
            Dim oIncludedRow As ProjectConfig.IncludedFoldersRow
            '
            If bIncluded Then
                ' sFolder is ByRef, so the caller gets back the qualified path. A folder already
                ' present under the same key is left as it is and nothing is added, so repeated
                ' adds do not create duplicate rows.
                If IsNothing(g_dsProjects.IncludedFolders.FindByBackupGroupProjectNamePath(sBackupGroup, _
                        oProj.ProjectName, sFolder)) Then
                    'Included Folder
                    oIncludedRow = g_dsProjects.IncludedFolders.NewIncludedFoldersRow
                    ' SetParentRow links the row to the project through the dataset relation.
                    ' ProjectName is also written directly, so key lookups and Select filters on
                    ' it find the row.
                    oIncludedRow.SetParentRow(oProj)
                    oIncludedRow.IsCustom = bIsCustom
                    oIncludedRow.Identifier = sIdentifier
                    oIncludedRow.Path = sFolder
                    oIncludedRow.ProjectName = oProj.ProjectName
                    oIncludedRow.BackupGroup = sBackupGroup
                    g_dsProjects.IncludedFolders.AddIncludedFoldersRow(oIncludedRow)
                End If
            Else
                ' Because the excluded key ignores the backup group, a folder already excluded
                ' under one group is not added again for another.
                If IsNothing(g_dsProjects.ExcludedFolders.FindByPathProjectName(sFolder, oProj.ProjectName)) Then
                    'Excluded Folder
                    oExcludedRow = g_dsProjects.ExcludedFolders.NewExcludedFoldersRow
                    oExcludedRow.SetParentRow(oProj)
                    oExcludedRow.IsCustom = bIsCustom
                    oExcludedRow.Identifier = sIdentifier
                    oExcludedRow.Path = sFolder
                    oExcludedRow.ProjectName = oProj.ProjectName
                    oExcludedRow.BackupGroup = sBackupGroup
                    g_dsProjects.ExcludedFolders.AddExcludedFoldersRow(oExcludedRow)
                End If
            End If
        End Sub

        Public Shared Sub RemoveFolder(ByVal sFolder As String, ByVal sBackupGroup As String, ByVal sProjectName As String)
            ' Removes the folder from both lists; the excluded removal matches on path and project
            ' whatever sBackupGroup holds.
            RemoveFolder(sFolder, sBackupGroup, sProjectName, True)
            RemoveFolder(sFolder, sBackupGroup, sProjectName, False)
        End Sub
        Public Shared Sub RemoveFolder(ByVal sFolder As String, ByVal sBackupGroup As String, ByVal sProjectName As String, ByVal bIncluded As Boolean)
            Try
                Dim oRow As System.Data.DataRow
                '
                sFolder = QualifyPath(sFolder)
                ' A missing row is not an error. Delete marks an existing row as Deleted, or drops
                ' it at once if it was added since the last AcceptChanges. Exceptions go to
                ' g_Debug.HandleError and are not rethrown.
                If bIncluded Then
                    oRow = g_dsProjects.IncludedFolders.FindByBackupGroupProjectNamePath(sBackupGroup, sProjectName, sFolder)
                    If Not IsNothing(oRow) Then
                        oRow.Delete()
                    End If
                Else
                    oRow = g_dsProjects.ExcludedFolders.FindByPathProjectName(sFolder, sProjectName)
                    If Not IsNothing(oRow) Then
                        oRow.Delete()
                    End If
                End If
            Catch ex As Exception
                g_Debug.HandleError(ex)
            End Try
        End Sub

        Public Shared Sub RemoveFolders(ByVal sBackupGroup As String, ByVal sProjectName As String, ByVal bIncluded As Boolean)
            Dim dtRows() As System.Data.DataRow
            Try
                ' For included folders only the rows of the given backup group are deleted. For
                ' excluded folders every row of the project is deleted, since sBackupGroup is not
                ' used in that filter.
                If bIncluded Then
                    dtRows = g_dsProjects.IncludedFolders.Select("ProjectName = '" & sProjectName.Replace("'", "''") & _
                                            "' AND BackupGroup = '" & sBackupGroup.Replace("'", "''") & "'")
                Else
                    dtRows = g_dsProjects.ExcludedFolders.Select("ProjectName = '" & sProjectName.Replace("'", "''") & "'")
                End If
                '
                Dim oRow As System.Data.DataRow
                ' Select returns an array, so deleting rows while looping over it does not disturb
                ' the loop.
                For Each oRow In dtRows
                    oRow.Delete()
                Next
            Catch ex As Exception
                g_Debug.HandleError(ex)
            End Try
        End Sub

        ''' <summary>
        ''' Retrieves and array of ExcludedFoldersRows
        ''' </summary>
        ''' <param name="sProjectName">Name of the Project that rows are returned for.</param>
        ''' <returns><see cref="ArrayList">ArrayList</see> representing pathnames of excluded Folders</returns>
        ''' <remarks>Used for Front End Lists, of Strings</remarks>
        Public Shared Function GetExcludedFolderNames(ByVal sProjectName As String) As ArrayList
            Dim alFolderNames As New ArrayList

            Dim oRow As ProjectConfig.ExcludedFoldersRow
            ' The For Each casts each returned row to ExcludedFoldersRow. The list holds the
            ' stored Path strings and is empty when the project has no excluded folders.
            For Each oRow In g_dsProjects.ExcludedFolders.Select("ProjectName = '" & sProjectName.Replace("'", "''") & "'")
                alFolderNames.Add(oRow.Path)
            Next

            Return alFolderNames
        End Function

        ''' <summary>
        ''' Rows.Find takes key values in key column order, here path then project, the same order
        ''' FindByPathProjectName uses. sFolder is not passed through QualifyPath, so it must
        ''' already be in stored form. Returns Nothing when no row matches.
        ''' </summary>
        Public Shared Function GetExcludedFolder(ByVal sFolder As String, ByVal sProjectName As String) _
                    As ProjectConfig.ExcludedFoldersRow
            ' Do lookup for row
            Return DirectCast(g_dsProjects.ExcludedFolders.Rows.Find(New Object() {sFolder, sProjectName}), _
                ProjectConfig.ExcludedFoldersRow)
        End Function

        Public Shared Function FolderIsExcluded(ByVal sPath As String, ByVal sProjectName As String) As Boolean
            ' Matches on the qualified path with quotes doubled. The two-argument FolderIsIncluded
            ' below works the same way but matches the path under any backup group.
            sPath = QualifyPath(sPath)
            sPath = sPath.Replace("'", "''")
            '
            Dim dtRows() As System.Data.DataRow
            dtRows = g_dsProjects.ExcludedFolders.Select("ProjectName = '" & sProjectName.Replace("'", "''") & _
                                "' AND Path = '" & sPath & "'")
            Return dtRows.Length > 0
        End Function
        Public Shared Function FolderIsIncluded(ByVal sPath As String, ByVal sProjectName As String) As Boolean
            sPath = QualifyPath(sPath)
            sPath = sPath.Replace("'", "''")
            '
            Dim dtRows() As System.Data.DataRow
            dtRows = g_dsProjects.IncludedFolders.Select("ProjectName = '" & sProjectName.Replace("'", "''") & _
                                "' AND Path = '" & sPath & "'")
            Return dtRows.Length > 0
        End Function

        Public Shared Function FolderIsIncluded(ByVal sPath As String, ByVal sProjectName As String, ByVal sBackupGroup As String) As Boolean
            sPath = QualifyPath(sPath)
            '
            Return Not IsNothing(g_dsProjects.IncludedFolders.FindByBackupGroupProjectNamePath(sBackupGroup, _
                                            sProjectName, sPath))

        End Function

    End Class
End Namespace
