Imports ESSConnect

Namespace ESS.Bussines
    ''' <summary>Catalogue lists that the screens read with their own SQL.</summary>
    Public Class DanhMuc_Bussines
        Public Function LoadDanhMuc(ByVal strSQL As String) As DataTable
            Return Connect.SelectTable(strSQL)
        End Function
    End Class
End Namespace
