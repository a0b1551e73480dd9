Option Strict On
Namespace Storage
    ''' <summary>
    ''' Shared helpers for AttributeFiltersRows. Each row holds one attribute value and whether it
    ''' is included.
    ''' </summary>
    Public Class AttributeFilterHelper
        ''' <summary>
        ''' Adds an AttributeFilterRow to the ProjectConfig Dataset
        ''' </summary>
        ''' <param name="eAttr">The File Attribute being added, as a filter.</param>
        ''' <param name="bIncluded">Determines if the file having this attribute <b>IS</b> or <b>IS NOT</b>
        ''' filtered on during sweep operations.</param>
        ''' <remarks>Created because Attribute Filters were requiring more than 2 states and order of precedence
        ''' became important, having non-atomic rows was becoming troublesome. New rows were created for each
        ''' Attribute to be filtered on.</remarks>
        Public Shared Function AddAttributeFilter(ByVal eAttr As IO.FileAttributes, ByVal bIncluded As Boolean, ByVal oProj As ProjectConfig.ProjectsRow) _
                            As ProjectConfig.AttributeFiltersRow
            Dim oRow As ProjectConfig.AttributeFiltersRow = g_dsProjects.AttributeFilters.NewAttributeFiltersRow
            oRow.SetParentRow(oProj)
            oRow.Included = bIncluded
            ' The enum is stored as its integer value. Combined flags make one value: ReadOnly (1)
            ' Or Hidden (2) is stored as 3.
            oRow.Attributes = CInt(eAttr)
            oRow.ProjectName = oProj.ProjectName
            g_dsProjects.AttributeFilters.AddAttributeFiltersRow(oRow)
            Return oRow
        End Function

        ''' <summary>
        ''' Gets the Specified Attribute filter from the AttributeFilters Table
        ''' </summary>
        ''' <param name="eAttr">Attribute to retrieve filter for</param>
        ''' <param name="bIncluded">Determines if the Attribute <b>IS</b> or <b>IS NOT</b>
        ''' filtered on</param>
        ''' <returns>AttributeFiltersRow</returns>
        Public Shared Function GetAttributeFilter(ByVal eAttr As IO.FileAttributes, ByVal bIncluded As Boolean, _
                        ByVal oProj As ProjectConfig.ProjectsRow) As ProjectConfig.AttributeFiltersRow
            ' Attributes must match exactly, so a lookup for ReadOnly (1) does not find a row
            ' stored as 3. CStr(bIncluded) gives True or False, which the expression reads as a
            ' boolean literal.
            Dim dtRows() As System.Data.DataRow = Nothing
            Dim oResult As ProjectConfig.AttributeFiltersRow = Nothing
            '
            dtRows = g_dsProjects.AttributeFilters.Select("ProjectName = '" & oProj.ProjectName.Replace("'", "''") & _
                        "' AND Attributes = " & CStr(CInt(eAttr)) & _
                        " AND Included = " & CStr(bIncluded))
            '
            If dtRows.Length > 0 Then
                ' Only the first matching row is returned. Nothing is returned when no row
                ' matches.
                oResult = DirectCast(dtRows(0), ProjectConfig.AttributeFiltersRow)
            End If
            '
            Return oResult
        End Function

        ''' <summary>
        ''' Returns an array of <b>TRUE</b> or <b>FALSE</b> AttributeFiltersRows
        ''' </summary>
        ''' <param name="bIncluded">Determines if the Attribute Filter is <b>TRUE</b> 
        ''' or <b>FALSE</b></param>
        ''' <returns>Array</returns>
        ''' <remarks>Used to build hashtables, for testing file inclusion, by several
        ''' Cmdlets.</remarks>
        Public Shared Function GetAttributeFilters(ByVal bIncluded As Boolean, ByVal oProj As ProjectConfig.ProjectsRow) As System.Data.DataRow()
            ' Returns an empty array when no rows match. Callers cast each element to
            ' AttributeFiltersRow.
            Return g_dsProjects.AttributeFilters.Select("ProjectName = '" & oProj.ProjectName.Replace("'", "''") & _
                        "' AND Included = " & CStr(bIncluded))
        End Function

    End Class
End Namespace
