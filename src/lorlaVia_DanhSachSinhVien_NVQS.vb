Imports ESS
Imports ESS.Bussines
Imports DevExpress.XtraReports.UI
Imports ESSReports
Imports System.Drawing.Printing

''' <summary>
''' Shows the students of the classes picked in trvLop and lets the user tick rows and write one
''' So_Dk_NVQS number and Ngay_Dk_NVQS date onto every ticked student. Selecting a tree node stores
''' the class list in ID_lops and rebinds grcDanhSachSV to a fresh DataView. The edit, print, export
''' and dialog handlers then read that field or the bound view, so a class must be selected first.
''' Saving sends one UPDATE per ticked row and copies the same values into the view so the grid
''' updates without a reload. Three print paths exist: a database query over ID_lops, the grid's own
''' rows, and a form for the focused student.
''' </summary>
Public Class lorlaVia_DanhSachSinhVien_NVQS
    ''' <summary>
    ''' Class list from the tree, kept so handlers other than trvLop_Select reuse the same
    ''' selection; cmdPrint_Click inserts it into an SQL IN (...) clause.
    ''' </summary>
    Dim ID_lops As String = ""
    ''' <summary>
    ''' Stays False until Load has filled the tree and set permissions, so
    ''' cmbHoc_ky_SelectedIndexChanged does nothing during form setup.
    ''' </summary>
    Dim loader As Boolean = False
    Private Sub lorlaVia_LamThemSvList_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The tree is filled before loader is set, so handlers guarded by loader cannot run
        ' against an empty tree.
        trvLop.HienThi_ESSTreeView()
        SetQuyenTruyCap(Nothing, cmdEdit, cmdDelete, Nothing)
        loader = True
    End Sub

    Private Sub lorlaVia_LamThemSvList_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        ' A 90 degree angle makes the gradient run top to bottom from gBgColor1 to gBgColor2
        ' across the whole form; the brush is disposed right after the fill so one is not leaked
        ' on every repaint.
        Dim BackBrush As System.Drawing.Brush = New Drawing2D.LinearGradientBrush(New Rectangle(0, 0, Me.Width, Me.Height), gBgColor1, gBgColor2, 90.0F)
        e.Graphics.FillRectangle(BackBrush, 0, 0, Me.Width, Me.Height)
        BackBrush.Dispose()
    End Sub

    Private Sub trvLop_Select() Handles trvLop.TreeNodeSelected_
        ' An empty list skips the reload, so the grid keeps whatever it showed before.
        If trvLop.ID_lop_list <> "" Then
            ID_lops = trvLop.ID_lop_list
            Dim busDsLop As New DanhSachSinhVien_Bussines(ID_lops, False)
            Dim DataView As DataView = busDsLop.Danh_sach_sinh_vien_Dang_hoc.DefaultView
            ' The view allows editing so the Chon tick boxes can be set, but blocks adding and
            ' deleting rows in the grid.
            DataView.AllowDelete = False
            DataView.AllowEdit = True
            DataView.AllowNew = False
            grcDanhSachSV.DataSource = DataView
            ' The label shows the number of rows in the newly bound view.
            labSo_sv.Text = grcDanhSachSV.DataSource.Count
        End If
    End Sub

    ''' <summary>
    ''' Loads CCCD data for every class in ID_lops; any error is rethrown to the caller's handler.
    ''' </summary>
    Private Function HienThi_ESSCccd() As DataView
        Try
            Dim busCccdSv As New CccdSv_Bussiness(ID_lops)
            Return busCccdSv.HienThi_ESSCccdSv.DefaultView
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Returns an empty view when the grid has no rows or nothing is selected; otherwise it loads
    ''' the CCCD rows of the focused student's Id_sv.
    ''' </summary>
    Private Function DanhSach_SV_Cccd() As DataView
        Try
            Dim dtView As New DataView
            Dim dtDanhsach As New DataView
            dtDanhsach = grcDanhSachSV.DataSource
            If dtDanhsach.Count <= 0 Then Return dtView
            Dim Id_sv As Integer = 0
            If grvDanhSachSV.GetSelectedRows().Length > 0 Then
                Id_sv = grvDanhSachSV.GetFocusedDataRow.Item("Id_sv")
                Dim busCccdSv As New CccdSv_Bussiness(ID_lops)
                dtView = busCccdSv.HienThi_ESSSinhVienCccd(Id_sv).DefaultView
            End If
            Return dtView
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Private Sub cmdAdd_Click(sender As Object, e As EventArgs)
        Try
            ' Opens the CCCD dialog for the current class list, then reloads the grid so changes
            ' made there appear.
            Dim frm As New lorlaVia_CCCD(ID_lops, "", False)
            frm.ShowDialog()
            trvLop_Select()
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub cmdEdit_Click(sender As Object, e As EventArgs) Handles cmdEdit.Click
        Dim bus As New DanhMuc_Bussines
        Try
            ' Both a number and a checked date are required; if either is missing, nothing is
            ' written.
            If txtSo_DK.Text.Trim() = "" Or Not dtmNgay_DK.Checked Then Thongbao("Hãy chọn ngày ĐK và số ĐK !", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter) : Exit Sub
            Dim Data As DataView = DirectCast(grvDanhSachSV.DataSource, DataView)
            ' Only rows with Chon ticked are changed, so ticking three rows gives three UPDATE
            ' statements.
            For Each dr As DataRowView In Data
                If dr.Item("Chon") Then
                    Dim tmp As String
                    ' Single quotes in the typed number are doubled so they stay inside the SQL
                    ' literal, e.g. 12'A becomes 12''A. The date uses an invariant
                    ' yyyy-MM-ddTHH:mm:ss format so the server reads it the same way under any
                    ' regional setting.
                    tmp = "UPDATE Stu_HoSoSinhVien SET So_Dk_NVQS = '" + txtSo_DK.Text.Trim.Replace("'", "''") + "', Ngay_Dk_NVQS = '" + dtmNgay_DK.Value.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "' WHERE Id_Sv = '" & dr.Item("ID_SV") & "'"
                    ' Each row is sent on its own. If a later row throws, the rows already sent
                    ' keep their new values and the remaining ticked rows are skipped.
                    bus.LoadDanhMuc(tmp)
                    ' Writes the same values into the bound row so the grid shows them at once
                    ' without another query.
                    dr.Item("So_Dk_NVQS") = txtSo_DK.Text.Trim
                    dr.Item("Ngay_Dk_NVQS") = dtmNgay_DK.Value
                End If
            Next
            grcDanhSachSV.DataSource = Data
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub cmdXoa_ESSClick(sender As Object, e As EventArgs) Handles cmdDelete.Click
        Try
            Dim frm As New lorlaVia_DanhSachSinhVien_NVQS_XoaQD
            frm.ShowDialog()
            ' Reloads the grid after the dialog closes so rows it changed are shown.
            trvLop_Select()
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub cmdPrintQD_Click(sender As Object, e As EventArgs)
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim busThongKe As New TongHopThongKe_Bussines
            Dim Id_he As Integer = 0
            Dim Nam_hoc As Integer = 0
            Dim Hoc_ky As Integer = 0
            Dim Khoa_hoc As Integer = 0
            Dim dtView As DataView
            Dim str As String = ""
            str = "THÔNG KÊ SỐ LƯỢNG SINH VIÊN "
            ' All four filter values are passed as 0.
            dtView = busThongKe.ThongKe_SoLuongSinhVien_TheoLop(Id_he, Nam_hoc, Hoc_ky, Khoa_hoc).DefaultView
            Dim Khoa As String = ""
            Dim MyRpt As New lorlaVia_ReportView(gobjNguoiDung, "rptSTU_ThongKeSoLuongSinhVien_Lop_KhoaHoc", dtView, str.ToUpper, Khoa.ToUpper, "", "", "", "", "")
            MyRpt.ShowDialog(False)
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrintDanhSach.Click
        Try
            ' Nothing prints unless the tree has a selection; ID_lops is refreshed from the tree
            ' first.
            If trvLop.ID_lop_list <> "" Then
                Dim sSQL As String
                ID_lops = trvLop.ID_lop_list
                ' Selects only students of the listed classes whose So_Dk_NVQS is neither NULL nor
                ' empty. Nam_thu is the current year minus the first four characters of Nien_khoa
                ' read as an int, so a Nien_khoa starting three years back gives 3. Rows are
                ' sorted by the first character of dbo.getName(Ho_ten), then the whole getName
                ' value, then the full name.
                sSQL = "SELECT Ho_ten,Ma_sv, Xa_phuong_tt,year(GetDate())-convert(int,Left(Nien_khoa,4)) as Nam_thu, ds.ID_sv,l.ID_dt, l.ID_lop, hs.ID_gioi_tinh, ds.Mat_khau, ds.Active, ds.Da_tot_nghiep,Ngoai_ngan_sach,ID_tinh_ns, ID_tinh_tt,Ten_to,
                      l.Ten_lop, hs.Ma_sv, hs.Ho_ten, hs.Ngay_sinh,hs.So_vao_truong_SDH ,gt.Gioi_tinh, hs.ID_doi_tuong_TC,ID_doi_tuong_TS,
                      t.Ten_tinh AS Noi_sinh,Nien_khoa,tong_diem,sbd,dia_chi_tt,Ten_he,Chuyen_nganh,Ten_nganh,Khoa_hoc,Ten_khoa,h.Quy_che, l.ID_he,n.Ten_nganh as Nganh_tuyen_sinh,hs.Xep_loai_tot_nghiep,ds.Check_trang_thai_dang_ky_hoc,
		CMND,Ngay_nhap_hoc,Ngay_cap,Noi_cap,Que_quan,'' AS So_the_thu_vien,Ngoai_ngu,l.ID_chuyen_nganh,ds.Trang_thai,Ten_bac_hoc, h.Loai_dao_tao,  
