' Stand-in for OLE DB's Excel provider (System.Data.OleDb with Microsoft.Jet/ACE, a Windows
' component; Mono's OleDb throws "OleDb is not implemented"): the connection and adapter members
' the program calls, reading the workbook through NPOI, its sheets as "Name$" tables whose first
' row names the columns. The types are in the namespace MeldaDex (and MeldaDex.OleDb, for the
' lines that write OleDb.OleDbConnection), so the program finds them before System.Data.OleDb.
Imports System.IO
Imports System.Text.RegularExpressions
Imports ExcelStandIn

Namespace MeldaDex
    Public Class OleDbConnection
        Public Sub New(ByVal connectionString As String)
            FileName = ExcelSheets.FileOf(connectionString)
        End Sub

        Friend ReadOnly Property FileName As String
        ' The workbook, held open from Open until Close as the provider holds it: others may read
        ' it but not write it.
        Private mWorkbook As FileStream

        Public Sub Open()
            If Not File.Exists(FileName) Then Throw New FileNotFoundException("Không tìm thấy tệp " & FileName, FileName)
            mWorkbook = New FileStream(FileName, FileMode.Open, FileAccess.Read, FileShare.Read)
        End Sub

        Public Sub Close()
            If mWorkbook IsNot Nothing Then mWorkbook.Dispose()
            mWorkbook = Nothing
        End Sub

        ''' <summary>The sheets (System.Data.OleDb.OleDbSchemaGuid.Tables): a TABLE_NAME "Name$" each.</summary>
        Public Function GetOleDbSchemaTable(ByVal schema As Guid, ByVal restrictions As Object()) As DataTable
            If schema <> System.Data.OleDb.OleDbSchemaGuid.Tables Then Throw New NotSupportedException("OLE DB stand-in: only the Tables schema")
            Return ExcelSheets.SheetTables(FileName)
        End Function
    End Class

    Public Class OleDbDataAdapter
        Private ReadOnly mSheet As String
        Private ReadOnly mConnection As OleDbConnection

        ''' <summary>selectCommandText: SELECT * FROM [Name$].</summary>
        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            Dim m = Regex.Match(selectCommandText, "^\s*SELECT\s+\*\s+FROM\s+\[([^\]]+)\]\s*$", RegexOptions.IgnoreCase)
            If Not m.Success Then Throw New NotSupportedException("OLE DB stand-in: only SELECT * FROM [Sheet$]")
            mSheet = m.Groups(1).Value.Trim("'"c).TrimEnd("$"c)
            mConnection = selectConnection
        End Sub

        ''' <summary>Adds the sheet's rows (and columns) to the table; gives the number of rows.</summary>
        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Dim sheet = ExcelSheets.OpenWorkbook(mConnection.FileName).GetSheet(mSheet)
            If sheet Is Nothing Then Throw New ArgumentException("Không có trang tính '" & mSheet & "$'")
            Dim rows As DataTable = ExcelSheets.ToTable(sheet, True)
            dataTable.Merge(rows)
            Return rows.Rows.Count
        End Function
    End Class
End Namespace

Namespace MeldaDex.OleDb
    Public Class OleDbConnection
        Inherits MeldaDex.OleDbConnection

        Public Sub New(ByVal connectionString As String)
            MyBase.New(connectionString)
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Inherits MeldaDex.OleDbDataAdapter

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As MeldaDex.OleDbConnection)
            MyBase.New(selectCommandText, selectConnection)
        End Sub
    End Class
End Namespace
