Imports Melvevan.Libraries.VelviTia.ErrorHandling
Imports Melvevan.Libraries.VelviTia.Files
Imports Melvevan.Libraries.VelviTia.Licensing

''' <summary>The shared VelviTia classes that parts 001 and 002 rest on.</summary>
Public Class VelviTiaClassesTests
    <Fact>
    Public Sub MD5OfFile_HashesTheFileBytes()
        Dim sFile As String = Path.GetTempFileName()
        File.WriteAllText(sFile, "abc")
        Assert.Equal("900150983cd24fb0d6963f7d28e17f72", cMD5.MD5OfFile(sFile))
    End Sub

    <Fact>
    Public Sub Feedback_RaisesEachLevelThroughApplicationFeedback()
        Dim lstLevels As New List(Of GenericDebug.eMessageLevel)
        Dim oHandler As GenericDebug.ApplicationFeedbackEventHandler = Sub(eLevel, sMessage, oUserData, sGroup) lstLevels.Add(eLevel)
        AddHandler GenericDebug.ApplicationFeedback, oHandler
        Try
            GenericDebug.InfoFeedback("i")
            GenericDebug.WarningFeedback("w")
            GenericDebug.ErrorFeedback("e")
            GenericDebug.FatalFeedback("f")
            GenericDebug.HandleError(New Exception("x"))
        Finally
            RemoveHandler GenericDebug.ApplicationFeedback, oHandler
        End Try
        Assert.Equal({GenericDebug.eMessageLevel.levelInformation, GenericDebug.eMessageLevel.Warning,
                      GenericDebug.eMessageLevel.meError, GenericDebug.eMessageLevel.meFatal,
                      GenericDebug.eMessageLevel.Err}, lstLevels.ToArray)
    End Sub

    <Fact>
    Public Sub NagUser_AnySerialIsNotLicensedAndTheNagShows()
        Dim sNag As String = ""
        Dim oTimer As New Timer With {.Interval = 200}
        AddHandler oTimer.Tick, Sub()
                                    Dim oNag As Form = Application.OpenForms.Cast(Of Form).LastOrDefault
                                    If IsNothing(oNag) Then Exit Sub
                                    sNag = oNag.Text
                                    oNag.Close()
                                End Sub
        oTimer.Start()
        Dim bLicensed As Boolean = cLicensing.NagUser("ABCD-1234-EFGH-5678", "DupeDestroyer")
        oTimer.Stop()
        Assert.False(bLicensed)
        Assert.Equal("Unlicensed DupeDestroyer", sNag)
    End Sub
End Class
