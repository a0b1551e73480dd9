' Stand-in for the FireAnt scheduling agent over the Windows Task Scheduler, a host that is not
' here: it keeps the tasks it is given for the life of the process, so they can be found, edited
' and removed, and runs none of them.
Namespace FireAnt.SchedulingAgent
    Public Class Task
        Public ReadOnly Property Name As String
        Public Property Comment As String = ""
        Public Property Creator As String = ""
        Public Property Application As String = ""
        Public Property CommandLine As String = ""
        Public Property WorkingDirectory As String = ""

        Friend Sub New(ByVal sName As String)
            Me.Name = sName
        End Sub

        ''' <summary>The host's task editor is not here; the task keeps its settings.</summary>
        Public Sub EditTask()
        End Sub
    End Class

    Public Class TaskScheduler
        Private Shared ReadOnly s_dicTasks As New Dictionary(Of String, Task)(StringComparer.OrdinalIgnoreCase)

        ''' <summary>The task of that name, or Nothing.</summary>
        Default Public ReadOnly Property Item(ByVal sName As String) As Task
            Get
                SyncLock s_dicTasks
                    Dim oTask As Task = Nothing
                    s_dicTasks.TryGetValue(sName, oTask)
                    Return oTask
                End SyncLock
            End Get
        End Property

        Public Function Add(ByVal sName As String) As Task
            SyncLock s_dicTasks
                If s_dicTasks.ContainsKey(sName) Then Throw New ArgumentException("A task named " & sName & " already exists.")
                Dim oTask As New Task(sName)
                s_dicTasks.Add(sName, oTask)
                Return oTask
            End SyncLock
        End Function

        Public Sub Remove(ByVal oTask As Task)
            SyncLock s_dicTasks
                s_dicTasks.Remove(oTask.Name)
            End SyncLock
        End Sub
    End Class
End Namespace
