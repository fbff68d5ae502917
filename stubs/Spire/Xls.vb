' Stand-in for Spire.Xls (E-iceblue's Excel library, not to be had here): the workbook and
' worksheet members the program calls, handing on to NPOI. A new workbook has no sheets; a
' sheet exports as a table of texts whose first row names the columns.
Imports System.IO
Imports ExcelStandIn
Imports NPOI.SS.UserModel
Imports NPOI.XSSF.UserModel

Namespace Spire.Xls
    Public Enum ExcelVersion
        Version2013
    End Enum

    Partial Public Class Workbook
        Friend Book As IWorkbook = New XSSFWorkbook()

        Public Sub New()
            Worksheets = New WorksheetsCollection(Me)
        End Sub

        Public ReadOnly Property Worksheets As WorksheetsCollection
        Public Property Version As ExcelVersion = ExcelVersion.Version2013

        Public Sub LoadFromFile(ByVal fileName As String)
            Book = ExcelSheets.OpenWorkbook(fileName)
        End Sub

        ''' <summary>Writes the workbook as .xlsx (Excel 2007 and after).</summary>
        Public Sub SaveToFile(ByVal fileName As String, ByVal version As ExcelVersion)
            Using fs As New FileStream(fileName, FileMode.Create, FileAccess.Write)
                Book.Write(fs)
            End Using
        End Sub
    End Class

    Public Class Worksheet
        Friend ReadOnly Sheet As ISheet

        Friend Sub New(ByVal sheet As ISheet)
            Me.Sheet = sheet
        End Sub

        Public Property Name As String
            Get
                Return Sheet.SheetName
            End Get
            Set(ByVal value As String)
                Sheet.Workbook.SetSheetName(Sheet.Workbook.GetSheetIndex(Sheet), value)
            End Set
        End Property

        ''' <summary>The sheet's rows under its first row, which names the columns, as texts.</summary>
        Public Function ExportDataTable() As DataTable
            Return ExcelSheets.ToTable(Sheet, False)
        End Function
    End Class

    Public Class WorksheetsCollection
        Implements IEnumerable(Of Worksheet)

        Private ReadOnly mOwner As Workbook

        Friend Sub New(ByVal owner As Workbook)
            mOwner = owner
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return mOwner.Book.NumberOfSheets
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Worksheet
            Get
                Return New Worksheet(mOwner.Book.GetSheetAt(index))
            End Get
        End Property

        ''' <summary>The sheet of that name; Nothing when there is none.</summary>
        Default Public ReadOnly Property Item(ByVal name As String) As Worksheet
            Get
                Dim sheet = mOwner.Book.GetSheet(name)
                Return If(sheet Is Nothing, Nothing, New Worksheet(sheet))
            End Get
        End Property

        Public Sub Clear()
            For i As Integer = Count - 1 To 0 Step -1
                mOwner.Book.RemoveSheetAt(i)
            Next
        End Sub

        ''' <summary>Adds a copy of a sheet (of any workbook) at the end: its name and cell values.</summary>
        Public Function AddCopy(ByVal source As Worksheet) As Worksheet
            Dim sheet = mOwner.Book.CreateSheet(source.Name)
            For Each row As IRow In source.Sheet
                Dim copy = sheet.CreateRow(row.RowNum)
                For Each cell In row.Cells
                    Dim target = copy.CreateCell(cell.ColumnIndex)
                    Select Case If(cell.CellType = CellType.Formula, cell.CachedFormulaResultType, cell.CellType)
                        Case CellType.Numeric
                            target.SetCellValue(cell.NumericCellValue)
                        Case CellType.Boolean
                            target.SetCellValue(cell.BooleanCellValue)
                        Case CellType.String
                            target.SetCellValue(cell.StringCellValue)
                    End Select
                Next
            Next
            Return New Worksheet(sheet)
        End Function

        Public Function GetEnumerator() As IEnumerator(Of Worksheet) Implements IEnumerable(Of Worksheet).GetEnumerator
            Return Enumerable.Range(0, Count).Select(Function(i) Item(i)).GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class
End Namespace
