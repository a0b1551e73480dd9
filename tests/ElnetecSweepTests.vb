Imports Ionic.Zip
Imports Melvevan.Libraries.ElnetecSweep.Processing
Imports Melvevan.Libraries.ElnetecSweep.RemoteSweep
Imports Melvevan.Libraries.ElnetecSweep.Storage

''' <summary>Jobs 9-19: ElnetecSweep through its own classes, as a calling program joins them.</summary>
Public Class ElnetecSweepTests
    ''' <summary>
    ''' Full path of the registry key the tests write under HKEY_CURRENT_USER. The backup test
    ''' creates the same key through CreateSubKey, so the two names must stay in step. The exported
    ''' .reg file is expected to open with this exact text in brackets.
    ''' </summary>
    Private Const RegistryKey As String = "HKEY_CURRENT_USER\Software\MelvevanSweepTest"
    ' The FTP server that .ci/run starts on this machine.
    Private Const FtpServer As String = "127.0.0.1:2121"
    ''' <summary>
    ''' The sweeper, the test's own FTP client and both connection tests all log in with these
    ''' credentials. The failing login check depends on "wrong" differing from FtpPassword.
    ''' </summary>
    Private Const FtpUser As String = "sweep"
    Private Const FtpPassword As String = "sweep"
    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets its own manager. The
    ''' constructor also clears that manager's saved file.
    ''' </summary>
    Private ReadOnly m_oManager As New cProjectsManager
    ''' <summary>
    ''' Every project made by NewProject sweeps this tree. It is filled in the constructor with
    ''' files of 4, 6, 20 and 1 bytes, and the size filters depend on those sizes.
    ''' </summary>
    Private ReadOnly m_sSource As String

    ''' <summary>A fresh projects file and a source tree: a.txt, .h.txt (hidden), sub/b.doc, skip/c.txt.</summary>
    Public Sub New()
        ' The saved file is deleted before loading so each test starts with no projects. The
        ' ProjectsHelper.Count checks rely on this.
        If File.Exists(m_oManager.SavedProjectsFile) Then File.Delete(m_oManager.SavedProjectsFile)
        m_oManager.LoadProjects()
        ' The file sizes matter. a.txt (4 bytes) falls inside the 0 to 5 range and below the lower
        ' limit of 10, while b.doc (20 bytes) passes both. A leading dot makes .h.txt hidden on
        ' Unix.
        m_sSource = NewFolder("sweepsrc_")
        WriteFile(m_sSource, "a.txt", "aaaa")
        WriteFile(m_sSource, ".h.txt", "hidden")
        WriteFile(m_sSource, "sub/b.doc", "bbbbbbbbbbbbbbbbbbbb")
        WriteFile(m_sSource, "skip/c.txt", "c")
    End Sub

    ''' <summary>
    ''' Creates a project and returns its schedule through oSchedule. Callers that don't need the
    ''' schedule pass Nothing. ProjectsHelper.NewProject fills sLink, and that link is the only key
    ''' used to fetch the matching schedule row.
    ''' </summary>
    Private Function NewProject(ByVal sName As String, ByRef oSchedule As ProjectConfig.SchedulesRow) As ProjectConfig.ProjectsRow
        Dim sLink As String = ""
        Dim oProject As ProjectConfig.ProjectsRow = ProjectsHelper.NewProject(sName, "/bin/true", m_sSource, "", 25, "", "", "", sLink)
        ' With True as the fifth argument the source is included under group "Docs". A later call
        ' passes False to exclude a folder instead. The group name becomes a folder in every
        ' backup path.
        FolderHelper.AddFolder(m_sSource, m_sSource, "Docs", False, True, oProject)
        oSchedule = ScheduleHelper.GetSchedule(sLink)
        ' BackupAppend adds the project name as a folder under the backup path, which gives
        ' results such as destination/Backup/... UseFullPaths keeps the whole source path below
        ' "Docs", as BackedUp expects. With individual compression off, the zip test gets one
        ' archive.
        oSchedule.BackupAppend = cPathCreator.P_ProjectName
        oSchedule.UseFullPaths = True
        oSchedule.UseIndividualCompression = False
        Return oProject
    End Function

    ''' <summary>
    ''' Runs one sweep and hands back the sweeper so tests can read SweepInfo. Every AddListItem
    ''' event adds the file's name to lstFound. Scan supplies a list and no schedule; the backup
    ''' tests supply a schedule and no list.
    ''' </summary>
    Private Function Sweep(ByVal oProject As ProjectConfig.ProjectsRow, ByVal oSchedule As ProjectConfig.SchedulesRow, Optional ByVal lstFound As List(Of String) = Nothing) As cSweeper
        Dim oSweeper As New cSweeper(oProject, oSchedule, True, False, True, False, m_oManager.SavedProjectsPath)
        AddHandler oSweeper.AddListItem, Sub(ByRef oFI As FileInfo, sRoot As String) lstFound.Add(oFI.Name)
        oSweeper.Sweep()
        Return oSweeper
    End Function

    Private Function Scan(ByVal oProject As ProjectConfig.ProjectsRow) As String()
        Dim lstFound As New List(Of String)
        Sweep(oProject, Nothing, lstFound)
        ' Ordinal sorting puts ".h.txt" before "a.txt" because '.' (0x2E) sorts below 'a'. This
        ' makes the result comparable to the expected arrays regardless of the order files were
        ' found in.
        Return lstFound.OrderBy(Function(s) s, StringComparer.Ordinal).ToArray
    End Function

    ''' <summary>Where a file of the source lands in a backup of project sProject.</summary>
    Private Function BackedUp(ByVal sRoot As String, ByVal sProject As String, ByVal sRelative As String) As String
        ' The leading "/" is trimmed because Path.Combine would otherwise treat the absolute
        ' source as rooted and drop everything before it. For example, with source /tmp/s and
        ' project "Backup", a.txt maps to root/Backup/Docs/tmp/s/a.txt.
        Return Path.Combine(sRoot, sProject, "Docs", m_sSource.TrimStart("/"c), sRelative)
    End Function

    <Fact>
    Public Sub ProjectsFile_SavesWithOneBackupAndFillsMissingColumns()
        NewProject("Saved", Nothing)
        ' Saving twice means the second save finds an existing file. The check below expects a
        ' single ".bkp" copy of it.
        m_oManager.SaveProjects()
        m_oManager.SaveProjects()
        Assert.EndsWith(Path.Combine("Melvevan", "ElnetecSweep", "projects.xml"), m_oManager.SavedProjectsFile)
        Assert.True(File.Exists(m_oManager.SavedProjectsFile & ".bkp"))
        m_oManager.LoadProjects()
        Assert.NotNull(ProjectsHelper.GetProject("Saved"))

        ' A hand-written file holding only a name, a link and a path. The checks that follow show
        ' the values loading fills in for the missing columns: SendEmails True, port 25, an empty
        ' mask, file system and full paths on, and FTP and compression off.
        File.WriteAllText(m_oManager.SavedProjectsFile, "<ProjectConfig xmlns=""http://tempuri.org/ProjectConfig.xsd""><Projects><ProjectName>Old</ProjectName>" &
                          "<Schedules><ScheduledTaskLink>Old-1</ScheduledTaskLink><BackupPath>/x</BackupPath></Schedules></Projects></ProjectConfig>")
        m_oManager.LoadProjects()
        Dim oOld As ProjectConfig.ProjectsRow = ProjectsHelper.GetProject("Old")
        Assert.True(oOld.SendEmails)
        Assert.Equal(25, oOld.MailPort)
        Assert.Equal("", oOld.FileTypeMask)
        Dim oSchedule As ProjectConfig.SchedulesRow = oOld.GetSchedulesRows.Single
        Assert.True(oSchedule.UseFileSystem AndAlso oSchedule.UseFullPaths)
        Assert.False(oSchedule.UseFTP OrElse oSchedule.UseCompression)
    End Sub

    <Fact>
    Public Sub ProjectSetUp_HelpersKeepTheProjectsRows()
        Dim oSchedule As ProjectConfig.SchedulesRow = Nothing
        ' The apostrophe in the name exercises the quoting in both the command line and the folder
        ' lookups.
        Dim oProject As ProjectConfig.ProjectsRow = NewProject("Setup's", oSchedule)
        Dim sLink As String = oSchedule.ScheduledTaskLink
        Assert.Equal("Default", ScheduleHelper.WindowsTaskComment(oSchedule))
        ' The expected command line wraps both the project name and the schedule link in double
        ' quotes, separated by a space.
        Assert.Equal("""Setup's"" """ & sLink & """", ScheduleHelper.GetWindowsSchedule(sLink).CommandLine)

        ' Project names with an apostrophe reach the folder lookups.
        Dim sExcluded As String = Path.Combine(m_sSource, "skip")
        ' False as the fifth argument makes this an excluded folder, as the FolderIsExcluded check
        ' confirms.
        FolderHelper.AddFolder(sExcluded, sExcluded, "Docs", False, False, oProject)
        Assert.True(FolderHelper.FolderIsExcluded(sExcluded, "Setup's"))
        Assert.True(FolderHelper.FolderIsIncluded(m_sSource, "Setup's", "Docs"))
        ' Removing group "Docs" for the project also drops the excluded folder, because it was
        ' added under the same group.
        FolderHelper.RemoveFolders("Docs", "Setup's", False)
        Assert.False(FolderHelper.FolderIsExcluded(sExcluded, "Setup's"))

        ' A duplicate name adds no project, and a rename may not take a name in use.
        Assert.Same(oProject, ProjectsHelper.NewProject("Setup's", "/bin/true", m_sSource, "", 25, "", "", "", ""))
        ' Count is 1 only because the constructor deleted the saved file before loading.
        Assert.Equal(1, ProjectsHelper.Count)
        NewProject("Other", Nothing)
        ' A failed rename returns False and leaves ProjectName unchanged. The check below confirms
        ' this.
        Assert.False(ProjectsHelper.RenameProject(oProject, "Other"))
        Assert.Equal("Setup's", oProject.ProjectName)
        Assert.True(ProjectsHelper.RenameProject(oProject, "Renamed"))
        Assert.Same(oProject, ProjectsHelper.GetProject("Renamed"))
        ' After the rename the command line takes a new form: the new name and the link separated
        ' by a comma, without quotes.
        Assert.Equal("Renamed," & sLink, ScheduleHelper.GetWindowsSchedule(sLink).CommandLine)

        Assert.True(ScheduleHelper.RemoveWindowsSchedule(sLink))
        Assert.Null(ScheduleHelper.GetWindowsSchedule(sLink))
        ' Clearing marks the loaded projects deleted; they are gone from the next file.
        m_oManager.SaveProjects()
        m_oManager.LoadProjects()
        ' "Added" is created after the load, so clearing must also remove a row added since then.
        ' The count of 0 after the reload covers both cases.
        NewProject("Added", Nothing)
        ProjectsHelper.ClearProjects()
        m_oManager.SaveProjects()
        m_oManager.LoadProjects()
        Assert.Equal(0, ProjectsHelper.Count)
    End Sub

    <Fact>
    Public Sub OneClickProject_TakesTheLocationProvidersFolders()
        Dim sLink As String = ""
        ' "/backups" becomes the schedule's Backuppath, and BackupAppend is set to "#P#". The
        ' Personal folder is included under group "One-Click".
        Dim oProject As ProjectConfig.ProjectsRow = ProjectsHelper.NewOneClickProject("OneClick", "/bin/true", "/tmp", "/backups", "", 25, "", "", "", sLink)
        Dim oSchedule As ProjectConfig.SchedulesRow = ScheduleHelper.GetSchedule(sLink)
        Assert.Equal("/backups", oSchedule.Backuppath)
        Assert.Equal("#P#", oSchedule.BackupAppend)
        Assert.True(FolderHelper.FolderIsIncluded(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "OneClick", "One-Click"))
        ' Asked for again, the project is handed back with its schedule's link.
        sLink = ""
        Assert.Same(oProject, ProjectsHelper.NewOneClickProject("OneClick", "/bin/true", "/tmp", "/backups", "", 25, "", "", "", sLink))
        Assert.Same(oSchedule, ScheduleHelper.GetSchedule(sLink))
    End Sub

    <Fact>
    Public Sub Scan_ListsOnlyFilesPassingEachFilter()
        Dim oProject As ProjectConfig.ProjectsRow = NewProject("Scan's", Nothing)
        ' A message raised before a sweeper's first run, here its own abort, is taken quietly.
        Dim oIdle As New cSweeper(oProject, Nothing, True, False, True, False, m_oManager.SavedProjectsPath)
        oIdle.Abort = True
        ' Excluding skip/ removes c.txt from every scan in this test.
        FolderHelper.AddFolder(Path.Combine(m_sSource, "skip"), Path.Combine(m_sSource, "skip"), "Docs", False, False, oProject)
        Assert.Equal({".h.txt", "a.txt", "b.doc"}, Scan(oProject))

        ' The mask "*.DOC" matches b.doc despite the different case. With Include True only
        ' matching files are kept; with False, matching files are dropped.
        oProject.FileTypeMask = "*.DOC"
        oProject.Include = True
        Assert.Equal({"b.doc"}, Scan(oProject))
        oProject.Include = False
        Assert.Equal({".h.txt", "a.txt"}, Scan(oProject))
        ' The mask is cleared so the following filters are tested against the full set of files.
        oProject.FileTypeMask = ""

        ' False with the Hidden attribute drops .h.txt, leaving a.txt and b.doc.
        AttributeFilterHelper.AddAttributeFilter(FileAttributes.Hidden, False, oProject)
        Assert.Equal({"a.txt", "b.doc"}, Scan(oProject))

        ' With the lower limit set to 10, a.txt (4 bytes) is dropped and b.doc (20 bytes) is kept.
        Dim oLimits As ProjectConfig.SizeFilterRow = cSizeFilterHelper.GetFilter(oProject, True)
        oLimits.Active = True
        oLimits.LowerLimit = 10
        Assert.Equal({"b.doc"}, Scan(oProject))
        ' The limits row is turned off first so only the new range applies. The range 0 to 5 with
        ' False drops a.txt (4 bytes).
        oLimits.Active = False
        SizeFilterHelper.AddSizeFilter(0, 5, False, oProject)
        Assert.Equal({"b.doc"}, Scan(oProject))
        ' The range row is deleted so the date check that follows sees only the date filter.
        SizeFilterHelper.GetSizeFilters(False, oProject).Single.Delete()

        ' a.txt is backdated to 2001 while b.doc keeps its fresh write time. Counting back from
        ' now therefore leaves only b.doc.
        File.SetLastWriteTime(Path.Combine(m_sSource, "a.txt"), New Date(2001, 1, 1))
        Dim oDates As ProjectConfig.DateFilterRow = cDateFilterHelper.GetFilter(oProject, True)
        oDates.Active = True
        oDates.UseCountBack = True
        Assert.Equal({"b.doc"}, Scan(oProject))
    End Sub

    <Fact>
    Public Sub Backup_CopiesSkipsDeletesExportsReportsRecordsAndMails()
        ' Values of several kinds are written for the export checks below. DWord 255 is expected
        ' as dword:000000FF and the QWord as its bytes in little-endian order. Quotes and
        ' backslashes are escaped. The multi-string is written as UTF-16 code units: "a", a null,
        ' "b", a null, then the closing null.
        Using oKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\MelvevanSweepTest")
            oKey.SetValue("Name", "Value")
            oKey.SetValue("Count", 255, Microsoft.Win32.RegistryValueKind.DWord)
            oKey.SetValue("Big", &H1122334455667788L, Microsoft.Win32.RegistryValueKind.QWord)
            oKey.SetValue("Dir ""x""", "C:\Temp ""y""")
            oKey.SetValue("Multi", {"a", "b"}, Microsoft.Win32.RegistryValueKind.MultiString)

        End Using
        Dim sDestination As String = NewFolder("sweepdest_")
        ' The pre-sweep task creates this file, so its presence after the sweep shows the task
        ' ran.
        Dim sMarker As String = Path.Combine(sDestination, "before.ran")
        Dim oSchedule As ProjectConfig.SchedulesRow = Nothing
        Dim oProject As ProjectConfig.ProjectsRow = NewProject("Backup", oSchedule)
        oSchedule.Backuppath = sDestination
        RegistryHelper.AddKey(RegistryKey, "Reg", oProject)
        ' The task entry is split on asterisks. The marker path follows /bin/touch, so the run
        ' leaves the marker file behind.
        ProjectsHelper.SetTasks(oProject, New List(Of String) From {"/bin/touch*" & sMarker & "*/tmp*true"}, True)
        oProject.SMTPServer = VelviTiaGeneralTests.SmtpHost
        oProject.MailPort = VelviTiaGeneralTests.SmtpPort
        oProject.SendEmails = True
        oProject.PrimaryEmail = "ops@example.test"
        oProject.FromAddress = "sweep@example.test"

        Dim oSweeper As cSweeper = Sweep(oProject, oSchedule)
        Assert.True(File.Exists(sMarker))
        ' With no filters on this project, all four source files are copied: a.txt, .h.txt,
        ' sub/b.doc and skip/c.txt.
        Assert.Equal(4, oSweeper.SweepInfo.Results.Actual.Files)
        Assert.Equal("aaaa", File.ReadAllText(BackedUp(sDestination, "Backup", "a.txt")))
        Assert.True(File.Exists(BackedUp(sDestination, "Backup", "sub/b.doc")))
        ' The export goes under a folder named by the group "Reg" given to AddKey, beside the
        ' "Docs" tree.
        Dim asReg() As String = File.ReadAllLines(Path.Combine(sDestination, "Backup", "Reg", "RegistryBackup.reg"))
        Assert.Equal({"Windows Registry Editor Version 5.00", "", "[" & RegistryKey & "]"}, asReg.Take(3))
        Assert.Contains("""Count""=dword:000000FF", asReg)
        Assert.Contains("""Name""=""Value""", asReg)
        Assert.Contains("""Big""=hex(b):88,77,66,55,44,33,22,11", asReg)
        Assert.Contains("""Dir \""x\""""=""C:\\Temp \""y\""""", asReg)
        Assert.Contains("""Multi""=hex(7):61,00,00,00,62,00,00,00,00,00", asReg)

        Assert.Equal(0, oSweeper.SweepInfo.Results.Fatals)
        Assert.True(File.Exists(Path.Combine(sDestination, "Backup", "sweepindex.xml")))
        Dim sReport As String = File.ReadAllText(Path.Combine(sDestination, "Backup", "ElnetecSweep_Backup.html"))
        Assert.Contains("<h1>ElnetecSweep report - Backup</h1>", sReport)
        ' Each run appends one history row, so after the first sweep there is exactly one.
        Dim oHistory As ProjectConfig.HistoryRow = oProject.GetHistoryRows.Single
        Assert.Equal(4, oHistory.ActualFiles)
        Assert.Contains(oSweeper.SweepInfo.ProcessingInfo, Function(s) s.Trim = "Mail sent")

        ' With a.txt deleted from the source, the second run skips the three unchanged files and
        ' copies none. It removes a.txt from the backup and adds a second history row.
        File.Delete(Path.Combine(m_sSource, "a.txt"))
        oSweeper = Sweep(oProject, oSchedule)
        Assert.Equal(3, oSweeper.SweepInfo.Results.Skipped)
        Assert.Equal(0, oSweeper.SweepInfo.Results.Actual.Files)
        Assert.False(File.Exists(BackedUp(sDestination, "Backup", "a.txt")))
        Assert.Equal(2, oProject.GetHistoryRows.Length)

        ' Source folders apart only in letters outside ASCII get their own hash folders.
        Assert.NotEqual(oSweeper.GetSHA1Hash("/src/é"), oSweeper.GetSHA1Hash("/src/ü"))
        ' A provider given no sweep info object reports the fatal error rather than throwing.
        Assert.False(New cFileSystemProvider(sDestination, Nothing, New SweepData.SweepFilesDataTable, oSchedule, oProject).ProcessFiles())
    End Sub

    <Fact>
    Public Sub Backup_CompressedWritesAPasswordZipOfTheFilesAndIndex()
        Dim sDestination As String = NewFolder("sweepzip_")
        Dim oSchedule As ProjectConfig.SchedulesRow = Nothing
        Dim oProject As ProjectConfig.ProjectsRow = NewProject("Zip", oSchedule)
        oSchedule.Backuppath = sDestination
        ' Compression with a password yields one archive named after the project. Each entry is
        ' encrypted with ArchivePassword.
        oSchedule.UseCompression = True
        oSchedule.UsePassword = True
        oSchedule.ArchivePassword = "secret"
        Sweep(oProject, oSchedule)
        Using oZip As ZipFile = ZipFile.Read(Path.Combine(sDestination, "Zip", "Zip.zip"))
            ' Entry names use forward slashes and the trimmed source path below "Docs".
            Dim oEntry As ZipEntry = oZip("Docs/" & m_sSource.TrimStart("/"c) & "/a.txt")
            Assert.True(oEntry.UsesEncryption)
            Using oText As New MemoryStream
                oEntry.ExtractWithPassword(oText, "secret")
                Assert.Equal("aaaa", Text.Encoding.ASCII.GetString(oText.ToArray))
            End Using
            Assert.NotNull(oZip("sweepindex.xml"))
            ' The five entries are the four source files plus sweepindex.xml.
            Assert.Equal(5, oZip.Count)
        End Using
        ' The next run's report takes the next free name; the first stays.
        Sweep(oProject, oSchedule)
        Assert.True(File.Exists(Path.Combine(sDestination, "Zip", "ElnetecSweep_Zip.html")))
        Assert.True(File.Exists(Path.Combine(sDestination, "Zip", "ElnetecSweep_Zip_1.html")))
    End Sub

    <Fact>
    Public Sub Backup_CDDVDStagesThenWritesToTheDisc()
        Dim sDisc As String = NewFolder("sweepdisc_")
        Dim oSchedule As ProjectConfig.SchedulesRow = Nothing
        Dim oProject As ProjectConfig.ProjectsRow = NewProject("Disc", oSchedule)
        oSchedule.Backuppath = sDisc
        ' With the file system off and CD/DVD on, files are staged and then written to a volume
        ' folder at sDisc/Disc/Disc. The staging folder under the temp path must be gone
        ' afterwards.
        oSchedule.UseFileSystem = False
        oSchedule.UseCDDVD = True
        Dim oSweeper As cSweeper = Sweep(oProject, oSchedule)
        Dim sVolume As String = Path.Combine(sDisc, "Disc", "Disc")
        Assert.Equal("aaaa", File.ReadAllText(Path.Combine(sVolume, "Docs", m_sSource.TrimStart("/"c), "a.txt")))
        Assert.True(File.Exists(Path.Combine(sVolume, "sweepindex.xml")))
        Assert.False(Directory.Exists(Path.Combine(Path.GetTempPath(), "LS_TEMP")))
        Assert.Equal(0, oSweeper.SweepInfo.Results.Errors)
    End Sub

    <Fact>
    Public Sub Backup_FTPUploadsTheTreeAndIndex_ConnectionTestChecksTheLogin()
        Dim oSchedule As ProjectConfig.SchedulesRow = Nothing
        ' A suffix taken from a new GUID gives each run its own project folder on the server.
        Dim oProject As ProjectConfig.ProjectsRow = NewProject("Ftp" & Guid.NewGuid.ToString("N").Substring(0, 6), oSchedule)
        oSchedule.UseFileSystem = False
        oSchedule.UseFTP = True
        oSchedule.RemoteServer = FtpServer
        oSchedule.FTPRoot = "/"
        oSchedule.UserName = FtpUser
        oSchedule.Password = FtpPassword
        Dim oSweeper As cSweeper = Sweep(oProject, oSchedule)
        Assert.Equal(4, oSweeper.SweepInfo.Results.Actual.Files)
        Dim oFtp As New Utilities.FTP.FTPclient(FtpServer, FtpUser, FtpPassword)
        ' m_sSource already starts with "/", so it is appended straight after "/Docs".
        Assert.True(oFtp.FtpFileExists("/" & oProject.ProjectName & "/Docs" & m_sSource & "/sub/b.doc"))
        Assert.True(oFtp.FtpFileExists("/" & oProject.ProjectName & "/sweepindex.xml"))

        ' A file whose upload an abort cuts short errs.
        WriteFile(m_sSource, "big.bin", New String("x"c, 5000))
        oSweeper = New cSweeper(oProject, oSchedule, True, False, True, False, m_oManager.SavedProjectsPath)
        AddHandler oSweeper.SetCurrentFileProgress, Sub(sPath, lSize, lCopied, dPerc) If lCopied > 0 AndAlso lCopied < lSize Then oSweeper.Abort = True
        oSweeper.Sweep()
        Assert.Equal(1, oSweeper.SweepInfo.Results.Errored)

        Dim sErr As String = ""
        ' sErr is passed as the assertion message so a failed login shows the server's reason.
        Assert.True(cFTPProvider.TestConnection(FtpServer, FtpUser, FtpPassword, "/", sErr), sErr)
        Assert.False(cFTPProvider.TestConnection(FtpServer, FtpUser, "wrong", "/", sErr))
        Assert.NotEqual("", sErr)
    End Sub

    <Fact>
    Public Sub RemoteSweepManager_ServesProjectsStatusAbortAndInfoWithTrace()
        Dim lstTrace As New List(Of String)
        Dim oRemote As New RemoteSweepManager
        AddHandler oRemote.TraceEvent, Sub(s) lstTrace.Add(s)
        AddHandler oRemote.RemoteInfo.TraceEvent, Sub(s) lstTrace.Add(s)
        Dim dsProjects As ProjectConfig = Nothing
        Assert.True(oRemote.GetProjects(dsProjects, "user"))
        ' The parameterless overload returns the same dataset the ByRef call filled. Both calls
        ' are traced, which is why "Call GetProjects" appears twice.
        Assert.Same(dsProjects, oRemote.GetProjects())
        Assert.True(oRemote.SaveProjects())
        Assert.Equal(RemoteSweepManager.eSweepStatus.ess_NotRunning, oRemote.GetSweepStatus(""))
        Assert.True(oRemote.AbortCurrentSweep())
        Assert.Equal(Environment.MachineName, oRemote.RemoteInfo.GetComputerName)
        Assert.NotEqual("", oRemote.RemoteInfo.GetOsName)
        Assert.NotEmpty(oRemote.RemoteInfo.GetDrives)
        Assert.Contains("sub", oRemote.RemoteInfo.GetFolderList(m_sSource).Cast(Of DirectoryInfo).Select(Function(d) d.Name))
        ' Each call on the manager and on RemoteInfo adds one trace line, in call order, through
        ' the two handlers attached above.
        Assert.Equal({"Call GetProjects", "Call GetProjects", "Call SaveProjects", "Call GetSweepStatus", "Call AbortCurrentSweep",
                      "Call GetComputerName", "Call GetOsName", "Call GetDrives", "Call GetFolderList"}, lstTrace)
    End Sub

    <Fact>
    Public Sub RegistrySearcher_WalksTheKeyAndItsSubkeys()
        ' A child key is created so the recursive scan has a subkey to report.
        Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\MelvevanSweepTest\Child").Close()
        Dim lstFound As New List(Of String)
        Dim oSearcher As New cRegistrySearcher
        AddHandler oSearcher.RegistryKeyFound, Sub(sKey, sGroup) lstFound.Add(sKey & "|" & sGroup)
        oSearcher.ScanKey(RegistryKey, "Reg", True)
        ' Mono's registry keeps key names in lower case.
        Assert.Contains(RegistryKey & "|Reg", lstFound, StringComparer.OrdinalIgnoreCase)
        Assert.Contains(RegistryKey & "\Child|Reg", lstFound, StringComparer.OrdinalIgnoreCase)
        ' The searcher's Keys count matches the number of RegistryKeyFound events raised.
        Assert.Equal(lstFound.Count, oSearcher.Keys)
        ' Without recursion only the key itself is found.
        lstFound.Clear()
        oSearcher.ScanKey(RegistryKey, "Reg", False)
        Assert.Equal({RegistryKey & "|Reg"}, lstFound)
    End Sub

    <Fact>
    Public Sub LocationProviders_ReportTheirFolders()
        ' MyDocumentsProvider reports a single folder, the Personal special folder.
        Assert.Equal({Environment.GetFolderPath(Environment.SpecialFolder.Personal)}, New Melvevan.Libraries.ElnetecSweep.SweepProviders.MyDocumentsProvider().FolderLocations.Cast(Of String))
    End Sub

    <Fact>
    Public Sub PathTokens_ExpandIntoTheDestination()
        ' #P#, #U# and #D# expand to the project name, the user name and the date in ddMMyyyy
        ' form. Backslashes become "/" and a trailing "/" is added. For example, Proj on a given
        ' day gives /base/Proj/user/ddMMyyyy/.
        Dim sPath As String = cPathCreator.CreateCustomPath("/base", "#P#\#U#\#D#", "Proj", "Sched", True)
        Assert.Equal("/base/Proj/" & Environment.UserName & "/" & Format(Now, "ddMMyyyy") & "/", sPath)
        ' The time token is on the 24-hour clock.
        Assert.StartsWith("/base/" & Format(Now, "HH"), cPathCreator.CreateCustomPath("/base", "#T#", "Proj", "Sched", True))
        ' Without a closing "%", "%yyyy" stays literal while #S# expands to the schedule name.
        Assert.Equal("/base/Sched%yyyy/", cPathCreator.CreateCustomPath("/base", "#S#%yyyy", "Proj", "Sched", True))
        ' A token enclosed in percent signs is read as a date format, so %yyyy% becomes the
        ' current year.
        Assert.Equal("/base/" & Format(Now, "yyyy") & "/", cPathCreator.CreateCustomPath("/base", "%yyyy%", "Proj", "Sched", True))
        ' ParseTokenPath replaces %Personal% with that special folder and keeps the backslash as
        ' written.
        Assert.Equal(Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\x", cPathCreator.ParseTokenPath("%Personal%\x"))
    End Sub

    <Fact>
    Public Sub SweepInfo_KeepsResultsTimesAndItsXml()
        Dim oInfo As New cSweepInfo With {.SweepName = "Info"}
        ' 10:00:00 to 10:01:05 is 65 seconds. That is the expected Duration, and it appears in the
        ' XML as "01m 05s " with a trailing space.
        oInfo.Results.ScanTimes.StartTime = New Date(2020, 1, 1, 10, 0, 0)
        oInfo.Results.ScanTimes.EndTime = New Date(2020, 1, 1, 10, 1, 5)
        ' The first argument, 2, is the count that ProcessedFiles reports below.
        oInfo.Results.IncrementProcessed(2, 300)
        oInfo.AddProcessingInfo("note")
        Assert.Equal(TimeSpan.FromSeconds(65), oInfo.Results.ScanTimes.Duration)
        Assert.Equal(2, oInfo.Results.ProcessedFiles)
        Dim sXml As String = oInfo.ToXMLString
        Assert.StartsWith("<cSweepInfo", sXml)
        Assert.Contains("<SweepName>Info</SweepName>", sXml)
        Assert.Contains("<DurationString>01m 05s </DurationString>", sXml)
        Assert.Contains("note", sXml)
    End Sub
End Class
