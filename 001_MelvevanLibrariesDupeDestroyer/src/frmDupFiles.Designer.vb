<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDupFiles
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDupFiles))
        Me.tcName = New Aga.Controls.Tree.TreeColumn()
        Me.tcDupes = New Aga.Controls.Tree.TreeColumn()
        Me.tcFullName = New Aga.Controls.Tree.TreeColumn()
        Me.tcDate = New Aga.Controls.Tree.TreeColumn()
        Me.tcSize = New Aga.Controls.Tree.TreeColumn()
        Me.tcDupeSize = New Aga.Controls.Tree.TreeColumn()
        Me.il16 = New System.Windows.Forms.ImageList(Me.components)
        Me.tve = New Melvevan.Controls.ExpTree()
        Me.cmsPaths = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmnuAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuRemove = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblScanStatus = New System.Windows.Forms.Label()
        Me.txtNewPath = New System.Windows.Forms.TextBox()
        Me.cmdBrowse = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.chkKeepPaths = New System.Windows.Forms.CheckBox()
        Me.optCopy = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.optMove = New System.Windows.Forms.RadioButton()
        Me.Label = New System.Windows.Forms.Label()
        Me.optQuarantine = New System.Windows.Forms.RadioButton()
        Me.lblActionStatus = New System.Windows.Forms.Label()
        Me.pbClean = New System.Windows.Forms.ProgressBar()
        Me.cmdDown = New System.Windows.Forms.Button()
        Me.cmdUp = New System.Windows.Forms.Button()
        Me.lvInclusions = New System.Windows.Forms.ListView()
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.pnlIntro = New System.Windows.Forms.Panel()
        Me.klnkLicense = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.pnlIncludes = New System.Windows.Forms.Panel()
        Me.klblTip = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.cboMethod = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtFilters = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.KryptonLabel4 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.pnlResults = New System.Windows.Forms.Panel()
        Me.cmdView = New System.Windows.Forms.Button()
        Me.tvaDupes = New Aga.Controls.Tree.TreeViewAdv()
        Me.ncSelected = New Aga.Controls.Tree.NodeControls.NodeCheckBox()
        Me.niIcon = New Aga.Controls.Tree.NodeControls.NodeIcon()
        Me.ncName = New Aga.Controls.Tree.NodeControls.NodeTextBox()
        Me.ncDupes = New Aga.Controls.Tree.NodeControls.NodeTextBox()
        Me.ncPath = New Aga.Controls.Tree.NodeControls.NodeTextBox()
        Me.ncDate = New Aga.Controls.Tree.NodeControls.NodeTextBox()
        Me.ncSize = New Aga.Controls.Tree.NodeControls.NodeTextBox()
        Me.ncDupeSize = New Aga.Controls.Tree.NodeControls.NodeTextBox()
        Me.txtResults = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.chkShowAllFiles = New System.Windows.Forms.CheckBox()
        Me.cmdNone = New System.Windows.Forms.Button()
        Me.cmdDupes = New System.Windows.Forms.Button()
        Me.cmdUnique = New System.Windows.Forms.Button()
        Me.pnlMethod = New System.Windows.Forms.Panel()
        Me.lnkQPath = New System.Windows.Forms.LinkLabel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.pnlCopyMove = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox = New System.Windows.Forms.PictureBox()
        Me.pnlCleanUp = New System.Windows.Forms.Panel()
        Me.picDelete = New System.Windows.Forms.PictureBox()
        Me.picMove = New System.Windows.Forms.PictureBox()
        Me.picCopy = New System.Windows.Forms.PictureBox()
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonPalette = New ComponentFactory.Krypton.Toolkit.KryptonPalette(Me.components)
        Me.pnlFinal = New System.Windows.Forms.Panel()
        Me.txtFilesErrored = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtFilesSkipped = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.KryptonLabel3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.txtFilesCleaned = New System.Windows.Forms.TextBox()
        Me.txtUniques = New System.Windows.Forms.TextBox()
        Me.txtDuplicates = New System.Windows.Forms.TextBox()
        Me.lblCleanType = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmdAgain = New System.Windows.Forms.Button()
        Me.pnlScanProgress = New System.Windows.Forms.Panel()
        Me.PieChart = New System.Drawing.PieChart.PieChartControl()
        Me.KryptonLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblDupes = New System.Windows.Forms.Label()
        Me.lblUnique = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lblTotalFiles = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cmdAbort = New System.Windows.Forms.Button()
        Me.picScan = New System.Windows.Forms.PictureBox()
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.kbeMainBorder = New ComponentFactory.Krypton.Toolkit.KryptonBorderEdge()
        Me.kpMain = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.klblDescription = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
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
        Me.cmsPaths.SuspendLayout()
        Me.pnlIntro.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlIncludes.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlResults.SuspendLayout()
        Me.pnlMethod.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCopyMove.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCleanUp.SuspendLayout()
        CType(Me.picDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMove, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFinal.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlScanProgress.SuspendLayout()
        CType(Me.picScan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMain.SuspendLayout()
        CType(Me.kpMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.kpMain.SuspendLayout()
        CType(Me.picIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kpNav, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.kpNav.SuspendLayout()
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
        'il16
        '
        Me.il16.ImageStream = CType(resources.GetObject("il16.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.il16.TransparentColor = System.Drawing.Color.Transparent
        Me.il16.Images.SetKeyName(0, "")
        Me.il16.Images.SetKeyName(1, "")
        Me.il16.Images.SetKeyName(2, "")
        '
        'tve
        '
        Me.tve.AllowDrop = True
        Me.tve.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tve.ContextMenuStrip = Me.cmsPaths
        Me.tve.Cursor = System.Windows.Forms.Cursors.Default
        Me.tve.Location = New System.Drawing.Point(3, 6)
        Me.tve.Name = "tve"
        Me.tve.ShowRootLines = False
        Me.tve.Size = New System.Drawing.Size(245, 392)
        Me.tve.StartUpDirectory = Melvevan.Controls.ExpTree.StartDir.Desktop
        Me.tve.TabIndex = 8
        '
        'cmsPaths
        '
        Me.cmsPaths.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cmsPaths.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnuAdd, Me.cmnuRemove})
        Me.cmsPaths.Name = "cmsPaths"
        Me.cmsPaths.Size = New System.Drawing.Size(118, 48)
        '
        'cmnuAdd
        '
        Me.cmnuAdd.Name = "cmnuAdd"
        Me.cmnuAdd.Size = New System.Drawing.Size(117, 22)
        Me.cmnuAdd.Text = "&Add"
        '
        'cmnuRemove
        '
        Me.cmnuRemove.Name = "cmnuRemove"
        Me.cmnuRemove.Size = New System.Drawing.Size(117, 22)
        Me.cmnuRemove.Text = "Remove"
        '
        'lblScanStatus
        '
        Me.lblScanStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblScanStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblScanStatus.Location = New System.Drawing.Point(217, 131)
        Me.lblScanStatus.Name = "lblScanStatus"
        Me.lblScanStatus.Size = New System.Drawing.Size(460, 23)
        Me.lblScanStatus.TabIndex = 9
        Me.lblScanStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNewPath
        '
        Me.txtNewPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNewPath.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNewPath.Location = New System.Drawing.Point(25, 73)
        Me.txtNewPath.Name = "txtNewPath"
        Me.txtNewPath.Size = New System.Drawing.Size(499, 20)
        Me.txtNewPath.TabIndex = 1
        '
        'cmdBrowse
        '
        Me.cmdBrowse.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdBrowse.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdBrowse.Location = New System.Drawing.Point(530, 72)
        Me.cmdBrowse.Name = "cmdBrowse"
        Me.cmdBrowse.Size = New System.Drawing.Size(33, 21)
        Me.cmdBrowse.TabIndex = 3
        Me.cmdBrowse.Text = "..."
        Me.cmdBrowse.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World)
        Me.Label7.Location = New System.Drawing.Point(0, 57)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(123, 13)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Copy/Move Location"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(91, 230)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(420, 35)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Copies the duplicate files found in the scan to a new location. You can choose the location using the 'New Location' options below."
        '
        'Label6
        '
        Me.Label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.Location = New System.Drawing.Point(22, 19)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(541, 38)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = resources.GetString("Label6.Text")
        '
        'chkKeepPaths
        '
        Me.chkKeepPaths.AutoSize = True
        Me.chkKeepPaths.Checked = True
        Me.chkKeepPaths.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkKeepPaths.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkKeepPaths.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World)
        Me.chkKeepPaths.Location = New System.Drawing.Point(3, -1)
        Me.chkKeepPaths.Name = "chkKeepPaths"
        Me.chkKeepPaths.Size = New System.Drawing.Size(154, 17)
        Me.chkKeepPaths.TabIndex = 0
        Me.chkKeepPaths.Text = "Preserve Folder Names"
        Me.chkKeepPaths.UseVisualStyleBackColor = True
        '
        'optCopy
        '
        Me.optCopy.AutoSize = True
        Me.optCopy.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.optCopy.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCopy.Location = New System.Drawing.Point(27, 210)
        Me.optCopy.Name = "optCopy"
        Me.optCopy.Size = New System.Drawing.Size(136, 17)
        Me.optCopy.TabIndex = 6
        Me.optCopy.Text = "Copy the Duplicates"
        Me.optCopy.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(86, 163)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(425, 35)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Moves the duplicate files found in the scan to a new location. You can choose the location using the 'New Location' options below."
        '
        'optMove
        '
        Me.optMove.AutoSize = True
        Me.optMove.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.optMove.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optMove.Location = New System.Drawing.Point(26, 143)
        Me.optMove.Name = "optMove"
        Me.optMove.Size = New System.Drawing.Size(139, 17)
        Me.optMove.TabIndex = 4
        Me.optMove.Text = "Move the Duplicates"
        Me.optMove.UseVisualStyleBackColor = True
        '
        'Label
        '
        Me.Label.Location = New System.Drawing.Point(87, 46)
        Me.Label.Name = "Label"
        Me.Label.Size = New System.Drawing.Size(424, 45)
        Me.Label.TabIndex = 2
        Me.Label.Text = resources.GetString("Label.Text")
        '
        'optQuarantine
        '
        Me.optQuarantine.AutoSize = True
        Me.optQuarantine.Checked = True
        Me.optQuarantine.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.optQuarantine.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optQuarantine.Location = New System.Drawing.Point(27, 26)
        Me.optQuarantine.Name = "optQuarantine"
        Me.optQuarantine.Size = New System.Drawing.Size(171, 17)
        Me.optQuarantine.TabIndex = 1
        Me.optQuarantine.TabStop = True
        Me.optQuarantine.Text = "Quarantine the Duplicates"
        Me.optQuarantine.UseVisualStyleBackColor = True
        '
        'lblActionStatus
        '
        Me.lblActionStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblActionStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblActionStatus.Location = New System.Drawing.Point(126, 174)
        Me.lblActionStatus.Name = "lblActionStatus"
        Me.lblActionStatus.Size = New System.Drawing.Size(551, 23)
        Me.lblActionStatus.TabIndex = 0
        Me.lblActionStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pbClean
        '
        Me.pbClean.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbClean.BackColor = System.Drawing.Color.Gainsboro
        Me.pbClean.ForeColor = System.Drawing.Color.Green
        Me.pbClean.Location = New System.Drawing.Point(126, 200)
        Me.pbClean.Name = "pbClean"
        Me.pbClean.Size = New System.Drawing.Size(551, 31)
        Me.pbClean.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.pbClean.TabIndex = 1
        Me.pbClean.Value = 40
        '
        'cmdDown
        '
        Me.cmdDown.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDown.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdDown.Location = New System.Drawing.Point(706, 209)
        Me.cmdDown.Name = "cmdDown"
        Me.cmdDown.Size = New System.Drawing.Size(82, 22)
        Me.cmdDown.TabIndex = 6
        Me.cmdDown.Text = "Down"
        Me.cmdDown.UseVisualStyleBackColor = True
        '
        'cmdUp
        '
        Me.cmdUp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdUp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdUp.Location = New System.Drawing.Point(618, 209)
        Me.cmdUp.Name = "cmdUp"
        Me.cmdUp.Size = New System.Drawing.Size(82, 22)
        Me.cmdUp.TabIndex = 7
        Me.cmdUp.Text = "Up"
        Me.cmdUp.UseVisualStyleBackColor = True
        '
        'lvInclusions
        '
        Me.lvInclusions.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvInclusions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvInclusions.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader8, Me.ColumnHeader9})
        Me.lvInclusions.ContextMenuStrip = Me.cmsPaths
        Me.lvInclusions.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvInclusions.Location = New System.Drawing.Point(254, 6)
        Me.lvInclusions.Name = "lvInclusions"
        Me.lvInclusions.Size = New System.Drawing.Size(534, 199)
        Me.lvInclusions.TabIndex = 9
        Me.lvInclusions.UseCompatibleStateImageBehavior = False
        Me.lvInclusions.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Folder"
        Me.ColumnHeader8.Width = 142
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Location"
        Me.ColumnHeader9.Width = 252
        '
        'lblVersion
        '
        Me.lblVersion.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.Location = New System.Drawing.Point(298, 291)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(480, 22)
        Me.lblVersion.TabIndex = 1
        Me.lblVersion.Text = "Version XXXXX"
        Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlIntro
        '
        Me.pnlIntro.Controls.Add(Me.klnkLicense)
        Me.pnlIntro.Controls.Add(Me.lblVersion)
        Me.pnlIntro.Controls.Add(Me.PictureBox3)
        Me.pnlIntro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlIntro.Location = New System.Drawing.Point(0, 0)
        Me.pnlIntro.Name = "pnlIntro"
        Me.pnlIntro.Size = New System.Drawing.Size(792, 444)
        Me.pnlIntro.TabIndex = 1
        '
        'klnkLicense
        '
        Me.klnkLicense.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.klnkLicense.Location = New System.Drawing.Point(553, 333)
        Me.klnkLicense.Name = "klnkLicense"
        Me.klnkLicense.Size = New System.Drawing.Size(225, 20)
        Me.klnkLicense.TabIndex = 0
        Me.klnkLicense.Values.Text = "Click here to show the Licensing Screen"
        '
        'PictureBox3
        '
        Me.PictureBox3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox3.Image = My.Resources.Resources.Logo_DD
        Me.PictureBox3.Location = New System.Drawing.Point(3, 6)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(785, 432)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox3.TabIndex = 0
        Me.PictureBox3.TabStop = False
        '
        'pnlIncludes
        '
        Me.pnlIncludes.Controls.Add(Me.tve)
        Me.pnlIncludes.Controls.Add(Me.klblTip)
        Me.pnlIncludes.Controls.Add(Me.Label14)
        Me.pnlIncludes.Controls.Add(Me.PictureBox6)
        Me.pnlIncludes.Controls.Add(Me.cboMethod)
        Me.pnlIncludes.Controls.Add(Me.Label1)
        Me.pnlIncludes.Controls.Add(Me.txtFilters)
        Me.pnlIncludes.Controls.Add(Me.Label2)
        Me.pnlIncludes.Controls.Add(Me.cmdDown)
        Me.pnlIncludes.Controls.Add(Me.cmdUp)
        Me.pnlIncludes.Controls.Add(Me.lvInclusions)
        Me.pnlIncludes.Controls.Add(Me.KryptonLabel4)
        Me.pnlIncludes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlIncludes.Location = New System.Drawing.Point(0, 0)
        Me.pnlIncludes.Name = "pnlIncludes"
        Me.pnlIncludes.Size = New System.Drawing.Size(792, 444)
        Me.pnlIncludes.TabIndex = 2
        '
        'klblTip
        '
        Me.klblTip.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.klblTip.AutoSize = False
        Me.klblTip.LabelStyle = CType(7, ComponentFactory.Krypton.Toolkit.LabelStyle)
        Me.klblTip.Location = New System.Drawing.Point(3, 395)
        Me.klblTip.Name = "klblTip"
        Me.klblTip.Size = New System.Drawing.Size(242, 46)
        Me.klblTip.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.klblTip.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.klblTip.TabIndex = 196
        Me.klblTip.Values.Image = CType(resources.GetObject("klblTip.Values.Image"), System.Drawing.Image)
        Me.klblTip.Values.Text = "Right click to add or remove a Folder"
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(311, 272)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(310, 14)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "Choose how you want the scan to find and identify duplicates."
        '
        'PictureBox6
        '
        Me.PictureBox6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox6.Image = My.Resources.Resources.method
        Me.PictureBox6.Location = New System.Drawing.Point(257, 253)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox6.TabIndex = 194
        Me.PictureBox6.TabStop = False
        '
        'cboMethod
        '
        Me.cboMethod.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cboMethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMethod.Items.AddRange(New Object() {"Filename                      (Fast, finds all files with matching names)", "Content                        (Finds files with duplicate content, file names can differ)", "Images                          (Attempts to find images with duplicate Bitmap content)", "Filename & Size          (Fast, filenames and size must match)", "Filename & Content  (Finds files with duplicate content AND duplicate names)"})
        Me.cboMethod.Location = New System.Drawing.Point(257, 382)
        Me.cboMethod.Name = "cboMethod"
        Me.cboMethod.Size = New System.Drawing.Size(408, 22)
        Me.cboMethod.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(254, 307)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(194, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Enter file filtering conditions"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFilters
        '
        Me.txtFilters.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtFilters.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFilters.Location = New System.Drawing.Point(257, 328)
        Me.txtFilters.Name = "txtFilters"
        Me.txtFilters.Size = New System.Drawing.Size(408, 20)
        Me.txtFilters.TabIndex = 4
        Me.txtFilters.Text = "*.*"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(254, 363)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(187, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Choose comparison method"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'KryptonLabel4
        '
        Me.KryptonLabel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.KryptonLabel4.AutoSize = False
        Me.KryptonLabel4.LabelStyle = CType(7, ComponentFactory.Krypton.Toolkit.LabelStyle)
        Me.KryptonLabel4.Location = New System.Drawing.Point(254, 204)
        Me.KryptonLabel4.Name = "KryptonLabel4"
        Me.KryptonLabel4.Size = New System.Drawing.Size(277, 37)
        Me.KryptonLabel4.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.KryptonLabel4.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.KryptonLabel4.TabIndex = 197
        Me.KryptonLabel4.Values.Image = CType(resources.GetObject("KryptonLabel4.Values.Image"), System.Drawing.Image)
        Me.KryptonLabel4.Values.Text = "The first location in the list are the Originals"
        '
        'pnlResults
        '
        Me.pnlResults.Controls.Add(Me.cmdView)
        Me.pnlResults.Controls.Add(Me.tvaDupes)
        Me.pnlResults.Controls.Add(Me.txtResults)
        Me.pnlResults.Controls.Add(Me.Label15)
        Me.pnlResults.Controls.Add(Me.chkShowAllFiles)
        Me.pnlResults.Controls.Add(Me.cmdNone)
        Me.pnlResults.Controls.Add(Me.cmdDupes)
        Me.pnlResults.Controls.Add(Me.cmdUnique)
        Me.pnlResults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlResults.Location = New System.Drawing.Point(0, 0)
        Me.pnlResults.Name = "pnlResults"
        Me.pnlResults.Size = New System.Drawing.Size(792, 444)
        Me.pnlResults.TabIndex = 3
        '
        'cmdView
        '
        Me.cmdView.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdView.Image = My.Resources.Resources.browse
        Me.cmdView.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdView.Location = New System.Drawing.Point(400, 5)
        Me.cmdView.Name = "cmdView"
        Me.cmdView.Size = New System.Drawing.Size(126, 23)
        Me.cmdView.TabIndex = 7
        Me.cmdView.Text = "View File"
        Me.cmdView.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdView.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdView.UseVisualStyleBackColor = True
        '
        'tvaDupes
        '
        Me.tvaDupes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tvaDupes.BackColor = System.Drawing.SystemColors.Window
        Me.tvaDupes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tvaDupes.Columns.Add(Me.tcName)
        Me.tvaDupes.Columns.Add(Me.tcDupes)
        Me.tvaDupes.Columns.Add(Me.tcFullName)
        Me.tvaDupes.Columns.Add(Me.tcDate)
        Me.tvaDupes.Columns.Add(Me.tcSize)
        Me.tvaDupes.Columns.Add(Me.tcDupeSize)
        Me.tvaDupes.Cursor = System.Windows.Forms.Cursors.Default
        Me.tvaDupes.DefaultToolTipProvider = Nothing
        Me.tvaDupes.DragDropMarkColor = System.Drawing.Color.Black
        Me.tvaDupes.LineColor = System.Drawing.SystemColors.ControlDark
        Me.tvaDupes.LoadOnDemand = True
        Me.tvaDupes.Location = New System.Drawing.Point(4, 34)
        Me.tvaDupes.Model = Nothing
        Me.tvaDupes.Name = "tvaDupes"
        Me.tvaDupes.NodeControls.Add(Me.ncSelected)
        Me.tvaDupes.NodeControls.Add(Me.niIcon)
        Me.tvaDupes.NodeControls.Add(Me.ncName)
        Me.tvaDupes.NodeControls.Add(Me.ncDupes)
        Me.tvaDupes.NodeControls.Add(Me.ncPath)
        Me.tvaDupes.NodeControls.Add(Me.ncDate)
        Me.tvaDupes.NodeControls.Add(Me.ncSize)
        Me.tvaDupes.NodeControls.Add(Me.ncDupeSize)
        Me.tvaDupes.SelectedNode = Nothing
        Me.tvaDupes.Size = New System.Drawing.Size(783, 376)
        Me.tvaDupes.TabIndex = 0
        Me.tvaDupes.UseColumns = True
        '
        'ncSelected
        '
        Me.ncSelected.DataPropertyName = "Selected"
        Me.ncSelected.LeftMargin = 0
        Me.ncSelected.ParentColumn = Me.tcName
        '
        'niIcon
        '
        Me.niIcon.DataPropertyName = "Icon"
        Me.niIcon.LeftMargin = 1
        Me.niIcon.ParentColumn = Me.tcName
        Me.niIcon.ScaleMode = Aga.Controls.Tree.ImageScaleMode.Clip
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
        'txtResults
        '
        Me.txtResults.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtResults.BackColor = System.Drawing.Color.White
        Me.txtResults.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtResults.Location = New System.Drawing.Point(52, 417)
        Me.txtResults.Name = "txtResults"
        Me.txtResults.ReadOnly = True
        Me.txtResults.Size = New System.Drawing.Size(735, 20)
        Me.txtResults.TabIndex = 1
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(3, 420)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(43, 14)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "Results"
        '
        'chkShowAllFiles
        '
        Me.chkShowAllFiles.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkShowAllFiles.AutoSize = True
        Me.chkShowAllFiles.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkShowAllFiles.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkShowAllFiles.Location = New System.Drawing.Point(695, 7)
        Me.chkShowAllFiles.Name = "chkShowAllFiles"
        Me.chkShowAllFiles.Size = New System.Drawing.Size(92, 18)
        Me.chkShowAllFiles.TabIndex = 3
        Me.chkShowAllFiles.Text = "Show All Files"
        Me.chkShowAllFiles.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.chkShowAllFiles.UseVisualStyleBackColor = True
        '
        'cmdNone
        '
        Me.cmdNone.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdNone.Image = My.Resources.Resources.unlinked
        Me.cmdNone.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdNone.Location = New System.Drawing.Point(268, 5)
        Me.cmdNone.Name = "cmdNone"
        Me.cmdNone.Size = New System.Drawing.Size(126, 23)
        Me.cmdNone.TabIndex = 4
        Me.cmdNone.Text = "Select None"
        Me.cmdNone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdNone.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdNone.UseVisualStyleBackColor = True
        '
        'cmdDupes
        '
        Me.cmdDupes.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdDupes.Image = My.Resources.Resources.CLSID
        Me.cmdDupes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdDupes.Location = New System.Drawing.Point(136, 5)
        Me.cmdDupes.Name = "cmdDupes"
        Me.cmdDupes.Size = New System.Drawing.Size(126, 23)
        Me.cmdDupes.TabIndex = 5
        Me.cmdDupes.Text = "Select Duplicates"
        Me.cmdDupes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdDupes.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdDupes.UseVisualStyleBackColor = True
        '
        'cmdUnique
        '
        Me.cmdUnique.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdUnique.Image = My.Resources.Resources.com
        Me.cmdUnique.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdUnique.Location = New System.Drawing.Point(4, 5)
        Me.cmdUnique.Name = "cmdUnique"
        Me.cmdUnique.Size = New System.Drawing.Size(126, 23)
        Me.cmdUnique.TabIndex = 6
        Me.cmdUnique.Text = "Select Unique"
        Me.cmdUnique.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdUnique.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdUnique.UseVisualStyleBackColor = True
        '
        'pnlMethod
        '
        Me.pnlMethod.Controls.Add(Me.lnkQPath)
        Me.pnlMethod.Controls.Add(Me.Label12)
        Me.pnlMethod.Controls.Add(Me.Label4)
        Me.pnlMethod.Controls.Add(Me.PictureBox4)
        Me.pnlMethod.Controls.Add(Me.pnlCopyMove)
        Me.pnlMethod.Controls.Add(Me.optQuarantine)
        Me.pnlMethod.Controls.Add(Me.Label)
        Me.pnlMethod.Controls.Add(Me.Label5)
        Me.pnlMethod.Controls.Add(Me.optMove)
        Me.pnlMethod.Controls.Add(Me.PictureBox2)
        Me.pnlMethod.Controls.Add(Me.Label3)
        Me.pnlMethod.Controls.Add(Me.PictureBox1)
        Me.pnlMethod.Controls.Add(Me.optCopy)
        Me.pnlMethod.Controls.Add(Me.PictureBox)
        Me.pnlMethod.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMethod.Location = New System.Drawing.Point(0, 0)
        Me.pnlMethod.Name = "pnlMethod"
        Me.pnlMethod.Size = New System.Drawing.Size(792, 444)
        Me.pnlMethod.TabIndex = 4
        '
        'lnkQPath
        '
        Me.lnkQPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkQPath.AutoEllipsis = True
        Me.lnkQPath.Location = New System.Drawing.Point(94, 112)
        Me.lnkQPath.Name = "lnkQPath"
        Me.lnkQPath.Size = New System.Drawing.Size(437, 16)
        Me.lnkQPath.TabIndex = 15
        Me.lnkQPath.TabStop = True
        Me.lnkQPath.Text = "LinkLabel1"
        '
        'Label12
        '
        Me.Label12.AutoEllipsis = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(86, 94)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(120, 18)
        Me.Label12.TabIndex = 14
        Me.Label12.Text = "Quarantine Path"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(566, 46)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(212, 100)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = resources.GetString("Label4.Text")
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(528, 46)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 11
        Me.PictureBox4.TabStop = False
        '
        'pnlCopyMove
        '
        Me.pnlCopyMove.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlCopyMove.Controls.Add(Me.chkKeepPaths)
        Me.pnlCopyMove.Controls.Add(Me.txtNewPath)
        Me.pnlCopyMove.Controls.Add(Me.Label6)
        Me.pnlCopyMove.Controls.Add(Me.cmdBrowse)
        Me.pnlCopyMove.Controls.Add(Me.Label7)
        Me.pnlCopyMove.Enabled = False
        Me.pnlCopyMove.Location = New System.Drawing.Point(49, 274)
        Me.pnlCopyMove.Name = "pnlCopyMove"
        Me.pnlCopyMove.Size = New System.Drawing.Size(577, 124)
        Me.pnlCopyMove.TabIndex = 0
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.copyfolder
        Me.PictureBox2.Location = New System.Drawing.Point(49, 233)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 10
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.movefolder
        Me.PictureBox1.Location = New System.Drawing.Point(48, 163)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        '
        'PictureBox
        '
        Me.PictureBox.Image = CType(resources.GetObject("PictureBox.Image"), System.Drawing.Image)
        Me.PictureBox.Location = New System.Drawing.Point(49, 46)
        Me.PictureBox.Name = "PictureBox"
        Me.PictureBox.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox.TabIndex = 8
        Me.PictureBox.TabStop = False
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
        Me.pnlCleanUp.Size = New System.Drawing.Size(792, 444)
        Me.pnlCleanUp.TabIndex = 5
        '
        'picDelete
        '
        Me.picDelete.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picDelete.Image = My.Resources.Resources.FILEDELR_16
        Me.picDelete.Location = New System.Drawing.Point(126, 111)
        Me.picDelete.Name = "picDelete"
        Me.picDelete.Size = New System.Drawing.Size(551, 60)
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
        Me.picMove.Location = New System.Drawing.Point(126, 111)
        Me.picMove.Name = "picMove"
        Me.picMove.Size = New System.Drawing.Size(551, 60)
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
        Me.picCopy.Location = New System.Drawing.Point(126, 111)
        Me.picCopy.Name = "picCopy"
        Me.picCopy.Size = New System.Drawing.Size(551, 60)
        Me.picCopy.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picCopy.TabIndex = 9
        Me.picCopy.TabStop = False
        Me.picCopy.Visible = False
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.LabelStyle = CType(1, ComponentFactory.Krypton.Toolkit.LabelStyle)
        Me.KryptonLabel1.Location = New System.Drawing.Point(126, 78)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Palette = Me.KryptonPalette
        Me.KryptonLabel1.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Custom
        Me.KryptonLabel1.Size = New System.Drawing.Size(498, 29)
        Me.KryptonLabel1.TabIndex = 2
        Me.KryptonLabel1.Values.Text = "The program is now carring out your requested actions."
        '
        'KryptonPalette
        '
        Me.KryptonPalette.BasePaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        '
        'pnlFinal
        '
        Me.pnlFinal.Controls.Add(Me.txtFilesErrored)
        Me.pnlFinal.Controls.Add(Me.Label10)
        Me.pnlFinal.Controls.Add(Me.txtFilesSkipped)
        Me.pnlFinal.Controls.Add(Me.Label8)
        Me.pnlFinal.Controls.Add(Me.KryptonLabel3)
        Me.pnlFinal.Controls.Add(Me.KryptonLabel2)
        Me.pnlFinal.Controls.Add(Me.PictureBox5)
        Me.pnlFinal.Controls.Add(Me.txtFilesCleaned)
        Me.pnlFinal.Controls.Add(Me.txtUniques)
        Me.pnlFinal.Controls.Add(Me.txtDuplicates)
        Me.pnlFinal.Controls.Add(Me.lblCleanType)
        Me.pnlFinal.Controls.Add(Me.Label11)
        Me.pnlFinal.Controls.Add(Me.Label9)
        Me.pnlFinal.Controls.Add(Me.cmdAgain)
        Me.pnlFinal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFinal.Location = New System.Drawing.Point(0, 0)
        Me.pnlFinal.Name = "pnlFinal"
        Me.pnlFinal.Size = New System.Drawing.Size(792, 444)
        Me.pnlFinal.TabIndex = 6
        '
        'txtFilesErrored
        '
        Me.txtFilesErrored.BackColor = System.Drawing.Color.White
        Me.txtFilesErrored.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFilesErrored.Location = New System.Drawing.Point(499, 251)
        Me.txtFilesErrored.Name = "txtFilesErrored"
        Me.txtFilesErrored.ReadOnly = True
        Me.txtFilesErrored.Size = New System.Drawing.Size(127, 20)
        Me.txtFilesErrored.TabIndex = 15
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(423, 253)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(68, 14)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "Files Errored"
        '
        'txtFilesSkipped
        '
        Me.txtFilesSkipped.BackColor = System.Drawing.Color.White
        Me.txtFilesSkipped.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFilesSkipped.Location = New System.Drawing.Point(280, 251)
        Me.txtFilesSkipped.Name = "txtFilesSkipped"
        Me.txtFilesSkipped.ReadOnly = True
        Me.txtFilesSkipped.Size = New System.Drawing.Size(127, 20)
        Me.txtFilesSkipped.TabIndex = 13
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(158, 253)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(70, 14)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Files Skipped"
        '
        'KryptonLabel3
        '
        Me.KryptonLabel3.Location = New System.Drawing.Point(164, 127)
        Me.KryptonLabel3.Name = "KryptonLabel3"
        Me.KryptonLabel3.Palette = Me.KryptonPalette
        Me.KryptonLabel3.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Custom
        Me.KryptonLabel3.Size = New System.Drawing.Size(488, 20)
        Me.KryptonLabel3.TabIndex = 0
        Me.KryptonLabel3.Values.Text = "After reviewing the results below, you may either exit the program or start another Scan"
        '
        'KryptonLabel2
        '
        Me.KryptonLabel2.LabelStyle = CType(1, ComponentFactory.Krypton.Toolkit.LabelStyle)
        Me.KryptonLabel2.Location = New System.Drawing.Point(161, 102)
        Me.KryptonLabel2.Name = "KryptonLabel2"
        Me.KryptonLabel2.Palette = Me.KryptonPalette
        Me.KryptonLabel2.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Custom
        Me.KryptonLabel2.Size = New System.Drawing.Size(370, 29)
        Me.KryptonLabel2.TabIndex = 1
        Me.KryptonLabel2.Values.Text = "Your Scan and Clean has now completed."
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = My.Resources.Resources.checkdone
        Me.PictureBox5.Location = New System.Drawing.Point(104, 94)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox5.TabIndex = 12
        Me.PictureBox5.TabStop = False
        '
        'txtFilesCleaned
        '
        Me.txtFilesCleaned.BackColor = System.Drawing.Color.White
        Me.txtFilesCleaned.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFilesCleaned.Location = New System.Drawing.Point(280, 225)
        Me.txtFilesCleaned.Name = "txtFilesCleaned"
        Me.txtFilesCleaned.ReadOnly = True
        Me.txtFilesCleaned.Size = New System.Drawing.Size(346, 20)
        Me.txtFilesCleaned.TabIndex = 2
        '
        'txtUniques
        '
        Me.txtUniques.BackColor = System.Drawing.Color.White
        Me.txtUniques.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUniques.Location = New System.Drawing.Point(280, 199)
        Me.txtUniques.Name = "txtUniques"
        Me.txtUniques.ReadOnly = True
        Me.txtUniques.Size = New System.Drawing.Size(346, 20)
        Me.txtUniques.TabIndex = 3
        '
        'txtDuplicates
        '
        Me.txtDuplicates.BackColor = System.Drawing.Color.White
        Me.txtDuplicates.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDuplicates.Location = New System.Drawing.Point(280, 173)
        Me.txtDuplicates.Name = "txtDuplicates"
        Me.txtDuplicates.ReadOnly = True
        Me.txtDuplicates.Size = New System.Drawing.Size(346, 20)
        Me.txtDuplicates.TabIndex = 4
        '
        'lblCleanType
        '
        Me.lblCleanType.AutoSize = True
        Me.lblCleanType.Location = New System.Drawing.Point(158, 227)
        Me.lblCleanType.Name = "lblCleanType"
        Me.lblCleanType.Size = New System.Drawing.Size(71, 14)
        Me.lblCleanType.TabIndex = 5
        Me.lblCleanType.Text = "Files Cleaned"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(158, 201)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(98, 14)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "Unique Files Found"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(158, 175)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(90, 14)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "Duplicates Found"
        '
        'cmdAgain
        '
        Me.cmdAgain.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdAgain.Location = New System.Drawing.Point(521, 285)
        Me.cmdAgain.Name = "cmdAgain"
        Me.cmdAgain.Size = New System.Drawing.Size(102, 24)
        Me.cmdAgain.TabIndex = 8
        Me.cmdAgain.Text = "Start Again"
        Me.cmdAgain.UseVisualStyleBackColor = True
        '
        'pnlScanProgress
        '
        Me.pnlScanProgress.Controls.Add(Me.PieChart)
        Me.pnlScanProgress.Controls.Add(Me.KryptonLabel)
        Me.pnlScanProgress.Controls.Add(Me.lblDupes)
        Me.pnlScanProgress.Controls.Add(Me.lblUnique)
        Me.pnlScanProgress.Controls.Add(Me.Label18)
        Me.pnlScanProgress.Controls.Add(Me.Label17)
        Me.pnlScanProgress.Controls.Add(Me.lblTotalFiles)
        Me.pnlScanProgress.Controls.Add(Me.Label16)
        Me.pnlScanProgress.Controls.Add(Me.cmdAbort)
        Me.pnlScanProgress.Controls.Add(Me.picScan)
        Me.pnlScanProgress.Controls.Add(Me.lblScanStatus)
        Me.pnlScanProgress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlScanProgress.Location = New System.Drawing.Point(0, 0)
        Me.pnlScanProgress.Name = "pnlScanProgress"
        Me.pnlScanProgress.Size = New System.Drawing.Size(792, 444)
        Me.pnlScanProgress.TabIndex = 7
        '
        'PieChart
        '
        Me.PieChart.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PieChart.BackColor = System.Drawing.Color.Transparent
        Me.PieChart.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PieChart.Location = New System.Drawing.Point(363, 159)
        Me.PieChart.Name = "PieChart"
        Me.PieChart.Size = New System.Drawing.Size(314, 149)
        Me.PieChart.TabIndex = 0
        Me.PieChart.ToolTips = Nothing
        '
        'KryptonLabel
        '
        Me.KryptonLabel.LabelStyle = CType(1, ComponentFactory.Krypton.Toolkit.LabelStyle)
        Me.KryptonLabel.Location = New System.Drawing.Point(126, 101)
        Me.KryptonLabel.Name = "KryptonLabel"
        Me.KryptonLabel.Palette = Me.KryptonPalette
        Me.KryptonLabel.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Custom
        Me.KryptonLabel.Size = New System.Drawing.Size(500, 29)
        Me.KryptonLabel.TabIndex = 1
        Me.KryptonLabel.Values.Text = "Your computer is now being scanned for Duplicate files."
        '
        'lblDupes
        '
        Me.lblDupes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDupes.Location = New System.Drawing.Point(277, 186)
        Me.lblDupes.Name = "lblDupes"
        Me.lblDupes.Size = New System.Drawing.Size(78, 23)
        Me.lblDupes.TabIndex = 2
        Me.lblDupes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUnique
        '
        Me.lblUnique.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblUnique.Location = New System.Drawing.Point(277, 159)
        Me.lblUnique.Name = "lblUnique"
        Me.lblUnique.Size = New System.Drawing.Size(78, 23)
        Me.lblUnique.TabIndex = 3
        Me.lblUnique.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(216, 164)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(40, 14)
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "Unique"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(216, 191)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(57, 14)
        Me.Label17.TabIndex = 5
        Me.Label17.Text = "Duplicates"
        '
        'lblTotalFiles
        '
        Me.lblTotalFiles.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotalFiles.Location = New System.Drawing.Point(277, 213)
        Me.lblTotalFiles.Name = "lblTotalFiles"
        Me.lblTotalFiles.Size = New System.Drawing.Size(78, 23)
        Me.lblTotalFiles.TabIndex = 6
        Me.lblTotalFiles.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(216, 217)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(54, 14)
        Me.Label16.TabIndex = 7
        Me.Label16.Text = "Total Files"
        '
        'cmdAbort
        '
        Me.cmdAbort.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdAbort.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdAbort.Image = My.Resources.Resources.abortsmall
        Me.cmdAbort.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdAbort.Location = New System.Drawing.Point(277, 285)
        Me.cmdAbort.Name = "cmdAbort"
        Me.cmdAbort.Size = New System.Drawing.Size(78, 23)
        Me.cmdAbort.TabIndex = 8
        Me.cmdAbort.Text = "Abort"
        Me.cmdAbort.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdAbort.UseVisualStyleBackColor = True
        '
        'picScan
        '
        Me.picScan.Image = My.Resources.Resources.SEARCH_00
        Me.picScan.Location = New System.Drawing.Point(126, 131)
        Me.picScan.Name = "picScan"
        Me.picScan.Size = New System.Drawing.Size(80, 50)
        Me.picScan.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picScan.TabIndex = 0
        Me.picScan.TabStop = False
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.kbeMainBorder)
        Me.pnlMain.Controls.Add(Me.pnlResults)
        Me.pnlMain.Controls.Add(Me.pnlMethod)
        Me.pnlMain.Controls.Add(Me.pnlCleanUp)
        Me.pnlMain.Controls.Add(Me.pnlFinal)
        Me.pnlMain.Controls.Add(Me.pnlScanProgress)
        Me.pnlMain.Controls.Add(Me.pnlIntro)
        Me.pnlMain.Controls.Add(Me.pnlIncludes)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(0, 67)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(792, 444)
        Me.pnlMain.TabIndex = 1
        '
        'kbeMainBorder
        '
        Me.kbeMainBorder.Dock = System.Windows.Forms.DockStyle.Top
        Me.kbeMainBorder.Location = New System.Drawing.Point(0, 0)
        Me.kbeMainBorder.Name = "kbeMainBorder"
        Me.kbeMainBorder.Palette = Me.KryptonPalette
        Me.kbeMainBorder.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Custom
        Me.kbeMainBorder.Size = New System.Drawing.Size(792, 1)
        '
        'kpMain
        '
        Me.kpMain.Controls.Add(Me.klblDescription)
        Me.kpMain.Controls.Add(Me.klblHeader)
        Me.kpMain.Controls.Add(Me.picIcon)
        Me.kpMain.Controls.Add(Me.picLogo)
        Me.kpMain.Dock = System.Windows.Forms.DockStyle.Top
        Me.kpMain.Location = New System.Drawing.Point(0, 0)
        Me.kpMain.Name = "kpMain"
        Me.kpMain.Palette = Me.KryptonPalette
        Me.kpMain.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Custom
        Me.kpMain.PanelBackStyle = CType(0, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.kpMain.Size = New System.Drawing.Size(792, 67)
        Me.kpMain.TabIndex = 0
        '
        'klblDescription
        '
        Me.klblDescription.Dock = System.Windows.Forms.DockStyle.Fill
        Me.klblDescription.Location = New System.Drawing.Point(47, 32)
        Me.klblDescription.Name = "klblDescription"
        Me.klblDescription.Palette = Me.KryptonPalette
        Me.klblDescription.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Custom
        Me.klblDescription.Size = New System.Drawing.Size(495, 35)
        Me.klblDescription.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.klblDescription.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.klblDescription.StateNormal.LongText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.klblDescription.StateNormal.LongText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.klblDescription.TabIndex = 0
        Me.klblDescription.Values.Text = "This is a decription"
        '
        'klblHeader
        '
        Me.klblHeader.AutoSize = False
        Me.klblHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.klblHeader.LabelStyle = CType(1, ComponentFactory.Krypton.Toolkit.LabelStyle)
        Me.klblHeader.Location = New System.Drawing.Point(47, 0)
        Me.klblHeader.Name = "klblHeader"
        Me.klblHeader.Palette = Me.KryptonPalette
        Me.klblHeader.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Custom
        Me.klblHeader.Size = New System.Drawing.Size(495, 32)
        Me.klblHeader.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.klblHeader.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.klblHeader.TabIndex = 1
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
        Me.picLogo.Location = New System.Drawing.Point(542, 0)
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
        Me.kpNav.Location = New System.Drawing.Point(0, 511)
        Me.kpNav.Name = "kpNav"
        Me.kpNav.Padding = New System.Windows.Forms.Padding(10, 9, 10, 8)
        Me.kpNav.Palette = Me.KryptonPalette
        Me.kpNav.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Custom
        Me.kpNav.PanelBackStyle = CType(0, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.kpNav.Size = New System.Drawing.Size(792, 55)
        Me.kpNav.TabIndex = 2
        '
        'btnBack
        '
        Me.btnBack.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnBack.Location = New System.Drawing.Point(460, 9)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Palette = Me.KryptonPalette
        Me.btnBack.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Custom
        Me.btnBack.Size = New System.Drawing.Size(100, 38)
        Me.btnBack.TabIndex = 0
        Me.btnBack.Values.Text = "<< &Back"
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label21.Location = New System.Drawing.Point(560, 9)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(11, 38)
        Me.Label21.TabIndex = 1
        '
        'btnNext
        '
        Me.btnNext.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnNext.Location = New System.Drawing.Point(571, 9)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Palette = Me.KryptonPalette
        Me.btnNext.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Custom
        Me.btnNext.Size = New System.Drawing.Size(100, 38)
        Me.btnNext.TabIndex = 2
        Me.btnNext.Values.Text = "&Next >>"
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label20.Location = New System.Drawing.Point(671, 9)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(11, 38)
        Me.Label20.TabIndex = 3
        '
        'btnCLose
        '
        Me.btnCLose.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCLose.Location = New System.Drawing.Point(682, 9)
        Me.btnCLose.Name = "btnCLose"
        Me.btnCLose.Palette = Me.KryptonPalette
        Me.btnCLose.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Custom
        Me.btnCLose.Size = New System.Drawing.Size(100, 38)
        Me.btnCLose.TabIndex = 4
        Me.btnCLose.Values.Text = "&Close"
        '
        'btnShowLog
        '
        Me.btnShowLog.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnShowLog.Location = New System.Drawing.Point(10, 9)
        Me.btnShowLog.Name = "btnShowLog"
        Me.btnShowLog.Palette = Me.KryptonPalette
        Me.btnShowLog.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Custom
        Me.btnShowLog.Size = New System.Drawing.Size(151, 38)
        Me.btnShowLog.TabIndex = 5
        Me.btnShowLog.Values.Image = My.Resources.Resources.infoshield
        Me.btnShowLog.Values.Text = "Show Message Log"
        '
        'frmDupFiles
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.kpMain)
        Me.Controls.Add(Me.kpNav)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "frmDupFiles"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DupeDestroyer"
        Me.cmsPaths.ResumeLayout(False)
        Me.pnlIntro.ResumeLayout(False)
        Me.pnlIntro.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlIncludes.ResumeLayout(False)
        Me.pnlIncludes.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlResults.ResumeLayout(False)
        Me.pnlResults.PerformLayout()
        Me.pnlMethod.ResumeLayout(False)
        Me.pnlMethod.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCopyMove.ResumeLayout(False)
        Me.pnlCopyMove.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCleanUp.ResumeLayout(False)
        Me.pnlCleanUp.PerformLayout()
        CType(Me.picDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMove, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCopy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFinal.ResumeLayout(False)
        Me.pnlFinal.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlScanProgress.ResumeLayout(False)
        Me.pnlScanProgress.PerformLayout()
        CType(Me.picScan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.kpMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.kpMain.ResumeLayout(False)
        Me.kpMain.PerformLayout()
        CType(Me.picIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kpNav, System.ComponentModel.ISupportInitialize).EndInit()
        Me.kpNav.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ncName As Aga.Controls.Tree.NodeControls.NodeTextBox
    Friend WithEvents ncSelected As Aga.Controls.Tree.NodeControls.NodeCheckBox
    Friend WithEvents niIcon As Aga.Controls.Tree.NodeControls.NodeIcon
    Friend WithEvents ncDupes As Aga.Controls.Tree.NodeControls.NodeTextBox
    Friend WithEvents ncPath As Aga.Controls.Tree.NodeControls.NodeTextBox
    Friend WithEvents ncDate As Aga.Controls.Tree.NodeControls.NodeTextBox
    Friend WithEvents ncSize As Aga.Controls.Tree.NodeControls.NodeTextBox
    Friend WithEvents ncDupeSize As Aga.Controls.Tree.NodeControls.NodeTextBox
    Friend WithEvents kbeMainBorder As ComponentFactory.Krypton.Toolkit.KryptonBorderEdge
    Friend WithEvents tcName As Aga.Controls.Tree.TreeColumn
    Friend WithEvents tcDupes As Aga.Controls.Tree.TreeColumn
    Friend WithEvents tcFullName As Aga.Controls.Tree.TreeColumn
    Friend WithEvents tcDate As Aga.Controls.Tree.TreeColumn
    Friend WithEvents tcSize As Aga.Controls.Tree.TreeColumn
    Friend WithEvents tcDupeSize As Aga.Controls.Tree.TreeColumn
    Friend WithEvents KryptonLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents PieChart As System.Drawing.PieChart.PieChartControl
    Friend WithEvents klnkLicense As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents txtFilesSkipped As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtFilesErrored As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents klblTip As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel4 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lnkQPath As System.Windows.Forms.LinkLabel
    Friend WithEvents cmdView As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lblTotalFiles As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lblDupes As System.Windows.Forms.Label
    Friend WithEvents lblUnique As System.Windows.Forms.Label
    Friend WithEvents cmsPaths As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmnuAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuRemove As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KryptonPalette As ComponentFactory.Krypton.Toolkit.KryptonPalette
    Friend WithEvents kpMain As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents klblDescription As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents klblHeader As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents picIcon As System.Windows.Forms.PictureBox
    Friend WithEvents picLogo As System.Windows.Forms.PictureBox
    Friend WithEvents kpNav As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents btnBack As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnNext As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnCLose As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnShowLog As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents tvaDupes As Aga.Controls.Tree.TreeViewAdv
    Friend WithEvents tve As Melvevan.Controls.ExpTree
    Friend WithEvents txtFilesCleaned As System.Windows.Forms.TextBox
    Friend WithEvents txtUniques As System.Windows.Forms.TextBox
    Friend WithEvents txtDuplicates As System.Windows.Forms.TextBox
    Friend WithEvents lblCleanType As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmdAgain As System.Windows.Forms.Button
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents cboMethod As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtFilters As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtResults As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lvInclusions As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label As System.Windows.Forms.Label
    Friend WithEvents optQuarantine As System.Windows.Forms.RadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents chkKeepPaths As System.Windows.Forms.CheckBox
    Friend WithEvents optCopy As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents optMove As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdBrowse As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtNewPath As System.Windows.Forms.TextBox
    Friend WithEvents picScan As System.Windows.Forms.PictureBox
    Friend WithEvents lblScanStatus As System.Windows.Forms.Label
    Friend WithEvents lblActionStatus As System.Windows.Forms.Label
    Friend WithEvents pbClean As System.Windows.Forms.ProgressBar
    Friend WithEvents picDelete As System.Windows.Forms.PictureBox
    Friend WithEvents picCopy As System.Windows.Forms.PictureBox
    Friend WithEvents picMove As System.Windows.Forms.PictureBox
    Friend WithEvents cmdUp As System.Windows.Forms.Button
    Friend WithEvents cmdDown As System.Windows.Forms.Button
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents pnlIntro As System.Windows.Forms.Panel
    Friend WithEvents pnlScanProgress As System.Windows.Forms.Panel
    Friend WithEvents pnlFinal As System.Windows.Forms.Panel
    Friend WithEvents pnlCleanUp As System.Windows.Forms.Panel
    Friend WithEvents pnlMethod As System.Windows.Forms.Panel
    Friend WithEvents pnlResults As System.Windows.Forms.Panel
    Friend WithEvents pnlIncludes As System.Windows.Forms.Panel
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents cmdNone As System.Windows.Forms.Button
    Friend WithEvents cmdDupes As System.Windows.Forms.Button
    Friend WithEvents cmdUnique As System.Windows.Forms.Button
    Friend WithEvents chkShowAllFiles As System.Windows.Forms.CheckBox
    Friend WithEvents pnlCopyMove As System.Windows.Forms.Panel
    Friend WithEvents cmdAbort As System.Windows.Forms.Button
    Friend WithEvents il16 As System.Windows.Forms.ImageList
End Class
