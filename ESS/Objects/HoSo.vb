Namespace ESS.Objects
    ''' <summary>
    ''' An application for admission (STU_HoSoSinhVienTemp). The IDs are what the screens' combos
    ''' give (SelectedValue, Nothing when none is chosen); a date left Nothing is not known.
    ''' </summary>
    Public Class HoSo
        Public Property Ma_ho_so As String = ""
        Public Property Ho_ten As String = ""
        Public Property Ngay_sinh As Object
        Public Property Nam_sinh As Object
        ''' <summary>0: male, 1: female.</summary>
        Public Property ID_gioi_tinh As Object
        Public Property ID_quoc_tich As Object
        Public Property ID_dan_toc As Object
        Public Property ID_tinh_ns As Object
        Public Property ID_tinh_tt As Object
        Public Property ID_huyen_tt As Object
        Public Property Xa_phuong_tt As String = ""
        Public Property Thon_xom As String = ""
        Public Property So_nha As String = ""
        Public Property Dia_chi_tt As String = ""
        Public Property CMND As String = ""
        Public Property Noi_cap As String = ""
        Public Property Ngay_cap As Object
        Public Property Dienthoai_canhan As String = ""
        Public Property Email As String = ""
        ''' <summary>Who receives the admission notice, at Dia_chi_bao_tin.</summary>
        Public Property Ho_ten_cha As String = ""
        Public Property Dia_chi_bao_tin As String = ""
        Public Property Dienthoai_canhan_cha As String = ""
        Public Property Dien_thoai_NR As String = ""
        Public Property ID_he As Object
        ''' <summary>The faculty (STU_Khoa).</summary>
        Public Property Khoa As Object
        ''' <summary>The trade applied for (STU_Nganh_TN).</summary>
        Public Property Nganh_tuyen_sinh As Object
        ''' <summary>The postgraduate specialization applied for.</summary>
        Public Property ID_chuyen_nganh As Object
        Public Property Ngoai_ngu_ts As String = ""
        Public Property Diem1 As Double
        Public Property Diem2 As Double
        Public Property Diem3 As Double
        Public Property Tong_diem As Double
        Public Property Nam_nhap_hoc As Object
        Public Property Nguon_du_lieu As Integer
        Public Property UserName_tiep_nhan As String = ""
        Public Property UserID_tiep_nhan As Integer
        Public Property Ngay_dang_ky As Object
        Public Property Ghi_chu As String = ""
        Public Property Da_nhap_truong As Boolean
        Public Property Dang_ky_hoc As Boolean
        Public Property SoBang As String = ""
        Public Property NganhTN As Object
        Public Property TruongTn As Object
        Public Property KhuVucDT As Object
        Public Property LoaiBang As Object
        Public Property TrinhDoTN As Object
        Public Property ID_doi_tuong_TS As Object
        Public Property TotNghiepNN As Boolean
        Public Property ID_he_Tn As Object
        ''' <summary>The chosen study times' names run together, "" for none.</summary>
        Public Property Buoi_hoc As String = ""
        Public Property Chuc_vu As String = ""
        Public Property Hinh_thuc_nop_tien As String = ""
        Public Property So_tien As Integer
    End Class
End Namespace
