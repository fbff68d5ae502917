<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class STU_ThongKe_SiSo_New_TomTat
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Designer
    'It can be modified using the Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim XrSummary1 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary6 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary2 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary3 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary4 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary7 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary8 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary9 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Me.HSS_Nam = New DevExpress.XtraReports.UI.XRTableCell()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.Tieu_de_bao_cao = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.Tieu_de1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLine2 = New DevExpress.XtraReports.UI.XRLine()
        Me.XrLine1 = New DevExpress.XtraReports.UI.XRLine()
        Me.Tieu_de_ten_truong = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Tieu_de_ten_bo = New DevExpress.XtraReports.UI.XRLabel()
        Me.nguoi_ky2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrTableDetail = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow1 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.STT = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Ten_lop = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Lop_tong = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Lop_CD = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Lop_TC = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HSSV_TS = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HSSV_Nu = New DevExpress.XtraReports.UI.XRTableCell()
        Me.dGhiChu = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.XrSubreport1 = New DevExpress.XtraReports.UI.XRSubreport()
        Me.StU_ThongKeSiSo_SubReport1 = New MeldaDex.STU_ThongKeSiSo_SubReport()
        Me.USERNAME = New DevExpress.XtraReports.UI.XRLabel()
        Me.Tieu_de_chuc_danh_1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrTableFooter = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow5 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell8 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Tong_lop_Tong = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Tong_lop_CD = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Tong_lop_tc = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Tong_HSSV_TS = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Tong_HSSV_Nam = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Tong_HSSV_Nu = New DevExpress.XtraReports.UI.XRTableCell()
        Me.sGhiChu = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ngay_thang = New DevExpress.XtraReports.UI.XRTable()
        Me.tableRow2 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.tableCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Tieu_de_chuc_danh4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Tieu_de_chuc_danh2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.FormattingRule1 = New DevExpress.XtraReports.UI.FormattingRule()
        Me.grpHeaderTop = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.XrTableHeader = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRowTop = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell15 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xrtableCellTenLop = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell20 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell21 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tGhiChu = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRowBottom = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell24 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell25 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell14 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell16 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell27 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell11 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell28 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell29 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.bGhi_chu = New DevExpress.XtraReports.UI.XRTableCell()
        CType(Me.XrTableDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StU_ThongKeSiSo_SubReport1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTableFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ngay_thang, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTableHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'HSS_Nam
        '
        Me.HSS_Nam.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.HSS_Nam.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.HSS_Nam.Multiline = True
        Me.HSS_Nam.Name = "HSS_Nam"
        Me.HSS_Nam.StylePriority.UseBorders = False
        Me.HSS_Nam.StylePriority.UseFont = False
        Me.HSS_Nam.StylePriority.UseTextAlignment = False
        Me.HSS_Nam.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HSS_Nam.Weight = 0.17115054344442276R
        '
        'BottomMargin
        '
        Me.BottomMargin.HeightF = 63.0!
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Tieu_de_bao_cao
        '
        Me.Tieu_de_bao_cao.Font = New System.Drawing.Font("Times New Roman", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Tieu_de_bao_cao.LocationFloat = New DevExpress.Utils.PointFloat(2.999933!, 71.25006!)
        Me.Tieu_de_bao_cao.Name = "Tieu_de_bao_cao"
        Me.Tieu_de_bao_cao.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Tieu_de_bao_cao.SizeF = New System.Drawing.SizeF(1121.0!, 24.99998!)
        Me.Tieu_de_bao_cao.StylePriority.UseFont = False
        Me.Tieu_de_bao_cao.StylePriority.UseTextAlignment = False
        Me.Tieu_de_bao_cao.Text = "THỐNG KÊ SỐ LIỆU HỌC SINH SINH VIÊN"
        Me.Tieu_de_bao_cao.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Tieu_de1, Me.Tieu_de_bao_cao, Me.XrLine2, Me.XrLine1, Me.Tieu_de_ten_truong, Me.XrLabel1, Me.XrLabel2, Me.Tieu_de_ten_bo})
        Me.ReportHeader.HeightF = 128.0!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'Tieu_de1
        '
        Me.Tieu_de1.Font = New System.Drawing.Font("Times New Roman", 12.0!)
        Me.Tieu_de1.LocationFloat = New DevExpress.Utils.PointFloat(2.999933!, 96.25005!)
        Me.Tieu_de1.Name = "Tieu_de1"
        Me.Tieu_de1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Tieu_de1.SizeF = New System.Drawing.SizeF(1121.0!, 24.99998!)
        Me.Tieu_de1.StylePriority.UseFont = False
        Me.Tieu_de1.StylePriority.UseTextAlignment = False
        Me.Tieu_de1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'XrLine2
        '
        Me.XrLine2.LocationFloat = New DevExpress.Utils.PointFloat(863.6624!, 45.12504!)
        Me.XrLine2.Name = "XrLine2"
        Me.XrLine2.SizeF = New System.Drawing.SizeF(131.4766!, 2.0!)
        '
        'XrLine1
        '
        Me.XrLine1.LocationFloat = New DevExpress.Utils.PointFloat(110.3934!, 46.0!)
        Me.XrLine1.Name = "XrLine1"
        Me.XrLine1.SizeF = New System.Drawing.SizeF(232.2917!, 2.0!)
        '
        'Tieu_de_ten_truong
        '
        Me.Tieu_de_ten_truong.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Tieu_de_ten_truong.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 23.0!)
        Me.Tieu_de_ten_truong.Name = "Tieu_de_ten_truong"
        Me.Tieu_de_ten_truong.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Tieu_de_ten_truong.SizeF = New System.Drawing.SizeF(452.1666!, 23.0!)
        Me.Tieu_de_ten_truong.StylePriority.UseFont = False
        Me.Tieu_de_ten_truong.StylePriority.UseTextAlignment = False
        Me.Tieu_de_ten_truong.Text = "HỌC VIỆN KỸ THUẬT MẪU"
        Me.Tieu_de_ten_truong.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel1
        '
        Me.XrLabel1.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(732.7083!, 0.0!)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel1.SizeF = New System.Drawing.SizeF(395.2917!, 23.0!)
        Me.XrLabel1.StylePriority.UseFont = False
        Me.XrLabel1.StylePriority.UseTextAlignment = False
        Me.XrLabel1.Text = "CỘNG HÒA XÃ HỘI CHỦ NGHĨA VIỆT NAM"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel2
        '
        Me.XrLabel2.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(732.7081!, 23.00002!)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel2.SizeF = New System.Drawing.SizeF(395.2919!, 22.12501!)
        Me.XrLabel2.StylePriority.UseFont = False
        Me.XrLabel2.StylePriority.UseTextAlignment = False
        Me.XrLabel2.Text = "Độc lập - Tự do - Hạnh phúc"
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Tieu_de_ten_bo
        '
        Me.Tieu_de_ten_bo.Font = New System.Drawing.Font("Times New Roman", 11.0!)
        Me.Tieu_de_ten_bo.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.Tieu_de_ten_bo.Name = "Tieu_de_ten_bo"
        Me.Tieu_de_ten_bo.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Tieu_de_ten_bo.SizeF = New System.Drawing.SizeF(452.1666!, 23.0!)
        Me.Tieu_de_ten_bo.StylePriority.UseFont = False
        Me.Tieu_de_ten_bo.StylePriority.UseTextAlignment = False
        Me.Tieu_de_ten_bo.Text = "SỞ CHỦ QUẢN MẪU"
        Me.Tieu_de_ten_bo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'nguoi_ky2
        '
        Me.nguoi_ky2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.nguoi_ky2.LocationFloat = New DevExpress.Utils.PointFloat(801.4078!, 213.6668!)
        Me.nguoi_ky2.Name = "nguoi_ky2"
        Me.nguoi_ky2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.nguoi_ky2.SizeF = New System.Drawing.SizeF(322.592!, 23.00002!)
        Me.nguoi_ky2.StylePriority.UseFont = False
        Me.nguoi_ky2.StylePriority.UseTextAlignment = False
        Me.nguoi_ky2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTableDetail})
        Me.Detail.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Detail.HeightF = 25.0!
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Detail.StylePriority.UseFont = False
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrTableDetail
        '
        Me.XrTableDetail.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableDetail.Font = New System.Drawing.Font("Times New Roman", 11.0!)
        Me.XrTableDetail.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrTableDetail.Name = "XrTableDetail"
        Me.XrTableDetail.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 0, 0, 0, 100.0!)
        Me.XrTableDetail.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow1})
        Me.XrTableDetail.SizeF = New System.Drawing.SizeF(1128.0!, 25.0!)
        Me.XrTableDetail.StylePriority.UseBorders = False
        Me.XrTableDetail.StylePriority.UseFont = False
        Me.XrTableDetail.StylePriority.UsePadding = False
        Me.XrTableDetail.StylePriority.UseTextAlignment = False
        Me.XrTableDetail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrTableRow1
        '
        Me.XrTableRow1.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.STT, Me.Ten_lop, Me.Lop_tong, Me.Lop_CD, Me.Lop_TC, Me.HSSV_TS, Me.HSS_Nam, Me.HSSV_Nu, Me.dGhiChu})
        Me.XrTableRow1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableRow1.Name = "XrTableRow1"
        Me.XrTableRow1.StylePriority.UseFont = False
        Me.XrTableRow1.StylePriority.UseTextAlignment = False
        Me.XrTableRow1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.XrTableRow1.Weight = 1.0R
        '
        'STT
        '
        Me.STT.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.STT.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.STT.Name = "STT"
        Me.STT.StylePriority.UseBorders = False
        Me.STT.StylePriority.UseFont = False
        Me.STT.StylePriority.UseTextAlignment = False
        XrSummary1.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.STT.Summary = XrSummary1
        Me.STT.Text = "1"
        Me.STT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.STT.Weight = 0.2056300734763834R
        '
        'Ten_lop
        '
        Me.Ten_lop.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Ten_lop.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Ten_lop.Name = "Ten_lop"
        Me.Ten_lop.StylePriority.UseBorders = False
        Me.Ten_lop.StylePriority.UseFont = False
        Me.Ten_lop.StylePriority.UseTextAlignment = False
        Me.Ten_lop.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.Ten_lop.Weight = 0.570676458998993R
        '
        'Lop_tong
        '
        Me.Lop_tong.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Lop_tong.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Lop_tong.Name = "Lop_tong"
        Me.Lop_tong.StylePriority.UseBorders = False
        Me.Lop_tong.StylePriority.UseFont = False
        Me.Lop_tong.StylePriority.UseTextAlignment = False
        Me.Lop_tong.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.Lop_tong.Weight = 0.19587595356127221R
        '
        'Lop_CD
        '
        Me.Lop_CD.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Lop_CD.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Lop_CD.Name = "Lop_CD"
        Me.Lop_CD.StylePriority.UseBorders = False
        Me.Lop_CD.StylePriority.UseFont = False
        Me.Lop_CD.StylePriority.UseTextAlignment = False
        Me.Lop_CD.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.Lop_CD.Weight = 0.1457190308152332R
        '
        'Lop_TC
        '
        Me.Lop_TC.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Lop_TC.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Lop_TC.Name = "Lop_TC"
        Me.Lop_TC.StylePriority.UseBorders = False
        Me.Lop_TC.StylePriority.UseFont = False
        Me.Lop_TC.StylePriority.UseTextAlignment = False
        Me.Lop_TC.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.Lop_TC.Weight = 0.1297921683409861R
        '
        'HSSV_TS
        '
        Me.HSSV_TS.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.HSSV_TS.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.HSSV_TS.Name = "HSSV_TS"
        Me.HSSV_TS.StylePriority.UseBorders = False
        Me.HSSV_TS.StylePriority.UseFont = False
        Me.HSSV_TS.StylePriority.UseTextAlignment = False
        Me.HSSV_TS.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HSSV_TS.Weight = 0.18141867642757203R
        '
        'HSSV_Nu
        '
        Me.HSSV_Nu.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.HSSV_Nu.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.HSSV_Nu.Name = "HSSV_Nu"
        Me.HSSV_Nu.StylePriority.UseBorders = False
        Me.HSSV_Nu.StylePriority.UseFont = False
        Me.HSSV_Nu.StylePriority.UseTextAlignment = False
        Me.HSSV_Nu.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HSSV_Nu.Weight = 0.17548338534956387R
        '
        'dGhiChu
        '
        Me.dGhiChu.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.dGhiChu.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.dGhiChu.Name = "dGhiChu"
        Me.dGhiChu.StylePriority.UseBorders = False
        Me.dGhiChu.StylePriority.UseFont = False
        Me.dGhiChu.StylePriority.UseTextAlignment = False
        Me.dGhiChu.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.dGhiChu.Weight = 2.5360160256676165R
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrSubreport1, Me.USERNAME, Me.Tieu_de_chuc_danh_1, Me.XrTableFooter, Me.ngay_thang, Me.nguoi_ky2, Me.Tieu_de_chuc_danh4, Me.Tieu_de_chuc_danh2})
        Me.ReportFooter.HeightF = 325.0!
        Me.ReportFooter.Name = "ReportFooter"
        '
        'XrSubreport1
        '
        Me.XrSubreport1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 25.0!)
        Me.XrSubreport1.Name = "XrSubreport1"
        Me.XrSubreport1.ReportSource = Me.StU_ThongKeSiSo_SubReport1
        Me.XrSubreport1.SizeF = New System.Drawing.SizeF(1125.241!, 23.00002!)
        Me.XrSubreport1.Visible = False
        '
        'USERNAME
        '
        Me.USERNAME.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.USERNAME.LocationFloat = New DevExpress.Utils.PointFloat(80.65884!, 213.6668!)
        Me.USERNAME.Name = "USERNAME"
        Me.USERNAME.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.USERNAME.SizeF = New System.Drawing.SizeF(245.7502!, 23.00002!)
        Me.USERNAME.StylePriority.UseFont = False
        Me.USERNAME.StylePriority.UseTextAlignment = False
        Me.USERNAME.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Tieu_de_chuc_danh_1
        '
        Me.Tieu_de_chuc_danh_1.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Tieu_de_chuc_danh_1.LocationFloat = New DevExpress.Utils.PointFloat(80.65888!, 83.1667!)
        Me.Tieu_de_chuc_danh_1.Name = "Tieu_de_chuc_danh_1"
        Me.Tieu_de_chuc_danh_1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Tieu_de_chuc_danh_1.SizeF = New System.Drawing.SizeF(245.7502!, 23.00002!)
        Me.Tieu_de_chuc_danh_1.StylePriority.UseFont = False
        Me.Tieu_de_chuc_danh_1.StylePriority.UseTextAlignment = False
        Me.Tieu_de_chuc_danh_1.Text = "NGƯỜI THỐNG KÊ"
        Me.Tieu_de_chuc_danh_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrTableFooter
        '
        Me.XrTableFooter.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableFooter.Font = New System.Drawing.Font("Times New Roman", 11.0!)
        Me.XrTableFooter.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrTableFooter.Name = "XrTableFooter"
        Me.XrTableFooter.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 0, 0, 0, 100.0!)
        Me.XrTableFooter.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow5})
        Me.XrTableFooter.SizeF = New System.Drawing.SizeF(1128.0!, 25.0!)
        Me.XrTableFooter.StylePriority.UseBorders = False
        Me.XrTableFooter.StylePriority.UseFont = False
        Me.XrTableFooter.StylePriority.UsePadding = False
        Me.XrTableFooter.StylePriority.UseTextAlignment = False
        Me.XrTableFooter.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrTableRow5
        '
        Me.XrTableRow5.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell5, Me.XrTableCell8, Me.Tong_lop_Tong, Me.Tong_lop_CD, Me.Tong_lop_tc, Me.Tong_HSSV_TS, Me.Tong_HSSV_Nam, Me.Tong_HSSV_Nu, Me.sGhiChu})
        Me.XrTableRow5.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableRow5.Name = "XrTableRow5"
        Me.XrTableRow5.StylePriority.UseFont = False
        Me.XrTableRow5.StylePriority.UseTextAlignment = False
        Me.XrTableRow5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.XrTableRow5.Weight = 1.0R
        '
        'XrTableCell5
        '
        Me.XrTableCell5.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell5.Font = New System.Drawing.Font("Times New Roman", 11.0!)
        Me.XrTableCell5.Name = "XrTableCell5"
        Me.XrTableCell5.StylePriority.UseBorders = False
        Me.XrTableCell5.StylePriority.UseFont = False
        Me.XrTableCell5.StylePriority.UseTextAlignment = False
        XrSummary6.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        XrSummary6.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.XrTableCell5.Summary = XrSummary6
        Me.XrTableCell5.Text = "1"
        Me.XrTableCell5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrTableCell5.Weight = 0.2056300734763834R
        '
        'XrTableCell8
        '
        Me.XrTableCell8.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell8.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell8.Name = "XrTableCell8"
        Me.XrTableCell8.StylePriority.UseBorders = False
        Me.XrTableCell8.StylePriority.UseFont = False
        Me.XrTableCell8.StylePriority.UseTextAlignment = False
        Me.XrTableCell8.Text = "TỔNG SỐ: "
        Me.XrTableCell8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrTableCell8.Weight = 0.570676458998993R
        '
        'Tong_lop_Tong
        '
        Me.Tong_lop_Tong.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Tong_lop_Tong.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Tong_lop_Tong.Name = "Tong_lop_Tong"
        Me.Tong_lop_Tong.StylePriority.UseBorders = False
        Me.Tong_lop_Tong.StylePriority.UseFont = False
        Me.Tong_lop_Tong.StylePriority.UseTextAlignment = False
        XrSummary2.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.Tong_lop_Tong.Summary = XrSummary2
        Me.Tong_lop_Tong.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.Tong_lop_Tong.Weight = 0.1958759535612722R
        '
        'Tong_lop_CD
        '
        Me.Tong_lop_CD.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Tong_lop_CD.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Tong_lop_CD.Name = "Tong_lop_CD"
        Me.Tong_lop_CD.StylePriority.UseBorders = False
        Me.Tong_lop_CD.StylePriority.UseFont = False
        Me.Tong_lop_CD.StylePriority.UseTextAlignment = False
        XrSummary3.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.Tong_lop_CD.Summary = XrSummary3
        Me.Tong_lop_CD.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.Tong_lop_CD.Weight = 0.14571903081523319R
        '
        'Tong_lop_tc
        '
        Me.Tong_lop_tc.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Tong_lop_tc.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Tong_lop_tc.Name = "Tong_lop_tc"
        Me.Tong_lop_tc.StylePriority.UseBorders = False
        Me.Tong_lop_tc.StylePriority.UseFont = False
        Me.Tong_lop_tc.StylePriority.UseTextAlignment = False
        XrSummary4.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.Tong_lop_tc.Summary = XrSummary4
        Me.Tong_lop_tc.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.Tong_lop_tc.Weight = 0.1297921683409861R
        '
        'Tong_HSSV_TS
        '
        Me.Tong_HSSV_TS.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Tong_HSSV_TS.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.Tong_HSSV_TS.Name = "Tong_HSSV_TS"
        Me.Tong_HSSV_TS.StylePriority.UseBorders = False
        Me.Tong_HSSV_TS.StylePriority.UseFont = False
        Me.Tong_HSSV_TS.StylePriority.UseTextAlignment = False
        XrSummary7.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.Tong_HSSV_TS.Summary = XrSummary7
        Me.Tong_HSSV_TS.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.Tong_HSSV_TS.Weight = 0.18141869100919256R
        '
        'Tong_HSSV_Nam
        '
        Me.Tong_HSSV_Nam.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Tong_HSSV_Nam.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Tong_HSSV_Nam.Multiline = True
        Me.Tong_HSSV_Nam.Name = "Tong_HSSV_Nam"
        Me.Tong_HSSV_Nam.StylePriority.UseBorders = False
        Me.Tong_HSSV_Nam.StylePriority.UseFont = False
        Me.Tong_HSSV_Nam.StylePriority.UseTextAlignment = False
        XrSummary8.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.Tong_HSSV_Nam.Summary = XrSummary8
        Me.Tong_HSSV_Nam.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.Tong_HSSV_Nam.Weight = 0.17115066009738675R
        '
        'Tong_HSSV_Nu
        '
        Me.Tong_HSSV_Nu.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Tong_HSSV_Nu.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Tong_HSSV_Nu.Name = "Tong_HSSV_Nu"
        Me.Tong_HSSV_Nu.StylePriority.UseBorders = False
        Me.Tong_HSSV_Nu.StylePriority.UseFont = False
        Me.Tong_HSSV_Nu.StylePriority.UseTextAlignment = False
        XrSummary9.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.Tong_HSSV_Nu.Summary = XrSummary9
        Me.Tong_HSSV_Nu.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.Tong_HSSV_Nu.Weight = 0.17548350200252777R
        '
        'sGhiChu
        '
        Me.sGhiChu.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.sGhiChu.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.sGhiChu.Name = "sGhiChu"
        Me.sGhiChu.StylePriority.UseBorders = False
        Me.sGhiChu.StylePriority.UseFont = False
        Me.sGhiChu.StylePriority.UseTextAlignment = False
        Me.sGhiChu.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.sGhiChu.Weight = 2.5360157777800683R
        '
        'ngay_thang
        '
        Me.ngay_thang.LocationFloat = New DevExpress.Utils.PointFloat(801.4078!, 68.5834!)
        Me.ngay_thang.Name = "ngay_thang"
        Me.ngay_thang.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.tableRow2})
        Me.ngay_thang.SizeF = New System.Drawing.SizeF(323.8334!, 25.0!)
        '
        'tableRow2
        '
        Me.tableRow2.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.tableCell2})
        Me.tableRow2.Name = "tableRow2"
        Me.tableRow2.Weight = 1.0R
        '
        'tableCell2
        '
        Me.tableCell2.Font = New System.Drawing.Font("Times New Roman", 10.5!, System.Drawing.FontStyle.Italic)
        Me.tableCell2.Name = "tableCell2"
        Me.tableCell2.StylePriority.UseFont = False
        Me.tableCell2.StylePriority.UseTextAlignment = False
        Me.tableCell2.Text = "Thành phố Mẫu,"
        Me.tableCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.tableCell2.Weight = 3.0R
        '
        'Tieu_de_chuc_danh4
        '
        Me.Tieu_de_chuc_danh4.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Tieu_de_chuc_danh4.LocationFloat = New DevExpress.Utils.PointFloat(801.4078!, 116.5834!)
        Me.Tieu_de_chuc_danh4.Name = "Tieu_de_chuc_danh4"
        Me.Tieu_de_chuc_danh4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Tieu_de_chuc_danh4.SizeF = New System.Drawing.SizeF(323.8334!, 23.00002!)
        Me.Tieu_de_chuc_danh4.StylePriority.UseFont = False
        Me.Tieu_de_chuc_danh4.StylePriority.UseTextAlignment = False
        Me.Tieu_de_chuc_danh4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Tieu_de_chuc_danh2
        '
        Me.Tieu_de_chuc_danh2.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Tieu_de_chuc_danh2.LocationFloat = New DevExpress.Utils.PointFloat(801.4078!, 93.58339!)
        Me.Tieu_de_chuc_danh2.Name = "Tieu_de_chuc_danh2"
        Me.Tieu_de_chuc_danh2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Tieu_de_chuc_danh2.SizeF = New System.Drawing.SizeF(323.8334!, 23.00002!)
        Me.Tieu_de_chuc_danh2.StylePriority.UseFont = False
        Me.Tieu_de_chuc_danh2.StylePriority.UseTextAlignment = False
        Me.Tieu_de_chuc_danh2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'TopMargin
        '
        Me.TopMargin.HeightF = 44.0!
        Me.TopMargin.Name = "TopMargin"
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'FormattingRule1
        '
        Me.FormattingRule1.Name = "FormattingRule1"
        '
        'grpHeaderTop
        '
        Me.grpHeaderTop.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTableHeader})
        Me.grpHeaderTop.HeightF = 82.0!
        Me.grpHeaderTop.Name = "grpHeaderTop"
        '
        'XrTableHeader
        '
        Me.XrTableHeader.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableHeader.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableHeader.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrTableHeader.Name = "XrTableHeader"
        Me.XrTableHeader.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRowTop, Me.XrTableRowBottom})
        Me.XrTableHeader.SizeF = New System.Drawing.SizeF(1128.0!, 82.0!)
        Me.XrTableHeader.StylePriority.UseBorders = False
        Me.XrTableHeader.StylePriority.UseFont = False
        Me.XrTableHeader.StylePriority.UseTextAlignment = False
        Me.XrTableHeader.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrTableRowTop
        '
        Me.XrTableRowTop.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell15, Me.xrtableCellTenLop, Me.XrTableCell20, Me.XrTableCell21, Me.tGhiChu})
        Me.XrTableRowTop.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableRowTop.Name = "XrTableRowTop"
        Me.XrTableRowTop.StylePriority.UseFont = False
        Me.XrTableRowTop.StylePriority.UseTextAlignment = False
        Me.XrTableRowTop.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.XrTableRowTop.Weight = 1.0R
        '
        'XrTableCell15
        '
        Me.XrTableCell15.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell15.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell15.Name = "XrTableCell15"
        Me.XrTableCell15.StylePriority.UseBorders = False
        Me.XrTableCell15.StylePriority.UseFont = False
        Me.XrTableCell15.StylePriority.UseTextAlignment = False
        Me.XrTableCell15.Text = "STT"
        Me.XrTableCell15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.BottomCenter
        Me.XrTableCell15.Weight = 0.20563005252343394R
        '
        'xrtableCellTenLop
        '
        Me.xrtableCellTenLop.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top), DevExpress.XtraPrinting.BorderSide)
        Me.xrtableCellTenLop.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold)
        Me.xrtableCellTenLop.Name = "xrtableCellTenLop"
        Me.xrtableCellTenLop.StylePriority.UseBorders = False
        Me.xrtableCellTenLop.StylePriority.UseFont = False
        Me.xrtableCellTenLop.StylePriority.UseTextAlignment = False
        Me.xrtableCellTenLop.Text = "TÊN KHOA /  KHÓA"
        Me.xrtableCellTenLop.TextAlignment = DevExpress.XtraPrinting.TextAlignment.BottomCenter
        Me.xrtableCellTenLop.Weight = 0.5706764415838759R
        '
        'XrTableCell20
        '
        Me.XrTableCell20.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell20.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell20.Name = "XrTableCell20"
        Me.XrTableCell20.StylePriority.UseBorders = False
        Me.XrTableCell20.StylePriority.UseFont = False
        Me.XrTableCell20.StylePriority.UseTextAlignment = False
        Me.XrTableCell20.Text = "TỔNG SỐ LỚP"
        Me.XrTableCell20.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrTableCell20.Weight = 0.471386978546086R
        '
        'XrTableCell21
        '
        Me.XrTableCell21.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell21.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell21.Name = "XrTableCell21"
        Me.XrTableCell21.StylePriority.UseBorders = False
        Me.XrTableCell21.StylePriority.UseFont = False
        Me.XrTableCell21.StylePriority.UseTextAlignment = False
        Me.XrTableCell21.Text = "TỔNG SỐ HSSV"
        Me.XrTableCell21.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrTableCell21.Weight = 0.5280529553080339R
        '
        'tGhiChu
        '
        Me.tGhiChu.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.tGhiChu.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.tGhiChu.Name = "tGhiChu"
        Me.tGhiChu.StylePriority.UseBorders = False
        Me.tGhiChu.StylePriority.UseFont = False
        Me.tGhiChu.StylePriority.UseTextAlignment = False
        Me.tGhiChu.Text = "Ghi chú"
        Me.tGhiChu.TextAlignment = DevExpress.XtraPrinting.TextAlignment.BottomCenter
        Me.tGhiChu.Weight = 2.5360157311722458R
        '
        'XrTableRowBottom
        '
        Me.XrTableRowBottom.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell24, Me.XrTableCell25, Me.XrTableCell14, Me.XrTableCell16, Me.XrTableCell27, Me.XrTableCell11, Me.XrTableCell28, Me.XrTableCell29, Me.bGhi_chu})
        Me.XrTableRowBottom.Name = "XrTableRowBottom"
        Me.XrTableRowBottom.Weight = 1.0R
        '
        'XrTableCell24
        '
        Me.XrTableCell24.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell24.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell24.Name = "XrTableCell24"
        Me.XrTableCell24.StylePriority.UseBorders = False
        Me.XrTableCell24.StylePriority.UseFont = False
        Me.XrTableCell24.Weight = 0.20563005252343394R
        '
        'XrTableCell25
        '
        Me.XrTableCell25.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell25.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell25.Name = "XrTableCell25"
        Me.XrTableCell25.StylePriority.UseBorders = False
        Me.XrTableCell25.StylePriority.UseFont = False
        Me.XrTableCell25.Weight = 0.570676441583876R
        '
        'XrTableCell14
        '
        Me.XrTableCell14.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell14.Font = New System.Drawing.Font("Times New Roman", 11.0!)
        Me.XrTableCell14.Name = "XrTableCell14"
        Me.XrTableCell14.StylePriority.UseBorders = False
        Me.XrTableCell14.StylePriority.UseFont = False
        Me.XrTableCell14.Text = "TỔNG"
        Me.XrTableCell14.Weight = 0.1958759262514128R
        '
        'XrTableCell16
        '
        Me.XrTableCell16.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell16.Font = New System.Drawing.Font("Times New Roman", 11.0!)
        Me.XrTableCell16.Name = "XrTableCell16"
        Me.XrTableCell16.StylePriority.UseBorders = False
        Me.XrTableCell16.StylePriority.UseFont = False
        Me.XrTableCell16.Text = "CĐ"
        Me.XrTableCell16.Weight = 0.14571900083945075R
        '
        'XrTableCell27
        '
        Me.XrTableCell27.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell27.Font = New System.Drawing.Font("Times New Roman", 11.0!)
        Me.XrTableCell27.Name = "XrTableCell27"
        Me.XrTableCell27.StylePriority.UseBorders = False
        Me.XrTableCell27.StylePriority.UseFont = False
        Me.XrTableCell27.StylePriority.UseTextAlignment = False
        Me.XrTableCell27.Text = "TC"
        Me.XrTableCell27.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrTableCell27.Weight = 0.12979205145522246R
        '
        'XrTableCell11
        '
        Me.XrTableCell11.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell11.Font = New System.Drawing.Font("Times New Roman", 11.0!)
        Me.XrTableCell11.Name = "XrTableCell11"
        Me.XrTableCell11.StylePriority.UseBorders = False
        Me.XrTableCell11.StylePriority.UseFont = False
        Me.XrTableCell11.Text = "T.SỐ"
        Me.XrTableCell11.Weight = 0.1814186845159842R
        '
        'XrTableCell28
        '
        Me.XrTableCell28.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell28.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.XrTableCell28.Name = "XrTableCell28"
        Me.XrTableCell28.StylePriority.UseBorders = False
        Me.XrTableCell28.StylePriority.UseFont = False
        Me.XrTableCell28.Text = "NAM"
        Me.XrTableCell28.Weight = 0.17115089100270792R
        '
        'XrTableCell29
        '
        Me.XrTableCell29.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell29.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell29.Name = "XrTableCell29"
        Me.XrTableCell29.StylePriority.UseBorders = False
        Me.XrTableCell29.StylePriority.UseFont = False
        Me.XrTableCell29.Text = "NỮ"
        Me.XrTableCell29.Weight = 0.17548326313638019R
        '
        'bGhi_chu
        '
        Me.bGhi_chu.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.bGhi_chu.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.bGhi_chu.Name = "bGhi_chu"
        Me.bGhi_chu.StylePriority.UseBorders = False
        Me.bGhi_chu.StylePriority.UseFont = False
        Me.bGhi_chu.Weight = 2.5360158478252055R
        '
        'STU_ThongKe_SiSo_New_TomTat
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin, Me.ReportHeader, Me.ReportFooter, Me.grpHeaderTop})
        Me.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.FormattingRuleSheet.AddRange(New DevExpress.XtraReports.UI.FormattingRule() {Me.FormattingRule1})
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(22, 19, 44, 63)
        Me.PageHeight = 827
        Me.PageWidth = 1169
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "10.2"
        CType(Me.XrTableDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StU_ThongKeSiSo_SubReport1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTableFooter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ngay_thang, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTableHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents HSS_Nam As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents Tieu_de_bao_cao As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents XrLine2 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents XrLine1 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents Tieu_de_ten_truong As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Tieu_de_ten_bo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents nguoi_ky2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrTableDetail As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow1 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents STT As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Ten_lop As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents ngay_thang As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents tableRow2 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents tableCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Tieu_de_chuc_danh4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Tieu_de_chuc_danh2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents FormattingRule1 As DevExpress.XtraReports.UI.FormattingRule
    Friend WithEvents Tieu_de1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Lop_TC As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HSSV_TS As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableFooter As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow5 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell8 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Tong_lop_tc As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Tong_HSSV_TS As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Tong_HSSV_Nam As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents grpHeaderTop As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents XrTableHeader As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRowTop As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents xrtableCellTenLop As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell20 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell21 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRowBottom As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell24 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell25 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell27 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell28 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell29 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HSSV_Nu As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Tong_HSSV_Nu As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents USERNAME As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Tieu_de_chuc_danh_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrTableCell14 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell16 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell11 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Lop_tong As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Lop_CD As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Tong_lop_Tong As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Tong_lop_CD As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents sGhiChu As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents dGhiChu As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrSubreport1 As DevExpress.XtraReports.UI.XRSubreport
    Friend WithEvents XrTableCell15 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tGhiChu As DevExpress.XtraReports.UI.XRTableCell
    Private WithEvents StU_ThongKeSiSo_SubReport1 As MeldaDex.STU_ThongKeSiSo_SubReport
    Friend WithEvents bGhi_chu As DevExpress.XtraReports.UI.XRTableCell
End Class
