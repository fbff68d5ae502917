Imports MeldaDex

''' <summary>
''' Class placement: the admitted students placed into classes (lorlaVia_PhanLopChoSinhVien, with
''' lorlaVia_Lop for a new class) and the two class pickers (lorlaVia_ChonLops,
''' lorlaVia_LuaChonLopHanhChinh).
''' </summary>
Public Class ClassPlacementTests

    ''' <summary>
    ''' Classes 1 K64A, 2 K64B (Kế toán), 3 K64C (Tài chính), 4 K63A of Chính quy and 5 LT64 of
    ''' Liên thông; this year's admitted students SV01-SV04 in no class, SV05 of last year and
    ''' SV06 in K63A.
    ''' </summary>
    Private Shared Sub Admitted()
        ' The seed counts on numbering that starts again after this reset. The inserts below refer
        ' to rows by the IDs they get in insertion order: Chính quy is 1, Liên thông 2, K64A to
        ' LT64 are classes 1 to 5, and SV01 to SV06 are students 1 to 6.
        TestDb.Reset("STU_DanhSach", "STU_HoSoSinhVien", "STU_Lop", "STU_He", "STU_Khoa", "STU_ChuyenNganh", "STU_Nganh_TN", "PLAN_COSODAOTAO", "SYS_NguoiDung_Lop")
        Connect.Execute("INSERT INTO STU_He (Ten_he) VALUES ('Chính quy'), ('Liên thông'); INSERT INTO STU_Khoa (Ten_khoa) VALUES ('Kinh tế');" &
                        "INSERT INTO STU_ChuyenNganh (Chuyen_nganh) VALUES ('Kế toán'), ('Tài chính'); INSERT INTO PLAN_COSODAOTAO (Ten_co_so) VALUES ('Cơ sở chính');" &
                        "INSERT INTO STU_Nganh_TN (Ten_nganh) VALUES ('Kế toán')")
        ' Each class differs from K64A in one way that the filters rely on: K64B only in name,
        ' K64C in major 2, K63A in cohort 63, and LT64 in programme 2.
        Connect.Execute("INSERT INTO STU_Lop (Ten_lop, ID_he, ID_khoa, ID_chuyen_nganh, Khoa_hoc, ID_co_so_dt) VALUES ('K64A', 1, 1, 1, 64, 1), " &
                        "('K64B', 1, 1, 1, 64, 1), ('K64C', 1, 1, 2, 64, 1), ('K63A', 1, 1, 1, 63, 1), ('LT64', 2, 1, 1, 64, 1)")
        ' The intake year is taken from today's date. So SV01 to SV04 and SV06 stay this year's
        ' intake whenever the tests run, and SV05, entered with y - 1, is last year's.
        Dim y As Integer = Today.Year
        ' The four unplaced scores are all different: 18 (SV03), 21.5 (SV01), 23 (SV04) and 25
        ' (SV02). They fix both the condition searches and the order in which students are dealt
        ' to classes.
        Connect.Execute("INSERT INTO STU_HoSoSinhVien (Ma_sv, Ho_ten, Tong_diem, Nam_nhap_hoc, ID_he, Nganh_tuyen_sinh) VALUES " &
                        $"('SV01', 'Nguyễn Văn An', 21.5, {y}, 1, 1), ('SV02', 'Trần Thị Bình', 25, {y}, 1, 1), ('SV03', 'Lê Văn Cường', 18, {y}, 1, 1), " &
                        $"('SV04', 'Phạm Văn Dũng', 23, {y}, 1, 1), ('SV05', 'Hồ Thị Em', 20, {y - 1}, 1, NULL), ('SV06', 'Đỗ Văn Giang', 20, {y}, 1, NULL)")
        ' SV06 (student 6) goes into K63A (class 4). It is admitted this year yet already placed,
        ' so the search must not find it.
        Connect.Execute("INSERT INTO STU_DanhSach (ID_sv, ID_lop) VALUES (6, 4)")
        Program.LoadUser("admin")
    End Sub

    Private Shared Function Screen() As lorlaVia_PhanLopChoSinhVien
        gFunctionID = Program.FunctionID("lorlaVia_PhanLopChoSinhVien")
        Dim f As New lorlaVia_PhanLopChoSinhVien
        f.Show()
        Return f
    End Function

    ''' <summary>
    ''' Reads each row's bound DataRowView rather than its cells, so the column need not be
    ''' displayed, and returns the values in the grid's current row order.
    ''' </summary>
    Private Shared Function Values(ByVal grd As DataGridView, ByVal column As String) As String()
        Return grd.Rows.Cast(Of DataGridViewRow).Select(Function(r) CType(r.DataBoundItem, DataRowView)(column).ToString()).ToArray()
    End Function

    ''' <summary>
    ''' Ticks by writing 1 into the bound row's Chon column, not through the check cell. Every row
    ''' whose value is in the list is ticked, and rows with no match are left as they are.
    ''' </summary>
    Private Shared Sub Tick(ByVal grd As DataGridView, ByVal column As String, ByVal ParamArray values As String())
        For Each r As DataGridViewRow In grd.Rows
            If values.Contains(CType(r.DataBoundItem, DataRowView)(column).ToString()) Then CType(r.DataBoundItem, DataRowView)("Chon") = 1
        Next
    End Sub

    <Fact>
    Public Sub PhanLop_FindsThisYearsAdmittedStudentsInNoClassUnderTheCondition()
        Admitted()
        Using f = Screen()
            ' With no condition the search gives SV01 to SV04: SV05 is from last year and SV06 is
            ' already in a class.
            f.cmdSearch.PerformClick()
            Assert.Equal({"SV01", "SV02", "SV03", "SV04"}, Values(f.grdViewDanhSach, "Ma_sv"))
            f.cmbF1.SelectedValue = "Tong_diem"
            f.cmbOpera.SelectedIndex = f.cmbOpera.FindStringExact(">=")
            f.cmbValue.Text = "21"
            ' With chkOld ticked, a search keeps the conditions applied before it. Here >= 21
            ' drops SV03 (18), and the next search with <= 23 narrows 21.5, 23 and 25 down to SV01
            ' and SV04.
            f.chkOld.Checked = True
            f.cmdSearch.PerformClick()
            Assert.Equal({"SV01", "SV02", "SV04"}, Values(f.grdViewDanhSach, "Ma_sv"))
            Assert.Equal("3", f.lblSo_sv.Text)
            f.cmbOpera.SelectedIndex = f.cmbOpera.FindStringExact("<=")
            f.cmbValue.Text = "23"
            f.cmdSearch.PerformClick()
            Assert.Equal({"SV01", "SV04"}, Values(f.grdViewDanhSach, "Ma_sv"))
            ' Unticking and ticking chkOld again drops the gathered conditions. The search below
            ' then applies only <= 20 and finds SV03 with 18.
            f.chkOld.Checked = False
            f.chkOld.Checked = True
            f.cmbValue.Text = "20"
            f.cmdSearch.PerformClick()
            Assert.Equal({"SV03"}, Values(f.grdViewDanhSach, "Ma_sv"))
        End Using
    End Sub

    <Fact>
    Public Sub PhanLop_MovesTickedStudentsToTheChosenListAndBack()
        Admitted()
        Using f = Screen()
            f.cmdSearch.PerformClick()
            Tick(f.grdViewDanhSach, "Ma_sv", "SV02", "SV03")
            ' cmdAdd1 moves only the ticked rows, leaving SV01 and SV04 found. The chosen list
            ' holds SV03 and SV02, in that order; cmdRemove1 then brings both back, giving counts
            ' of 4 and 0.
            f.cmdAdd1.PerformClick()
            Assert.Equal({"SV01", "SV04"}, Values(f.grdViewDanhSach, "Ma_sv"))
            Assert.Equal({"SV03", "SV02"}, Values(f.grdViewDanhSachChon, "Ma_sv"))
            f.cmdRemove1.PerformClick()
            Assert.Equal({"4", "0"}, {f.lblSo_sv.Text, f.lblSo_sv_chon.Text})
        End Using
    End Sub

    <Fact>
    Public Sub PhanLop_DealsTheChosenStudentsInScoreOrderToTheTickedClasses()
        Admitted()
        Dim user As New UserAtScreen
        Using f = Screen()
            f.cmdSearch.PerformClick()
            f.optAll1.Checked = True
            f.cmdAdd1.PerformClick()
            ' The Tong_diem field, ticked and added with btnAdd, sets the order in which the
            ' chosen students are dealt to the ticked classes.
            Tick(f.grdHoSo, "FieldID", "Tong_diem")
            f.btnAdd.PerformClick()
            Tick(f.grdDsLopChon, "Ten_lop", "K64A", "K64B")
            user.Run(Sub() f.cmdProcess.PerformClick())
            Assert.Equal(0, f.grdViewDanhSachChon.Rows.Count)
        End Using
        Assert.Equal({"Đã cập nhật thành công danh sách sinh viên !"}, user.Messages)
        ' Dealing by ascending score, in turn, to the two ticked classes gives SV03 (18) K64A,
        ' SV01 (21.5) K64B, SV04 (23) K64A and SV02 (25) K64B. Each Mat_khau is set to the student
        ' code, and the cohort 64 filter keeps SV06's K63A row out.
        Assert.Equal("SV03 K64A SV03,SV01 K64B SV01,SV04 K64A SV04,SV02 K64B SV02",
                     TestDb.Scalar("SELECT string_agg(hs.Ma_sv || ' ' || l.Ten_lop || ' ' || ds.Mat_khau, ',' ORDER BY hs.Tong_diem) FROM STU_DanhSach ds " &
                                   "JOIN STU_HoSoSinhVien hs ON hs.ID_sv = ds.ID_sv JOIN STU_Lop l ON l.ID_lop = ds.ID_lop WHERE ds.Active = 1 AND l.Khoa_hoc = 64"))
    End Sub

    <Fact>
    Public Sub PhanLop_DeletesTheTickedStudentsRecords()
        Admitted()
        Using f = Screen()
            f.cmdSearch.PerformClick()
            Tick(f.grdViewDanhSach, "Ma_sv", "SV03")
            ' cmdDelete removes the ticked student's record from STU_HoSoSinhVien itself, not only
            ' from the list, as the count below checks.
            f.cmdDelete.PerformClick()
            Assert.Equal({"SV01", "SV02", "SV04"}, Values(f.grdViewDanhSach, "Ma_sv"))
        End Using
        Assert.Equal(0L, TestDb.Scalar("SELECT count(*) FROM STU_HoSoSinhVien WHERE Ma_sv = 'SV03'"))
    End Sub

    <Fact>
    Public Sub PhanLop_FiltersTheClassesByProgrammeIntakeAndMajor_TheMajorsFollowTheIntake()
        Admitted()
        Using f = Screen()
            ' Programme 2 has only LT64. Switching back to programme 1 lists its four classes from
            ' both cohorts.
            f.cmbHe.SelectedValue = 2
            Assert.Equal({"LT64"}, Values(f.grdDsLopChon, "Ten_lop"))
            f.cmbHe.SelectedValue = 1
            Assert.Equal({"K63A", "K64A", "K64B", "K64C"}, Values(f.grdDsLopChon, "Ten_lop"))
            ' Choosing cohort 64 reloads the majors combo from that intake's classes, which use
            ' both majors. Major 2 then leaves only K64C.
            f.cmbKhoaHoc.SelectedValue = 64
            Assert.Equal({"Kế toán", "Tài chính"}, f.cmbCN.Items.Cast(Of DataRowView).Select(Function(r) r("Chuyen_nganh").ToString()))
            f.cmbCN.SelectedValue = 2
            Assert.Equal({"K64C"}, Values(f.grdDsLopChon, "Ten_lop"))
        End Using
    End Sub

    <Fact>
    Public Sub PhanLop_AddsANewClass_AndAsksForItsName()
        Admitted()
        Dim user As New UserAtScreen
        Using f = Screen()
            ' The new-class dialog is worked from a timer while the cmdAdd_lop click is still
            ' running. Each tick checks whether a visible lorlaVia_Lop is open yet.
            Dim tm As New Timer With {.Interval = 100}
            AddHandler tm.Tick, Sub()
                                    Dim d = Application.OpenForms.OfType(Of lorlaVia_Lop).FirstOrDefault()
                                    If d Is Nothing OrElse Not d.Visible Then Return
                                    ' The timer is stopped before the clicks below, so a tick
                                    ' during the message boxes they raise cannot run the steps a
                                    ' second time.
                                    tm.Stop()
                                    ' Saving before a name is entered gives the first expected
                                    ' message; the filled form is then saved as K64D.
                                    d.cmdSave.PerformClick()
                                    d.txtTen_lop.Text = "K64D"
                                    d.cmbID_chuyen_nganh.SelectedValue = 2
                                    d.numKhoa_hoc.Value = 64
                                    d.cmdSave.PerformClick()
                                End Sub
            tm.Start()
            user.Run(Sub() f.cmdAdd_lop.PerformClick())
            tm.Dispose()
        End Using
        Assert.Equal({"Bạn hãy nhập tên lớp !", "Đã thêm lớp K64D !"}, user.Messages)
        ' The new class takes ID_lop 6, after the five seeded ones. Its programme 1, which the
        ' dialog was never given, and Ra_truong 0 are checked along with the entered values.
        Assert.Equal("K64D 1 2 64 0", TestDb.Scalar("SELECT Ten_lop || ' ' || ID_he || ' ' || ID_chuyen_nganh || ' ' || Khoa_hoc || ' ' || Ra_truong FROM STU_Lop WHERE ID_lop = 6"))
    End Sub

    <Fact>
    Public Sub PhanLop_TellsAConditionWithoutValueAndAPlacementWithoutClass()
        Admitted()
        Dim user As New UserAtScreen
        Using f = Screen()
            ' A condition field with no value is refused by the search with the red-box message.
            ' Clearing the field makes the next search unconditioned.
            f.cmbF1.SelectedValue = "Ho_ten"
            user.Run(Sub() f.cmdSearch.PerformClick())
            f.cmbF1.SelectedValue = ""
            f.cmdSearch.PerformClick()
            f.optAll1.Checked = True
            f.cmdAdd1.PerformClick()
            ' Processing with students chosen but no class ticked is refused. STU_DanhSach keeps
            ' only SV06's seeded row.
            user.Run(Sub() f.cmdProcess.PerformClick())
        End Using
        Assert.Equal({"Hãy nhập lại các thông tin trong hộp có dấu đỏ bên cạnh", "Bạn phải chọn ít nhất một lớp trên danh sách để phân !"}, user.Messages)
        Assert.Equal(1L, TestDb.Scalar("SELECT count(*) FROM STU_DanhSach"))
    End Sub

    <Fact>
    Public Sub ChonLops_MovesClassesBetweenTheListsByProgrammeAndGivesTheChosenIDs()
        Admitted()
        ' The constructor takes the IDs already chosen: 5 (LT64) starts in the chosen list, and
        ' the leading 0 stays in ID_lops through every change below.
        Using f As New lorlaVia_ChonLops("0,5")
            f.Show()
            f.cmbHe.SelectedValue = 1
            Assert.Equal({"LT64"}, CType(f.grcDanhSachLopChon.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r("Ten_lop")))
            Assert.Equal(4, f.grvDanhSachLop.RowCount)
            ' Row 1 of the available list is ID 2 (K64B). btnAdd appends it after the IDs already
            ' held.
            f.grvDanhSachLop.GetDataRow(1)("Chon") = True
            f.btnAdd.PerformClick()
            Assert.Equal("0,5,2", f.ID_lops)
            ' ckAll1 ticks every chosen class, so btnRemove empties the choice down to the leading
            ' 0.
            f.ckAll1.Checked = True
            f.btnRemove.PerformClick()
            Assert.Equal("0", f.ID_lops)
            ' ckAll with btnAdd moves the four programme 1 classes. LT64 is not among them, so ID
            ' 5 does not come back, and btnLuu sets Tag to True where btnThoat gives False.
            f.ckAll.Checked = True
            f.btnAdd.PerformClick()
            f.btnLuu.PerformClick()
            Assert.Equal({"0", "1", "2", "3", "4"}, f.ID_lops.Split(","c).OrderBy(Function(s) s))
            Assert.Equal(True, f.Tag)
        End Using
    End Sub

    <Fact>
    Public Sub ChonLops_TheFacultyChosenGivesItsIntakesAndClasses_CancelSaysSo()
        Admitted()
        ' A second faculty with class K62T lets the test check that faculty 1 gives only intakes
        ' 63 and 64. The programme and faculty are switched away and back to force each combo to
        ' reload.
        Connect.Execute("INSERT INTO STU_Khoa (Ten_khoa) VALUES ('Công nghệ'); INSERT INTO STU_Lop (Ten_lop, ID_he, ID_khoa, Khoa_hoc) VALUES ('K62T', 1, 2, 62)")
        Using f As New lorlaVia_ChonLops("0")
            f.Show()
            f.cmbHe.SelectedValue = 2
            f.cmbHe.SelectedValue = 1
            f.cmbKhoa.SelectedValue = 2
            f.cmbKhoa.SelectedValue = 1
            Assert.Equal({"63", "64"}, f.cmbKhoa_hoc.Items.Cast(Of DataRowView).Select(Function(r) r("Khoa_hoc").ToString()).OrderBy(Function(s) s))
            f.cmbKhoa_hoc.SelectedIndex = f.cmbKhoa_hoc.FindStringExact("63")
            Assert.Equal({"K63A"}, CType(f.grcDanhSachLop.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r("Ten_lop")))
            f.btnThoat.PerformClick()
            Assert.Equal(False, f.Tag)
        End Using
    End Sub

    <Fact>
    Public Sub LuaChonLopHanhChinh_ListsTheProgrammesClassesWithTheirSizeAndGivesTheTickedOnes()
        Admitted()
        Using f As New lorlaVia_LuaChonLopHanhChinh("1")
            f.Show()
            Assert.Equal(4, f.grvDanhSach.RowCount)
            ' Everything is ticked, then K64C is unticked in the bound rows, so the choice passed
            ' back is the other three classes.
            f.chkAll.Checked = True
            For i As Integer = 0 To f.grvDanhSach.RowCount - 1
                If f.grvDanhSach.GetDataRow(i)("Ten_lop") = "K64C" Then f.grvDanhSach.GetDataRow(i)("Chon") = 0
            Next
            f.btnLuu.PerformClick()
            ' btnLuu hands the ticked rows back as a DataTable in Tag, carrying the campus, the
            ' major and Si_so alongside each class name.
            Dim chosen As DataTable = CType(f.Tag, DataTable)
            Assert.Equal({"K63A", "K64A", "K64B"}, chosen.Rows.Cast(Of DataRow).Select(Function(r) r("Ten_lop")).OrderBy(Function(s) s))
            Assert.Equal({"Cơ sở chính", "Kế toán", "1"}, {chosen.Rows(0)("Ten_co_so"), chosen.Rows(0)("Chuyen_nganh"), chosen.Rows(0)("Si_so").ToString()})
        End Using
    End Sub
End Class
