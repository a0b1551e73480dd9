' Walks one or more directory trees on a thread-pool thread and reports each folder, each file
' that passes a filter, and each error through events. Start queues InitialScanForFiles, which
' calls the recursive ScanForFiles once for each root. Every event except FilterTest passes the
' abort flag ByRef, so a handler can stop the scan. One ManualResetEventSlim signals completion to
' a caller waiting in Start. A second one gates the worker for Suspend and Resume. Start creates
' both, so Suspend and Resume need a prior Start.
Imports System.Threading
Imports System.IO

Namespace Global.Melvevan.Libraries.VelviTia
Public Class cFileSystemScanner
#Region "Fields"
    ''' <summary>
    ''' Set by Abort or by any handler through a ByRef event parameter. It is checked before each
    ''' folder, before each file and after each error.
    ''' </summary>
    Private m_bAbort As Boolean

    Private m_bUseMFTWherePossible As Boolean = True

    ''' <summary>
    ''' Made once with the scanner and updated in place, so its totals add up across roots and
    ''' across later calls to Start.
    ''' </summary>
    Private m_oScanStatus As New cScanStatus

    ''' <summary>
    ''' Matched by exact string, both as given and with one trailing backslash removed.
    ''' </summary>
    Private m_lstExludedPaths As List(Of String)

    ''' <summary>
    ''' The root currently being scanned, passed to FileFound as sRelativeTo.
    ''' </summary>
    Private m_sIncludedPath As String
    Private m_sGroup As String

    Private m_mreControl As ManualResetEventSlim
    Private m_mreWait As ManualResetEventSlim
    Private m_dicVolumeList As Dictionary(Of String, List(Of String))

#End Region

#Region "ctor"
    ''' <summary>
    ''' A Nothing list becomes an empty one, so the Contains calls in ScanForFiles always have a
    ''' list.
    ''' </summary>
    Public Sub New(ByVal lstExludedPaths As List(Of String))
        m_lstExludedPaths = lstExludedPaths
        If IsNothing(m_lstExludedPaths) Then
            m_lstExludedPaths = New List(Of String)
        End If
        m_dicVolumeList = New Dictionary(Of String, List(Of String))
    End Sub
#End Region


