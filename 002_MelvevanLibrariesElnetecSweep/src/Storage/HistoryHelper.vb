' Records each sweep run as a row in the shared History table of g_dsProjects, and removes such
' rows by key. AddHistory builds the row from the run's counts, sizes, warning flags and phase
' durations, reads the free space on the backup drive, and then adds the row to the table.
' DeleteHistory finds a row by record date, schedule name and project name. Both only change the
' in-memory dataset.
Imports Microsoft.VisualBasic
Imports FireAnt.SchedulingAgent
Imports System
Imports System.IO

Imports Melvevan.Libraries.ElnetecSweep.Storage
Imports Melvevan.Libraries.ElnetecSweep.General.mBackupGroupNames
Imports Melvevan.Libraries.ElnetecSweep.General

Namespace Storage

Public Class HistoryHelper

	Public Shared Sub AddHistory(ByVal iFiles As Integer, ByVal lSize As Long,
								 ByVal iActualFiles As Integer, ByVal lActualSize As Long,
								 ByVal bHasWarnings As Boolean, ByVal bHasErrors As Boolean, ByVal bHasFatals As Boolean,
								 ByVal sReportText As String, ByVal sLocation As String,
								 ByVal tsScanDuration As TimeSpan, ByVal tsDeleteDuration As TimeSpan, ByVal tsSweepDuration As TimeSpan,
								 ByVal oSchedule As ProjectConfig.SchedulesRow, ByVal oProj As ProjectConfig.ProjectsRow)

		' Add a new history item
		Dim oHistory As ProjectConfig.HistoryRow
		oHistory = g_dsProjects.History.NewHistoryRow

		' Set Parent and properties
		oHistory.SetParentRow(oProj)
		' If the Windows task cannot be read, WindowsTaskComment returns a fixed error text
		' instead of throwing, so the row is still recorded.
		oHistory.ScheduleName = ScheduleHelper.WindowsTaskComment(oSchedule) ' use the Windows task comment in case it was changed in the scheduler
		oHistory.ProjectName = oProj.ProjectName
		oHistory.RecordDate = Now

		oHistory.Files = iFiles
		oHistory.Size = lSize
		oHistory.ActualFiles = iActualFiles
		oHistory.ActualSize = lActualSize
		' Durations are stored as Long ticks. For example, a 2 s scan, 1 s delete and 5 s sweep
		' give Duration 8 s and SetupDuration 3 s, since setup leaves out the sweep phase.
		oHistory.Duration = tsScanDuration.Ticks + tsDeleteDuration.Ticks + tsSweepDuration.Ticks
		oHistory.SetupDuration = tsScanDuration.Ticks + tsDeleteDuration.Ticks
		oHistory.ScanDuration = tsScanDuration.Ticks
		oHistory.DeleteDuration = tsDeleteDuration.Ticks

		oHistory.Report = sReportText
		oHistory.Location = sLocation
		oHistory.Warnings = bHasWarnings
		oHistory.Errors = bHasErrors
		oHistory.Fatals = bHasFatals
		' If the backup path is empty or unusable, the failure is only logged and
		' AvailableDiskSpace stays unset.
		Try
			Dim diDrive As New System.IO.DriveInfo(System.IO.Path.GetPathRoot(oSchedule.Backuppath))
			oHistory.AvailableDiskSpace = diDrive.AvailableFreeSpace
		Catch ex As Exception
			g_Debug.DebugMessage(ex)
		End Try

		' Add History
		g_dsProjects.History.AddHistoryRow(oHistory)

	End Sub

	Public Shared Sub DeleteHistory(ByVal dtDate As Date, ByVal sScheduleName As String, ByVal sProjectName As String)

		' The three-part key must match exactly, including the full RecordDate value.
		Dim oHistory As ProjectConfig.HistoryRow = g_dsProjects.History.FindByRecordDateScheduleNameProjectName(dtDate, sScheduleName, sProjectName)

		If Not IsNothing(oHistory) Then
			' Delete only marks the row, so the removal takes effect when the dataset is saved or
			' changes are accepted.
			oHistory.Delete()
		End If

	End Sub

End Class


End Namespace