tth.Trang_thai AS Trang_thai_hoc, ID_doi_tuong_mien_giam, dt.Ten_dt as Doi_tuong_mien_giam,hs.Noi_tru, isnull(ds.ID_chuyen_nganh_hep,0) ID_chuyen_nganh_hep , isnull(Chuyen_nganh_hep,'') Chuyen_nganh_hep,No_hoc_phi, Image_Url, convert(bit,isnull(tn.Lock,0)) as Lock_TN
							, l.ThongTu_QuyChe,tt.Ten_tinh Ten_tinh_tt, ImageAnhThe,So_hop_dong,hs.ID_quoc_tich,qt.Quoc_tich, l.ThoiGianDaoTao,
							hs.He_dao_tao_dai_hoc, hs.Chuyen_nganh_dai_hoc, 
							ds.ID_dt_sv, hs.So_Dk_NVQS, hs.Ngay_Dk_NVQS, hs.DienThoai_CaNhan, hs.Email, YEAR(Ngay_nhap_hoc) AS Nam_nhap_hoc
FROM         STU_DanhSach ds INNER JOIN
                      STU_Lop l ON ds.ID_lop = l.ID_lop INNER JOIN
                      STU_HoSoSinhVien hs ON ds.ID_sv = hs.ID_sv LEFT JOIN
                      ESS_Category.dbo.dmGioiTinh gt ON hs.ID_gioi_tinh = gt.ID_gioi_tinh LEFT JOIN
                      ESS_Category.dbo.dmTinh t ON hs.ID_tinh_ns = t.ID_tinh LEFT JOIN 
		      dmHe h ON h.ID_he=l.ID_he LEFT JOIN 
		      dmChuyenNganh cn ON cn.ID_chuyen_nganh=l.ID_chuyen_nganh LEFT JOIN 
		      dmNganh n ON n.ID_nganh=cn.ID_nganh LEFT JOIN 
		      dmKhoa k ON k.ID_khoa=l.ID_khoa LEFT JOIN 
		      dmDoiTuongMienGiam dt ON dt.ID_dt = hs.ID_doi_tuong_TS LEFT JOIN 
			  dmChuyenNganhHep cnh ON ds.ID_chuyen_nganh_hep=cnh.ID_chuyen_nganh_hep LEFT JOIN 
			  MARK_DanhSachTotNghiep tn ON l.ID_dt=tn.ID_dt and ds.ID_sv=tn.ID_sv
			  LEFT JOIN Mark_DanhSachLuanVan lv ON ds.ID_sv=lv.ID_SV  LEFT JOIN
			  ESS_Category.dbo.dmTinh tt ON hs.ID_tinh_tt = tt.ID_tinh  LEFT JOIN
			  ESS_Category.dbo.dmQuocTich qt ON hs.ID_quoc_tich = qt.ID LEFT JOIN
			  dmTrangThaiHoc tth ON tth.ID_tt = ds.Trang_thai
