Namespace ESS.Objects
    ''' <summary>An alumnus added by hand or imported (STU_DanhSachCuuSinhVien).</summary>
    Public Class DanhSachCuuSinhVien
        Public Property ID_ds As Integer
        Public Property Ho_ten As String
        ''' <summary>A date, a date's text (dd/MM/yyyy) or Nothing.</summary>
        Public Property Ngay_sinh As Object
        Public Property SDT As String
        Public Property Email As String
        Public Property Khoa_hoc As String
        Public Property Chuyen_nganh As String
        Public Property Don_vi_cong_tac As String
        Public Property Dia_chi_cong_tac As String
        Public Property Chuc_vu_cong_tac As String
        Public Property Ghi_chu As String
    End Class
End Namespace
