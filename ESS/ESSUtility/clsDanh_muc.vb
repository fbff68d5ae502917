Imports ESSConnect

Namespace ESSUtility
    ''' <summary>Lists that the screens give as their own SELECT.</summary>
    Public Class clsDanh_muc
        Public Function CatalogueLoadSQL(ByVal strSQL As String) As DataTable
            Return Connect.SelectTable(strSQL)
        End Function
    End Class
End Namespace
