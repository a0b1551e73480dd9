Imports Microsoft.VisualBasic
Imports FireAnt.SchedulingAgent
Imports System
Imports System.IO
Imports System.ComponentModel

Imports Melvevan.Libraries.ElnetecSweep.Storage
Imports Melvevan.Libraries.ElnetecSweep.General.mBackupGroupNames
Imports Melvevan.Libraries.ElnetecSweep.General


Namespace Storage

Public Class ProjectsHelper

#Region " Manager Members "

	Public Shared ReadOnly Property Projects() As ProjectConfig.ProjectsDataTable
		Get
			Return g_dsProjects.Projects
		End Get
	End Property

	''' <summary>
	''' Single quotes are doubled so the name can sit inside a DataTable.Select filter literal.
	''' Returns the first match, or Nothing when no project has this GUID.
	''' </summary>
	Public Shared Function GetProjectByGUID(ByRef sGUID As String) As ProjectConfig.ProjectsRow
		Dim oProject As ProjectConfig.ProjectsRow = Nothing
		Dim arrProjects() As DataRow
		arrProjects = g_dsProjects.Projects.Select("ProjectGUID ='" & Replace(sGUID, "'", "''") & "'")
		If arrProjects.Length > 0 Then
			oProject = CType(arrProjects(0), ProjectConfig.ProjectsRow)
		End If
		Return oProject
	End Function

	''' <summary>
	''' Returns the first project whose name matches, or Nothing. RenameProject and NewProject use
	''' this to keep project names unique.
	''' </summary>
	Public Shared Function GetProject(ByRef sName As String) As ProjectConfig.ProjectsRow
		Dim oProject As ProjectConfig.ProjectsRow = Nothing
		Dim arrProjects() As DataRow
		arrProjects = g_dsProjects.Projects.Select("ProjectName ='" & Replace(sName, "'", "''") & "'")
		If arrProjects.Length > 0 Then
			oProject = CType(arrProjects(0), ProjectConfig.ProjectsRow)
		End If
		Return oProject
	End Function

	''' <summary>
	''' Indexes the raw Rows collection. An index outside 0..Count()-1 throws rather than returning
	''' Nothing.
	''' </summary>
	Public Shared Function GetProject(ByRef iIndex As Integer) As ProjectConfig.ProjectsRow
		Return CType(g_dsProjects.Projects.Rows(iIndex), ProjectConfig.ProjectsRow)
	End Function

	''' <summary>
	''' Rows.Count also counts rows marked Deleted that have not yet been accepted, so it can
	''' include projects removed by ClearProjects.
	''' </summary>
	Public Shared Function Count() As Integer
		Return g_dsProjects.Projects.Rows.Count()
	End Function

#End Region

