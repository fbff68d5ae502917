Namespace ESS.Objects
    ''' <summary>A student in a scholarship decision (HB_DanhSachQuyetDinhChiTiet).</summary>
    Public Class ESSDanhSachHocBong
        Public Property ID_qd_hb As Integer
        ''' <summary>The fund's allocation the scholarship is paid from (STU_QuyHocBongPhanBo).</summary>
        Public Property ID_phan_bo As Integer
        Public Property ID_sv As Integer
        ''' <summary>The scholarship classification (HB_PhanLoaiHocBong).</summary>
        Public Property ID_xep_loai_hb As Integer
        Public Property ID_xep_loai_ht As Integer
        Public Property ID_xep_loai_rl As Integer
        ''' <summary>The amounts: study scholarship, policy scholarship.</summary>
        Public Property HB_HT As Decimal
        Public Property HB_CS As Decimal
        ''' <summary>Conduct score; study averages (4-point and 10-point), bonus, and the averages the scholarship was judged on.</summary>
        Public Property TBCRL As Double
        Public Property TBCHT As Double
        Public Property TBCHT10 As Double
        Public Property Diem_thuong As Double
        Public Property TBCHT_HB As Double
        Public Property TBCHT10_HB As Double
        ''' <summary>Credits studied, accumulated, retaken and re-examined.</summary>
        Public Property So_tc_hoc_tap As Integer
        Public Property So_tc_tich_luy As Integer
        Public Property So_tc_hoc_lai As Integer
        Public Property So_tc_thi_lai As Integer
        Public Property Khong_dat_mon_chung_chi As Boolean
        Public Property Dat_tien_do As Boolean
        ''' <summary>1 awarded, 0 not, -1 not judged.</summary>
        Public Property Dat_hb As Integer
    End Class
End Namespace
