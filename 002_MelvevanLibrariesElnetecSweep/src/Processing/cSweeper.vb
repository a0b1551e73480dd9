#Region "Imports Statements"

#End Region

Imports Melvevan.Libraries.VelviTia
Imports Melvevan.Libraries.VelviTia.General
Imports Melvevan.Libraries.VelviTia.ErrorHandling
Imports Melvevan.Libraries.VelviTia.Files
Imports Melvevan.Libraries.ElnetecSweep.Reporting
Imports Melvevan.Libraries.ElnetecSweep.Storage
Imports Microsoft.Win32
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Namespace Processing
''' <summary>
''' This Class abstracts the logic used to sweep all Files and Registry Keys
''' </summary>
''' <remarks>This Class can be extended in the future to include additional search methods.
''' It is also possible to restrict the operations performed to only search or only backup
''' </remarks>
Partial Public Class cSweeper

#Region "Inner Enumerations"
    ''' <summary>
    ''' Phases follow the order of a run: setup, file copy, then registry export. A progress display
    ''' reads Phase to tell which counts apply.
    ''' </summary>
    Public Enum ePhase As Integer
        ep_Setup = 0
        ep_Files = 1
        ep_Registry = 2
    End Enum
#End Region

#Region "Member Variables"
    Private m_sProfilePath As String
    Private m_bStreamedCopy As Boolean = True
    Private m_bVerboseLogging As Boolean
    Private m_bSaveFullPaths As Boolean
    Private m_bUnattended As Boolean
    Private m_oProject As ProjectConfig.ProjectsRow
    Private m_oSchedule As ProjectConfig.SchedulesRow
    Private m_bAbort As Boolean
    Private m_bActive As Boolean
    Private m_hWnd As Integer
    Private m_stSweepInfo As cSweepInfo
    Private m_dtSweepFiles As SweepData.SweepFilesDataTable
    Private m_alAllRegKeys As ArrayList
    Private m_sDestinationPath As String
    Private m_sTemporaryPath As String
    Private m_ePhase As cSweeper.ePhase = cSweeper.ePhase.ep_Setup
    Private m_oSweepProvider As cSweepProviderBase

    Private WithEvents m_oFolderSearcher As cFolderSearcher
    Private WithEvents m_oRegistrySearcher As cRegistrySearcher
    Private WithEvents m_oDeleteThread As cDeletionThreadBase
    Private m_thrDelete As Threading.Thread
#End Region

#Region "Events"
    Public Event StatusFeedback(ByVal sMessage As String)
    Public Event Complete(ByVal sCompletionReport As String)
    Public Event Initialized()
    Public Event AddListItem(ByRef oFI As IO.FileInfo, ByVal sRoot As String)
    Public Event SetProgressValue()
    Public Event SetProgressMax()
    Public Event SetCurrentFile(ByVal sPath As String, ByVal sName As String, ByVal lSize As Long)
    Public Event SetCurrentFileProgress(ByVal sPath As String, ByVal lSize As Long, ByVal lCopied As Long, ByVal dPerc As Double)
    Public Event SetCompressionPerc(ByVal iValue As Integer)
#End Region

