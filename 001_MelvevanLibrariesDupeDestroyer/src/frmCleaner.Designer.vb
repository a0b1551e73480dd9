<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCleaner
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents KryptonPalette As ComponentFactory.Krypton.Toolkit.KryptonPalette

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents kpMain As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents klblHeader As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents picIcon As System.Windows.Forms.PictureBox
    Friend WithEvents kpNav As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents btnBack As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnNext As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnCLose As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnShowLog As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents tvaDetails As Aga.Controls.Tree.TreeViewAdv
    Friend WithEvents lvDrives As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblActionStatus As System.Windows.Forms.Label
    Friend WithEvents pbClean As System.Windows.Forms.ProgressBar
    Friend WithEvents picDelete As System.Windows.Forms.PictureBox
    Friend WithEvents picCopy As System.Windows.Forms.PictureBox
    Friend WithEvents picMove As System.Windows.Forms.PictureBox
    Friend WithEvents pnlCleanUp As System.Windows.Forms.Panel
    Friend WithEvents pnlResults As System.Windows.Forms.Panel
    Friend WithEvents pnlIncludes As System.Windows.Forms.Panel
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Backup Files")
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Internet Explorer Cache", 15, 15)
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Log Files", 17, 17)
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Firefox Cache", 14, 14)
        Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Temporary Files")
        Dim TreeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Zero Byte Files", 16, 16)
        Dim TreeNode7 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("File Categories", 6, 6, New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode2, TreeNode3, TreeNode4, TreeNode5, TreeNode6})
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCleaner))
        Me.tcName = New Aga.Controls.Tree.TreeColumn()
        Me.tcDupes = New Aga.Controls.Tree.TreeColumn()
        Me.tcFullName = New Aga.Controls.Tree.TreeColumn()
        Me.tcDate = New Aga.Controls.Tree.TreeColumn()
        Me.tcSize = New Aga.Controls.Tree.TreeColumn()
        Me.tcDupeSize = New Aga.Controls.Tree.TreeColumn()
        Me.lblActionStatus = New System.Windows.Forms.Label()
        Me.pbClean = New System.Windows.Forms.ProgressBar()
        Me.lvDrives = New System.Windows.Forms.ListView()
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.pnlIncludes = New System.Windows.Forms.Panel()
        Me.PieChart = New System.Drawing.PieChart.PieChartControl()
        Me.KryptonLabel5 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonPalette = New ComponentFactory.Krypton.Toolkit.KryptonPalette(Me.components)
        Me.KryptonLabel4 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.pnlResults = New System.Windows.Forms.Panel()
        Me.tvCategories = New System.Windows.Forms.TreeView()
        Me.ilRegAreas = New System.Windows.Forms.ImageList(Me.components)
        Me.KryptonLabel15 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel16 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.tvaDetails = New Aga.Controls.Tree.TreeViewAdv()
        Me.niIcon = New Aga.Controls.Tree.NodeControls.NodeIcon()
        Me.ncSelected = New Aga.Controls.Tree.NodeControls.NodeCheckBox()
        Me.ncName = New Aga.Controls.Tree.NodeControls.NodeTextBox()
        Me.ncDupes = New Aga.Controls.Tree.NodeControls.NodeTextBox()
        Me.ncPath = New Aga.Controls.Tree.NodeControls.NodeTextBox()
        Me.ncDate = New Aga.Controls.Tree.NodeControls.NodeTextBox()
        Me.ncSize = New Aga.Controls.Tree.NodeControls.NodeTextBox()
        Me.ncDupeSize = New Aga.Controls.Tree.NodeControls.NodeTextBox()
        Me.pnlCleanUp = New System.Windows.Forms.Panel()
        Me.picDelete = New System.Windows.Forms.PictureBox()
        Me.picMove = New System.Windows.Forms.PictureBox()
        Me.picCopy = New System.Windows.Forms.PictureBox()
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.kpMain = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.klblHeader = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.picIcon = New System.Windows.Forms.PictureBox()
        Me.picLogo = New System.Windows.Forms.PictureBox()
        Me.kpNav = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.btnBack = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.btnNext = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.btnCLose = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnShowLog = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.kbeMainBorder = New ComponentFactory.Krypton.Toolkit.KryptonBorderEdge()
        Me.kpPies = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PieWasted = New System.Drawing.PieChart.PieChartControl()
        Me.klblWastedSpace = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.pnlFiles = New System.Windows.Forms.Panel()
        Me.ScanPie = New System.Drawing.PieChart.PieChartControl()
        Me.KryptonLabel6 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonBorderEdge1 = New ComponentFactory.Krypton.Toolkit.KryptonBorderEdge()
        Me.KryptonBorderEdge2 = New ComponentFactory.Krypton.Toolkit.KryptonBorderEdge()
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.pnlFinal = New System.Windows.Forms.Panel()
        Me.txtKeysCleaned = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.KryptonLabel3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.txtItemsCleaned = New System.Windows.Forms.TextBox()
        Me.txtKeysFound = New System.Windows.Forms.TextBox()
        Me.txtFilesFound = New System.Windows.Forms.TextBox()
        Me.lblItemsCleaned = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmdAgain = New System.Windows.Forms.Button()
        Me.pnlScanProgress = New System.Windows.Forms.Panel()
        Me.klblFilesWastedSpace = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel14 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.klblFilesFound = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel13 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.klblFilesScanned = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel11 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel9 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel7 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.cmdAbort = New System.Windows.Forms.Button()
        Me.lblScanStatus = New System.Windows.Forms.Label()
        Me.pnlIncludes.SuspendLayout()
        Me.pnlResults.SuspendLayout()
        Me.pnlCleanUp.SuspendLayout()
        CType(Me.picDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMove, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.kpMain.SuspendLayout()
        CType(Me.picIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.kpNav.SuspendLayout()
        Me.kpPies.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlFiles.SuspendLayout()
        Me.pnlMain.SuspendLayout()
        Me.pnlFinal.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlScanProgress.SuspendLayout()
        Me.SuspendLayout()
        '
        'tcName
        '
        Me.tcName.Header = "Name"
        Me.tcName.SortOrder = System.Windows.Forms.SortOrder.None
        Me.tcName.TooltipText = Nothing
        Me.tcName.Width = 200
        '
        'tcDupes
        '
        Me.tcDupes.Header = "Dupes"
        Me.tcDupes.SortOrder = System.Windows.Forms.SortOrder.None
        Me.tcDupes.TooltipText = Nothing
        Me.tcDupes.Width = 60
        '
        'tcFullName
        '
        Me.tcFullName.Header = "Full Name"
        Me.tcFullName.SortOrder = System.Windows.Forms.SortOrder.None
        Me.tcFullName.TooltipText = Nothing
        Me.tcFullName.Width = 250
        '
        'tcDate
        '
        Me.tcDate.Header = "Date"
        Me.tcDate.SortOrder = System.Windows.Forms.SortOrder.None
        Me.tcDate.TooltipText = Nothing
        Me.tcDate.Width = 80
        '
        'tcSize
        '
        Me.tcSize.Header = "Size"
        Me.tcSize.SortOrder = System.Windows.Forms.SortOrder.None
        Me.tcSize.TooltipText = Nothing
        Me.tcSize.Width = 80
        '
        'tcDupeSize
        '
        Me.tcDupeSize.Header = "Dupe Size"
        Me.tcDupeSize.SortOrder = System.Windows.Forms.SortOrder.None
        Me.tcDupeSize.TooltipText = Nothing
        Me.tcDupeSize.Width = 80
        '
        'lblActionStatus
        '
        Me.lblActionStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblActionStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblActionStatus.Location = New System.Drawing.Point(9, 99)
        Me.lblActionStatus.Name = "lblActionStatus"
        Me.lblActionStatus.Size = New System.Drawing.Size(775, 23)
        Me.lblActionStatus.TabIndex = 0
        Me.lblActionStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pbClean
        '
        Me.pbClean.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbClean.BackColor = System.Drawing.Color.Gainsboro
        Me.pbClean.ForeColor = System.Drawing.Color.Green
        Me.pbClean.Location = New System.Drawing.Point(9, 125)
        Me.pbClean.Name = "pbClean"
        Me.pbClean.Size = New System.Drawing.Size(775, 31)
        Me.pbClean.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.pbClean.TabIndex = 1
        Me.pbClean.Value = 40
        '
        'lvDrives
        '
        Me.lvDrives.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvDrives.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvDrives.CheckBoxes = True
        Me.lvDrives.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader1})
        Me.lvDrives.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvDrives.Location = New System.Drawing.Point(6, 34)
        Me.lvDrives.Name = "lvDrives"
        Me.lvDrives.Size = New System.Drawing.Size(456, 216)
        Me.lvDrives.TabIndex = 3
        Me.lvDrives.UseCompatibleStateImageBehavior = False
        Me.lvDrives.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Name"
        Me.ColumnHeader8.Width = 188
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Total Size"
        Me.ColumnHeader9.Width = 102
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Free Space"
        Me.ColumnHeader1.Width = 103
        '
        'pnlIncludes
        '
        Me.pnlIncludes.Controls.Add(Me.PieChart)
        Me.pnlIncludes.Controls.Add(Me.KryptonLabel5)
        Me.pnlIncludes.Controls.Add(Me.KryptonLabel4)
        Me.pnlIncludes.Controls.Add(Me.lvDrives)
        Me.pnlIncludes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlIncludes.Location = New System.Drawing.Point(0, 0)
        Me.pnlIncludes.Name = "pnlIncludes"
        Me.pnlIncludes.Size = New System.Drawing.Size(794, 262)
        Me.pnlIncludes.TabIndex = 1
        '
        'PieChart
        '
        Me.PieChart.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PieChart.Location = New System.Drawing.Point(468, 34)
        Me.PieChart.Name = "PieChart"
        Me.PieChart.Size = New System.Drawing.Size(321, 216)
        Me.PieChart.TabIndex = 0
        Me.PieChart.ToolTips = Nothing
        '
        'KryptonLabel5
        '
        Me.KryptonLabel5.DirtyPaletteCounter = 46
        Me.KryptonLabel5.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonLabel5.Location = New System.Drawing.Point(462, 7)
        Me.KryptonLabel5.Name = "KryptonLabel5"
        Me.KryptonLabel5.Palette = Me.KryptonPalette
        Me.KryptonLabel5.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Custom
        Me.KryptonLabel5.Size = New System.Drawing.Size(138, 27)
        Me.KryptonLabel5.TabIndex = 1
        Me.KryptonLabel5.Text = "Drive Overview"
        Me.KryptonLabel5.Values.ExtraText = ""
        Me.KryptonLabel5.Values.Image = Nothing
        Me.KryptonLabel5.Values.Text = "Drive Overview"
        '
        'KryptonPalette
        '
        Me.KryptonPalette.BasePaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        '
        'KryptonLabel4
        '
        Me.KryptonLabel4.DirtyPaletteCounter = 44
        Me.KryptonLabel4.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonLabel4.Location = New System.Drawing.Point(3, 7)
        Me.KryptonLabel4.Name = "KryptonLabel4"
        Me.KryptonLabel4.Palette = Me.KryptonPalette
        Me.KryptonLabel4.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Custom
        Me.KryptonLabel4.Size = New System.Drawing.Size(304, 27)
        Me.KryptonLabel4.TabIndex = 2
        Me.KryptonLabel4.Text = "Local Disks and Removable Storage"
        Me.KryptonLabel4.Values.ExtraText = ""
        Me.KryptonLabel4.Values.Image = Nothing
        Me.KryptonLabel4.Values.Text = "Local Disks and Removable Storage"
        '
        'pnlResults
        '
        Me.pnlResults.Controls.Add(Me.tvCategories)
        Me.pnlResults.Controls.Add(Me.KryptonLabel15)
        Me.pnlResults.Controls.Add(Me.KryptonLabel16)
        Me.pnlResults.Controls.Add(Me.tvaDetails)
        Me.pnlResults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlResults.Location = New System.Drawing.Point(0, 0)
        Me.pnlResults.Name = "pnlResults"
        Me.pnlResults.Size = New System.Drawing.Size(794, 262)
        Me.pnlResults.TabIndex = 0
        '
        'tvCategories
        '
        Me.tvCategories.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tvCategories.ImageIndex = 0
        Me.tvCategories.ImageList = Me.ilRegAreas
        Me.tvCategories.Location = New System.Drawing.Point(6, 34)
        Me.tvCategories.Name = "tvCategories"
        TreeNode1.Name = "ndBackups"
        TreeNode1.Text = "Backup Files"
        TreeNode2.ImageIndex = 15
        TreeNode2.Name = "ndIECache"
        TreeNode2.SelectedImageIndex = 15
        TreeNode2.Text = "Internet Explorer Cache"
        TreeNode3.ImageIndex = 17
        TreeNode3.Name = "ndLog"
        TreeNode3.SelectedImageIndex = 17
        TreeNode3.Text = "Log Files"
        TreeNode4.ImageIndex = 14
        TreeNode4.Name = "ndFireFoxCache"
        TreeNode4.SelectedImageIndex = 14
        TreeNode4.Text = "Firefox Cache"
        TreeNode5.Name = "ndTemp"
        TreeNode5.Text = "Temporary Files"
        TreeNode6.ImageIndex = 16
        TreeNode6.Name = "ndZeroBytes"
        TreeNode6.SelectedImageIndex = 16
        TreeNode6.Text = "Zero Byte Files"
        TreeNode7.ImageIndex = 6
        TreeNode7.Name = "ndFiles"
        TreeNode7.SelectedImageIndex = 6
        TreeNode7.Text = "File Categories"
        Me.tvCategories.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode7})
        Me.tvCategories.SelectedImageIndex = 0
        Me.tvCategories.ShowLines = False
        Me.tvCategories.ShowRootLines = False
        Me.tvCategories.Size = New System.Drawing.Size(290, 216)
        Me.tvCategories.TabIndex = 0
        '
        'ilRegAreas
        '
        Me.ilRegAreas.ImageStream = CType(resources.GetObject("ilRegAreas.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilRegAreas.TransparentColor = System.Drawing.Color.Transparent
        Me.ilRegAreas.Images.SetKeyName(0, "firewall.png")
        Me.ilRegAreas.Images.SetKeyName(1, "histroylists.png")
        Me.ilRegAreas.Images.SetKeyName(2, "software.png")
        Me.ilRegAreas.Images.SetKeyName(3, "sounds.png")
        Me.ilRegAreas.Images.SetKeyName(4, "activexcom.png")
        Me.ilRegAreas.Images.SetKeyName(5, "registry.png")
        Me.ilRegAreas.Images.SetKeyName(6, "files.png")
        Me.ilRegAreas.Images.SetKeyName(7, "apppaths.png")
        Me.ilRegAreas.Images.SetKeyName(8, "fonts.png")
        Me.ilRegAreas.Images.SetKeyName(9, "startup.png")
        Me.ilRegAreas.Images.SetKeyName(10, "apppaths.png")
        Me.ilRegAreas.Images.SetKeyName(11, "sharedfiles.png")
        Me.ilRegAreas.Images.SetKeyName(12, "shortcuts.png")
        Me.ilRegAreas.Images.SetKeyName(13, "systemextensions.png")
        Me.ilRegAreas.Images.SetKeyName(14, "firefox.png")
        Me.ilRegAreas.Images.SetKeyName(15, "iecache.png")
        Me.ilRegAreas.Images.SetKeyName(16, "zerobytefiles.png")
        Me.ilRegAreas.Images.SetKeyName(17, "logs.png")
        Me.ilRegAreas.Images.SetKeyName(18, "filetypes.png")
        Me.ilRegAreas.Images.SetKeyName(19, "help.png")
        '
        'KryptonLabel15
        '
        Me.KryptonLabel15.DirtyPaletteCounter = 50
        Me.KryptonLabel15.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonLabel15.Location = New System.Drawing.Point(6, 7)
        Me.KryptonLabel15.Name = "KryptonLabel15"
        Me.KryptonLabel15.Palette = Me.KryptonPalette
        Me.KryptonLabel15.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Custom
        Me.KryptonLabel15.Size = New System.Drawing.Size(99, 27)
        Me.KryptonLabel15.TabIndex = 1
        Me.KryptonLabel15.Text = "Categories"
        Me.KryptonLabel15.Values.ExtraText = ""
        Me.KryptonLabel15.Values.Image = Nothing
        Me.KryptonLabel15.Values.Text = "Categories"
        '
        'KryptonLabel16
        '
        Me.KryptonLabel16.DirtyPaletteCounter = 48
        Me.KryptonLabel16.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonLabel16.Location = New System.Drawing.Point(293, 7)
        Me.KryptonLabel16.Name = "KryptonLabel16"
        Me.KryptonLabel16.Palette = Me.KryptonPalette
        Me.KryptonLabel16.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Custom
        Me.KryptonLabel16.Size = New System.Drawing.Size(148, 27)
        Me.KryptonLabel16.TabIndex = 2
        Me.KryptonLabel16.Text = "Selection Details"
        Me.KryptonLabel16.Values.ExtraText = ""
        Me.KryptonLabel16.Values.Image = Nothing
        Me.KryptonLabel16.Values.Text = "Selection Details"
        '
        'tvaDetails
        '
        Me.tvaDetails.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tvaDetails.BackColor = System.Drawing.SystemColors.Window
        Me.tvaDetails.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tvaDetails.Columns.Add(Me.tcName)
        Me.tvaDetails.Columns.Add(Me.tcDupes)
        Me.tvaDetails.Columns.Add(Me.tcFullName)
        Me.tvaDetails.Columns.Add(Me.tcDate)
        Me.tvaDetails.Columns.Add(Me.tcSize)
        Me.tvaDetails.Columns.Add(Me.tcDupeSize)
        Me.tvaDetails.Cursor = System.Windows.Forms.Cursors.Default
        Me.tvaDetails.DefaultToolTipProvider = Nothing
        Me.tvaDetails.DragDropMarkColor = System.Drawing.Color.Black
        Me.tvaDetails.LineColor = System.Drawing.SystemColors.ControlDark
        Me.tvaDetails.LoadOnDemand = True
        Me.tvaDetails.Location = New System.Drawing.Point(302, 34)
        Me.tvaDetails.Model = Nothing
        Me.tvaDetails.Name = "tvaDetails"
        Me.tvaDetails.NodeControls.Add(Me.niIcon)
        Me.tvaDetails.NodeControls.Add(Me.ncSelected)
        Me.tvaDetails.NodeControls.Add(Me.ncName)
        Me.tvaDetails.NodeControls.Add(Me.ncDupes)
        Me.tvaDetails.NodeControls.Add(Me.ncPath)
        Me.tvaDetails.NodeControls.Add(Me.ncDate)
        Me.tvaDetails.NodeControls.Add(Me.ncSize)
        Me.tvaDetails.NodeControls.Add(Me.ncDupeSize)
        Me.tvaDetails.SelectedNode = Nothing
        Me.tvaDetails.Size = New System.Drawing.Size(487, 216)
        Me.tvaDetails.TabIndex = 3
        Me.tvaDetails.UseColumns = True
        '
        'niIcon
        '
        Me.niIcon.DataPropertyName = "Icon"
        Me.niIcon.LeftMargin = 1
        Me.niIcon.ParentColumn = Me.tcName
        '
        'ncSelected
        '
        Me.ncSelected.DataPropertyName = "Selected"
        Me.ncSelected.LeftMargin = 0
        Me.ncSelected.ParentColumn = Me.tcName
        '
        'ncName
        '
        Me.ncName.DataPropertyName = "Name"
        Me.ncName.IncrementalSearchEnabled = True
        Me.ncName.LeftMargin = 3
        Me.ncName.ParentColumn = Me.tcName
        Me.ncName.Trimming = System.Drawing.StringTrimming.EllipsisCharacter
        Me.ncName.UseCompatibleTextRendering = True
        '
        'ncDupes
        '
        Me.ncDupes.DataPropertyName = "DuplicateCount"
        Me.ncDupes.IncrementalSearchEnabled = True
        Me.ncDupes.LeftMargin = 3
        Me.ncDupes.ParentColumn = Me.tcDupes
        '
        'ncPath
        '
        Me.ncPath.DataPropertyName = "Path"
        Me.ncPath.IncrementalSearchEnabled = True
        Me.ncPath.LeftMargin = 3
        Me.ncPath.ParentColumn = Me.tcFullName
        Me.ncPath.Trimming = System.Drawing.StringTrimming.EllipsisCharacter
        '
        'ncDate
        '
        Me.ncDate.DataPropertyName = "FileDate"
        Me.ncDate.IncrementalSearchEnabled = True
        Me.ncDate.LeftMargin = 3
        Me.ncDate.ParentColumn = Me.tcDate
        '
        'ncSize
        '
        Me.ncSize.DataPropertyName = "FormattedSize"
        Me.ncSize.IncrementalSearchEnabled = True
        Me.ncSize.LeftMargin = 3
        Me.ncSize.ParentColumn = Me.tcSize
        '
        'ncDupeSize
        '
        Me.ncDupeSize.DataPropertyName = "FormattedDuplicateSize"
        Me.ncDupeSize.IncrementalSearchEnabled = True
        Me.ncDupeSize.LeftMargin = 3
        Me.ncDupeSize.ParentColumn = Me.tcDupeSize
        Me.ncDupeSize.UseCompatibleTextRendering = True
        '
        'pnlCleanUp
        '
        Me.pnlCleanUp.Controls.Add(Me.picDelete)
        Me.pnlCleanUp.Controls.Add(Me.picMove)
        Me.pnlCleanUp.Controls.Add(Me.lblActionStatus)
        Me.pnlCleanUp.Controls.Add(Me.picCopy)
        Me.pnlCleanUp.Controls.Add(Me.pbClean)
        Me.pnlCleanUp.Controls.Add(Me.KryptonLabel1)
        Me.pnlCleanUp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlCleanUp.Location = New System.Drawing.Point(0, 0)
        Me.pnlCleanUp.Name = "pnlCleanUp"
        Me.pnlCleanUp.Size = New System.Drawing.Size(794, 262)
        Me.pnlCleanUp.TabIndex = 4
        '
        'picDelete
        '
        Me.picDelete.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picDelete.Image = My.Resources.Resources.FILEDELR_16
        Me.picDelete.Location = New System.Drawing.Point(9, 36)
        Me.picDelete.Name = "picDelete"
        Me.picDelete.Size = New System.Drawing.Size(775, 60)
        Me.picDelete.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picDelete.TabIndex = 4
        Me.picDelete.TabStop = False
        '
        'picMove
        '
        Me.picMove.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picMove.Image = My.Resources.Resources.FILEMOVE_00
        Me.picMove.InitialImage = My.Resources.Resources.FILEMOVE_00
        Me.picMove.Location = New System.Drawing.Point(9, 36)
        Me.picMove.Name = "picMove"
        Me.picMove.Size = New System.Drawing.Size(775, 60)
        Me.picMove.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picMove.TabIndex = 8
        Me.picMove.TabStop = False
        Me.picMove.Visible = False
        '
        'picCopy
        '
        Me.picCopy.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picCopy.Image = My.Resources.Resources.FILECOPY_16
        Me.picCopy.Location = New System.Drawing.Point(9, 36)
        Me.picCopy.Name = "picCopy"
        Me.picCopy.Size = New System.Drawing.Size(775, 60)
        Me.picCopy.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picCopy.TabIndex = 9
        Me.picCopy.TabStop = False
        Me.picCopy.Visible = False
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.DirtyPaletteCounter = 40
        Me.KryptonLabel1.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonLabel1.Location = New System.Drawing.Point(6, 7)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Palette = Me.KryptonPalette
        Me.KryptonLabel1.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Custom
        Me.KryptonLabel1.Size = New System.Drawing.Size(470, 27)
        Me.KryptonLabel1.TabIndex = 2
        Me.KryptonLabel1.Text = "The program is now carring out your requested actions."
        Me.KryptonLabel1.Values.ExtraText = ""
        Me.KryptonLabel1.Values.Image = Nothing
        Me.KryptonLabel1.Values.Text = "The program is now carring out your requested actions."
        '
        'kpMain
        '
        Me.kpMain.Controls.Add(Me.klblHeader)
        Me.kpMain.Controls.Add(Me.picIcon)
        Me.kpMain.Controls.Add(Me.picLogo)
        Me.kpMain.Dock = System.Windows.Forms.DockStyle.Top
        Me.kpMain.Location = New System.Drawing.Point(0, 0)
        Me.kpMain.Name = "kpMain"
        Me.kpMain.Palette = Me.KryptonPalette
        Me.kpMain.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Custom
        Me.kpMain.PanelBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.PanelClient
        Me.kpMain.Size = New System.Drawing.Size(794, 67)
        Me.kpMain.TabIndex = 0
        '
        'klblHeader
        '
        Me.klblHeader.AutoSize = False
        Me.klblHeader.DirtyPaletteCounter = 45
        Me.klblHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.klblHeader.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.klblHeader.Location = New System.Drawing.Point(47, 0)
        Me.klblHeader.Name = "klblHeader"
        Me.klblHeader.Palette = Me.KryptonPalette
        Me.klblHeader.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Custom
        Me.klblHeader.Size = New System.Drawing.Size(497, 67)
        Me.klblHeader.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.klblHeader.TabIndex = 0
        Me.klblHeader.Text = "This is Header Text"
        Me.klblHeader.Values.ExtraText = ""
        Me.klblHeader.Values.Image = Nothing
        Me.klblHeader.Values.Text = "This is Header Text"
        '
        'picIcon
        '
        Me.picIcon.BackColor = System.Drawing.Color.Transparent
        Me.picIcon.Dock = System.Windows.Forms.DockStyle.Left
        Me.picIcon.Image = CType(resources.GetObject("picIcon.Image"), System.Drawing.Image)
        Me.picIcon.Location = New System.Drawing.Point(0, 0)
        Me.picIcon.Name = "picIcon"
        Me.picIcon.Size = New System.Drawing.Size(47, 67)
        Me.picIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picIcon.TabIndex = 3
        Me.picIcon.TabStop = False
        '
        'picLogo
        '
        Me.picLogo.BackColor = System.Drawing.Color.Transparent
        Me.picLogo.Dock = System.Windows.Forms.DockStyle.Right
        Me.picLogo.Image = CType(resources.GetObject("picLogo.Image"), System.Drawing.Image)
        Me.picLogo.Location = New System.Drawing.Point(544, 0)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Size = New System.Drawing.Size(250, 67)
        Me.picLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picLogo.TabIndex = 2
        Me.picLogo.TabStop = False
        '
        'kpNav
        '
        Me.kpNav.Controls.Add(Me.btnBack)
        Me.kpNav.Controls.Add(Me.Label21)
        Me.kpNav.Controls.Add(Me.btnNext)
        Me.kpNav.Controls.Add(Me.Label20)
        Me.kpNav.Controls.Add(Me.btnCLose)
        Me.kpNav.Controls.Add(Me.btnShowLog)
        Me.kpNav.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.kpNav.Location = New System.Drawing.Point(0, 513)
        Me.kpNav.Name = "kpNav"
        Me.kpNav.Padding = New System.Windows.Forms.Padding(10, 9, 10, 8)
        Me.kpNav.Palette = Me.KryptonPalette
        Me.kpNav.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Custom
        Me.kpNav.PanelBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.PanelClient
        Me.kpNav.Size = New System.Drawing.Size(794, 55)
        Me.kpNav.TabIndex = 6
        '
        'btnBack
        '
        Me.btnBack.DirtyPaletteCounter = 54
        Me.btnBack.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnBack.Location = New System.Drawing.Point(462, 9)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Palette = Me.KryptonPalette
        Me.btnBack.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Custom
        Me.btnBack.Size = New System.Drawing.Size(100, 38)
        Me.btnBack.TabIndex = 0
        Me.btnBack.Text = "<< &Back"
        Me.btnBack.Values.ExtraText = ""
        Me.btnBack.Values.Image = Nothing
        Me.btnBack.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.btnBack.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.btnBack.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.btnBack.Values.Text = "<< &Back"
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label21.Location = New System.Drawing.Point(562, 9)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(11, 38)
        Me.Label21.TabIndex = 1
        '
        'btnNext
        '
        Me.btnNext.DirtyPaletteCounter = 54
        Me.btnNext.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnNext.Location = New System.Drawing.Point(573, 9)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Palette = Me.KryptonPalette
        Me.btnNext.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Custom
        Me.btnNext.Size = New System.Drawing.Size(100, 38)
        Me.btnNext.TabIndex = 2
        Me.btnNext.Text = "&Next >>"
        Me.btnNext.Values.ExtraText = ""
        Me.btnNext.Values.Image = Nothing
        Me.btnNext.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.btnNext.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.btnNext.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.btnNext.Values.Text = "&Next >>"
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label20.Location = New System.Drawing.Point(673, 9)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(11, 38)
        Me.Label20.TabIndex = 3
        '
        'btnCLose
        '
        Me.btnCLose.DirtyPaletteCounter = 54
        Me.btnCLose.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCLose.Location = New System.Drawing.Point(684, 9)
        Me.btnCLose.Name = "btnCLose"
        Me.btnCLose.Palette = Me.KryptonPalette
        Me.btnCLose.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Custom
        Me.btnCLose.Size = New System.Drawing.Size(100, 38)
        Me.btnCLose.TabIndex = 4
        Me.btnCLose.Text = "&Close"
        Me.btnCLose.Values.ExtraText = ""
        Me.btnCLose.Values.Image = Nothing
        Me.btnCLose.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.btnCLose.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.btnCLose.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.btnCLose.Values.Text = "&Close"
        '
        'btnShowLog
        '
        Me.btnShowLog.DirtyPaletteCounter = 52
        Me.btnShowLog.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnShowLog.Location = New System.Drawing.Point(10, 9)
        Me.btnShowLog.Name = "btnShowLog"
        Me.btnShowLog.Palette = Me.KryptonPalette
        Me.btnShowLog.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Custom
        Me.btnShowLog.Size = New System.Drawing.Size(151, 38)
        Me.btnShowLog.TabIndex = 5
        Me.btnShowLog.Text = "Show Message Log"
        Me.btnShowLog.Values.ExtraText = ""
        Me.btnShowLog.Values.Image = My.Resources.Resources.infoshield
        Me.btnShowLog.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.btnShowLog.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.btnShowLog.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.btnShowLog.Values.Text = "Show Message Log"
        '
        'kbeMainBorder
        '
        Me.kbeMainBorder.DirtyPaletteCounter = 45
        Me.kbeMainBorder.Dock = System.Windows.Forms.DockStyle.Top
        Me.kbeMainBorder.Location = New System.Drawing.Point(0, 67)
        Me.kbeMainBorder.Name = "kbeMainBorder"
        Me.kbeMainBorder.Palette = Me.KryptonPalette
        Me.kbeMainBorder.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Custom
        Me.kbeMainBorder.Size = New System.Drawing.Size(794, 1)
        Me.kbeMainBorder.TabIndex = 1
        '
        'kpPies
        '
        Me.kpPies.Controls.Add(Me.Panel2)
        Me.kpPies.Controls.Add(Me.Panel1)
        Me.kpPies.Controls.Add(Me.pnlFiles)
        Me.kpPies.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.kpPies.Location = New System.Drawing.Point(0, 331)
        Me.kpPies.Name = "kpPies"
        Me.kpPies.Palette = Me.KryptonPalette
        Me.kpPies.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Custom
        Me.kpPies.PanelBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.PanelStandalone
        Me.kpPies.Size = New System.Drawing.Size(794, 181)
        Me.kpPies.TabIndex = 4
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(530, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(5, 0, 5, 5)
        Me.Panel2.Size = New System.Drawing.Size(265, 181)
        Me.Panel2.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.PieWasted)
        Me.Panel1.Controls.Add(Me.klblWastedSpace)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(265, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(5, 0, 5, 5)
        Me.Panel1.Size = New System.Drawing.Size(265, 181)
        Me.Panel1.TabIndex = 1
        '
        'PieWasted
        '
        Me.PieWasted.BackColor = System.Drawing.Color.Transparent
        Me.PieWasted.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PieWasted.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PieWasted.Location = New System.Drawing.Point(5, 27)
        Me.PieWasted.Name = "PieWasted"
        Me.PieWasted.Size = New System.Drawing.Size(255, 149)
        Me.PieWasted.TabIndex = 0
        Me.PieWasted.ToolTips = Nothing
        '
        'klblWastedSpace
        '
        Me.klblWastedSpace.DirtyPaletteCounter = 46
        Me.klblWastedSpace.Dock = System.Windows.Forms.DockStyle.Top
        Me.klblWastedSpace.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.klblWastedSpace.Location = New System.Drawing.Point(5, 0)
        Me.klblWastedSpace.Name = "klblWastedSpace"
        Me.klblWastedSpace.Palette = Me.KryptonPalette
        Me.klblWastedSpace.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Custom
        Me.klblWastedSpace.Size = New System.Drawing.Size(255, 27)
        Me.klblWastedSpace.TabIndex = 1
        Me.klblWastedSpace.Text = "Wasted Space"
        Me.klblWastedSpace.Values.ExtraText = ""
        Me.klblWastedSpace.Values.Image = Nothing
        Me.klblWastedSpace.Values.Text = "Wasted Space"
        '
        'pnlFiles
        '
        Me.pnlFiles.BackColor = System.Drawing.Color.Transparent
        Me.pnlFiles.Controls.Add(Me.ScanPie)
        Me.pnlFiles.Controls.Add(Me.KryptonLabel6)
        Me.pnlFiles.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlFiles.Location = New System.Drawing.Point(0, 0)
        Me.pnlFiles.Name = "pnlFiles"
        Me.pnlFiles.Padding = New System.Windows.Forms.Padding(5, 0, 5, 5)
        Me.pnlFiles.Size = New System.Drawing.Size(265, 181)
        Me.pnlFiles.TabIndex = 2
        '
        'ScanPie
        '
        Me.ScanPie.BackColor = System.Drawing.Color.Transparent
        Me.ScanPie.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ScanPie.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ScanPie.Location = New System.Drawing.Point(5, 27)
        Me.ScanPie.Name = "ScanPie"
        Me.ScanPie.Size = New System.Drawing.Size(255, 149)
        Me.ScanPie.TabIndex = 0
        Me.ScanPie.ToolTips = Nothing
        '
        'KryptonLabel6
        '
        Me.KryptonLabel6.DirtyPaletteCounter = 44
        Me.KryptonLabel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonLabel6.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonLabel6.Location = New System.Drawing.Point(5, 0)
        Me.KryptonLabel6.Name = "KryptonLabel6"
        Me.KryptonLabel6.Palette = Me.KryptonPalette
        Me.KryptonLabel6.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Custom
        Me.KryptonLabel6.Size = New System.Drawing.Size(255, 27)
        Me.KryptonLabel6.TabIndex = 1
        Me.KryptonLabel6.Text = "File Categories"
        Me.KryptonLabel6.Values.ExtraText = ""
        Me.KryptonLabel6.Values.Image = Nothing
        Me.KryptonLabel6.Values.Text = "File Categories"
        '
        'KryptonBorderEdge1
        '
        Me.KryptonBorderEdge1.DirtyPaletteCounter = 47
        Me.KryptonBorderEdge1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.KryptonBorderEdge1.Location = New System.Drawing.Point(0, 330)
        Me.KryptonBorderEdge1.Name = "KryptonBorderEdge1"
        Me.KryptonBorderEdge1.Palette = Me.KryptonPalette
        Me.KryptonBorderEdge1.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Custom
        Me.KryptonBorderEdge1.Size = New System.Drawing.Size(794, 1)
        Me.KryptonBorderEdge1.TabIndex = 3
        '
        'KryptonBorderEdge2
        '
        Me.KryptonBorderEdge2.DirtyPaletteCounter = 47
        Me.KryptonBorderEdge2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.KryptonBorderEdge2.Location = New System.Drawing.Point(0, 512)
        Me.KryptonBorderEdge2.Name = "KryptonBorderEdge2"
        Me.KryptonBorderEdge2.Palette = Me.KryptonPalette
        Me.KryptonBorderEdge2.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Custom
        Me.KryptonBorderEdge2.Size = New System.Drawing.Size(794, 1)
        Me.KryptonBorderEdge2.TabIndex = 5
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.pnlIncludes)
        Me.pnlMain.Controls.Add(Me.pnlFinal)
        Me.pnlMain.Controls.Add(Me.pnlScanProgress)
        Me.pnlMain.Controls.Add(Me.pnlCleanUp)
        Me.pnlMain.Controls.Add(Me.pnlResults)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(0, 68)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(794, 262)
        Me.pnlMain.TabIndex = 2
        '
        'pnlFinal
        '
        Me.pnlFinal.Controls.Add(Me.txtKeysCleaned)
        Me.pnlFinal.Controls.Add(Me.Label4)
        Me.pnlFinal.Controls.Add(Me.KryptonLabel3)
        Me.pnlFinal.Controls.Add(Me.KryptonLabel2)
        Me.pnlFinal.Controls.Add(Me.PictureBox5)
        Me.pnlFinal.Controls.Add(Me.txtItemsCleaned)
        Me.pnlFinal.Controls.Add(Me.txtKeysFound)
        Me.pnlFinal.Controls.Add(Me.txtFilesFound)
        Me.pnlFinal.Controls.Add(Me.lblItemsCleaned)
        Me.pnlFinal.Controls.Add(Me.Label11)
        Me.pnlFinal.Controls.Add(Me.Label9)
        Me.pnlFinal.Controls.Add(Me.cmdAgain)
        Me.pnlFinal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFinal.Location = New System.Drawing.Point(0, 0)
        Me.pnlFinal.Name = "pnlFinal"
        Me.pnlFinal.Size = New System.Drawing.Size(794, 262)
        Me.pnlFinal.TabIndex = 2
        '
        'txtKeysCleaned
        '
        Me.txtKeysCleaned.BackColor = System.Drawing.Color.White
        Me.txtKeysCleaned.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtKeysCleaned.Location = New System.Drawing.Point(216, 148)
        Me.txtKeysCleaned.Name = "txtKeysCleaned"
        Me.txtKeysCleaned.ReadOnly = True
        Me.txtKeysCleaned.Size = New System.Drawing.Size(343, 20)
        Me.txtKeysCleaned.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(63, 150)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(117, 14)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Registry Keys Cleaned"
        '
        'KryptonLabel3
        '
        Me.KryptonLabel3.DirtyPaletteCounter = 46
        Me.KryptonLabel3.Location = New System.Drawing.Point(63, 40)
        Me.KryptonLabel3.Name = "KryptonLabel3"
        Me.KryptonLabel3.Palette = Me.KryptonPalette
        Me.KryptonLabel3.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Custom
        Me.KryptonLabel3.Size = New System.Drawing.Size(448, 19)
        Me.KryptonLabel3.TabIndex = 2
        Me.KryptonLabel3.Text = "After reviewing the results below, you may either exit the program or start anoth" & _
            "er Scan"
        Me.KryptonLabel3.Values.ExtraText = ""
        Me.KryptonLabel3.Values.Image = Nothing
        Me.KryptonLabel3.Values.Text = "After reviewing the results below, you may either exit the program or start anoth" & _
            "er Scan"
        '
        'KryptonLabel2
        '
        Me.KryptonLabel2.DirtyPaletteCounter = 44
        Me.KryptonLabel2.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonLabel2.Location = New System.Drawing.Point(63, 15)
        Me.KryptonLabel2.Name = "KryptonLabel2"
        Me.KryptonLabel2.Palette = Me.KryptonPalette
        Me.KryptonLabel2.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Custom
        Me.KryptonLabel2.Size = New System.Drawing.Size(350, 27)
        Me.KryptonLabel2.TabIndex = 3
        Me.KryptonLabel2.Text = "Your Scan and Clean has now completed."
        Me.KryptonLabel2.Values.ExtraText = ""
        Me.KryptonLabel2.Values.Image = Nothing
        Me.KryptonLabel2.Values.Text = "Your Scan and Clean has now completed."
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = My.Resources.Resources.checkdone
        Me.PictureBox5.Location = New System.Drawing.Point(6, 7)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox5.TabIndex = 12
        Me.PictureBox5.TabStop = False
        '
        'txtItemsCleaned
        '
        Me.txtItemsCleaned.BackColor = System.Drawing.Color.White
        Me.txtItemsCleaned.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtItemsCleaned.Location = New System.Drawing.Point(216, 122)
        Me.txtItemsCleaned.Name = "txtItemsCleaned"
        Me.txtItemsCleaned.ReadOnly = True
        Me.txtItemsCleaned.Size = New System.Drawing.Size(343, 20)
        Me.txtItemsCleaned.TabIndex = 4
        '
        'txtKeysFound
        '
        Me.txtKeysFound.BackColor = System.Drawing.Color.White
        Me.txtKeysFound.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtKeysFound.Location = New System.Drawing.Point(216, 96)
        Me.txtKeysFound.Name = "txtKeysFound"
        Me.txtKeysFound.ReadOnly = True
        Me.txtKeysFound.Size = New System.Drawing.Size(343, 20)
        Me.txtKeysFound.TabIndex = 5
        '
        'txtFilesFound
        '
        Me.txtFilesFound.BackColor = System.Drawing.Color.White
        Me.txtFilesFound.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFilesFound.Location = New System.Drawing.Point(216, 70)
        Me.txtFilesFound.Name = "txtFilesFound"
        Me.txtFilesFound.ReadOnly = True
        Me.txtFilesFound.Size = New System.Drawing.Size(343, 20)
        Me.txtFilesFound.TabIndex = 6
        '
        'lblItemsCleaned
        '
        Me.lblItemsCleaned.AutoSize = True
        Me.lblItemsCleaned.Location = New System.Drawing.Point(63, 124)
        Me.lblItemsCleaned.Name = "lblItemsCleaned"
        Me.lblItemsCleaned.Size = New System.Drawing.Size(71, 14)
        Me.lblItemsCleaned.TabIndex = 7
        Me.lblItemsCleaned.Text = "Files Cleaned"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(63, 98)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(108, 14)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "Registry Keys Found"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(63, 72)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(117, 14)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "File/Folder Items Found"
        '
        'cmdAgain
        '
        Me.cmdAgain.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdAgain.Location = New System.Drawing.Point(457, 192)
        Me.cmdAgain.Name = "cmdAgain"
        Me.cmdAgain.Size = New System.Drawing.Size(102, 24)
        Me.cmdAgain.TabIndex = 10
        Me.cmdAgain.Text = "Start Again"
        Me.cmdAgain.UseVisualStyleBackColor = True
        '
        'pnlScanProgress
        '
        Me.pnlScanProgress.Controls.Add(Me.klblFilesWastedSpace)
        Me.pnlScanProgress.Controls.Add(Me.KryptonLabel14)
        Me.pnlScanProgress.Controls.Add(Me.klblFilesFound)
        Me.pnlScanProgress.Controls.Add(Me.KryptonLabel13)
        Me.pnlScanProgress.Controls.Add(Me.klblFilesScanned)
        Me.pnlScanProgress.Controls.Add(Me.KryptonLabel11)
        Me.pnlScanProgress.Controls.Add(Me.KryptonLabel9)
        Me.pnlScanProgress.Controls.Add(Me.KryptonLabel7)
        Me.pnlScanProgress.Controls.Add(Me.KryptonLabel)
        Me.pnlScanProgress.Controls.Add(Me.cmdAbort)
        Me.pnlScanProgress.Controls.Add(Me.lblScanStatus)
        Me.pnlScanProgress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlScanProgress.Location = New System.Drawing.Point(0, 0)
        Me.pnlScanProgress.Name = "pnlScanProgress"
        Me.pnlScanProgress.Size = New System.Drawing.Size(794, 262)
        Me.pnlScanProgress.TabIndex = 3
        '
        'klblFilesWastedSpace
        '
        Me.klblFilesWastedSpace.DirtyPaletteCounter = 53
        Me.klblFilesWastedSpace.Location = New System.Drawing.Point(268, 150)
        Me.klblFilesWastedSpace.Name = "klblFilesWastedSpace"
        Me.klblFilesWastedSpace.Palette = Me.KryptonPalette
        Me.klblFilesWastedSpace.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Custom
        Me.klblFilesWastedSpace.Size = New System.Drawing.Size(73, 19)
        Me.klblFilesWastedSpace.TabIndex = 0
        Me.klblFilesWastedSpace.Text = "Current Item"
        Me.klblFilesWastedSpace.Values.ExtraText = ""
        Me.klblFilesWastedSpace.Values.Image = Nothing
        Me.klblFilesWastedSpace.Values.Text = "Current Item"
        '
        'KryptonLabel14
        '
        Me.KryptonLabel14.DirtyPaletteCounter = 49
        Me.KryptonLabel14.Location = New System.Drawing.Point(117, 151)
        Me.KryptonLabel14.Name = "KryptonLabel14"
        Me.KryptonLabel14.Palette = Me.KryptonPalette
        Me.KryptonLabel14.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Custom
        Me.KryptonLabel14.Size = New System.Drawing.Size(97, 19)
        Me.KryptonLabel14.TabIndex = 1
        Me.KryptonLabel14.Text = "Wasted Space"
        Me.KryptonLabel14.Values.ExtraText = ""
        Me.KryptonLabel14.Values.Image = CType(resources.GetObject("KryptonLabel14.Values.Image"), System.Drawing.Image)
        Me.KryptonLabel14.Values.Text = "Wasted Space"
        '
        'klblFilesFound
        '
        Me.klblFilesFound.DirtyPaletteCounter = 48
        Me.klblFilesFound.Location = New System.Drawing.Point(268, 127)
        Me.klblFilesFound.Name = "klblFilesFound"
        Me.klblFilesFound.Palette = Me.KryptonPalette
        Me.klblFilesFound.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Custom
        Me.klblFilesFound.Size = New System.Drawing.Size(73, 19)
        Me.klblFilesFound.TabIndex = 2
        Me.klblFilesFound.Text = "Current Item"
        Me.klblFilesFound.Values.ExtraText = ""
        Me.klblFilesFound.Values.Image = Nothing
        Me.klblFilesFound.Values.Text = "Current Item"
        '
        'KryptonLabel13
        '
        Me.KryptonLabel13.DirtyPaletteCounter = 46
        Me.KryptonLabel13.Location = New System.Drawing.Point(117, 127)
        Me.KryptonLabel13.Name = "KryptonLabel13"
        Me.KryptonLabel13.Palette = Me.KryptonPalette
        Me.KryptonLabel13.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Custom
        Me.KryptonLabel13.Size = New System.Drawing.Size(89, 19)
        Me.KryptonLabel13.TabIndex = 3
        Me.KryptonLabel13.Text = "Items Found"
        Me.KryptonLabel13.Values.ExtraText = ""
        Me.KryptonLabel13.Values.Image = CType(resources.GetObject("KryptonLabel13.Values.Image"), System.Drawing.Image)
        Me.KryptonLabel13.Values.Text = "Items Found"
        '
        'klblFilesScanned
        '
        Me.klblFilesScanned.DirtyPaletteCounter = 46
        Me.klblFilesScanned.Location = New System.Drawing.Point(268, 103)
        Me.klblFilesScanned.Name = "klblFilesScanned"
        Me.klblFilesScanned.Palette = Me.KryptonPalette
        Me.klblFilesScanned.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Custom
        Me.klblFilesScanned.Size = New System.Drawing.Size(73, 19)
        Me.klblFilesScanned.TabIndex = 4
        Me.klblFilesScanned.Text = "Current Item"
        Me.klblFilesScanned.Values.ExtraText = ""
        Me.klblFilesScanned.Values.Image = Nothing
        Me.klblFilesScanned.Values.Text = "Current Item"
        '
        'KryptonLabel11
        '
        Me.KryptonLabel11.DirtyPaletteCounter = 44
        Me.KryptonLabel11.Location = New System.Drawing.Point(117, 103)
        Me.KryptonLabel11.Name = "KryptonLabel11"
        Me.KryptonLabel11.Palette = Me.KryptonPalette
        Me.KryptonLabel11.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Custom
        Me.KryptonLabel11.Size = New System.Drawing.Size(128, 19)
        Me.KryptonLabel11.TabIndex = 5
        Me.KryptonLabel11.Text = "Total Items Scanned"
        Me.KryptonLabel11.Values.ExtraText = ""
        Me.KryptonLabel11.Values.Image = CType(resources.GetObject("KryptonLabel11.Values.Image"), System.Drawing.Image)
        Me.KryptonLabel11.Values.Text = "Total Items Scanned"
        '
        'KryptonLabel9
        '
        Me.KryptonLabel9.DirtyPaletteCounter = 42
        Me.KryptonLabel9.Location = New System.Drawing.Point(12, 39)
        Me.KryptonLabel9.Name = "KryptonLabel9"
        Me.KryptonLabel9.Palette = Me.KryptonPalette
        Me.KryptonLabel9.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Custom
        Me.KryptonLabel9.Size = New System.Drawing.Size(73, 19)
        Me.KryptonLabel9.TabIndex = 6
        Me.KryptonLabel9.Text = "Current Item"
        Me.KryptonLabel9.Values.ExtraText = ""
        Me.KryptonLabel9.Values.Image = Nothing
        Me.KryptonLabel9.Values.Text = "Current Item"
        '
        'KryptonLabel7
        '
        Me.KryptonLabel7.DirtyPaletteCounter = 46
        Me.KryptonLabel7.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonLabel7.Location = New System.Drawing.Point(91, 70)
        Me.KryptonLabel7.Name = "KryptonLabel7"
        Me.KryptonLabel7.Palette = Me.KryptonPalette
        Me.KryptonLabel7.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Custom
        Me.KryptonLabel7.Size = New System.Drawing.Size(133, 27)
        Me.KryptonLabel7.TabIndex = 7
        Me.KryptonLabel7.Text = "File Categories"
        Me.KryptonLabel7.Values.ExtraText = ""
        Me.KryptonLabel7.Values.Image = Nothing
        Me.KryptonLabel7.Values.Text = "File Categories"
        '
        'KryptonLabel
        '
        Me.KryptonLabel.DirtyPaletteCounter = 40
        Me.KryptonLabel.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonLabel.Location = New System.Drawing.Point(6, 6)
        Me.KryptonLabel.Name = "KryptonLabel"
        Me.KryptonLabel.Palette = Me.KryptonPalette
        Me.KryptonLabel.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Custom
        Me.KryptonLabel.Size = New System.Drawing.Size(488, 27)
        Me.KryptonLabel.TabIndex = 8
        Me.KryptonLabel.Text = "Your computer is now being scanned for unwanted items."
        Me.KryptonLabel.Values.ExtraText = ""
        Me.KryptonLabel.Values.Image = Nothing
        Me.KryptonLabel.Values.Text = "Your computer is now being scanned for unwanted items."
        '
        'cmdAbort
        '
        Me.cmdAbort.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdAbort.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdAbort.Image = My.Resources.Resources.abortsmall
        Me.cmdAbort.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdAbort.Location = New System.Drawing.Point(724, 36)
        Me.cmdAbort.Name = "cmdAbort"
        Me.cmdAbort.Size = New System.Drawing.Size(65, 23)
        Me.cmdAbort.TabIndex = 9
        Me.cmdAbort.Text = "Abort"
        Me.cmdAbort.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdAbort.UseVisualStyleBackColor = True
        '
        'lblScanStatus
        '
        Me.lblScanStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblScanStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblScanStatus.Location = New System.Drawing.Point(91, 36)
        Me.lblScanStatus.Name = "lblScanStatus"
        Me.lblScanStatus.Size = New System.Drawing.Size(627, 23)
        Me.lblScanStatus.TabIndex = 10
        Me.lblScanStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmCleaner
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(794, 568)
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.KryptonBorderEdge1)
        Me.Controls.Add(Me.kbeMainBorder)
        Me.Controls.Add(Me.kpMain)
        Me.Controls.Add(Me.kpPies)
        Me.Controls.Add(Me.KryptonBorderEdge2)
        Me.Controls.Add(Me.kpNav)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "frmCleaner"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Clean My PC"
        Me.pnlIncludes.ResumeLayout(False)
        Me.pnlIncludes.PerformLayout()
        Me.pnlResults.ResumeLayout(False)
        Me.pnlResults.PerformLayout()
        Me.pnlCleanUp.ResumeLayout(False)
        Me.pnlCleanUp.PerformLayout()
        CType(Me.picDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMove, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCopy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.kpMain.ResumeLayout(False)
        CType(Me.picIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.kpNav.ResumeLayout(False)
        Me.kpPies.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnlFiles.ResumeLayout(False)
        Me.pnlFiles.PerformLayout()
        Me.pnlMain.ResumeLayout(False)
        Me.pnlFinal.ResumeLayout(False)
        Me.pnlFinal.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlScanProgress.ResumeLayout(False)
        Me.pnlScanProgress.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tcName As Aga.Controls.Tree.TreeColumn
    Friend WithEvents ncName As Aga.Controls.Tree.NodeControls.NodeTextBox
    Friend WithEvents ncSelected As Aga.Controls.Tree.NodeControls.NodeCheckBox
    Friend WithEvents niIcon As Aga.Controls.Tree.NodeControls.NodeIcon
    Friend WithEvents tcDupes As Aga.Controls.Tree.TreeColumn
    Friend WithEvents ncDupes As Aga.Controls.Tree.NodeControls.NodeTextBox
    Friend WithEvents tcFullName As Aga.Controls.Tree.TreeColumn
    Friend WithEvents ncPath As Aga.Controls.Tree.NodeControls.NodeTextBox
    Friend WithEvents tcDate As Aga.Controls.Tree.TreeColumn
    Friend WithEvents ncDate As Aga.Controls.Tree.NodeControls.NodeTextBox
    Friend WithEvents tcSize As Aga.Controls.Tree.TreeColumn
    Friend WithEvents ncSize As Aga.Controls.Tree.NodeControls.NodeTextBox
    Friend WithEvents tcDupeSize As Aga.Controls.Tree.TreeColumn
    Friend WithEvents ncDupeSize As Aga.Controls.Tree.NodeControls.NodeTextBox
    Friend WithEvents KryptonLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel4 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents picLogo As System.Windows.Forms.PictureBox
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents KryptonLabel5 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents PieChart As System.Drawing.PieChart.PieChartControl
    Friend WithEvents kbeMainBorder As ComponentFactory.Krypton.Toolkit.KryptonBorderEdge
    Friend WithEvents kpPies As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonBorderEdge1 As ComponentFactory.Krypton.Toolkit.KryptonBorderEdge
    Friend WithEvents pnlFiles As System.Windows.Forms.Panel
    Friend WithEvents PieWasted As System.Drawing.PieChart.PieChartControl
    Friend WithEvents klblWastedSpace As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents ScanPie As System.Drawing.PieChart.PieChartControl
    Friend WithEvents KryptonLabel6 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonBorderEdge2 As ComponentFactory.Krypton.Toolkit.KryptonBorderEdge
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents pnlFinal As System.Windows.Forms.Panel
    Friend WithEvents txtKeysCleaned As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents KryptonLabel3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents txtItemsCleaned As System.Windows.Forms.TextBox
    Friend WithEvents txtKeysFound As System.Windows.Forms.TextBox
    Friend WithEvents txtFilesFound As System.Windows.Forms.TextBox
    Friend WithEvents lblItemsCleaned As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmdAgain As System.Windows.Forms.Button
    Friend WithEvents pnlScanProgress As System.Windows.Forms.Panel
    Friend WithEvents KryptonLabel As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents cmdAbort As System.Windows.Forms.Button
    Friend WithEvents lblScanStatus As System.Windows.Forms.Label
    Friend WithEvents KryptonLabel7 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel9 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel14 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents klblFilesFound As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel13 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents klblFilesScanned As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel11 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents klblFilesWastedSpace As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents ilRegAreas As System.Windows.Forms.ImageList
    Friend WithEvents KryptonLabel16 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents tvCategories As System.Windows.Forms.TreeView
    Friend WithEvents KryptonLabel15 As ComponentFactory.Krypton.Toolkit.KryptonLabel

End Class
