Namespace ESS.Objects
    ''' <summary>What ThongTinSinhVien_Bussines tells of a student.</summary>
    Public Class ESSThongTinSinhVien
        Public Property ID_sv As Integer
        ''' <summary>The class the student studies in (else the last one); 0: none.</summary>
        Public Property ID_lop As Integer
    End Class
End Namespace