#Region "Constructors"

    ''' <summary>
    ''' Initializes a cSweeper Object
    ''' </summary>
    ''' <param name="oProject">The Project that will be Swept</param>
    ''' <param name="oSchedule">The Schedule to Backup to</param>
    ''' <param name="bUnattended">A Boolean indicating whether to perform any feedback</param>
    ''' <param name="bVerboseLogging">A boolean indicating whether to log every file copied or not</param>
    ''' <param name="bStreamedCopy">A boolean indicating whether to copy files by chunks or not</param>
    ''' <remarks>If buattended is set to true the backup will not perform any feedback to the user</remarks>
    Public Sub New(ByVal oProject As ProjectConfig.ProjectsRow, ByVal oSchedule As ProjectConfig.SchedulesRow,
                   ByVal bUnattended As Boolean, ByVal bVerboseLogging As Boolean, ByVal bStreamedCopy As Boolean,
                   ByVal bSaveFullPaths As Boolean, ByVal sProfilePath As String)

        m_oProject = oProject
        m_oSchedule = oSchedule
        m_bUnattended = bUnattended
        m_sProfilePath = sProfilePath
        m_bVerboseLogging = bVerboseLogging
        m_bStreamedCopy = bStreamedCopy
        m_bSaveFullPaths = bSaveFullPaths
        ' This attaches to a shared event, so every GenericDebug message raised while this object
        ' is attached reaches SpecialFeedback, including the messages this class raises itself.
        AddHandler Melvevan.Libraries.VelviTia.ErrorHandling.GenericDebug.ApplicationFeedback, AddressOf SpecialFeedback
    End Sub

#End Region

#Region "Overriden Properties"
    ''' <summary>
    ''' Description : Gets a boolean Value indicating the state of the Sweep
    ''' </summary>
    ''' <remarks>True or False. If set to True, then the Sweep is currently active</remarks>
    Public ReadOnly Property Active() As Boolean
        Get
            Return m_bActive
        End Get
    End Property

    ''' <summary>
    ''' Description : Allows for a Sweep to be aborted or for the current abort status to be retrieved
    ''' </summary>
    ''' <remarks>True or False. If set to True, then the sweep should cancel all future threads</remarks>
    Public Property Abort() As Boolean
        Get
            Return m_bAbort
        End Get
        Set(ByVal value As Boolean)
            m_bAbort = value

            ' Only a True value is forwarded. Setting False clears this flag alone and leaves any
            ' provider, deletion or searcher object with its own abort flag still set.
            If m_bAbort Then
                GenericDebug.WarningFeedback("The Sweep Process was Aborted")

                If Not IsNothing(m_oSweepProvider) Then
                    m_oSweepProvider.Abort = m_bAbort
                End If

                If Not IsNothing(m_oDeleteThread) Then
                    m_oDeleteThread.Abort = m_bAbort
                End If

                If Not IsNothing(m_oFolderSearcher) Then
                    m_oFolderSearcher.Abort = m_bAbort
                End If

                If Not IsNothing(m_oRegistrySearcher) Then
                    m_oRegistrySearcher.Abort = m_bAbort
                End If
            End If
        End Set
    End Property
#End Region

#Region "Methods"

    ''' <summary>
    ''' Description : Responsible for executing the Sweep
    ''' </summary>
    Public Sub Sweep()
        Dim sCompletionStatus As String = ""
        Try
            m_bActive = True
            ' Going through the property resets the flag. The setter forwards only True, so
            ' clearing it here sends nothing to the child objects.
            Abort = False

            'This subroutine is the core of the routine. Here is all the processing logic.
            m_stSweepInfo = New cSweepInfo

            RaiseEvent Initialized()

            ' When the settings are invalid the run stops here, but the Finally still raises
            ' Complete with an empty status.
            If CheckSettings() Then
                SetSweepInfo()
                ' CD/DVD sweeps stage their files under this folder instead of the destination.
                m_sTemporaryPath = IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.Temp, "LS_TEMP")
                m_sDestinationPath = GetDestinationPath()
                m_stSweepInfo.Results.ScanTimes.StartTime = Now

                ExecuteProcesses(True)

                ' The table and the list must exist before scanning, because the FileFound and
                ' RegistryKeyFound handlers add to them while ScanIncludedFolders and
                ' ScanRegistryKeys run.
                m_dtSweepFiles = New SweepData.SweepFilesDataTable
                m_oFolderSearcher = New cFolderSearcher(FolderHelper.GetExcludedFolderNames(m_oProject.ProjectName))
                ScanIncludedFolders()

                m_alAllRegKeys = New ArrayList
                m_oRegistrySearcher = New cRegistrySearcher
                ScanRegistryKeys()

                'Here is where we are going to check the amount of space necessary.
                m_stSweepInfo.Results.Estimate.Files = m_oFolderSearcher.Files
                m_stSweepInfo.Results.Estimate.Size = m_oFolderSearcher.Size
                m_stSweepInfo.Results.Estimate.RegistryKeys = m_oRegistrySearcher.Keys

                GenericDebug.InfoFeedback("Total Files : " & m_stSweepInfo.Results.Estimate.Files)
                GenericDebug.InfoFeedback("Total Size  : " & m_stSweepInfo.Results.Estimate.SizeFormatted)
                GenericDebug.InfoFeedback("Total Keys  : " & m_stSweepInfo.Results.Estimate.RegistryKeys)

                m_stSweepInfo.Results.ScanTimes.EndTime = Now

                m_stSweepInfo.Results.DeleteTimes.StartTime = Now
                PerformDestinationDeletion(False)
                ' The destination cleaning is waited for here so that SweepFiles does not begin
                ' writing while it is still running.
                WaitForDeletionThread()
                m_stSweepInfo.Results.DeleteTimes.EndTime = Now

                m_stSweepInfo.Results.SweepTimes.StartTime = Now
                ' Files are copied before the registry is exported, which matches the ep_Files
                ' then ep_Registry order reported by Phase.
                SweepFiles()

                SweepRegistry()


                m_stSweepInfo.Results.SweepTimes.EndTime = Now

                ExecuteProcesses(False)

                sCompletionStatus = GenerateReportandHistory()

                ' These run only on the normal path. Afterwards SweepFilesTable returns Nothing
                ' and the provider is released.
                m_dtSweepFiles.Clear()
                m_dtSweepFiles = Nothing

                m_alAllRegKeys.Clear()
                m_alAllRegKeys = Nothing

                m_oSweepProvider = Nothing
                GC.Collect()
            End If
        Catch ex As Exception
            mGlobals.g_Debug.HandleError(ex)
        Finally
            m_bActive = False
            ' Complete is raised on every exit path, including exceptions and a failed settings
            ' check. sCompletionStatus is empty unless the report was generated.
            RaiseEvent Complete(sCompletionStatus)
        End Try
    End Sub

    Private Sub ExecuteProcesses(ByVal bIsBefore As Boolean)
        ' After an abort, neither the 'Before' nor the 'After' tasks run.
        If Not m_bAbort Then
            If Not IsNothing(m_oProject) Then
                Dim asParms() As String
                Dim oProc As System.Diagnostics.Process
                Dim asTasks As List(Of String) = ProjectsHelper.GetTasks(m_oProject, bIsBefore)

                If bIsBefore Then
                    RaiseEvent StatusFeedback("Executing 'Before' Processes")
                Else
                    RaiseEvent StatusFeedback("Executing 'After' Processes")
                End If

                For Each sParms As String In asTasks
                    Dim sExe As String


                    Try
                        asParms = sParms.Split("*"c)
                        sExe = asParms(0)
                        RaiseEvent SetCurrentFile(sExe, "", 0)
                        oProc = New Process
                        oProc.StartInfo.FileName = sExe
                        oProc.StartInfo.Arguments = asParms(1)
                        oProc.StartInfo.WorkingDirectory = asParms(2)
                        oProc.Start()

                        ' Only "true", in any letter case, blocks until the process exits. Any
                        ' other value starts the process and continues at once, so no exit code is
                        ' known.
                        If asParms(3).ToLower = "true" Then
                            oProc.WaitForExit()
                            GenericDebug.InfoFeedback("Process " & sExe & " Exited with code = " & oProc.ExitCode)
                        Else
                            GenericDebug.InfoFeedback("Process " & sExe & " No Exit code available. Not waiting for Exit")
                        End If

                    Catch ex As Exception
                        GenericDebug.WarningFeedback("Launching [" & sExe & "] caused " & ex.Message)
                    End Try
                Next


            End If
        Else
            GenericDebug.WarningFeedback("Processes are not being launched because the Sweep was aborted by the user.")
        End If
    End Sub

    Private Function GenerateReportandHistory() As String
        Dim oReport As New cReportManager(m_stSweepInfo, m_oProject.SendEmails)
        Dim sReportPath As String = ""
        Dim sCompletionStatus As String = ""
        Dim sEmailResult As String = ""
        Try
            sCompletionStatus = oReport.GetReportText()

            'this is where the logic for history and reports is
            If Not IsNothing(m_oSchedule) Then
                RaiseEvent SetCurrentFile("", "", 0)
                RaiseEvent StatusFeedback("Saving History and Generating Reports")

                ' Location is filled by SetScheduleSweepInfo, which SweepFiles calls only when the
                ' run has not been aborted.
                Dim sHistoryReportDir As String = cPathCreator.CreateCustomPath(m_stSweepInfo.Options.BackupSettings.Location,
                                                                               m_oSchedule.BackupAppend,
                                                                               m_oProject.ProjectName,
                                                                               ScheduleHelper.WindowsTaskComment(m_oSchedule),
                                                                               False)

                'History Saving

                HistoryHelper.AddHistory(m_stSweepInfo.Results.Estimate.Files,
                                      m_stSweepInfo.Results.Estimate.Size,
                                      m_stSweepInfo.Results.Actual.Files,
                                      m_stSweepInfo.Results.Actual.Size,
                                      Not m_stSweepInfo.Results.Warnings = 0,
                                      Not m_stSweepInfo.Results.Errors = 0,
                                      Not m_stSweepInfo.Results.Fatals = 0,
                                      m_stSweepInfo.ToXMLString(),
                                      sHistoryReportDir,
                                      m_stSweepInfo.Results.ScanTimes.Duration,
                                      m_stSweepInfo.Results.DeleteTimes.Duration,
                                      m_stSweepInfo.Results.SweepTimes.Duration,
                                      m_oSchedule,
                                      m_oProject)


                oReport.SaveReport(sHistoryReportDir, sReportPath)

                'Notification Email
                RaiseEvent StatusFeedback("Sending Notification Email")
                If Not oReport.SendNotificationEmail(m_oProject, sReportPath, sEmailResult) Then
                    GenericDebug.WarningFeedback(sEmailResult)
                Else
                    GenericDebug.InfoFeedback(sEmailResult)
                End If

            End If

            ' The text is split on carriage returns only. Trim removes the line feed left at the
            ' start of each following piece.
            For Each sData As String In sCompletionStatus.Split(ControlChars.Cr)
                GenericDebug.InfoFeedback(sData.Trim)
            Next
        Catch ex As Exception
            ' A failure here is reported at Fatal level, which SpecialFeedback counts as a fatal.
            ' Whatever report text was obtained before the failure is still returned.
            GenericDebug.Feedback(GenericDebug.eMessageLevel.Fatal, "Cannot create report. Reason : " & ex.ToString)
        End Try
        Return sCompletionStatus
    End Function

    Private Sub ScanIncludedFolders()
        Try
            RaiseEvent StatusFeedback("Scanning Included Folders...")
            GenericDebug.InfoFeedback("Scanning Included Folders has begun.")

            m_oFolderSearcher.SearchInclusiveFilters(m_oProject) = True

            For Each oIncl As ProjectConfig.IncludedFoldersRow In m_oProject.GetIncludedFoldersRows
                ' An abort takes effect before the next included folder. A folder already being
                ' scanned is left to the searcher.
                If Me.Abort Then Exit For

                Dim sPath As String
                ' Tokens in the stored path are expanded and the result is qualified. The expanded
                ' path is scanned, and the stored path is passed alongside it.
                sPath = cPathCreator.ParseTokenPath(oIncl.Path)
                sPath = Melvevan.Libraries.VelviTia.General.mGlobals.QualifyPath(sPath)
                m_oFolderSearcher.ScanFolder(sPath, oIncl.Path, oIncl.BackupGroup, True)
            Next
            GenericDebug.InfoFeedback("Scanning Included Folders has completed.")
        Catch ex As Exception
            mGlobals.g_Debug.HandleError(ex)
        Finally
            RaiseEvent StatusFeedback("")
        End Try
    End Sub

    Private Sub ScanRegistryKeys()
        Try
            RaiseEvent StatusFeedback("Scanning Registry Keys...")

            GenericDebug.InfoFeedback("Scanning Registry Keys has begun.")
            For Each oRegKey As ProjectConfig.RegistryKeysRow In m_oProject.GetRegistryKeysRows()
                If Me.Abort Then Exit For
                m_oRegistrySearcher.ScanKey(oRegKey.Key, oRegKey.BackupGroup, True)
            Next
            GenericDebug.InfoFeedback("Scanning Registry Keys has completed.")
        Catch ex As Exception
            mGlobals.g_Debug.HandleError(ex)
        Finally
            RaiseEvent StatusFeedback("")
        End Try
    End Sub

    Private Sub WaitForDeletionThread()
        If Not IsNothing(m_oDeleteThread) Then
            RaiseEvent StatusFeedback("Cleaning destination Path...")

            GenericDebug.InfoFeedback("Waiting for Destination Path to be cleaned")
            ' The loop ends only when m_oDeleteThread_Complete clears m_oDeleteThread, so this
            ' relies on the deletion object raising Complete. The field is polled once a second.
            Do While Not (IsNothing(m_oDeleteThread))
                Threading.Thread.Sleep(1000)
            Loop
        End If
    End Sub

    Private Function GetDestinationPath() As String
        Dim bUseFTP As Boolean
        Dim sServerPath As String
        Dim sFinalPath As String = ""

        ' Without a schedule the destination is an empty string.
        If Not IsNothing(m_oSchedule) Then
            ' Online destinations are built with the same remote-style path as FTP, but their root
            ' comes from Backuppath instead of FTPRoot.
            bUseFTP = m_oSchedule.UseFTP Or m_oSchedule.UseOnline

            If m_oSchedule.UseFTP Then
                sServerPath = m_oSchedule.FTPRoot
            Else
                sServerPath = m_oSchedule.Backuppath
            End If
            sFinalPath = cPathCreator.CreateCustomPath(sServerPath, m_oSchedule.BackupAppend, m_oProject.ProjectName,
                                                ScheduleHelper.WindowsTaskComment(m_oSchedule),
                                                bUseFTP)
        End If
        Return sFinalPath
    End Function

    ''' <summary>
    ''' Description : Ensures that There are the correct combination of values
    ''' </summary>
    ''' <returns>True if combination is correct, False if combination is incorrect</returns>
    ''' <remarks>This Function is responsible for verifying that the Object has the correct combination of values supplied.</remarks>
    Private Function CheckSettings() As Boolean
        Dim bRetVal As Boolean
        Try
            'A Project is always required so checking that one is supplied.
            If IsNothing(m_oProject) Then
                Throw New Exception("Project object has not been Set")
            Else
                'if it is a search only then there should be no schedule (Irrelevant to the search)
                If Not IsNothing(m_oSchedule) Then
                    'if the backup is a file system than make sure that there is a backup path available
                    If m_oSchedule.UseFileSystem Then
                        If m_oSchedule.Backuppath = "" Then
                            Throw New Exception("No Backup Location was supplied and a File System based Sweep was selected.")
                        End If
                        'if the backup is an ftp backup then validate that there is a remote server setup.
                    Else
                        If m_oSchedule.UseFTP Or m_oSchedule.UseOnline Then
                            If m_oSchedule.RemoteServer = "" Then
                                Throw New Exception("No Remote Server was supplied and an FTP/Online based Sweep was selected.")
                            End If
                        End If
                    End If
                End If
            End If
            bRetVal = True
        Catch ex As Exception
            GenericDebug.ErrorFeedback(ex.Message)
        End Try
        Return bRetVal
    End Function

    ''' <summary>
    ''' Description : Set the values for the m_stSweepInfo Structure
    ''' </summary>
    ''' <remarks>This structure contains various information including the current username, the sweepname, and other extraneous information</remarks>
    Private Sub SetSweepInfo()
        With m_stSweepInfo
            .SweepName = m_oProject.ProjectName
            .SweepDate = Now
            .User = System.Environment.UserName
            .Machine = System.Environment.MachineName
        End With
    End Sub

    ''' <summary>
    ''' Description : Extends the SetSweepInfo and adds specific reporting for schedule based information. 
    ''' </summary>
    ''' <remarks>Information added is pertinent to the Backup section of the application</remarks>
    Private Sub SetScheduleSweepInfo()
        With m_stSweepInfo
            .ScheduleName = ScheduleHelper.WindowsTaskComment(m_oSchedule)
            'Set the backup directory
            If m_oSchedule.UseFileSystem Then
                .Options.BackupSettings.Location = m_oSchedule.Backuppath
            Else
                .Options.BackupSettings.Location = m_oSchedule.RemoteServer
            End If
            'Set the backup settings
            .Options.BackupSettings.Appended = m_oSchedule.BackupAppend
            .Options.BackupSettings.Archive = m_oSchedule.UseCompression
        End With
    End Sub

    ''' <summary>
    ''' Description : The main public to perform all the Registry Key lookups and backup
    ''' </summary>
    ''' <returns>Currently it Returns a True if successful else it returns False. There is no implementation yet to detect failure</returns>
    ''' <remarks>Currently the routine Is somewhat complex primarily due to the need to backup to a selected location. When this routine
    ''' is called it enumerates from the db all the Registry Entries to back up. These are files that were in the ApplicationData directory
    ''' and in the CommonApplicationData directory The routine is then responsible for running the enumerator doing the backup for each item.
    ''' if the backup is successful for the Key then it increments the number of successfully backed up Registry Keys, else it increments the
    ''' string containing the information. The routine as it stands does not attempt to differentiate between Booleans Ints and Strings to which
    ''' The original routine attempted to do. Because of this the simplified routine does not need to make these checks. In short the Registry
    ''' key details are pulled out and then the registry entries are exported into a file stream under the Registry value</remarks>
    Private Function SweepRegistry() As Boolean
        'We need to create a Dictionary to hold the various files corresponding to the different types of reg information we will get
        Dim stWriteHash As New Dictionary(Of String, StreamWriter)
        Dim stWriteFile As StreamWriter = Nothing
        Dim iTemp As Integer

        Dim oUserKey As RegistryKey
        Dim eType As RegistryValueKind

        'For storing the Data to backup to file
        Dim oCurKey As RegistryKey
        Dim sData As String = ""

        Dim sPathNoKey As String
        Dim sPath As String

        Try
            m_stSweepInfo.Results.RegistrySweepStartTime = Now
            m_ePhase = ePhase.ep_Registry

            RaiseEvent SetProgressMax()
            RaiseEvent SetProgressValue()

            'If There is a project and if there is not cancellation occuring then continue processing
            If Not IsNothing(m_oSchedule) And Not Abort Then
                RaiseEvent StatusFeedback("Backing up Registry Entries...")

                For Each oItem As cRegistryInfoItem In m_alAllRegKeys
                    If Abort Then Exit For
                    'Get the file path and name
                    'Process each value
                    If stWriteHash.ContainsKey(oItem.Group) Then
                        stWriteFile = stWriteHash(oItem.Group)
                    Else
                        ' Create a temporary file.
                        sPath = Path.Combine(m_sDestinationPath, oItem.Group)
                        Directory.CreateDirectory(sPath)
                        sPath = Path.Combine(sPath, "RegistryBackup.reg")

                        ' The file is opened in append mode. If it already exists, the header and
                        ' keys of this run are added after its current contents.
                        stWriteFile = New StreamWriter(sPath, True)
                        stWriteFile.WriteLine("Windows Registry Editor Version 5.00")
                        stWriteFile.WriteLine()
                        stWriteHash.Add(oItem.Group, stWriteFile)
                    End If

                    ' The section header is written before the key is opened, so a key that cannot
                    ' be opened still leaves an empty section in the file.
                    stWriteFile.WriteLine("[" & oItem.Key & "]")

                    'Set Up to Open Here
                    sPath = oItem.Key
                    sPathNoKey = sPath
                    ' The key is split at its first backslash into hive and subkey. For example,
                    ' "HKEY_CURRENT_USER\Software\X" gives iTemp 17, sPath "HKEY_CURRENT_USER" and
                    ' sPathNoKey "Software\X" (28 - 17 - 1 = 10 characters).
                    iTemp = sPath.IndexOf("\")

                    If iTemp <> -1 Then
                        'Get the First Item of the Regkey (primary Key) and then get the rest of it
                        sPath = Left(sPath, iTemp)
                        sPathNoKey = Right(oItem.Key, (oItem.Key.Length - iTemp - 1))

                        oUserKey = cRegistrySearcher.GetRegistryKey(sPath)

                        'A sub key was fiven
                        Try
                            ' OpenSubKey returns Nothing for a missing key, and that case is
                            ' counted as an error further down. An access failure is counted here
                            ' instead, so each key is counted once either way.
                            oCurKey = oUserKey.OpenSubKey(sPathNoKey, False)
                        Catch ex As Exception
                            m_stSweepInfo.Results.Errored += 1
                            GenericDebug.WarningFeedback("The Registry Key " & oItem.Key & " could not be Accessed. Reason : " & ex.Message)
                            oCurKey = Nothing
                        End Try

                        ' The hive handle can be closed once the subkey is open, because the
                        ' subkey keeps its own handle.
                        oUserKey.Close()
                    Else
                        'No sub key was given and so must be a main key
                        oCurKey = cRegistrySearcher.GetRegistryKey(sPath)
                    End If

                    'Now do the enumeration
                    If Not IsNothing(oCurKey) Then
                        'enumerate all the values in a given key
                        For Each sVal As String In oCurKey.GetValueNames
                            RaiseEvent SetCurrentFile(sPathNoKey, sVal, 0)

                            eType = oCurKey.GetValueKind(sVal)

                            'Depending on what type of value it is set it is converted to a specific string format
                            'These formats are standardized registry formats
                            'No other formats are supported by the original registry database use
                            If eType <> RegistryValueKind.Unknown Then
                                Select Case eType
                                    Case RegistryValueKind.Binary
                                        sData = GetBinaryAsString(oCurKey.GetValue(sVal))
                                        ' TrimEnd drops the trailing comma that GetBytesString
                                        ' leaves after the last byte; an empty value has none.
                                        sData = "hex:" & sData.TrimEnd(","c)
                                    Case RegistryValueKind.DWord
                                        ' Hex of a DWORD is at most 8 digits, and padding fixes
                                        ' the width. For example, 255 becomes "dword:000000FF",
                                        ' and a negative Integer such as -1 gives "FFFFFFFF".
                                        sData = Hex(oCurKey.GetValue(sVal))
                                        sData = sData.PadLeft(8, "0"c)
                                        sData = "dword:" & sData
                                    Case RegistryValueKind.ExpandString
                                        ' Expandable strings are written as their UTF-16LE bytes,
                                        ' so "A" becomes "41,00".
                                        sData = GetStringAsBinaryString(oCurKey.GetValue(sVal))
                                        sData = "hex(2):" & sData.TrimEnd(","c)
                                    Case RegistryValueKind.MultiString
                                        sData = GetMultiStringAsBinaryString(oCurKey.GetValue(sVal))
                                        sData = "hex(7):" & sData.TrimEnd(","c)
                                    Case RegistryValueKind.QWord
                                        ' A QWORD is written as its 8 bytes, low byte first.
                                        sData = GetBytesString(BitConverter.GetBytes(CLng(oCurKey.GetValue(sVal))))
                                        sData = "hex(b):" & sData.Remove(sData.Length - 1, 1)
                                    Case RegistryValueKind.String
                                        ' Backslashes and quotes are escaped as .reg files need.
                                        sData = """" & oCurKey.GetValue(sVal).ToString.Replace("\", "\\").Replace("""", "\""") & """"
                                    Case Else
                                        ' A value of kind None is written as its raw bytes.
                                        sData = "hex(0):" & GetBinaryAsString(oCurKey.GetValue(sVal)).TrimEnd(","c)
                                End Select

                                'if data can be read
                                If sVal = "" Then
                                    sVal = "@"
                                Else
                                    sVal = """" & sVal.Replace("\", "\\").Replace("""", "\""") & """"
                                End If

                                stWriteFile.WriteLine(sVal & "=" & sData)
                                m_stSweepInfo.Results.Actual.RegistryKeys += 1

                                If VerboseLogging Then GenericDebug.InfoFeedback(sPathNoKey & "\" & sVal & " - Copied")
                            Else
                                ' Values of Unknown kind are counted as skipped and are not
                                ' written.
                                m_stSweepInfo.Results.Skipped += 1
                                GenericDebug.WarningFeedback("Registry Key was of Type 'Full Resource Desciptor' and will be skipped")
                            End If
                        Next
                        stWriteFile.WriteLine()

                        oCurKey.Close()
                    Else
                        m_stSweepInfo.Results.Errored += 1
                        GenericDebug.WarningFeedback("Could not open Registry Key : " & oItem.Key)
                    End If
                    ' The key is counted as processed whether it was written, missing or
                    ' unreadable.
                    m_stSweepInfo.Results.IncrementProcessed(1)

                    RaiseEvent SetProgressValue()
                Next
            Else
                GenericDebug.InfoFeedback("Registry Sweep Skipped. Searching Only or Sweep Aborted")
            End If
        Catch ex As Exception
            m_stSweepInfo.Results.Fatals += 1
            GenericDebug.Feedback(GenericDebug.eMessageLevel.Fatal, "A Fatal Error Occured : " & ex.Message)
        Finally
            ' Every writer opened in this run is closed here, also after a fatal error, so the
            ' .reg files are flushed.
            For Each sw As StreamWriter In stWriteHash.Values
                FileHelpers.SafelyCloseStream(sw)
            Next
        End Try

    End Function

    ''' <summary>
    ''' Description : Returns the Data Represented in a String 
    ''' </summary>
    ''' <param name="oData">An Object that is converted to a String - Precondition Object must be a String</param>
    ''' <returns>Returns a String</returns>
    Private Function GetMultiAsString(ByVal oData As Object) As String
        Dim sData As String()
        Dim sResult As String
        Dim iLoop As Integer

        sData = CType(oData, System.String())
        sResult = ""
        For iLoop = 0 To sData.Length - 1
            If iLoop <> 0 Then
                Console.Write(",")
            End If
            sResult &= String.Format(" ""{0}""", sData(iLoop))
        Next
        Return sResult
    End Function

    Private Function GetBytesString(ByVal aBytes() As Byte) As String
        Dim sResult As String = ""
        For i As Integer = 0 To aBytes.Length - 1
            sResult &= String.Format("{0:X2},", aBytes(i))

            ' No line break follows the last byte, so the text always ends with its comma.
            If i > 0 And i Mod 20 = 0 And i < aBytes.Length - 1 Then
                ' End Of Line.
                sResult &= " \" & vbCrLf

            End If
        Next
        Return sResult
    End Function

    Private Function GetMultiStringAsBinaryString(ByVal oData As Object) As String
        Dim enc As New System.Text.UnicodeEncoding()
        Dim asData() As String
        Dim sString As String

        ' Each entry ends with a null and the list with one more, encoded as UTF-16LE.
        asData = CType(oData, System.String())
        sString = If(asData.Length = 0, "", Join(asData, vbNullChar) & vbNullChar) & vbNullChar
        Return GetBytesString(enc.GetBytes(sString))
    End Function

    Private Function GetStringAsBinaryString(ByVal oData As Object) As String
        Dim enc As New System.Text.UnicodeEncoding()

        Return GetBytesString(enc.GetBytes(CType(oData, String)))
    End Function

    Private Function GetBinaryAsString(ByVal oData As Object) As String
        Return GetBytesString(CType(oData, Byte()))
    End Function

    Private Function SweepFiles() As Boolean
        Try
            m_ePhase = ePhase.ep_Files
            RaiseEvent SetProgressMax()
            RaiseEvent SetProgressValue()

            ' Without a schedule, or after an abort, no provider is created and no file is copied.
            If Not IsNothing(m_oSchedule) And Not Abort Then

                ' A null UseCompression must be replaced before SetScheduleSweepInfo reads it,
                ' because reading a null column through a typed DataSet property throws
                ' StrongTypingException.
                If m_oSchedule.IsUseCompressionNull Then
                    m_oSchedule.UseCompression = False
                End If

                SetScheduleSweepInfo()

                ' Provider precedence is FTP, then compression, then CD/DVD, then the plain file
                ' system, so only one of these flags takes effect even when several are set.
                If m_oSchedule.UseFTP Then
                    m_oSweepProvider = New cFTPProvider(m_sDestinationPath, m_stSweepInfo, m_dtSweepFiles, m_oSchedule, m_oProject)
                Else
                    If m_oSchedule.UseCompression Then
                        m_oSweepProvider = New cCompressedCopyProvider(m_sDestinationPath, m_stSweepInfo, m_dtSweepFiles, m_oSchedule, m_oProject)
                    Else
                        If m_oSchedule.UseCDDVD Then
                            ' The CD/DVD provider also receives the temporary path, which is the
                            ' staging destination that m_oFolderSearcher_FileFound chooses for
                            ' each file.
                            m_oSweepProvider = New cCDDVD(m_sDestinationPath, m_sTemporaryPath, m_stSweepInfo, m_dtSweepFiles, m_oSchedule, m_oProject)
                        Else
                            m_oSweepProvider = New cFileSystemProvider(m_sDestinationPath, m_stSweepInfo, m_dtSweepFiles, m_oSchedule, m_oProject)
                        End If
                    End If
                End If
                m_oSweepProvider.VerboseLogging = m_bVerboseLogging
                m_oSweepProvider.Unattended = m_bUnattended
                AddHandler m_oSweepProvider.StatusFeedback, AddressOf RaiseStatusFeedback
                AddHandler m_oSweepProvider.SetCurrentFile, AddressOf RaiseSetCurrentFile
                AddHandler m_oSweepProvider.SetCurrentFileProgress, AddressOf RaiseSetCurrentFileProgress
                AddHandler m_oSweepProvider.SetProgressValue, AddressOf RaiseSetProgressValue

                Return m_oSweepProvider.ProcessFiles
            Else
                GenericDebug.InfoFeedback("Sweep Skipped. Searching Only or Sweep Aborted")
            End If
        Catch ex As Exception
            mGlobals.g_Debug.HandleError(ex)
        Finally
            ' The current-file display is cleared on every exit, including skips and errors.
            RaiseSetCurrentFile("", "", 0)
        End Try
    End Function

    Private Sub RaiseStatusFeedback(ByVal sMessage As String)
        RaiseEvent StatusFeedback(sMessage)
    End Sub

    Private Sub RaiseSetCurrentFile(ByVal sPath As String, ByVal sName As String, ByVal lSize As Long)
        RaiseEvent SetCurrentFile(sPath, sName, lSize)
    End Sub

    Private Sub RaiseSetCurrentFileProgress(ByVal sPath As String, ByVal lSize As Long, ByVal lCopied As Long, ByVal dPerc As Double)
        RaiseEvent SetCurrentFileProgress(sPath, lSize, lCopied, dPerc)
    End Sub

    Private Sub RaiseSetProgressValue()
        RaiseEvent SetProgressValue()
    End Sub

    ''' <summary>
    ''' Full-path mode applies when any of full paths, save full paths, CD/DVD or FTP is set. It
    ''' keeps the source directory under &lt;dest&gt;\&lt;group&gt; with colons and double
    ''' backslashes removed, so "C:\Data\Docs" in group "Docs" gives
    ''' "&lt;dest&gt;\Docs\C\Data\Docs". Otherwise all files of one source directory go into a
    ''' single folder named by the SHA1 hash of that path.
    ''' </summary>
    Private Function DetermineNewDestinationPath(ByVal sSourcePath As String, ByVal sDestPath As String, ByVal sRelativeTo As String, ByVal sGroup As String) As String
        Dim sDestFile As String = ""
        Dim sFullPath As String
        sFullPath = sDestPath

        'if using full paths then just generate the full path
        If m_oSchedule.UseFullPaths OrElse m_bSaveFullPaths OrElse m_oSchedule.UseCDDVD OrElse m_oSchedule.UseFTP Then
            'if using a root and saving the full path then add the entire path remove special characters

            Dim sTemp As String
            sTemp = sSourcePath
            sTemp = sTemp.Replace(":", "")
            sTemp = sTemp.Replace("\\", "")
            ' A path rooted at "/" (Unix) would replace the destination instead of nesting under it.
            sTemp = sTemp.TrimStart("/"c)

            If sGroup = "" Then
                ' Files without a group are filed under "Advanced".
                sGroup = "Advanced"
            End If
            sFullPath = IO.Path.Combine(sFullPath, sGroup)
            sFullPath = IO.Path.Combine(sFullPath, sTemp)
        Else
            ' The same source directory always maps to the same hash-named folder.
            sFullPath = IO.Path.Combine(sDestPath, GetSHA1Hash(sSourcePath))
        End If
        Return sFullPath
    End Function

    ''' <summary>
    ''' Generates a SHA1 Hash for a given string
    ''' </summary>
    ''' <param name="strToHash">The string that needs to undergo a SHA1 Hash</param>
    ''' <returns>A string representing a Hashed value of the source string</returns>
    Public Function GetSHA1Hash(ByVal strToHash As String) As String
        'Create a new SHA1 CryptoServiceProvider object.
        Dim sha1Obj As New SHA1CryptoServiceProvider

        'Convert the input string to a byte[] and compute the hash.
        Dim bytesToHash() As Byte = System.Text.Encoding.UTF8.GetBytes(strToHash)

        bytesToHash = sha1Obj.ComputeHash(bytesToHash)

        'convert each byte to a string to be able to display it.
        Dim strResult As String = ""
        ' SHA1 yields 20 bytes, so the result is always 40 lowercase hex digits.
        For Each b As Byte In bytesToHash
            strResult += b.ToString("x2")
        Next
        Return strResult
    End Function

    ''' <summary>
    ''' Description : Verifies whether or not a directory exists. If it does not exist it creates it
    ''' </summary>
    ''' <param name="sDest">The string containing the path to be checked and verified</param>
    ''' <param name="bVerbose">Defaults to False - When set to true gives additional feedback when folders are created</param>
    ''' <returns>It returns True if the folder exists or was created, it returns False if the folder could not be created</returns>
    ''' <remarks>The routine is verbose in that if there is an error creating a folder then it give that feedback to the user</remarks>
    Private Function ValidateFolder(ByVal sDest As String, Optional ByVal bVerbose As Boolean = False) As Boolean
        If Not IO.Directory.Exists(sDest) Then
            Try
                If bVerbose Then GenericDebug.InfoFeedback("Created : " & sDest)
                IO.Directory.CreateDirectory(sDest)
                Return True
            Catch ex As Exception
                If bVerbose Then GenericDebug.FatalFeedback(sDest & " could not be created. Error : " & ex.Message)
                Return False
            End Try
        Else
            If bVerbose Then GenericDebug.InfoFeedback("Found : " & sDest)
            Return True
        End If

    End Function

    ''' <summary>
    ''' Warnings, errors and fatals are counted into the results of the current run, and every
    ''' message, whatever its level, is appended to the processing info that goes into history and
    ''' the report. It writes into m_stSweepInfo, which Sweep replaces at the start of each run.
    ''' </summary>
    Private Sub SpecialFeedback(ByVal eLevel As Melvevan.Libraries.VelviTia.ErrorHandling.GenericDebug.eMessageLevel, ByVal sMessage As String, ByVal oUserData As Object, ByVal sGroup As String)
        ' Before the first Sweep there is no run to count into.
        If IsNothing(m_stSweepInfo) Then Exit Sub
        Select Case eLevel
            Case GenericDebug.eMessageLevel.Warning
                m_stSweepInfo.Results.Warnings += 1
            Case GenericDebug.eMessageLevel.Err
                m_stSweepInfo.Results.Errors += 1
            Case GenericDebug.eMessageLevel.Fatal
                m_stSweepInfo.Results.Fatals += 1
        End Select

        m_stSweepInfo.AddProcessingInfo(sMessage)
    End Sub

#End Region

#Region "Public Properties"
    ''' <summary>
    ''' Gets the Sweep Information
    ''' </summary>
    ''' <value>An object containing the structure of SweepInfo</value>
    ''' <returns>Returns an Object containing the structure of SweepInfo that is always populated when the Sweep is executed</returns>
    ''' <remarks>It is highly recommended that this object is obtained only after a sweep has completed.</remarks>
    Public ReadOnly Property SweepInfo() As cSweepInfo
        Get
            Return m_stSweepInfo
        End Get
    End Property

    ''' <summary>
    ''' Gets a table containing all the files that are to be processed
    ''' </summary>
    ''' <value>The sweep table that is to be copied</value>
    ''' <returns>A table containing the sweep information</returns>
    ''' <remarks>This property contains a database structure containing information about each file that is to be processed
    ''' This information includes its path, size, etc. This info can then be transmitted to other objects to handle the processing
    ''' of the data</remarks>
    Public ReadOnly Property SweepFilesTable() As SweepData.SweepFilesDataTable
        Get
            Return m_dtSweepFiles
        End Get
    End Property

    ''' <summary>
    ''' Gets or Sets a value indicating whether or not the sweeper should display information to the user
    ''' </summary>
    ''' <value>True or False. Setting to True allows the sweeper to perform unattended processing.</value>
    ''' <returns>Returns True or False indicating whether or not the sweep process is unattended</returns>
    ''' <remarks>Once set it propagates this property to a sweep provider allowing it to respond accordingly</remarks>
    Public Property Unattended() As Boolean
        Get
            Return m_bUnattended
        End Get
        Set(ByVal value As Boolean)
            m_bUnattended = value
            ' The value is forwarded to a provider that already exists, so a copy in progress
            ' picks up the change.
            If Not IsNothing(m_oSweepProvider) Then
                m_oSweepProvider.Unattended = m_bUnattended
            End If
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the Project that is to be swept
    ''' </summary>
    ''' <value>The project containing folders and registry information to scan</value>
    ''' <returns>Returns the project for which information was scanned</returns>
    ''' <remarks>This value needs to be set prior to initiating a scan.</remarks>
    Public Property Project() As ProjectConfig.ProjectsRow
        Get
            Return m_oProject
        End Get
        Set(ByVal value As ProjectConfig.ProjectsRow)
            m_oProject = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the Schedule that is to be used to backup to 
    ''' </summary>
    ''' <value>The schedule that will override the default backup settings of the project</value>
    ''' <returns>Returns the schedule being used.</returns>
    ''' <remarks>This value needs to be set prior to initiating a backup. If no value is given a scan is performed, otherwise if a value is given the scan is invoked for Backup Purposes</remarks>
    Public Property Schedule() As ProjectConfig.SchedulesRow
        Get
            Return m_oSchedule
        End Get
        Set(ByVal value As ProjectConfig.SchedulesRow)
            m_oSchedule = value
        End Set
    End Property

    ''' <summary>
    ''' Returns a value indicating if the sweep is to be performed for searching purposes
    ''' </summary>
    ''' <value>True or False value indicative of whether or not the operation is only for searching</value>
    ''' <returns>True if the operation is only meant for searching, false otherwise</returns>
    Public ReadOnly Property SearchOnly() As Boolean
        Get
            ' Having no schedule is what makes a run scan-only: file copy, registry export and
            ' history saving are all skipped.
            Return IsNothing(m_oSchedule)
        End Get
    End Property

    ''' <summary>
    ''' Sets the Path to be used while executing operations
    ''' </summary>
    ''' <value>Pass in the path to the project needed for the operation</value>
    ''' <remarks>Sets the path so that files such as history or reports can be accessed and retrieved</remarks>
    Public WriteOnly Property ProfilePath() As String
        Set(ByVal value As String)
            m_sProfilePath = value
        End Set
    End Property

    ''' <summary>
    ''' Set or return whether or not to perform logging for every file
    ''' </summary>
    ''' <value>A boolean value indicating whether or not to log every file</value>
    ''' <returns>Returns a boolean indicating whether or not every file for logging</returns>
    ''' <remarks>The default value is False. Setting this property to True will result in every file being logged. This can result in big log files</remarks>
    Public Property VerboseLogging() As Boolean
        Get
            Return m_bVerboseLogging
        End Get
        Set(ByVal value As Boolean)
            m_bVerboseLogging = value
            ' The value is forwarded to a provider that already exists, so a copy in progress
            ' picks up the change.
            If Not IsNothing(m_oSweepProvider) Then
                m_oSweepProvider.VerboseLogging = m_bVerboseLogging
            End If
        End Set
    End Property

    ''' <summary>
    ''' Gets the value of bSaveFullPath. For files that are copied with a root, it indicates whether or not to preserve their full path or to strip out root information.
    ''' </summary>
    ''' <returns>Returns True or False</returns>
    ''' <remarks>This property allows other operations to determine the nature of saving the path</remarks>
    Public ReadOnly Property SaveFullPaths() As Boolean
        Get
            Return m_bSaveFullPaths
        End Get
    End Property

    ''' <summary>
    ''' Gets the phase the sweep is in
    ''' </summary>
    ''' <value>A ePhase value indicating the phase or the landmark in the sweep. Painting a progressbar needs to account for various landmarks during the sweep</value>
    ''' <returns>Returns an ePhase value</returns>
    ''' <remarks>Initial upon starting up is the setup. Following setup is the files phase then the registry phase. This allows to gage a progress bar</remarks>
    Public ReadOnly Property Phase() As cSweeper.ePhase
        Get
            Return m_ePhase
        End Get
    End Property

#End Region

#Region "Events Handled"

    Private Sub m_oDeleteThread_Start() Handles m_oDeleteThread.Start
        GenericDebug.InfoFeedback("Cleaning of Destination Path has begun.")
    End Sub

    ''' <summary>
    ''' Clearing m_oDeleteThread here is what releases WaitForDeletionThread. Clearing m_thrDelete
    ''' makes PauseThreads and ResumeThreads do nothing afterwards.
    ''' </summary>
    Private Sub m_oDeleteThread_Complete() Handles m_oDeleteThread.Complete
        m_oDeleteThread = Nothing
        m_thrDelete = Nothing
        GenericDebug.InfoFeedback("Cleaning of Destination Path has completed.")
    End Sub

    Private Sub m_oDeleteThread_SetCurrentFile(ByVal sPath As String, ByVal sName As String, ByVal lSize As Long) Handles m_oDeleteThread.SetCurrentFile
        RaiseEvent SetCurrentFile(sPath, sName, lSize)
    End Sub

    Private Sub m_oFolderSearcher_FileFound(ByRef oFI As System.IO.FileInfo, ByVal sIncludedPath As String, ByVal sRelativeTo As String, ByVal sGroup As String) Handles m_oFolderSearcher.FileFound
        Dim sFullFile As String

        ' These are updated per file so that SetProgressMax listeners see the running totals.
        m_stSweepInfo.Results.Estimate.Files = m_oFolderSearcher.Files
        m_stSweepInfo.Results.Estimate.Size = m_oFolderSearcher.Size

        RaiseEvent SetProgressMax()

        ' A search-only run just lists the file. A backup run adds a row describing source and
        ' destination for the provider.
        If IsNothing(m_oSchedule) Then
            RaiseEvent AddListItem(oFI, Melvevan.Libraries.VelviTia.General.mGlobals.QualifyPath(oFI.DirectoryName))
        Else
            Dim oRow As SweepData.SweepFilesRow = m_dtSweepFiles.NewSweepFilesRow
            With oRow
                .File = oFI.Name
                .Path = Melvevan.Libraries.VelviTia.General.mGlobals.QualifyPath(oFI.DirectoryName)
                .FullFileName = oFI.FullName
                .FileSize = oFI.Length
                .LastWriteTime = oFI.LastWriteTime
                .Attributes = CInt(oFI.Attributes)
                .Group = sGroup

                ' CD/DVD files are placed under the temporary staging path instead of the
                ' destination.
                If m_oSchedule.UseCDDVD Then
                    .DestinationPath = DetermineNewDestinationPath(.Path, m_sTemporaryPath, sRelativeTo, sGroup)
                Else
                    .DestinationPath = DetermineNewDestinationPath(.Path, m_sDestinationPath, sRelativeTo, sGroup)
                End If


                sFullFile = IO.Path.Combine(.DestinationPath, oFI.Name)

                ' FTP targets use forward slashes and a leading slash, so "Proj\G\C\Data\a.txt"
                ' becomes "/Proj/G/C/Data/a.txt".
                If m_oSchedule.UseFTP() Then
                    sFullFile = sFullFile.Replace(":", "")
                    sFullFile = sFullFile.Replace("\", "/")

                    If Not sFullFile.StartsWith("/") Then
                        sFullFile = "/" & sFullFile
                    End If
                End If
                .DestinationFullFileName = sFullFile
            End With
            m_dtSweepFiles.AddSweepFilesRow(oRow)
        End If
    End Sub

    Private Sub m_oFolderSearcher_SetCurrentFile(ByVal sPath As String, ByVal sName As String, ByVal lSize As Long) Handles m_oFolderSearcher.SetCurrentFile
        RaiseEvent SetCurrentFile(sPath, sName, lSize)
    End Sub

    Private Sub m_oFolderSearcher_StatusFeedback(ByVal sMessage As String) Handles m_oFolderSearcher.StatusFeedback
        RaiseEvent StatusFeedback(sMessage)
    End Sub

    ''' <summary>
    ''' Each found key is queued for SweepRegistry with its group, and the group selects the .reg
    ''' file it is written to.
    ''' </summary>
    Private Sub m_oRegistrySearcher_RegistryKeyFound(ByVal sKeyName As String, ByVal sGroup As String) Handles m_oRegistrySearcher.RegistryKeyFound
        m_stSweepInfo.Results.Estimate.RegistryKeys += 1
        RaiseEvent SetProgressMax()
        m_alAllRegKeys.Add(New cRegistryInfoItem(sKeyName, sGroup))
    End Sub

    Private Sub m_oRegistrySearcher_SetCurrentKey(ByVal sKey As String, ByVal sName As String) Handles m_oRegistrySearcher.SetCurrentKey
        RaiseEvent SetCurrentFile(sKey, sName, 0L)
    End Sub

    Private Sub m_oRegistrySearcher_StatusFeedback(ByVal sMessage As String) Handles m_oRegistrySearcher.StatusFeedback
        RaiseEvent StatusFeedback(sMessage)
    End Sub

    ''' <summary>
    ''' Only the deletion thread is suspended; no other work is paused.
    ''' </summary>
    Public Sub PauseThreads()
        If Not IsNothing(m_thrDelete) Then
            m_thrDelete.Suspend()
        End If
    End Sub

    Public Sub ResumeThreads()
        If Not IsNothing(m_thrDelete) Then
            m_thrDelete.Resume()
        End If
    End Sub

#End Region

End Class
End Namespace
