' Shows, filters and prints the fees paid at admission for a chosen semester, school year and fee
' type. On load the form fills its combo boxes, defaults the collector box to the signed-in user
' and builds the grid columns. The Load button fetches rows from BienLaiThu_Bussines and binds
' their DefaultView to the grid. Fillter_BienLai then narrows that view by collector and date
' range and totals So_tien into a label. The print buttons either print the grid's filtered view
' or build a pivot table with one "T"-prefixed column per fee type for a summary report. The
' Loader flag keeps filtering and loading idle until the combos have filled.
Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports ESS.Bussines
Imports ESSReports
Imports DevExpress.XtraReports

Public Class lorlaVia_TongHopCacKhoanNop_NhapHoc

    ''' <summary>
    ''' Set to True only at the end of a successful Load_Combo. Fillter_BienLai,
    ''' Fillter_BienLai_TatCaKhoanThu and Load_BienLai all return at once while it is False, so if
    ''' the combos fail to load, the Load button does nothing.
    ''' </summary>
    Private Loader As Boolean = False
    ''' <summary>
    ''' Replaced with a new instance on every Load_BienLai call.
    ''' </summary>
    Dim clsBL As BienLaiThu_Bussines
    ''' <summary>
    ''' Combos load first, which also sets Loader and the default collector name; the grid columns
    ''' are built afterwards.
    ''' </summary>
    Private Sub lorlaVia_TongHopCacKhoanNop_NhapHoc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Load_Combo()
        FormatDataGrid_CanBo(grvTong_hop)
    End Sub

    ''' <summary>
    ''' Columns are bound through DataPropertyName to the column names returned by
    ''' TongHop_TungKhoanThu_NhapHoc. They appear in the order of the Add calls below, not the order
    ''' in which they are declared.
    ''' </summary>
    Private Sub FormatDataGrid_CanBo(ByVal grdView As DataGridView)
        SetUpDataGridView(grvTong_hop)

        Dim colMa_sv As New DataGridViewTextBoxColumn
        With colMa_sv
            .HeaderText = "Mã SV"
            .DataPropertyName = "Ma_sv"
            .Visible = True
            .ReadOnly = True
            .Width = 60
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomLeft
        End With

        Dim colHo_ten As New DataGridViewTextBoxColumn
        With colHo_ten
            .HeaderText = "Họ tên"
            .DataPropertyName = "Ho_ten"
            .Visible = True
            .ReadOnly = True
            .Width = 150
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        End With

        Dim colNgay_sinh As New DataGridViewTextBoxColumn
        With colNgay_sinh
            .HeaderText = "Ngày sinh"
            .DataPropertyName = "Ngay_sinh"
            .Visible = True
            .ReadOnly = True
            .Width = 100
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .DefaultCellStyle.Format = "dd/MM/yyyy"
        End With

        Dim colNganh_hoc As New DataGridViewTextBoxColumn
        With colNganh_hoc
            .HeaderText = "Ngành học"
            .DataPropertyName = "Ten_nganh"
            .Visible = True
            .ReadOnly = True
            .Width = 100
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        End With

        Dim colNoi_dung As New DataGridViewTextBoxColumn
        With colNoi_dung
            .HeaderText = "Nội dung"
            .DataPropertyName = "Ten_thu_chi"
            .Visible = True
            .ReadOnly = True
            .Width = 200
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        End With

        Dim colSo_phieu As New DataGridViewTextBoxColumn
        With colSo_phieu
            .HeaderText = "Số phiếu"
            .DataPropertyName = "So_phieu"
            .Visible = True
            .ReadOnly = True
            .Width = 100
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        End With

        Dim colSo_tien As New DataGridViewTextBoxColumn
        With colSo_tien
            .HeaderText = "Số tiền"
            .DataPropertyName = "So_tien"
            .Visible = True
            .ReadOnly = True
            .Width = 100
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            ' With a custom "#" pattern a zero amount renders as an empty cell, and 1500000
            ' renders as 1,500,000 using the current culture's group separator.
            .DefaultCellStyle.Format = "###,###"
        End With

        Dim colNgay_thu As New DataGridViewTextBoxColumn
        With colNgay_thu
            .HeaderText = "Ngày thu"
            .DataPropertyName = "Ngay_thu"
            .Visible = True
            .ReadOnly = True
            .Width = 150
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .DefaultCellStyle.Format = "dd/MM/yyyy"
        End With

        Dim colNguoi_thu As New DataGridViewTextBoxColumn
        With colNguoi_thu
            .HeaderText = "Người thu"
            .DataPropertyName = "Nguoi_thu"
            .Visible = True
            .ReadOnly = True
            .Width = 100
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        End With

        ' Clearing first means that running this again replaces the columns instead of duplicating
        ' them.
        grdView.Columns.Clear()
        With grdView.Columns
            .Add(colMa_sv)
            .Add(colHo_ten)
            .Add(colNgay_sinh)
            .Add(colNoi_dung)
            .Add(colNganh_hoc)
            .Add(colSo_phieu)
            .Add(colSo_tien)
            .Add(colNgay_thu)
            .Add(colNguoi_thu)
        End With

    End Sub

    Public Sub Load_Combo()

        ' Pre-filling the collector name means the first filter shows only receipts taken by the
        ' current user until the box is cleared.
        txtNguoi_tiep_nhan.Text = gobjNguoiDung.UserName

        Try

            Dim objDanhMuc As New DanhMuc_Bussines
            Dim dtThuChi As New DataTable
            Add_Hocky(cboHoc_ky)
            Add_Namhoc(cboNam_hoc)
            ' Reads fee types from ACC_LoaiThuChi, with ID_thu_chi as the value and Ten_thu_chi as
            ' the display text, for the fee-type combo.
            dtThuChi = objDanhMuc.DanhMuc_Load("ACC_LoaiThuChi", "ID_thu_chi", "Ten_thu_chi")
            FillCombo(cmbID_thu_chi, dtThuChi)
            Me.Loader = True
        Catch ex As Exception
            ' On failure Loader stays False, so later loads and filters are skipped.
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", System.Drawing.ContentAlignment.MiddleCenter)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Only checks that a fee type is selected. It returns False after showing a message and
    ''' focusing the first invalid control.
    ''' </summary>
    Private Function CheckInputData() As Boolean

        Dim objControl As System.Windows.Forms.Control = Nothing

        ' Drops the previous error provider state so icons from an earlier check do not linger.
        If Not Me.ErrorProvider1 Is Nothing Then
            Me.ErrorProvider1.Dispose()
        End If

        'Thong tin ve sinh vien

        If cmbID_thu_chi.SelectedValue Is Nothing Then
            SetErrPro(Me.cmbID_thu_chi, Me.ErrorProvider1, "Bạn phải chọn loại thu chi !", ErrorIconAlignment.MiddleLeft)
            ' Keeps only the first invalid control, so focus goes to the topmost problem when more
            ' checks are added.
            If objControl Is Nothing Then
                objControl = Me.cmbID_thu_chi

            End If

        End If

        'Thông báo lỗi
        If Not objControl Is Nothing Then
            Beep()
            Thongbao("Hãy nhập lại các thông tin trong hộp có dấu đỏ bên cạnh", MsgBoxStyle.Critical, "Thông báo", System.Drawing.ContentAlignment.MiddleCenter)
            CheckInputData = False
            objControl.Focus()
        Else
            CheckInputData = True
        End If

    End Function

    Private Sub lorlaVia_TongHopCacKhoanNop_NhapHoc_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' The Delete key is handed to HandleCombo_Delkey together with the whole form.
        If e.KeyCode = Keys.Delete Then
            HandleCombo_Delkey(Me)
        End If
    End Sub

    ''' <summary>
    ''' Builds a DataView RowFilter on the grid's current source, which Load_BienLai requires to be
    ''' a DataView. A collector name has its quotes doubled (O'Ha becomes O''Ha) so it stays one
    ''' string literal. The end date is pushed one day forward and compared with "&lt;", so receipts
    ''' at any time on the end day are included. Dates are written with ToShortDateString, so they
    ''' follow the current culture. The trailing " AND 1=1" does not change the result.
    ''' </summary>
    Private Sub Fillter_BienLai()
        Dim expression As String = " AND 1=1"

        If Not Me.Loader Then Exit Sub

        Dim myDV As DataView = grvTong_hop.DataSource

        Dim strRowfilter As String = "1=1"

        If Not txtNguoi_tiep_nhan.Text = "" Then strRowfilter = strRowfilter & " AND Nguoi_thu='" & Replace(txtNguoi_tiep_nhan.Text, "'", "''") & "'"

        If dtpTu_ngay.Checked Then
            strRowfilter = strRowfilter & " AND Ngay_thu>='" & dtpTu_ngay.Value.ToShortDateString() & "'"
        End If
        If dtpDen_ngay.Checked Then
            strRowfilter = strRowfilter & " AND Ngay_thu<'" & dtpDen_ngay.Value.AddDays(1).ToShortDateString() & "'"
        End If
        strRowfilter = strRowfilter & expression
        myDV.RowFilter = strRowfilter

        ' Sums So_tien over only the rows that pass the filter; each visible row needs a numeric
        ' So_tien for the addition to succeed.
        Dim intCount As Integer = myDV.Count - 1
        Dim dSoTien As Double
        For i As Integer = 0 To intCount
            dSoTien += myDV(i).Item("So_tien")

        Next
        lbTong_tien.Text = "Tổng số tiền: " & Format(dSoTien, "###,###") & " VNĐ"
    End Sub

    ''' <summary>
    ''' Applies the same collector and date filter and the same total as Fillter_BienLai.
    ''' </summary>
    Private Sub Fillter_BienLai_TatCaKhoanThu()
        Dim expression As String = " AND 1=1"

        If Not Me.Loader Then Exit Sub

        Dim myDV As DataView = grvTong_hop.DataSource

        Dim strRowfilter As String = "1=1"

        If Not txtNguoi_tiep_nhan.Text = "" Then strRowfilter = strRowfilter & " AND Nguoi_thu='" & Replace(txtNguoi_tiep_nhan.Text, "'", "''") & "'"

        If dtpTu_ngay.Checked Then
            strRowfilter = strRowfilter & " AND Ngay_thu>='" & dtpTu_ngay.Value.ToShortDateString() & "'"
        End If
        If dtpDen_ngay.Checked Then
            strRowfilter = strRowfilter & " AND Ngay_thu<'" & dtpDen_ngay.Value.AddDays(1).ToShortDateString() & "'"
        End If
        strRowfilter = strRowfilter & expression
        myDV.RowFilter = strRowfilter

        Dim intCount As Integer = myDV.Count - 1
        Dim dSoTien As Double
        For i As Integer = 0 To intCount
            dSoTien += myDV(i).Item("So_tien")

        Next
        lbTong_tien.Text = "Tổng số tiền: " & Format(dSoTien, "###,###") & " VNĐ"

    End Sub

    ''' <summary>
    ''' A missing SelectedValue converts to 0 for the Integer semester and fee-type arguments. The
    ''' school year is taken from the combo text rather than its value.
    ''' </summary>
    Private Sub Load_BienLai()
        If Me.Loader = False Then Exit Sub
        Dim nHoc_ky As Integer = cboHoc_ky.SelectedValue
        Dim sNam_hoc As String = cboNam_hoc.Text
        Dim nID_thu_chi As Integer = cmbID_thu_chi.SelectedValue
        clsBL = New BienLaiThu_Bussines
        ' Binding the DefaultView is what lets Fillter_BienLai and the print handler read the grid
        ' source as a DataView.
        grvTong_hop.DataSource = clsBL.TongHop_TungKhoanThu_NhapHoc(nHoc_ky, sNam_hoc, nID_thu_chi).DefaultView
        Fillter_BienLai()
    End Sub

    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        Try
            Load_BienLai()

        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", System.Drawing.ContentAlignment.MiddleCenter)
            Exit Sub
        End Try


    End Sub

    ''' <summary>
    ''' Prints exactly what the grid shows, including the current filter. The date-range subtitle
    ''' appears only when both dates are checked.
    ''' </summary>
    Private Sub BarButtonItem4_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Try
            If grvTong_hop.DataSource Is Nothing Then Exit Sub
            Dim dv As DataView = grvTong_hop.DataSource
            Dim sTieuDe As String = "DANH SÁCH SINH VIÊN NỘP TIỀN " & cmbID_thu_chi.Text.ToUpper() & " HỌC KỲ " & cboHoc_ky.Text & " NĂM HOC " & cboNam_hoc.Text
            Dim sTuNgayDenNgay As String
            If dtpDen_ngay.Checked And dtpTu_ngay.Checked Then
                sTuNgayDenNgay = "(TỪ NGÀY " & dtpTu_ngay.Text & " ĐẾN NGÀY " & dtpDen_ngay.Text & " )"
            Else
                sTuNgayDenNgay = ""
            End If


            Dim RPT_Print As ESSReports.rtpChiTiet_KhoanNop_NhapTruong = New ESSReports.rtpChiTiet_KhoanNop_NhapTruong(dv, sTieuDe, sTuNgayDenNgay)
            ReportModel.PrintXtraReport(RPT_Print, False, 1)


        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", System.Drawing.ContentAlignment.MiddleCenter)
        End Try

    End Sub

    ''' <summary>
    ''' Builds the admission summary report. One row per receipt from Master_Table gains one column
    ''' per fee type, holding the amount paid on that receipt for that type. Tong_tien_thu holds the
    ''' receipt's total. The table is then filtered by collector, dates and cancelled status.
    ''' </summary>
    Private Sub BarButtonItem5_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        Dim ProgressBar As ESSUtility.lorlaVia_ProgressBar = Nothing
        Try
            Dim Master_Table As DataTable
            Dim Slave_Table As DataTable
            Dim Binding_Table As DataTable
            Dim TieuDe As String = ""
            Dim Info As String = ""

            Dim nHoc_ky As Integer = cboHoc_ky.SelectedValue
            Dim sNam_hoc As String = cboNam_hoc.Text
            Cursor = Cursors.WaitCursor
            Dim obj As BienLaiThu_Bussines = New BienLaiThu_Bussines
            'Lay du lieu
            Dim expression As String = " AND 1=1"
            If Not txtNguoi_tiep_nhan.Text = "" Then expression = expression & " AND Nguoi_thu='" & Replace(txtNguoi_tiep_nhan.Text, "'", "''") & "'"
            If dtpTu_ngay.Checked Then
                expression = expression & " AND Ngay_thu>='" & dtpTu_ngay.Value.ToShortDateString() & "'"
            End If
            If dtpDen_ngay.Checked Then
                expression = expression & " AND Ngay_thu<'" & dtpDen_ngay.Value.AddDays(1).ToShortDateString() & "'"
            End If

            ' CInt on the semester text throws if it is not numeric; the Catch below reports that
            ' error.
            Master_Table = obj.Load_BienLaiThu_DanhSachSV(CInt(cboHoc_ky.Text), cboNam_hoc.Text)
            Slave_Table = obj.Load_BienLaiThu_DanhSach_KhoanThu(CInt(cboHoc_ky.Text), cboNam_hoc.Text)
            Binding_Table = obj.Load_BienLaiThu_DanhSach_KhoanThuTheoSV(CInt(cboHoc_ky.Text), cboNam_hoc.Text)
            ' Only warns; processing continues, and with no rows the loops do nothing and an empty
            ' report is printed.
            If Master_Table.Rows.Count = 0 Then
                Thongbao("Không có dữ liệu để tổng hợp.", MsgBoxStyle.Information, "Thông báo", System.Drawing.ContentAlignment.MiddleCenter)
            End If
            For i As Integer = 0 To Slave_Table.Rows.Count - 1
                Dim cltKhoanThuID As New DataColumn
                ' Column names are "T" plus the fee type ID, so ID 5 becomes "T5". The Contains
                ' check stops a repeated ID from throwing on a duplicate column.
                cltKhoanThuID = New DataColumn("T" & Slave_Table.Rows(i)("ID_thu_chi").ToString())
                If Not Master_Table.Columns.Contains(cltKhoanThuID.ColumnName) Then Master_Table.Columns.Add(cltKhoanThuID)
            Next
            ProgressBar = New ESSUtility.lorlaVia_ProgressBar
            ProgressBar.Master_Max = Master_Table.Rows.Count
            ProgressBar.Slave_Max = Slave_Table.Rows.Count
            For i As Integer = 0 To Master_Table.Rows.Count - 1
                ' Reset for each receipt row. The So_tien_thu values are converted to Integer when
                ' added.
                Dim iTongSoTien As Integer = 0
                For j As Integer = 0 To Slave_Table.Rows.Count - 1
                    ' The filter matches one student, one fee type and one receipt; ID_sv is
                    ' quoted as text while the two IDs are numeric. The filter is reset once per
                    ' receipt and fee type, so 200 receipts and 10 fee types mean 2000 refilters.
                    Binding_Table.DefaultView.RowFilter = "ID_sv = '" & Master_Table.Rows(i)("ID_sv") & "' AND ID_thu_chi=" & Slave_Table.Rows(j)("ID_thu_chi") & " AND ID_bien_lai=" & Master_Table.Rows(i)("ID_bien_lai")
                    If Binding_Table.DefaultView.Count > 0 Then
                        ' A cancelled receipt gets 0 in every fee column it has and adds nothing,
                        ' so its Tong_tien_thu ends as 0. Only the first matching binding row is
                        ' used.
                        If CBool(Master_Table.Rows(i)("Huy_phieu")) Then
                            Master_Table.Rows(i)("T" & Slave_Table.Rows(j)("ID_thu_chi").ToString()) = 0
                        Else
                            Master_Table.Rows(i)("T" & Slave_Table.Rows(j)("ID_thu_chi").ToString()) = Binding_Table.DefaultView.Item(0)("So_tien_thu")
                            iTongSoTien += Binding_Table.DefaultView.Item(0)("So_tien_thu")
                        End If

                    End If
                    ' Reports progress as the outer row index and the inner fee index against the
                    ' maxima set above.
                    ProgressBar.Show(i, j, "TIẾN TRÌNH ĐANG THỰC HIỆN. HÃY VUI LÒNG ĐỢI...")
                Next

                Master_Table.Rows(i)("Tong_tien_thu") = iTongSoTien
            Next
            ' Setting it to Nothing after closing stops the Catch block from closing it a second
            ' time.
            ProgressBar.Close()
            ProgressBar = Nothing

            Dim myDv As DataView
            myDv = Master_Table.DefaultView
            Dim strRowfilter As String = " AND 1=1"

            Dim strFilter As String = "1=1"

            If Not txtNguoi_tiep_nhan.Text = "" Then strFilter = strFilter & " AND Nguoi_thu='" & Replace(txtNguoi_tiep_nhan.Text, "'", "''") & "'"
            If dtpTu_ngay.Checked Then
                strFilter = strFilter & " AND Ngay_thu>='" & dtpTu_ngay.Value.ToShortDateString() & "'"
            End If
            If dtpDen_ngay.Checked Then
                strFilter = strFilter & " AND Ngay_thu<'" & dtpDen_ngay.Value.AddDays(1).ToShortDateString() & "'"
            End If

            ' rb_PhieuHuy keeps only cancelled receipts and rb_PhieuOHuy only uncancelled ones.
            ' Any other choice keeps both, and the title changes to match.
            If rb_PhieuHuy.Checked = True Then 'PHIEU HUY
                strFilter = strFilter & " AND Huy_phieu=1"
                strFilter = strFilter & strRowfilter
                myDv.RowFilter = strFilter
                TieuDe = "BẢNG TỔNG HỢP NỘP TIỀN NHẬP TRƯỜNG (PHIẾU HỦY) HỌC KỲ " & cboHoc_ky.Text & " NĂM HỌC " & cboNam_hoc.Text
            ElseIf rb_PhieuOHuy.Checked = True Then 'PHIEU 0 HUY
                strFilter = strFilter & " AND Huy_phieu=0"
                strFilter = strFilter & strRowfilter
                myDv.RowFilter = strFilter
                TieuDe = "BẢNG TỔNG HỢP NỘP TIỀN NHẬP TRƯỜNG HỌC KỲ " & cboHoc_ky.Text & " NĂM HỌC " & cboNam_hoc.Text

            Else
                strFilter = strFilter & strRowfilter
                myDv.RowFilter = strFilter
                TieuDe = "BẢNG TỔNG HỢP NỘP TIỀN NHẬP TRƯỜNG (GỒM CẢ PHIẾU HỦY) HỌC KỲ " & cboHoc_ky.Text & " NĂM HỌC " & cboNam_hoc.Text

            End If

            If dtpDen_ngay.Checked And dtpTu_ngay.Checked Then
                Info = "(TỪ NGÀY " & dtpTu_ngay.Text & " ĐẾN NGÀY " & dtpDen_ngay.Text & " )"
            Else
                Info = ""
            End If

            ' The report receives the filtered view and the fee-type table, which supplies the
            ' dynamic "T" columns.
            Dim rptThu As rptDSDaNopHocPhi = New rptDSDaNopHocPhi(myDv, Slave_Table, TieuDe, Info)


            rptThu.DataSource = Master_Table


            ReportModel.PrintXtraReport(rptThu, False, 1)
            ' The cursor is restored on both the success path and the error path.
            Cursor = Cursors.Default
        Catch ex As Exception
            If ProgressBar IsNot Nothing Then ProgressBar.Close()
            Cursor = Cursors.Default
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", System.Drawing.ContentAlignment.MiddleCenter)
            Exit Sub

        End Try

    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Prints admission counts by major. When both dates are checked, only the first four
    ''' characters of the school-year text are passed, so the text must be at least four long. The
    ''' dates are also widened by one day on each side. Otherwise the full year text is passed with
    ''' no dates. The subtitle always shows both date boxes, even when they are unchecked.
    ''' </summary>
    Private Sub cmdPrint_TKSV_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdPrint_TKSV.ItemClick
        Dim objBus As New ESS.Bussines.GoiNhapHoc_Bussines
        Dim myDv As DataView
        If (dtpTu_ngay.Checked AndAlso dtpDen_ngay.Checked) Then
            myDv = objBus.Load_TK_SinhVienDangKy_TheoNganh(cboNam_hoc.Text.Substring(0, 4), dtpTu_ngay.Value.AddDays(-1), dtpDen_ngay.Value.AddDays(1)).DefaultView
        Else
            myDv = objBus.Load_TK_SinhVienDangKy_TheoNganh(cboNam_hoc.Text, Nothing, Nothing).DefaultView
        End If
        Dim strTieuDe As String = "THỐNG KÊ SỐ SV NHẬP HỌC THEO NGÀNH"
        Dim strTuNgay_DenNgay As String = "(TỪ NGÀY " & dtpTu_ngay.Text & " ĐẾN NGÀY " & dtpDen_ngay.Text & " )"
        Dim rptXemDanhSachTheoLop As ESSReports.rptThongKe_SinhVienNhapHocTheoNganh = New ESSReports.rptThongKe_SinhVienNhapHocTheoNganh(myDv, strTieuDe, strTuNgay_DenNgay)
        ReportModel.PrintXtraReport(rptXemDanhSachTheoLop, False, 1)
    End Sub
End Class
