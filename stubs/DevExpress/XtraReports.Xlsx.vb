' Stand-in for DevExpress (not to be had here): an XtraReport exported as an Excel workbook, a
' sheet whose rows are the printed lines of every page, one cell per text.
Imports System.IO
Imports NPOI.XSSF.UserModel

Namespace DevExpress.XtraReports.UI
    Partial Public Class XtraReport
        ''' <summary>Writes the printed lines to the stream as an .xlsx workbook of one sheet.</summary>
        Public Sub ExportToXlsx(ByVal stream As Stream)
            Dim book As New XSSFWorkbook
            Dim sheet = book.CreateSheet("Sheet1")
            If Not mCreated Then CreateDocument()
            For Each line In Pages.SelectMany(Function(page) page.Lines)
                Dim row = sheet.CreateRow(sheet.PhysicalNumberOfRows)
                For c As Integer = 0 To line.Length - 1
                    row.CreateCell(c).SetCellValue(line(c))
                Next
            Next
            ' NPOI closes the stream it writes to: write to one of its own.
            Using ms As New MemoryStream
                book.Write(ms)
                Dim bytes = ms.ToArray()
                stream.Write(bytes, 0, bytes.Length)
            End Using
        End Sub
    End Class
End Namespace
