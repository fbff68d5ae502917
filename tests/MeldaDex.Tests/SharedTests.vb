Imports MeldaDex

''' <summary>
''' The pieces the screens share: the user's class tree, the student search, the report viewer,
''' the list report, the Excel export and numbers in words.
''' </summary>
Public Class SharedTests

    ''' <summary>Two programmes, cohorts and majors; K60B has left school.</summary>
    Private Shared Sub Classes()
        TestDb.Reset("STU_DanhSach", "STU_HoSoSinhVien", "STU_Lop", "STU_He", "STU_Khoa", "STU_ChuyenNganh", "SYS_NguoiDung_Lop")
        Connect.Execute("INSERT INTO STU_He (Ten_he) VALUES ('Chính quy'), ('Liên thông')")
        Connect.Execute("INSERT INTO STU_Khoa (Ten_khoa) VALUES ('Kinh tế')")
        Connect.Execute("INSERT INTO STU_ChuyenNganh (Chuyen_nganh) VALUES ('Kế toán'), ('Tài chính')")
        Connect.Execute("INSERT INTO STU_Lop (Ten_lop, ID_he, ID_khoa, ID_chuyen_nganh, Khoa_hoc, Nien_khoa, ID_dt, Ra_truong) VALUES " &
                        "('K60A', 1, 1, 1, 60, '2019-2023', 5, 0), ('K60B', 1, 1, 1, 60, '2019-2023', 5, 1), " &
                        "('K60C', 1, 1, 2, 60, '2019-2023', 6, 0), ('K61A', 1, 1, 1, 61, '2020-2024', 7, 0), ('LT1', 2, 1, 1, 61, '2020-2022', 8, 0)")
    End Sub

    Private Shared Function Tree() As TreeViewLop
        Dim f As New Form
        Dim t As New TreeViewLop
        f.Controls.Add(t)
        f.Show()
        Return t
    End Function

    <Fact>
    Public Sub TreeViewLop_ShowsTheUsersClassesStudyingByProgrammeCohortAndMajor()
        Classes()
        Program.LoadUser("admin")
        Dim t = Tree()
        Dim selected As Integer = 0
        AddHandler t.TreeNodeSelected_, Sub() selected += 1
        t.HienThi_ESSTreeView()
        Dim nodes = t.trvLop.Nodes
        Assert.Equal({"Hệ: Chính quy", "Hệ: Liên thông"}, nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        Assert.Equal({"Khoá: 60", "Khoá: 61"}, nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        Assert.Equal({"C.Ngành: Kế toán", "C.Ngành: Tài chính"}, nodes(0).Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        Assert.Equal({"K60A"}, nodes(0).Nodes(0).Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))

        t.trvLop.SelectedNode = nodes(0).Nodes(0)
        Assert.Equal({1, 3}, t.ID_lop_list.Split(","c).Select(Function(s) CInt(s)))
        t.trvLop.SelectedNode = nodes(0).Nodes(0).Nodes(1).Nodes(0)
        Assert.Equal("3", t.ID_lop_list)
        Assert.Equal("K60C", t.Ten_lop)
        Assert.Equal("Kinh tế", t.Ten_khoa)
        Assert.Equal("2019-2023", t.Nien_khoa)
        Assert.Equal("Hệ: Chính quy, Khoá: 60, C.Ngành: Tài chính, Lớp: K60C", t.Tieu_de)
        Assert.Equal(2, selected)
        t.FindForm().Dispose()
    End Sub

    <Fact>
    Public Sub TreeViewLop_ShowsOnlyTheClassesGivenToAUserWithoutAllClasses()
        Classes()
        Connect.Execute("INSERT INTO SYS_NguoiDung (UserName, FullName) VALUES ('gv1', 'Giáo viên')")
        Connect.Execute("INSERT INTO SYS_NguoiDung_Lop (UserID, ID_lop) SELECT UserID, 4 FROM SYS_NguoiDung WHERE UserName = 'gv1'")
        Try
            Program.LoadUser("gv1")
            Dim t = Tree()
            t.HienThi_ESSTreeView()
            Assert.Equal(1, t.trvLop.Nodes.Count)
            Assert.Equal("K61A", t.trvLop.Nodes(0).Nodes(0).Nodes(0).Nodes(0).Text)
            t.FindForm().Dispose()
        Finally
            Connect.Execute("DELETE FROM SYS_NguoiDung_Lop; DELETE FROM SYS_NguoiDung WHERE UserName = 'gv1'")
            Program.LoadUser("admin")
        End Try
    End Sub

    <Fact>
    Public Sub TimKiemSinhVien_FindsStudentsByNameAndGivesTheTickedOnes()
        Classes()
        Connect.Execute("INSERT INTO STU_HoSoSinhVien (Ma_sv, Ho_ten) VALUES ('SV01', 'Nguyễn Văn An'), ('SV02', 'Trần Thị Bình'), ('SV03', 'Lê Văn Cường')")
        Connect.Execute("INSERT INTO STU_DanhSach (ID_sv, ID_lop, Trang_thai) VALUES (1, 1, 0), (2, 1, 0), (3, 3, 1)")
        Program.LoadUser("admin")
        Using f As New lorlaVia_TimKiemSinhVien
            f.Show()
            Assert.Equal(2, f.grdDanhSach.Rows.Count)
            f.txtTim.Text = "bình"
            f.cmdTim.PerformClick()
            Assert.Equal("SV02", f.grdDanhSach.Rows(0).Cells("Ma_sv").Value)
            f.grdDanhSach.Rows(0).Cells("Chon").Value = True
            f.cmdChon.PerformClick()
            Assert.Equal("2", f.pID_svs)
            Assert.Equal(1, f.Tag)
        End Using
    End Sub

    <Fact>
    Public Sub ReportView_PreviewsTheNamedReportOverTheRowsAndTellsAnUnknownName()
        TestDb.Reset()
        Dim dt As New DataTable
        dt.Columns.Add("Ma_sv")
        dt.Rows.Add("SV01")
        Dim user As New UserAtScreen
        user.Run(Sub() Call New lorlaVia_BaoCao("rptTest_DanhSach", dt.DefaultView, "Danh sách thiếu giấy tờ", "").ShowDialog(False))
        user.Run(Sub() Call New lorlaVia_XemBaoCao().ShowDialog("rptKhongCo", dt, "", "", "", ""))
        Assert.Equal({"Danh sách thiếu giấy tờ" & vbCrLf & "SV01"}, user.Reports)
        Assert.Equal({"Không có mẫu báo cáo 'rptKhongCo'."}, user.Messages)
    End Sub

    <Fact>
    Public Sub ListReport_PrintsTheHeaderTableColumnsAndNumbersTheRows()
        TestDb.Reset()
        Dim dt As New DataTable
        dt.Columns.Add("Ma_sv")
        dt.Columns.Add("Ngay_sinh", GetType(Date))
        dt.Rows.Add("SV01", #3/2/2004#)
        dt.Rows.Add("SV02", #12/25/2003#)
        ESSReports.ReportModel.Init()
        ESSReports.ReportModel.HeaderTable.Add("STT", New ESSReports.CellReport("STT", 30, "", "", DevExpress.XtraPrinting.TextAlignment.MiddleCenter, ""))
        ESSReports.ReportModel.HeaderTable.Add("Ma_sv", New ESSReports.CellReport("Mã SV", 60, "Ma_sv", "", DevExpress.XtraPrinting.TextAlignment.MiddleCenter, ""))
        ESSReports.ReportModel.HeaderTable.Add("Ngay_sinh", New ESSReports.CellReport("Ngày sinh", 60, "Ngay_sinh", "{0:dd/MM/yyyy}", DevExpress.XtraPrinting.TextAlignment.MiddleCenter, ""))
        Dim rpt As New ESSReports.Garvilin_Report_WELLERIO(dt.DefaultView, Drawing.Printing.PaperKind.A4, False, New Drawing.Printing.Margins(45, 30, 30, 30), 20,
                                                           "DANH SÁCH", "Lớp: K60A", "", "", "", "", "", "", "", "", False, 9, 9, "")
        Assert.Equal({"DANH SÁCH", "Lớp: K60A", "STT | Mã SV | Ngày sinh", "1 | SV01 | 02/03/2004", "2 | SV02 | 25/12/2003"},
                     rpt.RenderedText().Split({vbCrLf}, StringSplitOptions.None))
    End Sub

    <Fact>
    Public Sub ExportToExcel_WritesTheTableWithItsColumnNames()
        Dim dt As New DataTable
        dt.Columns.Add("Ma_sv")
        dt.Columns.Add("Ghi_chu")
        dt.Rows.Add("SV01", "Không có mã")
        Dim file As String = TempFile(".xlsx")
        Dim user As New UserAtScreen
        user.Run(Sub() ExportToExcel(dt, False, file))
        Assert.Equal({"Ma_sv", "Ghi_chu"}, {Cell(file, 0, 0), Cell(file, 0, 1)})
        Assert.Equal("Không có mã", Cell(file, 1, 1))
    End Sub

    <Fact>
    Public Sub ChuyenChu_ReadsNumbersInVietnamese()
        Assert.Equal("Không", ChuyenChu(0))
        Assert.Equal("Mười lăm", ChuyenChu(15))
        Assert.Equal("Hai mươi mốt", ChuyenChu(21))
        Assert.Equal("Một trăm linh năm", ChuyenChu(105))
        Assert.Equal("Một nghìn không trăm mười", ChuyenChu("1010"))
        Assert.Equal("Một triệu năm trăm nghìn", ChuyenChu("1500000"))
        Assert.Equal("Hai tỷ không trăm linh năm triệu", ChuyenChu("2005000000"))
    End Sub
End Class

''' <summary>A report that the viewer finds by its name.</summary>
Public Class rptTest_DanhSach
    Inherits DevExpress.XtraReports.UI.XtraReport

    Public Sub New(ByVal rows As DataView, ByVal title As String)
        DataSource = rows
        Dim header As New DevExpress.XtraReports.UI.ReportHeaderBand
        header.Controls.Add(New DevExpress.XtraReports.UI.XRLabel With {.Text = title})
        Dim detail As New DevExpress.XtraReports.UI.DetailBand
        detail.Controls.Add(New DevExpress.XtraReports.UI.XRLabel With {.Text = "[Ma_sv]"})
        Bands.Add(header)
        Bands.Add(detail)
    End Sub
End Class
