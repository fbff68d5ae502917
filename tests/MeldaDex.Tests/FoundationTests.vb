Imports System.IO
Imports MeldaDex

''' <summary>The first screens: saved report layouts, the user-event log and the print log.</summary>
Public Class FoundationTests

    <Fact>
    Public Sub DeleteReport_ListsLayoutsByNameAndDeletesTheTickedOne()
        ' The counts below assume Reset leaves SYS_DynamicReport holding only the rows this test
        ' inserts.
        TestDb.Reset("SYS_DynamicReport")
        ' The layouts are inserted in reverse name order. Row 0 still shows 'Mẫu A', so the grid
        ' sorts by name, not by insertion.
        Connect.Execute("INSERT INTO SYS_DynamicReport (Ten_bao_cao) VALUES ('Mẫu B'), ('Mẫu A')")
        Using f As New frm_DeleteReport
            f.Show()
            Assert.Equal(2, f.grvDanhSach.RowCount)
            Assert.Equal("Mẫu A", f.grvDanhSach.GetDataRow(0)("Ten_bao_cao"))
            ' Row 1 is 'Mẫu B' under that sort. Setting its Chon cell is how a tick is recorded,
            ' and the delete menu reads that column.
            f.grvDanhSach.GetDataRow(1)("Chon") = True
            f.mnuXoa.PerformClick()
            ' Both the grid and the table must drop the ticked layout. Checking only one of them
            ' would pass a screen that deletes without refreshing, or refreshes without deleting.
            Assert.Equal(1, f.grvDanhSach.RowCount)
            Assert.Equal("Mẫu A", TestDb.Scalar("SELECT Ten_bao_cao FROM SYS_DynamicReport"))
        End Using
    End Sub

    <Fact>
    Public Sub DeleteReport_NothingTicked_SaysSoAndDeletesNothing()
        TestDb.Reset("SYS_DynamicReport")
        Connect.Execute("INSERT INTO SYS_DynamicReport (Ten_bao_cao) VALUES ('Mẫu A')")
        Using f As New frm_DeleteReport
            f.Show()
            Dim user As New UserAtScreen
            ' With nothing ticked, the delete has to stop at the message. The count of 1, a Long
            ' because PostgreSQL's count returns bigint, shows the single row survived.
            user.Run(Sub() f.mnuXoa.PerformClick())
            Assert.Equal({"Bạn chưa chọn báo cáo nào"}, user.Messages)
            Assert.Equal(1L, TestDb.Scalar("SELECT count(*) FROM SYS_DynamicReport"))
        End Using
    End Sub

    <Fact>
    Public Sub SaveNameReport_GivesTheTrimmedNameOrNothingOnCancel()
        Using f As New frm_SaveNameReport
            f.Show()
            ' The name is padded on both sides, and Save must put it into Tag trimmed. The second
            ' form shows that Cancel sets Tag to an empty string, not to the typed name.
            f.txtTenReport.Text = "  Danh sách lớp  "
            f.btnSave.PerformClick()
            Assert.Equal("Danh sách lớp", f.Tag)
        End Using
        Using f As New frm_SaveNameReport
            f.Show()
            f.txtTenReport.Text = "Danh sách lớp"
            f.btnCancel.PerformClick()
            Assert.Equal("", f.Tag)
        End Using
    End Sub

    <Fact>
    Public Sub TraLog_ShowsTheNewest500EventsOfTheFunctionInThisSubsystem()
        TestDb.Reset("SYS_SuKienNguoiDung")
        ' generate_series(1, 501) yields 501 events, 'Sửa 1' to 'Sửa 501', all for function 7 in
        ' subsystem 11. That is one more than the 500 the screen shows.
        Connect.Execute("INSERT INTO SYS_SuKienNguoiDung (UserName, Noi_dung, Chuc_nang, ID_phan_he) " &
                        "SELECT 'admin', 'Sửa ' || i, 7, 11 FROM generate_series(1, 501) i")
        ' These are two decoys: one has the right subsystem but function 8, the other has function
        ' 7 but subsystem 3. The count of 500 proves neither is listed.
        Connect.Execute("INSERT INTO SYS_SuKienNguoiDung (UserName, Noi_dung, Chuc_nang, ID_phan_he) VALUES ('admin', 'khác', 8, 11), ('admin', 'phân hệ khác', 7, 3)")
        Using f As New lorlaVia_TraLog(7)
            f.Show()
            ' The newest row comes first. Row 0 is 'Sửa 501' and row 499 is 'Sửa 2', so 'Sửa 1',
            ' the oldest, is the one the limit cuts.
            Assert.Equal(500, f.grvDanhSach.RowCount)
            Assert.Equal("Sửa 501", f.grvDanhSach.GetDataRow(0)("Noi_dung"))
            Assert.Equal("Sửa 2", f.grvDanhSach.GetDataRow(499)("Noi_dung"))
        End Using
    End Sub

    <Fact>
    Public Sub TraLogGNH_ShowsOnlyTheAdmissionCallEventsOfTheStartFunction()
        TestDb.Reset("SYS_SuKienNguoiDung")
        ' This screen takes no constructor argument, so the function it filters on comes from the
        ' global gFunctionID set here.
        gFunctionID = 9
        ' Only the first row matches both function 9 and the exact text. The second has the
        ' function but other text, and the third has the text but function 10.
        Connect.Execute("INSERT INTO SYS_SuKienNguoiDung (UserName, Noi_dung, Chuc_nang, ID_phan_he) VALUES " &
                        "('admin', 'In giấy frmGoiNhapHoc_New', 9, 11), ('admin', 'frmGoiNhapHoc_New mở', 9, 11), ('admin', 'In giấy frmGoiNhapHoc_New', 10, 11)")
        Using f As New lorlaVia_TraLog_GNH
            f.Show()
            Assert.Equal(1, f.grvDanhSach.RowCount)
            Assert.Equal("In giấy frmGoiNhapHoc_New", f.grvDanhSach.GetDataRow(0)("Noi_dung"))
        End Using
    End Sub

    <Fact>
    Public Sub NhatKyIn_ListsPrintsAndExportsThemToExcel()
        ' The inserts below use literal ids of 1 for the student, class and user. These point at
        ' the rows just added only if Reset leaves each table empty and numbering from 1.
        TestDb.Reset("STU_XacNhan_InVB", "STU_DanhSach", "STU_HoSoSinhVien", "STU_Lop", "Plan_GiaoVien")
        Connect.Execute("INSERT INTO STU_Lop (Ten_lop) VALUES ('K60A')")
        Connect.Execute("INSERT INTO STU_HoSoSinhVien (Ma_sv, Ho_ten, Ngay_sinh) VALUES ('SV01', 'Nguyễn Văn An', '2004-03-02')")
        Connect.Execute("INSERT INTO STU_DanhSach (ID_sv, ID_lop) VALUES (1, 1)")
        Connect.Execute("INSERT INTO Plan_GiaoVien (UserID, FullName) VALUES (1, 'Trần Thị Bình')")
        ' The log row carries only ids. The grid's FullName must therefore be looked up in
        ' Plan_GiaoVien through UserID.
        Connect.Execute("INSERT INTO STU_XacNhan_InVB (ID_SV, UserID, Ma_Mau) VALUES (1, 1, 'BM17-CTSV')")
        Dim file As String = TempFile(".xls")
        Using f As New frmEDU_NhatKyIn_DanhSach
            f.Show()
            Assert.Equal(1, f.grvDanhSachChon.RowCount)
            Assert.Equal("Trần Thị Bình", f.grvDanhSachChon.GetDataRow(0)("FullName"))
            ' FileName answers the save dialog that the export opens, so the sheet is written to
            ' the temporary .xls path read back below.
            Dim user As New UserAtScreen With {.FileName = file}
            user.Run(Sub() f.cmdExport.PerformClick())
            ' Cell row 1, columns 0 and 1, must hold the code and name of the one logged student.
            Assert.Equal("SV01", Cell(file, 1, 0))
            Assert.Equal("Nguyễn Văn An", Cell(file, 1, 1))
        End Using
    End Sub

    <Fact>
    Public Sub NhatKyIn_ExportOfAnEmptyListSaysThereIsNoData()
        ' Only the print log table is reset, so the list opens empty and the export must end at
        ' the no-data message.
        TestDb.Reset("STU_XacNhan_InVB")
        Using f As New frmEDU_NhatKyIn_DanhSach
            f.Show()
            Dim user As New UserAtScreen
            user.Run(Sub() f.cmdExport.PerformClick())
            Assert.Equal({"Không có dữ liệu !"}, user.Messages)
        End Using
    End Sub
End Class
