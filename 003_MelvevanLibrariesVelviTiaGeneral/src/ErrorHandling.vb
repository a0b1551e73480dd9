Namespace Global.Melvevan.Libraries.VelviTia.ErrorHandling
    ''' <summary>
    ''' Shared debug and feedback channel. Every message goes to the trace listeners; feedback of any
    ''' level is also raised through ApplicationFeedback so that a host (such as cSweeper) can count
    ''' and record it.
    ''' </summary>
    Public Class GenericDebug
        ''' <summary>
        ''' The callers name the levels under three sets of names; the names of one level share its
        ''' value.
        ''' </summary>
        Public Enum eMessageLevel As Integer
            meInfo = 0
            levelInformation = 0
            Warning = 1
            Err = 2
            meError = 2
            levelError = 2
            Fatal = 3
            meFatal = 3
        End Enum

        Public Shared Event ApplicationFeedback(ByVal eLevel As eMessageLevel, ByVal sMessage As String, ByVal oUserData As Object, ByVal sGroup As String)

        Public Shared Sub Feedback(ByVal eLevel As eMessageLevel, ByVal sMessage As String)
            Trace.WriteLine(eLevel.ToString & " : " & sMessage)
            RaiseEvent ApplicationFeedback(eLevel, sMessage, Nothing, "")
        End Sub

        Public Shared Sub InfoFeedback(ByVal sMessage As String)
            Feedback(eMessageLevel.meInfo, sMessage)
        End Sub

        Public Shared Sub WarningFeedback(ByVal sMessage As String)
            Feedback(eMessageLevel.Warning, sMessage)
        End Sub

        Public Shared Sub ErrorFeedback(ByVal sMessage As String)
            Feedback(eMessageLevel.Err, sMessage)
        End Sub

        Public Shared Sub FatalFeedback(ByVal sMessage As String)
            Feedback(eMessageLevel.Fatal, sMessage)
        End Sub

        ''' <summary>
        ''' An exception caught by a caller is reported as an error, with its full text.
        ''' </summary>
        Public Shared Sub HandleError(ByVal ex As Exception)
            ErrorFeedback(ex.ToString)
        End Sub

        ''' <summary>
        ''' Debug messages only reach the trace listeners; they are not feedback.
        ''' </summary>
        Public Sub DebugMessage(ByVal sMessage As String)
            Trace.WriteLine(sMessage)
        End Sub

        Public Sub DebugMessage(ByVal ex As Exception)
            Trace.WriteLine(ex.ToString)
        End Sub
    End Class
End Namespace