#Region " Project Manipulation "

	''' <summary>
	''' Sets Tasks For project
	''' </summary>
	''' <param name="oProject">Project to set tasks for</param>
	''' <param name="lstTasks">List of Tasks to set</param>
	''' <param name="bIsBeforeTask">If true set before tasks, else set after tasks</param>
	Public Shared Sub SetTasks(ByVal oProject As ProjectConfig.ProjectsRow, ByVal lstTasks As List(Of String), ByVal bIsBeforeTask As Boolean)
		If Not IsNothing(oProject) Then
			If bIsBeforeTask Then
				oProject.RunBefore = Join(lstTasks.ToArray(), ";")
			Else
				oProject.RunAfter = Join(lstTasks.ToArray(), ";")
			End If
		End If
	End Sub

	''' <summary>
	''' Get list of tasks for project
	''' </summary>
	''' <param name="oProject">Project to get tasks for</param>
	''' <param name="bIsBeforeTask">If true get before tasks, else get after tasks</param>
	''' <returns>List of tasks for project</returns>
	Public Shared Function GetTasks(ByVal oProject As ProjectConfig.ProjectsRow, ByVal bIsBeforeTask As Boolean) As List(Of String)
		Dim lstTasks As New List(Of String)
		If Not IsNothing(oProject) Then
			If bIsBeforeTask Then
				' An empty string is skipped because Split would return one empty entry. "a;b"
				' gives {"a", "b"}, and an empty list stored by SetTasks reads back empty.
				If Not oProject.RunBefore = "" Then
					lstTasks.AddRange(oProject.RunBefore.Split(";"c))
				End If
			Else
				If Not oProject.RunAfter = "" Then
					lstTasks.AddRange(oProject.RunAfter.Split(";"c))
				End If
			End If
		End If
		Return lstTasks
	End Function

	''' <summary>
	''' Rename a project
	''' </summary>
	''' <param name="oProj">Project to rename</param>
	''' <param name="sNewName">New name for project</param>
	''' <returns>True on success, false on failure</returns>
	''' <remarks>Renames the project and updates the command line of its scheduled tasks</remarks>
	Public Shared Function RenameProject(ByVal oProj As ProjectConfig.ProjectsRow, ByRef sNewName As String) As Boolean
		Dim bResult As Boolean = False

		If Not IsNothing(oProj) Then
			' Get Project
			Dim pProj As ProjectConfig.ProjectsRow

			' Check For Change which needs to occur
			If Not oProj.ProjectName = sNewName Then

				' Check new name not already in use
				pProj = GetProject(sNewName)

				' If Project found, name is in use, do not change
				If pProj Is Nothing Then
					' change name
					oProj.ProjectName = sNewName

					' Get schedules
					Dim arrSchedules() As ProjectConfig.SchedulesRow = oProj.GetSchedulesRows()
					Dim ttsTaskSchedule As Task

					' Work through schedules
					For Each tsSchedule As ProjectConfig.SchedulesRow In arrSchedules

						' Get Schedule
						ttsTaskSchedule = ScheduleHelper.GetWindowsSchedule(tsSchedule.ScheduledTaskLink)

						' Edit the command line
						ttsTaskSchedule.CommandLine = oProj.ProjectName & ","c & ttsTaskSchedule.Name

					Next

					bResult = True
				End If
			Else
				bResult = True
			End If
		End If

		Return bResult

	End Function

	''' <summary>
	''' Creates a new project based on given parameters.
	'''   Handles people trying to recreate projects that already exist
	''' </summary>
	''' <param name="sExePath">Path to Elnetec Sweep Executable</param>
	''' <param name="sWorkPath">Path to Work Folder</param>
	''' <param name="sName">Name of Project and Task</param>
	''' <returns>Project if successful, nothing if not</returns>
	''' <remarks>Handles project AND task creation</remarks>
	Public Shared Function NewProject(ByRef sName As String,
									  ByVal sExePath As String,
									  ByVal sWorkPath As String,
									  ByVal sSMTPServer As String,
									  ByVal iPort As Integer,
									  ByVal sFrom As String,
									  ByVal sUsername As String,
									  ByVal sPassword As String,
									  ByRef sScheduleTaskLink As String) As ProjectConfig.ProjectsRow


		Dim oProject As ProjectConfig.ProjectsRow

		Try

			' Get Project - check for existing
			oProject = Storage.ProjectsHelper.GetProject(sName)

			' If not found then create it (and associated task)
			If oProject Is Nothing Then

				' Create New One
				oProject = g_dsProjects.Projects.NewProjectsRow

				oProject.ProjectName = sName
				' New projects start with emails off. LoadProjects defaults a missing SendEmails
				' to True, so only rows created here start off.
				oProject.SendEmails = False
				oProject.SMTPServer = sSMTPServer
				oProject.MailPort = iPort
				oProject.FromAddress = sFrom
				oProject.UserName = sUsername
				oProject.Password = sPassword
				oProject.FileTypeMask = ""
				oProject.CustomMask = ""
				oProject.Include = False

				' The row is added before the default schedule is built, so the schedule's parent
				' is already in the table.
				g_dsProjects.Projects.AddProjectsRow(oProject)

				' Add Default Schedule
				Dim oSchedule As ProjectConfig.SchedulesRow = ScheduleHelper.ConfigureNewSchedule("Default", False, sExePath, sWorkPath, oProject)
				' This hands the generated Windows task name back to the caller, and
				' NewOneClickProject looks up the schedule by it.
				sScheduleTaskLink = oSchedule.ScheduledTaskLink
			ElseIf oProject.GetSchedulesRows.Length > 0 Then
				' An existing project hands back the link of its first schedule.
				sScheduleTaskLink = oProject.GetSchedulesRows(0).ScheduledTaskLink
			End If

		Catch ex As Exception
			' On failure the caller gets Nothing, and a row added before the failure is taken
			' out of the table again.
			If Not IsNothing(oProject) AndAlso oProject.RowState = DataRowState.Added Then oProject.Delete()
			oProject = Nothing
			g_Debug.HandleError(ex)
		End Try

		Return oProject

	End Function

	' 1-click project stuff
	Public Shared Function NewOneClickProject(ByRef sName As String,
											  ByVal sExePath As String,
											  ByVal sWorkPath As String,
											  ByVal sBackupLocation As String,
											  ByVal sSMTPServer As String,
											  ByVal iPort As Integer,
											  ByVal sFrom As String,
											  ByVal sUsername As String,
											  ByVal sPassword As String,
											  ByRef sScheduleTaskLink As String) As ProjectConfig.ProjectsRow

		Dim oProject As ProjectConfig.ProjectsRow
		' Every provider's folders go into this one backup group.
		Dim sProfile As String = "One-Click"
		Dim oSchedule As ProjectConfig.SchedulesRow

		Try

			oProject = NewProject(sName, sExePath, sWorkPath, sSMTPServer, iPort, sFrom, sUsername, sPassword, sScheduleTaskLink)

			If Not IsNothing(oProject) Then

				AddFolders(oProject, New SweepProviders.DesktopProvider(), sProfile)
				AddFolders(oProject, New SweepProviders.FavoritesProvider(), sProfile)
				AddFolders(oProject, New SweepProviders.FireFoxProvider(), sProfile)
				AddFolders(oProject, New SweepProviders.MyDocumentsProvider(), sProfile)
				AddFolders(oProject, New SweepProviders.OutlookExpressProvider(), sProfile)
				AddFolders(oProject, New SweepProviders.OutlookProvider(), sProfile)

				' Relies on NewProject having set sScheduleTaskLink, for a name that already
				' existed too.
				oSchedule = ScheduleHelper.GetSchedule(sScheduleTaskLink)

				oSchedule.Backuppath = sBackupLocation
				oSchedule.BackupAppend = "#P#"
			End If

		Catch ex As Exception
			oProject = Nothing
			g_Debug.HandleError(ex)
		End Try

		Return oProject

	End Function

	''' <summary>
	''' Adds each folder the provider reports to the project under sGroup. Providers that report no
	''' folders add nothing.
	''' </summary>
	Private Shared Sub AddFolders(ByVal oProject As ProjectConfig.ProjectsRow, ByVal oProvider As SweepProviders.SweepBaseProvider, ByVal sGroup As String)

		Dim sLocation As String

		For Each sLocation In oProvider.FolderLocations()
			FolderHelper.AddFolder(sLocation, sLocation, sGroup, False, True, oProject)
		Next

	End Sub

	''' <summary>
	''' Remove all projects from config
	''' </summary>
	Public Shared Sub ClearProjects()
		Dim pProj As ProjectConfig.ProjectsRow
		' Delete only marks rows that were already loaded. They drop out of the file on the next
		' WriteXml.
		For Each pProj In g_dsProjects.Projects.Select()
			pProj.Delete()
		Next
	End Sub

#End Region

End Class

End Namespace