WHERE ds.ID_lop IN (" & ID_lops & ") AND hs.So_Dk_NVQS IS NOT NULL AND hs.So_Dk_NVQS <> '' ORDER BY LEFT(DBO.getName(hs.Ho_ten),1), DBO.getName(hs.Ho_ten),  hs.Ho_ten"

                Dim dtView As New DataTable
                dtView = (New ESSUtility.clsDanh_muc).CatalogueLoadSQL(sSQL)
                ' The wait cursor is set only after the query, so it covers building and showing
                ' the report.
                Me.Cursor = Cursors.WaitCursor
                Dim MyRpt As New lorlaVia_ReportView(gobjNguoiDung, "rptDanhSachSinhVien_NVQS", dtView.DefaultView, "", "", "", "", "", "", "")
                MyRpt.ShowDialog(False)
                Me.Cursor = Cursors.Default
            End If
        Catch ex As Exception
            ' Restores the cursor that a failure during the report step would otherwise leave on
            ' wait.
            Me.Cursor = Cursors.Default
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub cmdExport_Click(sender As Object, e As EventArgs) Handles cmdExport.Click
        Try
            ' A grid with no data source gets a message instead of an empty export.
            If grvDanhSachSV.DataSource Is Nothing Then Thongbao("Không có dữ liệu !", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter) : Exit Sub
            Dim rpt As New ESSUtility.ExportCommon
            rpt.ExportFromDevGridViewToExcel(grvDanhSachSV, Nothing, 1, 1, "Arial", 10)
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub


    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmbHoc_ky_SelectedIndexChanged(sender As Object, e As EventArgs)
        Try
            ' Skips the work while the form is still loading.
            If loader = False Then Exit Sub
            Dim dtView As DataView = HienThi_ESSCccd()

        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub grvDanhSach_SelectionChanged(sender As Object, e As DevExpress.Data.SelectionChangedEventArgs)
        ' An empty CCCD result clears the grid instead of binding an empty view.
        Dim dtView As DataView = DanhSach_SV_Cccd()
        If dtView.Count > 0 Then
            grcDanhSachSV.DataSource = DanhSach_SV_Cccd()
        Else
            grcDanhSachSV.DataSource = Nothing
        End If
    End Sub

    Private Sub cmdPrint1_Click(sender As Object, e As EventArgs) Handles cmdPrint1.Click
        Try
            Dim dtView As New DataView
            dtView = grvDanhSachSV.DataSource
            ' An empty grid prints nothing and leaves the cursor unchanged.
            If dtView.Count = 0 Then Exit Sub
            Me.Cursor = Cursors.WaitCursor
            Dim rptName As String = ""
            Dim str As String = ""
            Dim ID_lop As String = ""
            Dim ID_he As String = ""
            Dim Nien_khoa As String = ""
            Dim Ten_loai_tot_nghiep As String = ""
            Dim Gioi_tinh As String = ""
            str = "DANH SÁCH CCCD"

            ' Init runs before the columns are added; each column is then added under a field key
            ' with a caption, width and alignment.
            ReportModel.Init()

            ' The STT column is bound to no field.
            ReportModel.HeaderTable.Add("STT", New CellReport("STT", 30, "", "", DevExpress.XtraPrinting.TextAlignment.MiddleCenter, ""))
            ReportModel.HeaderTable.Add("Ma_sv", New CellReport("Mã SV", 60, "Ma_sv", "", DevExpress.XtraPrinting.TextAlignment.MiddleCenter, ""))
            ReportModel.HeaderTable.Add("Ho_ten", New CellReport("Họ và tên", 130, "Ho_ten", "", DevExpress.XtraPrinting.TextAlignment.MiddleLeft, ""))
            ' Birth dates are printed in day/month/year order.
            ReportModel.HeaderTable.Add("Ngay_sinh", New CellReport("Ngày sinh", 60, "Ngay_sinh", "{0:dd/MM/yyyy}", DevExpress.XtraPrinting.TextAlignment.MiddleCenter, ""))

            ReportModel.HeaderTable.Add("Ten_lop", New CellReport("Lớp", 70, "Ten_lop", "", DevExpress.XtraPrinting.TextAlignment.MiddleCenter, ""))

            ' The report is built from the grid's current view, so rows filtered out of that view
            ' are not printed.
            Dim MyRpt As New ESSReports.Garvilin_Report_WELLERIO(dtView, Printing.PaperKind.A4, False, New Margins(45, 30, 30, 30), 20, str, rptName, ID_he, ID_lop, Nien_khoa, Ten_loai_tot_nghiep, Gioi_tinh, "", "", "", True, 9, 9, "")
            ReportModel.PrintXtraReport(MyRpt, False, 1)
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub grvDanhSachSV_DoubleClick(sender As Object, e As EventArgs) Handles grvDanhSachSV.DoubleClick
        ' Double-clicking a row runs the same save as the edit button, including its check for a
        ' number and date.
        cmdEdit_Click(Nothing, Nothing)
    End Sub

    Private Sub chkChonTatCa_CheckedChanged(sender As Object, e As EventArgs) Handles chkChonTatCa.CheckedChanged
        Try
            ' Sets Chon on every row in the view to match the box, so the next save covers either
            ' every row or none.
            Dim dtView As DataView = grvDanhSachSV.DataSource
            For i As Integer = 0 To dtView.Count - 1
                If chkChonTatCa.Checked = True Then
                    dtView.Item(i).Item("Chon") = True
                Else
                    dtView.Item(i).Item("Chon") = False
                End If
            Next
            grcDanhSachSV.DataSource = dtView
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub cmdPrint_Phieu_Click(sender As Object, e As EventArgs) Handles cmdPrint_Phieu.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            ' A separate one-row table is built for the form; only Ngay_sinh is typed as Date, and
            ' the other columns keep the default String type.
            Dim dt As New DataTable
            dt.Columns.Add("Ho_ten")
            dt.Columns.Add("Ma_sv")
            dt.Columns.Add("Ngay_sinh", GetType(Date))
            dt.Columns.Add("Ten_he")
            dt.Columns.Add("Khoa_hoc")
            dt.Columns.Add("Ten_lop")
            dt.Columns.Add("Ten_khoa")
            dt.Columns.Add("CMND")
            dt.Columns.Add("dia_chi_tt")
            dt.Columns.Add("Trang_thai_hoc")

            ' GetFocusedDataRow gives Nothing when no row is focused, and then nothing is printed.
            Dim dr As DataRow = grvDanhSachSV.GetFocusedDataRow
            If Not IsNothing(dr) Then
                ' DBNull is checked first because converting DBNull to String in the next check
                ' would throw instead of showing the message.
                If IsDBNull(dr("So_Dk_NVQS")) Then
                    Me.Cursor = Cursors.Default
                    Thongbao("Sinh viên chưa đăng ký NVQS", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
                    Exit Sub
                End If

                If String.IsNullOrEmpty(dr("So_Dk_NVQS")) Then
                    Me.Cursor = Cursors.Default
                    Thongbao("Sinh viên chưa đăng ký NVQS", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
                    Exit Sub
                End If

                ' Each value is copied by column name, so the grid's table must contain all ten
                ' columns; a missing one throws and is reported by the catch block.
                Dim row As DataRow = dt.NewRow
                row("Ho_ten") = dr("Ho_ten")
                row("Ma_sv") = dr("Ma_sv")
                row("Ngay_sinh") = dr("Ngay_sinh")

                row("Ten_he") = dr("Ten_he")
                row("Khoa_hoc") = dr("Khoa_hoc")
                row("Ten_lop") = dr("Ten_lop")
                row("Ten_khoa") = dr("Ten_khoa")
                row("CMND") = dr("CMND")
                row("dia_chi_tt") = dr("dia_chi_tt")
                row("Trang_thai_hoc") = dr("Trang_thai_hoc")

                dt.Rows.Add(row)

                Dim Rpt As New lorlaVia_ReportView(gobjNguoiDung, "rptSTU_GiayXacNhan_NVQS", dt.DefaultView, "", "", "", "", "", "", "")
                Rpt.ShowDialog(False)
            End If

            Me.Cursor = Cursors.Default


        Catch ex As Exception
            ' Resets the cursor because the wait cursor set at the start would otherwise remain
            ' after an error.
            Me.Cursor = Cursors.Default
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub
End Class
