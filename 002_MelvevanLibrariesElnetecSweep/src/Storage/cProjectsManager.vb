' Loads and saves the project configuration dataset g_dsProjects as XML in a per-user application
' data folder. The constructor fixes the file path once. LoadProjects replaces g_dsProjects with a
' new dataset, reads the file (falling back to an older file beside the executable) and fills
' columns that older files lack with defaults. SaveProjects keeps the previous file as ".bkp" and
' then writes the dataset. GetProjects and SaveProjects act on whatever g_dsProjects currently
' holds, so LoadProjects normally runs first.
Imports System
Imports System.IO
Imports System.Xml

Imports Melvevan.Libraries.ElnetecSweep.Storage
Imports Melvevan.Libraries.VelviTia.General

Imports Melvevan.Libraries.VelviTia.ErrorHandling

Namespace Storage

Public Class cProjectsManager
    ''' <summary>
    ''' Full path of projects.xml. It is set in the constructor and regenerated in SaveProjects only
    ''' when its folder part comes out empty.
    ''' </summary>
    Private m_sFileName As String

    Public Sub New()
        m_sFileName = GetFileName()
    End Sub

#Region " Saving "

    Public Function GetProjects() As ProjectConfig
        Return g_dsProjects
    End Function

    ''' <summary>
    ''' The steps run in order: drop the old backup, rename the current file to the backup name,
    ''' then write. If the write fails, the last good data survives only in the .bkp file, and the
    ''' error goes to HandleError without being rethrown.
    ''' </summary>
    Public Sub SaveProjects()

        Dim sBakFilename As String = m_sFileName & ".bkp"

        Try

            ' File.Move throws when the target exists, so the older backup must go first.
            If IO.File.Exists(sBakFilename) = True Then
                IO.File.Delete(sBakFilename)
            End If

            If IO.File.Exists(m_sFileName) = True Then
                IO.File.Move(m_sFileName, sBakFilename)
            End If

            g_Debug.DebugMessage("Projects file is : " & m_sFileName)

            Dim sPath As String = SavedProjectsPath

            ' GetDirectoryName gives an empty string for a bare file name such as "projects.xml",
            ' which would leave no folder to create.
            If sPath = "" Then
                GenericDebug.WarningFeedback("Filename [" & m_sFileName & "] originally supplied was, this gave an invalid Path. Regenerating the Porjects Filename.")
                m_sFileName = GetFileName()
                GenericDebug.WarningFeedback("New Filename is " & m_sFileName)
                sPath = SavedProjectsPath
            End If

            ' WriteXml does not create folders, so this is needed on the first save. It does
            ' nothing if the folder already exists.
            IO.Directory.CreateDirectory(sPath)


            g_dsProjects.WriteXml(m_sFileName)

        Catch ex As Exception
            g_Debug.HandleError(ex)
        End Try

    End Sub

    Public ReadOnly Property SavedProjectsPath() As String
        Get
            Return System.IO.Path.GetDirectoryName(m_sFileName)
        End Get
    End Property

    Public ReadOnly Property SavedProjectsFile() As String
        Get
            Return m_sFileName
        End Get
    End Property

    Public ReadOnly Property SavedProjectsFileExists() As Boolean
        Get
            Return IO.File.Exists(m_sFileName)
        End Get
    End Property

#End Region

#Region " Loading "
    ''' <summary>
    ''' The folder beside the executable is only read as a fallback; saves always go to the per-user
    ''' path.
    ''' </summary>
    Private Function GetOldFileName() As String

        ' Generate path to projects file
        Return Path.Combine(My.Application.Info.DirectoryPath, "projects.xml")
    End Function

    ''' <summary>
    ''' Gives ApplicationData\&lt;CompanyName&gt;\ElnetecSweep\projects.xml.
    ''' </summary>
    Private Function GetFileName() As String
        Dim sPath As String

        ' Get Application data folder
        sPath = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)

        ' Add the company name, if we wanted to do content version overrides, then we could add a check for a content file version number.
        ' Then do this too.  No file move or conversion needed.  Since the file path is only used for Read or Save.

        sPath = IO.Path.Combine(sPath, My.Application.Info.CompanyName)

        ' Add the application folder
        sPath = Path.Combine(sPath, "ElnetecSweep")

        ' Get path
        Return Path.Combine(sPath, "projects.xml")
    End Function

    Public Sub LoadProjects()
        Dim sOldPath As String = GetOldFileName()

        ' Each load drops every in-memory row. Code still holding the previous dataset reference
        ' keeps the stale instance.
        g_dsProjects = New ProjectConfig

        ' The per-user file wins over the old location. If neither file exists, the dataset stays
        ' empty and the loops below do nothing.
        If File.Exists(m_sFileName) Then
            g_dsProjects.ReadXml(m_sFileName)
        ElseIf File.Exists(sOldPath) Then
            g_dsProjects.ReadXml(sOldPath)
        End If

        'add code to set row properties which may not exist
        For Each oIncludeFolder As ProjectConfig.IncludedFoldersRow In g_dsProjects.IncludedFolders
            oIncludeFolder.Path = QualifyPath(oIncludeFolder.Path)
        Next

        For Each oExcludeFolder As ProjectConfig.ExcludedFoldersRow In g_dsProjects.ExcludedFolders
            oExcludeFolder.Path = QualifyPath(oExcludeFolder.Path)
        Next

        For Each oProject As ProjectConfig.ProjectsRow In g_dsProjects.Projects
            ' SendEmails defaults to True for loaded rows, whereas a newly created project starts
            ' with False. MailPort falls back to the standard SMTP port 25.
            If oProject.IsSendEmailsNull = True Then oProject.SendEmails = True
            If oProject.IsSecondaryEmailNull = True Then oProject.SecondaryEmail = ""
            If oProject.IsFromAddressNull = True Then oProject.FromAddress = ""
            If oProject.IsMailPortNull = True Then oProject.MailPort = 25
            If oProject.IsSMTPServerNull = True Then oProject.SMTPServer = ""
            If oProject.IsFileTypeMaskNull = True Then oProject.FileTypeMask = ""
            If oProject.IsCustomMaskNull = True Then oProject.CustomMask = ""
            If oProject.IsIncludeNull = True Then oProject.Include = False
        Next

        For Each oSchedule As ProjectConfig.SchedulesRow In g_dsProjects.Schedules
            If oSchedule.IsRemoteServerNull = True Then oSchedule.RemoteServer = ""
            If oSchedule.IsUseCompressionNull = True Then oSchedule.UseCompression = False
            If oSchedule.IsUseIndividualCompressionNull = True Then oSchedule.UseIndividualCompression = False
            If oSchedule.IsUseFTPNull Then oSchedule.UseFTP = False
            If oSchedule.IsUseOnlineNull Then oSchedule.UseOnline = False
            ' A schedule read without storage flags becomes a file-system backup with full paths.
            If oSchedule.IsUseFileSystemNull Then oSchedule.UseFileSystem = True
            If oSchedule.IsUseFullPathsNull Then oSchedule.UseFullPaths = True
        Next

        For Each oDateFilters As ProjectConfig.DateFilterRow In g_dsProjects.DateFilter
            ' A date filter missing its values gets a 30-day count-back window that stays switched
            ' off until UseCountBack and Active are set.
            If oDateFilters.IsCountBackDaysNull = True Then oDateFilters.CountBackDays = 30
            If oDateFilters.IsUseCountBackNull = True Then oDateFilters.UseCountBack = False
            If oDateFilters.IsUseFromDateNull = True Then oDateFilters.UseFromDate = False
            If oDateFilters.IsUseToDateNull = True Then oDateFilters.UseToDate = False
            If oDateFilters.IsActiveNull = True Then oDateFilters.Active = False
        Next

        ' History rows written before the location and warning columns existed get an empty
        ' location and no flags.
        For Each oHistory As ProjectConfig.HistoryRow In g_dsProjects.History
            If oHistory.IsLocationNull = True Then oHistory.Location = ""
            If oHistory.IsWarningsNull = True Then oHistory.Warnings = False
            If oHistory.IsErrorsNull Then oHistory.Errors = False
            If oHistory.IsFatalsNull Then oHistory.Fatals = False
        Next

    End Sub

#End Region

End Class

End Namespace
