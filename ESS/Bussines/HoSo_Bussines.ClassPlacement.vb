Imports System.Data.SqlClient
Imports ESSConnect

Namespace ESS.Bussines
    ''' <summary>The students' records (STU_HoSoSinhVien).</summary>
    Partial Public Class HoSo_Bussines
        ''' <summary>Deletes the student's record, with the student's places in class lists.</summary>
        Public Sub Xoa_ESSHoSo(ByVal ID_sv As Object)
            Connect.ExecuteSP("STU_HoSoSinhVien_Delete", New SqlParameter() {New SqlParameter("@ID_sv", CInt(ID_sv))})
        End Sub
    End Class
End Namespace
