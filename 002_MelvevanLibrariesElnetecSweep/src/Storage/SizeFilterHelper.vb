Namespace Storage
Public Class SizeFilterHelper
    
    ''' <summary>
    ''' The row is linked to the project both by its parent relation and by a copy of ProjectName,
    ''' which GetSizeFilters selects on.
    ''' </summary>
    Public Shared Function AddSizeFilter(ByVal lLowerSize As Long, ByVal lUpperSize As Long, ByVal bIncluded As Boolean, ByVal oProj As ProjectConfig.ProjectsRow) As ProjectConfig.SizeFiltersRow
        Dim oSizeFilterRow As ProjectConfig.SizeFiltersRow = g_dsProjects.SizeFilters.NewSizeFiltersRow
        oSizeFilterRow.SetParentRow(oProj)
        oSizeFilterRow.Included = bIncluded
        oSizeFilterRow.LowerSize = lLowerSize
        oSizeFilterRow.UpperSize = lUpperSize
        oSizeFilterRow.ProjectName = oProj.ProjectName
        g_dsProjects.SizeFilters.AddSizeFiltersRow(oSizeFilterRow)
        Return oSizeFilterRow
    End Function
    
    Public Shared Function GetSizeFilters(ByVal bIncluded As Boolean, ByVal oProj As ProjectConfig.ProjectsRow) As System.Data.DataRow()
        ' Quotes in the name are doubled for the filter expression, so Docs' Backup becomes
        ' 'Docs'' Backup'; the Boolean becomes True or False for the Included column.
        Dim drSizeFiltersRows() As System.Data.DataRow = g_dsProjects.SizeFilters.Select("ProjectName = '" & oProj.ProjectName.Replace("'", "''") & "' AND Included = " & CType(bIncluded, String))
        Return drSizeFiltersRows
    End Function
    
End Class
End Namespace
