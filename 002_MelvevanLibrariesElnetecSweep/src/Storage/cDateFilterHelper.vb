' Returns a project's date filter row, creating an inactive default row on demand.
Option Strict On
Namespace Storage
    Public Class cDateFilterHelper

        Public Shared Function GetFilter(ByVal oProj As ProjectConfig.ProjectsRow, ByVal bAllowCreate As Boolean) _
                            As ProjectConfig.DateFilterRow

            Dim oRow As ProjectConfig.DateFilterRow
            ' With no row and bAllowCreate True, a default is added: Modified dates only, a range
            ' from three days ago to now and a 30-day count-back, all switched off. With
            ' bAllowCreate False and no row, index 0 of the empty array throws.
            If (oProj.GetDateFilterRows.Length = 0) And bAllowCreate Then
                oRow = g_dsProjects.DateFilter.NewDateFilterRow
                oRow.SetParentRow(oProj)
                oRow.Active = False
                oRow.Modified = True
                oRow.Accessed = False
                oRow.Created = False
                oRow.FromDate = Now.AddDays(-3)
                oRow.ToDate = Now
                oRow.UseFromDate = False
                oRow.UseToDate = False
                oRow.UseCountBack = False
                oRow.CountBackDays = 30
                g_dsProjects.DateFilter.AddDateFilterRow(oRow)
            Else
                oRow = oProj.GetDateFilterRows(0)
            End If

            Return oRow

        End Function

    End Class
End Namespace
