Imports System.IO
Imports DevExpress.XtraGrid.Views.Grid
Imports NPOI.HSSF.UserModel
Imports NPOI.SS.UserModel
Imports NPOI.XSSF.UserModel

Namespace ESSUtility
    ''' <summary>Writes what a grid or a table holds to an Excel workbook.</summary>
    Partial Public Class ExportCommon
        ''' <summary>
        ''' Writes the view's visible columns (captions first) and rows, from row iRow and column
        ''' iCol (1-based), in the given font. With no file name, a save dialog asks for one.
        ''' </summary>
        Public Sub ExportFromDevGridViewToExcel(ByVal view As GridView, ByVal sFileName As String, ByVal iRow As Integer, ByVal iCol As Integer, ByVal sFontName As String, ByVal iFontSize As Integer)
            Dim columns = view.VisibleColumns
            ExportToExcel(columns.Select(Function(c) c.Caption).ToList(),
                          Enumerable.Range(0, view.RowCount).Select(Function(r) columns.Select(Function(c) view.GetRowCellDisplayText(r, c)).ToList()),
                          sFileName, iRow, iCol, sFontName, iFontSize)
        End Sub

        ''' <summary>
        ''' Writes the captions and then the rows as text, from row iRow and column iCol (1-based),
        ''' in the given font, to an .xlsx workbook if the file name ends so, else to an .xls one.
        ''' With no file name, a save dialog asks for one. Tells and gives the file written ("" when
        ''' the dialog was cancelled).
        ''' </summary>
        Public Function ExportToExcel(ByVal captions As IList(Of String), ByVal rows As IEnumerable(Of IList(Of String)), ByVal sFileName As String, ByVal iRow As Integer, ByVal iCol As Integer, ByVal sFontName As String, ByVal iFontSize As Integer)
            If String.IsNullOrEmpty(sFileName) Then
                Using dlg As New SaveFileDialog With {.Filter = "Excel (*.xls)|*.xls|Excel (*.xlsx)|*.xlsx", .DefaultExt = "xls"}
                    If dlg.ShowDialog() <> DialogResult.OK Then Return ""
                    sFileName = dlg.FileName
                End Using
            End If
            Dim book As IWorkbook = If(sFileName.EndsWith(".xlsx", StringComparison.OrdinalIgnoreCase), CType(New XSSFWorkbook, IWorkbook), New HSSFWorkbook)
            Dim sheet = book.CreateSheet("Sheet1")
            Dim font = book.CreateFont()
            font.FontName = sFontName
            font.FontHeightInPoints = CShort(iFontSize)
            Dim style = book.CreateCellStyle()
            style.SetFont(font)
            Dim r As Integer = iRow - 1
            For Each line In {captions}.Concat(rows)
                Dim row = sheet.CreateRow(r)
                For c As Integer = 0 To line.Count - 1
                    Dim cell = row.CreateCell(iCol - 1 + c)
                    cell.CellStyle = style
                    cell.SetCellValue(line(c))
                Next
                r += 1
            Next
            Using fs As New FileStream(sFileName, FileMode.Create, FileAccess.Write)
                book.Write(fs)
            End Using
            MsgBox("Xuất Excel thành công: " & sFileName, MsgBoxStyle.Information, "Thông báo")
            Return sFileName
        End Function
    End Class
End Namespace
