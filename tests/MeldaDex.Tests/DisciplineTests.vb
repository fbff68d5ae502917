Imports System.IO
Imports MeldaDex

''' <summary>
''' Discipline decisions and their lifting, conduct-violation warnings, status decisions imported
''' from Excel, the classes' emulation titles, class officers and form teachers.
''' </summary>
Public Class DisciplineTests
    ''' <summary>The school year before the running one, which every year combo lists.</summary>
    Private Shared ReadOnly NamHoc As String = (Today.Year - 1) & "-" & Today.Year

    ''' <summary>Classes K60A (SV01 An, SV02 Bình) and K60B (SV03 Cường) of cohort 60; one wrongdoing, one punishment.</summary>
    Private Shared Sub Seed()
        ' After this reset the inserts get IDs in order: K60A is class 1 and K60B class 2, SV01 to
        ' SV03 are students 1 to 3, and the single wrongdoing and the single punishment are both
        ' 1.
        TestDb.Reset("STU_KyLuatSinhVien", "STU_KyLuat", "dmHanhVi", "dmXuLy", "STU_ViPham", "STU_MucCanhBaoViPham", "STU_DanhHieuTapThe",
                     "dmCapKhenThuongKyLuat", "STU_CanBoLop", "dmChucDanhSinhVien", "STU_QuyetDinhThoiHocChiTiet", "STU_QuyetDinhThoiHoc",
                     "dmLyDoRa", "STU_DanhSach", "STU_HoSoSinhVien", "STU_Lop", "STU_He", "STU_Khoa", "STU_ChuyenNganh", "Plan_GiaoVien")
        Connect.Execute("INSERT INTO STU_He (Ten_he) VALUES ('Chính quy'); INSERT INTO STU_Khoa (Ten_khoa) VALUES ('Kinh tế'); " &
                        "INSERT INTO STU_ChuyenNganh (Chuyen_nganh) VALUES ('Kế toán')")
        Connect.Execute("INSERT INTO STU_Lop (Ten_lop, ID_he, ID_khoa, ID_chuyen_nganh, Khoa_hoc) VALUES ('K60A', 1, 1, 1, 60), ('K60B', 1, 1, 1, 60)")
        ' Birth dates are given as yyyy-MM-dd and appear in the reports as dd/MM/yyyy. Only SV01
        ' has an email, which the officers' print checks.
        Connect.Execute("INSERT INTO STU_HoSoSinhVien (Ma_sv, Ho_ten, Ngay_sinh, Email) VALUES ('SV01', 'Nguyễn Văn An', '2004-03-02', 'an@x.vn'), " &
                        "('SV02', 'Trần Thị Bình', '2004-05-06', NULL), ('SV03', 'Lê Văn Cường', '2004-07-08', NULL)")
        Connect.Execute("INSERT INTO STU_DanhSach (ID_sv, ID_lop) VALUES (1, 1), (2, 1), (3, 2)")
        Connect.Execute("INSERT INTO dmHanhVi (Hanh_vi) VALUES ('Gian lận thi cử'); INSERT INTO dmXuLy (Xu_ly) VALUES ('Cảnh cáo')")
        Program.LoadUser("admin")
    End Sub

    ''' <summary>
    ''' Selects term 1 and the year value Today.Year - 1, which is paired with the NamHoc text
    ''' written into the seeded rows.
    ''' </summary>
    Private Shared Sub ChonKy(ByVal hoc_ky As ComboBox, ByVal nam_hoc As ComboBox)
        hoc_ky.SelectedValue = 1
        nam_hoc.SelectedValue = Today.Year - 1
    End Sub

    ''' <summary>
    ''' Clicks; once the dialog of type T shows, does act to it (run inside UserAtScreen.Run, which
    ''' answers message boxes). A failure in act closes the dialog and is thrown after the click. The
    ''' dialog is disposed then (the screens leave that to the finalizer, where Mono fails to lay it out).
    ''' </summary>
    Private Shared Sub OnDialog(Of T As Form)(ByVal click As Action, ByVal act As Action(Of T))
        Dim shown As T = Nothing
        Dim failure As Exception = Nothing
        ' Polls every 50 ms. The ticks run while click is still waiting on the dialog, so act
        ' works on the dialog from inside that click.
        Using tm As New Timer With {.Interval = 50}
            AddHandler tm.Tick, Sub()
                                    Dim d As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible)
                                    ' shown is set once, so act runs at most once per call even if
                                    ' another tick arrives. The dialog is also kept for disposal
                                    ' afterwards.
                                    If d Is Nothing OrElse shown IsNot Nothing Then Return
                                    shown = d
                                    tm.Stop()
                                    Try
                                        ' A failure is kept rather than thrown from the tick. The
                                        ' dialog is closed so that click can return instead of
                                        ' leaving the test waiting on an open dialog.
                                        act(d)
                                    Catch ex As Exception
                                        failure = ex
                                        d.Close()
                                    End Try
                                End Sub
            tm.Start()
            click()
        End Using
        shown?.Dispose()
        ' ExceptionDispatchInfo rethrows the failure with its original stack trace, after the
        ' dialog has been disposed.
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>Ticks the student of that code in the search dialog and takes the ticked ones.</summary>
    Private Shared Sub Chon(ByVal s As lorlaVia_TimKiemSinhVien, ByVal ma_sv As String)
        ' First throws when no row has that code, so a missing student fails the test at this
        ' point.
        s.grdDanhSach.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("Ma_sv").Value) = ma_sv).Cells("Chon").Value = True
        s.cmdChon.PerformClick()
    End Sub

    ''' <summary>The discipline screen, cohort 60 chosen, with decision 12/QĐ of term 1 punishing SV01 and SV02.</summary>
    Private Shared Function ManHinhKyLuat() As lorlaVia_DanhSachSinhVien_KyLuat
        Seed()
        ' The decision gets ID_ky_luat 1 in term 1 of NamHoc, the same term that ChonKy selects.
        ' It is given to students 1 and 2.
        Connect.Execute("INSERT INTO STU_KyLuat (So_QD, Ngay_QD, Hoc_ky, Nam_hoc, ID_hanh_vi, ID_xu_ly, Noi_dung) " &
                        "VALUES ('12/QĐ', '2025-10-01', 1, '" & NamHoc & "', 1, 1, 'Mang tài liệu vào phòng thi')")
        Connect.Execute("INSERT INTO STU_KyLuatSinhVien (ID_ky_luat, ID_sv) VALUES (1, 1), (1, 2)")
        gFunctionID = Program.FunctionID("lorlaVia_DanhSachSinhVien_KyLuat")
        Dim f As New lorlaVia_DanhSachSinhVien_KyLuat
        f.Show()
        ' Term and year are set before the tree node is selected, so both are in place when cohort
        ' 60 is picked.
        ChonKy(f.cmbHoc_ky, f.cmbNam_hoc)
        f.trvLop.trvLop.SelectedNode = f.trvLop.trvLop.Nodes(0).Nodes(0)
        Return f
    End Function

    <Fact>
    Public Sub KyLuat_ListsTheTermsDecisionsAndLiftsAStudentsPunishment()
        Using f = ManHinhKyLuat()
            Assert.Equal("12/QĐ", f.grvDanhSach.GetDataRow(0)("So_QD"))
            Assert.Equal("Gian lận thi cử", f.grvDanhSach.GetDataRow(0)("Hanh_vi"))
            Assert.Equal({"SV01", "SV02"}, {0, 1}.Select(Function(i) f.grvDanhSachSV.GetDataRow(i)("Ma_sv")))
            Dim user As New UserAtScreen
            ' The lifting dialog's first save has no tick, date or reason and gets the red-box
            ' message. The filled save asks for confirmation, which Run answers, and then lifts
            ' the punishment.
            user.Run(Sub() OnDialog(Of lorlaVia_XoaAnKyLuat)(AddressOf f.cmdXoa_ESSQL.PerformClick,
                Sub(d)
                    d.cmdSave.PerformClick()
                    d.chkXoa.Checked = True
                    d.dtmNgay_xoa.Checked = True
                    d.dtmNgay_xoa.Value = #11/2/2025#
                    d.txtLy_do.Text = "Tiến bộ"
                    d.cmdSave.PerformClick()
                End Sub))
            Assert.Equal({"Hãy nhập lại các thông tin trong hộp có dấu đỏ bên cạnh", "Bạn có muốn xóa án kỷ luật không?", "Đã xóa án kỷ luật thành công"}, user.Messages)
            ' Only student 1, the first of the decision's two students, is lifted, with the date
            ' and reason entered.
            Assert.Equal("1,1,2025-11-02,Tiến bộ", TestDb.Scalar("SELECT string_agg(ID_sv || ',' || Xoa_ky_luat || ',' || Ngay_xoa::date || ',' || Lydo_xoa, ';') FROM STU_KyLuatSinhVien WHERE Xoa_ky_luat = 1"))
            ' The decision row still reads as not lifted, although one of its students is.
            Assert.False(CBool(f.grvDanhSach.GetDataRow(0)("Xoa_ky_luat")))
            ' Every student is then marked lifted in the table, and the term is switched away and
            ' back to reload. A second lift is refused at once, without the dialog.
            Connect.Execute("UPDATE STU_KyLuatSinhVien SET Xoa_ky_luat = 1")
            f.cmbHoc_ky.SelectedValue = 2
            f.cmbHoc_ky.SelectedValue = 1
            user = New UserAtScreen
            user.Run(Sub() f.cmdXoa_ESSQL.PerformClick())
            Assert.Equal({"Đã xóa án kỷ luật rồi !"}, user.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub KyLuat_ShowsTheStudentsOfTheDecisionFocusedAfterADelete()
        Using f = ManHinhKyLuat()
            ' Decision 13/QĐ becomes ID_ky_luat 2, for SV03 and with no date. The term switch
            ' reloads the list so that it shows both decisions.
            Connect.Execute("INSERT INTO STU_KyLuat (So_QD, Hoc_ky, Nam_hoc, ID_hanh_vi, ID_xu_ly) VALUES ('13/QĐ', 1, '" & NamHoc & "', 1, 1); " &
                            "INSERT INTO STU_KyLuatSinhVien (ID_ky_luat, ID_sv) VALUES (2, 3)")
            f.cmbHoc_ky.SelectedValue = 2
            f.cmbHoc_ky.SelectedValue = 1
            FocusRow(f.grcDanhSach, 1)
            Assert.Equal("SV03", f.grvDanhSachSV.GetDataRow(0)("Ma_sv"))
            Dim user As New UserAtScreen
            user.Run(Sub() f.cmdDelete.PerformClick())
            ' After 13/QĐ is deleted the student grid shows 12/QĐ's students again. The ?( keeps a
            ' missing row from throwing, so a wrong result fails the comparison instead.
            Assert.Equal({"SV01", "SV02"}, {0, 1}.Select(Function(i) f.grvDanhSachSV.GetDataRow(i)?("Ma_sv")))
        End Using
    End Sub

    <Fact>
    Public Sub KyLuat_AddsADecisionWithTheStudentsPicked()
        Using f = ManHinhKyLuat()
            Dim user As New UserAtScreen
            ' The add dialog is first saved with only a number and term, and refused for having no
            ' student. The student search is a dialog of its own, opened from inside this one
            ' through a nested OnDialog with its own timer.
            user.Run(Sub() OnDialog(Of lorlaVia_KyLuat)(AddressOf f.cmdAdd.PerformClick,
                Sub(d)
                    d.txtSo_QD.Text = "15/QĐ"
                    ChonKy(d.cmbHoc_ky, d.cmbNam_hoc)
                    d.cmdSave.PerformClick()
                    OnDialog(Of lorlaVia_TimKiemSinhVien)(AddressOf d.cmdThemSV.PerformClick, Sub(s) Chon(s, "SV03"))
                    d.cmdSave.PerformClick()
                End Sub))
            Assert.Equal({"Bạn hãy chọn sinh viên bị kỷ luật !", "Đã lưu quyết định kỷ luật !"}, user.Messages)
            ' The new decision takes ID_ky_luat 2, with SV03 (student 3) as its only student, and
            ' the list then shows two decisions.
            Assert.Equal("15/QĐ,1,3", TestDb.Scalar("SELECT So_QD || ',' || Hoc_ky || ',' || ID_sv FROM STU_KyLuat JOIN STU_KyLuatSinhVien USING (ID_ky_luat) WHERE ID_ky_luat = 2"))
            Assert.Equal(2, f.grvDanhSach.RowCount)
        End Using
    End Sub

    <Fact>
    Public Sub KyLuat_EditsADecisionsStudentsAndDeletesIt()
        Using f = ManHinhKyLuat()
            Dim user As New UserAtScreen
            ' The edit dialog opens on the focused decision, 12/QĐ. Selecting its first row, SV01,
            ' and clicking cmdLoaiSV takes that student out before the renamed decision is saved.
            user.Run(Sub() OnDialog(Of lorlaVia_KyLuat)(AddressOf f.cmdEdit.PerformClick,
                Sub(d)
                    Assert.Equal("12/QĐ", d.txtSo_QD.Text)
                    d.txtSo_QD.Text = "12b/QĐ"
                    d.grdSinhVien.ClearSelection()
                    d.grdSinhVien.Rows(0).Selected = True
                    d.cmdLoaiSV.PerformClick()
                    d.cmdSave.PerformClick()
                End Sub))
            ' One decision remains, renamed, with only student 2.
            Assert.Equal("12b/QĐ,2", TestDb.Scalar("SELECT So_QD || ',' || string_agg(ID_sv::text, ',') FROM STU_KyLuat JOIN STU_KyLuatSinhVien USING (ID_ky_luat) GROUP BY So_QD"))
            Assert.Equal("12b/QĐ", f.grvDanhSach.GetDataRow(0)("So_QD"))
            user.Run(Sub() f.cmdDelete.PerformClick())
            ' The delete's question, carrying the decision number, is the second message this user
            ' has seen. Run answers it, and the decision is gone.
            Assert.Equal("Bạn có muốn xóa quyết định kỷ luật số 12b/QĐ không ?", user.Messages(1))
            Assert.Equal(0L, TestDb.Scalar("SELECT count(*) FROM STU_KyLuat"))
            ' Term 2 has no decision, so editing reports that there is nothing to edit.
            f.cmbHoc_ky.SelectedValue = 2
            user.Run(Sub() f.cmdEdit.PerformClick())
            Assert.Equal("Không có dữ liệu để sửa !", user.Messages.Last())
        End Using
    End Sub

    <Fact>
    Public Sub KyLuat_PrintsTheDecisionsStudentsAndTheListAndExportsIt()
        Using f = ManHinhKyLuat()
            ' FileName answers the export's save dialog. Reports collects the two prints in click
            ' order: Reports(0) holds the decision's students and Reports(1) the decision list.
            Dim file As String = TempFile(".xls")
            Dim user As New UserAtScreen With {.FileName = file}
            user.Run(Sub() f.cmdPrint1.PerformClick())
            user.Run(Sub() f.cmdPrint.PerformClick())
            user.Run(Sub() f.cmdExport.PerformClick())
            Assert.Contains("Số QĐ: 12/QĐ", user.Reports(0))
            Assert.Contains("Hình thức xử lý: Cảnh cáo", user.Reports(0))
            ' SV02's seeded 2004-05-06 prints as 06/05/2004, and the decision date 2025-10-01 as
            ' 01/10/2025.
            Assert.Contains("2 | SV02 | Trần Thị Bình | 06/05/2004 | K60A", user.Reports(0))
            Assert.Contains("1 | 12/QĐ | 01/10/2025 | Gian lận thi cử | Cảnh cáo", user.Reports(1))
            Assert.Equal("12/QĐ", Cell(file, 1, 0))
        End Using
    End Sub

    <Fact>
    Public Sub KyLuat_ImportsDecisionsFromExcelAndNamesUnknownStudents()
        Using f = ManHinhKyLuat()
            ' The sheet has three rows: a new number 20/QĐ for SV01, the unknown SV99, and SV03
            ' added to the existing 12/QĐ.
            Dim file As String = ExcelFile(".xlsx", "QD", {"f_soqdinh", "f_ngayqd", "f_masv"}, {"20/QĐ", "2025-12-01", "SV01"}, {"20/QĐ", "2025-12-01", "SV99"},
                                          {"12/QĐ", "2025-10-01", "SV03"})
            Dim user As New UserAtScreen With {.FileName = file}
            user.Run(Sub() OnDialog(Of lorlaVia_Import_KyLuat)(AddressOf f.cmdImport.PerformClick,
                Sub(d)
                    ' Saving before a file is opened is refused. After opening and choosing the
                    ' term the save imports, and the dialog then has to be closed by hand.
                    d.cmdSave.PerformClick()
                    d.cmdOpen.PerformClick()
                    ChonKy(d.cmbHoc_ky, d.cmbNam_hoc)
                    d.cmdSave.PerformClick()
                    d.Close()
                End Sub))
            Assert.Equal({"Bạn hãy mở file Excel có danh sách kỷ luật !", "Đã nhập 2 sinh viên bị kỷ luật." & vbCrLf & "Không có sinh viên mã: SV99"}, user.Messages)
            ' 12/QĐ now holds students 1, 2 and 3, and 20/QĐ is a new decision with student 1. A
            ' number already in the table therefore receives the new student instead of becoming a
            ' second decision.
            Assert.Equal("12/QĐ:1,2,3;20/QĐ:1", TestDb.Scalar("SELECT string_agg(s, ';' ORDER BY s) FROM (SELECT So_QD || ':' || string_agg(ID_sv::text, ',' ORDER BY ID_sv) s " &
                                                       "FROM STU_KyLuat JOIN STU_KyLuatSinhVien USING (ID_ky_luat) GROUP BY So_QD) t"))
        End Using
    End Sub

    <Fact>
    Public Sub TongHopViPham_AddsUpTheTermsViolationsToAWarningAndShowsAStudents()
        Seed()
        ' SV01 has 5 + 10 = 15 points in term 1, and its term 2 row does not count. 15 reaches
        ' Cảnh báo, which starts at 15, while SV03's 3 points stay below the lowest level, which
        ' starts at 5.
        Connect.Execute("INSERT INTO STU_ViPham (ID_sv, Hoc_ky, Nam_hoc, Ngay_vi_pham, Noi_dung, Diem) VALUES (1, 1, '" & NamHoc & "', '2025-09-10', 'Đi học muộn', 5), " &
                        "(1, 1, '" & NamHoc & "', '2025-09-20', 'Không mặc đồng phục', 10), (1, 2, '" & NamHoc & "', NULL, 'Vắng họp lớp', 3), (3, 1, '" & NamHoc & "', NULL, 'Vắng họp lớp', 3)")
        Connect.Execute("INSERT INTO STU_MucCanhBaoViPham (Muc_canh_bao, Tu_diem) VALUES ('Nhắc nhở', 5), ('Cảnh báo', 15)")
        Using f As New lorlaVia_TongHop_XuLyViPham
            f.Show()
            ChonKy(f.cmbHoc_ky, f.cmbNam_hoc)
            ' The term and year are set before the class node is picked, and cmdTongHop then adds
            ' up the points.
            f.trvLop.trvLop.SelectedNode = f.trvLop.trvLop.Nodes(0).Nodes(0).Nodes(0).Nodes(0)
            f.cmdTongHop.PerformClick()
            Assert.Equal(1, f.grvDanhSach.RowCount)
            Assert.Equal({"SV01", "15.00", "Cảnh báo"}, {"Ma_sv", "Tong_diem", "Muc_canh_bao"}.Select(Function(c) f.grvDanhSach.GetDataRow(0)(c).ToString()))
            ' The caption carries the count of students listed, here 1.
            Assert.Equal("BẢNG TỔNG HỢP CẢNH BÁO VI PHẠM RÈN LUYỆN - TỔNG: 1 SINH VIÊN", f.grvDanhSach.ViewCaption)
            Dim file As String = TempFile(".xls")
            Dim user As New UserAtScreen With {.FileName = file}
            ' The view dialog lists only SV01's two term 1 violations, not the term 2 one, and act
            ' closes it.
            user.Run(Sub() OnDialog(Of lorlaVia_XuLyViPham_Xem)(AddressOf f.cmdView.PerformClick,
                Sub(d)
                    Assert.Equal({"Đi học muộn", "Không mặc đồng phục"}, d.grdViPham.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("Noi_dung").Value))
                    d.Close()
                End Sub))
            user.Run(Sub() f.cmdPrint.PerformClick())
            user.Run(Sub() f.cmdExport.PerformClick())
            ' The print repeats the row, and the export puts the warning level in column 5 of row
            ' 1.
            Assert.Contains("1 | SV01 | Nguyễn Văn An | 02/03/2004 | K60A | 15.00 | Cảnh báo", user.Reports(0))
            Assert.Equal("Cảnh báo", Cell(file, 1, 5))
        End Using
    End Sub

    <Fact>
    Public Sub NhapQuyetDinh_ConvertsATcvn3SheetAndImportsEachDecisionOnce()
        Seed()
        Connect.Execute("INSERT INTO dmLyDoRa (Ten_ly_do_ra) VALUES ('Hoàn cảnh gia đình')")
        ' Names in the sheet are in the TCVN3 encoding. All three rows share 01/QĐ and name class
        ' K60B, and one of them has the unknown code SV99.
        Dim file As String = ExcelFile(".xlsx", "QD", {"f_soqdinh", "f_ngayqd", "f_masv", "f_tenlop", "f_holotvn", "f_tenvn"},
                                      {"01/QĐ", "2025-10-01", "SV01", "K60B", "NguyÔn V¨n", "An"}, {"01/QĐ", "2025-10-01", "SV99", "K60B", "Lª", "C" & ChrW(&HAD) & "êng"},
                                      {"01/QĐ", "2025-10-01", "SV02", "K60B", "TrÇn ThÞ", "B×nh"})
        gFunctionID = Program.FunctionID("lorlaVia_HoTroNhapDiemTuExcel")
        Using f As New lorlaVia_HoTroNhapDiemTuExcel
            f.Show()
            Dim user As New UserAtScreen With {.FileName = file}
            ' The first save, before any file is open, gives the red-box message. Converting
            ' before a font is chosen asks for the font, and opening the file gives no message.
            user.Run(Sub() f.cmdSave.PerformClick())
            user.Run(Sub() f.cmdFontFile.PerformClick())
            user.Run(Sub() f.cmdOpen.PerformClick())
            ' With TCVN3 chosen, the conversion rewrites the name cells in place. Row 1 is the
            ' SV99 row, whose converted name the save's message uses.
            f.cmbFont.SelectedItem = "TCVN3"
            f.cmdFontFile.PerformClick()
            Assert.Equal("Lê Cường", f.grdDSSV.Rows(1).Cells("f_holotvn").Value & " " & f.grdDSSV.Rows(1).Cells("f_tenvn").Value)
            ChonKy(f.cmbHoc_ky, f.cmbNam_hoc)
            f.cmbLoai_qd.SelectedValue = 5
            ' Type 5 with term 1 saves one decision header for the three rows and one detail for
            ' each known student.
            user.Run(Sub() f.cmdSave.PerformClick())
            Assert.Equal({"Hãy nhập lại các thông tin trong hộp có dấu đỏ bên cạnh", "Bạn hãy chọn font chữ của file dữ liệu nguồn !",
                          "Không tồn tại sinh viên có Mã:  SV99 - Lê Cường trong CSDL."}, user.Messages)
        End Using
        ' One STU_QuyetDinhThoiHoc row holds the number, type 5, term 1 and the only seeded
        ' reason.
        Assert.Equal("01/QĐ,5,1,Hoàn cảnh gia đình", TestDb.Scalar("SELECT string_agg(So_qd || ',' || Loai_qd || ',' || Hoc_ky || ',' || Ly_do, ';') FROM STU_QuyetDinhThoiHoc"))
        ' Students 1 and 2 each move from class 1 (K60A) to class 2, the K60B named in f_tenlop.
        Assert.Equal("1:1>2;2:1>2", TestDb.Scalar("SELECT string_agg(ID_sv || ':' || ID_lop_cu || '>' || ID_lop_moi, ';' ORDER BY ID_sv) FROM STU_QuyetDinhThoiHocChiTiet"))
    End Sub

    <Fact>
    Public Sub NhapQuyetDinh_ConvertsAVniSheet()
        TestDb.Reset()
        ' Two name rows in the VNI encoding; the first two grid columns are read after conversion.
        Dim file As String = ExcelFile(".xlsx", "QD", {"f_holotvn", "f_tenvn"}, {"Nguyeãn Vaên", "Tröôøng"}, {"ÑOÃ THÒ", "Hueä"})
        gFunctionID = Program.FunctionID("lorlaVia_HoTroNhapDiemTuExcel")
        Using f As New lorlaVia_HoTroNhapDiemTuExcel
            f.Show()
            Dim user As New UserAtScreen With {.FileName = file}
            user.Run(Sub() f.cmdOpen.PerformClick())
            f.cmbFont.SelectedItem = "VNI"
            f.cmdFontFile.PerformClick()
            Assert.Equal({"Nguyễn Văn Trường", "ĐỖ THỊ Huệ"}, f.grdDSSV.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value & " " & r.Cells(1).Value))
        End Using
    End Sub

    <Fact>
    Public Sub NhapQuyetDinh_LeavesTheWorkbookFreeAndReadsASheetAgainAfterAFailedRead()
        TestDb.Reset()
        Dim file As String = SheetPerRow({"f_soqdinh", "f_masv"}, {"01/QĐ", "SV01"}, {"02/QĐ", "SV02"})
        gFunctionID = Program.FunctionID("lorlaVia_HoTroNhapDiemTuExcel")
        Using f As New lorlaVia_HoTroNhapDiemTuExcel
            f.Show()
            Dim user As New UserAtScreen With {.FileName = file}
            ' Opening reads the workbook, and the rewrite just after must not be blocked by the
            ' screen still holding the file.
            user.Run(Sub() f.cmdOpen.PerformClick())
            ' The workbook saved again, as from Excel, while the screen shows it.
            IO.File.WriteAllBytes(file, IO.File.ReadAllBytes(file))
            ' Another program holds the workbook while the second sheet is picked, then lets it go.
            Using other As New FileStream(file, FileMode.Open, FileAccess.ReadWrite, FileShare.None)
                ' While the other stream holds the file with FileShare.None, picking entry 1
                ' cannot read it and gives the single message the test allows.
                user.Run(Sub() f.cmbChonFile.SelectedIndex = 1)
            End Using
            ' Once the stream is released, entry 0 reads normally and shows 01/QĐ.
            f.cmbChonFile.SelectedIndex = 0
            Assert.Single(user.Messages)
            Assert.Equal("01/QĐ", f.grdDSSV.Rows(0).Cells("f_soqdinh").Value)
            ' A file that is not a workbook does not open, and the user is told why.
            IO.File.WriteAllText(file, "not a workbook")
            user.Run(Sub() f.cmdOpen.PerformClick())
            ' The text file is refused with a second message rather than an exception.
            Assert.Equal(2, user.Messages.Count)
        End Using
    End Sub

    <Fact>
    Public Sub NhapQuyetDinh_ShowsWhyTheDatabaseRefusesAStudentsDetailAndSavesTheOthers()
        Seed()
        Connect.Execute("INSERT INTO dmLyDoRa (Ten_ly_do_ra) VALUES ('Hoàn cảnh gia đình')")
        Dim user As New UserAtScreen With {.FileName = ExcelFile(".xlsx", "QD", {"f_soqdinh", "f_ngayqd", "f_masv"}, {"01/QĐ", "2025-10-01", "SV01"}, {"01/QĐ", "2025-10-01", "SV02"})}
        gFunctionID = Program.FunctionID("lorlaVia_HoTroNhapDiemTuExcel")
        ' The check constraint makes the database refuse only student 2's detail row. It is
        ' dropped in Finally so that a failing step cannot leave it on the table for later tests.
        Connect.Execute("ALTER TABLE STU_QuyetDinhThoiHocChiTiet ADD CONSTRAINT khong_sv02 CHECK (ID_sv <> 2)")
        Try
            Using f As New lorlaVia_HoTroNhapDiemTuExcel
                f.Show()
                user.Run(Sub() f.cmdOpen.PerformClick())
                ChonKy(f.cmbHoc_ky, f.cmbNam_hoc)
                f.cmbLoai_qd.SelectedValue = 1
                ' Saved twice: first as a new decision, then into the decision saved the first time.
                user.Run(Sub() f.cmdSave.PerformClick())
                user.Run(Sub() f.cmdSave.PerformClick())
            End Using
        Finally
            Connect.Execute("ALTER TABLE STU_QuyetDinhThoiHocChiTiet DROP CONSTRAINT khong_sv02")
        End Try
        ' Each save shows the database's refusal naming the constraint, two messages in all.
        ' Student 1's detail is stored once, with no second copy from the repeated save.
        Assert.Equal(2, user.Messages.Where(Function(m) m.Contains("khong_sv02")).Count())
        Assert.Equal("1", TestDb.Scalar("SELECT string_agg(ID_sv::text, ',') FROM STU_QuyetDinhThoiHocChiTiet").ToString())
    End Sub

    <Fact>
    Public Sub DanhHieuTapThe_GivesTickedClassesTheTermsTitleAndTakesItBack()
        Seed()
        Connect.Execute("INSERT INTO dmCapKhenThuongKyLuat (Ten_cap) VALUES ('Cấp trường')")
        gFunctionID = Program.FunctionID("lorlaVia_DanhHieuThiDuaTapThe")
        Using f As New lorlaVia_DanhHieuThiDuaTapThe
            f.Show()
            ChonKy(f.cmbHoc_ky, f.cmbNam_hoc)
            ' The search lists both classes without a title for the term. optAll ticks both in the
            ' bound view, unticking it clears them, and then only K60A's row is ticked.
            f.cmdSeach.PerformClick()
            Dim chua As DataView = f.grdDanhSachLop.DataSource
            Assert.Equal(2, chua.Count)
            f.optAll.Checked = True
            Assert.Equal({True, True}, {CBool(chua(0)("Chon")), CBool(chua(1)("Chon"))})
            f.optAll.Checked = False
            chua(0)("Chon") = True
            f.txtLy_do.Text = "Học tập tốt"
            Dim file As String = TempFile(".xls")
            Dim user As New UserAtScreen With {.FileName = file}
            ' With no level chosen, cmdAdd is refused with the red-box message. With level 0 it
            ' moves K60A to the titled list, and cmdSave stores it.
            f.cmbID_cap.SelectedIndex = -1
            user.Run(Sub() f.cmdAdd.PerformClick())
            f.cmbID_cap.SelectedIndex = 0
            f.cmdAdd.PerformClick()
            user.Run(Sub() f.cmdSave.PerformClick())
            ' K60A (class 1) gets title 1 at level 1 with the reason. Switching to term 2 empties
            ' the titled list, and term 1 brings it back.
            Assert.Equal("1,1,1,Học tập tốt", TestDb.Scalar("SELECT ID_lop || ',' || ID_danh_hieu || ',' || ID_cap || ',' || Ly_do FROM STU_DanhHieuTapThe WHERE Hoc_ky = 1"))
            f.cmbHoc_ky.SelectedValue = 2
            Assert.Equal(0, CType(f.grdViewDSDanhHieu.DataSource, DataView).Count)
            f.cmbHoc_ky.SelectedValue = 1
            user.Run(Sub() f.cmdPrint.PerformClick())
            user.Run(Sub() f.cmdExportExcel.PerformClick())
            Assert.Equal({"Hãy nhập lại các thông tin trong hộp có dấu đỏ bên cạnh", "Đã cập nhật thành công danh sách sinh viên xét danh hiệu thi đua !",
                          "Xuất Excel thành công: " & file}, user.Messages)
            Assert.Contains("K60A | 60 | Chính quy | Kinh tế | Tiên tiến | Học tập tốt", user.Reports(0))
            Assert.Equal("K60A", Cell(file, 1, 1))
            ' The reason and level are cleared first, so the values seen after moving the current
            ' cell can only come from the titled row.
            f.txtLy_do.Text = ""
            f.cmbID_cap.SelectedIndex = -1
            f.grdViewDSDanhHieu.CurrentCell = f.grdViewDSDanhHieu.Rows(0).Cells("Ten_lop1")
            Assert.Equal({"Học tập tốt", "Cấp trường"}, {f.txtLy_do.Text, f.cmbID_cap.Text})
            Dim da As DataView = f.grdViewDSDanhHieu.DataSource
            ' optAll1 ticks every titled row. cmdDelete removes the title from the table, and both
            ' classes return to the untitled list.
            f.optAll1.Checked = True
            Assert.True(CBool(da(0)("Chon")))
            f.cmdDelete.PerformClick()
            Assert.Equal(0L, TestDb.Scalar("SELECT count(*) FROM STU_DanhHieuTapThe"))
            Assert.Equal(2, CType(f.grdDanhSachLop.DataSource, DataView).Count)
        End Using
    End Sub

    <Fact>
    Public Sub DanhHieuTapThe_MovesAClassTickedJustBeforeTheToolbarButton()
        Seed()
        Connect.Execute("INSERT INTO dmCapKhenThuongKyLuat (Ten_cap) VALUES ('Cấp trường')")
        gFunctionID = Program.FunctionID("lorlaVia_DanhHieuThiDuaTapThe")
        Using f As New lorlaVia_DanhHieuThiDuaTapThe
            f.Show()
            ChonKy(f.cmbHoc_ky, f.cmbNam_hoc)
            f.cmdSeach.PerformClick()
            ' The tick is made with mouse events on row 0's Chon cell, raised through Control's
            ' protected handlers, instead of writing the bound row. cmdAdd follows at once and
            ' must still move K60A.
            Dim r = f.grdDanhSachLop.GetCellDisplayRectangle(f.grdDanhSachLop.Columns("Chon").Index, 0, False)
            Dim click As New MouseEventArgs(MouseButtons.Left, 1, r.X + r.Width \ 2, r.Y + r.Height \ 2, 0)
            For Each m In {"OnMouseDown", "OnMouseUp", "OnMouseClick"}
                GetType(Control).GetMethod(m, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f.grdDanhSachLop, {click})
            Next
            f.cmdAdd.PerformClick()
            Assert.Equal({"K60A"}, CType(f.grdViewDSDanhHieu.DataSource, DataView).Cast(Of DataRowView).Select(Function(x) x("Ten_lop")))
        End Using
    End Sub

    ''' <summary>The class officers' list, K60A chosen, position 1 Lớp trưởng and 2 Bí thư.</summary>
    Private Shared Function ManHinhCanBoLop() As frmEDU_DanhSach_CanBoLop
        Seed()
        Connect.Execute("INSERT INTO dmChucDanhSinhVien (Chuc_danh) VALUES ('Lớp trưởng'), ('Bí thư')")
        gFunctionID = Program.FunctionID("frmEDU_DanhSach_CanBoLop")
        Dim f As New frmEDU_DanhSach_CanBoLop
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub CanBoLop_AppointsAStudentAndPrintsAndExportsTheOfficers()
        Using f = ManHinhCanBoLop()
            ' The fourth level of the tree is a class node; the printed row shows that it is K60A.
            f.trvLop.trvLop.SelectedNode = f.trvLop.trvLop.Nodes(0).Nodes(0).Nodes(0).Nodes(0)
            Dim file As String = TempFile(".xls")
            Dim user As New UserAtScreen With {.FileName = file}
            user.Run(Sub() OnDialog(Of lorlaVia_CanBoLop)(AddressOf f.cmdAdd.PerformClick,
                Sub(d)
                    ' The first save, with no position, gets the red-box message. SV01 is then
                    ' picked through the student search opened from inside the officer dialog.
                    d.cmbChucDanh.SelectedIndex = -1
                    d.cmdSave.PerformClick()
                    OnDialog(Of lorlaVia_TimKiemSinhVien)(AddressOf d.cmdAdd.PerformClick, Sub(s) Chon(s, "SV01"))
                    d.cmbChucDanh.SelectedValue = 1
                    d.cmbTu_nam.SelectedValue = Today.Year - 1
                    d.cmbDen_nam.SelectedValue = Today.Year
                    d.cmdSave.PerformClick()
                    d.Close()
                End Sub))
            ' The stored row holds student 1, position 1 and the two years chosen.
            Assert.Equal("1," & (Today.Year - 1) & ",1," & Today.Year, TestDb.Scalar("SELECT ID_sv || ',' || Nam_bat_dau || ',' || ID_chuc_danh || ',' || Nam_ket_thuc FROM STU_CanBoLop"))
            Assert.Equal("Lớp trưởng", f.grvDanhSachChon.GetDataRow(0)("Chuc_danh"))
            user.Run(Sub() f.cmdPrintList.PerformClick())
            user.Run(Sub() f.cmdExport.PerformClick())
            Assert.Equal({"Hãy nhập lại các thông tin trong hộp có dấu đỏ bên cạnh", "Bạn đã cập nhật chức danh thành công !", "Xuất Excel thành công: " & file}, user.Messages)
            ' The printed row ends with SV01's seeded email.
            Assert.Contains("1 | SV01 | Nguyễn Văn An | 02/03/2004 | K60A | Lớp trưởng | Bí thư | an@x.vn |", user.Reports(0))
            Assert.Equal("SV01", Cell(file, 1, 1))
        End Using
    End Sub

    <Fact>
    Public Sub CanBoLop_EditsTheTickedOfficerAndRemovesAndDeletesOfficers()
        Using f = ManHinhCanBoLop()
            ' SV01 holds position 1 and SV02 position 2. Answer Yes confirms the delete question
            ' below, and the export before any class is chosen gives Không có dữ liệu !.
            Connect.Execute("INSERT INTO STU_CanBoLop (ID_sv, Nam_bat_dau, ID_chuc_danh, Nam_ket_thuc) VALUES (1, 2024, 1, 2025), (2, 2024, 2, 2025)")
            Dim user As New UserAtScreen With {.Answer = DialogResult.Yes, .FileName = TempFile(".xls")}
            user.Run(Sub() f.cmdExport.PerformClick())
            f.trvLop.trvLop.SelectedNode = f.trvLop.trvLop.Nodes(0).Nodes(0).Nodes(0).Nodes(0)
            f.grvDanhSachChon.GetDataRow(0)("Chon") = True
            user.Run(Sub() OnDialog(Of lorlaVia_CanBoLop)(AddressOf f.cmdEdit.PerformClick,
                Sub(d)
                    ' Only the ticked SV01 reaches the edit dialog. Its save changes the end year
                    ' to 2026, and cmdRemove then deletes SV01's title from inside the dialog.
                    Assert.Equal(1, d.grvDanhSachChon.RowCount)
                    d.cmbTu_nam.SelectedValue = 2024
                    d.cmbChucDanh.SelectedValue = 1
                    d.cmbDen_nam.SelectedValue = 2026
                    d.cmdSave.PerformClick()
                    Assert.Equal(2026, TestDb.Scalar("SELECT Nam_ket_thuc FROM STU_CanBoLop WHERE ID_sv = 1"))
                    d.grvDanhSachChon.GetDataRow(0)("Chon") = True
                    d.cmdRemove.PerformClick()
                    d.Close()
                End Sub))
            ' SV02 alone remains; ticking it and deleting clears STU_CanBoLop.
            Assert.Equal(1, f.grvDanhSachChon.RowCount)
            f.grvDanhSachChon.GetDataRow(0)("Chon") = True
            user.Run(Sub() f.cmdDelete.PerformClick())
            Assert.Equal({"Không có dữ liệu !", "Bạn đã cập nhật chức danh thành công !", "Bạn đã xóa chức danh cán bộ lớp thành công !",
                          "Bạn có muốn chức danh sinh viên không ?", "Bạn đã xóa chức danh của các sinh viên đã chọn !"}, user.Messages)
            Assert.Equal(0L, TestDb.Scalar("SELECT count(*) FROM STU_CanBoLop"))
        End Using
    End Sub

    <Fact>
    Public Sub CanBoLop_EditDeleteAndPrintWithNoClassInTheTreeDoNothing()
        Seed()
        ' STU_DanhSach and STU_Lop are emptied after the seed, so the tree has no class. Of the
        ' three buttons only delete still asks its question, and nothing is printed.
        TestDb.Reset("STU_DanhSach", "STU_Lop")
        gFunctionID = Program.FunctionID("frmEDU_DanhSach_CanBoLop")
        Using f As New frmEDU_DanhSach_CanBoLop
            f.Show()
            Dim user As New UserAtScreen With {.Answer = DialogResult.Yes}
            user.Run(Sub() f.cmdEdit.PerformClick())
            user.Run(Sub() f.cmdDelete.PerformClick())
            user.Run(Sub() f.cmdPrintList.PerformClick())
            Assert.Equal({"Bạn có muốn chức danh sinh viên không ?"}, user.Messages)
            Assert.Empty(user.Reports)
        End Using
    End Sub

    <Fact>
    Public Sub CanBoLop_EditShowsTheFocusedOfficersSavedTitles()
        Using f = ManHinhCanBoLop()
            ' SV01 holds position 1, with Bí thư as a second title, from 2024 to 2026; SV02 has an
            ' empty second title. No Run is used because no message box is expected.
            Connect.Execute("INSERT INTO STU_CanBoLop (ID_sv, Nam_bat_dau, ID_chuc_danh, Nam_ket_thuc, Chuc_danh_kiem) VALUES (1, 2024, 1, 2026, 'Bí thư'), (2, 2023, 2, 2025, '')")
            f.trvLop.trvLop.SelectedNode = f.trvLop.trvLop.Nodes(0).Nodes(0).Nodes(0).Nodes(0)
            f.grvDanhSachChon.GetDataRow(0)("Chon") = True
            f.grvDanhSachChon.GetDataRow(1)("Chon") = True
            Dim shown As String = Nothing
            OnDialog(Of lorlaVia_CanBoLop)(AddressOf f.cmdEdit.PerformClick,
                Sub(d)
                    ' In the dialog SV01 is at row 1. Focusing it must fill the combos with SV01's
                    ' own position, second title and years.
                    FocusRow(d.grcDanhSachChon, 1)
                    shown = String.Join(" ", {d.grvDanhSachChon.GetRowCellValue(1, "Ma_sv"), d.cmbChucDanh.Text, d.cmbChucDanhKiem.Text, d.cmbTu_nam.Text, d.cmbDen_nam.Text})
                    d.Close()
                End Sub)
            Assert.Equal("SV01 Lớp trưởng Bí thư 2024 2026", shown)
        End Using
    End Sub

    <Fact>
    Public Sub GiaoVienChuNhiem_SetsAClasssFormTeacherPickedByNameAndCode()
        Seed()
        Connect.Execute("INSERT INTO Plan_GiaoVien (Ho_ten, Ma_cb, SDT) VALUES ('Phạm Thu Hà', 'CB01', '0911'), ('Đỗ Minh Tuấn', 'CB02', '0912')")
        Using f As New lorlaVia_DanhSachGiaoVienChuNhiem
            f.Show()
            ' The lookup shows each teacher as the name followed by the code in parentheses.
            ' Setting ID_cb to 2 on the first row, K60A, is what SimpleButton1 saves.
            Assert.Contains("Đỗ Minh Tuấn (CB02)", CType(f.RepositoryItemLookUpEdit1.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Ho_ten"))))
            CType(f.grvDanhSach.DataSource, DataView)(0)("ID_cb") = 2
            Dim file As String = TempFile(".xls")
            Dim user As New UserAtScreen With {.FileName = file}
            user.Run(Sub() f.SimpleButton1.PerformClick())
            user.Run(Sub() f.btnExport.PerformClick())
            Assert.Equal({"Cập nhật thành công", "Xuất Excel thành công: " & file}, user.Messages)
            Assert.Equal("K60A:2", TestDb.Scalar("SELECT string_agg(Ten_lop || ':' || ID_cb, ';') FROM STU_Lop WHERE ID_cb IS NOT NULL"))
            ' After the save the row carries teacher 2's phone, 0912, which the export writes in
            ' column 5.
            Assert.Equal("0912", f.grvDanhSach.GetDataRow(0)("SDT"))
            Assert.Equal("0912", Cell(file, 1, 5))
        End Using
        Using d As New lorlaVia_DanhSachGiaoVienChuNhiem_ChonGiaoVien("1")
            d.Show()
            ' The chooser opened for teacher 1 starts on that teacher. Text is passed through the
            ' protected OnTextUpdate, as typing would, and filters the list to the one match.
            Assert.Equal("Phạm Thu Hà (CB01)", d.cmdGiaoVien.Text)
            d.cmdGiaoVien.Text = "Tuấn"
            GetType(ComboBox).GetMethod("OnTextUpdate", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(d.cmdGiaoVien, {EventArgs.Empty})
            Assert.Equal(1, d.cmdGiaoVien.Items.Count)
            d.cmdGiaoVien.SelectedIndex = 0
            d.btnChon.PerformClick()
            ' Tag holds the chosen ID as the string "2".
            Assert.Equal("2", d.Tag)
        End Using
    End Sub

    <Fact>
    Public Sub GiaoVienChuNhiem_ExportsTheFormTeachersNameTheGridShows()
        Seed()
        ' K60A gets teacher 1; the export must write the name and code that the grid shows, not
        ' the ID.
        Connect.Execute("INSERT INTO Plan_GiaoVien (Ho_ten, Ma_cb) VALUES ('Phạm Thu Hà', 'CB01'); UPDATE STU_Lop SET ID_cb = 1 WHERE ID_lop = 1")
        Using f As New lorlaVia_DanhSachGiaoVienChuNhiem
            f.Show()
            Dim user As New UserAtScreen With {.FileName = TempFile(".xls")}
            user.Run(Sub() f.btnExport.PerformClick())
            Assert.Equal("Phạm Thu Hà (CB01)", Cell(user.FileName, 1, 4))
        End Using
    End Sub

    <Fact>
    Public Sub KyLuat_PrintsTheStudentsOfADecisionWithoutADate()
        Using f = ManHinhKyLuat()
            ' The term switch reloads the decision, now without a date. Printing its students then
            ' shows no message and still prints SV01's row.
            Connect.Execute("UPDATE STU_KyLuat SET Ngay_QD = NULL")
            f.cmbHoc_ky.SelectedValue = 2
            f.cmbHoc_ky.SelectedValue = 1
            Dim user As New UserAtScreen
            user.Run(Sub() f.cmdPrint1.PerformClick())
            Assert.Empty(user.Messages)
            Assert.Contains("1 | SV01 | Nguyễn Văn An | 02/03/2004 | K60A", user.Reports.Single())
        End Using
    End Sub
End Class
