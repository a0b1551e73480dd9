' Keeps one cUnwantedFiles per category in a list, along with grand totals of file count and bytes
' across all categories. The list order must match the enum, because enum values are used as list
' indexes. Add, Remove and Clear on the manager update the category and the totals together.
' Changing a category directly through UnwantedFileTypes or the indexer leaves the totals
' unchanged.
Imports Melvevan.Libraries.VelviTia.General

Public Class cUnwantedManager
    ''' <summary>
    ''' The values run from 0 to 5 and are used as list positions. For example, eunftLogFiles is 2,
    ''' which picks "Log Files", the third entry added in the constructor.
    ''' </summary>
    Public Enum eUnwantedFileType As Integer
        eunftBackups
        eunftIECache
        eunftLogFiles
        eunftFirefoxCache
        eunftTemporaryFiles
        eunftZeroByteFiles

    End Enum

    Private m_lTotalUnwantedSize As Int64
    Private m_lTotalUnwantedFiles As Int64
    Private m_lstUnwantedFileTypes As List(Of cUnwantedFiles)

    Public Sub New()
        MyBase.new()
        m_lstUnwantedFileTypes = New List(Of cUnwantedFiles)

        ' The order of these Adds sets which enum value maps to which category, so inserting or
        ' reordering one shifts every mapping after it.
        m_lstUnwantedFileTypes.Add(New cUnwantedFiles("Backup Files", Color.Orange))
        m_lstUnwantedFileTypes.Add(New cUnwantedFiles("Internet Explorer Cache", Color.Green))
        m_lstUnwantedFileTypes.Add(New cUnwantedFiles("Log Files", Color.Blue))
        m_lstUnwantedFileTypes.Add(New cUnwantedFiles("Firefox Cache", Color.Green))
        m_lstUnwantedFileTypes.Add(New cUnwantedFiles("Temporary Files", Color.Turquoise))
        m_lstUnwantedFileTypes.Add(New cUnwantedFiles("Zero Byte Files", Color.Yellow))

    End Sub

    Public ReadOnly Property UnwantedFileTypes() As List(Of cUnwantedFiles)
        Get
            Return m_lstUnwantedFileTypes

        End Get

    End Property

    ''' <summary>
    ''' The enum is used directly as the list index. For example, eunftZeroByteFiles (5) returns the
    ''' sixth entry, "Zero Byte Files".
    ''' </summary>
    Default Public ReadOnly Property UnwantedFileType(ByVal eUnwantedType As eUnwantedFileType) As cUnwantedFiles
        Get
            Return m_lstUnwantedFileTypes.Item(eUnwantedType)

        End Get

    End Property

    ''' <summary>
    ''' The category's Add runs first. A path that is already in that category throws there, before
    ''' the grand totals are touched.
    ''' </summary>
    Public Sub Add(ByVal eUnwantedType As eUnwantedFileType, ByVal oFI As IO.FileInfo)
        UnwantedFileType(eUnwantedType).Add(oFI)
        m_lTotalUnwantedFiles += 1
        m_lTotalUnwantedSize += oFI.Length

    End Sub

    ''' <summary>
    ''' Looks only in the named category. A path held by a different category returns False and
    ''' leaves the totals unchanged.
    ''' </summary>
    Public Function Remove(ByVal eUnwantedType As eUnwantedFileType, ByVal sFullFilename As String) As Boolean
        Dim oUnwantedFiles As cUnwantedFiles = Me.UnwantedFileType(eUnwantedType)
        Dim OFI As IO.FileInfo
        Dim bIsDeleted As Boolean

        If oUnwantedFiles.Items.ContainsKey(sFullFilename) Then
            'Get the file info object
            OFI = oUnwantedFiles.Items.Item(sFullFilename)

            'Adjust the total sizes if we were able to find the file in the unwanted collection
            If Not (IsNothing(OFI)) Then
                m_lTotalUnwantedFiles -= 1 'Adjust the total number of files deleted.
                m_lTotalUnwantedSize -= OFI.Length 'Adjust the size of stored files
            End If

            oUnwantedFiles.Remove(sFullFilename)
            bIsDeleted = True

        End If

        Return bIsDeleted
    End Function

    ''' <summary>
    ''' The totals are reduced before the category is cleared, because clearing resets its Size and
    ''' Count to zero. For example, a category holding 3 files totalling 300 bytes lowers the totals
    ''' by 3 files and 300 bytes.
    ''' </summary>
    Public Sub Clear(ByVal eUnwantedType As eUnwantedFileType)
        Dim oUnwantedFiles As cUnwantedFiles = Me.UnwantedFileType(eUnwantedType)
        m_lTotalUnwantedSize -= oUnwantedFiles.Size
        m_lTotalUnwantedFiles -= oUnwantedFiles.Count
        oUnwantedFiles.Clear()

    End Sub

    ''' <summary>
    ''' Clears every category and then sets the totals to zero outright, rather than subtracting
    ''' each category in turn.
    ''' </summary>
    Public Sub Clear()
        For Each oItem As cUnwantedFiles In m_lstUnwantedFileTypes
            oItem.Clear()

        Next

        m_lTotalUnwantedSize = 0
        m_lTotalUnwantedFiles = 0

    End Sub

    Public ReadOnly Property TotalUnwantedFiles() As Long
        Get
            Return m_lTotalUnwantedFiles

        End Get
    End Property

    Public ReadOnly Property TotalUnwantedSize() As Long
        Get
            Return m_lTotalUnwantedSize

        End Get
    End Property

    Public ReadOnly Property FormattedTotalUnwantedFiles() As String
        Get
            ' Uses the same pattern as the per-category count. For example, 1500 gives "1,500".
            Return Format(m_lTotalUnwantedFiles, "###,###,###,##0")

        End Get
    End Property

    Public ReadOnly Property FormattedTotalUnwantedSize() As String
        Get
            Return ReduceBytes(m_lTotalUnwantedSize)

        End Get
    End Property

End Class
