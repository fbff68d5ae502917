Imports MeldaDex

''' <summary>
''' Exams, courses and rooms: the exam scheduler and its limits, the credit-class tree, the
''' picker of subjects whose marks carry over, the exam-plan report.
''' </summary>
Public Class ExamsTests

    ''' <summary>The scheduler's limits for its year: SCTM sessions a day, SPM rooms a session, 3TC days between exams.</summary>
    Private Shared Sub Limits(ByVal SCTM As Integer, ByVal SPM As Integer, ByVal TC3 As Integer)
        ' Courses empties this table, so Limits must run after Courses or its three rows are
        ' wiped. Every row is keyed by the year 2015-2016, and a test needing another limit such
        ' as SMTM inserts it itself.
        Connect.Execute("INSERT INTO SYS_ThamSoHeThong_ToChucThi (Ma_tham_so, Nam_hoc, Gia_tri) VALUES " &
                        "('SCTM', '2015-2016', " & SCTM & "), ('SPM', '2015-2016', " & SPM & "), ('3TC', '2015-2016', " & TC3 & ")")
    End Sub

    ''' <summary>Subjects M1.. and a period's credit courses of them (ID_mon_tc = ID_mon) with the credits given.</summary>
    Private Shared Sub Courses(ByVal ParamArray credits As Integer())
        ' Clears every table that the inserts below and the scheduler tests fill, so each test
        ' sees only its own rows.
        TestDb.Reset("SYS_ThamSoHeThong_ToChucThi", "STU_DanhSachLopTinChi", "PLAN_LopTinChi_TC", "PLAN_PhamViDangKy_TC", "MARK_TochucThi_TC",
                     "PLAN_MonTinChi_TC", "PLAN_HocKyDangKy", "dmMonHoc")
        ' The course rows below refer to registration period 1. CreditClasses adds a second period
        ' to the same semester and year.
        Connect.Execute("INSERT INTO PLAN_HocKyDangKy (Dot, Hoc_ky, Nam_hoc) VALUES (1, 2, '2020-2021')")
        ' The subject number i is also used as ID_mon and as the course's ID_mon_tc. For example,
        ' Courses(3, 2) gives M1 with 3 credits and M2 with 2.
        For i = 1 To credits.Length
            Connect.Execute("INSERT INTO dmMonHoc (Ky_hieu, Ten_mon) VALUES ('M" & i & "', 'Môn " & i & "')")
            ' credits is zero-based while i starts at 1, hence credits(i - 1).
            Connect.Execute("INSERT INTO PLAN_MonTinChi_TC (Ky_dang_ky, ID_mon, Ky_hieu_lop_tc, So_tin_chi) VALUES (1, " & i & ", 'M" & i & "', " & credits(i - 1) & ")")
        Next
    End Sub

    ''' <summary>Runs the scheduler (Button1) as the user does; gives the user, with the messages shown.</summary>
    Private Shared Function Schedule() As UserAtScreen
        ' UserAtScreen collects the message boxes raised inside Run, so a test can assert on them
        ' without a dialog blocking the run.
        Dim user As New UserAtScreen
        Using f As New lorlaVia_ToChucThi_XepLich
            ' The form is shown before the click, as a user would have it. The Using block
            ' disposes it once the run has returned.
            f.Show()
            user.Run(Sub() f.Button1.PerformClick())
        End Using
        Return user
    End Function

    Private Shared Function Exams() As String()
        ' One string per exam, ordered by ID_mon_tc, so tests can compare whole arrays or pick an
        ' exam by position.
        Return Connect.SelectTable("SELECT ID_mon_tc || ' ' || to_char(Ngay_thi, 'DD/MM/YYYY') || ' ca ' || Nhom_tiet FROM MARK_TochucThi_TC ORDER BY ID_mon_tc").
            Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToArray()
    End Function

    ''' <summary>5 rooms a session: 4 and 4 do not share one; course 5 (2 credits, 2 rooms) fits no session on 21/05 and waits for 22/05.</summary>
    <Fact>
    Public Sub XepLich_SchedulesEachCourseIntoTheFirstSessionWithRoomsLeft()
        ' The traced layout uses 2 sessions a day and 5 rooms a session. Course 1 takes 4 rooms of
        ' 21/05 session 1 and course 2 takes 4 of session 2. Course 3's 4 rooms fit nowhere on
        ' 21/05, so it goes to 22/05 session 1. Course 4 adds 1 room to 21/05 session 2, filling
        ' it. Course 5's 2 rooms then exceed the 1 left in each of 21/05 session 1 and 22/05
        ' session 1, so it lands in 22/05 session 2.
        Courses(3, 3, 3, 2, 2)
        Limits(2, 5, 2)
        Connect.Execute("INSERT INTO MARK_TochucThi_TC (ID_mon_tc, ID_mon, So_phong_thi) VALUES (1, 1, 4), (2, 2, 4), (3, 3, 4), (4, 4, 1), (5, 5, 2)")
        Dim user As UserAtScreen = Schedule()
        Assert.Equal({"1 21/05/2016 ca 1", "2 21/05/2016 ca 2", "3 22/05/2016 ca 1", "4 21/05/2016 ca 2", "5 22/05/2016 ca 2"}, Exams())
        ' Exactly one message is shown, and its text is "11".
        Assert.Equal({"11"}, user.Messages)
    End Sub

    ''' <summary>One course a session: the second course goes to session 2.</summary>
    <Fact>
    Public Sub XepLich_PutsNoMoreCoursesInASessionThanTheLimit()
        Courses(3, 3)
        ' 50 rooms a session keeps the room limit from deciding anything, so only the SMTM limit
        ' of 1 course a session separates the two courses.
        Limits(2, 50, 2)
        Connect.Execute("INSERT INTO SYS_ThamSoHeThong_ToChucThi (Ma_tham_so, Nam_hoc, Gia_tri) VALUES ('SMTM', '2015-2016', 1)")
        Connect.Execute("INSERT INTO MARK_TochucThi_TC (ID_mon_tc, ID_mon, So_phong_thi) VALUES (1, 1, 1), (2, 2, 1)")
        Schedule()
        Assert.Equal({"1 21/05/2016 ca 1", "2 21/05/2016 ca 2"}, Exams())
    End Sub

    ''' <summary>Two credit courses of one subject, 2 rooms each, are placed together once and stay in session 1.</summary>
    <Fact>
    Public Sub XepLich_PlacesTheCoursesOfOneSubjectOnce()
        Courses(3, 3)
        Limits(2, 5, 2)
        ' Both courses share subject 1. Their 2 + 2 = 4 rooms fit within 5, so both land in
        ' session 1.
        Connect.Execute("INSERT INTO MARK_TochucThi_TC (ID_mon_tc, ID_mon, So_phong_thi) VALUES (1, 1, 2), (2, 1, 2)")
        Schedule()
        Assert.Equal({"1 21/05/2016 ca 1", "2 21/05/2016 ca 1"}, Exams())
    End Sub

    ''' <summary>Course 1 of the subject, with students, sat on 20/05; 4 days for 3 credits put course 2 on 24/05.</summary>
    <Fact>
    Public Sub XepLich_KeepsTheDaysBetweenExamsThatTheLimitsGiveForTheCredits()
        Courses(3, 3)
        Limits(2, 50, 4)
        ' Both courses now belong to subject 1, so course 2's date depends on course 1's.
        Connect.Execute("UPDATE PLAN_MonTinChi_TC SET ID_mon = 1")
        Connect.Execute("INSERT INTO PLAN_LopTinChi_TC (ID_mon_tc, Ten_lop_tc) VALUES (1, 'L1')")
        ' Course 1's class L1 gets a student.
        Connect.Execute("INSERT INTO STU_DanhSachLopTinChi (ID_lop_tc, ID_sv) VALUES (1, 1)")
        ' Course 1 already has its date and session, while course 2 has none.
        Connect.Execute("INSERT INTO MARK_TochucThi_TC (ID_mon_tc, ID_mon, Ngay_thi, Nhom_tiet, So_phong_thi) VALUES (1, 1, '2016-05-20', 1, 1), (2, 1, NULL, 0, 1)")
        Schedule()
        ' With 4 days for 3 credits, 20/05 + 4 = 24/05. Index 1 is course 2 because Exams orders
        ' by ID_mon_tc.
        Assert.Equal("2 24/05/2016 ca 1", Exams()(1))
    End Sub

    ''' <summary>The database refuses the exam dates before 23/05: the run stops at the first save and shows the error.</summary>
    <Fact>
    Public Sub XepLich_ASaveTheDatabaseRefuses_StopsTheRunAndShowsTheError()
        Courses(3)
        Limits(2, 50, 2)
        Connect.Execute("INSERT INTO MARK_TochucThi_TC (ID_mon_tc, ID_mon, So_phong_thi) VALUES (1, 1, 1)")
        ' Any date the scheduler picks before 23/05 makes the save fail.
        Connect.Execute("ALTER TABLE MARK_TochucThi_TC ADD CONSTRAINT thi_tu_23_05 CHECK (Ngay_thi >= '2016-05-23')")
        ' user is declared outside the Try so the assertions after the Finally can read it.
        Dim user As UserAtScreen = Nothing
        Try
            user = Schedule()
        Finally
            ' The constraint is dropped even if Schedule throws, so later tests on this table are
            ' unaffected.
            Connect.Execute("ALTER TABLE MARK_TochucThi_TC DROP CONSTRAINT thi_tu_23_05")
        End Try
        ' Assert.Single also proves the run stopped after one error instead of reporting one per
        ' course.
        Assert.Contains("thi_tu_23_05", Assert.Single(user.Messages))
        ' count(Ngay_thi) counts only non-null dates, so 0 means no date was saved.
        Assert.Equal("0", TestDb.Scalar("SELECT count(Ngay_thi) FROM MARK_TochucThi_TC").ToString())
    End Sub

    <Fact>
    Public Sub XepLich_ThamSo_OpensTheLimitsOfTheYear()
        TestDb.Reset("SYS_ThamSoHeThong_ToChucThi")
        Dim opened As String = ""
        ' The click on Button2 does not return while the limits dialog is open. The timer ticks
        ' during that time, reads the dialog's title and closes it through its exit button.
        Using f As New lorlaVia_ToChucThi_XepLich, t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   Dim d = Application.OpenForms.OfType(Of lorlaVia_ThamSoHeThong_ToChucThi)().FirstOrDefault()
                                   ' If the dialog is not open yet, the tick does nothing and the
                                   ' next tick 100 ms later tries again.
                                   If d Is Nothing Then Return
                                   opened = d.Text
                                   d.btnThoat.PerformClick()
                               End Sub
            f.Show()
            t.Start()
            f.Button2.PerformClick()
        End Using
        ' If the dialog never opens, opened stays empty and this fails.
        Assert.Equal("Tham số hệ thống tổ chức thi", opened)
    End Sub

    <Fact>
    Public Sub ThamSo_ShowsTheLimitsOfTheChosenYear()
        TestDb.Reset("SYS_ThamSoHeThong_ToChucThi")
        ' 2021-2022 has no 6TC row.
        Connect.Execute("INSERT INTO SYS_ThamSoHeThong_ToChucThi (Ma_tham_so, Nam_hoc, Gia_tri) VALUES ('SPM', '2020-2021', 30), ('6TC', '2020-2021', 5), ('SPM', '2021-2022', 45)")
        Using f As New lorlaVia_ThamSoHeThong_ToChucThi
            f.Show()
            ' Setting the year's text is enough to load that year's values.
            f.cmbNamHoc.Text = "2020-2021"
            ' The expected values are Decimal literals because the numeric controls' Value is
            ' Decimal.
            Assert.Equal({30D, 5D}, {f.nSo_phong_toi_da_1_ca.Value, f.nSo_ngay_6tc.Value})
            f.cmbNamHoc.Text = "2021-2022"
            ' The 6TC box keeps 5 from 2020-2021, because the newer year has no value to load into
            ' it.
            Assert.Equal({45D, 5D}, {f.nSo_phong_toi_da_1_ca.Value, f.nSo_ngay_6tc.Value})
        End Using
    End Sub

    <Fact>
    Public Sub ThamSo_Luu_ReplacesTheYearsLimits()
        TestDb.Reset("SYS_ThamSoHeThong_ToChucThi")
        ' The 2021-2022 row is there to show that saving another year leaves it alone.
        Connect.Execute("INSERT INTO SYS_ThamSoHeThong_ToChucThi (Ma_tham_so, Nam_hoc, Gia_tri) VALUES ('SPM', '2020-2021', 30), ('SPM', '2021-2022', 45)")
        Dim user As New UserAtScreen
        Using f As New lorlaVia_ThamSoHeThong_ToChucThi
            f.Show()
            f.cmbNamHoc.Text = "2020-2021"
            f.nSo_phong_toi_da_1_ca.Value = 12
            f.nSo_ca_thi_toi_da_1_ngay.Value = 3
            user.Run(Sub() f.btnLuu.PerformClick())
        End Using
        Assert.Equal({"Cập nhật thành công"}, user.Messages)
        ' After the save, 2020-2021 has 11 rows, one per limit the form writes, in place of its
        ' single SPM row. count(*) gives a Long.
        Assert.Equal(11L, TestDb.Scalar("SELECT count(*) FROM SYS_ThamSoHeThong_ToChucThi WHERE Nam_hoc = '2020-2021'"))
        ' Ordering by year, then code descending, puts SPM before SCTM, so the result reads 12, 3,
        ' then the untouched 2021-2022 SPM 45.
        Assert.Equal("12 3 45", TestDb.Scalar("SELECT string_agg(Gia_tri::text, ' ' ORDER BY Nam_hoc, Ma_tham_so DESC) FROM SYS_ThamSoHeThong_ToChucThi WHERE Ma_tham_so IN ('SPM', 'SCTM')"))
    End Sub

    ''' <summary>Two courses of period 1 (HK 2, 2020-2021) with their classes, open to Chính quy/CNTT and, the second, Liên thông/Kinh tế.</summary>
    Private Shared Sub CreditClasses()
        Courses(3, 2)
        ' Cleared after Courses, which resets the course tables and fills them again.
        TestDb.Reset("STU_Lop", "STU_He", "STU_Khoa")
        Connect.Execute("INSERT INTO STU_He (Ten_he, Quy_che) VALUES ('Chính quy', 1), ('Liên thông', 1)")
        Connect.Execute("INSERT INTO STU_Khoa (Ten_khoa) VALUES ('CNTT'), ('Kinh tế')")
        Connect.Execute("INSERT INTO STU_Lop (Ten_lop, ID_he, ID_khoa, Khoa_hoc) VALUES ('K60A', 1, 1, 60), ('LT1', 2, 2, 61)")
        Connect.Execute("INSERT INTO PLAN_HocKyDangKy (Dot, Hoc_ky, Nam_hoc) VALUES (2, 2, '2020-2021')")
        ' Subject n now belongs to department n, which the department-limited user test relies on.
        Connect.Execute("UPDATE dmMonHoc SET ID_bm = ID_mon")
        ' Course 1 is open to Chính quy/CNTT only, and course 2 also to Liên thông/Kinh tế.
        Connect.Execute("INSERT INTO PLAN_PhamViDangKy_TC (ID_mon_tc, ID_he, ID_khoa) VALUES (1, 1, 1), (2, 1, 1), (2, 2, 2)")
        Connect.Execute("INSERT INTO PLAN_LopTinChi_TC (ID_mon_tc, Ten_lop_tc, Ten_phong) VALUES (1, 'M1.01', 'P101'), (1, 'M1.02', 'P102'), (2, 'M2.01', 'P201')")
    End Sub

    Private Shared Function CreditTree() As TreeViewLopTinChiNew
        ' The tree control is hosted in a plain form that is shown so its combo events run. Tests
        ' dispose that form through FindForm.
        Dim f As New Form
        Dim t As New TreeViewLopTinChiNew
        f.Controls.Add(t)
        f.Show()
        ' HienThi_ESScontrol runs before the year, semester and system are chosen by text.
        t.HienThi_ESScontrol()
        t.cmbNam_hoc.Text = "2020-2021"
        t.cmbHoc_ky.Text = "2"
        t.cmbID_he.Text = "Chính quy"
        Return t
    End Function

    Private Shared Function Texts(ByVal nodes As TreeNodeCollection) As String()
        ' Node texts in tree order, for comparing one level at a time.
        Return nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray()
    End Function

    <Fact>
    Public Sub TreeViewLopTinChi_ShowsThePeriodsCoursesAndClassesAndGivesTheSelectedClass()
        CreditClasses()
        Dim t = CreditTree()
        Dim selected As Integer = 0
        AddHandler t.TreeNodeSelected_, Sub() selected += 1
        ' Only period 1 is listed, although period 2 has the same semester and year.
        Assert.Equal({"Đợt 1"}, t.cmbKy_dang_ky.Items.Cast(Of DataRowView).Select(Function(r) r(1).ToString()))
        ' The tree runs from system to faculty to subject to class. Liên thông appears only
        ' because course 2 is open to it.
        Assert.Equal({"Hệ: Chính quy", "Hệ: Liên thông"}, Texts(t.trvLop.Nodes))
        Assert.Equal({"Khoa: CNTT"}, Texts(t.trvLop.Nodes(0).Nodes))
        Assert.Equal({"Môn 1(M1)", "Môn 2(M2)"}, Texts(t.trvLop.Nodes(0).Nodes(0).Nodes))
        Assert.Equal({"Lớp: M1.01", "Lớp: M1.02"}, Texts(t.trvLop.Nodes(0).Nodes(0).Nodes(0).Nodes))

        t.trvLop.SelectedNode = t.trvLop.Nodes(0).Nodes(0).Nodes(0).Nodes(1)
        ' Choosing class M1.02 fills the control's properties from that class, its course and the
        ' chosen semester and year.
        Assert.Equal({"1", "1", "Môn 1", "3", "2", "M1.02", "P102", "2", "2020-2021"},
                     {t.ID_mon_tc.ToString(), t.ID_mon.ToString(), t.Ten_mon, t.So_hoc_trinh, t.ID_lop_tc.ToString(), t.Ten_lop_tc, t.Phong_hoc, t.Hoc_ky.ToString(), t.Nam_hoc})
        ' A node that is not a class, here the faculty under Liên thông, resets both IDs to 0.
        t.trvLop.SelectedNode = t.trvLop.Nodes(1).Nodes(0)
        Assert.Equal({0, 0}, {t.ID_mon_tc, t.ID_lop_tc})
        ' TreeNodeSelected_ fired once for each of the two selections.
        Assert.Equal(2, selected)
        t.FindForm().Dispose()
    End Sub

    <Fact>
    Public Sub TreeViewLopTinChi_SelectingAClassWithNoSemesterChosenGivesSemester0()
        CreditClasses()
        Dim t = CreditTree()
        ' The nodes built for semester 2 are still there to select after the semester text is
        ' cleared.
        t.cmbHoc_ky.Text = ""
        t.trvLop.SelectedNode = t.trvLop.Nodes(0).Nodes(0).Nodes(0).Nodes(0)
        ' The semester then reads 0 while the class, course and year still come through.
        Assert.Equal({1, 1, 0}, {t.ID_mon_tc, t.ID_lop_tc, t.Hoc_ky})
        Assert.Equal("2020-2021", t.Nam_hoc)
        t.FindForm().Dispose()
    End Sub

    <Fact>
    Public Sub TreeViewLopTinChi_ShowsOthersOnlyTheCoursesOfTheirDepartmentOrFaculty()
        CreditClasses()
        ' gv2 has department 1 and faculty 0. Only subject 1 has ID_bm 1, so only course 1, and
        ' with it only Chính quy, should show.
        Connect.Execute("INSERT INTO SYS_NguoiDung (UserName, FullName, ID_Bomon, ID_khoa) VALUES ('gv2', 'Giáo viên', 1, 0)")
        Try
            Program.LoadUser("gv2")
            Dim t = CreditTree()
            Assert.Equal({"Hệ: Chính quy"}, Texts(t.trvLop.Nodes))
            Assert.Equal({"Môn 1(M1)"}, Texts(t.trvLop.Nodes(0).Nodes(0).Nodes))
            t.FindForm().Dispose()
        Finally
            Connect.Execute("DELETE FROM SYS_NguoiDung WHERE UserName = 'gv2'")
            Program.LoadUser("admin")
        End Try
    End Sub

    ''' <summary>Programme 1 (old): M1, M2 (marked), M3 (no mark), M4 (in both); programme 2 (new): M4, M5, M6.</summary>
    Private Shared Function Picker() As lorlaVia_XetHocTiep_ChonMonChuyenDiem
        TestDb.Reset("MARK_DiemThi_TC", "MARK_Diem_TC", "PLAN_ChuongTrinhDaoTaoChiTiet", "dmMonHoc")
        For i = 1 To 6
            Connect.Execute("INSERT INTO dmMonHoc (Ky_hieu, Ten_mon) VALUES ('M" & i & "', 'Môn " & i & "')")
        Next
        ' M3 has no mark, and M4 is in both programmes.
        Connect.Execute("INSERT INTO PLAN_ChuongTrinhDaoTaoChiTiet (ID_dt, ID_mon, So_hoc_trinh) VALUES (1, 1, 3), (1, 2, 2), (1, 3, 2), (1, 4, 3), (2, 4, 3), (2, 5, 3), (2, 6, 4)")
        Connect.Execute("INSERT INTO MARK_Diem_TC (ID_sv, ID_dt, ID_mon) VALUES (1, 1, 1), (1, 1, 2), (1, 1, 4)")
        ' The three marks go with the three MARK_Diem_TC rows above, in order.
        Connect.Execute("INSERT INTO MARK_DiemThi_TC (ID_diem, Diem) VALUES (1, 7), (2, 8), (3, 6)")
        Dim f As New lorlaVia_XetHocTiep_ChonMonChuyenDiem(1, 2)
        f.Show()
        Return f
    End Function

    Private Shared Function Column(ByVal v As DevExpress.XtraGrid.Views.Grid.GridView, ByVal field As String) As String()
        ' The values are sorted so assertions do not depend on the grid's row order.
        Return Enumerable.Range(0, v.RowCount).Select(Function(i) v.GetRowCellValue(i, field).ToString()).OrderBy(Function(x) x).ToArray()
    End Function

    ''' <summary>Puts the grid's focus on the subject of that code.</summary>
    Private Shared Sub Focus(ByVal grc As DevExpress.XtraGrid.GridControl, ByVal Ky_hieu As String)
        Dim v = CType(grc.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
        ' First throws if no row has that code, so a wrong code fails the test here.
        Dim row = Enumerable.Range(0, v.RowCount).First(Function(i) Ky_hieu.Equals(v.GetRowCellValue(i, "Ky_hieu")))
        FocusRow(grc, row)
    End Sub

    <Fact>
    Public Sub ChonMonChuyenDiem_PairsAnOldMarkedSubjectWithANewOneAndUndoes()
        Using f = Picker()
            ' M3 is missing because it has no mark, and M4 is missing because the new programme
            ' has it too.
            Assert.Equal({"M1", "M2"}, Column(f.grvHocPhanCu, "Ky_hieu"))
            Assert.Equal({"M5", "M6"}, Column(f.grvHocPhanChuyen, "Ky_hieu"))
            Focus(f.grcHocPhanCu, "M2")
            Focus(f.grcHocPhanChuyen, "M6")
            f.cmdAdd.PerformClick()
            ' The chosen row holds the old subject's ID, code, name and credits, then the new
            ' subject's: M2 with 2 credits and M6 with 4.
            Assert.Equal({"2", "M2", "Môn 2", "2", "6", "M6", "Môn 6", "4"}, f.dtChon.Rows(0).ItemArray.Select(Function(o) o.ToString()))
            ' Pairing takes both subjects out of their lists.
            Assert.Equal({"M1"}, Column(f.grvHocPhanCu, "Ky_hieu"))
            Assert.Equal({"M5"}, Column(f.grvHocPhanChuyen, "Ky_hieu"))
            f.cmdHuy_diem_chon.PerformClick()
            Assert.Equal(0, f.grvDaChon.RowCount)
            ' Undoing the choice empties the chosen grid and returns M2 to the old list.
            Assert.Equal({"M1", "M2"}, Column(f.grvHocPhanCu, "Ky_hieu"))
        End Using
    End Sub

    <Fact>
    Public Sub ChonMonChuyenDiem_WithNoNewSubjectLeft_AsksForBoth()
        Using f = Picker()
            ' Each add pairs the currently focused rows. Two adds use up both new subjects.
            f.cmdAdd.PerformClick()
            f.cmdAdd.PerformClick()
            Dim user As New UserAtScreen
            user.Run(Sub() f.cmdAdd.PerformClick())
            Assert.Equal({"Vui lòng chọn học phần cũ và học phần chuyển điểm"}, user.Messages)
            ' The third add only shows the message and adds no row.
            Assert.Equal(2, f.dtChon.Rows.Count)
        End Using
    End Sub

    Private Shared Function Plan() As DataTable
        Dim dt As New DataTable
        ' Each P_<room id> column holds the students seated in that room. Here 25 + 15 = 40, the
        ' So_sv value.
        For Each c In {"Buoi_so", "Ten_khoa", "Buoi_thi", "Ca_thi", "Ma_mon", "Ten_mon", "Ghi_chu", "So_tin_chi", "So_sv", "P_7", "P_9"}
            dt.Columns.Add(c)
        Next
        dt.Columns.Add("Ngay_thi", GetType(Date))
        dt.Rows.Add("1", "CNTT", "1", "1", "M1", "Môn 1", "", "3", "40", "25", "15", #5/21/2016#)
        Return dt
    End Function

    Private Shared Function Rooms(ByVal ParamArray ids As Integer()) As DataTable
        Dim dt As New DataTable
        For Each c In {"STT", "Suc_chua", "So_phong", "ID_phong"}
            dt.Columns.Add(c)
        Next
        For i = 0 To ids.Length - 1
            ' Each room gets row number i + 1, capacity 30, name "P" + id and the id itself.
            ' Rooms(7, 9) matches the plan's P_7 and P_9 columns.
            dt.Rows.Add(i + 1, 30, "P" & ids(i), ids(i))
        Next
        Return dt
    End Function

    <Fact>
    Public Sub KeHoachThiSub_PrintsOneColumnPerRoomAndRedrawsForOtherRooms()
        Dim rpt As New rpt_KeHoachThiSub With {.DataSource = Plan()}
        rpt.Binding()
        ' Drawn for rooms 7 and 9, the report gets a column for each room in the TT, capacity,
        ' header and data rows.
        rpt.DrawReport(Rooms(7, 9), 1)
        Dim lines = rpt.RenderedText().Split({vbCrLf}, StringSplitOptions.None)
        Assert.EndsWith("| TT | 1 | 2 | ", lines(0))
        Assert.EndsWith("| Số bàn/ghế | 30 | 30 | Ghi chú", lines(1))
        Assert.EndsWith("| TC | SV | P7 | P9 | ", lines(2))
        Assert.EndsWith("| 21/05/2016 | 1 | M1 | Môn 1 | 3 | 40 | 25 | 15 | ", lines(3))
        ' Redrawn for room 9 only, the report is rebuilt with CreateDocument before its text is
        ' read again.
        rpt.DrawReport(Rooms(9), 2)
        rpt.CreateDocument()
        lines = rpt.RenderedText().Split({vbCrLf}, StringSplitOptions.None)
        Assert.EndsWith("| TC | SV | P9 | ", lines(2))
        ' Only room 9's count of 15 remains.
        Assert.EndsWith("| 3 | 40 | 15 | ", lines(3))
    End Sub
End Class
