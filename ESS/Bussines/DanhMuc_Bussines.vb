Imports ESSConnect

Namespace ESS.Bussines
    ''' <summary>Catalogue lists and statements that the screens give as their own SQL.</summary>
    Public Class DanhMuc_Bussines
        Public Function LoadDanhMuc(ByVal strSQL As String) As DataTable
            Return Connect.SelectTable(strSQL)
        End Function

        Public Function DanhMuc_Load(ByVal strSQL As String) As DataTable
            Return LoadDanhMuc(strSQL)
        End Function

        ''' <summary>A catalogue's ID and name columns, ordered by name.</summary>
        Public Function DanhMuc_Load(ByVal Ten_bang As String, ByVal Cot_ID As String, ByVal Cot_ten As String) As DataTable
            Return LoadDanhMuc("SELECT " & Cot_ID & ", " & Cot_ten & " FROM " & Ten_bang & " ORDER BY " & Cot_ten)
        End Function

        ''' <summary>As above; with Loc, only the rows whose name contains Chua (e.g. the dormitory buildings, "KTX").</summary>
        Public Function DanhMuc_Load(ByVal Ten_bang As String, ByVal Cot_ID As String, ByVal Cot_ten As String, ByVal Chua As String, ByVal Loc As Boolean) As DataTable
            Dim dt As DataTable = DanhMuc_Load(Ten_bang, Cot_ID, Cot_ten)
            If Not Loc Then Return dt
            Dim dv As New DataView(dt)
            dv.RowFilter = "[" & dt.Columns(1).ColumnName & "] LIKE '%" & Chua.Replace("'", "''").Replace("[", "[[]").Replace("%", "[%]").Replace("*", "[*]") & "%'"
            Return dv.ToTable()
        End Function

        Public Function Execute(ByVal strSQL As String) As Integer
            Return Connect.Execute(strSQL)
        End Function
    End Class
End Namespace
