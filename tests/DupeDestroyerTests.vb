Imports Melvevan.Controls.ShellFolder
Imports Melvevan.Libraries.DupeDestroyer

''' <summary>Jobs 1-7: the DupeDestroyer wizard, driven through its own form.</summary>
Public Class DupeDestroyerTests
    ''' <summary>
    ''' Full paths of the two fixture folders. They are filled in the constructor, which xUnit runs
    ''' again for each test, so every test starts from the files written there.
    ''' </summary>
    Private ReadOnly m_sOriginals As String
    Private ReadOnly m_sCopies As String

    ''' <summary>
    ''' The originals folder's name sorts after the copies folder's: the list's order, not the names', picks the originals.
    ''' Originals: same.txt "hello", img.png. Copies: same.txt "hello", renamed.txt "hello", other/same.txt
    ''' "world" (same name and size), longer/same.txt (same name, other size), img_copy.png, img2.png (another picture).
    ''' Names apart only in a letter outside ASCII are no duplicates: é.txt and ü.txt.
    ''' </summary>
    Public Sub New()
        Dim sRoot As String = NewFolder("dupes_")
        m_sOriginals = Directory.CreateDirectory(Path.Combine(sRoot, "zorig")).FullName
        m_sCopies = Directory.CreateDirectory(Path.Combine(sRoot, "adupes")).FullName
        WriteFile(m_sOriginals, "é.txt", "e")
        WriteFile(m_sCopies, "ü.txt", "u")
        WriteFile(m_sOriginals, "same.txt", "hello")
        WriteFile(m_sCopies, "same.txt", "hello")
        WriteFile(m_sCopies, "renamed.txt", "hello")
        WriteFile(m_sCopies, "other/same.txt", "world")
        WriteFile(m_sCopies, "longer/same.txt", "longer text")
        DrawPicture(Path.Combine(m_sOriginals, "img.png"), False)
        ' File.Copy makes img_copy.png byte-identical to img.png, while img2.png is drawn striped
        ' so it differs in pixels as well as bytes.
        File.Copy(Path.Combine(m_sOriginals, "img.png"), Path.Combine(m_sCopies, "img_copy.png"))
        DrawPicture(Path.Combine(m_sCopies, "img2.png"), True)
    End Sub

    ''' <summary>
    ''' Draws a 64 by 48 gray picture: either a left-to-right ramp with shade x*4, running 0 to 252,
    ''' or stripes 8 pixels wide alternating between shades 20 and 235. For example, x = 13 gives 13
    ''' \ 8 = 1, which is odd, so that column gets 235.
    ''' </summary>
    Private Shared Sub DrawPicture(ByVal sFile As String, ByVal bStripes As Boolean)
        Using oBmp As New Bitmap(64, 48), g As Graphics = Graphics.FromImage(oBmp)
            For x As Integer = 0 To 63
                Dim iShade As Integer = If(bStripes, If((x \ 8) Mod 2 = 0, 20, 235), x * 4)
                g.DrawLine(New Pen(Color.FromArgb(iShade, iShade, iShade)), x, 0, x, 47)
            Next
            oBmp.Save(sFile, Imaging.ImageFormat.Png)
        End Using
    End Sub

    ''' <summary>The rows the results tree reads from the form's model: the originals it lists.</summary>
    Private Shared Function Listed(ByVal oForm As frmDupFiles) As List(Of cDupeFileInfo)
        ' Takes the model's root level, the same items the tree shows at the top, and casts each
        ' one; Cast throws if any root is not a cDupeFileInfo.
        Return oForm.tvaDupes.Model.GetChildren(Aga.Controls.Tree.TreePath.Empty).Cast(Of cDupeFileInfo).ToList
    End Function

    Private Shared Function OpenWizard() As frmDupFiles
        Dim oForm As New frmDupFiles
        ' The first delegate closes each dialog that appears while the form is shown. The returned
        ' list must equal the one expected entry, so a missing nag or any extra dialog fails the
        ' test.
        Dim lstNags As List(Of String) = WithDialogs(Sub(f) f.Close(), Sub() oForm.Show())
        Assert.Equal({"Unlicensed DupeDestroyer"}, lstNags)
        Return oForm
    End Function

    ''' <summary>Right-clicks the folder in the tree (reached from the file-system root) and picks Add.</summary>
    Private Shared Sub AddFolder(ByVal oForm As frmDupFiles, ByVal sFolder As String)
        ' Single throws unless exactly one child of the first root node has a CShItem path of "/".
        Dim oNode As TreeNode = oForm.tve.Nodes(0).Nodes.Cast(Of TreeNode).Single(Function(n) CType(n.Tag, CShItem).Path = "/")
        Dim sPath As String = ""
        ' Builds the path one segment at a time, expanding each node before Find searches only its
        ' direct children for that key. For example, /tmp/x/zorig is looked up as /tmp, then
        ' /tmp/x, then /tmp/x/zorig.
        For Each sPart As String In sFolder.Trim("/"c).Split("/"c)
            sPath &= "/" & sPart
            oNode.Expand()
            oNode = oNode.Nodes.Find(sPath, False).Single
        Next
        oForm.tve.SelectedNode = oNode
        RightClick(oForm.tve)
        ' The Add item must be enabled for the selected folder before it is clicked. The context
        ' menu is then closed so no open menu carries over to the caller.
        Assert.True(oForm.cmnuAdd.Enabled)
        oForm.cmnuAdd.PerformClick()
        oForm.cmsPaths.Close()
    End Sub

    ''' <summary>
    ''' The originals folder is added first, so it is the one marked as originals. The method is
    ''' picked by its combo index, and PumpUntil keeps messages flowing until the results page's
    ''' heading shows.
    ''' </summary>
    Private Function ScanWith(ByVal iMethod As Integer) As frmDupFiles
        Dim oForm As frmDupFiles = OpenWizard()
        oForm.btnNext.PerformClick()
        Assert.Equal("Select Folders and Scan Options", oForm.klblHeader.Text)
        AddFolder(oForm, m_sOriginals)
        AddFolder(oForm, m_sCopies)
        oForm.cboMethod.SelectedIndex = iMethod
        oForm.btnNext.PerformClick()
        PumpUntil(Function() oForm.klblHeader.Text = "Duplicate Scan Results")
        Return oForm
    End Function

    <Fact>
    Public Sub Start_NagThenWelcomePageWithVersion()
        Using oForm As frmDupFiles = OpenWizard()
            Assert.Equal("Welcome to DupeDestroyer", oForm.klblHeader.Text)
            Assert.Equal("DupeDestroyer by Melvevan    Copyright © Melvevan     Build 1.0.0.0", oForm.lblVersion.Text)
        End Using
    End Sub

    <Fact>
    Public Sub PickFolders_AddMarksOriginalsReorderAndRemove()
        Using oForm As frmDupFiles = OpenWizard()
            oForm.btnNext.PerformClick()
            AddFolder(oForm, m_sOriginals)
            AddFolder(oForm, m_sCopies)
            ' The first folder added carries the originals mark, even though its name sorts last.
            Assert.Equal({"(Originals) zorig", "adupes"}, oForm.lvInclusions.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
            oForm.lvInclusions.Items(1).Selected = True
            ' Moving the second item up makes it first, and the mark moves with the position: it
            ' follows list order, not a folder.
            oForm.cmdUp.PerformClick()
            Assert.Equal({"(Originals) adupes", "zorig"}, oForm.lvInclusions.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
            ' The item to remove is given by focus here, where the move above used selection.
            ' After zorig is removed, only adupes remains, still marked.
            oForm.lvInclusions.FocusedItem = oForm.lvInclusions.Items(1)
            RightClick(oForm.lvInclusions)
            oForm.cmnuRemove.PerformClick()
            oForm.cmsPaths.Close()
            Assert.Equal({"(Originals) adupes"}, oForm.lvInclusions.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
        End Using
    End Sub

    ''' <summary>Each of the five methods finds its own duplicates (an image mode reads text files as errors).</summary>
    <Theory>
    <InlineData(0, 3)>
    <InlineData(1, 3)>
    <InlineData(2, 1)>
    <InlineData(3, 2)>
    <InlineData(4, 1)>
    Public Sub Scan_EachMethodFindsItsDuplicates(ByVal iMethod As Integer, ByVal iDuplicates As Integer)
        Using oForm As frmDupFiles = ScanWith(iMethod)
            ' The results line groups digits by the current culture, so 1234 would read 1,234
            ' under English settings. The listed originals' DuplicateCount values must also add up
            ' to the form's total.
            Assert.Equal(iDuplicates, oForm.DuplicateFiles)
            Assert.Equal(Format(iDuplicates, "###,###,###,##0") & " Duplicates amongst " & oForm.UniqueFiles & " Unique.", oForm.txtResults.Text)
            Assert.Equal(oForm.DuplicateFiles, Listed(oForm).Sum(Function(m) m.DuplicateCount))
        End Using
    End Sub

    <Fact>
    Public Sub Review_SelectionsShowAllAndViewWithoutSelection()
        Using oForm As frmDupFiles = ScanWith(1)
            Dim oMasters As List(Of cDupeFileInfo) = Listed(oForm)
            ' Names are compared after sorting both sides, so only which originals are listed is
            ' asserted, not their order.
            Assert.Equal({"same.txt", "img.png"}.OrderBy(Function(s) s), oMasters.Select(Function(m) m.Name).OrderBy(Function(s) s))
            ' Straight after a scan, every original starts unselected and each original's first
            ' duplicate starts selected.
            Assert.All(oMasters, Sub(m) Assert.False(m.Selected))
            Assert.All(oMasters, Sub(m) Assert.True(m.GetDuplicate(0).Selected))

            ' cmdUnique reverses that: originals selected, first duplicates not.
            oForm.cmdUnique.PerformClick()
            oMasters = Listed(oForm)
            Assert.All(oMasters, Sub(m) Assert.True(m.Selected AndAlso Not m.GetDuplicate(0).Selected))
            oForm.cmdNone.PerformClick()
            ' The None check runs over every entry in the model's ItemCache rather than only the
            ' roots that Listed returns.
            Assert.All(CType(oForm.tvaDupes.Model, DupeModel).ItemCache.Values, Sub(m) Assert.False(m.Selected))

            oForm.chkShowAllFiles.Checked = True
            ' With all files shown, the listed roots number exactly UniqueFiles.
            Assert.Equal(oForm.UniqueFiles, Listed(oForm).Count)

            ' With no node selected, View raises one dialog, expected to read "Error", and the
            ' closer dismisses it.
            oForm.tvaDupes.SelectedNode = Nothing
            Assert.Equal({"Error"}, WithDialogs(Sub(f) f.Close(), Sub() oForm.cmdView.PerformClick()))
        End Using
    End Sub

    Private Sub CleanUp(ByVal oForm As frmDupFiles, ByVal oOption As RadioButton, ByVal sTarget As String)
        oForm.btnNext.PerformClick()
        Assert.Equal("Clean Up Options", oForm.klblHeader.Text)
        ' Copy and move need a target. Next must stay disabled until txtNewPath is filled; then
        ' the radio buttons are toggled through quarantine and back, and Next must be enabled.
        oOption.Checked = True
        If oOption IsNot oForm.optQuarantine Then
            Assert.False(oForm.btnNext.Enabled)
            oForm.txtNewPath.Text = sTarget
            oForm.optQuarantine.Checked = True
            oOption.Checked = True
            Assert.True(oForm.btnNext.Enabled)
        End If
        oForm.btnNext.PerformClick()
        ' The clean-up runs inside the step to its page and ends on the final page, under its own heading.
        Assert.Equal(0, oForm.pnlFinal.Parent.Controls.GetChildIndex(oForm.pnlFinal))
        Assert.Equal("Process Complete", oForm.klblHeader.Text)
        Assert.False(oForm.btnNext.Enabled)
    End Sub

    <Fact>
    Public Sub CleanUp_CopyKeepsPathsAndCountsThenStartAgain()
        Dim sTarget As String = NewFolder("copyto_")
        Using oForm As frmDupFiles = ScanWith(1)
            oForm.chkKeepPaths.Checked = True
            ' A file where the kept paths need a folder: every copy errs. The next clean-up counts only its own.
            CleanUp(oForm, oForm.optCopy, WriteFile(sTarget, "notafolder", ""))
            ' Three errors, matching the three duplicates method 1 finds, since nothing can be
            ' copied into folders that would have to sit under a file.
            Assert.Equal("3", oForm.txtFilesErrored.Text)
            ' Two Back steps lead back past the options page. Clearing the path matters because
            ' CleanUp asserts that Next is disabled before it types the new target.
            oForm.btnBack.PerformClick()
            oForm.btnBack.PerformClick()
            oForm.txtNewPath.Text = ""
            CleanUp(oForm, oForm.optCopy, sTarget)
            Assert.Equal("3", oForm.txtFilesCleaned.Text)
            Assert.Equal("0", oForm.txtFilesErrored.Text)
            ' With kept paths, the copy lands under the target at the source folder's path minus
            ' its leading slash, for example target/tmp/x/adupes/renamed.txt. TrimStart is needed
            ' because Path.Combine discards the earlier parts when a later part is rooted. The
            ' source file must still exist after a copy.
            Assert.True(File.Exists(Path.Combine(sTarget, m_sCopies.TrimStart("/"c), "renamed.txt")))
            Assert.True(File.Exists(Path.Combine(m_sCopies, "renamed.txt")))
            ' Start again returns to folder selection with both folders still listed, and
            ' reordering there still moves the originals mark.
            oForm.cmdAgain.PerformClick()
            Assert.Equal("Select Folders and Scan Options", oForm.klblHeader.Text)
            oForm.lvInclusions.Items(1).Selected = True
            oForm.cmdUp.PerformClick()
            Assert.Equal({"(Originals) adupes", "zorig"}, oForm.lvInclusions.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
        End Using
    End Sub

    <Fact>
    Public Sub CleanUp_MoveRenamesClashingNames()
        Dim sTarget As String = NewFolder("moveto_")
        ' A same.txt already in the target makes the moved same.txt, holding "hello", take the
        ' name same_1.txt. With kept paths off, moved files land directly in the target folder.
        WriteFile(sTarget, "same.txt", "already there")
        Using oForm As frmDupFiles = ScanWith(1)
            oForm.chkKeepPaths.Checked = False
            CleanUp(oForm, oForm.optMove, sTarget)
            Assert.Equal("3", oForm.txtFilesCleaned.Text)
            Assert.Equal("hello", File.ReadAllText(Path.Combine(sTarget, "same_1.txt")))
            ' A move must remove the source file.
            Assert.False(File.Exists(Path.Combine(m_sCopies, "same.txt")))
        End Using
    End Sub

    <Fact>
    Public Sub CleanUp_QuarantineMovesUnderAppData()
        Using oForm As frmDupFiles = ScanWith(1)
            ' On the options page the folder's link opens it (made if need be) or says why it can't, before any run.
            oForm.btnNext.PerformClick()
            Dim oLink As LinkLabel = oForm.lnkQPath
            ' OnLinkClicked is protected, so it is invoked by reflection to raise LinkClicked as a
            ' click would. Any dialog it shows is closed, and the folder must exist afterwards.
            WithDialogs(Sub(f) f.Close(), Sub() GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(oLink, {New LinkLabelLinkClickedEventArgs(oLink.Links(0))}))
            Assert.True(Directory.Exists(oLink.Text))
            oForm.btnBack.PerformClick()
            CleanUp(oForm, oForm.optQuarantine, "")
            Dim sQuarantine As String = oForm.lnkQPath.Text
            ' The quarantine folder sits at a fixed place under the roaming application data
            ' folder.
            Assert.Equal(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Melvevan", "DupeDestroyer", "Quarantine"), sQuarantine)
            Assert.False(File.Exists(Path.Combine(m_sCopies, "img_copy.png")))
            ' The file must no longer be in the copies folder, and something matching
            ' img_copy*.png must turn up below the quarantine with the copies folder's path, minus
            ' its leading slash, inside its own path. The wildcard allows for a changed file name.
            Assert.Contains(Directory.GetFiles(sQuarantine, "img_copy*.png", SearchOption.AllDirectories), Function(s) s.Contains(m_sCopies.TrimStart("/"c)))
        End Using
    End Sub

    <Fact>
    Public Sub ShowLog_ListsTheFilesThatFailed()
        Using oForm As frmDupFiles = ScanWith(2)
            ' The log must be the only frmMessges open, since Single throws otherwise, and it must
            ' carry an error line naming renamed.txt.
            oForm.btnShowLog.PerformClick()
            Dim oLog As frmMessges = Application.OpenForms.OfType(Of frmMessges).Single
            Assert.Contains("Error : " & Path.Combine(m_sCopies, "renamed.txt"), oLog.txtStatus.Text)
            oLog.Close()
        End Using
    End Sub

    <Fact>
    Public Sub LicenceLink_StoresTheEnteredSerial()
        Using oForm As frmDupFiles = OpenWizard()
            Dim oLink As LinkLabel = oForm.klnkLicense
            ' The dialog's single TextBox gets the serial and its AcceptButton is clicked. Exactly
            ' one dialog may appear, and the serial must then be in the library assembly's
            ' settings.
            Dim lstTitles As List(Of String) = WithDialogs(
                Sub(f)
                    f.Controls.OfType(Of TextBox).Single.Text = "SERIAL-0001"
                    f.AcceptButton.PerformClick()
                End Sub,
                Sub() GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(oLink, {New LinkLabelLinkClickedEventArgs(oLink.Links(0))}))
            Assert.Equal({"DupeDestroyer Licence"}, lstTitles)
            Assert.Equal("SERIAL-0001", Global.Melvevan.Libraries.DupeDestroyer.My.MySettings.Default.SerialNumber)
        End Using
    End Sub
End Class

''' <summary>Job 8: the drive cleaner screen, which the README's example opens.</summary>
Public Class CleanerTests
    <Fact>
    Public Sub Cleaner_ListsDrivesSortsUnwantedFilesAbortsAndLogs()
        ' A GUID in the folder name gives each run its own home folder, and Finally deletes it
        ' even when an assertion fails.
        Dim sHome As String = Directory.CreateDirectory(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), ".cleaner_" & Guid.NewGuid.ToString("N"))).FullName
        Dim sTemp As String = NewFolder("cleantmp_")
        Try
            WriteFile(sHome, "run.log", "log")
            WriteFile(sHome, "empty.dat", "")
            WriteFile(sHome, "OLD.BAK", "bak")
            WriteFile(sHome, "sub/~edit.tmp", "t")
            WriteFile(sHome, "keep.txt", "keep")
            WriteFile(sTemp, "scratch.txt", "s")
            Using oForm As New frmCleaner
                oForm.Show()
                PumpUntil(Function() oForm.lvDrives.Items.Count > 0)
                ' Each drive's size column must read a number, a space and a K, M or G unit with a
                ' lowercase b, for example 12.5 Gb.
                Assert.All(oForm.lvDrives.Items.Cast(Of ListViewItem), Sub(i) Assert.Matches("^[0-9.]+ [KMG]b$", i.SubItems(1).Text))
                Assert.Equal(2, oForm.PieChart.Values.Length)

                ' What a scan of the checked drives does, over two folders: the form sorts what the searcher finds.
                Dim oSearcher As New Melvevan.Libraries.ElnetecSweep.Processing.cFolderSearcher(Nothing)
                ' m_oSearcher is a non-public property, so reflection attaches the new searcher to
                ' the form. ScanFolder is then called directly on the two folders instead of
                ' scanning the checked drives.
                GetType(frmCleaner).GetProperty("m_oSearcher", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(oForm, oSearcher)
                oSearcher.ScanFolder(sHome, sHome, "", True)
                oSearcher.ScanFolder(sTemp, sTemp, "", True)
                Assert.Equal("5", oForm.klblFilesFound.Text)
                ' Backups, IE cache, logs, Firefox cache, temporary, zero-byte.
                Assert.Equal({1D, 0D, 1D, 0D, 2D, 1D}, oForm.ScanPie.Values)
                ' Wasted bytes follow the file contents: 3 for OLD.BAK's "bak", 3 for run.log's
                ' "log", 2 for the two one-character temporary files, and 0 for the empty
                ' zero-byte file.
                Assert.Equal({3D, 0D, 3D, 0D, 2D, 0D}, oForm.PieWasted.Values)

                ' Abort on the form must set the attached searcher's Abort flag.
                oForm.cmdAbort.PerformClick()
                Assert.True(oSearcher.Abort)
                ' Show Log opens exactly one log form, which is closed before the cleaner form is
                ' disposed.
                oForm.btnShowLog.PerformClick()
                Assert.Single(Application.OpenForms.OfType(Of frmMessges))
                Application.OpenForms.OfType(Of frmMessges).Single.Close()
            End Using
        Finally
            Directory.Delete(sHome, True)
        End Try
    End Sub
End Class
