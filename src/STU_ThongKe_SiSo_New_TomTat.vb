' Builds a class-size summary report whose fixed layout gains one column group per education
' system at construction. The constructor fills header captions from ReportModel2 and the current
' user. It then queries STU_he for systems that still have a class with Ra_truong = 0. For each
' such system it adds four columns (classes, students, male, female) to the header, detail and
' footer tables, binding them to columns named after ID_he. Binding then attaches the fixed
' columns, so dv must carry every one of these columns.
Imports DevExpress.XtraReports.UI
Imports ESSConnect
Imports ESSReports

Public Class STU_ThongKe_SiSo_New_TomTat
    Dim _groupFieldTop As String = ""
    Dim _groupFieldBelow As String = ""
    ''' <summary>
    ''' Both tables are made by DataView.ToTable, so they hold copies of the rows each view showed
    ''' at construction.
    ''' </summary>
    Dim _dataTableMain As DataTable
    Dim _dataTablePlus As DataTable

    ''' <summary>
    ''' dv becomes the report's data source and supplies every binding; dvBelow is only copied into
    ''' _dataTablePlus.
    ''' </summary>
    Public Sub New(ByVal dv As DataView, ByVal dvBelow As DataView, ByVal Tieu_de1 As String, _
                   ByVal groupFieldTop As String, ByVal groupFieldBelow As String, _
                   ByRef topCaption As String, ByVal belowCaption As String)
        ' Runs first so the designed controls exist before their text is set or cells are inserted
        ' beside them.
        Me.InitializeComponent()

        _groupFieldBelow = groupFieldBelow
        _groupFieldTop = groupFieldTop
        _dataTableMain = dv.ToTable
        _dataTablePlus = dvBelow.ToTable

        ' Set before the loop and Binding, because every DataBindings.Add below passes
        ' Me.DataSource.
        Me.DataSource = dv
        Me.Tieu_de_ten_bo.Text = ReportModel2.Tieu_de_ten_bo.ToUpper
        Me.Tieu_de_ten_truong.Text = ReportModel2.Tieu_de_ten_truong.ToUpper
        Me.Tieu_de_chuc_danh2.Text = ReportModel2.Tieu_de_chuc_danh3
        Me.Tieu_de_chuc_danh4.Text = ReportModel2.Tieu_de_chuc_danh4
        Me.nguoi_ky2.Text = ReportModel2.Tieu_de_nguoi_ki4
        Me.tableCell2.Text = ReportModel2.Tieu_de_noi_ki
        Me.Tieu_de1.Text = Tieu_de1
        Me.USERNAME.Text = gobjNguoiDung.FullName
        Me.Tieu_de_chuc_danh_1.Text = ReportModel2.Tieu_de_chuc_danh1

        ' Every inserted cell reuses the detail note cell's font, so added columns match the
        ' existing detail text.
        Dim fontDetail As Font = Me.dGhiChu.Font

        Dim xrSummaryTotal As XRSummary = New XRSummary()
        xrSummaryTotal.Func = SummaryFunc.Sum
        xrSummaryTotal.Running = SummaryRunning.Report

        ' The order of rows returned here decides the left-to-right order of the system column
        ' groups.
        Dim dtHe As DataTable = Connect.SelectTable("Select  ID_he, Ten_he FROM STU_he WHERE ID_he IN (Select DISTINCT ID_he FROM STU_lop WHERE Ra_truong = 0)")
        ' Each active system gets four equal columns carved from the note column's width, minus a
        ' 30-unit allowance. For example, a width of 650 with 3 systems gives (650 - 30) / 12 ≈
        ' 51.67, which the Integer assignment rounds to 52. If dtHe has no rows, no columns are
        ' added and w stays zero.
        Dim w As Integer = 0
        If dtHe.Rows.Count > 0 Then w = (Me.tGhiChu.WidthF - 30) / (dtHe.Rows.Count * 4)

        'Top Header
        For Each dr As DataRow In dtHe.Rows
            Dim xrCellTenHe As XRTableCell = New XRTableCell
            xrCellTenHe.Text = dr("Ten_he")
            xrCellTenHe.Font = fontDetail
            ' The insert goes just before tGhiChu. Its Index is read again on each pass, so each
            ' later system lands to the right of the earlier ones.
            Me.XrTableRowTop.InsertCell(xrCellTenHe, Me.tGhiChu.Index)
            ' The caption spans the four sub-columns below it; with w = 52 it is 208 wide.
            xrCellTenHe.WidthF = w * 4

            'Cells Left
            Dim xrCellLop As XRTableCell = New XRTableCell
            xrCellLop.Text = "Lớp"
            xrCellLop.Font = fontDetail
            ' Each of the four cells is inserted just before bGhi_chu, so they read Lớp, HSSV,
            ' Nam, Nữ from left to right.
            Me.XrTableRowBottom.InsertCell(xrCellLop, Me.bGhi_chu.Index)
            xrCellLop.WidthF = w

            Dim xrCellHSSV As XRTableCell = New XRTableCell
            xrCellHSSV.Text = "HSSV"
            xrCellHSSV.Font = fontDetail
            Me.XrTableRowBottom.InsertCell(xrCellHSSV, Me.bGhi_chu.Index)
            xrCellHSSV.WidthF = w

            Dim xrCellNam As XRTableCell = New XRTableCell
            xrCellNam.Text = "Nam"
            xrCellNam.Font = fontDetail
            Me.XrTableRowBottom.InsertCell(xrCellNam, Me.bGhi_chu.Index)
            xrCellNam.WidthF = w

            Dim xrCellNu As New XRTableCell
            xrCellNu.Font = fontDetail
            xrCellNu.Text = "Nữ"
            Me.XrTableRowBottom.InsertCell(xrCellNu, Me.bGhi_chu.Index)
            xrCellNu.WidthF = w

            'Detail: Cells Left
            Dim XrCellDetailLop As XRTableCell = Me.XrTableDetail.InsertColumnToLeft(Me.dGhiChu)(0)
            XrCellDetailLop.Font = fontDetail
            ' The bound column name joins ID_he and a suffix; an ID_he of 2 gives "2_SoLop", which
            ' dv must contain.
            XrCellDetailLop.DataBindings.Add("Text", Me.DataSource, dr("ID_he") & "_SoLop")
            XrCellDetailLop.WidthF = w


            Dim XrCellDetailHSSV As XRTableCell = Me.XrTableDetail.InsertColumnToLeft(Me.dGhiChu)(0)
            XrCellDetailHSSV.DataBindings.Add("Text", Me.DataSource, dr("ID_he") & "_SoHSSV")
            XrCellDetailHSSV.WidthF = w
            XrCellDetailHSSV.Font = fontDetail

            Dim XrCellDetailNam As XRTableCell = Me.XrTableDetail.InsertColumnToLeft(Me.dGhiChu)(0)
            XrCellDetailNam.DataBindings.Add("Text", Me.DataSource, dr("ID_he") & "_Nam")
            XrCellDetailNam.WidthF = w
            XrCellDetailNam.Font = fontDetail

            Dim XrCellDetailNu As XRTableCell = Me.XrTableDetail.InsertColumnToLeft(Me.dGhiChu)(0)
            XrCellDetailNu.DataBindings.Add("Text", Me.DataSource, dr("ID_he") & "_Nu")
            XrCellDetailNu.WidthF = w
            XrCellDetailNu.Font = fontDetail

            'Footer
            Dim XrCellFooterSoLop As XRTableCell = Me.XrTableFooter.InsertColumnToLeft(Me.sGhiChu)(0)
            ' Each footer cell gets its own XRSummary that sums over the whole report. It
            ' therefore shows the grand total of its bound column rather than one row's value.
            Dim xrSummarySoLop As New XRSummary
            xrSummarySoLop.Func = SummaryFunc.Sum
            xrSummarySoLop.Running = SummaryRunning.Report
            XrCellFooterSoLop.Summary = xrSummarySoLop
            XrCellFooterSoLop.DataBindings.Add("Text", Me.DataSource, dr("ID_he") & "_SoLop")
            XrCellFooterSoLop.WidthF = w
            XrCellFooterSoLop.Font = fontDetail
            XrCellFooterSoLop.TextAlignment = TextAlignment.MiddleCenter

            Dim XrCellFooterSoHSSV As XRTableCell = Me.XrTableFooter.InsertColumnToLeft(Me.sGhiChu)(0)
            Dim XrSummarySoHSSV As New XRSummary
            XrSummarySoHSSV.Func = SummaryFunc.Sum
            XrSummarySoHSSV.Running = SummaryRunning.Report
            XrCellFooterSoHSSV.Summary = XrSummarySoHSSV
            XrCellFooterSoHSSV.Font = fontDetail
            XrCellFooterSoHSSV.DataBindings.Add("Text", Me.DataSource, dr("ID_he") & "_SoHSSV")
            XrCellFooterSoHSSV.WidthF = w
            XrCellFooterSoHSSV.TextAlignment = TextAlignment.MiddleCenter

            Dim XrCellFooterNam As XRTableCell = Me.XrTableFooter.InsertColumnToLeft(Me.sGhiChu)(0)
            Dim XrSummaryNam As New XRSummary
            XrSummaryNam.Func = SummaryFunc.Sum
            XrSummaryNam.Running = SummaryRunning.Report
            XrCellFooterNam.Summary = XrSummaryNam
            XrCellFooterNam.Font = fontDetail
            XrCellFooterNam.DataBindings.Add("Text", Me.DataSource, dr("ID_he") & "_Nam")
            XrCellFooterNam.WidthF = w
            XrCellFooterNam.TextAlignment = TextAlignment.MiddleCenter

            Dim XrCellFooterNu As XRTableCell = Me.XrTableFooter.InsertColumnToLeft(Me.sGhiChu)(0)
            Dim XrSummaryNu As New XRSummary
            XrSummaryNu.Func = SummaryFunc.Sum
            XrSummaryNu.Running = SummaryRunning.Report
            XrCellFooterNu.Summary = XrSummaryNu
            XrCellFooterNu.Font = fontDetail
            XrCellFooterNu.DataBindings.Add("Text", Me.DataSource, dr("ID_he") & "_Nu")
            XrCellFooterNu.WidthF = w
            XrCellFooterNu.TextAlignment = TextAlignment.MiddleCenter
        Next

        ' Binding adds new bindings every time it runs, so it is called once here, after the
        ' dynamic columns exist.
        Me.Binding()
    End Sub
    ''' <summary>
    ''' Sets the caption of the class-name header cell and can be called after construction.
    ''' </summary>
    Public Sub setTeLop(ByVal caption As String)
        Me.xrtableCellTenLop.Text = caption
    End Sub
    Public Sub Binding()

        ' Ten_lop labels each detail row; the count cells below bind dv's fixed summary columns.
        Me.Ten_lop.DataBindings.Add("Text", Me.DataSource, "Ten_lop")

        Me.Lop_tong.DataBindings.Add("Text", Me.DataSource, "Lop_tong")
        Me.Lop_CD.DataBindings.Add("Text", Me.DataSource, "Lop_CD")
        Me.Lop_TC.DataBindings.Add("Text", Me.DataSource, "Lop_TC")
        Me.HSSV_TS.DataBindings.Add("Text", Me.DataSource, "HSSV_TS")
        ' The male count binds to "HSS_Nam", here and in the totals, so dv's column must carry
        ' exactly that name.
        Me.HSS_Nam.DataBindings.Add("Text", Me.DataSource, "HSS_Nam")
        Me.HSSV_Nu.DataBindings.Add("Text", Me.DataSource, "HSSV_Nu")

        ' These total cells bind the same six columns as the detail cells above, one binding each.
        Me.Tong_lop_Tong.DataBindings.Add("Text", Me.DataSource, "Lop_tong")
        Me.Tong_lop_CD.DataBindings.Add("Text", Me.DataSource, "Lop_CD")
        Me.Tong_lop_tc.DataBindings.Add("Text", Me.DataSource, "Lop_TC")
        Me.Tong_HSSV_TS.DataBindings.Add("Text", Me.DataSource, "HSSV_TS")
        Me.Tong_HSSV_Nam.DataBindings.Add("Text", Me.DataSource, "HSS_Nam")
        Me.Tong_HSSV_Nu.DataBindings.Add("Text", Me.DataSource, "HSSV_Nu")

    End Sub

    Private Sub XrSubreport1_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles XrSubreport1.BeforePrint
        Try
        Catch ex As Exception

        End Try
    End Sub
End Class
