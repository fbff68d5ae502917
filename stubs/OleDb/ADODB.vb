' Stand-in for ADODB (ActiveX Data Objects, a COM library of Windows, with the Jet provider): the
' sheet list of an Excel workbook that the program reads through
' Connection.OpenSchema(adSchemaTables), read through NPOI (a TABLE_NAME "Name$" per sheet).
Imports ExcelStandIn

Namespace ADODB
    Public Enum SchemaEnum
        adSchemaTables = 20
    End Enum

    Public Enum ObjectStateEnum
        adStateClosed = 0
        adStateOpen = 1
    End Enum

    Public Class Connection
        Private mFile As String

        ''' <summary>adStateOpen from Open until Close.</summary>
        Public ReadOnly Property State As Integer

        Public Sub Open(ByVal ConnectionString As String)
            mFile = ExcelSheets.FileOf(ConnectionString)
            If Not IO.File.Exists(mFile) Then Throw New IO.FileNotFoundException("Không tìm thấy tệp " & mFile, mFile)
            _State = ObjectStateEnum.adStateOpen
        End Sub

        Public Sub Close()
            _State = ObjectStateEnum.adStateClosed
        End Sub

        Public Function OpenSchema(ByVal Schema As SchemaEnum) As Recordset
            Return New Recordset With {.Rows = ExcelSheets.SheetTables(mFile)}
        End Function
    End Class

    ''' <summary>Rows read one at a time: Fields of the current row until EOF.</summary>
    Public Class Recordset
        Friend Rows As New DataTable
        Private mPosition As Integer

        Public ReadOnly Property EOF As Boolean
            Get
                Return mPosition >= Rows.Rows.Count
            End Get
        End Property

        Public ReadOnly Property Fields As Fields
            Get
                Return New Fields(Rows.Rows(mPosition))
            End Get
        End Property

        Public Sub MoveNext()
            mPosition += 1
        End Sub

        Public Sub Close()
            Rows = New DataTable
            mPosition = 0
        End Sub
    End Class

    Public Class Fields
        Private ReadOnly mRow As DataRow

        Friend Sub New(ByVal row As DataRow)
            mRow = row
        End Sub

        Default Public ReadOnly Property Item(ByVal Name As String) As Field
            Get
                Return New Field(mRow(Name))
            End Get
        End Property
    End Class

    Public Class Field
        Friend Sub New(ByVal value As Object)
            Me.Value = value
        End Sub

        Public ReadOnly Property Value As Object
    End Class
End Namespace
