Imports Aga.Controls.Tree

''' <summary>
''' Serves as a data model for the DupeTree (link between the UI and the dupe info).
''' Mainly provides methods for the TreeView binding the DupeTree.
''' </summary>
Public Class DupeModel
    Implements ITreeModel

    ''' <summary>
    ''' Dictionary collection of all the unique file information (master and duplicates)
    ''' </summary>
    Private m_oItemCache As System.Collections.Generic.Dictionary(Of System.IO.FileInfo, cDupeFileInfo)
    ''' <summary>
    ''' Stores whether we are showing all files or only files that have duplicates
    ''' </summary>
    Private m_bShowAll As Boolean

    ''' <summary>
    ''' The comparer decides which FileInfo keys collide, so each dictionary entry stands for one
    ''' group of copies under the chosen method.
    ''' </summary>
    Public Sub New(ByVal eCompareMethod As cFileComparer.eComparisonMethod)
        MyBase.New()
        'Assign the cache.  The dictionary will ensure that no duplicate FileInfos are contained in its hash.  I use a 
        'custom IComparer function that uses quick UIDs so that compares are much faster.  In addition, because we
        'probably have many duplicates in the entire collection of files, and because of the way a Dictionary
        'works (hashbuckets), the compares too speed are greatly reduced.  Only unique file objects will have to
        'go through actual comparison.
        m_oItemCache = New System.Collections.Generic.Dictionary(Of System.IO.FileInfo, cDupeFileInfo)(New cFileComparer(eCompareMethod))

    End Sub

    ''' <summary>
    ''' Dictionary holding the unique cDupeFileInfo items
    ''' </summary>
    Public ReadOnly Property ItemCache() As System.Collections.Generic.Dictionary(Of System.IO.FileInfo, cDupeFileInfo)
        Get
            Return m_oItemCache

        End Get

    End Property

    ''' <summary>
    ''' Only GetChildren reads this, when listing the root, so it takes effect the next time the
    ''' root is listed.
    ''' </summary>
    Public WriteOnly Property ShowAll() As Boolean
        Set(ByVal value As Boolean)
            m_bShowAll = value

        End Set
    End Property

    ''' <summary>
    ''' Sets the selection state of all items
    ''' </summary>
    ''' <param name="bUniqueState">State for unique items</param>
    ''' <param name="bDupeState">State for duplicate items</param>
    Public Sub SetSelections(ByVal bUniqueState As Boolean, ByVal bDupeState As Boolean)
        ' Masters take bUniqueState and every duplicate under them takes bDupeState, so one call
        ' can mark all copies while keeping the originals.
        Dim oDupe As cDupeFileInfo
        Dim oFI As cDupeFileInfo
        Dim i As Int32

        For Each oFI In m_oItemCache.Values
            oFI.Selected = bUniqueState

            For i = 0 To oFI.DuplicateCount - 1
                oDupe = oFI.GetDuplicate(i)
                oDupe.Selected = bDupeState

            Next

        Next

    End Sub

    ''' <summary>
    ''' Called by the TreeControl when it wants to retrieve a list of children from a given parent
    ''' </summary>
    ''' <param name="treePath">The parent node.  We need to cast it based on how we want to use it.  For our case, if it's empty, then the root was specified.
    ''' if it's not empty, we try to pull the last node, which should be the parent node we need to return children for.</param>
    Public Function GetChildren(ByVal treePath As Aga.Controls.Tree.TreePath) As System.Collections.IEnumerable Implements Aga.Controls.Tree.ITreeModel.GetChildren
        ' A new list is built on each call, so the tree gets a snapshot of the cache at that
        ' moment.
        Dim oChildren As New System.Collections.Generic.List(Of cDupeFileInfo)
        Dim oParent As cDupeFileInfo
        Dim oChild As cDupeFileInfo
        Dim i As Int32

        'Extract the parent node
        oParent = treePath.LastNode

        ' An empty path asks for the root level, which lists master entries only.
        If treePath.IsEmpty Then
            If Me.m_bShowAll Then
                'Add all the children of the root
                oChildren.AddRange(m_oItemCache.Values)
            Else
                ' Without ShowAll, masters with no copies are hidden.
                For Each oChild In m_oItemCache.Values
                    If oChild.DuplicateCount > 0 Then oChildren.Add(oChild)
                Next

            End If

        Else
            'Make sure the parent object is not nothing (might be nothing if object was deleted?)
            'Then add all the parents children to the collection and return it.
            If Not (IsNothing(oParent)) Then
                ' A master's children are its duplicates; the duplicates have no children of their
                ' own, so the tree is two levels deep.
                For i = 0 To oParent.DuplicateCount - 1
                    oChildren.Add(oParent.GetDuplicate(i))
                Next

            End If

        End If


        Return oChildren
    End Function


    ''' <summary>
    ''' Called by the TreeControl when it wants to know if the selected node is a leaf node.
    ''' If it's a leaf node, it cannot have children.
    ''' </summary>
    ''' <param name="treePath">Node we want to test for leaf-ness</param>
    Public Function IsLeaf(ByVal treePath As Aga.Controls.Tree.TreePath) As Boolean Implements Aga.Controls.Tree.ITreeModel.IsLeaf
        ' Duplicates are created with IsMaster False, so they are leaves, and masters show as
        ' expandable even when they have no duplicates.
        Dim oNode As cDupeFileInfo

        'Extract the node object
        oNode = treePath.LastNode

        'The node is considered a leaf node if it's a not a parent
        Return Not (oNode.IsMaster)

    End Function

    Public Event NodesChanged As EventHandler(Of Aga.Controls.Tree.TreeModelEventArgs) Implements Aga.Controls.Tree.ITreeModel.NodesChanged
    Public Event NodesInserted As EventHandler(Of Aga.Controls.Tree.TreeModelEventArgs) Implements Aga.Controls.Tree.ITreeModel.NodesInserted
    Public Event NodesRemoved As EventHandler(Of Aga.Controls.Tree.TreeModelEventArgs) Implements Aga.Controls.Tree.ITreeModel.NodesRemoved
    Public Event StructureChanged As EventHandler(Of Aga.Controls.Tree.TreePathEventArgs) Implements Aga.Controls.Tree.ITreeModel.StructureChanged
End Class
