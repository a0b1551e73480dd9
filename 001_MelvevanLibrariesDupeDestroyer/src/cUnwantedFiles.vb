' Holds one category of unwanted files, keyed by full path, together with a running byte total and
' the text and colour used to show the category. Add and Remove keep the total in step with the
' dictionary, and Clear resets both together.
Imports Melvevan.Libraries.VelviTia.General

Public Class cUnwantedFiles
    Private m_dicItems As Dictionary(Of String, IO.FileInfo)
    Private m_lSize As Int64
    Private m_sDisplayText As String
    Private m_colColor As Color

    Public Sub New(ByVal sDisplayText As String, ByVal colColor As Color)
        MyBase.New()
        m_dicItems = New Dictionary(Of String, IO.FileInfo)
        m_sDisplayText = sDisplayText
        m_colColor = colColor

    End Sub

    Public Sub Clear()
        m_lSize = 0
        m_dicItems.Clear()

    End Sub

    ''' <summary>
    ''' Dictionary.Add throws on a path that is already present, and it does so before the size is
    ''' added, so the total is never counted twice.
    ''' </summary>
    Public Sub Add(ByVal oFI As IO.FileInfo)
        m_dicItems.Add(oFI.FullName, oFI)
        m_lSize += oFI.Length

    End Sub

    ''' <summary>
    ''' Returns False and leaves the total unchanged when the path is not present. Paths are matched
    ''' with the dictionary's default string comparison, which is case-sensitive.
    ''' </summary>
    Public Function Remove(ByVal sFullFilename As String) As Boolean
        Dim OFI As IO.FileInfo
        Dim bIsDeleted As Boolean

        If m_dicItems.ContainsKey(sFullFilename) Then
            'Get the file info object
            OFI = m_dicItems.Item(sFullFilename)

            If Not (IsNothing(OFI)) Then m_lSize -= OFI.Length 'Adjust the size of stored files
            m_dicItems.Remove(sFullFilename)
            bIsDeleted = True

        End If

        Return bIsDeleted
    End Function

    Public ReadOnly Property Items() As Dictionary(Of String, IO.FileInfo)
        Get
            Return m_dicItems

        End Get

    End Property

    Public ReadOnly Property Count() As Integer
        Get
            Return m_dicItems.Count

        End Get
    End Property

    Public ReadOnly Property Size() As Long
        Get
            Return m_lSize

        End Get
    End Property

    Public ReadOnly Property Color() As Color
        Get
            Return m_colColor

        End Get
    End Property

    Public ReadOnly Property DisplayText() As String
        Get
            Return m_sDisplayText

        End Get
    End Property

    Public ReadOnly Property FormattedCount() As String
        Get
            ' The trailing 0 in the pattern forces at least one digit. For example, 1234567 gives
            ' "1,234,567" and 0 gives "0".
            Return Format(m_dicItems.Count, "###,###,###,##0")

        End Get
    End Property

    Public ReadOnly Property FormattedSize() As String
        Get
            Return ReduceBytes(m_lSize)

        End Get
    End Property

    Public ReadOnly Property DescriptiveSize() As String
        Get
            Return Me.DisplayText & " (" & Me.FormattedSize & ")"

        End Get
    End Property
End Class
