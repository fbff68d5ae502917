Imports System.IO
Imports DevExpress.XtraGrid.Views.Grid
Imports NPOI.HSSF.UserModel

Namespace ESSUtility
    ''' <summary>Writes what a grid shows to an Excel (.xls) workbook.</summary>
    Public Class ExportCommon
        ''' <summary>
        ''' Writes the view's visible columns (captions first) and rows, from row iRow and column
        ''' iCol (1-based), in the given font. With no file name, a save dialog asks for one.
        ''' </summary>
        Public Sub ExportFromDevGridViewToExcel(ByVal view As GridView, ByVal sFileName As String, ByVal iRow As Integer, ByVal iCol As Integer, ByVal sFontName As String, ByVal iFontSize As Integer)
            If String.IsNullOrEmpty(sFileName) Then
                Using dlg As New SaveFileDialog With {.Filter = "Excel (*.xls)|*.xls", .DefaultExt = "xls"}
                    If dlg.ShowDialog() <> DialogResult.OK Then Exit Sub
                    sFileName = dlg.FileName
                End Using
            End If
            Dim book As New HSSFWorkbook
            Dim sheet = book.CreateSheet("Sheet1")
            Dim font = book.CreateFont()
            font.FontName = sFontName
            font.FontHeightInPoints = CShort(iFontSize)
            Dim style = book.CreateCellStyle()
            style.SetFont(font)
            Dim columns = view.VisibleColumns
            For r As Integer = -1 To view.RowCount - 1
                Dim row = sheet.CreateRow(iRow - 1 + r + 1)
                For c As Integer = 0 To columns.Count - 1
                    Dim cell = row.CreateCell(iCol - 1 + c)
                    cell.CellStyle = style
                    cell.SetCellValue(If(r < 0, columns(c).Caption, view.GetRowCellDisplayText(r, columns(c))))
                Next
            Next
            Using fs As New FileStream(sFileName, FileMode.Create, FileAccess.Write)
                book.Write(fs)
            End Using
            MsgBox("Xuất Excel thành công: " & sFileName, MsgBoxStyle.Information, "Thông báo")
        End Sub
    End Class
End Namespace
