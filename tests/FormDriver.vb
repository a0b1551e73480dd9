''' <summary>Drives the program's forms as a user would: answers dialogs and waits for the UI.</summary>
Friend Module FormDriver
    ''' <summary>Runs oAction; each dialog that opens meanwhile is handed to oAnswer. Returns the dialogs' titles.</summary>
    Public Function WithDialogs(ByVal oAnswer As Action(Of Form), ByVal oAction As Action) As List(Of String)
        Dim lstTitles As New List(Of String)
        ' Snapshot of the forms already open, so dialogs that were showing before oAction are
        ' never answered; the same list later records each dialog once it has been handled.
        Dim lstBefore As List(Of Form) = Application.OpenForms.Cast(Of Form).ToList
        ' The Tick event has a Tick handler, so this is a Windows Forms timer; it ticks on the UI
        ' thread, including inside the message loop that a modal dialog runs while oAction is
        ' blocked in it.
        Dim oTimer As New Timer With {.Interval = 150}
        AddHandler oTimer.Tick, Sub()
                                    ' OpenForms is copied first because oAnswer may close forms,
                                    ' which would change the collection while it is being
                                    ' enumerated.
                                    For Each oDialog As Form In Application.OpenForms.Cast(Of Form).ToList
                                        If oDialog.Modal AndAlso Not lstBefore.Contains(oDialog) AndAlso oDialog.Visible Then
                                            ' The dialog is recorded before oAnswer runs, so a
                                            ' later tick cannot answer it a second time while its
                                            ' close is still pending.
                                            lstBefore.Add(oDialog)
                                            lstTitles.Add(oDialog.Text)
                                            oAnswer(oDialog)
                                        End If
                                    Next
                                End Sub
        oTimer.Start()
        Try
            oAction()
        Finally
            ' The timer is stopped even when oAction throws, so no ticks outlive the call.
            oTimer.Stop()
        End Try
        Return lstTitles
    End Function

    ''' <summary>Opens the control's context menu as a right click on it does (the menu learns its source control).</summary>
    Public Function RightClick(ByVal oControl As Control) As ContextMenuStrip
        Dim oMenu As ContextMenuStrip = oControl.ContextMenuStrip
        ' This non-public method is invoked so that the menu's SourceControl is oControl, as on a
        ' real right click; oControl must have a ContextMenuStrip.
        GetType(ContextMenuStrip).GetMethod("SetSourceControl", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(oMenu, {oControl})
        oMenu.Show(oControl, New Point(5, 5))
        Return oMenu
    End Function

    Public Sub PumpUntil(ByVal oDone As Func(Of Boolean), Optional ByVal iSeconds As Integer = 30)
        Dim dtEnd As Date = Now.AddSeconds(iSeconds)
        ' Messages are pumped every 20 ms until oDone holds or iSeconds pass.
        Do Until oDone() OrElse Now > dtEnd
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        ' oDone is checked again here, so a state reached at the deadline still passes.
        Assert.True(oDone(), "The form did not reach the expected state in time.")
    End Sub

    Public Function NewFolder(ByVal sPrefix As String) As String
        ' The folder name is the prefix plus the first 8 hex digits of a new GUID, for example
        ' "run_3f2a9c1b", so runs do not share a folder.
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), sPrefix & Guid.NewGuid.ToString("N").Substring(0, 8))).FullName
    End Function

    Public Function WriteFile(ByVal sFolder As String, ByVal sName As String, ByVal sText As String) As String
        Dim sFile As String = Path.Combine(sFolder, sName)
        ' Parent folders are created first, so sName may contain subfolders.
        Directory.CreateDirectory(Path.GetDirectoryName(sFile))
        File.WriteAllText(sFile, sText)
        Return sFile
    End Function
End Module
