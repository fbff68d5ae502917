Imports System.IO
Imports MeldaDex
Imports NPOI.SS.UserModel

''' <summary>Scholarships, fee exemptions, allowances, fee debts and fee types.</summary>
Public Class ScholarshipTests

    ''' <summary>
    ''' Two classes of two faculties (K60A: SV01, SV02; K60B: SV03, SV04), the categories, the
    ''' funds of HK1 2024-2025 (KKHT: allocations 1 for K60A and 2 for K60B; Tài năng: 3 for
    ''' K60A), their classifications and SV01's imported scores of that term.
    ''' </summary>
    Private Shared Sub Data()
        ' The reset empties every table the tests seed or check, so each test starts from the same
        ' rows. The literal ids in the inserts below (class 1, student 3, allocation 2 and so on)
        ' depend on each table numbering its rows from 1 again after the reset.
        TestDb.Reset("STU_DanhSach", "STU_HoSoSinhVien", "STU_Lop", "STU_He", "STU_Khoa", "STU_ChuyenNganh", "STU_DoiTuongMienGiam", "dmDoiTuongHocBong",
                     "dmDoiTuongMienGiam", "dmLoaiQuyHocBong", "dmQuyHocBong", "STU_QuyHocBongPhanBo", "STU_QuyHocBongPhanBoLop",
                     "HB_PhanLoaiHocBong", "HB_DanhSachQuyetDinh", "HB_DanhSachQuyetDinhChiTiet", "HB_DanhMucThamSo", "STU_HocBong_Diem",
                     "STU_QuyetDinhMienGiam", "STU_DanhSachMienGiamHocPhi", "TC_MienGiamHocPhi", "ACC_LoaiThuChi", "SYS_SuKienNguoiDung")
        ' Ids follow insertion order. K60A is class 1 in faculty 1 and K60B is class 2 in faculty
        ' 2. SV01 to SV04 are students 1 to 4, two per class. Allocation 1 gives fund 1 two places
        ' in K60A, allocation 2 gives it three in K60B, and allocation 3 gives fund 2 one place in
        ' K60A. Classifications 1 and 2 belong to fund 1 and classification 3 to fund 2. SV01's
        ' scores weigh 8 over 3 credits and 6 over 1 credit, which is the 7.50 average over 4
        ' credits asserted later.
        Connect.Execute("
            INSERT INTO STU_He (Ten_he) VALUES ('Chính quy');
            INSERT INTO STU_Khoa (Ten_khoa) VALUES ('Kinh tế'), ('Công nghệ');
            INSERT INTO STU_ChuyenNganh (Chuyen_nganh) VALUES ('Kế toán'), ('Tin học');
            INSERT INTO STU_Lop (Ten_lop, ID_he, ID_khoa, ID_chuyen_nganh, Khoa_hoc) VALUES ('K60A', 1, 1, 1, 60), ('K60B', 1, 2, 2, 60);
            INSERT INTO STU_HoSoSinhVien (Ma_sv, Ho_ten, So_tai_khoan) VALUES ('SV01', 'Nguyễn Văn An', '0011'), ('SV02', 'Trần Thị Bình', '0022'),
                ('SV03', 'Lê Văn Cường', '0033'), ('SV04', 'Phạm Thu Dung', '0044');
            INSERT INTO STU_DanhSach (ID_sv, ID_lop) VALUES (1, 1), (2, 1), (3, 2), (4, 2);
            INSERT INTO STU_DoiTuongMienGiam (Doi_tuong_mien_giam) VALUES ('Con thương binh'), ('Hộ nghèo');
            INSERT INTO dmDoiTuongHocBong (Ma_dt_hb, Ten_dt_hb) VALUES ('TC1', 'Mồ côi'), ('TC2', 'Khuyết tật');
            INSERT INTO dmDoiTuongMienGiam (Ma_dt, Ten_dt, Phan_tram_mien_giam) VALUES ('MG1', 'Con liệt sĩ', 100), ('MG2', 'Dân tộc thiểu số', 70);
            INSERT INTO dmLoaiQuyHocBong (Loai_quy, isHBTN, isKKHT) VALUES ('KKHT', 0, 1), ('Tài năng', 1, 0);
            INSERT INTO dmQuyHocBong (ID_quy, Hoc_ky, Nam_hoc) VALUES (1, 1, '2024-2025'), (2, 1, '2024-2025');
            INSERT INTO STU_QuyHocBongPhanBo (ID_hb, Ten_phan_bo, So_xuat) VALUES (1, 'K60A', 2), (1, 'K60B', 3), (2, 'K60A', 1);
            INSERT INTO STU_QuyHocBongPhanBoLop (ID_phan_bo, ID_Lop) VALUES (1, 1), (2, 2), (3, 1);
            INSERT INTO HB_PhanLoaiHocBong (Ten_xep_loai, ID_quy, Hoc_ky, Nam_hoc, ID_he, So_tien) VALUES
                ('Xuất sắc', 1, 1, '2024-2025', 1, 5000000), ('Giỏi', 1, 1, '2024-2025', 1, 4000000), ('Mức 1', 2, 1, '2024-2025', 1, 8000000);
            INSERT INTO STU_HocBong_Diem VALUES (1, 1, '2024-2025', 'Toán', 8, 3), (1, 1, '2024-2025', 'Văn', 6, 1)")
        ' Every test that seeds through this method then drives its screens as the admin user.
        Program.LoadUser("admin")
    End Sub

    ''' <summary>The decisions of HK1 2024-2025: KKHT for SV01 (Xuất sắc), SV02, SV03 (Giỏi); Tài năng Mức 1 for SV01.</summary>
    Private Shared Sub Decisions()
        ' Fund 1's awards are 5,000,000 + 4,000,000 + 4,000,000 = 13,000,000, spread over
        ' allocations 1, 1 and 2. That total and those per-class counts are what the statistics
        ' exports are expected to print.
        Connect.Execute("
            INSERT INTO HB_DanhSachQuyetDinh (So_qd, Hoc_ky, Nam_hoc, Ngay_qd) VALUES ('01/QĐ', 1, '2024-2025', '2024-12-01'), ('02/QĐ', 1, '2024-2025', '2024-12-02');
            INSERT INTO HB_DanhSachQuyetDinhChiTiet (ID_qd_hb, ID_sv, ID_phan_bo, ID_xep_loai_hb, HB_HT) VALUES
                (1, 1, 1, 1, 5000000), (1, 2, 1, 2, 4000000), (1, 3, 2, 2, 4000000), (2, 1, 3, 3, 8000000)")
    End Sub

    ''' <summary>The screen opened as the start opens it, under its function's rights.</summary>
    Private Shared Function Open(Of T As {Form, New})() As T
        ' The function id comes from the form's type name. It is stored in the shared global
        ' before the form is created, so anything the form reads from that global while it is
        ' built and shown already sees this screen's id.
        gFunctionID = Program.FunctionID(GetType(T).Name)
        Dim f As New T
        ' Show is modeless, so it returns and the test can go on clicking. The form's load has
        ' already run by then.
        f.Show()
        Return f
    End Function

    ''' <summary>Does what the user does in the dialog of that type as soon as it shows.</summary>
    Private Shared Sub OnDialog(Of T As Form)(ByVal act As Action(Of T))
        ' A dialog opened by a click is modal, so the click does not return until the dialog
        ' closes. A Windows Forms timer ticks on the UI thread's message loop, which keeps running
        ' inside the modal dialog. Polling every 100 ms therefore reaches the dialog once it is
        ' visible.
        Dim tm As New Timer With {.Interval = 100}
        AddHandler tm.Tick, Sub()
                                ' Only a visible form of that type counts. When none is open yet,
                                ' the tick returns and the next tick looks again.
                                Dim d = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible)
                                If d Is Nothing Then Return
                                ' The timer is disposed before the action runs. That way the
                                ' action runs exactly once, even if it opens further modal windows
                                ' that keep the message loop, and so the timer, alive.
                                tm.Dispose()
                                act(d)
                            End Sub
        tm.Start()
    End Sub

    ''' <summary>The rows of a sheet of the workbook, each its cells' texts joined by " | ".</summary>
    Private Shared Function SheetRows(ByVal file As String, ByVal sheet As String) As String()
        ' WorkbookFactory tells the .xls and .xlsx formats apart on its own. LastRowNum is
        ' zero-based, so adding 1 covers every row up to the last. A row that was never written
        ' would come back from GetRow as Nothing, so the sheets read here have no gaps.
        Dim s = WorkbookFactory.Create(New FileStream(file, FileMode.Open, FileAccess.Read)).GetSheet(sheet)
        Return Enumerable.Range(0, s.LastRowNum + 1).Select(Function(r) String.Join(" | ", s.GetRow(r).Cells.Select(Function(c) c.ToString()))).ToArray()
    End Function

    ''' <summary>
    ''' Returns the first column of the first row as text, so count(*) on an empty table reads "0".
    ''' </summary>
    Private Shared Function Sql(ByVal query As String) As String
        Return TestDb.Scalar(query).ToString()
    End Function

    ''' <summary>
    ''' Ticks the Chon cell of each row whose code is listed and leaves every other row as it was.
    ''' With no codes it ticks nothing, which is how an empty search choice is simulated.
    ''' </summary>
    Private Shared Sub Tick(ByVal grd As DataGridView, ByVal ParamArray codes As String())
        For Each r As DataGridViewRow In grd.Rows
            If codes.Contains(r.Cells("Ma_sv").Value.ToString()) Then r.Cells("Chon").Value = True
        Next
    End Sub

    ''' <summary>
    ''' Writes True into the named column of the row's underlying DataRow. The same helper therefore
    ''' sets either the Chon tick or a data flag such as No_hoc_phi. Rows are walked in view order.
    ''' </summary>
    Private Shared Sub Tick(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView, ByVal field As String, ByVal ParamArray codes As String())
        For i = 0 To view.RowCount - 1
            If codes.Contains(view.GetDataRow(i)("Ma_sv").ToString()) Then view.GetDataRow(i)(field) = True
        Next
    End Sub

    ''' <summary>Adds the students of these codes to the exemption decision through its search dialog.</summary>
    Private Shared Sub AddStudents(ByVal f As lorlaVia_DanhSachQuyetDinh_MienGiamHocPhi_ThemMoi, ByVal ParamArray codes As String())
        ' The dialog's action is registered before the click. Once cmdAdd opens the modal search
        ' dialog, nothing after the click runs until the dialog has closed.
        OnDialog(Of lorlaVia_TimKiemSinhVien)(Sub(d)
                                                   Tick(d.grdDanhSach, codes)
                                                   d.cmdChon.PerformClick()
                                               End Sub)
        f.cmdAdd.PerformClick()
    End Sub

    ''' <summary>
    ''' Gives the codes in view order, for example "SV01,SV03". An empty view gives an empty string.
    ''' </summary>
    Private Shared Function Codes(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView) As String
        Return String.Join(",", Enumerable.Range(0, view.RowCount).Select(Function(i) view.GetDataRow(i)("Ma_sv")))
    End Function

    ''' <summary>The grid's inner table of cells, where the user clicks.</summary>
    Private Shared Function Cells(ByVal grid As DevExpress.XtraGrid.GridControl) As DataGridView
        ' The GridControl is expected to host one DataGridView among its child controls. First
        ' throws if there is none.
        Return grid.Controls.OfType(Of DataGridView)().First()
    End Function

    ' ---- Scholarship decisions ------------------------------------------------------------------

    <Fact>
    Public Sub QDHocBong_SavesTheStudentsFoundWithTheirScoresAndTheFileOnTheFileServer()
        Data()
        ' The attachment's text is read back from the file server at the end, which proves the
        ' upload carried the content and not just the name.
        Dim file = TempFile(".txt")
        IO.File.WriteAllText(file, "Quyết định học bổng")
        ' UserAtScreen answers the file dialogs opened inside Run with FileName and collects the
        ' texts of the message boxes shown.
        Dim user As New UserAtScreen With {.FileName = file}
        Using f = Open(Of lorlaVia_QDHocBong)()
            ' Both ticked students get classification 2, which is Giỏi at 4,000,000, whatever
            ' their earlier scores.
            OnDialog(Of lorlaVia_TimKiemSinhVienHocBong)(Sub(d)
                                                              Tick(d.grdDanhSach, "SV01", "SV03")
                                                              d.cmbXep_loai.SelectedValue = 2
                                                              d.cmdChon.PerformClick()
                                                          End Sub)
            f.cmdAdd.PerformClick()
            Assert.Equal("SV01,SV03", Codes(f.grvDanhSachSV))
            ' btnMo takes the attachment through the file dialog that UserAtScreen answers.
            user.Run(Sub() f.btnMo.PerformClick())
            f.txtSo_QD.Text = "15/QĐ-HB"
            f.txtGhi_chu.Text = "Khuyến khích học tập"
            user.Run(Sub() f.cmdSave.PerformClick())
            Assert.Equal({"Đã cập nhật quyết định khen thưởng thành công !"}, user.Messages)
            ' The stored link is the file server's root followed by the file's bare name, with no
            ' folders.
            Dim url = "ftp://127.0.0.1:2121/" & IO.Path.GetFileName(file)
            ' Nam_hoc is whatever the screen's year combo showed when it opened. That is why the
            ' expected text reads the combo instead of a fixed year.
            Assert.Equal("15/QĐ-HB " & f.cmbNam_hoc.Text & " " & url, Sql("SELECT So_qd || ' ' || Nam_hoc || ' ' || File_dinh_kem FROM HB_DanhSachQuyetDinh"))
            Assert.Equal("Quyết định học bổng", New Net.WebClient With {.Encoding = Text.Encoding.UTF8}.DownloadString(url))
        End Using
        ' Each student is tied to their own class's allocation in fund 1: SV01 (K60A) to
        ' allocation 1 and SV03 (K60B) to allocation 2. SV01's average is (8×3 + 6×1) / 4 = 7.50
        ' over 4 credits. SV03 has no scores, so both values are 0.
        Assert.Equal("1:1:2:4000000:7.50:4,3:1:2:4000000:0.00:0", Sql("SELECT string_agg(concat_ws(':', ID_sv, ID_phan_bo, ID_xep_loai_hb, HB_HT, TBCHT10, So_tc_hoc_tap), ',' ORDER BY ID_sv) FROM HB_DanhSachQuyetDinhChiTiet"))
    End Sub

    <Fact>
    Public Sub QDHocBong_ImportsTheSheetsStudentsWithItsValuesTicksAllAndDeletesOne()
        Data()
        ' SV99 is not a seeded student, so the import keeps only SV02 and SV04, in sheet order.
        Dim user As New UserAtScreen With {.FileName = ExcelFile(".xlsx", "DS", {"Ma_sv", "TBCRL"}, {"SV02", 85}, {"SV04", 90}, {"SV99", 70})}
        Using f = Open(Of lorlaVia_QDHocBong)()
            ' The import dialog opens the sheet through the file dialog and loads it. Closing is
            ' left to the dialog itself.
            OnDialog(Of frmImport_sv)(Sub(d)
                                          d.btnMo.PerformClick()
                                          d.btnNhap.PerformClick()
                                      End Sub)
            user.Run(Sub() f.btnImport.PerformClick())
            Assert.Equal("SV02,SV04", Codes(f.grvDanhSachSV))
            ' Row 1 is SV04, and the sheet's TBCRL value arrives as a Decimal.
            Assert.Equal(90D, f.grvDanhSachSV.GetDataRow(1)("TBCRL"))
            ' CheckBox1 ticks every row of the list.
            f.CheckBox1.Checked = True
            Assert.True(CBool(f.grvDanhSachSV.GetDataRow(1)("Chon")))
            ' Both rows are ticked, yet the delete removes only one of them: SV02, the first row.
            f.cmdDelete.PerformClick()
            Assert.Equal("SV04", Codes(f.grvDanhSachSV))
        End Using
    End Sub

    <Fact>
    Public Sub QDHocBong_WithoutDecisionNumber_AsksForTheMarkedFields()
        Data()
        Using f = Open(Of lorlaVia_QDHocBong)()
            f.txtGhi_chu.Text = "Khuyến khích học tập"
            Dim user As New UserAtScreen
            user.Run(Sub() f.cmdSave.PerformClick())
            Assert.Equal({"Hãy nhập lại các thông tin trong hộp có dấu đỏ bên cạnh"}, user.Messages)
        End Using
        ' The refused save leaves the decision table empty.
        Assert.Equal("0", Sql("SELECT count(*) FROM HB_DanhSachQuyetDinh"))
    End Sub

    ' ---- Scholarship statistics -----------------------------------------------------------------

    Private Shared Function Export(ByVal click As Action(Of lorlaVia_XetHocBongBanMoi)) As String
        ' The export helper sets the statistics screen to term 1 of the seeded year, runs the
        ' given button with the temp file as the save target, and returns that file's path.
        Dim file = TempFile(".xlsx")
        Using f = Open(Of lorlaVia_XetHocBongBanMoi)()
            f.cmbNam_hoc.Text = "2024-2025"
            f.cmbHoc_ky.SelectedValue = 1
            ' Call lets a statement start with a New expression. The screen is disposed only after
            ' the export has been written.
            Call New UserAtScreen With {.FileName = file}.Run(Sub() click(f))
        End Using
        Return file
    End Function

    <Fact>
    Public Sub XetHocBong_MauKhoa_WritesEachFundsListAndItsCountsPerClassAndClassification()
        Data()
        Decisions()
        Dim file = Export(Sub(f) Pick(f.btnThongKeHocBong_MauKhoa))
        ' Each fund gets a list sheet and a summary sheet, KKHT first and Tài năng second, which
        ' is the funds' id order.
        Assert.Equal({"DANH SÁCH (KKHT)", "Tổng hợp (KKHT)", "DANH SÁCH (Tài năng)", "Tổng hợp (Tài năng)"},
                     Enumerable.Range(0, 4).Select(Function(i) WorkbookFactory.Create(New FileStream(file, FileMode.Open, FileAccess.Read)).GetSheetName(i)))
        ' The list begins with two title rows, then the header, then the awards. Birth date and
        ' the two averages are empty because the seed has none for the students or the decision
        ' rows.
        Assert.Equal({"DANH SÁCH SINH VIÊN", "ĐỀ NGHỊ CẤP HỌC BỔNG KKHT HỌC KỲ 1 NĂM HỌC 2024-2025",
                      "STT | Mã SV | Họ và tên | Ngày sinh | Lớp | TBCHT | TBCRL | Xếp loại | Số tiền",
                      "1 | SV01 | Nguyễn Văn An |  | K60A |  |  | Xuất sắc | 5,000,000"}, SheetRows(file, "DANH SÁCH (KKHT)").Take(4))
        ' Skip(2) drops the summary's titles. K60A has 2 places with one Xuất sắc and one Giỏi, so
        ' 2 are reached. K60B has 3 places but only SV03's Giỏi, so 1 is reached.
        Assert.Equal({"STT | Lớp | Sĩ số | Số suất | Xuất sắc | Giỏi | Số suất đạt", "1 | K60A | 2 | 2 | 1 | 1 | 2", "2 | K60B | 2 | 3 | 0 | 1 | 1"},
                     SheetRows(file, "Tổng hợp (KKHT)").Skip(2))
        ' The Tài năng summary has only its own fund's classification column and only K60A, the
        ' one class with an allocation in that fund.
        Assert.Equal({"STT | Lớp | Sĩ số | Số suất | Mức 1 | Số suất đạt", "1 | K60A | 2 | 1 | 1 | 1"}, SheetRows(file, "Tổng hợp (Tài năng)").Skip(2))
    End Sub

    <Fact>
    Public Sub XetHocBong_MauTruong_RatesEachFundsAwardsByItsOwnPlacesAndTotalsTheList()
        Data()
        Decisions()
        Dim file = Export(Sub(f) Pick(f.btnThongKeHocBong_MauTruong))
        ' This layout groups by faculty and programme and adds a rate of reached over places. Kinh
        ' tế reaches 2/2 = 100 %; Công nghệ reaches 1/3, printed as 33.3 %. The Khá column is
        ' printed at 0 even though fund 1 has no such classification.
        Assert.Equal({"STT | Khoa | Hệ | Sĩ số | Số suất | Xuất sắc | Giỏi | Khá | Số suất đạt | Tỷ lệ đạt",
                      "1 | Kinh tế | Chính quy | 2 | 2 | 1 | 1 | 0 | 2 | 100 %", "2 | Công nghệ | Chính quy | 2 | 3 | 0 | 1 | 0 | 1 | 33.3 %"},
                     SheetRows(file, "Tổng hợp (KKHT)").Skip(2))
        ' Skip(6) passes the two titles, the header and the three awards. The total is 5,000,000 +
        ' 4,000,000 + 4,000,000, written in figures and in words, and the count is 3.
        Assert.Equal({"Tổng cộng: 13,000,000", "Số tiền bằng chữ: Mười ba triệu", "(Danh sách trên có 3 người)"}, SheetRows(file, "DANH SÁCH (KKHT)").Skip(6))
        ' The Tài năng summary here has three level columns, with 0 for the two levels that were
        ' never awarded.
        Assert.Equal({"STT | Lớp | Sĩ số | Số suất | Mức 1 | Mức 2 | Mức 3 | Số suất đạt", "1 | K60A | 2 | 1 | 1 | 0 | 0 | 1"}, SheetRows(file, "Tổng hợp (Tài năng)").Skip(2))
    End Sub

    ''' <summary>K60B is of a second level, so the first level's export leaves out its student and its class.</summary>
    <Fact>
    Public Sub XetHocBong_MauKhoa_ListsAndCountsTheChosenLevelsStudentsOnly()
        Data()
        Decisions()
        ' K60B moves to a new programme, id 2, while the screen keeps its first programme. SV03's
        ' row and K60B's count line should therefore vanish from the export.
        Connect.Execute("INSERT INTO STU_He (Ten_he) VALUES ('Liên thông'); UPDATE STU_Lop SET ID_he = 2 WHERE Ten_lop = 'K60B'")
        Dim file = Export(Sub(f) Pick(f.btnThongKeHocBong_MauKhoa))
        Assert.DoesNotContain(SheetRows(file, "DANH SÁCH (KKHT)"), Function(r) r.Contains("SV03"))
        Assert.Equal({"STT | Lớp | Sĩ số | Số suất | Xuất sắc | Giỏi | Số suất đạt", "1 | K60A | 2 | 2 | 1 | 1 | 2"}, SheetRows(file, "Tổng hợp (KKHT)").Skip(2))
    End Sub

    <Fact>
    Public Sub XetHocBong_MauTruong_TotalsAListAboveTheIntegerRange()
        Data()
        Decisions()
        ' Each award times 200 gives a list total of 13,000,000 × 200 = 2,600,000,000, which is
        ' above the Int32 maximum of 2,147,483,647. The total and its words must still come out
        ' right.
        Connect.Execute("UPDATE HB_DanhSachQuyetDinhChiTiet SET HB_HT = HB_HT * 200")
        Dim file = Export(Sub(f) Pick(f.btnThongKeHocBong_MauTruong))
        Assert.Equal({"Tổng cộng: 2,600,000,000", "Số tiền bằng chữ: Hai tỷ sáu trăm triệu"}, SheetRows(file, "DANH SÁCH (KKHT)").Skip(6).Take(2))
    End Sub

    <Fact>
    Public Sub XetHocBong_MauKhoa_WithoutProgramme_AsksForIt()
        Data()
        Using f = Open(Of lorlaVia_XetHocBongBanMoi)()
            ' With no programme selected, the export stops at a message instead of writing a file.
            f.cmbID_he.SelectedIndex = -1
            Dim user As New UserAtScreen
            user.Run(Sub() Pick(f.btnThongKeHocBong_MauKhoa))
            Assert.Equal({"Vui lòng chọn Hệ"}, user.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub ThamSoHocBong_ShowsTheParameters()
        Data()
        Connect.Execute("INSERT INTO HB_DanhMucThamSo VALUES ('TBCHT_MIN', 'Điểm TBC học tập tối thiểu', '>=', '3.2', 1)")
        Using f = Open(Of lorlaVia_ThamSoHocBong)()
            ' The parameter's operator and its value are shown in separate columns of the first
            ' row.
            Assert.Equal(">= 3.2", f.grvDanhSach.GetDataRow(0)("Toan_tu").ToString() & " " & f.grvDanhSach.GetDataRow(0)("Gia_tri").ToString())
        End Using
    End Sub

    <Fact>
    Public Sub Mauhocbongtrocap06a_ListsTheStudentsAndTheTotal()
        ' The report reads only the DataTable built below, not the database.
        TestDb.Reset()
        Dim dt As New DataTable
        For Each c In {"Hoc_ky", "Nam_hoc", "Ten_khoa", "Ten_he", "Ma_sv", "Ho_ten", "Ten_lop", "Doi_tuong", "So_thang", "So_tien"}
            dt.Columns.Add(c)
        Next
        ' Ngay_sinh is typed as Date so that the report formats it. A VB date literal is month
        ' first, and the report prints day first, which swaps the first two parts.
        dt.Columns.Add("Ngay_sinh", GetType(Date))
        dt.Columns.Add("Tong_tien", GetType(Decimal))
        ' Tong_tien is So_thang times So_tien: 5 × 100,000 = 500,000, and for the next row 5 ×
        ' 140,000 = 700,000. The report's total, 1,200,000, is the sum of that column.
        dt.Rows.Add("I", "2024-2025", "Kinh tế", "Chính quy", "SV01", "Nguyễn Văn An", "K60A", "Mồ côi", "5", "100000", #3/2/2004#, 500000D)
        dt.Rows.Add("I", "2024-2025", "Kinh tế", "Chính quy", "SV02", "Trần Thị Bình", "K60A", "Khuyết tật", "5", "140000", #5/6/2004#, 700000D)
        Dim text = New Mauhocbongtrocap06a(dt).RenderedText()
        Assert.Contains("1 | SV01 | K60A | Nguyễn Văn An | 02/03/2004 | Mồ côi | 5 | 100000 | 500000" & vbCrLf &
                        "2 | SV02 | K60A | Trần Thị Bình | 06/05/2004 | Khuyết tật | 5 | 140000 | 700000" & vbCrLf & "Tổng tiền: | 1,200,000", text)
    End Sub

    ''' <summary>The empty table of scholarship counts per major that rptThongKeSLHocBong prints.</summary>
    Private Shared Function ScholarshipCounts() As DataTable
        ' The text columns include Ty_le, the rate as the caller supplies it. The counts and
        ' amounts are typed as Integer so the report can sum them.
        Dim dt As New DataTable
        For Each c In {"Ten_khoa", "Ten_nganh", "Khoa_hoc", "Ty_le", "Ghi_chu"}
            dt.Columns.Add(c)
        Next
        For Each c In {"Tong_sv", "Tong_sv_hb", "Kha", "Gioi", "Xuat_sac", "Tong_tien_1_thang", "Tong_tien_5_thang", "Tong_tien_phan_bo", "Chenh_lech"}
            dt.Columns.Add(c, GetType(Integer))
        Next
        Return dt
    End Function

    <Fact>
    Public Sub ThongKeSLHocBong_GroupsTheMajorsByFacultyWithTheFacultysRate()
        TestDb.Reset()
        Dim dt As DataTable = ScholarshipCounts()
        ' The values follow the column order: faculty, major, intake, rate, note, then students,
        ' scholarship holders, Khá, Giỏi, Xuất sắc, one-month total, five-month total, allocated,
        ' difference.
        dt.Rows.Add("Kinh tế", "Kế toán", "60", "10", "", 40, 4, 2, 1, 1, 4, 20, 20, 0)
        dt.Rows.Add("Kinh tế", "Tài chính", "60", "20", "", 10, 2, 1, 1, 0, 2, 10, 10, 0)
        dt.Rows.Add("Công nghệ", "Tin học", "60", "30", "", 30, 9, 5, 3, 1, 9, 45, 45, 0)
        Dim lines = New rptThongKeSLHocBong(dt).RenderedText().Split({vbCrLf}, StringSplitOptions.None)
        ' Faculties print in name order with the STT numbering running on across them. Kinh tế's
        ' subtotal is 40+10 = 50 students and 4+2 = 6 holders. Its rate is 6/50 = 12, not the
        ' majors' 10 + 20.
        Assert.Equal({"TÊN KHOA:  | CÔNG NGHỆ", "1 | Tin học | 60 | 30 | 9 | 5 | 3 | 1 | 30 | 9 | 45 | 45 |  | ", " | Cộng | 30 | 9 | 5 | 3 | 1 | 30 | 9 | 45 | 45 | 0 | ",
                      "TÊN KHOA:  | KINH TẾ", "2 | Kế toán | 60 | 40 | 4 | 2 | 1 | 1 | 10 | 4 | 20 | 20 |  | ", "3 | Tài chính | 60 | 10 | 2 | 1 | 1 | 0 | 20 | 2 | 10 | 10 |  | ",
                      " | Cộng | 50 | 6 | 3 | 2 | 1 | 12 | 6 | 30 | 30 | 0 | "}, lines.Skip(5).Take(7))
    End Sub

    <Fact>
    Public Sub ThongKeSLHocBong_PrintsTheFacultysAndTheSchoolsRateNotTheSumOfTheMajorsRates()
        TestDb.Reset()
        Dim dt As DataTable = ScholarshipCounts()
        dt.Rows.Add("Kinh tế", "Kế toán", "60", "60", "", 10, 6, 6, 0, 0, 6, 30, 30, 0)
        dt.Rows.Add("Kinh tế", "Tài chính", "60", "70", "", 10, 7, 7, 0, 0, 7, 35, 35, 0)
        dt.Rows.Add("Công nghệ", "Tin học", "60", "10", "", 30, 3, 3, 0, 0, 3, 15, 15, 0)
        Dim text = New rptThongKeSLHocBong(dt).RenderedText()
        ' Kinh tế has 20 students and 13 holders, so its rate is 13/20 = 65. Summing the majors'
        ' rates would have given 60 + 70 = 130.
        Assert.Contains(" | Cộng | 20 | 13 | 13 | 0 | 0 | 65 | 13 | 65 | 65 | 0 | ", text)
        ' The school line is 16 holders over 50 students = 32, again a ratio of the totals.
        Assert.Contains(" | Tổng toàn trường | 50 | 16 | 16 | 0 | 0 | 32 | 16 | 80 | 80 | ", text)
    End Sub

    ' ---- Allowance categories -------------------------------------------------------------------

    <Fact>
    Public Sub DoiTuongTroCap_GivesTheTickedStudentsTheCategoryListsThoseWithoutAndTakesItAway()
        Data()
        ' Answer Yes confirms every question the screen asks, such as before a delete. FileName
        ' serves the later export.
        Dim user As New UserAtScreen With {.Answer = DialogResult.Yes, .FileName = TempFile(".xlsx")}
        Using f = Open(Of lorlaVia_DanhSachSinhVien_DoiTuongTroCap)()
            ' The first node's first child loads a list that also holds SV03 of K60B, as the saved
            ' rows below show.
            f.trvLop.trvLop.SelectedNode = f.trvLop.trvLop.Nodes(0).Nodes(0)
            Tick(f.grvDanhSach, "Chon", "SV01", "SV03")
            f.cmbDoi_tuong_hb.SelectedValue = 2
            user.Run(Sub() f.cmdSave.PerformClick())
            ' Students without a category keep NULL, which coalesce turns into an empty text. Only
            ' SV01 and SV03 get category 2.
            Assert.Equal("1:2,2:,3:2,4:", Sql("SELECT string_agg(ID_sv || ':' || coalesce(ID_doi_tuong_TC::text, ''), ',' ORDER BY ID_sv) FROM STU_HoSoSinhVien"))
            ' The without-category filter now lists just the two unticked students.
            f.optChua_xac_dinhDT.Checked = True
            Assert.Equal("SV02,SV04", Codes(f.grvDanhSach))
            f.optXac_dinhDT.Checked = True
            ' optAll ticks every listed row, and here the list holds the two students that have a
            ' category.
            f.optAll.Checked = True
            Assert.True(Enumerable.Range(0, 2).All(Function(i) CBool(f.grvDanhSach.GetDataRow(i)("Chon"))))
            ' Unticking all before ticking SV01 makes the delete below touch SV01 alone.
            f.optAll.Checked = False
            Tick(f.grvDanhSach, "Chon", "SV01")
            user.Run(Sub() f.cmdDelete.PerformClick())
            Assert.Equal("1:,2:,3:2,4:", Sql("SELECT string_agg(ID_sv || ':' || coalesce(ID_doi_tuong_TC::text, ''), ',' ORDER BY ID_sv) FROM STU_HoSoSinhVien"))
            ' The delete writes one user event that names the codes it cleared.
            Assert.Equal("Xóa đối tượng chính sách của các sv : SV01 ", Sql("SELECT Noi_dung FROM SYS_SuKienNguoiDung"))
            user.Run(Sub() f.cmdPrint.PerformClick())
            ' The printed report and the export list SV03, who still has the category.
            Assert.Contains("3 | SV03 | Lê Văn Cường |  | K60B | Khuyết tật", user.Reports.Single())
            user.Run(Sub() f.cmdExport.PerformClick())
            Assert.Contains("False | SV03 | Lê Văn Cường |  | Khuyết tật", SheetRows(user.FileName, "Sheet1"))
        End Using
    End Sub

    <Fact>
    Public Sub ImportDoiTuongHocBong_GivesTheSheetsStudentsTheCategoryOfTheirCodeOrTheOneChosen()
        Data()
        ' "NguyÔn" is "Nguyễn" typed in TCVN3.
        Dim user As New UserAtScreen With {.FileName = ExcelFile(".xlsx", "DS", {"f_masv", "f_madt", "f_holotvn", "f_tenvn"}, {"SV01", "TC2", "Nguy" & ChrW(&HD4) & "n V" & ChrW(&HA8) & "n", "An"},
                                                             {"SV02", "TCX", "Tr" & ChrW(&HA7) & "n", "Bình"}, {"SV99", "TC1", "Nguy" & ChrW(&HD4) & "n V" & ChrW(&HA8) & "n", "X"})}
        Using f = Open(Of lorlaVia_DanhSachSinhVien_DoiTuongTroCap)()
            ' The dialog opens the sheet and converts its names from the chosen font. It then sets
            ' category 1 as the fallback, ticks the use of the sheet's code, saves and closes.
            OnDialog(Of lorlaVia_Import_DoiTuongHocBong)(Sub(d)
                                                              d.cmdOpen.PerformClick()
                                                              d.cmbFont.Text = "TCVN3"
                                                              d.cmdFontFile.PerformClick()
                                                              d.cmbDoi_tuong_hb.SelectedValue = 1
                                                              d.chkMa_dt.Checked = True
                                                              d.cmdSave.PerformClick()
                                                              d.Close()
                                                          End Sub)
            user.Run(Sub() f.cmdImport_DTHB.PerformClick())
        End Using
        ' The missing student is reported with the name as it reads after the font conversion.
        Assert.Equal({"Không tồn tại sinh viên có Mã:  SV99 - Nguyễn Văn X trong CSDL."}, user.Messages)
        ' The result is category 2 from the sheet for SV01 and the chosen category 1 for SV02.
        ' SV03 and SV04 stay without one.
        Assert.Equal("1:2,2:1,3:,4:", Sql("SELECT string_agg(ID_sv || ':' || coalesce(ID_doi_tuong_TC::text, ''), ',' ORDER BY ID_sv) FROM STU_HoSoSinhVien"))
    End Sub

    <Fact>
    Public Sub ImportDoiTuongHocBong_LeavesTheWorkbookFreeAndReadsASheetAgainAfterAFailedRead()
        Data()
        Dim file As String = SheetPerRow({"f_masv", "f_madt"}, {"SV01", "TC1"}, {"SV02", "TC2"})
        Using f = Open(Of lorlaVia_Import_DoiTuongHocBong)()
            Dim user As New UserAtScreen With {.FileName = file}
            ' Opening the file fills the sheet combo and reads the first sheet.
            user.Run(Sub() f.cmdOpen.PerformClick())
            ' The workbook saved again, as from Excel, while the screen shows it.
            IO.File.WriteAllBytes(file, IO.File.ReadAllBytes(file))
            ' Another program holds the workbook while the second sheet is picked, then lets it go.
            Using other As New FileStream(file, FileMode.Open, FileAccess.ReadWrite, FileShare.None)
                ' The exclusive lock makes the read of the second sheet fail, and the user gets
                ' one message about it.
                user.Run(Sub() f.cmbChonFile.SelectedIndex = 1)
            End Using
            ' Once the lock is gone, going back to the first sheet reads it again. So the screen
            ' keeps no handle on the file between reads and recovers after a failed read.
            f.cmbChonFile.SelectedIndex = 0
            Assert.Single(user.Messages)
            Assert.Equal("SV01", f.grdDSSV.Rows(0).Cells("f_masv").Value)
            ' A file that is not a workbook does not open, and the user is told why.
            IO.File.WriteAllText(file, "not a workbook")
            user.Run(Sub() f.cmdOpen.PerformClick())
            ' The failed open adds a second message.
            Assert.Equal(2, user.Messages.Count)
        End Using
    End Sub

    ' ---- Exemption categories -------------------------------------------------------------------

    <Fact>
    Public Sub DoiTuongMienGiam_GivesTheTickedStudentsTheCategoryListsThoseWithoutAndTakesItAway()
        Data()
        Dim user As New UserAtScreen With {.Answer = DialogResult.Yes, .FileName = TempFile(".xlsx")}
        Using f = Open(Of lorlaVia_DanhSachSinhVien_DoiTuongMienGiam)()
            f.trvLop.trvLop.SelectedNode = f.trvLop.trvLop.Nodes(0).Nodes(0)
            Tick(f.grvDanhSach, "Chon", "SV02", "SV04")
            f.cmbID_doi_tuong.SelectedValue = 2
            user.Run(Sub() f.cmdSave.PerformClick())
            ' Students without an exemption category hold 0 here, not NULL; with NULL, string_agg
            ' would have skipped them. SV02 and SV04 get category 2.
            Assert.Equal("0,2,0,2", Sql("SELECT string_agg(ID_doi_tuong_mien_giam::text, ',' ORDER BY ID_sv) FROM STU_HoSoSinhVien"))
            f.optChua_xac_dinhDT.Checked = True
            ' The without-category filter lists SV01 and SV03.
            Assert.Equal("SV01,SV03", Codes(f.grvDanhSach))
            f.optXac_dinhDT.Checked = True
            user.Run(Sub() f.cmdPrint.PerformClick())
            Assert.Contains("2 | SV02 | Trần Thị Bình |  | K60A | Hộ nghèo", user.Reports.Single())
            user.Run(Sub() f.cmdExport.PerformClick())
            ' The first export column is the Chon tick, which is False because the save does not
            ' keep the ticks.
            Assert.Contains("False | SV04 | Phạm Thu Dung |  | K60B | Hộ nghèo", SheetRows(user.FileName, "Sheet1"))
            f.optAll.Checked = True
            ' optAll ticks both students that have a category.
            Assert.True(Enumerable.Range(0, 2).All(Function(i) CBool(f.grvDanhSach.GetDataRow(i)("Chon"))))
            f.optAll.Checked = False
            Tick(f.grvDanhSach, "Chon", "SV02")
            user.Run(Sub() f.cmdDelete.PerformClick())
            ' Only SV02's category goes back to 0; SV04 keeps its category.
            Assert.Equal("0,0,0,2", Sql("SELECT string_agg(ID_doi_tuong_mien_giam::text, ',' ORDER BY ID_sv) FROM STU_HoSoSinhVien"))
        End Using
    End Sub

    <Fact>
    Public Sub DoiTuongMienGiam_ImportsTheCategoryOfTheSheetsStudentsAndHandsThemToFinance()
        Data()
        ' The sheet lists SV01 and SV03, which exist, and SV99, which does not.
        Dim user As New UserAtScreen With {.FileName = ExcelFile(".xlsx", "DS", {"Ma_sv"}, {"SV01"}, {"SV03"}, {"SV99"})}
        Using f = Open(Of lorlaVia_DanhSachSinhVien_DoiTuongMienGiam)()
            ' The dialog gives category 1 to every found student of the sheet, then closes.
            OnDialog(Of lorlaVia_ImportDoiTuongMienGiam)(Sub(d)
                                                              d.btnMo.PerformClick()
                                                              d.cmbID_doi_tuong.SelectedValue = 1
                                                              d.btnNhap.PerformClick()
                                                              d.Close()
                                                          End Sub)
            user.Run(Sub() f.btnNhapKhau.PerformClick())
            Assert.Equal("1,0,1,0", Sql("SELECT string_agg(ID_doi_tuong_mien_giam::text, ',' ORDER BY ID_sv) FROM STU_HoSoSinhVien"))
            ' The sync dialog copies the students that have a category into finance for term 2 of
            ' the year typed in.
            OnDialog(Of lorlaVia_DongBoTaiChinh_MienGiam)(Sub(d)
                                                               d.cmbNam_hoc.Text = "2024-2025"
                                                               d.cmbHoc_ky.SelectedValue = 2
                                                               d.btnDongBo.PerformClick()
                                                               d.Close()
                                                           End Sub)
            user.Run(Sub() f.btnsynch.PerformClick())
        End Using
        ' The import counts the 2 students found and names the missing code. The sync reports the
        ' same 2 students with the chosen term.
        Assert.Equal({"Đã nhập đối tượng cho 2 sinh viên." & vbNewLine & "Không có mã sinh viên: SV99", "Đã đồng bộ 2 sinh viên miễn giảm học kỳ 2 năm học 2024-2025"}, user.Messages)
        ' One finance row per exempted student, carrying the term, the year and category 1.
        Assert.Equal("1:2:2024-2025:1,3:2:2024-2025:1", Sql("SELECT string_agg(concat_ws(':', ID_sv, Hoc_ky, Nam_hoc, ID_doi_tuong_mien_giam), ',' ORDER BY ID_sv) FROM TC_MienGiamHocPhi"))
    End Sub

    <Fact>
    Public Sub DoiTuongMienGiam_PrintNumbersTheRowsInSttOnlyAndLeavesGhiChuEmpty()
        Data()
        ' Every student gets category 2, so the print lists both K60A students.
        Connect.Execute("UPDATE STU_HoSoSinhVien SET ID_doi_tuong_mien_giam = 2")
        Dim user As New UserAtScreen
        Using f = Open(Of lorlaVia_DanhSachSinhVien_DoiTuongMienGiam)()
            f.trvLop.trvLop.SelectedNode = f.trvLop.trvLop.Nodes(0).Nodes(0)
            user.Run(Sub() f.cmdPrint.PerformClick())
        End Using
        ' The row of SV02 is numbered 2 and its last cell, the note, is empty before the line
        ' break.
        Assert.Contains("2 | SV02 | Trần Thị Bình |  | K60A | Hộ nghèo | " & vbCrLf, user.Reports.Single())
    End Sub

    ' ---- Exemption decisions --------------------------------------------------------------------

    ''' <summary>Chooses the category in the row's cell of the list, as the user does in its drop-down.</summary>
    Private Shared Sub ChooseCategory(ByVal f As lorlaVia_DanhSachQuyetDinh_MienGiamHocPhi_ThemMoi, ByVal row As Integer, ByVal name As String)
        ' The category column's editor exists only while the cell is being edited, so the cell is
        ' made current and editing begins before the editor is cast.
        Dim grd = Cells(f.grcDanhSachSV)
        grd.CurrentCell = grd.Rows(row).Cells("GridColumn1")
        grd.BeginEdit(True)
        Dim edit = CType(grd.EditingControl, DevExpress.XtraEditors.LookUpEdit)
        ' FindStringExact needs the whole name to match. A name that is not found gives -1, which
        ' clears the selection.
        edit.SelectedIndex = edit.FindStringExact(name)
        ' Setting SelectedIndex in code does not raise SelectionChangeCommitted, because that
        ' event follows only a user's choice. The protected raiser is therefore invoked through
        ' reflection, so the form's handler fills the row as it would after a click.
        GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(edit, {EventArgs.Empty})
        ' EndEdit commits the choice to the row.
        grd.EndEdit()
    End Sub

    <Fact>
    Public Sub QuyetDinhMienGiam_SavesEachStudentsAmountOrElseTheCategorysPercentageAndTheFile()
        Data()
        Dim file = TempFile(".txt")
        IO.File.WriteAllText(file, "QĐ miễn giảm")
        Dim user As New UserAtScreen With {.FileName = file}
        Using f = Open(Of lorlaVia_DanhSachQuyetDinh_MienGiamHocPhi_ThemMoi)()
            AddStudents(f, "SV01", "SV02")
            ChooseCategory(f, 0, "Con liệt sĩ")
            ChooseCategory(f, 1, "Dân tộc thiểu số")
            ' The category handler copied MG2's 70 into the row's percentage.
            Assert.Equal(70D, CDec(f.grvDanhSachSV.GetDataRow(1)("Phan_tram")))
            ' SV01 gets a fixed amount that takes the place of its category's percentage.
            f.grvDanhSachSV.GetDataRow(0)("So_tien") = "500000"
            f.txtSo_QD.Text = "07/QĐ-MG"
            user.Run(Sub() f.btnMo.PerformClick())
            user.Run(Sub() f.cmdSave.PerformClick())
            Assert.Equal({"Đã thêm mới quyết định miễn giảm thành công !"}, user.Messages)
            Assert.Equal("07/QĐ-MG " & f.cmbNam_hoc.Text & " ftp://127.0.0.1:2121/" & IO.Path.GetFileName(file), Sql("SELECT So_qd || ' ' || Nam_hoc || ' ' || File_dinh_kem FROM STU_QuyetDinhMienGiam"))
        End Using
        ' SV01 keeps 500,000 with percentage 0.00, even though its category is 100 %. SV02 has no
        ' amount, so it stores 0 and the category's 70.00.
        Assert.Equal("1:1:1:500000:0.00,2:1:2:0:70.00", Sql("SELECT string_agg(concat_ws(':', ID_sv, ID_lop, ID_doi_tuong_TS, So_tien, Phan_tram), ',' ORDER BY ID_sv) FROM STU_DanhSachMienGiamHocPhi"))
    End Sub

    <Fact>
    Public Sub QuyetDinhMienGiam_EditWithoutANewFileKeepsTheStoredLink()
        Data()
        Connect.Execute("INSERT INTO STU_QuyetDinhMienGiam (So_qd, Ngay_qd, Hoc_ky, Nam_hoc, File_dinh_kem) VALUES ('07/QĐ-MG', '2024-12-01', 1, '2024-2025', 'ftp://127.0.0.1:2121/qd.pdf');" &
                        "INSERT INTO STU_DanhSachMienGiamHocPhi (ID_qd, ID_sv, ID_lop, ID_doi_tuong_TS, Hoc_ky, Nam_hoc, Phan_tram) VALUES (1, 1, 1, 1, 1, '2024-2025', 100)")
        Dim user As New UserAtScreen
        ' The constructor's arguments open decision 1 for editing instead of a new decision.
        Using f As New lorlaVia_DanhSachQuyetDinh_MienGiamHocPhi_ThemMoi(1, True)
            f.Show()
            f.txtSo_QD.Text = "08/QĐ-MG"
            ' Only the number changes, and no file is picked before the save.
            user.Run(Sub() f.cmdSave.PerformClick())
        End Using
        Assert.Equal({"Đã cập nhật quyết định miễn giảm thành công !"}, user.Messages)
        ' The stored link survives a save that had no new file.
        Assert.Equal("08/QĐ-MG ftp://127.0.0.1:2121/qd.pdf", Sql("SELECT So_qd || ' ' || File_dinh_kem FROM STU_QuyetDinhMienGiam"))
    End Sub

    <Fact>
    Public Sub QuyetDinhMienGiam_ImportsTheSheetSkipsAStudentExemptedThisTermAndDeletesARow()
        Data()
        ' SV01 has MG2 with no percentage, SV03 has MG1 at 50, and SV04 has MG1 with no
        ' percentage.
        Dim user As New UserAtScreen With {.FileName = ExcelFile(".xlsx", "DS", {"Ma_sv", "Ma_dt", "Phan_tram"}, {"SV01", "MG2", ""}, {"SV03", "MG1", 50}, {"SV04", "MG1", ""})}
        Using f = Open(Of lorlaVia_DanhSachQuyetDinh_MienGiamHocPhi_ThemMoi)()
            ' This decision, id 1, exempts student 3 (SV03) in the screen's own term and year. The
            ' saved decision becomes id 2, and SV03 counts as already exempted.
            Connect.Execute("INSERT INTO STU_QuyetDinhMienGiam (Hoc_ky, Nam_hoc) VALUES (" & f.cmbHoc_ky.SelectedValue & ", '" & f.cmbNam_hoc.Text & "');" &
                            "INSERT INTO STU_DanhSachMienGiamHocPhi (ID_qd, ID_sv, Hoc_ky, Nam_hoc) SELECT 1, 3, Hoc_ky, Nam_hoc FROM STU_QuyetDinhMienGiam")
            OnDialog(Of frmImport_DanhSachMienGiam)(Sub(d)
                                                         d.btnMo.PerformClick()
                                                         d.btnNhap.PerformClick()
                                                     End Sub)
            user.Run(Sub() f.btnImport.PerformClick())
            Assert.Equal("SV01,SV03,SV04", Codes(f.grvDanhSachSV))
            ' The current cell is put on row 2, which is SV04, so the delete removes that student.
            Cells(f.grcDanhSachSV).CurrentCell = Cells(f.grcDanhSachSV).Rows(2).Cells("colMa_sv")
            f.cmdDelete.PerformClick()
            user.Run(Sub() f.cmdSave.PerformClick())
        End Using
        ' The success message comes first and the skip notice for SV03 after it. The empty part
        ' inside the brackets is SV03's missing second value.
        Assert.Equal({"Đã thêm mới quyết định miễn giảm thành công !", "Sinh viên (Lê Văn Cường, ) đã tồn tại QĐ miễn giảm trong học kỳ,năm học này"}, user.Messages)
        ' Only SV01 is stored. Its empty sheet percentage became MG2's 70, under category 2.
        Assert.Equal("1:2:70.00", Sql("SELECT string_agg(concat_ws(':', ID_sv, ID_doi_tuong_TS, Phan_tram), ',') FROM STU_DanhSachMienGiamHocPhi WHERE ID_qd = 2"))
    End Sub

    <Fact>
    Public Sub QuyetDinhMienGiam_WithAStudentWithoutCategoryOrNone_SaysSo()
        Data()
        Using f = Open(Of lorlaVia_DanhSachQuyetDinh_MienGiamHocPhi_ThemMoi)()
            Dim user As New UserAtScreen
            ' A save with an empty list stops with the first message.
            user.Run(Sub() f.cmdSave.PerformClick())
            AddStudents(f, "SV01")
            ' A listed student without a category stops the save with the second message.
            user.Run(Sub() f.cmdSave.PerformClick())
            Assert.Equal({"Không có dữ liệu sinh viên", "Vui lòng gán đủ đối tượng cho sinh viên"}, user.Messages)
        End Using
        Assert.Equal("0", Sql("SELECT count(*) FROM STU_QuyetDinhMienGiam"))
    End Sub

    <Fact>
    Public Sub QuyetDinhMienGiam_DeleteWhenNoRowIsLeft_DoesNothing()
        Data()
        Using f = Open(Of lorlaVia_DanhSachQuyetDinh_MienGiamHocPhi_ThemMoi)()
            AddStudents(f, "SV01")
            f.cmdDelete.PerformClick()
            ' The second delete finds no row and leaves the list empty without error.
            f.cmdDelete.PerformClick()
            Assert.Equal(0, f.grvDanhSachSV.RowCount)
        End Using
    End Sub

    <Fact>
    Public Sub QuyetDinhMienGiam_AddWithNoStudentTicked_LeavesTheListAsItWas()
        Data()
        Using f = Open(Of lorlaVia_DanhSachQuyetDinh_MienGiamHocPhi_ThemMoi)()
            AddStudents(f, "SV01")
            ' The search dialog closed with nothing ticked leaves the list unchanged.
            AddStudents(f)
            Assert.Equal("SV01", Codes(f.grvDanhSachSV))
        End Using
    End Sub

    ' ---- Tuition debts --------------------------------------------------------------------------

    <Fact>
    Public Sub NoHocPhi_SavesTheDebtFlagsAndClearsThoseOfTheTickedStudents()
        Data()
        Dim user As New UserAtScreen With {.Answer = DialogResult.Yes, .FileName = TempFile(".xlsx")}
        Using f = Open(Of lorlaVia_DanhSachSinhVien_NoHocPhi)()
            f.trvLop.trvLop.SelectedNode = f.trvLop.trvLop.Nodes(0).Nodes(0)
            ' The flag column itself is ticked, not Chon.
            Tick(f.grvDanhSach, "No_hoc_phi", "SV01", "SV02")
            user.Run(Sub() f.cmdSave.PerformClick())
            ' A saved debt sets both No_hoc_phi and Check_trang_thai_dang_ky_hoc to 1 for SV01 and
            ' SV02. The other students get 0 in both.
            Assert.Equal("1:1,1:1,0:0,0:0", Sql("SELECT string_agg(No_hoc_phi || ':' || Check_trang_thai_dang_ky_hoc, ',' ORDER BY ID_sv) FROM STU_DanhSach"))
            user.Run(Sub() f.cmdExport.PerformClick())
            Assert.Contains("False | SV02 | Trần Thị Bình |  | K60A | True", SheetRows(user.FileName, "Sheet1"))
            f.optAll.Checked = True
            ' optAll ticks both K60A rows.
            Assert.True(Enumerable.Range(0, 2).All(Function(i) CBool(f.grvDanhSach.GetDataRow(i)("Chon"))))
            f.optAll.Checked = False
            Tick(f.grvDanhSach, "Chon", "SV01")
            ' The delete clears both columns for SV01 and leaves SV02 flagged.
            user.Run(Sub() f.cmdDelete.PerformClick())
            Assert.Equal("0:0,1:1,0:0,0:0", Sql("SELECT string_agg(No_hoc_phi || ':' || Check_trang_thai_dang_ky_hoc, ',' ORDER BY ID_sv) FROM STU_DanhSach"))
            ' After the delete no row is ticked, so this second delete only asks the user to
            ' choose students.
            user.Run(Sub() f.cmdDelete.PerformClick())
        End Using
        Assert.Equal("Bạn hãy chọn sinh viên để xóa thông tin nợ học phí!", user.Messages.Last())
    End Sub

    <Fact>
    Public Sub ImportNoHocPhi_FlagsTheSheetsStudentsAndNamesTheCodesNotFound()
        Data()
        Dim user As New UserAtScreen With {.FileName = ExcelFile(".xls", "DS", {"Ma_sv"}, {"SV02"}, {"SV04"})}
        Using f = Open(Of lorlaVia_DanhSachSinhVien_NoHocPhi)()
            f.trvLop.trvLop.SelectedNode = f.trvLop.trvLop.Nodes(0).Nodes(0)
            ' The first round imports SV02 and SV04. The second imports a sheet whose only code,
            ' SV99, does not exist.
            For Each sheet In {user.FileName, ExcelFile(".xls", "DS", {"Ma_sv"}, {"SV99"})}
                OnDialog(Of lorlaVia_ImportNoHocPhi)(Sub(d)
                                                          ' FileName is set inside the dialog's own action, so
                                                          ' the file dialog it opens during this round gets
                                                          ' this round's sheet.
                                                          user.FileName = sheet
                                                          d.btnImport.PerformClick()
                                                          d.cmdSyn.PerformClick()
                                                          d.Close()
                                                      End Sub)
                user.Run(Sub() f.btnNhapKhau.PerformClick())
            Next
            ' Row 3 is SV04, which is flagged in the grid after the import.
            Assert.True(CBool(f.grvDanhSach.GetDataRow(3)("No_hoc_phi")))
        End Using
        ' The first round reports success. The second names the code it could not find.
        Assert.Equal({"Nhập thông tin thành công.", "Không có sinh viên nào có mã:" & vbNewLine & "SV99" & vbNewLine}, user.Messages)
        ' SV02 and SV04 are flagged, and the failed round changes nothing.
        Assert.Equal("0,1,0,1", Sql("SELECT string_agg(No_hoc_phi::text, ',' ORDER BY ID_sv) FROM STU_DanhSach"))
    End Sub

    ' ---- Fee items ------------------------------------------------------------------------------

    <Fact>
    Public Sub LoaiThuChiChiTiet_ChangesTheAmountOfTheItemChosenAndDeletesIt()
        Data()
        ' The two items get ids 1 and 2, so grid row 1 is the second item.
        Connect.Execute("INSERT INTO ACC_LoaiThuChi (Ten_thu_chi, So_tien) VALUES ('Học phí', 5000000), ('Bảo hiểm y tế', 700000)")
        Dim user As New UserAtScreen With {.Answer = DialogResult.Yes}
        Using f = Open(Of lorlaVia_LoaiThuChiChiTiet)()
            ' The current cell chooses which item the edit and the save act on.
            Cells(f.grcLoaiThuChiChiTiet).CurrentCell = Cells(f.grcLoaiThuChiChiTiet).Rows(1).Cells("colTen_thu_chi")
            f.cmdEdit.PerformClick()
            f.txtSo_tien.Text = "800000"
            user.Run(Sub() f.cmdSave.PerformClick())
            Assert.Equal("Học phí:5000000,Bảo hiểm y tế:800000", Sql("SELECT string_agg(Ten_thu_chi || ':' || So_tien, ',' ORDER BY ID_thu_chi) FROM ACC_LoaiThuChi"))
            Cells(f.grcLoaiThuChiChiTiet).CurrentCell = Cells(f.grcLoaiThuChiChiTiet).Rows(1).Cells("colTen_thu_chi")
            ' The delete asks first. Answer Yes confirms it, and the question shows up among the
            ' messages.
            user.Run(Sub() f.cmdDelete.PerformClick())
        End Using
        Assert.Equal({"Bạn đã cập nhật thành công loại thu chi !", "Bạn có muốn xóa loại thu chi này không ?", "Bạn đã xóa thành công loại thu chi."}, user.Messages)
        Assert.Equal("Học phí", Sql("SELECT string_agg(Ten_thu_chi, ',') FROM ACC_LoaiThuChi"))
    End Sub

    <Fact>
    Public Sub LoaiThuChiChiTiet_AddsAnItemToTheEmptyListAndCancelSavesNothing()
        Data()
        Dim user As New UserAtScreen
        Using f = Open(Of lorlaVia_LoaiThuChiChiTiet)()
            ' The add works on a list that has no rows yet.
            f.cmdAdd.PerformClick()
            f.txtSo_tien.Text = "300000"
            user.Run(Sub() f.cmdSave.PerformClick())
            Assert.Equal(1, f.grvLoaiThuChiChiTiet.RowCount)
            f.cmdAdd.PerformClick()
            f.txtSo_tien.Text = "400000"
            ' Cancel drops the second add and puts the buttons and the amount box back in their
            ' browsing state.
            f.cmdCancel.PerformClick()
            Assert.Equal({True, False, False}, {f.cmdAdd.Visible, f.cmdSave.Visible, f.txtSo_tien.Enabled})
        End Using
        Assert.Equal({"Bạn đã cập nhật thành công loại thu chi !"}, user.Messages)
        ' Only the first item, at 300,000, reached the table.
        Assert.Equal("300000", Sql("SELECT string_agg(So_tien::text, ',') FROM ACC_LoaiThuChi"))
    End Sub

    <Fact>
    Public Sub LoaiThuChiChiTiet_AnAmountThatIsNotANumber_AsksForTheMarkedField()
        Data()
        Connect.Execute("INSERT INTO ACC_LoaiThuChi (Ten_thu_chi, So_tien) VALUES ('Học phí', 5000000)")
        Using f = Open(Of lorlaVia_LoaiThuChiChiTiet)()
            f.cmdEdit.PerformClick()
            ' An amount that is not a number fails the check, and the stored 5,000,000 stays.
            f.txtSo_tien.Text = "năm"
            Dim user As New UserAtScreen
            user.Run(Sub() f.cmdSave.PerformClick())
            Assert.Equal({"Hãy nhập lại các thông tin trong hộp có dấu đỏ bên cạnh"}, user.Messages)
        End Using
        Assert.Equal("5000000", Sql("SELECT So_tien FROM ACC_LoaiThuChi"))
    End Sub

    ' ---- Scores for the scholarships ------------------------------------------------------------

    <Fact>
    Public Sub DongBoDiem_ImportsTheScoreColumnWithItsCreditsForEachStudent()
        Data()
        ' The sheet's columns are code, term, year, one score column named after its subject, and
        ' the credits.
        Dim user As New UserAtScreen With {.FileName = ExcelFile(".xls", "DS", {"Ma_sv", "Hoc_ky", "Nam_hoc", "Kinh tế học", "So_TC"}, {"SV02", 2, "2024-2025", 7.5, 3}, {"SV04", 2, "2024-2025", 9, 2})}
        Using f = Open(Of frmDongBoDiem)()
            user.Run(Sub() f.cmdBrowse.PerformClick())
            ' Each combo index is the position of the sheet column it maps.
            f.cmbMa_sv.SelectedIndex = 0
            f.cmbHocKy.SelectedIndex = 1
            f.cmbNamhoc.SelectedIndex = 2
            ' From is the score column and To is the credits column. Each student gets one row
            ' named after the score column's header, holding that score and those credits.
            f.cmbTuCot.SelectedIndex = 3
            f.cmbDenCot.SelectedIndex = 4
            user.Run(Sub() f.btnSave.PerformClick())
        End Using
        Assert.Equal({"Cập nhật thành công"}, user.Messages)
        ' Only the term-2 rows are checked, which leaves SV01's seeded term-1 scores out.
        Assert.Equal("2:2:2024-2025:Kinh tế học:7.5:3,4:2:2024-2025:Kinh tế học:9:2",
                     Sql("SELECT string_agg(concat_ws(':', ID_sv, Hoc_ky, Nam_hoc, Ten_mon, Diem, So_hoc_trinh), ',' ORDER BY ID_sv) FROM STU_HocBong_Diem WHERE Hoc_ky = 2"))
    End Sub

    <Fact>
    Public Sub QDHocBong_Edit_SavesThePickedStudentsLessTheOneDeleted()
        Data()
        Decisions()
        ' The form is built with its edit constructor and not through Open, so the function id is
        ' set here by hand.
        gFunctionID = Program.FunctionID(NameOf(lorlaVia_QDHocBong))
        Dim user As New UserAtScreen
        ' Decision 1 holds SV01, SV02 and SV03 from the seeded decisions.
        Using f As New lorlaVia_QDHocBong(1, True)
            f.Show()
            OnDialog(Of lorlaVia_TimKiemSinhVienHocBong)(Sub(d)
                                                              Tick(d.grdDanhSach, "SV01", "SV03")
                                                              d.cmbXep_loai.SelectedValue = 2
                                                              d.cmdChon.PerformClick()
                                                          End Sub)
            f.cmdAdd.PerformClick()
            ' The delete removes one row, SV01, from the grid before the save.
            f.cmdDelete.PerformClick()
            f.txtSo_QD.Text = "01/QĐ"
            f.txtGhi_chu.Text = "Khuyến khích học tập"
            user.Run(Sub() f.cmdSave.PerformClick())
        End Using
        Assert.Equal({"Đã cập nhật quyết định khen thưởng thành công !"}, user.Messages)
        ' After the save, decision 1 holds only SV03 with classification 2. The earlier rows for
        ' SV01 and SV02 are not kept.
        Assert.Equal("3:2", Sql("SELECT string_agg(ID_sv || ':' || ID_xep_loai_hb, ',') FROM HB_DanhSachQuyetDinhChiTiet WHERE ID_qd_hb = 1"))
    End Sub

    <Fact>
    Public Sub DoiTuongMienGiam_SaveWithNoClassToChoose_SavesNothing()
        Data()
        ' With no class, the tree offers nothing to choose, so the list stays empty.
        Connect.Execute("DELETE FROM STU_DanhSach; DELETE FROM STU_Lop")
        Using f = Open(Of lorlaVia_DanhSachSinhVien_DoiTuongMienGiam)()
            f.cmbID_doi_tuong.SelectedValue = 2
            ' The save runs with a category chosen but no listed student, and it changes nothing.
            f.cmdSave.PerformClick()
        End Using
        Assert.Equal("0,0,0,0", Sql("SELECT string_agg(ID_doi_tuong_mien_giam::text, ',' ORDER BY ID_sv) FROM STU_HoSoSinhVien"))
    End Sub

    <Fact>
    Public Sub NoHocPhi_SaveAndDeleteWithNoClassToChoose_DoNothing()
        Data()
        Connect.Execute("DELETE FROM STU_DanhSach; DELETE FROM STU_Lop")
        Dim user As New UserAtScreen With {.Answer = DialogResult.Yes}
        Using f = Open(Of lorlaVia_DanhSachSinhVien_NoHocPhi)()
            f.cmdSave.PerformClick()
            user.Run(Sub() f.cmdDelete.PerformClick())
        End Using
        ' The save shows no message. The delete only asks its question, which is then confirmed,
        ' and nothing follows.
        Assert.Equal({"Bạn có muốn xóa thông tin nợ học phí không ?"}, user.Messages)
    End Sub
End Class
