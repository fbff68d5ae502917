Imports ESSConnect

Namespace ESS.Bussines
    ''' <summary>Changes to the students' records that the screens give as their own SQL.</summary>
    Public Class ChuyenDuLieu_Bussines
        Public Function CapNhat_ESSHoSo(ByVal strSQL As String) As Integer
            Return Connect.Execute(strSQL)
        End Function
    End Class
End Namespace
