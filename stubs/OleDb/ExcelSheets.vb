' Shared by the stand-ins for Spire.Xls, OLE DB's Excel provider and ADODB: a workbook (.xls or
' .xlsx) and its sheets read through NPOI, a sheet as a table whose first row gives the column
' names.
Imports System.Data.Common
Imports System.IO
Imports NPOI.SS.UserModel

Namespace ExcelStandIn
    Friend Module ExcelSheets
        ''' <summary>The workbook named by the "Data Source" of an OLE DB connection string.</summary>
        Public Function FileOf(ByVal connectionString As String) As String
            Dim builder As New DbConnectionStringBuilder With {.ConnectionString = connectionString}
            Return CStr(builder("Data Source"))
        End Function

        Public Function OpenWorkbook(ByVal path As String) As IWorkbook
            Using fs As New FileStream(path, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                Return WorkbookFactory.Create(fs)
            End Using
        End Function

        ''' <summary>The sheets' names as OLE DB gives them, "Name$", in the workbook's order.</summary>
        Public Function SheetTables(ByVal path As String) As DataTable
            Dim dt As New DataTable
            dt.Columns.Add("TABLE_NAME", GetType(String))
            Dim book = OpenWorkbook(path)
            For i As Integer = 0 To book.NumberOfSheets - 1
                dt.Rows.Add(book.GetSheetName(i) & "$")
            Next
            Return dt
        End Function

        ''' <summary>
        ''' The sheet's rows under its first row, which names the columns (a blank name is F1, F2 ...
        ''' by position). Typed: a column whose cells are all numbers holds Doubles, all dates
        ''' DateTimes, else the cells' text; untyped: always the text.
        ''' </summary>
        Public Function ToTable(ByVal sheet As ISheet, ByVal typed As Boolean) As DataTable
            Dim dt As New DataTable(sheet.SheetName)
            Dim header As IRow = sheet.GetRow(sheet.FirstRowNum)
            If header Is Nothing Then Return dt
            Dim format As New DataFormatter(Globalization.CultureInfo.CurrentCulture)
            Dim width As Integer = header.LastCellNum
            Dim rows As New List(Of IRow)
            For r As Integer = sheet.FirstRowNum + 1 To sheet.LastRowNum
                Dim row = sheet.GetRow(r)
                If row IsNot Nothing AndAlso row.Cells.Any(Function(c) c.CellType <> CellType.Blank) Then rows.Add(row)
            Next
            For c As Integer = 0 To width - 1
                Dim name As String = format.FormatCellValue(header.GetCell(c)).Trim()
                If name = "" OrElse dt.Columns.Contains(name) Then name = "F" & (c + 1)
                Dim cells = rows.Select(Function(row) row.GetCell(c)).Where(Function(cell) cell IsNot Nothing AndAlso cell.CellType <> CellType.Blank).ToList()
                Dim type As Type = GetType(String)
                If typed AndAlso cells.Count > 0 AndAlso cells.All(Function(cell) Kind(cell) = CellType.Numeric) Then
                    type = If(cells.All(Function(cell) DateUtil.IsCellDateFormatted(cell)), GetType(Date), GetType(Double))
                End If
                dt.Columns.Add(name, type)
            Next
            For Each row In rows
                Dim values(width - 1) As Object
                For c As Integer = 0 To width - 1
                    Dim cell = row.GetCell(c)
                    If cell Is Nothing OrElse cell.CellType = CellType.Blank Then
                        values(c) = DBNull.Value
                    ElseIf dt.Columns(c).DataType Is GetType(Date) Then
                        values(c) = cell.DateCellValue
                    ElseIf dt.Columns(c).DataType Is GetType(Double) Then
                        values(c) = cell.NumericCellValue
                    Else
                        values(c) = format.FormatCellValue(cell)
                    End If
                Next
                dt.Rows.Add(values)
            Next
            Return dt
        End Function

        ''' <summary>The cell's type, a formula's by its result.</summary>
        Private Function Kind(ByVal cell As ICell) As CellType
            Return If(cell.CellType = CellType.Formula, cell.CachedFormulaResultType, cell.CellType)
        End Function
    End Module
End Namespace
