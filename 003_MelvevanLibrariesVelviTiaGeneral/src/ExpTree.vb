Imports Melvevan.Libraries.VelviTia.ShellFolder

Namespace Global.Melvevan.Controls.ShellFolder
    ''' <summary>
    ''' An item of the folder tree: a folder of the file system.
    ''' </summary>
    Public Class CShItem
        ''' <summary>
        ''' The path is kept exactly as given; nothing is checked when the item is created.
        ''' </summary>
        Private m_sPath As String

        Public Sub New(ByVal sPath As String)
            m_sPath = sPath
        End Sub

        Public ReadOnly Property Path() As String
            Get
                Return m_sPath
            End Get
        End Property

        Public ReadOnly Property IsFolder() As Boolean
            Get
                ' The disk is checked on each read, so a folder deleted after the node was made
                ' answers False.
                Return IO.Directory.Exists(m_sPath)
            End Get
        End Property

        Public ReadOnly Property IsFileSystem() As Boolean
            Get
                ' This checks only that the path is rooted, not that it exists.
                Return IO.Path.IsPathRooted(m_sPath)
            End Get
        End Property
    End Class
End Namespace

Namespace Global.Melvevan.Controls
    ''' <summary>
    ''' A folder tree that starts at the Desktop folder and reaches every folder of the file system:
    ''' under the Desktop node come the Desktop's folders, then the roots of the file system.
    ''' Children are read when a node is first expanded.
    ''' </summary>
    Public Class ExpTree
        Inherits TreeView

        Public Enum StartDir As Integer
            Desktop = 0
        End Enum

        ''' <summary>
        ''' Placeholder child that gives every unread folder node an expand sign; OnBeforeExpand
        ''' knows it by this text and its empty Tag.
        ''' </summary>
        Private Const LOADING As String = "..."
        Private m_eStartUpDirectory As StartDir = StartDir.Desktop

        Public Sub New()
            MyBase.New()
            Me.HideSelection = False
            ' The nodes' image indices from Info.GetIconIndex refer to this list.
            Me.ImageList = SystemImageListManager.GetImageList(False)
        End Sub

        Public Property StartUpDirectory() As StartDir
            Get
                Return m_eStartUpDirectory
            End Get
            Set(ByVal value As StartDir)
                m_eStartUpDirectory = value
                ' Only this setter calls LoadRoot, so the tree stays empty until StartUpDirectory
                ' is set; each set rebuilds it from scratch.
                LoadRoot()
            End Set
        End Property

        Public ReadOnly Property SelectedItem() As ShellFolder.CShItem
            Get
                If IsNothing(Me.SelectedNode) Then Return Nothing
                ' The placeholder node has no Tag, so selecting it would answer Nothing too.
                Return CType(Me.SelectedNode.Tag, ShellFolder.CShItem)
            End Get
        End Property

        Private Sub LoadRoot()
            Dim sDesktop As String = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
            ' When there is no desktop folder, the user profile stands in as the root.
            If Not IO.Directory.Exists(sDesktop) Then sDesktop = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile)

            Me.Nodes.Clear()
            Dim oDesktop As TreeNode = AddFolderNode(Me.Nodes, sDesktop)
            oDesktop.Text = "Desktop"
            ' Filling now replaces the placeholder, so the Desktop's own folders come first and
            ' the drives are appended after them.
            FillChildren(oDesktop)
            For Each sDrive As String In IO.Directory.GetLogicalDrives
                ' Only entries that are their own root are kept, for example C:\; they show the
                ' drive string rather than a display name.
                If IO.Path.GetPathRoot(sDrive) = sDrive Then AddFolderNode(oDesktop.Nodes, sDrive).Text = sDrive
            Next
            oDesktop.Expand()
        End Sub

        Private Function AddFolderNode(ByVal oNodes As TreeNodeCollection, ByVal sPath As String) As TreeNode
            Dim iImage As Integer = Info.GetIconIndex(sPath, False, False, False)
            ' The full path is the node's key and the display name its text; the same icon serves
            ' when the node is selected and when it is not.
            Dim oNode As TreeNode = oNodes.Add(sPath, Info.GetDisplayName(sPath), iImage, iImage)
            oNode.Tag = New ShellFolder.CShItem(sPath)
            ' Even an empty folder shows as expandable until it is first opened.
            oNode.Nodes.Add(LOADING)
            Return oNode
        End Function

        Private Sub FillChildren(ByVal oNode As TreeNode)
            Dim asFolders() As String
            ' Clearing first means an unreadable folder is left with no children and no
            ' placeholder, so it is not read again on later expands.
            oNode.Nodes.Clear()
            Try
                asFolders = IO.Directory.GetDirectories(CType(oNode.Tag, ShellFolder.CShItem).Path)
            Catch ex As Exception
                Exit Sub
            End Try
            ' Folders are sorted by name, ignoring case.
            Array.Sort(asFolders, StringComparer.OrdinalIgnoreCase)
            For Each sFolder As String In asFolders
                AddFolderNode(oNode.Nodes, sFolder)
            Next
        End Sub

        Protected Overrides Sub OnBeforeExpand(ByVal e As TreeViewCancelEventArgs)
            ' Only the first expand reads the disk; afterwards the node holds real children with
            ' CShItem tags.
            If e.Node.Nodes.Count = 1 AndAlso e.Node.Nodes(0).Text = LOADING AndAlso IsNothing(e.Node.Nodes(0).Tag) Then
                FillChildren(e.Node)
            End If
            MyBase.OnBeforeExpand(e)
        End Sub

        ''' <summary>
        ''' A right click selects the node first, so its context menu acts on that folder.
        ''' </summary>
        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            If e.Button = MouseButtons.Right AndAlso Not IsNothing(Me.GetNodeAt(e.Location)) Then Me.SelectedNode = Me.GetNodeAt(e.Location)
            MyBase.OnMouseDown(e)
        End Sub
    End Class
End Namespace
