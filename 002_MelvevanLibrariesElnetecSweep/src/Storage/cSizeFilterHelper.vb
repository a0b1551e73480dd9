Imports Melvevan.Libraries.ElnetecSweep.Storage
Imports Melvevan.Libraries.ElnetecSweep.General

Namespace Storage

 Public Class cSizeFilterHelper

    Public Shared Function GetFilter(ByVal oProj As ProjectConfig.ProjectsRow, ByVal bAllowCreate As Boolean) As ProjectConfig.SizeFilterRow

        ' With bAllowCreate False the project must already have a size filter row, or indexing the
        ' empty array throws. Only the first row is ever used.
        If oProj.GetSizeFilterRows().Length = 0 And bAllowCreate = True Then
            ' Create a size filter row
            GetFilter = g_dsProjects.SizeFilter.NewSizeFilterRow()
            GetFilter.SetParentRow(oProj)
            GetFilter.Active = False
            GetFilter.SetLowerLimitNull()      ' Set Empty Filters
            GetFilter.SetUpperLimitNull()      ' Set Empty Filters

            'Add the row
            g_dsProjects.SizeFilter.AddSizeFilterRow(GetFilter)
        Else
            ' Get existing size filter
            GetFilter = oProj.GetSizeFilterRows()(0)
        End If

    End Function

End Class

End Namespace
