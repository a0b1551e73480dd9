' Runs a step-by-step wizard in which the user picks ready drives, scans the checked ones for
' unwanted files and sees the totals in labels and pie charts. Navigation goes through
' SetNextState and SetPreviousState, and both hand the new step to SetWizard. SetWizard records
' the step, sets the buttons, brings the matching panel to the front and starts the scan when the
' scan step is entered. The scan is launched on a new thread, but that thread at once marshals
' StartScanning back onto the UI thread with Invoke, so FileFound events are handled on the UI
' thread and Application.DoEvents keeps the form responsive. Each matched file goes into one
' category of the unwanted-file manager, and UpdateStatus refreshes the counters and both scan
' pies from its totals.
Imports System.IO
Imports Melvevan.Libraries.VelviTia
Imports Melvevan.Libraries.VelviTia.General
Imports Melvevan.Libraries.ElnetecSweep.Processing

Public Class frmCleaner
    ''' <summary>
    ''' Wizard steps in navigation order; values 1 and 5 are unused, and es_Intro is 0, so an
    ''' unassigned etUIState variable reads as the intro step.
    ''' </summary>
    Private Enum etUIState
        es_Intro = 0
        es_DriveSelect = 2
        es_ScanProgress = 3
        es_Results = 4
        es_CleanProgress = 6
        es_Final = 7
    End Enum

    ''' <summary>
    ''' Used by StartScanning to call itself again on the UI thread.
    ''' </summary>
    Public Delegate Sub StartScanning_Delegate()
    ''' <summary>
    ''' Counts every file the searcher reports, whether or not it matches a category; StartScan
    ''' resets it for each scan.
    ''' </summary>
    Private m_lFilesScanned As Long
    ''' <summary>
    ''' Declared WithEvents so m_oSearcher_FileFound is bound to whichever searcher is assigned;
    ''' StartScanning creates a new one for every scan.
    ''' </summary>
    Private WithEvents m_oSearcher As cFolderSearcher
    ''' <summary>
    ''' Log window; btnShowLog_Click replaces it once it has been disposed.
    ''' </summary>
    Private m_ofrmMessages As New frmMessges
    Private m_bAbort As Boolean
    Private m_eUIState As etUIState = etUIState.es_Intro
    ''' <summary>
    ''' Holds the per-category file lists and totals; cleared at the start of each scan so the
    ''' totals cover one scan only.
    ''' </summary>
    Private m_oUnwantedManager As New cUnwantedManager
    Private Const WM_SETREDRAW As Integer = &HB

    Private Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As IntPtr, ByVal wMsg As Int32, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr

    Private Sub frmCleaner_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Supplies the icon images; lvDrives rows use the icon indexes from GetIconIndex in
        ' RefreshDriveSelect.
        ShellFolder.SystemImageListManager.SetGenericImageList(tvaDetails, False)
        ShellFolder.SystemImageListManager.SetListViewImageList(lvDrives, False, False)

        ' The three pies share one look; only PieChart, the drive usage pie, also sets FitChart.
        With Me.PieChart
            .FitChart = True
            .InitialAngle = -30
            .ShadowStyle = System.Drawing.PieChart.ShadowStyle.GradualShadow
            .EdgeColorType = System.Drawing.PieChart.EdgeColorType.Contrast
            .EdgeLineWidth = 1
            .SliceRelativeHeight = 0.15
            .LeftMargin = 5
            .RightMargin = 5
            .TopMargin = 5
            .BottomMargin = 5
        End With
        With Me.ScanPie
            .InitialAngle = -30
            .ShadowStyle = System.Drawing.PieChart.ShadowStyle.GradualShadow
            .EdgeColorType = System.Drawing.PieChart.EdgeColorType.Contrast
            .EdgeLineWidth = 1
            .SliceRelativeHeight = 0.15
            .LeftMargin = 5
            .RightMargin = 5
            .TopMargin = 5
            .BottomMargin = 5
        End With
        With Me.PieWasted
            .InitialAngle = -30
            .ShadowStyle = System.Drawing.PieChart.ShadowStyle.GradualShadow
            .EdgeColorType = System.Drawing.PieChart.EdgeColorType.Contrast
            .EdgeLineWidth = 1
            .SliceRelativeHeight = 0.15
            .LeftMargin = 5
            .RightMargin = 5
            .TopMargin = 5
            .BottomMargin = 5
        End With

        Me.tvCategories.ExpandAll()
        ' m_eUIState starts at es_Intro, so the form opens on the intro step with the pies hidden.
        SetWizard(m_eUIState)
    End Sub

    Private Sub SetPreviousState()
        Dim eState As etUIState

        ' At es_Intro no case assigns eState, so it keeps its default of 0, which is es_Intro, and
        ' SetWizard shows the intro again.
        Select Case m_eUIState
            Case etUIState.es_Intro
                ' Nothing before the intro, stay where we are.

            Case etUIState.es_DriveSelect
                eState = etUIState.es_Intro

            ' During a scan Back is disabled by SetWizard and by LockNav, so the button cannot
            ' reach this branch then.
            Case etUIState.es_ScanProgress
                eState = etUIState.es_DriveSelect

            Case etUIState.es_Results
                ' Take a step back to review the drives again.
                eState = etUIState.es_DriveSelect

            Case etUIState.es_CleanProgress
                eState = etUIState.es_Results

            ' Going back from the final step skips the clean-up progress step and returns to the
            ' results.
            Case etUIState.es_Final
                eState = etUIState.es_Results
        End Select
        SetWizard(eState)
    End Sub

    Private Sub SetNextState()
        Dim eState As etUIState

        ' Forward order is Intro, DriveSelect, ScanProgress, Results, CleanProgress, Final, then
        ' back to Intro; the cases are listed out of order, but each step has exactly one
        ' successor.
        Select Case m_eUIState
            Case Is = etUIState.es_Intro
                eState = etUIState.es_DriveSelect

            Case Is = etUIState.es_CleanProgress
                eState = etUIState.es_Final

            Case Is = etUIState.es_Results
                eState = etUIState.es_CleanProgress

            ' SetWizard starts the scan on entering ScanProgress, so moving forward from
            ' DriveSelect is what triggers scanning.
            Case Is = etUIState.es_DriveSelect
                eState = etUIState.es_ScanProgress

            ' Reached from StartScanning when the drive loop ends, whether it finished or was
            ' aborted.
            Case Is = etUIState.es_ScanProgress
                eState = etUIState.es_Results

            Case Is = etUIState.es_Final
                eState = etUIState.es_Intro

        End Select
        SetWizard(eState)
    End Sub

    Private Sub SetWizard(ByVal eState As etUIState)
        Dim sText As String = ""
        Dim sTitle As String = ""

        ' The new step is stored before anything else runs, so StartScan and the code it calls
        ' already see it.
        m_eUIState = eState
        btnNext.Enabled = m_eUIState <> etUIState.es_Final
        btnBack.Enabled = (m_eUIState <> etUIState.es_Intro) And _
            (m_eUIState <> etUIState.es_ScanProgress)

        ' All back controls here
        kpPies.Visible = True
        ' The pie panel is shown by default and hidden only on the intro and drive selection
        ' steps.
        Select Case m_eUIState
            Case etUIState.es_Intro
                kpPies.Visible = False

            Case etUIState.es_DriveSelect
                pnlIncludes.BringToFront()
                sText = "Select the Drives you would like to Scan."
                sTitle = "Select Drives to Scan"
                kpPies.Visible = False

            Case etUIState.es_ScanProgress
                pnlScanProgress.BringToFront()
                sText = "Your scan is in progress."
                sTitle = "Scan Progress"
                ' Re-enabled here because cmdAbort_Click disables it after a single press.
                cmdAbort.Enabled = True
                ' LockNav(False) inside StartScan then overrides the Next and Back values set
                ' above until the scan ends.
                StartScan()

            Case etUIState.es_Results
                pnlResults.BringToFront()
                sText = "Here you can view the results of the Scan."
                sTitle = "Scan Results"

            Case etUIState.es_CleanProgress
                pnlCleanUp.BringToFront()
                sText = "The program is now dealing with the Items as you instructed."
                sTitle = "Clean Up Progress"

            Case etUIState.es_Final
                pnlFinal.BringToFront()
                sText = "The CleanMyPC Wizard is now complete. "
                sTitle = "Process Complete"

        End Select

        klblHeader.Text = sTitle
    End Sub

    Private Sub StartScan()
        Dim oThread As New Threading.Thread(AddressOf StartScanning)

        Cursor.Current = Cursors.WaitCursor
        ' Turns off Close, Next and Back so the wizard cannot be left mid-scan; StartScanning
        ' turns them back on when the drive loop ends.
        LockNav(False)
        m_lFilesScanned = 0

        ' Cleared before UpdateStatus so the counters and scan pies start from zero.
        m_oUnwantedManager.Clear()
        UpdateStatus()

        ' The thread only hands the work back to the UI thread, so StartScan returns first and the
        ' scan runs afterwards as a queued call on the UI thread.
        oThread.Start()
    End Sub

    Private Sub StartScanning()
        Dim oLVI As ListViewItem
        Dim oDrive As DriveInfo
        Dim oDelegate As StartScanning_Delegate

        Try
            ' On the worker thread InvokeRequired is True, so the method calls itself through
            ' Invoke; the worker blocks until that UI-thread run returns, then its own Finally
            ' resets the cursor as well.
            If Me.InvokeRequired Then
                oDelegate = New StartScanning_Delegate(AddressOf Me.StartScanning)
                Me.Invoke(oDelegate)
            Else
                m_oSearcher = New cFolderSearcher(Nothing)
                ' Only checked drives are scanned, in list order, using the DriveInfo that
                ' RefreshDriveSelect stored in each row's Tag.
                For Each oLVI In lvDrives.Items
                    If oLVI.Checked Then
                        oDrive = CType(oLVI.Tag, DriveInfo)
                        m_oSearcher.ScanFolder(oDrive.Name, oDrive.Name, "", True)
                        ' Abort is checked here only between drives; stopping inside a drive is up
                        ' to the searcher.
                        If m_oSearcher.Abort Then Exit For
                    End If
                Next
                lblScanStatus.Text = ""

                ' Moves to Results; LockNav(True) then enables all three buttons, overriding the
                ' values SetWizard set.
                SetNextState()
                LockNav(True)
            End If
        Catch ex As Exception
            ' If the scan throws, SetNextState and LockNav are skipped, so the wizard stays on the
            ' scan step with navigation disabled.
            mGlobals.g_Debug.HandleError(ex)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub RefreshDriveSelect()
        Dim oDrives() As DriveInfo
        Dim oDrive As DriveInfo
        Dim i As Integer
        Dim oLVI As ListViewItem

        ' IsReady filters out drives such as empty card readers, whose TotalSize and
        ' TotalFreeSpace would throw.
        oDrives = DriveInfo.GetDrives()
        For i = 0 To oDrives.Length - 1
            oDrive = oDrives(i)
            If oDrive.IsReady Then
                oLVI = lvDrives.Items.Add(oDrive.Name)
                oLVI.SubItems.Add(ReduceBytes(oDrive.TotalSize))
                oLVI.SubItems.Add(ReduceBytes(oDrive.TotalFreeSpace))
                oLVI.Tag = oDrive
                oLVI.ImageIndex = ShellFolder.Info.GetIconIndex(oDrive.Name, False, False, False)
                ' A drive named "C:\" is checked by default; all other drives start unchecked.
                If oDrive.Name.Contains("C:\") Then
                    oLVI.Checked = True
                End If
            End If
        Next
        ' Selecting the first row raises SelectedIndexChanged, which draws that drive's usage pie;
        ' at least one ready drive must have been listed.
        lvDrives.Items.Item(0).Selected = True
    End Sub

    Private Sub LockNav(ByVal bState As Boolean)
        ' A single flag sets all three buttons together: True enables them and False disables
        ' them.
        btnCLose.Enabled = bState
        btnNext.Enabled = bState
        btnBack.Enabled = bState
    End Sub

    Private Sub m_oSearcher_FileFound(ByRef oFI As System.IO.FileInfo, ByVal sIncludedPath As String, _
                                     ByVal sRelativeTo As String, ByVal sGroup As String) Handles m_oSearcher.FileFound
        ' Both folders are looked up again for every file found; sCache may be empty, and the
        ' check below handles that case.
        Dim sTemp As String = My.Computer.FileSystem.SpecialDirectories.Temp
        Dim sCache As String = Environment.GetFolderPath(Environment.SpecialFolder.InternetCache)
        Dim sFileName As String

        Try
            lblScanStatus.Text = oFI.DirectoryName
            ' Counted before classification, so files that match no category still raise the
            ' scanned total.
            m_lFilesScanned += 1
            sFileName = oFI.FullName
            ' The branches are tried in order, and a file lands in at most one category. A cache
            ' file ending in .log counts as cache, and an empty .bak counts as zero-byte rather
            ' than backup. Reordering the branches changes the totals.
            ' Where there is no cache folder (Mono on Linux gives ""), no file is cache.
            If sCache <> "" AndAlso sFileName.StartsWith(sCache) Then
                m_oUnwantedManager.Add(cUnwantedManager.eUnwantedFileType.eunftIECache, oFI)
                UpdateStatus()
            ElseIf sFileName.StartsWith(sTemp) Or oFI.Name Like "~*.*" Then
                ' This is a temp type folder
                m_oUnwantedManager.Add(cUnwantedManager.eUnwantedFileType.eunftTemporaryFiles, oFI)
                UpdateStatus()
            ElseIf LCase(sFileName) Like "*.log" Or LCase(sFileName) Like "*.lo_" Then
                ' The log files
                m_oUnwantedManager.Add(cUnwantedManager.eUnwantedFileType.eunftLogFiles, oFI)
                UpdateStatus()
            ElseIf oFI.Length = 0 Then
                ' Reached only by zero-length files that matched none of the cache, temp or log
                ' tests, for example an empty readme.txt.
                m_oUnwantedManager.Add(cUnwantedManager.eUnwantedFileType.eunftZeroByteFiles, oFI)
                UpdateStatus()
            ElseIf LCase(sFileName) Like "*.bak" Or LCase(sFileName) Like "*.old" Then
                ' The backup files
                m_oUnwantedManager.Add(cUnwantedManager.eUnwantedFileType.eunftBackups, oFI)
                UpdateStatus()
            End If
            ' The scan runs on the UI thread, so this is what lets the labels repaint and lets
            ' cmdAbort be clicked while scanning.
            Application.DoEvents()
        Catch ex As Exception
            mGlobals.g_Debug.HandleError(ex)
        End Try
    End Sub

    Private Sub UpdateStatus()
        Try
            ' Groups thousands with at least one digit, so 1234567 shows as "1,234,567" and 0
            ' shows as "0".
            Me.klblFilesScanned.Text = Format(m_lFilesScanned, "###,###,###,##0")
            Me.klblFilesFound.Text = m_oUnwantedManager.FormattedTotalUnwantedFiles
            Me.klblFilesWastedSpace.Text = m_oUnwantedManager.FormattedTotalUnwantedSize
            Me.klblWastedSpace.Values.ExtraText = m_oUnwantedManager.FormattedTotalUnwantedSize
            ' Called after every matched file, so both scan pies are rebuilt each time a file is
            ' added.
            BuildScanPie()
        Catch ex As Exception
            mGlobals.g_Debug.HandleError(ex)
        End Try
    End Sub

    Private Sub AddMessage(ByVal sText As String, Optional ByVal bSeparate As Boolean = False)
        m_ofrmMessages.AddMessage(sText, bSeparate)
    End Sub

    ''' <summary>
    ''' The setter stores the value and raises the searcher's Abort flag when a searcher exists;
    ''' before the first scan only m_bAbort changes.
    ''' </summary>
    Private WriteOnly Property Abort() As Boolean
        Set(ByVal Value As Boolean)
            m_bAbort = Value
            If Not IsNothing(m_oSearcher) Then
                m_oSearcher.Abort = True
            End If
        End Set
    End Property

    Private Sub cmdAbort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAbort.Click
        Me.Abort = True
        ' Blocks repeat presses until SetWizard enables the button again for the next scan.
        cmdAbort.Enabled = False
    End Sub

    Private Sub optDelete_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetUIState_CleanOptions()
    End Sub

    Private Sub optMove_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetUIState_CleanOptions()
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetUIState_CleanOptions()
    End Sub

    Private Sub SetUIState_CleanOptions()
    End Sub

    Private Sub cmdAgain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAgain.Click
        ' The step is set directly without SetWizard, so SetNextState goes straight to drive
        ' selection and skips the intro; the drive checks from the last run are kept.
        m_eUIState = etUIState.es_Intro
        SetNextState()
    End Sub

    Private Sub btnShowLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowLog.Click
        ' A closed form is disposed, so a new instance is created before Show.
        If m_ofrmMessages.IsDisposed Then
            m_ofrmMessages = New frmMessges
        ElseIf IsNothing(m_ofrmMessages) Then
            m_ofrmMessages = New frmMessges
        End If
        m_ofrmMessages.Show()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        SetPreviousState()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        SetNextState()
    End Sub

    Private Sub btnCLose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCLose.Click
        Me.Close()
    End Sub

    Private Sub frmCleaner_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Fills the drive list after the form is visible.
        RefreshDriveSelect()
    End Sub

    Private Sub lvDrives_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvDrives.SelectedIndexChanged
        Dim oDrive As System.IO.DriveInfo

        ' The event also fires when the selection is cleared; with zero items selected, the pie
        ' keeps showing the last drive.
        If lvDrives.SelectedItems.Count = 1 Then
            oDrive = CType(lvDrives.SelectedItems(0).Tag, System.IO.DriveInfo)
            Call BuildPie(oDrive)
        End If
    End Sub

    Private Sub BuildPie(ByVal oDrive As System.IO.DriveInfo)
        ' Dim x(1) gives two elements: index 0 is used space and index 1 is free space.
        Dim sizes(1) As Decimal
        Dim dispOffs(1) As Single
        Dim names(1) As String
        Dim toolTips(1) As String
        Dim colors(1) As Color

        ' Used space is total minus free, for example 500 GB total and 120 GB free gives a used
        ' slice of 380 GB.
        sizes(0) = CDec(oDrive.TotalSize - oDrive.TotalFreeSpace)
        sizes(1) = CDec(oDrive.TotalFreeSpace)
        toolTips(0) = ReduceBytes(oDrive.TotalSize - oDrive.TotalFreeSpace)
        toolTips(1) = ReduceBytes(oDrive.TotalFreeSpace)
        names(0) = toolTips(0) & " Used"
        names(1) = toolTips(1) & " Free"
        ' Alpha 122 of 255 makes the red used slice and the green free slice semi-transparent.
        colors(0) = Color.FromArgb(122, 200, 0, 0)
        colors(1) = Color.FromArgb(122, 0, 200, 0)
        dispOffs(0) = 0
        ' Pulls the free slice out from the pie by a displacement of 0.2.
        dispOffs(1) = 0.2F
        PieChart.Texts = names
        PieChart.ToolTips = toolTips
        PieChart.Values = sizes
        PieChart.Colors = colors
        PieChart.SliceRelativeDisplacements = dispOffs
    End Sub

    Private Sub BuildScanPie()
        Dim counts() As Decimal
        Dim sizes() As Decimal
        Dim names() As String
        Dim usedTexts() As String
        Dim colors() As Color
        Dim ubound As Integer
        Dim toolTips() As String
        Dim i As Integer
        Dim oUFB As cUnwantedFiles

        ' With no categories ubound is -1, and ReDim then creates empty arrays.
        ubound = m_oUnwantedManager.UnwantedFileTypes.Count - 1
        ReDim counts(ubound)
        ReDim sizes(ubound)
        ReDim names(ubound)
        ReDim usedTexts(ubound)
        ReDim colors(ubound)
        ReDim toolTips(ubound)

        i = 0
        ' Fills parallel arrays at index i; both pies get the same colors and tooltips, so each
        ' category keeps one color across the count pie and the size pie.
        For Each oUFB In m_oUnwantedManager.UnwantedFileTypes
            counts(i) = CDec(oUFB.Count)
            sizes(i) = CDec(oUFB.Size)
            names(i) = oUFB.FormattedCount
            usedTexts(i) = oUFB.FormattedSize
            toolTips(i) = oUFB.DisplayText
            ' FromArgb(alpha, color) keeps the category's RGB and sets alpha to 122.
            colors(i) = Color.FromArgb(122, oUFB.Color)
            i += 1
        Next

        ScanPie.Texts = names
        ScanPie.Values = counts
        ScanPie.Colors = colors
        ScanPie.ToolTips = toolTips

        PieWasted.Texts = usedTexts
        PieWasted.Values = sizes
        PieWasted.Colors = colors
        PieWasted.ToolTips = toolTips
    End Sub

    Private Sub pnlRegistry_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub
End Class
