Imports Microsoft.VisualBasic
Imports FireAnt.SchedulingAgent
Imports System
Imports System.IO
Imports System.ComponentModel


Imports Melvevan.Libraries.ElnetecSweep.Storage
Imports Melvevan.Libraries.ElnetecSweep.General.mBackupGroupNames
Imports Melvevan.Libraries.ElnetecSweep.General

Namespace Storage

Public Class ScheduleHelper

	''' <summary>
	''' Workaround to slow windows task scheduler API
	''' </summary>
	''' <param name="sScheduleTaskLink">Task name</param>
	''' <returns>Schedule, or null if not found</returns>
	Public Shared Function GetSchedule(ByVal sScheduleTaskLink As String) As ProjectConfig.SchedulesRow
		' Finds the row by the table's primary key, which is the Windows task name, without
		' querying the Task Scheduler. Returns Nothing when no row matches.
		Return CType(g_dsProjects.Schedules.Rows.Find(sScheduleTaskLink), ProjectConfig.SchedulesRow)
	End Function

	''' <summary>
	''' Returns Windows Task Comment from a Scheduler Row
	''' </summary>
	''' <param name="oSchedule">Schedule whose Windows task is read</param>
	''' <value>Task Comment</value>
	''' <returns>Windows Task Comment</returns>
	Public Shared ReadOnly Property WindowsTaskComment(ByVal oSchedule As ProjectConfig.SchedulesRow) As String

		Get

			' Any failure, including a missing task, returns the fixed text below. AddHistory then
			' stores that text as the schedule name.
			Try
				Dim ttsTaskSchedule As Task
				ttsTaskSchedule = GetWindowsSchedule(oSchedule.ScheduledTaskLink)
				Return ttsTaskSchedule.Comment
			Catch ex As Exception
				Return "Error finding Schedule"
			End Try

		End Get

	End Property

	''' <summary>
	''' Gets a Windows Schedule
	''' </summary>
	''' <param name="sScheduledTaskLink">Task Name to find</param>
	''' <returns>Task, or Nothing if not found</returns>
	Public Shared Function GetWindowsSchedule(ByVal sScheduledTaskLink As String) As Task
		Dim ttsTaskScheduler As TaskScheduler
		Dim ttsTaskSchedule As Task = Nothing
		' Every exception is swallowed, so a missing task and a scheduler failure both return
		' Nothing.
		Try
			ttsTaskScheduler = New TaskScheduler()
			ttsTaskSchedule = ttsTaskScheduler.Item(sScheduledTaskLink)
		Catch ex As Exception
			' Do Nothing
		End Try

		Return ttsTaskSchedule
	End Function

	''' <summary>
	'''   Removes a particular Scheduled task
	''' </summary>
	''' <param name="sScheduledTaskLink">Task to remove</param>
	''' <returns>True if successful</returns>
	Public Shared Function RemoveWindowsSchedule(ByVal sScheduledTaskLink As String) As Boolean

		Try

			Dim ttsTaskScheduler As New TaskScheduler()
			' Attempt to get task before deleting
			Dim ttsTaskSchedule As Task = GetWindowsSchedule(sScheduledTaskLink)

			If Not ttsTaskSchedule Is Nothing Then
				' Exists, delete it
				ttsTaskScheduler.Remove(ttsTaskSchedule)
				Return True
			End If
		Catch ex As Exception
			g_Debug.HandleError(ex)
		End Try

		' False means the task was not found or could not be removed.
		Return False
	End Function

	''' <summary>
	''' Edits a windows task, or creates a new task if it does not exist
	''' </summary>
	''' <param name="sScheduledTaskLink">
	'''   Task name to edit, should be schedule.scheduledtasklink
	'''   if sScheduledTaskLink is an empty string, then edits a new task with the description of the schedule 
	'''   and creates.  if a name is returned, then the task has been created, and the name returned.  If the name is
	'''   already there then nothing happens, and name returned.
	''' </param>
	''' <param name="sDescription">Description of this task</param>
	''' <param name="bShowEditor">Show Windows Task editor</param>
	''' <param name="sExePath">Path to the executable the task runs</param>
	''' <param name="sWorkPath">Working folder of the task</param>
	''' <param name="oProj">Project the task belongs to</param>
	''' <returns>Task if successful</returns>
	Public Shared Function EditTask(ByRef sScheduledTaskLink As String, ByVal sDescription As String, ByVal bShowEditor As Boolean,
									ByVal sExePath As String, ByVal sWorkPath As String, ByVal oProj As ProjectConfig.ProjectsRow) As Task

		Dim oTaskSchedule As Task = Nothing
		Dim sArgumentTemplate As String = """{0}"" ""{1}"""
		Dim oRandom As New Random()

		Try
			Dim oTaskScheduler As New TaskScheduler()

			' Get Task
			If sScheduledTaskLink <> "" Then
				oTaskSchedule = GetWindowsSchedule(sScheduledTaskLink)
			End If

			' Create New Task if Task was not found
			Dim sName As String
			If IsNothing(oTaskSchedule) Then
				' Create Name for new Task
				sName = oProj.ProjectName & "-" & sDescription & "-" & oRandom.Next(100, 999)
				' Backslash, slash, pipe, colon, asterisk, question mark, quote and angle
				' brackets are not valid in Windows file names, so they are replaced with spaces.
				sName = sName.Replace("\", " ")
				sName = sName.Replace("/", " ")
				sName = sName.Replace("|", " ")
				sName = sName.Replace(":", " ")
				sName = sName.Replace("*", " ")
				sName = sName.Replace("?", " ")
				sName = sName.Replace("""", " ")
				sName = sName.Replace("<", " ")
				sName = sName.Replace(">", " ")

				oTaskSchedule = oTaskScheduler.Add(sName)
			Else
				sName = oTaskSchedule.Name
			End If

			' The ByRef link is updated only after the task exists, so a failure before this
			' leaves the caller's value unchanged.
			sScheduledTaskLink = sName
			' set the task properties
			oTaskSchedule.Comment = sDescription
			oTaskSchedule.Creator = "ElnetecSweep"
			oTaskSchedule.Application = sExePath
			' The command line is the quoted project name, then the quoted task name, e.g. "Home"
			' "Home-Daily-457".
			oTaskSchedule.CommandLine = String.Format(sArgumentTemplate, oProj.ProjectName, sName)
			oTaskSchedule.WorkingDirectory = sWorkPath

			If bShowEditor Then oTaskSchedule.EditTask()

		Catch ex As Exception
			' Errors are logged, and the caller gets whatever task was obtained before the
			' failure, possibly Nothing.
			g_Debug.HandleError(ex)
		End Try

		Return oTaskSchedule

	End Function

	''' <summary>
	''' Creates a new schedule, adds it to the dataset, and populates it with defaults
	''' </summary>
	''' <param name="oProj">project to create schedule under</param>
	''' <param name="bShowEditor">show the windows scheduled task editor</param>
	''' <param name="sDescription">description of the schedule</param>
	''' <returns>new schedule</returns>
	Public Shared Function ConfigureNewSchedule(ByVal sDescription As String,
												ByVal bShowEditor As Boolean,
												ByVal sExePath As String,
												ByVal sWorkPath As String,
												ByVal oProj As ProjectConfig.ProjectsRow) As ProjectConfig.SchedulesRow
		Dim oTaskSchedule As Task = Nothing
		Dim oSchedule As ProjectConfig.SchedulesRow = Nothing

		Try
			' An empty description creates no task and returns Nothing.
			If sDescription = "" Then Exit Try

			' An empty link makes EditTask always create a new Windows task for this schedule.
			Dim sScheduledTask As String = ""
			oTaskSchedule = EditTask(sScheduledTask, sDescription, bShowEditor, sExePath, sWorkPath, oProj)

			'Create new Schedule Row
			oSchedule = g_dsProjects.Schedules.NewSchedulesRow()

			'Set Defaults
			oSchedule.SetParentRow(oProj)
			oSchedule.UseFileSystem = True
			oSchedule.UseFTP = False
			oSchedule.UseOnline = False
			oSchedule.UseCDDVD = False
			oSchedule.UseCompression = False
			oSchedule.CompressionLevel = 4
			oSchedule.UsePassword = False
			oSchedule.ArchivePassword = ""
			oSchedule.ScheduledTaskLink = oTaskSchedule.Name
			oSchedule.TaskComment = oTaskSchedule.Comment

			' Some defaults for locations
			oSchedule.RemoteServer = ""
			oSchedule.Backuppath = ""

			' Add new schedule rows to table
			g_dsProjects.Schedules.AddSchedulesRow(oSchedule)

		Catch ex As Exception
			' A schedule that could not be completed is not handed back.
			oSchedule = Nothing
			g_Debug.HandleError(ex)
		End Try

		Return oSchedule

	End Function

End Class


End Namespace
