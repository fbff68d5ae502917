Imports ESS.Bussines

Partial Public Class frmGoiNhapHoc_New
    ''' <summary>
    ''' Opens on the applicants of this year's intake, all of them ("Tất cả SV"), with today as the
    ''' day of enrolment and the signed-in user as the receiver, the lists of programmes, levels,
    ''' trades, cohorts and classes, and the documents to hand in.
    ''' </summary>
    Private Sub frmGoiNhapHoc_New_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        obj = New GoiNhapHoc_New_Bussines
        Add_Nam(cmbNam_nhap_hoc)
        dtpNgay_nhap_hoc.Value = Today
        txtNguoi_tiep_nhan.Text = gobjNguoiDung.UserName
        cboHien_thi_theo.SelectedIndex = 0
        dv = obj.DanhSach_GoiNhapHoc(CInt(cmbNam_nhap_hoc.SelectedValue)).DefaultView
        grcDanhSachSinhVien.DataSource = dv
        FillCombo(cboTen_he, cls.DanhMuc_Load("STU_He", "ID_he", "Ten_he"))
        FillCombo(cboTrinh_do, cls.DanhMuc_Load("stu_TrinhDoTotNghiep", "ID_trinh_do", "Trinh_do"))
        FillCombo(cboNganh, cls.DanhMuc_Load("STU_Nganh", "ID_nganh", "Ten_nganh"))
        FillCombo(cboKhoa_hoc, cls.DanhMuc_Load("SELECT DISTINCT Khoa_hoc FROM STU_Lop ORDER BY Khoa_hoc"))
        FillCombo(cboLop_hoc, cls.DanhMuc_Load("STU_Lop", "ID_lop", "Ten_lop"))
        RepositoryItemGridLookUpEdit_StuHe.DataSource = cboTen_he.DataSource
        RepositoryItemGridLookUpEdit_StuHe.DisplayMember = "Ten_he"
        RepositoryItemGridLookUpEdit_StuHe.ValueMember = "ID_he"
        ' The documents to hand in, none ticked yet.
        Dim dtGiayTo As DataTable = New GiayTo_Bussines().GiayTo_Load_List()
        dtGiayTo.Columns.Add("Chon", GetType(Boolean))
        dtGiayTo.Columns.Add("Ban_chinh", GetType(Integer))
        dtGiayTo.Columns.Add("Ban_sao", GetType(Integer))
        dtGiayTo.Columns.Add("Ghi_chu_nop", GetType(String))
        For Each r As DataRow In dtGiayTo.Rows
            r("Chon") = False
        Next
        grcGiayTo.DataSource = dtGiayTo
        loader = True
    End Sub
End Class
