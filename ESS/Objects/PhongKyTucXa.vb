Namespace ESS.Objects
    ''' <summary>
    ''' A stay in a dormitory room (STU_DanhSachSinhVienKTX): the room, the school year and term,
    ''' the move-in and move-out with their notes. Dates left at Nothing are not set.
    ''' </summary>
    Public Class PhongKyTucXa
        Inherits ESSPhongKyTucXa

        Public Property Nam_hoc As String = ""
        Public Property Hoc_ky As String = ""
        Public Property Ngay_nhap_phong As Date
        Public Property Ghi_chu_nhap_phong As String = ""
        Public Property Ngay_tra_phong As Date
        Public Property Ghi_chu_tra_phong As String = ""
        Public Property Ghi_chu As String = ""
        ''' <summary>The months of the term's stay counted in this room.</summary>
        Public Property So_thang_da_o As Integer
        ''' <summary>True while the resident lives in the room.</summary>
        Public Property Dang_o_KTX As Boolean = True
    End Class
End Namespace
