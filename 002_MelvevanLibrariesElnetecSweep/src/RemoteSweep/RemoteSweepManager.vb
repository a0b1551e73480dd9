' Runs the remote side of a sweep: it owns a cProjectsManager for loading and saving the project
' file, hands out the project dataset, reports whether a sweep thread is active and asks a running
' sweeper to abort. Events raised by the cSweeper in m_oSweeper are passed on to the
' RemoteNotifier in m_oRN when one is set. The Complete event saves the projects and then clears
' the sweeper, thread and notifier references. Whether m_oThr is Nothing is what status and abort
' checks treat as a sweep being active or not.
Option Strict On
Option Explicit On 
Option Infer On

Imports Melvevan.Libraries.ElnetecSweep.Storage

Namespace RemoteSweep
    Public Class RemoteSweepManager
        Inherits cRemoteBase

        ''' <summary>
        ''' GetSweepStatus starts from ess_Uknown and overwrites it with one of the other two values
        ''' before reading the thread state.
        ''' </summary>
        Public Enum eSweepStatus
            ess_NotRunning
            ess_Running
            ess_Uknown
        End Enum

        Private m_oProjectMan As cProjectsManager
        Private m_oThr As Threading.Thread
        Private WithEvents m_oSweeper As Processing.cSweeper
        Private m_oProject As Storage.ProjectConfig.ProjectsRow
        Private m_oSchedule As Storage.ProjectConfig.SchedulesRow
        Private m_oRN As RemoteNotifier

        ''' <summary>
        ''' SweepInfo Object for a Remote Sweep
        ''' </summary>
        Private m_oRemoteInfo As RemoteInfo

        Public Sub New()
            MyBase.New()
            '
            m_oRemoteInfo = New RemoteInfo
            ' The overload of GetProjects that takes arguments calls LoadProjects before reading,
            ' while the parameterless one returns whatever this manager already holds.
            m_oProjectMan = New cProjectsManager()
            Trace("Opening Project File : " & m_oProjectMan.SavedProjectsFile)
        End Sub

        Public ReadOnly Property RemoteInfo() As RemoteInfo
            Get
                Return m_oRemoteInfo
            End Get
        End Property

        ''' <summary>
        ''' Reloads from the project file before handing the dataset back through dsProject, and
        ''' returns True once it is assigned. An exception from loading is not caught here and
        ''' reaches the caller.
        ''' </summary>
        Public Function GetProjects(ByRef dsProject As Storage.ProjectConfig, ByVal sUsername As String) As Boolean
            Trace("Call " & System.Reflection.MethodBase.GetCurrentMethod.Name)
            m_oProjectMan.LoadProjects()
            dsProject = m_oProjectMan.GetProjects()
            Return True
        End Function

        ''' <summary>
        ''' Returns the dataset currently held by the projects manager without reloading the file
        ''' first.
        ''' </summary>
        Public Function GetProjects() As Storage.ProjectConfig
            Trace("Call " & System.Reflection.MethodBase.GetCurrentMethod.Name)

            Return m_oProjectMan.GetProjects()

        End Function

        ''' <summary>
        ''' Returns True on success. On an exception the message goes to m_sLastError and the
        ''' function ends without a Return, so it yields the Boolean default False.
        ''' </summary>
        Public Function SaveProjects() As Boolean
            Trace("Call " & System.Reflection.MethodBase.GetCurrentMethod.Name)
            '
            Try
                m_oProjectMan.SaveProjects()
                Return True
            Catch ex As Exception
                m_sLastError = ex.Message
            End Try
        End Function

        ''' <summary>
        ''' Gets the Current Operational Status of the RemoteSweepManager 
        ''' </summary>
        ''' <returns>eSweepStatus</returns>
        ''' <remarks>This function reports the current threading state, as a eSweepStatus Enumeration constant, 
        ''' indicating whether the Remote Sweep Manager is running a Sweep, or not.</remarks>
        Public Function GetSweepStatus(ByRef sThreadStatus As String) As eSweepStatus
            Trace("Call " & System.Reflection.MethodBase.GetCurrentMethod.Name)
            Dim eStatus As eSweepStatus = eSweepStatus.ess_Uknown
            ' Read once, as the Complete handler may clear the field meanwhile.
            Dim oThr As Threading.Thread = m_oThr
            '
            Try
                ' With no thread reference the result is ess_NotRunning and sThreadStatus keeps
                ' the value the caller passed in. Otherwise the result is ess_Running and
                ' sThreadStatus gets the ThreadState name, such as Running or WaitSleepJoin.
                If oThr Is Nothing Then
                    eStatus = eSweepStatus.ess_NotRunning
                Else
                    eStatus = eSweepStatus.ess_Running
                    sThreadStatus = oThr.ThreadState.ToString
                End If
            Catch ex As Exception
                m_sLastError = ex.Message & ControlChars.CrLf & ControlChars.CrLf & ex.StackTrace
            End Try
            '
            Return eStatus
        End Function


        ''' <summary>
        ''' Aborts the Current Sweep Operation, if running, by setting the Sweeper's Abort Status 
        ''' then generates a fully-successful IPC message back to the calling assembly. This 
        ''' finalizes the Abort Operation from an IPC standpoint. NO further IPC messaging is performed 
        ''' past this point.
        ''' </summary>
        ''' <remarks>Can return False, setting the LastError property, if an error occurs during the 
        ''' abort procedure.</remarks>
        Public Function AbortCurrentSweep() As Boolean
            Trace("Call " & System.Reflection.MethodBase.GetCurrentMethod.Name)
            '
            Try
                ' Setting Abort is the only action taken. The thread is not stopped here, and True
                ' is returned whether or not a sweep was active. Both operands of And are
                ' evaluated, which only costs two null tests.
                If Not IsNothing(m_oThr) And Not IsNothing(m_oSweeper) Then
                    m_oSweeper.Abort = True
                End If
                Return True
            Catch ex As Exception
                m_sLastError = ex.Message & ControlChars.CrLf & ControlChars.CrLf & ex.StackTrace
            End Try
        End Function

        Private Sub m_oSweeper_Complete(ByVal sReportText As String) Handles m_oSweeper.Complete
            Try
                If m_oSweeper.Unattended Then
                    ' An unattended sweep waits 2.5 seconds before the project file is saved.
                    System.Threading.Thread.Sleep(2500)
                End If
                m_oProjectMan.SaveProjects()
            Catch ex As Exception
                m_sLastError = ex.Message
            Finally
                ' The Finally block runs even when saving fails, so the notifier is still told and
                ' the references are still cleared. The notifier gets Complete before m_oRN is set
                ' to Nothing. Clearing m_oThr is what makes GetSweepStatus report ess_NotRunning
                ' afterwards.
                If Not IsNothing(m_oRN) Then
                    m_oRN.Complete()
                End If
                m_oSweeper = Nothing
                m_oThr = Nothing
                m_oRN = Nothing
                Trace("Sweep Complete")
            End Try
        End Sub

        Private Sub m_oSweeper_Initialized() Handles m_oSweeper.Initialized
            ' Forwarded only when a notifier is set; otherwise the event is dropped.
            If Not IsNothing(m_oRN) Then
                m_oRN.Initialized()
            End If
        End Sub

        Private Sub m_oSweeper_SetCompressionPerc(ByVal iValue As Integer) Handles m_oSweeper.SetCompressionPerc
        End Sub

        Private Sub m_oSweeper_SetCurrentFile(ByVal sPath As String, ByVal sName As String, ByVal lSize As Long) Handles m_oSweeper.SetCurrentFile
            If Not IsNothing(m_oRN) Then
                m_oRN.SetCurrentFile(sPath, sName, lSize)
            End If
        End Sub

        Private Sub m_oSweeper_SetCurrentFileProgress(ByVal sPath As String, ByVal lSize As Long, ByVal lCopied As Long, ByVal dPerc As Double) Handles m_oSweeper.SetCurrentFileProgress
        End Sub

        ''' <summary>
        ''' Status messages go only to the trace, not to the notifier.
        ''' </summary>
        Private Sub m_oSweeper_StatusFeedback(ByVal sMessage As String) Handles m_oSweeper.StatusFeedback
            Trace("Status : " & sMessage)
        End Sub

        Private Function GetApplicationSuiteLocation() As String
            Dim sResult As String = My.Application.Info.DirectoryPath
            '
            Trace("Project File Location is : " & sResult)
            '
            Return sResult
        End Function

        Private Function GetProjectFileName() As String
            ' Joins the application directory and the machine name with an .xml extension; for a
            ' machine named PC01 in C:\App this gives C:\App\PC01.xml.
            Return Me.GetApplicationSuiteLocation() & "\" & My.Computer.Name & ".xml"
        End Function

    End Class
End Namespace
