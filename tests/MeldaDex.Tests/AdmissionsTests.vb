Imports System.Reflection
Imports MeldaDex
Imports NPOI.SS.UserModel

''' <summary>
''' Admissions: the registration form and the lists of applications, the postgraduate entrance
''' scores and list import, the admission call, the enrolment fees summary and the receipts.
''' </summary>
Public Class AdmissionsTests
    ''' <summary>
    ''' Read once when the class is first used. Seeded rows, expected form defaults and expected
    ''' codes all use this value, so a row with Nam - 1 is always last year to the forms.
    ''' </summary>
    Private Shared ReadOnly Nam As Integer = Today.Year

    ''' <summary>The catalogues the registration form lists, one or two rows each; no applications.</summary>
    Private Shared Sub DanhMuc()
        ' Every table that the registration, list and score forms read is named here, so each test
        ' starts without rows left by another. The tests then rely on inserted rows taking ids 1,
        ' 2, … in insertion order; for example, province 2 is Nam Định.
        TestDb.Reset("STU_SDH_DiemTS", "STU_SDH_DMChuyenNganh_MonThi_Moi", "TS_SDH_MonTuyenSinh", "STU_HoSoSinhVienTemp", "STU_MaHoSo",
                     "STU_GioiTinh", "STU_Tinh", "STU_Huyen", "STU_He", "STU_Khoa", "STU_ChuyenNganh", "STU_Nganh_TN", "stu_LoaiBang",
                     "STU_khuvuc", "stu_TrinhDoTotNghiep", "STU_DanToc", "STU_TruongDH", "STU_QuocTich", "STU_DoiTuong", "STU_he_TN")
        ' Gender ids are given explicitly as 0 and 1, and optNu saves 1. Both specializations have
        ' Sau_dai_hoc 1, so index 1 of the specialization combos is 'Tài chính (ThS)' with id 2.
        ' The first province and district rows, Hà Nội and Cầu Giấy, are the ones the address test
        ' finds selected by default.
        Connect.Execute("INSERT INTO STU_GioiTinh VALUES (0, 'Nam'), (1, 'Nữ');" &
                        "INSERT INTO STU_Tinh (Ten_tinh) VALUES ('Hà Nội'), ('Nam Định');" &
                        "INSERT INTO STU_Huyen (Ten_huyen, ID_tinh) VALUES ('Cầu Giấy', 1), ('Hải Hậu', 2), ('Giao Thủy', 2);" &
                        "INSERT INTO STU_He (Ten_he) VALUES ('Cao đẳng'), ('Trung cấp');" &
                        "INSERT INTO STU_Khoa (Ten_khoa) VALUES ('Cơ khí');" &
                        "INSERT INTO STU_ChuyenNganh (Chuyen_nganh, Sau_dai_hoc) VALUES ('Kế toán (ThS)', 1), ('Tài chính (ThS)', 1);" &
                        "INSERT INTO STU_Nganh_TN (Ten_nganh) VALUES ('Hàn'), ('Điện');" &
                        "INSERT INTO stu_LoaiBang (Loai_bang) VALUES ('Chính quy');" &
                        "INSERT INTO STU_khuvuc (Ma_kv, Ten_kv) VALUES ('KV1', 'Khu vực 1');" &
                        "INSERT INTO stu_TrinhDoTotNghiep (Trinh_do) VALUES ('THPT');" &
                        "INSERT INTO STU_DanToc (Ma_dan_toc, Dan_toc) VALUES ('01', 'Kinh');" &
                        "INSERT INTO STU_TruongDH (Ten_truong) VALUES ('THPT Chu Văn An');" &
                        "INSERT INTO STU_QuocTich (Quoc_tich) VALUES ('Việt Nam');" &
                        "INSERT INTO STU_DoiTuong (Ten_dt) VALUES ('Không ưu tiên');" &
                        "INSERT INTO STU_he_TN (Ten_he) VALUES ('Chính quy')")
    End Sub

    ''' <summary>Two postgraduate applications of this year in 'Tài chính (ThS)' (00001 with a score) and one of last year.</summary>
    Private Shared Sub HoSo()
        ' The catalogues go in first because the applications point at their ids: specialization
        ' 2, He 1 or 2, and trade 1 (Hàn) or 2 (Điện).
        DanhMuc()
        ' Code '00001' appears twice, once this year and once in Nam - 1, so tests can show that
        ' codes are unique only within a year. STU_MaHoSo is filled from the same rows. This
        ' year's specialization 2 gets subjects 1 and 2, and applicant 1 has 7.5 in subject 1,
        ' which the score form shows as "7.50".
        Connect.Execute(String.Format("INSERT INTO STU_HoSoSinhVienTemp (Ma_ho_so, Ho_ten, Ngay_sinh, ID_gioi_tinh, ID_chuyen_nganh, Nam_nhap_hoc, " &
                                      "Ngoai_ngu_ts, ID_he, Khoa, Nganh_tuyen_sinh, Ngay_dang_ky, Da_nhap_truong, UserName_tiep_nhan) VALUES " &
                                      "('00001', 'Nguyễn Văn An', '2000-03-05', 0, 2, {0}, 'Tiếng Anh', 2, 1, 1, now(), 1, 'admin'), " &
                                      "('00002', 'Trần Thị Bình', '2001-07-15', 1, 2, {0}, 'Tiếng Pháp', 1, 1, 2, now(), 0, 'admin'), " &
                                      "('00001', 'Lê Văn Cường', '1999-01-20', 0, 2, {1}, 'Tiếng Anh', 1, 1, 1, now(), 0, 'admin');" &
                                      "INSERT INTO STU_MaHoSo SELECT Ma_ho_so, Nam_nhap_hoc FROM STU_HoSoSinhVienTemp;" &
                                      "INSERT INTO TS_SDH_MonTuyenSinh (Ten_mon) VALUES ('Toán kinh tế'), ('Tài chính');" &
                                      "INSERT INTO STU_SDH_DMChuyenNganh_MonThi_Moi VALUES (2, {0}, 1), (2, {0}, 2);" &
                                      "INSERT INTO STU_SDH_DiemTS VALUES (1, 1, 7.5)", Nam, Nam - 1))
    End Sub

    ''' <summary>Runs the action while reading and closing each window of type T that it opens (and answering message boxes).</summary>
    Private Shared Sub Closing(Of T As Form)(ByVal user As UserAtScreen, ByVal action As Action, ByVal read As Action(Of T))
        ' The Using block disposes the timer, which stops its ticks once the action returns, so a
        ' later test's windows are not read or closed by it.
        Using timer As New Timer With {.Interval = 150}
            ' A Windows Forms timer raises Tick on the UI thread only while messages are pumped.
            ' When the action shows a modal dialog, that dialog's own message loop delivers these
            ' ticks, and that is what lets the test close it.
            AddHandler timer.Tick, Sub()
                                       ' ToList takes a copy because Close removes the window from
                                       ' Application.OpenForms while the loop is still running.
                                       For Each f As T In Application.OpenForms.OfType(Of T)().ToList()
                                           ' Read comes before Close, while the window's controls
                                           ' still hold their values.
                                           read(f)
                                           f.Close()
                                       Next
                                   End Sub
            ' Started before the action, so a window the action opens is found on the next tick,
            ' at most about 150 ms later.
            timer.Start()
            user.Run(action)
        End Using
    End Sub

    ' ---- The registration form -------------------------------------------------------------

    <Fact>
    Public Sub DangKy_SavesANewApplicationWithTheNextCodeAndClearsForTheNext()
        ' DanhMuc leaves no applications, so the first code generated for the year is 00001.
        DanhMuc()
        Using f As New frmDangKyTuyenSinh
            f.Show()
            Assert.Equal(Nam.ToString(), f.cmbNam.Text)
            Assert.Equal("admin", f.txtNguoi_tiep_nhan.Text)
            ' SimpleButton1 generates the next free code for the chosen year. With no applications
            ' it gives 00001, and after one save it gives 00002, as checked below.
            f.SimpleButton1.PerformClick()
            Assert.Equal("00001", f.txtMa_ho_so.Text)
            f.txtHo_ten.Text = "Phạm Thị Dung"
            ' A VB date literal is month/day/year, so this is 6 May 2004, which the check below
            ' expects as 2004-05-06.
            f.dtmNgay_sinh.Value = #5/6/2004#
            f.dtmNgay_sinh.Checked = True
            f.optNu.Checked = True
            ' Province 2 is Nam Định. Choosing it rebinds the district combo to that province's
            ' districts only, in id order. The first, Hải Hậu, stays selected and is what gets
            ' saved as ID_huyen_tt.
            f.cmbID_tinh.SelectedValue = 2
            Assert.Equal({"Hải Hậu", "Giao Thủy"}, CType(f.cmbID_huyen.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(x) x("Ten_huyen")))
            f.txtHo_ten_cha.Text = "Phạm Văn Em"
            f.txtDia_chi_bao_tin.Text = "Xóm 3, Hải Hậu, Nam Định"
            f.ckxBuoiToi.Checked = True
            ' Index 1 of the payment combo is saved as the text "Chuyển khoản" in
            ' Hinh_thuc_nop_tien, and the evening checkbox is saved as "Buổi tối" in Buoi_hoc.
            f.cmbHinhThucNopTien.SelectedIndex = 1
            f.txtSoTien.Text = "500000"
            Dim user As New UserAtScreen
            ' Run through user so the message box after saving is captured instead of blocking the
            ' test.
            user.Run(Sub() f.cmdSave.PerformClick())
            Assert.Equal({"Lưu hồ sơ thành công"}, user.Messages)
            ' After a successful save the form clears its fields for the next applicant and
            ' generates the following code.
            Assert.Equal("", f.txtHo_ten.Text)
            Assert.Equal("00002", f.txtMa_ho_so.Text)
        End Using
        ' Rows(0) is the only row, since DanhMuc started the table empty.
        Dim r As DataRow = Connect.SelectTable("SELECT * FROM STU_HoSoSinhVienTemp").Rows(0)
        ' ID_gioi_tinh 1 comes from optNu and ID_tinh_tt 2 from the province combo. The district
        ' is checked by name through a lookup on ID_huyen_tt rather than by its id.
        Assert.Equal({"00001", "Phạm Thị Dung", "2004-05-06", "1", "2", "Hải Hậu", Nam.ToString(), "2", "admin", "Buổi tối", "Chuyển khoản", "500000"},
                     {r("Ma_ho_so"), r("Ho_ten"), CDate(r("Ngay_sinh")).ToString("yyyy-MM-dd"), r("ID_gioi_tinh"), r("ID_tinh_tt"),
                      TestDb.Scalar("SELECT Ten_huyen FROM STU_Huyen WHERE ID_huyen = " & r("ID_huyen_tt").ToString()), r("Nam_nhap_hoc"),
                      r("Nguon_du_lieu"), r("UserName_tiep_nhan"), r("Buoi_hoc"), r("Hinh_thuc_nop_tien"), r("So_tien")}.Select(Function(v) v.ToString()))
        ' Saving also records the code with its year in STU_MaHoSo, the table that the delete test
        ' later shows losing the entry.
        Assert.Equal(Nam.ToString(), TestDb.Scalar("SELECT Nam_nhap_hoc FROM STU_MaHoSo WHERE Ma_ho_so = '00001'").ToString())
    End Sub

    <Fact>
    Public Sub DangKy_MissingOrTakenFields_AreMarkedAndNothingIsSaved()
        ' HoSo is needed so that code 00001 is already taken this year.
        HoSo()
        Using f As New frmDangKyTuyenSinh
            f.Show()
            ' Several faults are set at once: a code already used this year, a short name,
            ' cbxTruongTN left without a selection and a short address. The test expects exactly
            ' one message box and an error on each of the three text boxes.
            f.txtMa_ho_so.Text = "00001"
            f.txtHo_ten.Text = "An"
            f.txtHo_ten_cha.Text = "Người nhận"
            f.txtDia_chi_bao_tin.Text = "Hà Nội"
            f.cbxTruongTN.SelectedIndex = -1
            f.cmbHinhThucNopTien.SelectedIndex = 0
            f.txtSoTien.Text = "1"
            Dim user As New UserAtScreen
            user.Run(Sub() f.cmdSave.PerformClick())
            Assert.Equal({"Kiểm tra lại những thông tin tốt nghiệp"}, user.Messages)
            Assert.Equal("Bạn phải nhập họ tên", f.ErrorProvider1.GetError(f.txtHo_ten))
            Assert.Equal("Mã hồ sơ đã tồn tại", f.ErrorProvider1.GetError(f.txtMa_ho_so))
            Assert.Equal("Mục này không được ít hơn 6 kí tự", f.ErrorProvider1.GetError(f.txtDia_chi_bao_tin))
        End Using
        ' The count is still the three rows from HoSo: none of the faulty fields lets the save go
        ' through.
        Assert.Equal(3L, TestDb.Scalar("SELECT count(*) FROM STU_HoSoSinhVienTemp"))
    End Sub

    <Fact>
    Public Sub DangKy_EnteringFieldsFillsTheNoticeFromWhatWasTyped()
        DanhMuc()
        Using f As New frmDangKyTuyenSinh
            f.Show()
            ' Activating the window makes the Focus calls below take effect, raising the Enter and
            ' Leave handlers that the assertions depend on.
            f.Activate()
            f.txtHo_ten.Focus()
            ' Leaving the field trims the text, collapses the runs of spaces and puts each word in
            ' title case, so "  pHẠM   thị dung" becomes "Phạm Thị Dung".
            f.txtHo_ten.Text = "  pHẠM   thị dung"
            f.txtDienThoaiCaNhan.Text = "0912345678"
            f.txtPhuong.Text = "Hải Châu"
            f.txtThon_xom.Text = "Xóm 3"
            ' Entering the father's name field while it is empty fills it with the already
            ' normalized student name.
            f.txtHo_ten_cha.Focus()
            Assert.Equal("Phạm Thị Dung", f.txtHo_ten.Text)
            Assert.Equal("Phạm Thị Dung", f.txtHo_ten_cha.Text)
            ' The father's phone is copied from the student's when the field is entered empty.
            ' Once it has been typed over, leaving the field keeps the typed number.
            f.txtDienthoai_canhan_cha.Focus()
            Assert.Equal("0912345678", f.txtDienthoai_canhan_cha.Text)
            f.txtDienthoai_canhan_cha.Text = "0987654321"
            f.txtSoTien.Focus()
            Assert.Equal("0987654321", f.txtDienthoai_canhan_cha.Text)
            ' The notice address is built on entry from the name, hamlet, ward, district and
            ' province, joined by " - ". District and province are the default first rows, Cầu
            ' Giấy and Hà Nội.
            f.txtDia_chi_bao_tin.Focus()
            Assert.Equal("Phạm Thị Dung - Xóm 3 - Hải Châu - Cầu Giấy - Hà Nội", f.txtDia_chi_bao_tin.Text)
            ' The permanent address is built from the same parts, without the name.
            f.txtDia_chi_tt.Focus()
            Assert.Equal("Xóm 3 - Hải Châu - Cầu Giấy - Hà Nội", f.txtDia_chi_tt.Text)
            ' A checked birth date locks txtNam_sinh, and unchecking it makes the box editable
            ' again. Value is changed after Checked each time so the form reacts in the new state.
            f.dtmNgay_sinh.Checked = True
            f.dtmNgay_sinh.Value = #1/2/2003#
            Assert.True(f.txtNam_sinh.ReadOnly)
            f.dtmNgay_sinh.Checked = False
            f.dtmNgay_sinh.Value = #1/3/2003#
            Assert.False(f.txtNam_sinh.ReadOnly)
            ' cmdExit closes the form, and closing a form shown with Show disposes it.
            f.cmdExit.PerformClick()
            Assert.True(f.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub DangKy_AmountNotAWholeNumber_IsMarkedAndNothingIsSaved()
        DanhMuc()
        Using f As New frmDangKyTuyenSinh
            f.Show()
            f.SimpleButton1.PerformClick()
            f.txtHo_ten.Text = "Phạm Thị Dung"
            f.dtmNgay_sinh.Checked = True
            f.txtHo_ten_cha.Text = "Phạm Văn Em"
            f.txtDia_chi_bao_tin.Text = "Xóm 3, Hải Hậu, Nam Định"
            f.cmbHinhThucNopTien.SelectedIndex = 1
            ' Dots used as group separators make this not a whole number. The form marks the box
            ' and returns without a message box and without clearing the fields.
            f.txtSoTien.Text = "1.500.000"
            Dim user As New UserAtScreen
            user.Run(Sub() f.cmdSave.PerformClick())
            Assert.Empty(user.Messages)
            Assert.Equal("Giá trị nhập vào phải là số !", f.ErrorProvider1.GetError(f.txtSoTien))
            Assert.Equal("Phạm Thị Dung", f.txtHo_ten.Text)
        End Using
        ' DanhMuc left no applications, and none was added.
        Assert.Equal(0L, TestDb.Scalar("SELECT count(*) FROM STU_HoSoSinhVienTemp"))
    End Sub

    ' ---- The list of applications ----------------------------------------------------------

    <Fact>
    Public Sub List_ShowsTheYearsApplicationsOfTheSpecializationAndOpensTheRegistrationAndImport()
        ' HoSo gives two applications in specialization 2 this year and one last year.
        HoSo()
        Using f As New frmDangKyTuyenSinh_List
            f.Show()
            ' Index 1 is 'Tài chính (ThS)'. Only this year's two applications are listed, so last
            ' year's 00001 is absent.
            f.cmbID_chuyen_nganh.SelectedIndex = 1
            Assert.Equal({"00001", "00002"}, Enumerable.Range(0, f.grvDanhSach.RowCount).Select(Function(i) f.grvDanhSach.GetRowCellValue(i, "Ma_ho_so")))
            Assert.Equal("Trần Thị Bình", f.grvDanhSach.GetRowCellValue(1, "Ho_ten"))
            Assert.Equal("2", f.lbSoHoSo.Text)
            Dim opened As String = Nothing
            ' The add button opens an empty registration form on the current year. Closing reads
            ' its year and name and then closes it, so the result is the year followed by "|" and
            ' nothing else.
            Closing(Of frmDangKyTuyenSinh)(New UserAtScreen, Sub() f.cmdBoSung_HoSo.PerformClick(), Sub(d) opened = d.cmbNam.Text & "|" & d.txtHo_ten.Text)
            Assert.Equal(Nam & "|", opened)
            ' The import button opens the import form as an MDI child of the main window, which is
            ' reached here through My.Forms.
            f.btImportExcel.PerformClick()
            Dim main As lorlaVia_Main = Global.MeldaDex.My.MyProject.Forms.lorlaVia_Main
            Assert.IsType(Of lorlaVia_NhapDuLieuSinhVien_DanhSach_SDH)(main.MdiChildren.Single())
            ' Disposing the main window also disposes its child, so this default instance does not
            ' carry into other tests.
            main.Dispose()
        End Using
    End Sub

    <Fact>
    Public Sub List_EditOpensTheApplicationFilledAndSavesItsChanges()
        HoSo()
        Using f As New frmDangKyTuyenSinh_List
            f.Show()
            f.cmbID_chuyen_nganh.SelectedIndex = 1
            ' With the first row focused, the edit button opens the registration form on
            ' application 1.
            f.cmdSua_HoSo.PerformClick()
            Using d = Application.OpenForms.OfType(Of frmDangKyTuyenSinh).Single()
                ' The stored date 2000-03-05 shows as 05/03/2000, and gender 0 leaves optNu
                ' unchecked. He 2 and trade 1 are selected, and SimpleButton1 is disabled, so an
                ' existing application's code cannot be regenerated.
                Assert.Equal({"00001", "Nguyễn Văn An", "05/03/2000", "False", "2", "1", "False"},
                             {d.txtMa_ho_so.Text, d.txtHo_ten.Text, d.dtmNgay_sinh.Value.ToString("dd/MM/yyyy"), d.optNu.Checked.ToString(),
                              d.cbId_he.SelectedValue.ToString(), d.cmbID_nganh.SelectedValue.ToString(), d.SimpleButton1.Enabled.ToString()})
                d.txtHo_ten.Text = "Nguyễn Văn Anh"
                d.txtHo_ten_cha.Text = "Trần Văn Cha"
                d.txtDia_chi_bao_tin.Text = "Số 5, Cầu Giấy"
                d.cmbHinhThucNopTien.SelectedIndex = 0
                d.txtSoTien.Text = "100"
                Dim user As New UserAtScreen
                user.Run(Sub() d.cmdSave.PerformClick())
                Assert.Equal({"Lưu hồ sơ thành công"}, user.Messages)
            End Using
        End Using
        ' Saving an opened application updates its row: the name changes for ID_sv 1, and the
        ' count below stays at three.
        Assert.Equal("Nguyễn Văn Anh", TestDb.Scalar("SELECT Ho_ten FROM STU_HoSoSinhVienTemp WHERE ID_sv = 1"))
        Assert.Equal(3L, TestDb.Scalar("SELECT count(*) FROM STU_HoSoSinhVienTemp"))
    End Sub

    <Fact>
    Public Sub DangKy_EditKeepsTheSpecializationLanguageAndTotalTheFormDoesNotHold()
        HoSo()
        ' Tong_diem is set straight in the table, not through the form, so the check below shows
        ' that saving leaves it as it was.
        Connect.Execute("UPDATE STU_HoSoSinhVienTemp SET Tong_diem = 7.5 WHERE ID_sv = 1")
        Using f As New frmDangKyTuyenSinh
            ' ShowDialog(1, False) is the form's own overload. The query below on ID_sv = 1 shows
            ' that this is the application it loads and saves.
            f.ShowDialog(1, False)
            f.txtHo_ten_cha.Text = "Trần Văn Cha"
            f.txtDia_chi_bao_tin.Text = "Số 5, Cầu Giấy"
            f.cmbHinhThucNopTien.SelectedIndex = 0
            f.txtSoTien.Text = "100"
            Dim user As New UserAtScreen
            user.Run(Sub() f.cmdSave.PerformClick())
            Assert.Equal({"Lưu hồ sơ thành công"}, user.Messages)
        End Using
        ' concat_ws joins specialization 2, the language and the total 7.5 with spaces, and the
        ' total comes back with two decimals.
        Assert.Equal("2 Tiếng Anh 7.50", TestDb.Scalar("SELECT concat_ws(' ', ID_chuyen_nganh, Ngoai_ngu_ts, Tong_diem) FROM STU_HoSoSinhVienTemp WHERE ID_sv = 1"))
    End Sub

    <Fact>
    Public Sub List_DeleteAfterConfirmingRemovesTheApplicationAndGivesItsCodeBack()
        HoSo()
        Using f As New frmDangKyTuyenSinh_List
            f.Show()
            f.cmbID_chuyen_nganh.SelectedIndex = 1
            ' Answer Yes accepts the confirmation box that comes before the delete. The first
            ' captured message is that question and the second is the success notice.
            Dim user As New UserAtScreen With {.Answer = DialogResult.Yes}
            user.Run(Sub() f.cmdDelete.PerformClick())
            Assert.Equal({"Bạn chắc chắn muốn xóa bản ghi này không", "Xóa thông tin thành công"}, user.Messages)
            ' The count label drops from 2 to 1 as the list reloads.
            Assert.Equal("1", f.lbSoHoSo.Text)
        End Using
        ' Deleting application 1 also removes its only score row.
        Assert.Equal(0L, TestDb.Scalar("SELECT count(*) FROM STU_HoSoSinhVienTemp WHERE ID_sv = 1"))
        Assert.Equal(0L, TestDb.Scalar("SELECT count(*) FROM STU_SDH_DiemTS"))
        ' Only this year's 00001 leaves STU_MaHoSo, and last year's 00001 stays. With Nam = 2025
        ' the remaining entries read "00001 2024" and "00002 2025".
        Assert.Equal({"00001 " & (Nam - 1), "00002 " & Nam}, Connect.SelectTable("SELECT Ma_ho_so || ' ' || Nam_nhap_hoc FROM STU_MaHoSo ORDER BY 1").Rows.Cast(Of DataRow).Select(Function(r) r(0)))
    End Sub

    ' ---- Entrance scores --------------------------------------------------------------------

    <Fact>
    Public Sub CapNhatDiem_ListsTheScoresAndImportsTheMappedColumnsOfASheet()
        HoSo()
        ' The first row is the header. 09999 matches no application and should add nothing.
        Dim file = ExcelFile(".xls", "Diem", {New Object() {"STT", "Ma_HS", "Toan", "TaiChinh"},
                                                                          New Object() {1.0, "00001", 8.0, 6.5}, New Object() {2.0, "00002", 9.0, 7.0},
                                                                          New Object() {3.0, "09999", 5.0, 5.0}})
        Using f As New frmDangKyTuyenSinh_CapNhatDiem
            f.Show()
            f.cmbID_chuyen_nganh.SelectedIndex = 1
            ' Before the import, subject 1 of applicant 00001 shows the seeded 7.5.
            Assert.Equal("7.50", f.grvDanhSach.GetRowCellValue(0, "M_1").ToString())
            ' The subject columns are named M_ plus a position and captioned with the subject
            ' name.
            Assert.Equal("Toán kinh tế", f.grvDanhSach.Columns("M_1").Caption)
            Dim user As New UserAtScreen With {.FileName = file}
            ' FileName is what the browse dialog returns, so the sheet just written is picked.
            user.Run(Sub() f.cmdBrowse.PerformClick())
            Assert.Equal("Diem$", f.cmbChonFile.Text)
            Assert.Equal({"STT", "Ma_HS", "Toan", "TaiChinh"}, f.cmbTen_cot.Items.Cast(Of Object))
            Dim mon = CType(f.grvMonThi.DataSource, DataView)
            ' The mapping grid has one row for the application code and then one per subject of
            ' the specialization. Ten_cot takes the sheet column chosen for each row.
            Assert.Equal({"Mã hồ sơ", "Toán kinh tế", "Tài chính"}, mon.Cast(Of DataRowView).Select(Function(r) r("Ten_mon")))
            mon(0)("Ten_cot") = "Ma_HS"
            mon(1)("Ten_cot") = "Toan"
            mon(2)("Ten_cot") = "TaiChinh"
            ' btnSave imports the mapped columns, and cmdLietKe then reloads the grid from the
            ' table.
            f.btnSave.PerformClick()
            f.cmdLietKe.PerformClick()
            Assert.Equal({"8.00", "6.50", "9.00", "7.00"}, {f.grvDanhSach.GetRowCellValue(0, "M_1"), f.grvDanhSach.GetRowCellValue(0, "M_2"),
                                                           f.grvDanhSach.GetRowCellValue(1, "M_1"), f.grvDanhSach.GetRowCellValue(1, "M_2")}.Select(Function(v) v.ToString()))
        End Using
        ' Two applicants times two subjects gives 4 rows. The seeded 7.5 of 00001 was replaced by
        ' 8.0 rather than added as a fifth row, and 09999 added none.
        Assert.Equal(4L, TestDb.Scalar("SELECT count(*) FROM STU_SDH_DiemTS"))
    End Sub

    <Fact>
    Public Sub CapNhatDiem_ShowsTheSubjectColumnsOfTheSpecializationChosenAfterAListing()
        HoSo()
        Using f As New frmDangKyTuyenSinh_CapNhatDiem
            f.Show()
            ' Listing before any specialization is chosen must not stop the later choice from
            ' building its subject columns.
            f.cmdLietKe.PerformClick()
            f.cmbID_chuyen_nganh.SelectedIndex = 1
            ' The ?. makes a missing M_1 column fail the assertion instead of throwing.
            Assert.Equal("Toán kinh tế", f.grvDanhSach.Columns("M_1")?.Caption)
            Assert.Equal("7.50", f.grvDanhSach.GetRowCellDisplayText(0, f.grvDanhSach.Columns("M_1")))
        End Using
    End Sub

    ' ---- Importing a list of postgraduate applicants ------------------------------------------

    <Fact>
    Public Sub ImportSDH_ShowsTheSheetAddsTheGoodRowsAndShowsTheOthersWithTheReason()
        HoSo()
        ' The data rows cover a good row (specialization written in another case, date as
        ' day/month), an unknown specialization, and a code already used this year.
        Dim file = ExcelFile(".xlsx", "DS", {
            New Object() {"Ma_ho_so", "Ho_ten", "Ngay_sinh", "Gioi_tinh", "Chuyen_nganh", "Ngoai_ngu_ts"},
            New Object() {"00010", "Đỗ Văn Hải", "5/1/1998", "Nam", "kế toán (ths)", "Tiếng Anh"},
            New Object() {"00011", "Vũ Thị Lan", "31/12/1999", "Nữ", "Luật (ThS)", "Tiếng Anh"},
            New Object() {"00002", "Hồ Văn Nam", "", "Nam", "Kế toán (ThS)", "Tiếng Anh"}})
        Using f As New lorlaVia_NhapDuLieuSinhVien_DanhSach_SDH
            f.Show()
            Dim user As New UserAtScreen With {.FileName = file}
            ' Importing before browsing only shows a message box.
            user.Run(Sub() f.cmdNhap.PerformClick())
            Assert.Equal({"Bạn chưa chọn tệp dữ liệu"}, user.Messages)
            user.Run(Sub() f.cmdBrowse.PerformClick())
            Dim so_sv As String = Nothing
            ' The preview window reports 3 rows, because the header row is not counted.
            Closing(Of lorlaVia_NhapDuLieuSinhVien_Xem)(user, Sub() f.cmdXem.PerformClick(), Sub(x) so_sv = x.txtSo_sv.Text)
            Assert.Equal("3", so_sv)
            Dim loi As String() = Nothing
            ' The error window lists each rejected row's code with its reason, read by Closing
            ' before the window is closed.
            Closing(Of lorlaVia_NhapDuLieuSinhVien_Loi)(user, Sub() f.cmdNhap.PerformClick(),
                                                         Sub(x) loi = Enumerable.Range(0, x.grvDuLieuErrr.RowCount).Select(Function(i) CStr(x.grvDuLieuErrr.GetRowCellValue(i, "Ma_ho_so") & ": " & x.grvDuLieuErrr.GetRowCellValue(i, "Ma_loi"))).ToArray())
            Assert.Equal("Đã nhập 1 hồ sơ, 2 dòng lỗi", user.Messages.Last())
            Assert.Equal({"00011: Không có chuyên ngành này", "00002: Mã hồ sơ đã có trong năm " & Nam}, loi)
        End Using
        ' 00010 is stored with "5/1/1998" read as 5 January 1998, "Nam" as gender 0, "kế toán
        ' (ths)" matched to specialization 1, and this year as its year.
        Dim r As DataRow = Connect.SelectTable("SELECT * FROM STU_HoSoSinhVienTemp WHERE Ma_ho_so = '00010'").Rows(0)
        Assert.Equal({"Đỗ Văn Hải", "1998-01-05", "0", "1", "Tiếng Anh", Nam.ToString()},
                     {r("Ho_ten"), CDate(r("Ngay_sinh")).ToString("yyyy-MM-dd"), r("ID_gioi_tinh"), r("ID_chuyen_nganh"), r("Ngoai_ngu_ts"), r("Nam_nhap_hoc")}.Select(Function(v) v.ToString()))
    End Sub

    ' ---- The admission call ----------------------------------------------------------------

    <Fact>
    Public Sub GoiNhapHoc_OpensOnThisYearsApplicants()
        HoSo()
        Using f As New frmGoiNhapHoc_New
            f.Show()
            Assert.Equal({Nam.ToString(), "admin", "Tất cả SV"}, {f.cmbNam_nhap_hoc.Text, f.txtNguoi_tiep_nhan.Text, f.cboHien_thi_theo.Text})
            ' Only this year's two applications are listed, each with its trade name looked up
            ' from trade 1 or 2 and its Da_nhap_truong flag. Last year's 00001 is left out.
            Assert.Equal({"00001 Nguyễn Văn An Hàn True", "00002 Trần Thị Bình Điện False"},
                         Enumerable.Range(0, f.grvDanhSachSinhVien.RowCount).Select(Function(i) String.Join(" ", {"Ma_ho_so", "Ho_ten", "Nganh_tuyen_sinh", "Da_nhap_truong"}.Select(Function(c) f.grvDanhSachSinhVien.GetRowCellValue(i, c)))))
        End Using
    End Sub

    <Fact>
    Public Sub GoiNhapHoc_ListsTheProgrammesLevelsTradesCohortsClassesAndDocuments()
        HoSo()
        ' These tables are reset here because DanhMuc's reset list does not include them.
        TestDb.Reset("STU_Lop", "STU_Nganh", "dmGiayTo")
        Connect.Execute("INSERT INTO STU_Nganh (Ten_nganh) VALUES ('Kế toán'); INSERT INTO STU_Lop (Ten_lop, Khoa_hoc) VALUES ('K60KT', 60), ('K61KT', 61);" &
                        "INSERT INTO dmGiayTo (Ten_giay_to, Phai_nop) VALUES ('Học bạ', 1)")
        Using f As New frmGoiNhapHoc_New
            f.Show()
            ' GetItemText gives each combo's display text rather than the bound row object.
            ' Cohorts 60 and 61 come from the Khoa_hoc values of the two classes.
            Assert.Equal({"Cao đẳng,Trung cấp", "THPT", "Kế toán", "60,61", "K60KT,K61KT"},
                         {f.cboTen_he, f.cboTrinh_do, f.cboNganh, f.cboKhoa_hoc, f.cboLop_hoc}.Select(Function(c) String.Join(",", c.Items.Cast(Of Object).Select(AddressOf c.GetItemText))))
            ' The He lookup resolves key 2 to the second He inserted.
            Assert.Equal("Trung cấp", CType(f.RepositoryItemGridLookUpEdit_StuHe.GetDataSourceRowByKeyValue(2), DataRowView)("Ten_he"))
            ' The documents grid starts with every document unticked.
            Assert.Equal({"False Học bạ"}, Enumerable.Range(0, f.grvGiayTo.RowCount).Select(Function(i) f.grvGiayTo.GetRowCellValue(i, "Chon") & " " & f.grvGiayTo.GetRowCellValue(i, "Ten_giay_to")))
        End Using
    End Sub

    <Fact>
    Public Sub DSSV_ThieuGiayTo_OpensAsTheStartMakesItOnTheSelectGivenAndListsTheChosenDocumentsStudents()
        TestDb.Reset("STU_DanhSach", "STU_HoSoSinhVien", "dmGiayTo")
        Connect.Execute("INSERT INTO dmGiayTo (Ten_giay_to, Phai_nop) VALUES ('Học bạ', 1), ('Giấy khai sinh', 0);" &
                        "INSERT INTO STU_HoSoSinhVien (Ma_sv, Ho_ten) VALUES ('SV01', 'Nguyễn Văn An'), ('SV02', 'Trần Thị Bình')")
        ' The start's values for the constructor, as from the README's ./run.sh lorlaVia_DSSV_ThieuGiayTo "SELECT ...".
        Dim ctor = GetType(lorlaVia_DSSV_ThieuGiayTo).GetConstructors().Single()
        ' Program.Typed is private, so reflection is used to turn the command-line strings into
        ' the constructor's argument values, as the start does.
        Dim values = GetType(Program).GetMethod("Typed", BindingFlags.NonPublic Or BindingFlags.Static).Invoke(Nothing,
            {New String() {"SELECT s.Ma_sv, s.Ho_ten, s.Ngay_sinh, g.ID_giay_to FROM STU_HoSoSinhVien s JOIN dmGiayTo g ON g.Phai_nop = 1"}, ctor})
        Using f = CType(ctor.Invoke(values), lorlaVia_DSSV_ThieuGiayTo)
            f.Show()
            ' The query pairs every student with each dmGiayTo row whose Phai_nop is 1. Choosing
            ' Học bạ therefore lists both students, and Giấy khai sinh, with Phai_nop 0, lists
            ' none.
            f.cmbTen_giay_to.Text = "Học bạ"
            ' OrderBy is applied because the grid's row order is not part of what is checked.
            Assert.Equal({"SV01", "SV02"}, Enumerable.Range(0, f.grvDanhSach.RowCount).Select(Function(i) CStr(f.grvDanhSach.GetRowCellValue(i, "Ma_sv"))).OrderBy(Function(m) m))
            f.cmbTen_giay_to.Text = "Giấy khai sinh"
            Assert.Equal(0, f.grvDanhSach.RowCount)
        End Using
    End Sub

    ' ---- Fees paid on enrolment ---------------------------------------------------------------

    ''' <summary>Two students of a Kế toán class; receipts of term 1 of the school year given: P001 (both fees), P002, P003 (cancelled) by admin, P004 by thuquy.</summary>
    Private Shared Sub BienLai(ByVal nam_hoc As String)
        ' The seeded chain from student to class, specialization and trade is what makes Kế toán
        ' appear beside each student in the listings below.
        TestDb.Reset("ACC_BienLaiThuChiTiet", "ACC_BienLaiThu", "ACC_LoaiThuChi", "STU_DanhSach", "STU_HoSoSinhVien", "STU_Lop", "STU_ChuyenNganh", "STU_Nganh")
        ' The detail rows are receipt, fee and amount: P001 has fee 1 at 5,000,000 and fee 2 at
        ' 700,000, P002 and the cancelled P003 have fee 1 at 4,000,000, and P004 has fee 1 at 100.
        ' Dates take the first four characters of the school year, so "2024-2025" gives 2024-09-05
        ' to 2024-09-08.
        Connect.Execute(String.Format("INSERT INTO STU_Nganh (Ten_nganh) VALUES ('Kế toán');" &
                        "INSERT INTO STU_ChuyenNganh (Chuyen_nganh, ID_nganh) VALUES ('Kế toán DN', 1);" &
                        "INSERT INTO STU_Lop (Ten_lop, ID_chuyen_nganh, Khoa_hoc) VALUES ('K60KT', 1, 60);" &
                        "INSERT INTO STU_HoSoSinhVien (Ma_sv, Ho_ten) VALUES ('SV01', 'Nguyễn Văn An'), ('SV02', 'Trần Thị Bình');" &
                        "INSERT INTO STU_DanhSach (ID_sv, ID_lop) VALUES (1, 1), (2, 1);" &
                        "INSERT INTO ACC_LoaiThuChi (Ten_thu_chi) VALUES ('Học phí'), ('Bảo hiểm y tế');" &
                        "INSERT INTO ACC_BienLaiThu (So_phieu, ID_sv, Hoc_ky, Nam_hoc, Ngay_thu, Nguoi_thu, Huy_phieu) VALUES " &
                        "('P001', 1, 1, '{0}', '{1}-09-05', 'admin', 0), ('P002', 2, 1, '{0}', '{1}-09-06', 'admin', 0), " &
                        "('P003', 2, 1, '{0}', '{1}-09-07', 'admin', 1), ('P004', 1, 1, '{0}', '{1}-09-08', 'thuquy', 0);" &
                        "INSERT INTO ACC_BienLaiThuChiTiet VALUES (1, 1, 5000000), (1, 2, 700000), (2, 1, 4000000), (3, 1, 4000000), (4, 1, 100)",
                        nam_hoc, nam_hoc.Substring(0, 4)))
    End Sub

    <Fact>
    Public Sub TongHop_ListsTheClerksPaymentsOfAFeeWithTheTotalAndPrintsThem()
        ' The receipts are seeded only after Show, because BienLai needs the school year the form
        ' selects when it opens.
        TestDb.Reset()
        Using f As New lorlaVia_TongHopCacKhoanNop_NhapHoc
            f.Show()
            BienLai(f.cboNam_hoc.Text)
            f.cboHoc_ky.SelectedValue = 1
            f.cmbID_thu_chi.SelectedValue = 1
            ' Both date limits are unchecked, so no date range narrows what is found for term 1
            ' and fee 1.
            f.dtpTu_ngay.Checked = False
            f.dtpDen_ngay.Checked = False
            f.SimpleButton2.PerformClick()
            ' Only P001 and P002 are listed: P003 is cancelled and P004 was taken by thuquy. The
            ' total is 5,000,000 + 4,000,000 = 9,000,000, shown with thousands separators.
            Assert.Equal({"SV01 Học phí Kế toán 5000000", "SV02 Học phí Kế toán 4000000"},
                         f.grvTong_hop.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join(" ", {0, 3, 4, 6}.Select(Function(c) r.Cells(c).Value))))
            Assert.Equal("Tổng số tiền: 9,000,000 VNĐ", f.lbTong_tien.Text)
            Dim user As New UserAtScreen
            ' The printed report comes back in user.Reports as text with lines joined by CRLF.
            user.Run(Sub() Pick(f.BarButtonItem4))
            Dim lines = user.Reports.Single().Split({vbCrLf}, StringSplitOptions.None)
            Assert.Contains("DANH SÁCH SINH VIÊN NỘP TIỀN HỌC PHÍ HỌC KỲ 1 NĂM HOC " & f.cboNam_hoc.Text, lines)
            Assert.Contains("2 | SV02 | Trần Thị Bình |  | Kế toán | P002 | 4,000,000 | 06/09/" & f.cboNam_hoc.Text.Substring(0, 4) & " | admin", lines)
        End Using
    End Sub

    <Fact>
    Public Sub TongHop_PrintsEachReceiptsFeesOfTheTermAndSaysWhenThereIsNone()
        TestDb.Reset()
        Using f As New lorlaVia_TongHopCacKhoanNop_NhapHoc
            f.Show()
            BienLai(f.cboNam_hoc.Text)
            f.dtpTu_ngay.Checked = False
            f.dtpDen_ngay.Checked = False
            f.rb_PhieuOHuy.Checked = True
            ' Term 2 has no receipts, so printing shows only a message box and adds no report.
            f.cboHoc_ky.SelectedValue = 2
            Dim user As New UserAtScreen
            user.Run(Sub() Pick(f.BarButtonItem5))
            Assert.Equal({"Không có dữ liệu để tổng hợp."}, user.Messages)
            f.cboHoc_ky.SelectedValue = 1
            user.Run(Sub() Pick(f.BarButtonItem5))
            ' Last takes the report from the second print, the one for term 1.
            Dim lines = user.Reports.Last().Split({vbCrLf}, StringSplitOptions.None)
            Assert.Contains("STT | Mã SV | Họ tên | Số phiếu | Ngày thu | Học phí | Bảo hiểm y tế | Tổng tiền", lines)
            ' Each receipt gets one line with a column per fee. P001 has 5000000 and 700000,
            ' totalling 5,700,000, while P002 has no second fee, so that cell is empty. P003 and
            ' P004 give no line.
            Assert.Equal({"1 | SV01 | Nguyễn Văn An | P001 | 05/09/" & f.cboNam_hoc.Text.Substring(0, 4) & " | 5000000 | 700000 | 5,700,000",
                          "2 | SV02 | Trần Thị Bình | P002 | 06/09/" & f.cboNam_hoc.Text.Substring(0, 4) & " | 4000000 |  | 4,000,000"},
                         lines.Where(Function(l) l.Contains(" | P0")))
        End Using
    End Sub

    <Fact>
    Public Sub TongHop_PrintsTheApplicationsAndEnrolmentsByTrade()
        HoSo()
        Using f As New lorlaVia_TongHopCacKhoanNop_NhapHoc
            f.Show()
            f.cboNam_hoc.SelectedValue = Nam
            ' With the year set to Nam and the start date unchecked, all of this year's
            ' applications count.
            f.dtpTu_ngay.Checked = False
            Dim user As New UserAtScreen
            user.Run(Sub() Pick(f.cmdPrint_TKSV))
            Dim lines = user.Reports.Single().Split({vbCrLf}, StringSplitOptions.None)
            Assert.Contains("THỐNG KÊ SỐ SV NHẬP HỌC THEO NGÀNH", lines)
            ' Hàn has 00001, registered and enrolled (Da_nhap_truong 1), and Điện has 00002,
            ' registered but not enrolled. Last year's Hàn application is not counted.
            Assert.Equal({"1 | Hàn | 1 | 1", "2 | Điện | 1 | 0"}, lines.Skip(Array.IndexOf(lines, "STT | Ngành | Số đăng ký | Số nhập học") + 1).Take(2))
        End Using
    End Sub

    ' ---- Receipts of the documents handed in on enrolment -------------------------------------

    Private Shared Function SinhVien() As DataView
        Dim dt As New DataTable
        For Each c In {"Ho_ten", "Ten_nganh", "SBD", "Ma_ho_so", "Ten_lop", "Ten_tinh", "Nien_khoa"}
            dt.Columns.Add(c)
        Next
        ' Ngay_sinh is typed as Date, while the other columns stay text, so the receipts can print
        ' its day, month and year separately.
        dt.Columns.Add("Ngay_sinh", GetType(Date))
        ' #3/5/2000# is 5 March 2000, which the receipt prints as 5, 3 and 2000.
        dt.Rows.Add("Nguyễn Văn An", "Kế toán", "SBD01", "00001", "K60KT", "Nam Định", "2024-2027", #3/5/2000#)
        Return dt.DefaultView
    End Function

    <Fact>
    Public Sub GiayGoiNhapHoc_CDSP_TicksTheDocumentsHandedInAndCountsThem()
        TestDb.Reset()
        Dim gt As New DataTable
        gt.Columns.Add("ID_giay_to", GetType(Integer))
        ' These are the ids of the documents handed in. The report ticks the lines whose ids
        ' appear in this table.
        For Each id In {1, 4, 5, 9}
            gt.Rows.Add(id)
        Next
        Dim lines = New rpt_GiayGoiNhapHoc_CDSP(SinhVien(), gt, "GIẤY BIÊN NHẬN HỒ SƠ").RenderedText().Split({vbCrLf}, StringSplitOptions.None)
        Assert.Contains("Họ và tên sinh viên: Nguyễn Văn An | SBD: | SBD01", lines)
        Assert.Contains("Sinh ngày 5 tháng 3 năm 2000", lines)
        ' Numbering restarts at 1 under each heading of the receipt, so the four ticked lines
        ' carry the numbers 1, 1, 2 and 6.
        Assert.Equal({"1.  Sổ hộ khẩu:", "1.  02 Bản sao Bằng tốt nghiệp THPT (Có chứng thực):", "2.  Bản chính Giấy chứng nhận tốt nghiệp THPT tạm thời",
                      "6.  02 bản Sơ yếu lý lịch sinh viên"}, lines.Where(Function(l) l.EndsWith("| [x]")).Select(Function(l) l.Replace(" | [x]", "")))
        Assert.Contains("Tổng số đã nộp: 3 | loại (viết bằng chữ: Ba)", lines)
    End Sub

    <Fact>
    Public Sub GiayGoiNhapHoc_SOLREVEL_ListsTheDocumentsByKindAndCountsThoseHandedIn()
        TestDb.Reset()
        Dim gt As New DataTable
        gt.Columns.Add("Loai_giay_to")
        gt.Columns.Add("Ten_giay_to")
        ' Chon is typed Boolean, and the report prints [x] for True and [ ] for False.
        gt.Columns.Add("Chon", GetType(Boolean))
        gt.Rows.Add("Đã kiểm tra bản chính:", "Sổ hộ khẩu", True)
        gt.Rows.Add("Các giấy tờ đã nộp cho Trường:", "Học bạ THPT", True)
        gt.Rows.Add("Các giấy tờ đã nộp cho Trường:", "Giấy khai sinh", False)
        gt.Rows.Add("Các giấy tờ đã nộp cho Trường:", "02 ảnh 3x4", True)
        Dim lines = New rpt_GiayGoiNhapHoc_SOLREVEL(SinhVien(), gt, "GIẤY BIÊN NHẬN").RenderedText().Split({vbCrLf}, StringSplitOptions.None)
        Assert.Contains("Họ và tên sinh viên: Nguyễn Văn An | Mã hồ sơ: | 00001", lines)
        ' The year is the first four characters of Nien_khoa, here 2024-2027.
        Assert.Contains("Năm nhập học: 2024", lines)
        ' Rows are grouped under their Loai_giay_to heading in the order given and numbered from 1
        ' within each group.
        Assert.Equal({"Đã kiểm tra bản chính:", "1 | Sổ hộ khẩu | [x]", "Các giấy tờ đã nộp cho Trường:", "1 | Học bạ THPT | [x]", "2 | Giấy khai sinh | [ ]", "3 | 02 ảnh 3x4 | [x]"},
                     lines.SkipWhile(Function(l) Not l.StartsWith("Đã kiểm tra")).Take(6))
        ' The expected 2 matches the ticked rows under the second heading, Học bạ THPT and 02 ảnh
        ' 3x4. Sổ hộ khẩu is also ticked but sits under the first heading.
        Assert.Contains("Tổng số đã nộp: 2 | loại (viết bằng chữ: Hai)", lines)
    End Sub

    <Fact>
    Public Sub CapNhatDiem_ASubjectLeftUnmapped_KeepsItsScore()
        HoSo()
        ' The sheet has only the code and TaiChinh columns, so the mapping row for subject 1 gets
        ' no column.
        Dim file = ExcelFile(".xls", "Diem", {New Object() {"STT", "Ma_HS", "TaiChinh"}, New Object() {1.0, "00001", 6.5}})
        Using f As New frmDangKyTuyenSinh_CapNhatDiem
            f.Show()
            f.cmbID_chuyen_nganh.SelectedIndex = 1
            Dim user As New UserAtScreen With {.FileName = file}
            user.Run(Sub() f.cmdBrowse.PerformClick())
            Dim mon = CType(f.grvMonThi.DataSource, DataView)
            mon(0)("Ten_cot") = "Ma_HS"
            mon(2)("Ten_cot") = "TaiChinh"
            ' No message box appears: the unmapped subject is passed over rather than treated as
            ' an error.
            user.Run(Sub() f.btnSave.PerformClick())
            Assert.Empty(user.Messages)
        End Using
        ' string_agg lists applicant 1's scores in subject order. Subject 1 keeps the seeded 7.50
        ' and subject 2 gets 6.50 from the sheet.
        Assert.Equal("1:7.50,2:6.50", TestDb.Scalar("SELECT string_agg(ID_mon || ':' || Diem, ',' ORDER BY ID_mon) FROM STU_SDH_DiemTS WHERE ID_thi_sinh = 1"))
    End Sub
End Class
