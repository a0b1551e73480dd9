Imports Microsoft.VisualBasic
Imports FireAnt.SchedulingAgent
Imports System

Imports Melvevan.Libraries.ElnetecSweep.Storage
Imports Melvevan.Libraries.ElnetecSweep.General.mBackupGroupNames
Imports Melvevan.Libraries.ElnetecSweep.General

Namespace Storage

Public Class RegistryHelper

    ''' <summary>
    ''' Adds a specified key to the list of keys to sweep
    ''' </summary>
    ''' <param name="sKey">
    ''' Key to add eg
    ''' <c>HKEY_CURRENT_USER\Control Panel\Colours</c>
    ''' </param>
    ''' <param name="sBackupGroup">
    ''' Backup Group to add the key to
    ''' </param>
    ''' <param name="oProj">
    ''' Project to add the key to
    ''' </param>
    ''' <remarks>
    ''' This method will check for existing keys.
    ''' </remarks>
    Public Shared Sub AddKey(ByRef sKey As String, ByVal sBackupGroup As String, ByVal oProj As ProjectConfig.ProjectsRow)
        ' Check first that registry key is not already present

        Dim oReg As ProjectConfig.RegistryKeysRow = g_dsProjects.RegistryKeys.FindByProjectNameBackupGroupKey(oProj.ProjectName, sBackupGroup, sKey)

        ' The lookup uses the table's primary key of project, group and key. A duplicate in the
        ' same group is ignored, but the same key may be added to other groups.
        If IsNothing(oReg) = True Then
            ' Get Main Key
            Dim iPos As Integer = sKey.IndexOf("\")
            Dim sMainKey As String
            If Not iPos = -1 Then
                sMainKey = Left(sKey, iPos)
            Else
                sMainKey = sKey
            End If

            oReg = g_dsProjects.RegistryKeys.AddRegistryKeysRow(oProj, sMainKey, sKey, sBackupGroup, oProj.ProjectName)
        End If

    End Sub

    ''' <summary>
    ''' Checks for the existance of a particular registry key
    ''' </summary>
    ''' <param name="sKey">
    ''' Key to check eg
    ''' <c>HKEY_CURRENT_USER\Control Panel\Colours</c>
    ''' </param>
    ''' <param name="sBackupGroup">
    ''' Backup Group to look in
    ''' </param>
    ''' <param name="oProj">
    ''' Project to look in
    ''' </param>
    ''' <returns>
    ''' Boolean Value of the existance of the key
    ''' </returns>
    Public Shared Function KeyExists(ByVal sKey As String, ByVal sBackupGroup As String, ByVal oProj As ProjectConfig.ProjectsRow) As Boolean
        ' Check first that registry key is not already present

        Dim oReg As ProjectConfig.RegistryKeysRow = g_dsProjects.RegistryKeys.FindByProjectNameBackupGroupKey(oProj.ProjectName, sBackupGroup, sKey)

        ' oProj must not be Nothing, because its ProjectName is read for the lookup.
        Return Not IsNothing(oReg)

    End Function

    ''' <summary>
    ''' Checks for the existance of a particular registry key
    ''' </summary>
    ''' <param name="sKey">
    ''' Key to check eg
    ''' <c>HKEY_CURRENT_USER\Control Panel\Colours</c>
    ''' </param>
    ''' <param name="oProj">
    ''' Project to look in
    ''' </param>
    ''' <returns>
    ''' Boolean Value of the existance of the key
    ''' </returns>
    Public Shared Function KeyExists(ByVal sKey As String, ByVal oProj As ProjectConfig.ProjectsRow) As Boolean
        ' Check first that registry key is not already present

        Dim oKeys() As DataRow = g_dsProjects.RegistryKeys.Select("Key = '" & Replace(sKey, "'", "''") & "' AND ProjectName = '" & Replace(oProj.ProjectName, "'", "''") & "'")

        Return oKeys.Length > 0

    End Function

    ''' <summary>
    ''' Removes a specified key from the list of keys to sweep
    ''' </summary>
    ''' <param name="sKey">
    ''' Key name to remove eg
    ''' <c>HKEY_CURRENT_USER\Control Panel\Colours</c>
    ''' </param>
    ''' <param name="sBackupGroup">
    ''' Backup Group from which to remove the key
    ''' </param>
    ''' <param name="oProj">
    ''' Project name to remove from
    ''' </param>
    ''' <remarks>
    ''' Once again using the primary key here, it just seemed appealing.
    ''' </remarks>
    Public Shared Sub RemoveKey(ByVal sKey As String, ByVal sBackupGroup As String, ByVal oProj As ProjectConfig.ProjectsRow)
        Try
            ' Errors, including a Nothing project, are logged rather than thrown. A key that is
            ' not present is not an error.
            Dim oReg As ProjectConfig.RegistryKeysRow = g_dsProjects.RegistryKeys.FindByProjectNameBackupGroupKey(oProj.ProjectName, sBackupGroup, sKey)
            If IsNothing(oReg) = False Then oReg.Delete()
        Catch ex As Exception
            g_Debug.HandleError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Removes a specified sweep group
    ''' </summary>
    ''' <param name="oProj">
    ''' Project to remove the keys from
    ''' </param>
    ''' <param name="sBackupGroup">Backup Group from which to remove the keys</param>
    Public Shared Sub RemoveKeysByGroup(ByVal sBackupGroup As String, ByVal oProj As ProjectConfig.ProjectsRow)

        ' Select returns a separate array, so deleting rows inside the loop does not disturb the
        ' iteration.
        Dim drRows() As DataRow = g_dsProjects.RegistryKeys.Select("ProjectName = '" & Replace(oProj.ProjectName, "'", "''") & "' AND BackupGroup = '" & Replace(sBackupGroup, "'", "''") & "'")
        Dim oRow As DataRow

        For Each oRow In drRows
            oRow.Delete()
        Next

    End Sub

    ''' <summary>
    ''' Removes a specified key from all backup groups of a project
    ''' </summary>
    ''' <param name="sKey">
    ''' Key to remove
    ''' </param>
    ''' <param name="oProj">
    ''' Project to remove the key from
    ''' </param>
    Public Shared Sub RemoveKeysByKey(ByVal sKey As String, ByVal oProj As ProjectConfig.ProjectsRow)

        Dim drRows() As DataRow = g_dsProjects.RegistryKeys.Select("ProjectName = '" & Replace(oProj.ProjectName, "'", "''") & "' AND Key = '" & Replace(sKey, "'", "''") & "'")
        Dim oRow As DataRow

        For Each oRow In drRows
            oRow.Delete()
        Next

    End Sub

    ''' <summary>
    ''' Returns Nothing when the project has no such key in that group.
    ''' </summary>
    Public Shared Function GetKey(ByVal sKey As String, ByVal sBackupGroup As String, ByVal oProj As ProjectConfig.ProjectsRow) As ProjectConfig.RegistryKeysRow
        Return g_dsProjects.RegistryKeys.FindByProjectNameBackupGroupKey(oProj.ProjectName, sBackupGroup, sKey)
    End Function

End Class

End Namespace
