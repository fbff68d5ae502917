Imports System.Reflection
Imports ESSConnect

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The test database (made from db/ and stubs/SqlServer/ by the test command) opened as the
''' start opens it, signed in as the settings' user.
''' </summary>
Public Module TestDb
    Private mOpen As Boolean

    ''' <summary>Opens the database once and empties the given tables.</summary>
    Public Sub Reset(ByVal ParamArray tables As String())
        If Not mOpen Then
            Connect.ConnectionString = Environment.GetEnvironmentVariable("MELDADEX_TEST_DB")
            Global.MeldaDex.Program.LoadUser("admin")
            mOpen = True
        End If
        If tables.Length > 0 Then Connect.Execute("TRUNCATE " & String.Join(",", tables) & " RESTART IDENTITY CASCADE")
    End Sub

    Public Function Scalar(ByVal sql As String) As Object
        Return Connect.ExecuteScalar(sql)
    End Function
End Module

''' <summary>
''' A user at the screen: runs an action and answers each modal window it opens, reading each
''' message box, giving each file dialog the file name set here and reading and closing each
''' report preview.
''' </summary>
Public Class UserAtScreen
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>The text of each report previewed.</summary>
    Public ReadOnly Reports As New List(Of String)
    Public Property Answer As DialogResult = DialogResult.OK
    Public Property FileName As String = ""

    Public Sub Run(ByVal action As Action)
        Using t As New Timer With {.Interval = 100}
            AddHandler t.Tick, AddressOf Tick
            t.Start()
            action()
        End Using
    End Sub

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            Select Case f.GetType().Name
                Case "MessageBoxForm"
                    Messages.Add(CStr(Field(f, "msgbox_text")))
                    f.DialogResult = Answer
                Case "DialogForm"
                    Dim dialog As Object = Field(f, "owner")
                    CType(Field(dialog, "fileNameComboBox"), ComboBox).Text = FileName
                    CType(Field(dialog, "openSaveButton"), Button).PerformClick()
                Case Else
                    If f.Name = "XtraReportPreview" Then
                        Reports.Add(f.Controls("txtPreview").Text)
                        f.Close()
                    End If
            End Select
        Next
    End Sub

    Private Shared Function Field(ByVal o As Object, ByVal name As String) As Object
        Dim t As Type = o.GetType()
        While t IsNot Nothing
            Dim fi = t.GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
            If fi IsNot Nothing Then Return fi.GetValue(o)
            t = t.BaseType
        End While
        Throw New MissingFieldException(o.GetType().Name, name)
    End Function
End Class

''' <summary>Files for the tests: in the temp folder, Excel workbooks written from rows and read back.</summary>
Public Module TestFiles
    ''' <summary>A new file name in the temp folder, with that extension (".xls").</summary>
    Public Function TempFile(ByVal extension As String) As String
        Return IO.Path.Combine(IO.Path.GetTempPath(), "meldadex-" & Guid.NewGuid().ToString("N") & extension)
    End Function

    ''' <summary>
    ''' A workbook (.xls or .xlsx, by the extension) in the temp folder with one sheet of that name
    ''' holding the rows (texts as texts, any other value as a number), the first naming the columns.
    ''' </summary>
    Public Function ExcelFile(ByVal extension As String, ByVal sheetName As String, ByVal ParamArray rows As Object()()) As String
        Dim book As NPOI.SS.UserModel.IWorkbook = If(extension = ".xls", CType(New NPOI.HSSF.UserModel.HSSFWorkbook, NPOI.SS.UserModel.IWorkbook), New NPOI.XSSF.UserModel.XSSFWorkbook)
        Dim sheet = book.CreateSheet(sheetName)
        For r = 0 To rows.Length - 1
            Dim row = sheet.CreateRow(r)
            For c = 0 To rows(r).Length - 1
                If TypeOf rows(r)(c) Is String Then row.CreateCell(c).SetCellValue(CStr(rows(r)(c))) Else row.CreateCell(c).SetCellValue(CDbl(rows(r)(c)))
            Next
        Next
        Dim file As String = TempFile(extension)
        Using fs As New IO.FileStream(file, IO.FileMode.Create)
            book.Write(fs)
        End Using
        Return file
    End Function

    ''' <summary>A workbook (.xlsx) of the sheets DS1, DS2 ..., a sheet a row under the same header row.</summary>
    Public Function SheetPerRow(ByVal header As String(), ByVal ParamArray rows As String()()) As String
        Dim book As New NPOI.XSSF.UserModel.XSSFWorkbook
        For Each row In rows
            Dim sheet = book.CreateSheet("DS" & (book.NumberOfSheets + 1))
            For r = 0 To 1
                Dim cells = If(r = 0, header, row)
                Dim xlRow = sheet.CreateRow(r)
                For c = 0 To cells.Length - 1
                    xlRow.CreateCell(c).SetCellValue(cells(c))
                Next
            Next
        Next
        Dim file As String = TempFile(".xlsx")
        Using fs As New IO.FileStream(file, IO.FileMode.Create)
            book.Write(fs)
        End Using
        Return file
    End Function

    ''' <summary>The text of a cell of the first sheet of the workbook (.xls or .xlsx).</summary>
    Public Function Cell(ByVal file As String, ByVal row As Integer, ByVal col As Integer) As String
        Using fs As New IO.FileStream(file, IO.FileMode.Open, IO.FileAccess.Read)
            Return NPOI.SS.UserModel.WorkbookFactory.Create(fs).GetSheetAt(0).GetRow(row).GetCell(col).StringCellValue
        End Using
    End Function
End Module

''' <summary>What a user does on a screen that the controls give no method for.</summary>
Public Module ScreenActions
    ''' <summary>As the menu does when one picks the item.</summary>
    Public Sub Pick(ByVal item As DevExpress.XtraBars.BarItem)
        GetType(DevExpress.XtraBars.BarItem).GetMethod("PerformClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(item, Nothing)
    End Sub

    ''' <summary>Makes that row of the grid the current one, as a click on it does.</summary>
    Public Sub FocusRow(ByVal grid As DevExpress.XtraGrid.GridControl, ByVal row As Integer)
        Dim g As DataGridView = grid.Controls.OfType(Of DataGridView)().First()
        g.CurrentCell = g.Rows(row).Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible)
    End Sub
End Module
