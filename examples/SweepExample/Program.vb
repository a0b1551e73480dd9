Imports Melvevan.Libraries.ElnetecSweep.Processing
Imports Melvevan.Libraries.ElnetecSweep.Storage
Imports Melvevan.Libraries.VelviTia.ErrorHandling

''' <summary>
''' The caller's part only: projects, folders, schedules and sweeps come from ElnetecSweep's own
''' classes. Commands:
'''   scan FOLDER [--mask "*.txt;*.doc"] [--min-size BYTES] [--max-size BYTES]
'''   backup FOLDER DESTINATION [--zip [--password P] [--individual]] [--cddvd] [--user U --password P]
'''          [--key REGISTRYKEY] [--smtp HOST:PORT --to ADDRESS]     (DESTINATION may be ftp://host:port)
'''   cleaner | about
''' </summary>
Module Program
    ''' <summary>
    ''' Options parsed from the command line. Keys keep their "--" prefix; an option given without a
    ''' value maps to "", and a repeated option keeps its last value.
    ''' </summary>
    Private m_dicOptions As New Dictionary(Of String, String)

    Function Main(ByVal asArgs() As String) As Integer
        Dim lstArgs As New List(Of String)
        For i As Integer = 0 To asArgs.Length - 1
            If asArgs(i).StartsWith("--") Then
                ' An option takes the next argument as its value unless it is the last argument or
                ' the next one also starts with "--". For example, "--zip --password P" gives
                ' --zip = "" and --password = "P". A bare flag followed by a positional argument
                ' swallows that argument as its value, so such flags must come last or be followed
                ' by another option.
                Dim bFlag As Boolean = (i = asArgs.Length - 1) OrElse asArgs(i + 1).StartsWith("--")
                m_dicOptions(asArgs(i)) = If(bFlag, "", asArgs(i + 1))
                If Not bFlag Then i += 1
            Else
                lstArgs.Add(asArgs(i))
            End If
        Next
        ' The library reports its warnings and errors through GenericDebug's feedback; the caller shows them.
        AddHandler GenericDebug.ApplicationFeedback, Sub(eLevel As GenericDebug.eMessageLevel, sMessage As String, oUserData As Object, sGroup As String)
                                                         ' Only messages at Warning level or above are
                                                         ' printed, to standard error; lower levels are
                                                         ' dropped.
                                                         If eLevel >= GenericDebug.eMessageLevel.Warning Then Console.Error.WriteLine(sMessage)
                                                     End Sub
        ' A known command with the wrong number of positional arguments falls out of the Select,
        ' as does an empty command line. Both print the usage text and exit with 2.
        Select Case If(lstArgs.Count > 0, lstArgs(0), "")
            Case "scan"
                If lstArgs.Count = 2 Then Return Scan(lstArgs(1))
            Case "backup"
                If lstArgs.Count = 3 Then Return Backup(lstArgs(1), lstArgs(2))
            Case "cleaner"
                ' Application.Run blocks until the form is closed, so the exit code 0 is returned
                ' only after the window goes away.
                System.Windows.Forms.Application.Run(New Melvevan.Libraries.DupeDestroyer.frmCleaner)
                Return 0
            Case "about"
                System.Windows.Forms.Application.Run(New Melvevan.Libraries.VelviTia.General.frmAbout With {.URL = "https://example.com/"})
                Return 0
        End Select
        Console.Error.WriteLine("Usage: SweepExample scan FOLDER [--mask M] [--min-size N] [--max-size N]")
        Console.Error.WriteLine("       SweepExample backup FOLDER DESTINATION|ftp://HOST:PORT [--zip [--password P] [--individual]] [--cddvd] [--user U --password P] [--key KEY] [--smtp HOST:PORT --to ADDRESS]")
        Console.Error.WriteLine("       SweepExample cleaner | about")
        Return 2
    End Function

    ''' <summary>The project of that name (made with its default schedule the first time) with only this folder.</summary>
    Private Function NewProject(ByVal oManager As cProjectsManager, ByVal sName As String, ByVal sFolder As String, ByRef sScheduleLink As String) As ProjectConfig.ProjectsRow
        ' The saved projects must be loaded first so that GetProject can find a project from an
        ' earlier run.
        oManager.LoadProjects()
        Dim oProject As ProjectConfig.ProjectsRow = ProjectsHelper.GetProject(sName)
        If IsNothing(oProject) Then
            oProject = ProjectsHelper.NewProject(sName, Reflection.Assembly.GetEntryAssembly.Location, Environment.CurrentDirectory, "", 25, "", "", "", sScheduleLink)
        Else
            ' An existing project keeps the schedule of its first schedule row, so it must have at
            ' least one schedule. The steps after this clear everything an earlier run may have
            ' set: the "Example" folders, the "Registry" keys, the mask, emails and the size
            ' filter. Each run therefore uses only the folder and options given this time.
            sScheduleLink = oProject.GetSchedulesRows()(0).ScheduledTaskLink
            FolderHelper.RemoveFolders("Example", sName, True)
            RegistryHelper.RemoveKeysByGroup("Registry", oProject)
            oProject.FileTypeMask = ""
            oProject.Include = False
            oProject.SendEmails = False
            cSizeFilterHelper.GetFilter(oProject, True).Active = False
        End If
        ' The folder is stored with its full path, so the saved project does not depend on the
        ' current directory. The first argument keeps the text as it was typed.
        FolderHelper.AddFolder(sFolder, IO.Path.GetFullPath(sFolder), "Example", False, True, oProject)
        Return oProject
    End Function

    Private Function Scan(ByVal sFolder As String) As Integer
        Dim oManager As New cProjectsManager
        Dim sLink As String = ""
        Dim oProject As ProjectConfig.ProjectsRow = NewProject(oManager, "Example Scan", sFolder, sLink)
        If m_dicOptions.ContainsKey("--mask") Then
            oProject.FileTypeMask = m_dicOptions("--mask")
            ' A mask switches the project to include mode. Without --mask, the mask stays empty
            ' because NewProject cleared it.
            oProject.Include = True
        End If
        If m_dicOptions.ContainsKey("--min-size") OrElse m_dicOptions.ContainsKey("--max-size") Then
            Dim oLimits As ProjectConfig.SizeFilterRow = cSizeFilterHelper.GetFilter(oProject, True)
            oLimits.Active = True
            ' Both limits are cleared before either is set, so a limit from an earlier run cannot
            ' remain. For example, "--min-size 1000" alone gives a lower limit of 1000 and no
            ' upper limit. CLng throws on text that is not a number.
            oLimits.SetLowerLimitNull()
            oLimits.SetUpperLimitNull()
            If m_dicOptions.ContainsKey("--min-size") Then oLimits.LowerLimit = CLng(m_dicOptions("--min-size"))
            If m_dicOptions.ContainsKey("--max-size") Then oLimits.UpperLimit = CLng(m_dicOptions("--max-size"))
        End If

        Dim oSweeper As New cSweeper(oProject, Nothing, True, False, True, False, oManager.SavedProjectsPath)
        ' Each file the sweep reports is printed as its full name, a tab and its length in bytes.
        AddHandler oSweeper.AddListItem, Sub(ByRef oFI As IO.FileInfo, sRoot As String) Console.WriteLine(oFI.FullName & vbTab & oFI.Length)
        oSweeper.Sweep()
        ' Saving after the sweep keeps the project, so the next run finds it through GetProject.
        oManager.SaveProjects()
        Return 0
    End Function

    Private Function Backup(ByVal sFolder As String, ByVal sDestination As String) As Integer
        Dim oManager As New cProjectsManager
        Dim sLink As String = ""
        Dim sCompletion As String = ""
        Dim oProject As ProjectConfig.ProjectsRow = NewProject(oManager, "Example Backup", sFolder, sLink)
        Dim oSchedule As ProjectConfig.SchedulesRow = ScheduleHelper.GetSchedule(sLink)
        ' The same BackupAppend value is passed to CreateCustomPath below to rebuild the backup
        ' folder's path.
        oSchedule.BackupAppend = cPathCreator.P_ProjectName
        oSchedule.UseFullPaths = True
        oSchedule.UseFileSystem = True
        ' Every destination and compression switch is reset to a known default here. The options
        ' below then turn on only what this run asks for.
        oSchedule.UseFTP = False
        oSchedule.UseCDDVD = False
        oSchedule.UseCompression = False
        oSchedule.UseIndividualCompression = False
        If sDestination.StartsWith("ftp://") Then
            oSchedule.UseFileSystem = False
            oSchedule.UseFTP = True
            oSchedule.RemoteServer = sDestination.Substring(6).TrimEnd("/"c)
            oSchedule.FTPRoot = "/"
            oSchedule.UserName = If(m_dicOptions.ContainsKey("--user"), m_dicOptions("--user"), "anonymous")
            ' The same --password value also becomes the archive password further down when --zip
            ' is given.
            oSchedule.Password = If(m_dicOptions.ContainsKey("--password"), m_dicOptions("--password"), "")
        Else
            oSchedule.Backuppath = IO.Path.GetFullPath(sDestination)
        End If
        If m_dicOptions.ContainsKey("--zip") Then
            oSchedule.UseCompression = True
            oSchedule.UseIndividualCompression = m_dicOptions.ContainsKey("--individual")
            oSchedule.UsePassword = m_dicOptions.ContainsKey("--password")
            If oSchedule.UsePassword Then oSchedule.ArchivePassword = m_dicOptions("--password")
        End If
        If m_dicOptions.ContainsKey("--cddvd") Then
            oSchedule.UseFileSystem = False
            oSchedule.UseCDDVD = True
        End If
        ' The key is added under the "Registry" group, which NewProject removes again on the next
        ' run.
        If m_dicOptions.ContainsKey("--key") Then RegistryHelper.AddKey(m_dicOptions("--key"), "Registry", oProject)
        If m_dicOptions.ContainsKey("--smtp") Then
            ' For example, "mail.host:587" gives the server "mail.host" and port 587; without a
            ' port, 25 is used. --to must be given with --smtp, because the dictionary lookup for
            ' it throws otherwise.
            Dim asServer() As String = m_dicOptions("--smtp").Split(":"c)
            oProject.SMTPServer = asServer(0)
            oProject.MailPort = If(asServer.Length > 1, CInt(asServer(1)), 25)
            oProject.SendEmails = True
            oProject.PrimaryEmail = m_dicOptions("--to")
            oProject.FromAddress = "elnetecsweep@localhost"
        End If

        Dim oSweeper As New cSweeper(oProject, oSchedule, True, False, True, False, oManager.SavedProjectsPath)
        ' sCompletion keeps the text of the last Complete event and stays "" if none is raised.
        AddHandler oSweeper.Complete, Sub(sText As String) sCompletion = sText
        oSweeper.Sweep()
        oManager.SaveProjects()

        ' The backup folder is rebuilt from the same inputs the sweep used. For FTP, the base is
        ' FTPRoot "/" rather than the local Backuppath.
        Dim sBackupPath As String = cPathCreator.CreateCustomPath(If(oSchedule.UseFTP, oSchedule.FTPRoot, oSchedule.Backuppath), oSchedule.BackupAppend, oProject.ProjectName, ScheduleHelper.WindowsTaskComment(oSchedule), oSchedule.UseFTP)
        Console.WriteLine(sCompletion)
        Console.WriteLine("Backup : " & sBackupPath)
        Dim sReport As String = IO.Path.Combine(sBackupPath, "ElnetecSweep_" & oProject.ProjectName & ".html")
        ' Where the backup is no local folder, the report goes with the orphaned reports.
        If Not IO.File.Exists(sReport) Then sReport = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Melvevan", "ElnetecSweep", "Orphaned Reports", "ElnetecSweep_" & oProject.ProjectName & ".html")
        Console.WriteLine("Report : " & sReport)
        Console.WriteLine("Projects : " & oManager.SavedProjectsFile)
        ' Exit code 1 means the sweep counted at least one error or fatal; 0 means none.
        Return If(oSweeper.SweepInfo.Results.Errors + oSweeper.SweepInfo.Results.Fatals = 0, 0, 1)
    End Function
End Module
