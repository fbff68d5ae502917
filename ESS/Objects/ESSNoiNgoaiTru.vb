Namespace ESS.Objects
    ''' <summary>
    ''' A student's stay in the dormitory or off campus (STU_NoiNgoaiTru), from Tu_ngay to
    ''' Den_ngay ("": still there).
    ''' </summary>
    Public Class ESSNoiNgoaiTru
        Public Property ID_sv As Integer
        Public Property Tu_ngay As Date
        Public Property Den_ngay As String = ""
        Public Property Lan_chuyen As Integer
        Public Property Trang_thai As Integer
        Public Property ID_phong_ktx As Integer
        Public Property Dia_chi As String = ""
        Public Property So_nha As String = ""
        Public Property ID_tinh As Integer
        Public Property ID_huyen As Integer
        Public Property ID_xa As Integer
        Public Property ID_phuong As Integer
        Public Property Ten_chu_ho As String = ""
        Public Property Dien_thoai_GD As String = ""
        ''' <summary>The student's own phone.</summary>
        Public Property Dien_thoai As String = ""
        Public Property Ghi_chu As String = ""
    End Class
End Namespace
