' Stand-in for the FireAnt scheduling agent over the Windows Task Scheduler, a host that is not
' here: it keeps the tasks it is given in a file of the user's application data, so later runs
' find, edit and remove them, and runs none of them.
Namespace FireAnt.SchedulingAgent
    ''' <summary>
    ''' Keeps each task as six fields, name first, written as one tab-separated line per task.
    ''' TaskScheduler reads the file once into a shared case-insensitive dictionary, dropping lines
    ''' that do not split into exactly six fields. Add, Remove and every field set rewrite the whole
    ''' file. Setting a field turns tabs and line breaks into spaces, so its line still splits back
    ''' into six fields.
    ''' </summary>
    Public Class Task
        Friend ReadOnly m_asFields() As String

        Friend Sub New(ByVal asFields() As String)
            m_asFields = asFields
        End Sub

        Private Property Field(ByVal i As Integer) As String
            Get
                Return m_asFields(i)
            End Get
            Set(ByVal value As String)
                m_asFields(i) = If(value, "").Replace(vbTab, " ").Replace(vbCr, " ").Replace(vbLf, " ")
                TaskScheduler.Save()
            End Set
        End Property

        Public ReadOnly Property Name As String
            Get
                Return m_asFields(0)
            End Get
        End Property

        Public Property Comment As String
            Get
                Return Field(1)
            End Get
            Set(ByVal value As String)
                Field(1) = value
            End Set
        End Property

        Public Property Creator As String
            Get
                Return Field(2)
            End Get
            Set(ByVal value As String)
                Field(2) = value
            End Set
        End Property

        Public Property Application As String
            Get
                Return Field(3)
            End Get
            Set(ByVal value As String)
                Field(3) = value
            End Set
        End Property

        Public Property CommandLine As String
            Get
                Return Field(4)
            End Get
            Set(ByVal value As String)
                Field(4) = value
            End Set
        End Property

        Public Property WorkingDirectory As String
            Get
                Return Field(5)
            End Get
            Set(ByVal value As String)
                Field(5) = value
            End Set
        End Property

        ''' <summary>The host's task editor is not here; the task keeps its settings.</summary>
        Public Sub EditTask()
        End Sub
    End Class

    Public Class TaskScheduler
        Private Shared ReadOnly s_sFile As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "SchedulingAgent", "tasks.txt")
        Private Shared s_dicTasks As Dictionary(Of String, Task)

        Private Shared Function Tasks() As Dictionary(Of String, Task)
            If IsNothing(s_dicTasks) Then
                s_dicTasks = New Dictionary(Of String, Task)(StringComparer.OrdinalIgnoreCase)
                If IO.File.Exists(s_sFile) Then
                    For Each sLine As String In IO.File.ReadAllLines(s_sFile)
                        Dim asFields() As String = sLine.Split(CChar(vbTab))
                        If asFields.Length = 6 Then s_dicTasks(asFields(0)) = New Task(asFields)
                    Next
                End If
            End If
            Return s_dicTasks
        End Function

        Friend Shared Sub Save()
            SyncLock s_sFile
                IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(s_sFile))
                IO.File.WriteAllLines(s_sFile, Tasks.Values.Select(Function(t) String.Join(vbTab, t.m_asFields)).ToArray)
            End SyncLock
        End Sub

        ''' <summary>The task of that name, or Nothing.</summary>
        Default Public ReadOnly Property Item(ByVal sName As String) As Task
            Get
                SyncLock s_sFile
                    Dim oTask As Task = Nothing
                    Tasks.TryGetValue(sName, oTask)
                    Return oTask
                End SyncLock
            End Get
        End Property

        Public Function Add(ByVal sName As String) As Task
            SyncLock s_sFile
                If Tasks.ContainsKey(sName) Then Throw New ArgumentException("A task named " & sName & " already exists.")
                Dim oTask As New Task({sName, "", "", "", "", ""})
                Tasks.Add(sName, oTask)
                Save()
                Return oTask
            End SyncLock
        End Function

        Public Sub Remove(ByVal oTask As Task)
            SyncLock s_sFile
                Tasks.Remove(oTask.Name)
                Save()
            End SyncLock
        End Sub
    End Class
End Namespace
