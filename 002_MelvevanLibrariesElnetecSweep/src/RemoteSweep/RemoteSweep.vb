' Exposes machine information and progress notifications as MarshalByRefObject types, so a caller
' in another application domain works with these objects by reference rather than by copy. Each
' RemoteInfo method first raises TraceEvent through the Trace method inherited from cRemoteBase.
' It then reads the computer name, the operating system name, the drive list or one folder's
' subfolders, and returns a string or an ArrayList. Each of RemoteNotifier's three methods raises
' one matching event.
Imports System.Collections.Generic
Namespace RemoteSweep
    Public MustInherit Class cRemoteBase
        Inherits MarshalByRefObject
        Public Event TraceEvent(ByVal message As String)

        Protected m_sLastError As String


        ''' <summary>
        ''' Send Trace Event back to the caller and alert them to the current execution.
        ''' </summary>
        ''' <param name="sMessage">Trace Message.</param>
        Public Sub Trace(ByVal sMessage As String)
            ' If no handler is attached, RaiseEvent does nothing, so calling Trace is harmless
            ' when nobody listens.
            RaiseEvent TraceEvent(sMessage)
        End Sub

        Public Function LastError() As String
            Return Me.m_sLastError
        End Function
    End Class

    Public Class RemoteInfo
        Inherits cRemoteBase

        Function GetComputerName() As String
            ' GetCurrentMethod names the running method, so the trace reads "Call
            ' GetComputerName". The same line in each method below yields that method's own name.
            Me.Trace("Call " + System.Reflection.MethodBase.GetCurrentMethod().Name())

            Return My.Computer.Name
        End Function

        Function GetOsName() As String
            Me.Trace("Call " + System.Reflection.MethodBase.GetCurrentMethod().Name())

            Return My.Computer.Info.OSFullName
        End Function

        Function GetDrives() As ArrayList
            Me.Trace("Call " + System.Reflection.MethodBase.GetCurrentMethod().Name())

            Dim oArrList As New ArrayList
            ' Each DriveInfo object is added whole, in the order FileSystem.Drives lists the
            ' drives.
            For Each oD As System.IO.DriveInfo In My.Computer.FileSystem.Drives
                oArrList.Add(oD)
            Next
            Return oArrList
        End Function

        Function GetFolderList(ByVal sRoot As String) As ArrayList
            Me.Trace("Call " + System.Reflection.MethodBase.GetCurrentMethod().Name())

            Dim oArrList As New ArrayList
            ' Only immediate subfolders are listed. A root that does not exist makes
            ' GetDirectories throw, and nothing here catches it.
            Dim oDirInfo As New System.IO.DirectoryInfo(sRoot)
            oArrList.AddRange(oDirInfo.GetDirectories)

            Return oArrList
        End Function

    End Class

    Public Class RemoteNotifier
        Inherits MarshalByRefObject
        Public Event InfoFeedback(ByVal iLevel As Integer, ByVal sMessage As String)
        Public Event StatusFeedback(ByVal sMessage As String)
        Public Event OnComplete()
        Public Event OnInitialized()
        Public Event AddListItem(ByRef oFI As System.IO.FileInfo, ByVal sRoot As String)
        Public Event SetProgressValue(ByVal lSize As Long, ByVal iFiles As Long)
        Public Event SetProgressMax(ByVal lSize As Long, ByVal iFiles As Long)

        Public Event OnSetCurrentFile(ByVal sPath As String, ByVal sName As String, ByVal lSize As Long)
        Public Event SetCurrentFileProgress(ByVal sPath As String, ByVal lSize As Long, ByVal lCopied As Long)

        Public Event SetCompressionPerc(ByVal iValue As Integer)


        ''' <summary>
        ''' Passes its arguments straight to OnSetCurrentFile. Complete and Initialized below
        ''' likewise raise OnComplete and OnInitialized, which carry no data.
        ''' </summary>
        Public Sub SetCurrentFile(ByVal sPath As String, ByVal sName As String, ByVal lSize As Long)
            RaiseEvent OnSetCurrentFile(sPath, sName, lSize)
        End Sub

        Public Sub Complete()
            RaiseEvent OnComplete()
        End Sub

        Public Sub Initialized()
            RaiseEvent OnInitialized()
        End Sub
    End Class

End Namespace
