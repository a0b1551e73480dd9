' Stand-in for the Aga.Controls TreeViewAdv library (not served by any registry here): a tree with
' columns over an ITreeModel, shown as a details list view whose rows are the visible nodes.
Imports System.Collections.ObjectModel
Imports Aga.Controls.Tree.NodeControls

Namespace Aga.Controls.Tree
    ''' <summary>
    ''' Shows the model as rows of a details ListView. ReadChildren builds TreeNodeAdv objects from
    ''' the model's GetChildren and IsLeaf, loading every level at once unless LoadOnDemand leaves
    ''' each node's children to its first Expand. ShowRows then rebuilds all rows, columns and icons
    ''' from the roots, descending only into expanded nodes. Each row's Tag is its node. A cell's
    ''' text joins the values, read by reflection through DataPropertyName, of the node controls
    ''' bound to that column, or of all of them when columns are off. The first cell is indented
    ''' four spaces per level and gets a [+]/[-] glyph. A NodeCheckBox sets the row's check and
    ''' writes a user's change back to the item; a NodeIcon image becomes the row's icon. Setting
    ''' Model, or a StructureChanged from it, rereads the whole tree and drops all expansion.
    ''' </summary>
    Public Enum ImageScaleMode
        Clip
        Fit
        ScaleDown
        ScaleUp
        AlwaysScale
    End Enum

    Public Class TreePath
        Public Shared ReadOnly Empty As New TreePath()
        Private ReadOnly m_aoPath() As Object

        Public Sub New()
            m_aoPath = New Object() {}
        End Sub

        Public Sub New(ByVal oParent As TreePath, ByVal oNode As Object)
            m_aoPath = oParent.m_aoPath.Concat({oNode}).ToArray
        End Sub

        Public ReadOnly Property FullPath As Object()
            Get
                Return m_aoPath
            End Get
        End Property

        Public ReadOnly Property LastNode As Object
            Get
                If IsEmpty() Then Return Nothing
                Return m_aoPath(m_aoPath.Length - 1)
            End Get
        End Property

        Public Function IsEmpty() As Boolean
            Return m_aoPath.Length = 0
        End Function
    End Class

    Public Class TreePathEventArgs
        Inherits EventArgs
        Public ReadOnly Property Path As TreePath

        Public Sub New(ByVal oPath As TreePath)
            Me.Path = oPath
        End Sub
    End Class

    Public Class TreeModelEventArgs
        Inherits TreePathEventArgs
        Public ReadOnly Property Children As Object()

        Public Sub New(ByVal oParent As TreePath, ByVal aoChildren() As Object)
            MyBase.New(oParent)
            Me.Children = aoChildren
        End Sub
    End Class

    Public Interface ITreeModel
        Function GetChildren(ByVal treePath As TreePath) As IEnumerable
        Function IsLeaf(ByVal treePath As TreePath) As Boolean
        Event NodesChanged As EventHandler(Of TreeModelEventArgs)
        Event NodesInserted As EventHandler(Of TreeModelEventArgs)
        Event NodesRemoved As EventHandler(Of TreeModelEventArgs)
        Event StructureChanged As EventHandler(Of TreePathEventArgs)
    End Interface

    Public Class TreeColumn
        Public Property Header As String = ""
        Public Property SortOrder As SortOrder = SortOrder.None
        Public Property TooltipText As String
        Public Property Width As Integer = 50
    End Class

    ''' <summary>One node of the tree: a model item (its Tag) at a path.</summary>
    Public Class TreeNodeAdv
        Public ReadOnly Property Tag As Object
        Public ReadOnly Property Path As TreePath
        Public ReadOnly Property Children As New List(Of TreeNodeAdv)
        Public Property IsLeaf As Boolean
        Public Property IsExpanded As Boolean
        Friend Property ChildrenLoaded As Boolean

        Public Sub New(ByVal oParent As TreePath, ByVal oTag As Object)
            Me.Tag = oTag
            Me.Path = New TreePath(oParent, oTag)
        End Sub

        Public ReadOnly Property Level As Integer
            Get
                Return Path.FullPath.Length - 1
            End Get
        End Property
    End Class

    Public Class TreeViewAdv
        Inherits UserControl

        Private WithEvents m_lvRows As New ListView
        Private ReadOnly m_ilIcons As New ImageList With {.ColorDepth = ColorDepth.Depth32Bit}
        Private m_oModel As ITreeModel
        Private ReadOnly m_lstRoots As New List(Of TreeNodeAdv)
        Private m_bFilling As Boolean

        Public ReadOnly Property Columns As New Collection(Of TreeColumn)
        Public ReadOnly Property NodeControls As New Collection(Of NodeControl)
        Public Property UseColumns As Boolean
        Public Property LoadOnDemand As Boolean
        Public Property DefaultToolTipProvider As Object
        Public Property DragDropMarkColor As Color
        Public Property LineColor As Color

        Public Sub New()
            MyBase.New()
            With m_lvRows
                .Dock = DockStyle.Fill
                .View = View.Details
                .FullRowSelect = True
                .HideSelection = False
                .MultiSelect = False
                .SmallImageList = m_ilIcons
            End With
            Me.Controls.Add(m_lvRows)
        End Sub

        ''' <summary>Setting the model reads its root items afresh.</summary>
        Public Property Model As ITreeModel
            Get
                Return m_oModel
            End Get
            Set(ByVal value As ITreeModel)
                If Not IsNothing(m_oModel) Then RemoveHandler m_oModel.StructureChanged, AddressOf Model_StructureChanged
                m_oModel = value
                ' Only StructureChanged is followed here, and it rereads everything; unlike the
                ' Aga TreeViewAdv, this control ignores NodesChanged, NodesInserted and
                ' NodesRemoved from the model.
                If Not IsNothing(m_oModel) Then AddHandler m_oModel.StructureChanged, AddressOf Model_StructureChanged
                m_lstRoots.Clear()
                If Not IsNothing(m_oModel) Then m_lstRoots.AddRange(ReadChildren(TreePath.Empty))
                ShowRows()
            End Set
        End Property

        Public Property SelectedNode As TreeNodeAdv
            Get
                If m_lvRows.SelectedItems.Count = 0 Then Return Nothing
                Return CType(m_lvRows.SelectedItems(0).Tag, TreeNodeAdv)
            End Get
            Set(ByVal value As TreeNodeAdv)
                For Each oItem As ListViewItem In m_lvRows.Items
                    oItem.Selected = (oItem.Tag Is value)
                Next
            End Set
        End Property

        Public Sub Expand(ByVal oNode As TreeNodeAdv, ByVal bExpand As Boolean)
            If oNode.IsLeaf Then Exit Sub
            If Not oNode.ChildrenLoaded Then
                oNode.Children.AddRange(ReadChildren(oNode.Path))
                oNode.ChildrenLoaded = True
            End If
            oNode.IsExpanded = bExpand
            ShowRows()
        End Sub

        Private Function ReadChildren(ByVal oPath As TreePath) As List(Of TreeNodeAdv)
            Dim lstNodes As New List(Of TreeNodeAdv)
            For Each oItem As Object In m_oModel.GetChildren(oPath)
                Dim oNode As New TreeNodeAdv(oPath, oItem)
                oNode.IsLeaf = m_oModel.IsLeaf(oNode.Path)
                If Not LoadOnDemand AndAlso Not oNode.IsLeaf Then
                    oNode.Children.AddRange(ReadChildren(oNode.Path))
                    oNode.ChildrenLoaded = True
                End If
                lstNodes.Add(oNode)
            Next
            Return lstNodes
        End Function

        Private Sub Model_StructureChanged(ByVal sender As Object, ByVal e As TreePathEventArgs)
            Me.Model = m_oModel
        End Sub

        Private Function ShownColumns() As List(Of TreeColumn)
            If UseColumns AndAlso Columns.Count > 0 Then Return Columns.ToList
            Return New List(Of TreeColumn) From {Nothing}
        End Function

        Private Shared Function ReadValue(ByVal oItem As Object, ByVal sProperty As String) As Object
            If IsNothing(oItem) OrElse String.IsNullOrEmpty(sProperty) Then Return Nothing
            Dim oProp As Reflection.PropertyInfo = oItem.GetType.GetProperty(sProperty)
            If IsNothing(oProp) Then Return Nothing
            Return oProp.GetValue(oItem, Nothing)
        End Function

        Private Sub ShowRows()
            Dim lstColumns As List(Of TreeColumn) = ShownColumns()
            Dim oSelected As TreeNodeAdv = SelectedNode
            m_bFilling = True
            m_lvRows.BeginUpdate()
            Try
                m_lvRows.Items.Clear()
                m_lvRows.Columns.Clear()
                m_ilIcons.Images.Clear()
                m_lvRows.CheckBoxes = NodeControls.OfType(Of NodeCheckBox).Any
                For Each oColumn As TreeColumn In lstColumns
                    If IsNothing(oColumn) Then
                        m_lvRows.Columns.Add("", Math.Max(100, Me.Width - 24))
                    Else
                        m_lvRows.Columns.Add(oColumn.Header, oColumn.Width)
                    End If
                Next
                m_lvRows.HeaderStyle = If(UseColumns, ColumnHeaderStyle.Nonclickable, ColumnHeaderStyle.None)
                AddRows(m_lstRoots, lstColumns)
            Finally
                m_lvRows.EndUpdate()
                m_bFilling = False
            End Try
            If Not IsNothing(oSelected) Then SelectedNode = oSelected
        End Sub

        Private Sub AddRows(ByVal lstNodes As List(Of TreeNodeAdv), ByVal lstColumns As List(Of TreeColumn))
            For Each oNode As TreeNodeAdv In lstNodes
                Dim oRow As New ListViewItem With {.Tag = oNode}
                For iColumn As Integer = 0 To lstColumns.Count - 1
                    Dim oColumn As TreeColumn = lstColumns(iColumn)
                    Dim sText As String = ""
                    For Each oControl As NodeControl In NodeControls
                        If Not (IsNothing(oColumn) OrElse oControl.ParentColumn Is oColumn) Then Continue For
                        Dim oValue As Object = ReadValue(oNode.Tag, oControl.DataPropertyName)
                        If TypeOf oControl Is NodeCheckBox Then
                            oRow.Checked = CBool(If(oValue, False))
                        ElseIf TypeOf oControl Is NodeIcon Then
                            If TypeOf oValue Is Image Then
                                m_ilIcons.Images.Add(CType(oValue, Image))
                                oRow.ImageIndex = m_ilIcons.Images.Count - 1
                            End If
                        ElseIf Not IsNothing(oValue) Then
                            sText = (sText & " " & oValue.ToString).Trim
                        End If
                    Next
                    If iColumn = 0 Then
                        Dim sGlyph As String = If(oNode.IsLeaf, "    ", If(oNode.IsExpanded, "[-] ", "[+] "))
                        sText = New String(" "c, oNode.Level * 4) & sGlyph & sText
                        oRow.Text = sText
                    Else
                        oRow.SubItems.Add(sText)
                    End If
                Next
                m_lvRows.Items.Add(oRow)
                If oNode.IsExpanded Then AddRows(oNode.Children, lstColumns)
            Next
        End Sub

        Private Sub m_lvRows_ItemChecked(ByVal sender As Object, ByVal e As ItemCheckedEventArgs) Handles m_lvRows.ItemChecked
            If m_bFilling Then Exit Sub
            Dim oNode As TreeNodeAdv = CType(e.Item.Tag, TreeNodeAdv)
            For Each oCheck As NodeCheckBox In NodeControls.OfType(Of NodeCheckBox)
                Dim oProp As Reflection.PropertyInfo = oNode.Tag.GetType.GetProperty(oCheck.DataPropertyName)
                If Not IsNothing(oProp) AndAlso oProp.CanWrite Then oProp.SetValue(oNode.Tag, e.Item.Checked, Nothing)
            Next
        End Sub

        ''' <summary>A double click, or a click on the [+]/[-] glyph, opens or closes a node.</summary>
        Private Sub m_lvRows_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles m_lvRows.MouseClick, m_lvRows.MouseDoubleClick
            Dim oItem As ListViewItem = m_lvRows.GetItemAt(e.X, e.Y)
            If IsNothing(oItem) Then Exit Sub
            Dim oNode As TreeNodeAdv = CType(oItem.Tag, TreeNodeAdv)
            Dim iGlyphLeft As Integer = oItem.GetBounds(ItemBoundsPortion.Label).Left + TextRenderer.MeasureText(New String(" "c, oNode.Level * 4), m_lvRows.Font).Width
            If e.Clicks > 1 OrElse (e.X >= iGlyphLeft - 4 AndAlso e.X <= iGlyphLeft + 24) Then Expand(oNode, Not oNode.IsExpanded)
        End Sub

        Private Sub m_lvRows_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles m_lvRows.KeyDown
            If IsNothing(SelectedNode) Then Exit Sub
            If e.KeyCode = Keys.Right OrElse e.KeyCode = Keys.Left Then Expand(SelectedNode, e.KeyCode = Keys.Right)
        End Sub
    End Class
End Namespace

Namespace Aga.Controls.Tree.NodeControls
    Public MustInherit Class NodeControl
        Inherits System.ComponentModel.Component
        Public Property ParentColumn As TreeColumn
        Public Property LeftMargin As Integer
        Public Property DataPropertyName As String = ""
    End Class

    Public Class NodeTextBox
        Inherits NodeControl
        Public Property IncrementalSearchEnabled As Boolean
        Public Property Trimming As StringTrimming
        Public Property UseCompatibleTextRendering As Boolean
    End Class

    Public Class NodeCheckBox
        Inherits NodeControl
    End Class

    Public Class NodeIcon
        Inherits NodeControl
        Public Property ScaleMode As ImageScaleMode
    End Class
End Namespace
