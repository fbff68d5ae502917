Namespace ESSUtility
    Partial Public Class ExportCommon
        ''' <summary>As ExportFromDevGridViewToExcel, for a Windows Forms grid: its visible columns and rows as shown.</summary>
        Public Sub ExportFromDataGridViewToExcel(ByVal grd As DataGridView, ByVal sFileName As String, ByVal iRow As Integer, ByVal iCol As Integer, ByVal sFontName As String, ByVal iFontSize As Integer)
            ' Columns are ordered by DisplayIndex, so a column the user dragged keeps its shown
            ' place. Hidden columns are left out.
            Dim columns = grd.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).ToList()
            ' The grid's blank new row is skipped. Each cell is written as its FormattedValue
            ' text, and Nothing becomes "" through Convert.ToString.
            ExportToExcel(columns.Select(Function(c) c.HeaderText).ToList(),
                          grd.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CType(columns.Select(Function(c) Convert.ToString(r.Cells(c.Index).FormattedValue)).ToList(), IList(Of String))),
                          sFileName, iRow, iCol, sFontName, iFontSize)
        End Sub
    End Class
End Namespace