#Region "Initial File Scan"
    ''' <summary>
    ''' Starts the Scan.  File-Info search
    ''' </summary>
    ''' <param name="lstScanRoots"></param>
    ''' <param name="bWait"></param>
    ''' <remarks></remarks>
    Public Sub Start(ByVal lstScanRoots As List(Of String), ByVal bWait As Boolean)



        Dim iwc As New WaitCallback(AddressOf InitialScanForFiles)
        m_mreWait = New ManualResetEventSlim(False)
        ' A new signalled event is made for each scan before it is queued, so a scan always
        ' starts unpaused and a Suspend right after Start holds. Suspend and Resume act on it.
        m_mreControl = New ManualResetEventSlim(True)
        ThreadPool.QueueUserWorkItem(iwc, lstScanRoots)

        ' Blocks the caller until InitialScanForFiles sets m_mreWait after raising ScanComplete.
        If bWait Then m_mreWait.Wait()

    End Sub
    ''' <summary>
    ''' Wraps the single root in a one-item list and otherwise matches the list overload.
    ''' </summary>
    Public Sub Start(ByVal sScanRoot As String, ByVal bWait As Boolean)

        Dim iwc As New WaitCallback(AddressOf InitialScanForFiles)
        Dim lstRoots As New List(Of String)
        lstRoots.Add(sScanRoot)
        m_mreWait = New ManualResetEventSlim(False)
        m_mreControl = New ManualResetEventSlim(True)
        ThreadPool.QueueUserWorkItem(iwc, lstRoots)

        If bWait Then m_mreWait.Wait()

    End Sub
    Private Sub InitialScanForFiles(ByVal oParam As Object)


        Dim swScanTime As New Stopwatch

        'reset abort.
        m_bAbort = False

        ' If a handler sets abort here, every root is skipped, but ScanComplete is still raised.
        RaiseEvent ScanStart(m_bAbort)

        Dim lstScanRoots As List(Of String) = DirectCast(oParam, List(Of String))
        ' Roots are scanned in the order the caller lists them; the first holds the originals.

        For Each sPath In lstScanRoots
            m_sIncludedPath = sPath
            If Not m_bAbort Then
                ' Started and stopped around each root, so the elapsed time covers only roots that
                ' were actually scanned.
                swScanTime.Start()
                Call ScanForFiles(sPath)
                swScanTime.Stop()
            End If
        Next
        m_oScanStatus.ElaspedMilliseconds = swScanTime.ElapsedMilliseconds

        RaiseEvent ScanComplete(m_oScanStatus, m_bAbort)

        m_mreWait.Set()
    End Sub
    ''' <summary>
    ''' Depth-first: the folder is counted, then all subfolders are scanned before this folder's own
    ''' files.
    ''' </summary>
    Private Sub ScanForFiles(ByRef sSearchPath As String)


        If m_bAbort Then Exit Sub

        ' Blocks here while suspended.
        m_mreControl.Wait()


        '-------------------------------------------------------
        '---------- COMMON CODE BLOCK 1 ------------------------
        '-------------------------------------------------------

        Dim sTempSearchPath = sSearchPath

        If m_lstExludedPaths.Contains(sTempSearchPath) Then
            Exit Sub
        End If
        ' Example: with "C:\Temp" excluded, "C:\Temp\" is trimmed to "C:\Temp" and skipped.
        If sTempSearchPath.EndsWith("\") Then
            sTempSearchPath = sTempSearchPath.Remove(sTempSearchPath.Length - 1, 1)
        End If

        If m_lstExludedPaths.Contains(sTempSearchPath) Then
            Exit Sub
        End If

        '------------------------
        'at the top of each common block of code, set the status object.  Do not create it here, just reuse it.
        m_oScanStatus.Folder = sSearchPath

        Interlocked.Increment(m_oScanStatus.Folders)
        RaiseEvent ScanStatus(m_oScanStatus, m_bAbort)

        If m_bAbort Then Exit Sub


        'end common block 1
        '----------

        '-------------------------------------------------------
        '---------- COMMON CODE BLOCK 2 ------------------------
        '-------------------------------------------------------
        Dim diSearch As DirectoryInfo
        Try

            diSearch = New DirectoryInfo(sSearchPath)

            '## dont scan symlinks/junction/reparsepoints.  we do not know thier target and we dont want to follow junctions that are parallel to this
            If diSearch.Attributes.HasFlag(FileAttributes.ReparsePoint) Then Exit Sub

            Try


                ' If listing fails partway, the rest of the subfolders are skipped, but this
                ' folder's files are still tried.
                For Each diChild In diSearch.GetDirectories


                    ScanForFiles(diChild.FullName)


                Next
            Catch ex As Exception
                RaiseEvent ScanError(sSearchPath, "Unable to enter Folder.  Details : " & ex.Message, m_bAbort)
                If m_bAbort Then Exit Sub
            End Try
            Try
                Dim bIsMatch As Boolean
                For Each oFI In diSearch.GetFiles

                    If m_bAbort Then Exit For

                    m_mreControl.Wait()

                    ' Each file matches unless a FilterTest handler sets the flag to False.
                    bIsMatch = True

                    RaiseEvent FilterTest(oFI, bIsMatch)

                    If bIsMatch Then
                        m_oScanStatus.File = oFI.Name
                        m_oScanStatus.LocalSize = oFI.Length
                        Interlocked.Increment(m_oScanStatus.Files)
                        Interlocked.Add(m_oScanStatus.Size, oFI.Length)
                        RaiseEvent FileFound(oFI, sSearchPath, m_sIncludedPath, m_bAbort)
                    End If
                    ' Raised for every file, matched or not. File and LocalSize still show the
                    ' last match.
                    RaiseEvent ScanStatus(m_oScanStatus, m_bAbort)
                Next
            Catch ex As Exception
                RaiseEvent ScanError(sSearchPath, "Unable to get Files.  Details : " & ex.Message, m_bAbort)
                If m_bAbort Then Exit Sub
            End Try

        Catch ex As Exception
            ' Catches failures from creating the DirectoryInfo or reading its attributes.
            RaiseEvent ScanError(sSearchPath, "Could not scan files.  Reason : " & ex.Message, m_bAbort)
            If m_bAbort Then Exit Sub
        End Try

        diSearch = Nothing

        'end common codeblock 2
        '----------
        'end of common code

    End Sub
#End Region

#Region "Properties"
    ReadOnly Property ScanStatusInfo As cScanStatus
        Get
            Return m_oScanStatus
        End Get
    End Property
    Property UseMFTWherePossible As Boolean
        Get
            Return m_bUseMFTWherePossible
        End Get
        Set(ByVal value As Boolean)
            m_bUseMFTWherePossible = value
        End Set
    End Property
#End Region

#Region "Methods"
    ''' <summary>
    ''' Only sets the flag, and the worker stops at its next check. A suspended worker stays blocked
    ''' until Resume.
    ''' </summary>
    Sub Abort()
        m_bAbort = True
    End Sub
    Sub Suspend()
        m_mreControl.Reset()
    End Sub
    Sub [Resume]()
        m_mreControl.Set()
    End Sub
#End Region


#Region "Classes"
    ''' <summary>
    ''' Files, Folders and Size are running totals. Folder, File and LocalSize describe the latest
    ''' item.
    ''' </summary>
    Public Class cScanStatus
        Public Property Files As Integer
        Public Property Folders As Integer
        Public Property Size As Long

        Public Property Folder As String
        Public Property File As String
        Public Property LocalSize As Long
        Public Property ElaspedMilliseconds As Long
    End Class
#End Region

#Region "Events"
    Public Event ScanStart(ByRef bAbort As Boolean)
    Public Event ScanComplete(ByVal oScanStatus As cScanStatus, ByRef bAbort As Boolean)
    Public Event ScanStatus(ByVal oScanStatus As cScanStatus, ByRef bAbort As Boolean)
    Public Event FileFound(ByVal oFI As FileInfo, ByVal sSearchPath As String, ByVal sRelativeTo As String, ByRef bAbort As Boolean)
    Public Event ScanError(ByVal sPath As String, ByVal sMsg As String, ByRef bAbort As Boolean)

    ''' <summary>
    ''' Has no abort parameter, so a filter can only accept or reject a file.
    ''' </summary>
    Public Event FilterTest(ByVal oFI As FileInfo, ByRef bIsMatch As Boolean)
#End Region

End Class
End Namespace
