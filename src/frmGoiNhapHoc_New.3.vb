Imports ESS.Bussines

Partial Public Class frmGoiNhapHoc_New
    ''' <summary>
    ''' Opens on the applicants of this year's intake, all of them ("Tất cả SV"), with today as the
    ''' day of enrolment and the signed-in user as the receiver.
    ''' </summary>
    Private Sub frmGoiNhapHoc_New_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        obj = New GoiNhapHoc_New_Bussines
        Add_Nam(cmbNam_nhap_hoc)
        dtpNgay_nhap_hoc.Value = Today
        txtNguoi_tiep_nhan.Text = gobjNguoiDung.UserName
        cboHien_thi_theo.SelectedIndex = 0
        dv = obj.DanhSach_GoiNhapHoc(CInt(cmbNam_nhap_hoc.SelectedValue)).DefaultView
        grcDanhSachSinhVien.DataSource = dv
        loader = True
    End Sub
End Class
