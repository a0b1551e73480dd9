Imports System.IO
Imports Melvevan.Libraries.VelviTia
Imports Melvevan.Libraries.VelviTia.ShellFolder
Imports Melvevan.Libraries.VelviTia.General

''' <summary>
''' One file in the dupe tree; a master holds its copies as child cDupeFileInfo objects.
''' </summary>
Public Class cDupeFileInfo
    Private m_lDuplicateSize As Int64
    Private m_sUID As String
    Private m_dtFileDate As DateTime
    Private m_lSize As Int64
    Private m_sFullName As String
    Private m_sPath As String
    Private m_sName As String
    Private m_icoIcon As System.Drawing.Icon
    Private m_bIsMaster As Boolean
    Private m_bSelected As Boolean
    Private m_faAttr As FileAttributes
    Private m_alDupes As ArrayList

    ''' <summary>
    ''' Values are copied from the FileInfo here, so later changes to the file on disk are not
    ''' reflected.
    ''' </summary>
    Public Sub New(ByVal oFI As FileInfo, ByVal sUID As String, ByVal bIsMaster As Boolean)
        MyBase.new()
        m_sUID = sUID
        m_dtFileDate = oFI.LastWriteTime
        m_lSize = oFI.Length
        m_sFullName = oFI.FullName
        m_sName = oFI.Name
        m_sPath = oFI.DirectoryName
        m_bIsMaster = bIsMaster
        m_faAttr = oFI.Attributes

    End Sub

    ''' <summary>
    ''' Adds a file object that is considered to be a duplicate
    ''' </summary>
    Public Sub AddDuplicate(ByVal oFI As FileInfo)
        ' The list is created on the first duplicate; DuplicateCount reports 0 until then.
        If IsNothing(m_alDupes) Then m_alDupes = New ArrayList

        ' DuplicateSize sums the copies only, not the master; two 1,000-byte copies give 2,000.
        m_lDuplicateSize += oFI.Length
        ' Copies get an empty UID and IsMaster False, which makes them leaves in the tree.
        m_alDupes.Add(New cDupeFileInfo(oFI, "", False))

    End Sub

    ''' <summary>
    ''' Retrieves a specific duplicate file
    ''' </summary>
    Public Function GetDuplicate(ByVal i As Integer) As cDupeFileInfo
        ' i must be below DuplicateCount; until a duplicate is added the list does not exist.
        Return CType(m_alDupes(i), cDupeFileInfo)

    End Function

    ''' <summary>
    ''' Retrieves the count of duplicate files that are associated with this file object
    ''' </summary>
    Public ReadOnly Property DuplicateCount() As Integer
        Get
            Dim iCount As Integer = 0

            If Not (IsNothing(m_alDupes)) Then iCount = m_alDupes.Count

            Return iCount

        End Get
    End Property

    Public ReadOnly Property Name() As String
        Get
            Return m_sName

        End Get
    End Property

    Public ReadOnly Property Path() As String
        Get
            Return m_sPath

        End Get
    End Property

    Public ReadOnly Property FullName() As String
        Get
            Return m_sFullName

        End Get
    End Property

    Public ReadOnly Property Size() As Long
        Get
            Return m_lSize

        End Get
    End Property

    Public ReadOnly Property FormattedSize() As String
        Get
            Return ReduceBytes(m_lSize)

        End Get
    End Property

    ''' <summary>
    ''' Retrieves the date/time that the file was last written to
    ''' </summary>
    Public ReadOnly Property FileDate() As DateTime
        Get
            Return m_dtFileDate

        End Get
    End Property

    Public ReadOnly Property Icon() As System.Drawing.Image
        Get
            'Get the file icon if we haven't already
            If IsNothing(m_icoIcon) Then
                ' Lookup failures are ignored; once an icon is obtained it is kept and not fetched
                ' again.
                Try
                    m_icoIcon = Info.GetIcon(m_sFullName, False, False, False, False)

                Catch ex As Exception

                End Try

            End If

            ' A file whose icon could not be had shows none.
            If IsNothing(m_icoIcon) Then Return Nothing
            Return m_icoIcon.ToBitmap

        End Get

    End Property

    ''' <summary>
    ''' Retrieves whether this file that is considered the master copy or not
    ''' </summary>
    Public ReadOnly Property IsMaster() As Boolean
        Get
            Return m_bIsMaster

        End Get
    End Property

    Public Function IsSystem() As Boolean
        Dim bIsSystem As Boolean
        Dim sSystemPath As String

        sSystemPath = Environment.GetFolderPath(Environment.SpecialFolder.System)

        ' True for a path containing the system folder or a file with the System attribute.
        ' Contains is a case-sensitive match. Where there is no system folder (Mono on Linux gives ""),
        ' only the attribute counts.
        bIsSystem = (sSystemPath <> "" AndAlso m_sFullName.Contains(sSystemPath)) Or ((m_faAttr And FileAttributes.System) = FileAttributes.System)

        Return bIsSystem
    End Function

    Public ReadOnly Property UID() As String
        Get
            Return m_sUID

        End Get
    End Property

    Public ReadOnly Property DuplicateSize() As Long
        Get
            Return m_lDuplicateSize

        End Get
    End Property

    Public ReadOnly Property FormattedDuplicateSize() As String
        Get
            Return ReduceBytes(m_lDuplicateSize)

        End Get
    End Property

    Public Property Selected() As Boolean
        Get
            Return m_bSelected

        End Get
        Set(ByVal value As Boolean)
            m_bSelected = value

        End Set
    End Property

End Class
