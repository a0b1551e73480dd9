Imports Melvevan.Libraries.VelviTia.ErrorHandling
Imports Melvevan.Libraries.VelviTia.General.mGlobals

Namespace Processing
    ''' <summary>
    ''' Walks folders and raises FileFound for every file that passes the project's filters (when
    ''' SearchInclusiveFilters has been given a project) and is not under an excluded folder.
    ''' </summary>
    Public Class cFolderSearcher
        Public Event FileFound(ByRef oFI As IO.FileInfo, ByVal sIncludedPath As String, ByVal sRelativeTo As String, ByVal sGroup As String)
        Public Event SetCurrentFile(ByVal sPath As String, ByVal sName As String, ByVal lSize As Long)
        Public Event StatusFeedback(ByVal sMessage As String)

        Private ReadOnly m_lstExcluded As New List(Of String)
        Private m_oProject As Storage.ProjectConfig.ProjectsRow
        Private m_bAbort As Boolean
        Private m_iFiles As Integer
        Private m_lSize As Long

        ''' <summary>The excluded folders' paths (Nothing for none).</summary>
        Public Sub New(ByVal alExcludedFolderNames As ArrayList)
            If Not IsNothing(alExcludedFolderNames) Then
                For Each sFolder As String In alExcludedFolderNames
                    m_lstExcluded.Add(NormalisePath(sFolder))
                Next
            End If
        End Sub

        Private Shared Function NormalisePath(ByVal sPath As String) As String
            Return sPath.Replace("\", "/").TrimEnd("/"c).ToLowerInvariant
        End Function

        ''' <summary>Setting it to True makes the scan apply that project's filters.</summary>
        Public WriteOnly Property SearchInclusiveFilters(ByVal oProject As Storage.ProjectConfig.ProjectsRow) As Boolean
            Set(ByVal value As Boolean)
                m_oProject = If(value, oProject, Nothing)
            End Set
        End Property

        Public Property Abort() As Boolean
            Get
                Return m_bAbort
            End Get
            Set(ByVal value As Boolean)
                m_bAbort = value
            End Set
        End Property

        ''' <summary>The number of files found so far.</summary>
        Public ReadOnly Property Files() As Integer
            Get
                Return m_iFiles
            End Get
        End Property

        ''' <summary>The bytes of the files found so far.</summary>
        Public ReadOnly Property Size() As Long
            Get
                Return m_lSize
            End Get
        End Property

        Public Sub ScanFolder(ByVal sPath As String, ByVal sRelativeTo As String, ByVal sGroup As String, ByVal bRecurse As Boolean)
            Dim oFolder As IO.DirectoryInfo
            If m_bAbort Then Exit Sub
            If m_lstExcluded.Contains(NormalisePath(sPath)) Then Exit Sub

            RaiseEvent StatusFeedback("Scanning " & sPath)
            Try
                oFolder = New IO.DirectoryInfo(sPath)
                For Each oFI As IO.FileInfo In oFolder.GetFiles
                    If m_bAbort Then Exit Sub
                    RaiseEvent SetCurrentFile(QualifyPath(oFI.DirectoryName), oFI.Name, oFI.Length)
                    If PassesFilters(oFI) Then
                        m_iFiles += 1
                        m_lSize += oFI.Length
                        RaiseEvent FileFound(oFI, sPath, sRelativeTo, sGroup)
                    End If
                Next
                If bRecurse Then
                    ' Links are not followed: their targets may lie anywhere, or loop back.
                    For Each oChild As IO.DirectoryInfo In oFolder.GetDirectories
                        If (oChild.Attributes And IO.FileAttributes.ReparsePoint) = 0 Then ScanFolder(oChild.FullName, sRelativeTo, sGroup, True)
                    Next
                End If
            Catch ex As Exception
                GenericDebug.WarningFeedback("Could not scan " & sPath & ". Reason : " & ex.Message)
            End Try
        End Sub

        Private Function PassesFilters(ByVal oFI As IO.FileInfo) As Boolean
            If IsNothing(m_oProject) Then Return True
            Return PassesMask(oFI) AndAlso PassesAttributes(oFI) AndAlso PassesSize(oFI) AndAlso PassesDates(oFI)
        End Function

        ''' <summary>
        ''' FileTypeMask and CustomMask hold patterns separated by ";" or ",". With Include the file must
        ''' match one of them, without it a match leaves the file out. No pattern, no mask filter.
        ''' </summary>
        Private Function PassesMask(ByVal oFI As IO.FileInfo) As Boolean
            Dim sMasks As String = If(m_oProject.FileTypeMask, "") & ";" & m_oProject.CustomMask
            Dim asMasks() As String = sMasks.Split({";"c, ","c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(s) s.Trim).Where(Function(s) s <> "").ToArray
            If asMasks.Length = 0 Then Return True
            Dim bMatch As Boolean = asMasks.Any(Function(sMask) oFI.Name.ToLowerInvariant Like sMask.ToLowerInvariant)
            Return bMatch = m_oProject.Include
        End Function

        ''' <summary>
        ''' A file needs every attribute of one included filter (when there are any) and none of the
        ''' attributes of an excluded filter.
        ''' </summary>
        Private Function PassesAttributes(ByVal oFI As IO.FileInfo) As Boolean
            Dim iAttributes As Integer = CInt(oFI.Attributes)
            Dim aoIncluded() As DataRow = Storage.AttributeFilterHelper.GetAttributeFilters(True, m_oProject)
            If aoIncluded.Length > 0 AndAlso Not aoIncluded.Cast(Of Storage.ProjectConfig.AttributeFiltersRow).Any(Function(r) (iAttributes And r.Attributes) = r.Attributes) Then Return False
            Return Not Storage.AttributeFilterHelper.GetAttributeFilters(False, m_oProject).Cast(Of Storage.ProjectConfig.AttributeFiltersRow).Any(Function(r) (iAttributes And r.Attributes) <> 0)
        End Function

        ''' <summary>
        ''' The project's size limits (when active), then its size ranges: inside one included range
        ''' (when there are any) and inside no excluded range.
        ''' </summary>
        Private Function PassesSize(ByVal oFI As IO.FileInfo) As Boolean
            Dim lSize As Long = oFI.Length
            For Each oLimit As Storage.ProjectConfig.SizeFilterRow In m_oProject.GetSizeFilterRows
                If oLimit.Active Then
                    If Not oLimit.IsLowerLimitNull AndAlso lSize < oLimit.LowerLimit Then Return False
                    If Not oLimit.IsUpperLimitNull AndAlso lSize > oLimit.UpperLimit Then Return False
                End If
            Next
            Dim aoIncluded() As DataRow = Storage.SizeFilterHelper.GetSizeFilters(True, m_oProject)
            If aoIncluded.Length > 0 AndAlso Not aoIncluded.Cast(Of Storage.ProjectConfig.SizeFiltersRow).Any(Function(r) lSize >= r.LowerSize AndAlso lSize <= r.UpperSize) Then Return False
            Return Not Storage.SizeFilterHelper.GetSizeFilters(False, m_oProject).Cast(Of Storage.ProjectConfig.SizeFiltersRow).Any(Function(r) lSize >= r.LowerSize AndAlso lSize <= r.UpperSize)
        End Function

        ''' <summary>
        ''' An active date filter keeps a file when one of its checked times (modified, accessed,
        ''' created) lies in the range: from FromDate (or CountBackDays ago) to ToDate.
        ''' </summary>
        Private Function PassesDates(ByVal oFI As IO.FileInfo) As Boolean
            For Each oFilter As Storage.ProjectConfig.DateFilterRow In m_oProject.GetDateFilterRows
                If Not oFilter.Active Then Continue For
                Dim dtFrom As Date = Date.MinValue
                Dim dtTo As Date = Date.MaxValue
                If oFilter.UseFromDate Then
                    dtFrom = oFilter.FromDate
                ElseIf oFilter.UseCountBack Then
                    dtFrom = Now.AddDays(-oFilter.CountBackDays)
                End If
                If oFilter.UseToDate Then dtTo = oFilter.ToDate
                Dim lstTimes As New List(Of Date)
                If oFilter.Modified Then lstTimes.Add(oFI.LastWriteTime)
                If oFilter.Accessed Then lstTimes.Add(oFI.LastAccessTime)
                If oFilter.Created Then lstTimes.Add(oFI.CreationTime)
                If lstTimes.Count > 0 AndAlso Not lstTimes.Any(Function(d) d >= dtFrom AndAlso d <= dtTo) Then Return False
            Next
            Return True
        End Function
    End Class
End Namespace
