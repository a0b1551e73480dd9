' Drives a wizard that scans chosen folders for duplicate files and then quarantines, moves or
' copies the selected ones. SetNextState and SetPreviousState pick a page from m_eUIState and hand
' it to SetWizard, which shows that page's panel and runs its work: entering the scan page calls
' StartScan, and entering the clean-up page calls ProcessFiles. The scanner raises FileFound for
' each file, and the handler files it into m_oModel.ItemCache as a new original or as a duplicate
' of an existing entry. It also bumps counters that refresh the labels and pie chart. ScanComplete
' moves to the results page, where selections are set on the model before clean-up walks the
' cache.
Imports Melvevan.Libraries.VelviTia
Imports Melvevan.Libraries.VelviTia.ShellFolder
Imports Melvevan.Libraries.VelviTia.Licensing
Imports System.IO

Public Class frmDupFiles
    ''' <summary>
    ''' Scan counters. Write them through DuplicateFiles and UniqueFiles so the labels and pie chart
    ''' refresh, and read their sum through TotalFiles.
    ''' </summary>
    Private m_iDuplicateFiles As Integer
    ''' <summary>
    ''' Clean-up tallies, reset at the start of ProcessFiles and shown on the final page. Cleaned
    ''' counts each successful copy or move, skipped counts system files, and errored counts failed
    ''' copies or moves.
    ''' </summary>
    Private m_iFilesCleaned As Integer
    Private m_iFilesSkipped As Integer
    Private m_iFilesErrored As Integer
    Private m_iUniqueFilesSelected As Integer
    Private m_iDuplicateFilesSelected As Integer
    ''' <summary>
    ''' Log window for warnings and errors. btnShowLog_Click replaces it once it has been disposed.
    ''' </summary>
    Private m_ofrmMessages As frmMessges = New frmMessges
    Private m_iUniqueFiles As Integer
    ''' <summary>
    ''' Read between files by ProcessFiles. It is set through the Abort property, which also stops a
    ''' running scanner.
    ''' </summary>
    Private m_bAbort As Boolean
    ''' <summary>
    ''' Folders to scan, in order. The list is passed as is to the scanner, and RebuildFolders marks
    ''' its first entry as the originals.
    ''' </summary>
    Private m_lstSelectedFolders As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Declared WithEvents, so assigning a new scanner in StartScan moves the FileFound,
    ''' FilterTest, ScanStatus and ScanComplete handlers onto it.
    ''' </summary>
    Private WithEvents m_oSearcher As cFileSystemScanner
    Private m_alItemCache As ArrayList = New ArrayList
    ''' <summary>
    ''' Current wizard page. Only SetWizard and cmdAgain_Click write it.
    ''' </summary>
    Private m_eUIState As etUIState = etUIState.es_Intro
    Private Const WM_SETREDRAW As Integer = 11
    ''' <summary>
    ''' Holds ItemCache, which StartScan builds anew for each scan, plus the selections and the
    ''' ShowAll flag shown in tvaDupes.
    ''' </summary>
    Private m_oModel As DupeModel

    Private Declare Ansi Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr

    ''' <summary>
    ''' Has the same signature as m_oSearcher_FileFound, so that handler can re-invoke itself on the
    ''' UI thread.
    ''' </summary>
    Private Delegate Sub FileFoundDelegate(ByVal oFI As System.IO.FileInfo, ByVal sSearchPath As String, ByVal sRelativeTo As String, ByRef bAbort As Boolean)

    ''' <summary>
    ''' Wizard pages. A Dim of this type starts at 0, es_Intro, which SetPreviousState relies on
    ''' when there is no earlier page.
    ''' </summary>
    Private Enum etUIState As Integer
        es_Intro = 0
        es_ScanOptions = 2
        es_ScanProgress = 3
        es_Results = 4
        es_CleanOptions = 5
        es_CleanProgress = 6
        es_Final = 7
    End Enum


    Private Sub frmDupFiles_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cboMethod.SelectedIndex = 3

        '-- Set our ImnageLists
        SystemImageListManager.SetGenericImageList(Me.tvaDupes, False)
        SystemImageListManager.SetListViewImageList(Me.lvInclusions, False, False)


        ' Fixed chart layout; the values are filled in later by BuildPie.
        With PieChart
            .FitChart = True
            .InitialAngle = -30
            .ShadowStyle = System.Drawing.PieChart.ShadowStyle.GradualShadow
            .EdgeColorType = System.Drawing.PieChart.EdgeColorType.EnhancedContrast
            .EdgeLineWidth = 1
            .SliceRelativeHeight = 0.15
            .LeftMargin = 5
            .RightMargin = 5
            .TopMargin = 5
            .BottomMargin = 5
        End With

        ' Sets the starting comparison. StartScan maps index 1 to Contents, and this assignment
        ' replaces the 3 set above.
        cboMethod.SelectedIndex = 1
        ' Runs the licensing check with the stored serial and product code before the wizard shows
        ' its first page.
        Licensing.cLicensing.NagUser(My.Settings.SerialNumber, My.Settings.ProductCode)

        Dim sVersion As String = My.Application.Info.ProductName
        sVersion &= " by " & My.Application.Info.CompanyName
        sVersion &= "    " & My.Application.Info.Copyright
        sVersion &= "     Build " & My.Application.Info.Version.ToString

        lblVersion.Text = sVersion
        ' Shows the intro page, since m_eUIState starts as es_Intro.
        SetWizard(m_eUIState)

    End Sub

    ''' <summary>
    ''' Maps each page to the one Back returns to. Scan progress and results both go back to scan
    ''' options, clean options and clean-up progress go back to results, and final goes back to
    ''' clean options. On the intro page no case assigns, so eState keeps its default es_Intro and
    ''' that page is shown again.
    ''' </summary>
    Private Sub SetPreviousState()
        Dim eState As etUIState

        Select Case m_eUIState
            Case etUIState.es_Intro
            Case etUIState.es_ScanOptions
                eState = etUIState.es_Intro
            Case etUIState.es_ScanProgress
                eState = etUIState.es_ScanOptions
            Case etUIState.es_Results
                eState = etUIState.es_ScanOptions
            Case etUIState.es_CleanOptions
                eState = etUIState.es_Results
            Case etUIState.es_CleanProgress
                eState = etUIState.es_Results
            Case etUIState.es_Final
                eState = etUIState.es_CleanOptions
        End Select

        SetWizard(eState)

    End Sub

    ''' <summary>
    ''' Maps each page to the next one in a cycle, wrapping from es_Final to es_Intro. SetWizard
    ''' starts real work on entering es_ScanProgress or es_CleanProgress, so Next is also what
    ''' launches a scan or a clean-up.
    ''' </summary>
    Private Sub SetNextState()
        Dim eState As etUIState

        Select Case m_eUIState
            Case etUIState.es_Intro
                eState = etUIState.es_ScanOptions
            Case etUIState.es_ScanOptions
                eState = etUIState.es_ScanProgress
            Case etUIState.es_ScanProgress
                eState = etUIState.es_Results
            Case etUIState.es_Results
                eState = etUIState.es_CleanOptions
            Case etUIState.es_CleanOptions
                eState = etUIState.es_CleanProgress
            Case etUIState.es_CleanProgress
                eState = etUIState.es_Final
            Case etUIState.es_Final
                eState = etUIState.es_Intro
        End Select

        SetWizard(eState)


    End Sub

    ''' <summary>
    ''' Records the new page and shows its panel, heading and description; some pages also run work
    ''' before returning. Next is disabled only on the final page, and Back only on the intro and
    ''' scan-progress pages.
    ''' </summary>
    Private Sub SetWizard(ByVal eState As etUIState)
        Dim sDescription As String = ""
        Dim sHeading As String = ""

        m_eUIState = eState
        btnNext.Enabled = (m_eUIState <> etUIState.es_Final)
        btnBack.Enabled = (m_eUIState <> etUIState.es_Intro) And (m_eUIState <> etUIState.es_ScanProgress)

        Select Case m_eUIState
            Case etUIState.es_Intro
                pnlIntro.BringToFront()
                sDescription = "DupeDestroyer will scan your computer duplicate files."
                sHeading = "Welcome to DupeDestroyer"
            Case etUIState.es_ScanOptions
                pnlIncludes.BringToFront()
                sDescription = "Select the Folders you would like to Scan. Remember order is important."
                sHeading = "Select Folders and Scan Options"
            Case etUIState.es_ScanProgress
                pnlScanProgress.BringToFront()
                sDescription = "Your duplicates scan is in progress."
                sHeading = "Duplicate Scan Progress"

                ' Enabled again for each scan because cmdAbort_Click disables it after use.
                cmdAbort.Enabled = True

                ' Returns as soon as the scanner has started. The move to the results page happens
                ' later, in m_oSearcher_ScanComplete.
                StartScan()
            Case etUIState.es_Results
                pnlResults.BringToFront()
                sDescription = "Here you can view the results of the Duplicate Scan."
                sHeading = "Duplicate Scan Results"
                ' Binds the tree and clicks the dupes button, so the view starts with that
                ' selection applied.
                tvaDupes.Model = m_oModel
                cmdDupes.PerformClick()

            Case etUIState.es_CleanOptions
                pnlMethod.BringToFront()
                sDescription = "You may now decide on how you would like to remove these duplicates.."
                sHeading = "Clean Up Options"
                ' Enables Next according to the chosen option and fills in the quarantine path.
                SetUIState_CleanOptions()

            Case etUIState.es_CleanProgress
                pnlCleanUp.BringToFront()
                sDescription = "The program is now dealing with the Duplicates as you instructed."
                sHeading = "Clean Up Progress"
                Me.klblHeader.Text = sHeading
                Me.klblDescription.Text = sDescription
                ' ProcessFiles calls SetNextState from its Finally block, so the wizard has
                ' already moved to es_Final, with its own heading, before this call returns.
                ProcessFiles(optQuarantine.Checked, optCopy.Checked, txtNewPath.Text)
                ' Skips the heading update below, which would otherwise overwrite the final page's
                ' heading with this page's text.
                Exit Sub

            Case etUIState.es_Final
                pnlFinal.BringToFront()
                sDescription = "The DupeDestroyer Wizard is now complete. "
                sHeading = "Process Complete"
                ' The integer counters are shown through implicit conversion to string.
                txtDuplicates.Text = Me.DuplicateFiles
                txtUniques.Text = Me.UniqueFiles
                txtFilesCleaned.Text = Me.m_iFilesCleaned
                txtFilesSkipped.Text = Me.m_iFilesSkipped
                txtFilesErrored.Text = Me.m_iFilesErrored
        End Select

        Me.klblHeader.Text = sHeading
        Me.klblDescription.Text = sDescription
    End Sub

    ''' <summary>
    ''' Builds a fresh model for the chosen comparison method, zeroes the counters and starts a new
    ''' scanner over m_lstSelectedFolders. Navigation stays locked until ScanComplete unlocks it. An
    ''' exception goes to the error handler, and no scan is started.
    ''' </summary>
    Private Sub StartScan()
        Try

            Cursor.Current = Cursors.WaitCursor
            LockNav(False)

            ' Index to method: 0 FileName, 1 Contents, 2 Image, 3 FileNameAndSize, 4
            ' FileNameAndContents. Any other index leaves m_oModel as it was before.
            Select Case Me.cboMethod.SelectedIndex
                Case 0
                    m_oModel = New DupeModel(cFileComparer.eComparisonMethod.FileName)
                Case 1
                    m_oModel = New DupeModel(cFileComparer.eComparisonMethod.Contents)
                Case 2
                    m_oModel = New DupeModel(cFileComparer.eComparisonMethod.Image)
                Case 3
                    m_oModel = New DupeModel(cFileComparer.eComparisonMethod.FileNameAndSize)
                Case 4
                    m_oModel = New DupeModel(cFileComparer.eComparisonMethod.FileNameAndContents)
            End Select

            ' Zeroed through the properties, so the labels and pie show 0 before the first file
            ' arrives.
            Me.UniqueFiles = 0
            Me.DuplicateFiles = 0

            m_oSearcher = New Melvevan.Libraries.VelviTia.cFileSystemScanner(Nothing)

            m_oSearcher.Start(m_lstSelectedFolders, False)


        Catch ex As Exception
            ErrorHandling.GenericDebug.HandleError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sends two slices to the chart, index 0 for unique and index 1 for duplicates. Each array is
    ''' declared with upper bound iPieValues, so each has two elements. UpdateStatus calls this on
    ''' every counter change.
    ''' </summary>
    Private Sub BuildPie()
        Const iPieValues As Integer = 1
        Dim iDisp(iPieValues) As Single
        Dim sTexts() As String = New String(iPieValues) {}
        Dim sTips() As String = New String(iPieValues) {}
        Dim cCols(iPieValues) As Color
        Dim dVals(iPieValues) As Decimal

        ' Make the values.
        dVals(0) = Me.UniqueFiles
        dVals(1) = Me.DuplicateFiles

        sTexts(0) = Format(Me.UniqueFiles, "###,###,###,##0")
        ' A count of 1234567 shows as 1,234,567, and 0 shows as 0.
        sTexts(1) = Format(Me.DuplicateFiles, "###,###,###,##0")

        sTips(0) = "Unique"
        sTips(1) = "Duplicates"
        ' Assign some nice colors.
        cCols(0) = Color.FromArgb(122, Color.Green)
        cCols(1) = Color.FromArgb(122, Color.Orange)

        ' Set up the displacements.
        iDisp(0) = 0.0!
        ' Only the duplicates slice is displaced from the centre of the pie.
        iDisp(1) = 0.2!

        Me.PieChart.Texts = sTexts
        Me.PieChart.ToolTips = sTips

        Me.PieChart.Values = dVals
        Me.PieChart.Colors = cCols
        Me.PieChart.SliceRelativeDisplacements = iDisp
    End Sub

    ''' <summary>
    ''' Enables or disables Close, Next and Back together, which locks navigation during scans and
    ''' clean-ups.
    ''' </summary>
    Private Sub LockNav(ByVal bState As Boolean)
        Me.btnCLose.Enabled = bState
        Me.btnNext.Enabled = bState
        Me.btnBack.Enabled = bState

    End Sub

    ''' <summary>
    ''' Each assignment refreshes the status labels and the pie. The per-file += 1 in
    ''' m_oSearcher_FileFound therefore redraws them for every file found.
    ''' </summary>
    Public Property DuplicateFiles() As Integer
        Get
            Return m_iDuplicateFiles
        End Get
        Set(ByVal Value As Integer)
            m_iDuplicateFiles = Value
            UpdateStatus()
        End Set
    End Property


    Public Property UniqueFiles() As Integer
        Get
            Return m_iUniqueFiles
        End Get
        Set(ByVal Value As Integer)
            m_iUniqueFiles = Value
            UpdateStatus()
        End Set
    End Property

    ''' <summary>
    ''' Sum of the two counters; for example, 10 unique and 4 duplicates gives 14.
    ''' </summary>
    Public ReadOnly Property TotalFiles() As Integer
        Get
            Return m_iUniqueFiles + m_iDuplicateFiles
        End Get

    End Property


    Private Sub UpdateStatus()
        lblTotalFiles.Text = Format(Me.TotalFiles, "###,###,###,##0")
        lblDupes.Text = Format(Me.DuplicateFiles, "###,###,###,##0")
        lblUnique.Text = Format(Me.UniqueFiles, "###,###,###,##0")

        BuildPie()

    End Sub

    ''' <summary>
    ''' Copies or moves one entry into the target folder, but only when it is selected; unselected
    ''' entries are left alone. System files are skipped and counted as skipped. A failed copy or
    ''' move is logged and counted as errored rather than thrown, so ProcessFiles carries on with
    ''' the next file.
    ''' </summary>
    Private Sub ProcessFile(ByVal oDupFile As cDupeFileInfo, ByVal bCopy As Boolean, ByVal sPath As String, ByVal bKeepPaths As Boolean)
        Dim iCount As Integer
        Dim oFile As FileInfo
        Dim sFolder As String

        If oDupFile.Selected Then
            Dim sName As String
            Dim sFullName As String
            sFullName = oDupFile.FullName

            oFile = New FileInfo(sFullName)
            If oDupFile.IsSystem Then
                AddMessage("Warning : " & sFullName & " appears to be a system file and will be skipped", True)
                m_iFilesSkipped += 1
            Else

                ' Keeping paths rebuilds the source folder under the target. Colons are dropped
                ' and any double backslash is removed, so C:\Data\Photos becomes C\Data\Photos and
                ' \\server\share becomes server\share before being appended to the qualified
                ' target.
                If bKeepPaths Then
                    sFolder = oFile.DirectoryName
                    sFolder = sFolder.Replace(":", "")
                    sFolder = sFolder.Replace("\\", "")
                    sFolder = VelviTia.General.QualifyPath(sPath) & sFolder
                    sFolder = VelviTia.General.QualifyPath(sFolder)
                Else
                    sFolder = VelviTia.General.QualifyPath(sPath)
                End If

                Try
                    ' Creates the folder and any missing parents, and has no effect if it already
                    ' exists.
                    System.IO.Directory.CreateDirectory(sFolder)

                    iCount = 0
                    sName = oFile.Name
                    ' Picks a free name. If photo.jpg exists, photo_1.jpg is tried, then
                    ' photo_2.jpg, and so on, so nothing already in the target is overwritten.
                    Do While System.IO.File.Exists(sFolder & sName)
                        iCount += 1
                        sName = Path.GetFileNameWithoutExtension(oFile.Name) & "_" & CStr(iCount) & oFile.Extension
                    Loop

                    If bCopy Then
                        oFile.CopyTo(sFolder & sName)
                        m_iFilesCleaned += 1
                    Else
                        oFile.MoveTo(sFolder & sName)
                        m_iFilesCleaned += 1
                    End If
                Catch ex As Exception
                    AddMessage("Error Moving/Copying : " & sFullName & vbCrLf & vbCrLf & ex.Message, True)
                    m_iFilesErrored += 1
                End Try
            End If
        End If

    End Sub

    ''' <summary>
    ''' Builds the ApplicationData folder, then the company name, product name and a Quarantine
    ''' folder from the assembly info. Only the path is built here; callers create the folder.
    ''' </summary>
    Private Function GetQuarantinePath() As String
        '-- Get the AppData folder
        GetQuarantinePath = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)

        '-- Add on the company and product folders
        GetQuarantinePath = System.IO.Path.Combine(GetQuarantinePath, My.Application.Info.CompanyName)
        GetQuarantinePath = System.IO.Path.Combine(GetQuarantinePath, My.Application.Info.ProductName)
        GetQuarantinePath = System.IO.Path.Combine(GetQuarantinePath, "Quarantine")

    End Function

    ''' <summary>
    ''' Runs the clean-up over every original in the cache and each of its duplicates, passing each
    ''' one to ProcessFile. Quarantine ignores sPath, uses a new timestamped folder and always keeps
    ''' paths. The bar advances once per original, and DoEvents lets the Abort button be handled
    ''' between originals. The Finally block unlocks navigation and advances the wizard, even after
    ''' an exception.
    ''' </summary>
    Private Sub ProcessFiles(ByVal bQuarantine As Boolean, ByVal bCopy As Boolean, ByVal sPath As String)
        Dim iFileIndex As Integer
        Dim iDupIndex As Integer
        Dim oFile As cDupeFileInfo
        Dim oCurrentFile As cDupeFileInfo

        Try
            Me.pbClean.Value = 0
            m_bAbort = False
            Me.m_iFilesCleaned = 0
            Me.m_iFilesSkipped = 0
            Me.m_iFilesErrored = 0


            ' One step per original, not per file. For example, 100 originals with 40 duplicates
            ' between them gives a maximum of 100.
            Me.pbClean.Maximum = Me.m_oModel.ItemCache.Count
            Me.pbClean.Style = ProgressBarStyle.Blocks
            lblActionStatus.Text = "Performing requested actions...Please Wait."

            Me.LockNav(False)

            If bQuarantine Then
                sPath = GetQuarantinePath()
                ' Each run gets its own subfolder named from the current time in the form
                ' ddMMMyyyy_hhmm, so runs in different minutes do not mix.
                sPath = System.IO.Path.Combine(sPath, Format(Now, "ddMMMyyyy_hhmm"))
                IO.Directory.CreateDirectory(sPath)
                Me.picDelete.BringToFront()
            Else
                Me.picCopy.BringToFront()
            End If


            ' Walks originals only; duplicates are reached through each original's GetDuplicate
            ' list. Originals pass through ProcessFile too, and whether they move depends only on
            ' their Selected flag.
            For Each oCurrentFile In m_oModel.ItemCache.Values
                If m_bAbort Then
                    Exit For
                End If

                '-- Process the Original
                ProcessFile(oCurrentFile, bCopy, sPath, chkKeepPaths.Checked Or bQuarantine)

                '-- Process the duplicates
                For iDupIndex = 0 To oCurrentFile.DuplicateCount - 1

                    ' This Exit For leaves only the duplicates loop. The outer loop's own check
                    ' then stops at the next original.
                    If m_bAbort Then
                        Exit For
                    End If

                    oFile = oCurrentFile.GetDuplicate(iDupIndex)

                    ProcessFile(oFile, bCopy, sPath, chkKeepPaths.Checked Or bQuarantine)
                Next

                iFileIndex += 1
                Me.pbClean.Value = iFileIndex

                ' Keeps the form responsive and lets cmdAbort_Click set m_bAbort while this loop
                ' runs on the UI thread.
                Application.DoEvents()
            Next

            '-- All done. Write an appropriate status message.
            lblActionStatus.Text = "Ready. Please Re-scan to check for additional."

        Catch ex As Exception
            ErrorHandling.GenericDebug.HandleError(ex)
        Finally
            LockNav(True)
            ' Always moves on, so the wizard reaches the final page after success, abort or error.
            SetNextState()
        End Try

    End Sub

    ''' <summary>
    ''' Forwards to the log window, passing bSeparate through as is.
    ''' </summary>
    Private Sub AddMessage(ByVal sText As String, Optional ByVal bSeparate As Boolean = False)
        m_ofrmMessages.AddMessage(sText, bSeparate)
    End Sub

    ''' <summary>
    ''' Setting True also asks a live scanner to stop; setting False only clears the flag.
    ''' </summary>
    Private WriteOnly Property Abort() As Boolean
        Set(ByVal Value As Boolean)
            m_bAbort = Value

            If Not IsNothing(m_oSearcher) Then
                If m_bAbort Then
                    m_oSearcher.Abort()
                End If
            End If
        End Set
    End Property

    ''' <summary>
    ''' Files each found file into ItemCache. If the cache already holds a matching key, the file is
    ''' added as a duplicate of that entry; otherwise it becomes a new original, so whichever copy
    ''' is found first counts as the original.
    ''' </summary>
    Private Sub m_oSearcher_FileFound(ByVal oFI As System.IO.FileInfo, ByVal sSearchPath As String, ByVal sRelativeTo As String, ByRef bAbort As Boolean) Handles m_oSearcher.FileFound
        Dim oDupFileInfo As cDupeFileInfo
        Dim sValue As String = ""

        ' Static, so it keeps its value across calls.
        Static AddDelegate As FileFoundDelegate

        ' The scanner may raise this event from another thread. The call is re-sent to the UI
        ' thread through Invoke, which blocks until it has run, and this call then returns.
        If Me.InvokeRequired Then
            AddDelegate = AddressOf m_oSearcher_FileFound
            Me.Invoke(AddDelegate, New Object() {oFI, sSearchPath, sRelativeTo, bAbort})
            Exit Sub
        End If

        Try
            If m_oModel.ItemCache.ContainsKey(oFI) Then
                oDupFileInfo = m_oModel.ItemCache.Item(oFI)
                oDupFileInfo.AddDuplicate(oFI)
                Me.DuplicateFiles += 1
            Else
                m_oModel.ItemCache.Add(oFI, New cDupeFileInfo(oFI, sValue, True))
                Me.UniqueFiles += 1
            End If

            Application.DoEvents()
        Catch ex As Exception
            ' A failure for one file is logged, and the scan continues.
            AddMessage("Error : " & oFI.FullName & vbCrLf & vbCrLf & ex.Message, True)
        End Try

    End Sub

    ''' <summary>
    ''' Sets the abort flag, which stops a scan through the Abort property or stops the clean-up
    ''' loop at its next check.
    ''' </summary>
    Private Sub cmdAbort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAbort.Click

        Me.Abort = True
        cmdAbort.Enabled = False

    End Sub

    ''' <summary>
    ''' Empties the cache when the form closes.
    ''' </summary>
    Private Sub frmDupFiles_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Not IsNothing(Me.m_oModel) Then
            If Not IsNothing(Me.m_oModel.ItemCache) Then
                m_oModel.ItemCache.Clear()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Rebuilds the view from m_lstSelectedFolders. Folders that no longer exist are left out of
    ''' the view but kept in the list. The first row shown is labelled as the originals and tinted.
    ''' </summary>
    Private Sub RebuildFolders()
        Dim oItem As ListViewItem
        Dim sPath As String

        '-- Clear the View
        Me.lvInclusions.Items.Clear()

        For Each sPath In m_lstSelectedFolders
            If IO.Directory.Exists(sPath) Then

                oItem = lvInclusions.Items.Add(ShellFolder.Info.GetDisplayName(sPath))
                oItem.SubItems.Add(sPath)

                ' Tag holds the full path, which cmdUp, cmdDown and the context menu read back.
                oItem.Tag = sPath

                If oItem.Index = 0 Then
                    oItem.Text = "(Originals) " & oItem.Text
                    oItem.BackColor = Color.Chartreuse
                End If


                oItem.ImageIndex = ShellFolder.Info.GetIconIndex(sPath, False, False, False)
            End If

        Next
    End Sub

    ''' <summary>
    ''' Runs a quarantine after confirmation; ProcessFiles ignores sPath in that mode.
    ''' </summary>
    Private Sub tsDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If MsgBoxResult.Yes = MsgBox("Are you sure you want to DELETE " & Me.DuplicateFiles & " Files ?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Confirm Delete") Then
            ProcessFiles(True, False, "")
        End If
    End Sub

    ''' <summary>
    ''' Runs a move after a folder is picked and confirmed; bCopy False makes ProcessFile move.
    ''' </summary>
    Private Sub tsMove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim oFolderPicker As New FolderBrowserDialog
        If oFolderPicker.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            If MsgBoxResult.Yes = MsgBox("Are you sure you want to Move " & Me.DuplicateFiles & " files to " & oFolderPicker.SelectedPath & " ?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Confirm Move") Then
                ProcessFiles(False, False, oFolderPicker.SelectedPath)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Copy variant of tsMove_Click; bCopy True leaves the sources in place.
    ''' </summary>
    Private Sub tsCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim oFolderPicker As New FolderBrowserDialog
        If oFolderPicker.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            If MsgBoxResult.Yes = MsgBox("Are you sure you want to Copy " & Me.DuplicateFiles & " files to " & oFolderPicker.SelectedPath & " ?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Confirm Move") Then
                ProcessFiles(False, True, oFolderPicker.SelectedPath)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Each selection button sets the model's selections, then clears and reassigns the tree model
    ''' so the tree redraws from the new state. Selected is what ProcessFile checks.
    ''' </summary>
    Private Sub cmdUnique_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUnique.Click
        Me.m_oModel.SetSelections(True, False)
        Me.tvaDupes.Model = Nothing
        Me.tvaDupes.Model = m_oModel
    End Sub

    Private Sub cmdDupes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDupes.Click
        Me.m_oModel.SetSelections(False, True)
        Me.tvaDupes.Model = Nothing
        Me.tvaDupes.Model = m_oModel

    End Sub

    Private Sub cmdNone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNone.Click
        Me.m_oModel.SetSelections(False, False)
        Me.tvaDupes.Model = Nothing
        Me.tvaDupes.Model = m_oModel

    End Sub

    ''' <summary>
    ''' Uses the same rebind, so the tree reloads with the new ShowAll setting.
    ''' </summary>
    Private Sub chkShowAllFiles_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowAllFiles.CheckedChanged
        Me.m_oModel.ShowAll = Me.chkShowAllFiles.Checked
        Me.tvaDupes.Model = Nothing
        Me.tvaDupes.Model = m_oModel
    End Sub

    ''' <summary>
    ''' Opens the selected file with its associated program. Having no selection, or a failed start,
    ''' ends in the message box.
    ''' </summary>
    Private Sub cmdView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdView.Click
        Try
            Dim oFileData As cDupeFileInfo = CType(tvaDupes.SelectedNode.Tag, cDupeFileInfo)

            System.Diagnostics.Process.Start(oFileData.FullName)
        Catch ex As Exception
            MsgBox("There was an error whilst trying to open this file. See details below." & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Up and Down need exactly one selected row.
    ''' </summary>
    Private Sub lvInclusions_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvInclusions.SelectedIndexChanged
        Me.cmdUp.Enabled = lvInclusions.SelectedItems.Count = 1
        Me.cmdDown.Enabled = lvInclusions.SelectedItems.Count = 1

    End Sub


    Private Sub optQuarantine_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optQuarantine.CheckedChanged
        SetUIState_CleanOptions()
    End Sub

    Private Sub optMove_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optMove.CheckedChanged
        SetUIState_CleanOptions()
    End Sub

    Private Sub optCopy_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optCopy.CheckedChanged
        SetUIState_CleanOptions()
    End Sub

    ''' <summary>
    ''' With quarantine chosen, the copy/move panel is disabled and Next is always allowed.
    ''' Otherwise Next needs a non-empty target path in txtNewPath.
    ''' </summary>
    Private Sub SetUIState_CleanOptions()
        pnlCopyMove.Enabled = Not optQuarantine.Checked

        lnkQPath.Text = GetQuarantinePath()

        If pnlCopyMove.Enabled Then
            Me.btnNext.Enabled = (txtNewPath.Text <> "")
        Else
            Me.btnNext.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Starts over from the intro state, so SetNextState lands on scan options with the folder list
    ''' kept. Counters and the model are reset when the next scan starts.
    ''' </summary>
    Private Sub cmdAgain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAgain.Click
        m_eUIState = etUIState.es_Intro
        SetNextState()

    End Sub

    Private Sub cmdBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowse.Click
        Dim oPath As FolderBrowserDialog = New FolderBrowserDialog
        If oPath.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtNewPath.Text = oPath.SelectedPath
            SetUIState_CleanOptions()
        End If

    End Sub

    ''' <summary>
    ''' Moves the selected folder one place earlier, which changes which folder is scanned first.
    ''' The row index is used as the list position; this matches while every listed folder exists,
    ''' since RebuildFolders skips missing ones.
    ''' </summary>
    Private Sub cmdUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUp.Click
        If lvInclusions.SelectedItems.Count > 0 Then
            Dim lvi As ListViewItem
            Dim sSourcePath As String

            lvi = lvInclusions.SelectedItems(0)

            If lvi.Index > 0 Then
                sSourcePath = CType(lvi.Tag, String)
                m_lstSelectedFolders.RemoveAt(lvi.Index)
                m_lstSelectedFolders.Insert(lvi.Index - 1, sSourcePath)

                RebuildFolders()

            End If
        End If


    End Sub

    ''' <summary>
    ''' Same as cmdUp_Click but one place later; the last row cannot move down.
    ''' </summary>
    Private Sub cmdDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDown.Click
        If lvInclusions.SelectedItems.Count > 0 Then
            Dim lvi As ListViewItem
            Dim sSourcePath As String

            lvi = lvInclusions.SelectedItems(0)

            If lvi.Index < lvInclusions.Items.Count - 1 Then
                sSourcePath = CType(lvi.Tag, String)
                m_lstSelectedFolders.RemoveAt(lvi.Index)
                m_lstSelectedFolders.Insert(lvi.Index + 1, sSourcePath)

                RebuildFolders()
            End If
        End If


    End Sub

    ''' <summary>
    ''' Puts the path the menu will act on into cmsPaths.Tag, and cancels opening when there is
    ''' none. From the folder tree, only a file-system folder sets a path, and Remove is offered
    ''' only if that path is already listed. From the list view, only Remove is offered, for the
    ''' focused row.
    ''' </summary>
    Private Sub cmsPaths_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmsPaths.Opening
        Dim lvi As ListViewItem = Me.lvInclusions.FocusedItem
        Me.cmsPaths.Tag = ""

        Me.cmnuAdd.Enabled = False
        Me.cmnuRemove.Enabled = False

        If TypeOf (cmsPaths.SourceControl) Is Melvevan.Controls.ExpTree Then
            Dim oData As Melvevan.Controls.ShellFolder.CShItem = Me.tve.SelectedItem
            If Not IsNothing(oData) Then
                If oData.IsFolder And oData.IsFileSystem Then
                    cmsPaths.Tag = oData.Path
                End If

                cmnuAdd.Enabled = True
                cmnuRemove.Enabled = m_lstSelectedFolders.Contains(oData.Path)
            End If


        ElseIf TypeOf (cmsPaths.SourceControl) Is ListView Then
            If Not IsNothing(lvi) Then
                cmsPaths.Tag = lvi.Tag
                cmnuRemove.Enabled = True
            End If

        End If

        If CStr(cmsPaths.Tag) = "" Then
            e.Cancel = True
        End If

    End Sub

    ''' <summary>
    ''' Adds the path unless the list already holds the same string, then redraws the view.
    ''' </summary>
    Private Sub cmnuAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuAdd.Click
        Dim sDirectory As String = CType(cmsPaths.Tag, String)

        If Not m_lstSelectedFolders.Contains(sDirectory) Then
            m_lstSelectedFolders.Add(sDirectory)
            RebuildFolders()
        End If
    End Sub

    Private Sub cmnuRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuRemove.Click
        Dim sDirectory As String = CType(cmsPaths.Tag, String)

        If m_lstSelectedFolders.Contains(sDirectory) Then
            m_lstSelectedFolders.Remove(sDirectory)
            RebuildFolders()
        End If

    End Sub

    ''' <summary>
    ''' A closed log form is disposed and cannot be shown again, so a new one is made.
    ''' </summary>
    Private Sub btnShowLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowLog.Click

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


    ''' <summary>
    ''' Stores the new serial only when the dialog returns OK, and saves the settings at once.
    ''' </summary>
    Private Sub klnkLicense_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles klnkLicense.LinkClicked
        Dim ofrmLicenceKey As Licensing.frmLicensing

        ofrmLicenceKey = New Licensing.frmLicensing("DupeDestroyer", My.Settings.SerialNumber)

        If ofrmLicenceKey.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            My.Settings.SerialNumber = ofrmLicenceKey.SerialNumber
            My.Settings.Save()
        End If

    End Sub

    Private Sub lnkQPath_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkQPath.LinkClicked
        Try
            ' The folder is made on first use, so it opens before any quarantine run.
            System.IO.Directory.CreateDirectory(lnkQPath.Text)
            System.Diagnostics.Process.Start(lnkQPath.Text)
        Catch ex As Exception
            MsgBox("There was an error whilst trying to open this folder. See details below." & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Accepts every file, so all files under the chosen folders are compared.
    ''' </summary>
    Private Sub m_oSearcher_FilterTest(ByVal oFI As System.IO.FileInfo, ByRef bIsMatch As Boolean) Handles m_oSearcher.FilterTest
        bIsMatch = True
    End Sub

    ''' <summary>
    ''' Runs on the UI thread through Invoke. Binds the results, writes the summary, moves to the
    ''' results page and then unlocks navigation. LockNav(True) comes after SetNextState, so Close,
    ''' Next and Back all end up enabled whatever SetWizard set.
    ''' </summary>
    Private Sub m_oSearcher_ScanComplete(ByVal oScanStatus As Libraries.VelviTia.cFileSystemScanner.cScanStatus, ByRef bAbort As Boolean) Handles m_oSearcher.ScanComplete

        Me.Invoke(Sub()
                      tvaDupes.Model = m_oModel

                      cmdDupes.PerformClick()
                      lblScanStatus.Text = ""
                      ' For example, 4 duplicates and 10 unique reads "4 Duplicates amongst 10
                      ' Unique."
                      txtResults.Text = Format(DuplicateFiles, "###,###,###,##0") & " Duplicates amongst " & Format(Me.UniqueFiles, "###,###,###,##0") & " Unique."
                      SetNextState()
                      LockNav(True)
                      Cursor.Current = Cursors.Default
                  End Sub)

    End Sub

    Private Sub m_oSearcher_ScanStatus(ByVal oScanStatus As Libraries.VelviTia.cFileSystemScanner.cScanStatus, ByRef bAbort As Boolean) Handles m_oSearcher.ScanStatus
        ' Shows the folder being scanned; Invoke moves the label update onto the UI thread.
        Me.Invoke(Sub() Me.lblScanStatus.Text = "Scanning " & oScanStatus.Folder)
    End Sub
End Class
