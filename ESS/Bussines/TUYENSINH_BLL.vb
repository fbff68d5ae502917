Imports System.Data.SqlClient
Imports ESS.Objects
Imports ESSConnect

Namespace ESS.Bussines
    ''' <summary>
    ''' Applications for admission (STU_HoSoSinhVienTemp) and their codes: a code ("00" and a
    ''' counter) is taken for its year of intake when its application is added, and given back by
    ''' Delete_MaHoSo once the application is deleted.
    ''' </summary>
    Public Class TUYENSINH_BLL
        ''' <summary>True when no application of that year has taken the code.</summary>
        Public Function checkMaHoSo(ByVal Ma_ho_so As String, ByVal Nam_nhap_hoc As String) As Boolean
            Return CInt(Connect.ExecuteSP("STU_MaHoSo_Check", {New SqlParameter("@Ma_ho_so", Ma_ho_so), New SqlParameter("@Nam_nhap_hoc", Nam_nhap_hoc)})) = 1
        End Function

        ''' <summary>Adds the application and takes its code.</summary>
        Public Sub Insert_HoSoTemp_TuyenSinh_TiepNhan(ByVal hs As HoSo)
            Update_HoSo(hs, 0)
        End Sub

        ''' <summary>Writes the application over the one of that ID (0: adds it).</summary>
        Public Sub Update_HoSo(ByVal hs As HoSo, ByVal ID_sv As Integer)
            Dim values As New Dictionary(Of String, Object) From {{"ID_sv", ID_sv}, {"Ma_ho_so", hs.Ma_ho_so}, {"Ho_ten", hs.Ho_ten}, {"Ngay_sinh", hs.Ngay_sinh}, {"Nam_sinh", hs.Nam_sinh},
                                                                  {"ID_gioi_tinh", hs.ID_gioi_tinh}, {"ID_quoc_tich", hs.ID_quoc_tich}, {"ID_dan_toc", hs.ID_dan_toc},
                                                                  {"ID_tinh_ns", hs.ID_tinh_ns}, {"ID_tinh_tt", hs.ID_tinh_tt}, {"ID_huyen_tt", hs.ID_huyen_tt},
                                                                  {"Xa_phuong_tt", hs.Xa_phuong_tt}, {"Thon_xom", hs.Thon_xom}, {"So_nha", hs.So_nha}, {"Dia_chi_tt", hs.Dia_chi_tt},
                                                                  {"CMND", hs.CMND}, {"Noi_cap", hs.Noi_cap}, {"Ngay_cap", hs.Ngay_cap}, {"Dienthoai_canhan", hs.Dienthoai_canhan},
                                                                  {"Email", hs.Email}, {"Ho_ten_cha", hs.Ho_ten_cha}, {"Dia_chi_bao_tin", hs.Dia_chi_bao_tin},
                                                                  {"Dienthoai_canhan_cha", hs.Dienthoai_canhan_cha}, {"Dien_thoai_NR", hs.Dien_thoai_NR}, {"ID_he", hs.ID_he},
                                                                  {"Khoa", hs.Khoa}, {"Nganh_tuyen_sinh", hs.Nganh_tuyen_sinh}, {"ID_chuyen_nganh", hs.ID_chuyen_nganh},
                                                                  {"Ngoai_ngu_ts", hs.Ngoai_ngu_ts}, {"Tong_diem", CDec(hs.Tong_diem)}, {"Nam_nhap_hoc", hs.Nam_nhap_hoc},
                                                                  {"Nguon_du_lieu", hs.Nguon_du_lieu}, {"UserName_tiep_nhan", hs.UserName_tiep_nhan},
                                                                  {"UserID_tiep_nhan", hs.UserID_tiep_nhan}, {"Ngay_dang_ky", hs.Ngay_dang_ky}, {"Ghi_chu", hs.Ghi_chu},
                                                                  {"Da_nhap_truong", CShort(If(hs.Da_nhap_truong, 1, 0))}, {"Dang_ky_hoc", CShort(If(hs.Dang_ky_hoc, 1, 0))},
                                                                  {"So_bang", hs.SoBang}, {"ID_nganh_tn", hs.NganhTN}, {"ID_truong_tn", hs.TruongTn}, {"ID_khu_vuc_tn", hs.KhuVucDT},
                                                                  {"ID_loai_bang", hs.LoaiBang}, {"Trinh_do_TN", hs.TrinhDoTN}, {"ID_doi_tuong_ts", hs.ID_doi_tuong_TS},
                                                                  {"Tot_nghiep_nn", CShort(If(hs.TotNghiepNN, 1, 0))}, {"ID_he_tn", hs.ID_he_Tn}, {"Buoi_hoc", hs.Buoi_hoc},
                                                                  {"Chuc_vu", hs.Chuc_vu}, {"Hinh_thuc_nop_tien", hs.Hinh_thuc_nop_tien}, {"So_tien", hs.So_tien}}
            Connect.ExecuteSP("STU_HoSoSinhVienTemp_Luu", values.Select(Function(v) New SqlParameter("@" & v.Key, v.Value)).ToArray())
        End Sub

        ''' <summary>The application of that ID (no row when there is none).</summary>
        Public Function Load_HoSo_SinhVien(ByVal ID_sv As Integer) As DataTable
            Return Connect.SelectTableSP("STU_HoSoSinhVienTemp_Load", New SqlParameter("@ID_sv", CObj(ID_sv)))
        End Function

        ''' <summary>Ma_HS: the highest counter among the codes taken in that year (DBNull for none).</summary>
        Public Function Generate_MaHS(ByVal Nam_nhap_hoc As Integer, ByVal ID_nganh As String) As DataTable
            Return Connect.SelectTableSP("STU_MaHoSo_Max", {New SqlParameter("@Nam_nhap_hoc", CObj(Nam_nhap_hoc)), New SqlParameter("@ID_nganh", ID_nganh)})
        End Function

        ''' <summary>The applications of a year of intake, with their specialization, faculty, school ... by name.</summary>
        Public Function Load_HoSo_TuyenSinh(ByVal Nam_nhap_hoc As Integer) As DataTable
            Return Connect.SelectTableSP("STU_HoSoTuyenSinh_DanhSach", New SqlParameter("@Nam_nhap_hoc", CObj(Nam_nhap_hoc)))
        End Function

        ''' <summary>As Load_HoSo_TuyenSinh, only the columns the score sheet shows.</summary>
        Public Function Load_HoSo_TuyenSinh_Diem(ByVal Nam_nhap_hoc As Integer) As DataTable
            Return Load_HoSo_TuyenSinh(Nam_nhap_hoc).DefaultView.ToTable(False, "ID_sv", "Ma_ho_so", "Ho_ten", "Gioi_tinh", "Ngay_sinh",
                                                                         "Chuyen_nganh", "ID_chuyen_nganh", "Ngoai_ngu_ts", "Ghi_chu")
        End Function

        ''' <summary>Deletes the application with its entrance-exam scores.</summary>
        Public Sub Delete_HoSoTemp(ByVal ID_sv As Integer)
            Connect.ExecuteSP("STU_HoSoSinhVienTemp_Delete", {New SqlParameter("@ID_sv", CObj(ID_sv))})
        End Sub

        ''' <summary>Gives the code back in each year where no application holds it any more.</summary>
        Public Sub Delete_MaHoSo(ByVal Ma_ho_so As String)
            Connect.ExecuteSP("STU_MaHoSo_Delete", {New SqlParameter("@Ma_ho_so", Ma_ho_so)})
        End Sub
    End Class
End Namespace
