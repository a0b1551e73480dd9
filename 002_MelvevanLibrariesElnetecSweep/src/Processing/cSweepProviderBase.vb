' Runs a sweep over the rows of a SweepFilesDataTable and records each outcome in a shared
' cSweepInfo. ProcessFiles clears the abort flag, raises a status event and calls the
' pre-processing hook. For each row it then raises SetCurrentFile, asks the subclass to handle the
' file, and records the result. It then bumps the progress counters and raises SetProgressValue.
' After the loop it calls the post-processing hook and the subclass's index save. Events let a
' listener follow progress, and any exception ends the whole run and counts as a fatal error.
Imports Melvevan.Libraries.VelviTia
Imports Melvevan.Libraries.VelviTia.General.mGlobals
Imports Melvevan.Libraries.ElnetecSweep.Processing
Imports Melvevan.Libraries.ElnetecSweep.Storage.ProjectConfig
Imports System.IO
Imports Microsoft.Win32

Namespace Processing
    Public MustInherit Class cSweepProviderBase

        ''' <summary>
        ''' Visual Basic allows RaiseEvent only in the declaring class, so derived providers fire
        ''' these through the public Raise* methods below.
        ''' </summary>
        Public Event AddListItem(ByRef oFI As IO.FileInfo, ByVal sRoot As String)
        Public Event SetCurrentFile(ByVal sPath As String, ByVal sName As String, ByVal lSize As Long)
        Public Event SetCurrentFileProgress(ByVal sPath As String, ByVal lSize As Long, ByVal lCopied As Long, ByVal dPerc As Double)
        Public Event SetProgressValue()

        Public Event StatusFeedback(ByVal sMessage As String)

        Dim m_oCRC As New Melvevan.Libraries.VelviTia.Files.CRC32

        ''' <summary>
        ''' Outcome returned by InternalProcessFile. fps_Unknown has value 0, so an override that
        ''' never assigns its return value yields it, and ManageProcessedState then throws.
        ''' </summary>
        Protected Enum FileProcessedState
            fps_Unknown
            fps_Processed
            fps_Skipped
            fps_Errored
        End Enum

        ''' <summary>
        ''' Text written into each row's Result column by ManageProcessedState.
        ''' </summary>
        Public Const RESULT_COPIED As String = "Copied"
        Public Const RESULT_SKIPPED As String = "Skipped"
        Public Const RESULT_WARNING As String = "Warning"
        Public Const RESULT_ERROR As String = "Error"

        ''' <summary>
        ''' The table and the sweep info are held by reference, so row updates and counter changes
        ''' are visible to whoever passed them in.
        ''' </summary>
        Protected m_dtSweepFiles As SweepData.SweepFilesDataTable
        Protected m_stSweepInfo As cSweepInfo
        ''' <summary>
        ''' Checked before each file. Setting it mid-run stops the loop, but post-processing and the
        ''' index save still run.
        ''' </summary>
        Protected m_bAbort As Boolean
        Protected m_bUnattended As Boolean
        Protected m_bVerboseLogging As Boolean
        Protected m_sActivityVerb As String
        Protected m_oSchedule As SchedulesRow
        Protected m_oProject As ProjectsRow
        Protected m_sDestinationPath As String

        ''' <summary>
        ''' Only stores the arguments. A missing table or sweep info is detected later, when
        ''' ProcessFiles starts.
        ''' </summary>
        Public Sub New(ByVal sDestinationPath As String, ByVal sActivityVerb As String, ByVal stSweepInfo As cSweepInfo, ByVal dtSweepFiles As SweepData.SweepFilesDataTable, ByVal oSchedule As SchedulesRow, oProject As ProjectsRow)

            Me.m_sDestinationPath = sDestinationPath
            Me.m_sActivityVerb = sActivityVerb
            Me.m_dtSweepFiles = dtSweepFiles
            Me.m_stSweepInfo = stSweepInfo
            Me.m_oSchedule = oSchedule
            Me.m_oProject = oProject

        End Sub

        ''' <summary>
        ''' ProcessFiles resets the field directly but reads it through this property, so an
        ''' override changes when the loop stops.
        ''' </summary>
        Public Overridable Property Abort() As Boolean
            Get
                Return Me.m_bAbort
            End Get
            Set(ByVal Value As Boolean)
                Me.m_bAbort = Value
            End Set
        End Property

        ''' <summary>
        ''' Errored only counts and logs, leaving BackedUp untouched. Processed and Skipped both
        ''' clear the file's archive attribute and set BackedUp, but only Processed adds to Actual.
        ''' If clearing the attribute throws, for example because the file is gone, the exception
        ''' ends the whole run in ProcessFiles.
        ''' </summary>
        Private Sub ManageProcessedState(ByVal drSweepFile As SweepData.SweepFilesRow, ByVal eState As FileProcessedState, ByVal sMessage As String)

            '  Updates the results counters and flags the sweep file with the correct results etc.

            Select Case eState
                Case FileProcessedState.fps_Errored
                    '  Errored
                    With Me.m_stSweepInfo.Results
                        .Errored += 1
                    End With

                    drSweepFile.Result = cSweepProviderBase.RESULT_ERROR

                    ErrorHandling.GenericDebug.Feedback( _
                        ErrorHandling.GenericDebug.eMessageLevel.meError, _
                        "An error occured " & Me.m_sActivityVerb & " : " & _
                            drSweepFile.FullFileName & _
                            "   " & sMessage _
                    )

                Case FileProcessedState.fps_Processed
                    '  File Copied

                    '  archive unset
                    RemoveArchiveFlag(drSweepFile.FullFileName)

                    '  mark backed up
                    drSweepFile.BackedUp = True

                    ' Two copied files of 100 and 250 bytes leave Actual.Files at 2 and
                    ' Actual.Size at 350.
                    With Me.m_stSweepInfo.Results.Actual
                        .Files += 1
                        .Size += drSweepFile.FileSize
                    End With

                    drSweepFile.Result = cSweepProviderBase.RESULT_COPIED
                    If Me.VerboseLogging Then Melvevan.Libraries.VelviTia.ErrorHandling.GenericDebug.Feedback(Melvevan.Libraries.VelviTia.ErrorHandling.GenericDebug.eMessageLevel.meInfo, drSweepFile.FullFileName & "  - Copied")

                Case FileProcessedState.fps_Skipped
                    '  File skipped (It's in exact place and time)

                    '  archive unset
                    RemoveArchiveFlag(drSweepFile.FullFileName)

                    '  mark backed up
                    drSweepFile.BackedUp = True

                    With Me.m_stSweepInfo.Results
                        .Skipped += 1
                    End With

                    drSweepFile.Result = cSweepProviderBase.RESULT_SKIPPED
                    If Me.VerboseLogging Then Melvevan.Libraries.VelviTia.ErrorHandling.GenericDebug.Feedback(Melvevan.Libraries.VelviTia.ErrorHandling.GenericDebug.eMessageLevel.meInfo, drSweepFile.FullFileName & " - Skipped (Source & Target were identical)")

                Case FileProcessedState.fps_Unknown
                    ' This exception goes to ProcessFiles' Catch and stops the run as a fatal
                    ' error.
                    Throw New Exception("InternalProcessFile returned without an exception, but the State was not set")

            End Select

        End Sub

        Public Function ProcessFiles() As Boolean

            Dim sMessage As String = ""
            Dim oResult As FileProcessedState

            '  Tell anyone who cares we're starting copying
            Try
                ' Without this reset, an abort requested during a previous run would end this run
                ' before its first file.
                Me.m_bAbort = False

                RaiseEvent StatusFeedback(Me.m_sActivityVerb)

                ' If either is missing, the exception thrown below goes to the same catch and
                ' is reported as a fatal error.
                If Not IsNothing(Me.m_dtSweepFiles) AndAlso Not IsNothing(Me.m_stSweepInfo) Then

                    Me.InternalPerformPreProcessingActions()

                    For Each drSweepFile As SweepData.SweepFilesRow In Me.m_dtSweepFiles.Rows

                        ' Exit For still falls through to post-processing and the index save, so
                        ' an aborted run saves its index for the rows handled so far.
                        If Me.Abort Then Exit For

                        Me.RaiseSetCurrentFile(drSweepFile.Path, drSweepFile.File, drSweepFile.FileSize)

                        ' sMessage starts empty for each file, so an error logs only this file's
                        ' text.
                        sMessage = ""
                        oResult = Me.InternalProcessFile(drSweepFile, sMessage)

                        Me.ManageProcessedState(drSweepFile, oResult, sMessage)

                        ' Counted whatever the outcome. Three rows with one copied, one skipped
                        ' and one errored give ProcessedFiles 3, Actual.Files 1, Skipped 1 and
                        ' Errored 1.
                        Me.m_stSweepInfo.Results.IncrementProcessed(1, drSweepFile.FileSize)

                        Me.RaiseSetProgressValue()

                    Next

                    Me.InternalPerformPostProcessingActions()

                    ' Reached only if every file and the post-processing hook finished without an
                    ' exception. Its Boolean result, like those of both hooks, is ignored.
                    Me.InternalSaveSweepIndex()

                    Return True

                Else

                    Throw New Exception("Processing was initiated, but no Sweep Files or Sweep Info object was available")

                End If

            Catch e As Exception

                ' Any exception, from an override or from clearing an archive flag, stops the
                ' whole run. Remaining files, post-processing and the index save are skipped. The
                ' function returns False because this path has no Return. Without a sweep info
                ' object the fatal error is only reported.
                If Not IsNothing(Me.m_stSweepInfo) Then
                    With Me.m_stSweepInfo.Results
                        .Fatals += 1
                    End With
                End If

                ErrorHandling.GenericDebug.Feedback(Melvevan.Libraries.VelviTia.ErrorHandling.GenericDebug.eMessageLevel.meFatal, "A Fatal Error Occured : " & e.Message)

            End Try

        End Function

        ''' <summary>
        ''' Default hooks have no body and return False. ProcessFiles calls them once before and
        ''' once after the loop.
        ''' </summary>
        Protected Overridable Function InternalPerformPreProcessingActions() As Boolean
        End Function

        Protected Overridable Function InternalPerformPostProcessingActions() As Boolean
        End Function

        ''' <summary>
        ''' Must return a state other than fps_Unknown. Text placed in sMessage is appended to the
        ''' error log entry when the state is fps_Errored. Throwing aborts all remaining files.
        ''' </summary>
        Protected MustOverride Function InternalProcessFile(ByVal drSweepFile As SweepData.SweepFilesRow, ByRef sMessage As String) As FileProcessedState
        Protected MustOverride Function InternalSaveSweepIndex() As Boolean

        ''' <summary>
        ''' Clears only the Archive bit and keeps the others. ReadOnly plus Archive becomes
        ''' ReadOnly.
        ''' </summary>
        Private Sub RemoveArchiveFlag(ByVal sFile As String)

            Dim fa As IO.FileAttributes = IO.File.GetAttributes(sFile)

            fa = fa And Not IO.FileAttributes.Archive
            IO.File.SetAttributes(sFile, fa)

        End Sub

        ''' <summary>
        ''' Returns True when the folder exists or was created. IOException is rethrown to the
        ''' caller. Other exceptions, such as denied access, are logged only when bVerbose is set,
        ''' and the function then returns False.
        ''' </summary>
        Protected Overridable Function ValidateFolder(ByVal sDest As String, Optional ByVal bVerbose As Boolean = False) As Boolean

            If Not Directory.Exists(sDest) Then
                Try
                    ' The "Created" message is logged before CreateDirectory runs, so it appears
                    ' even if creation then fails.
                    If bVerbose Then ErrorHandling.GenericDebug.InfoFeedback("Created : " & sDest)
                    IO.Directory.CreateDirectory(sDest)
                    Return True
                Catch ioe As IO.IOException
                    '  Stop if we have an error we can't correct
                    Throw ioe
                Catch ex As Exception
                    If bVerbose Then ErrorHandling.GenericDebug.FatalFeedback(sDest & " could not be created. Error : " & ex.Message)
                End Try
            Else
                If bVerbose Then ErrorHandling.GenericDebug.InfoFeedback("Found : " & sDest)
                Return True
            End If

        End Function

        Public Sub RaiseAddListItem(ByRef oFI As FileInfo, ByVal sRoot As String)
            RaiseEvent AddListItem(oFI, sRoot)
        End Sub

        Public Sub RaiseSetCurrentFile(ByVal sPath As String, ByVal sName As String, ByVal lSize As Long)
            RaiseEvent SetCurrentFile(sPath, sName, lSize)
        End Sub

        ''' <summary>
        ''' A zero-size file reports 100 percent, avoiding a division by zero. 512 bytes of 2048
        ''' give 25.
        ''' </summary>
        Public Sub RaiseSetCurrentFileProgress(ByVal sPath As String, ByVal lSize As Long, ByVal lCopied As Long)

            Dim dPerc As Double = 100

            If lSize <> 0 Then
                dPerc = (lCopied / lSize) * 100
            End If

            '  Tell anyone who cares we copied another block
            RaiseEvent SetCurrentFileProgress(sPath, lSize, lCopied, dPerc)

        End Sub

        Public Sub RaiseSetProgressValue()
            RaiseEvent SetProgressValue()
        End Sub

        Public Sub RaiseStatusFeedback(ByVal sMessage As String)
            RaiseEvent StatusFeedback(sMessage)
        End Sub

        ''' <summary>
        ''' Gates only the per-file Copied and Skipped messages. Errors and fatals are logged
        ''' regardless.
        ''' </summary>
        Public Property VerboseLogging() As Boolean
            Get
                Return Me.m_bVerboseLogging
            End Get
            Set(ByVal Value As Boolean)
                Me.m_bVerboseLogging = Value
            End Set
        End Property

        Public Property Unattended() As Boolean
            Get
                Return Me.m_bUnattended
            End Get
            Set(ByVal Value As Boolean)
                Me.m_bUnattended = Value
            End Set
        End Property

    End Class

End Namespace
