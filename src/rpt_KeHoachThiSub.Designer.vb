<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rpt_KeHoachThiSub
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Report Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Report Designer
    'It can be modified using the Report Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim XrSummary1 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary2 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.xrDetail = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow2 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.Buoi_so = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Ten_khoa = New DevExpress.XtraReports.UI.XRTableCell()
        Me.STT = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Buoi_thi = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Ngay_thi = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Ca_thi = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Ma_mon = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Ten_mon = New DevExpress.XtraReports.UI.XRTableCell()
        Me.So_tc = New DevExpress.XtraReports.UI.XRTableCell()
        Me.So_sv = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailGhiChu = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.xrHeader = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow1 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.lbBuoiSoT = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbTenKhoaT = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbSTTT = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbBuoiThiT = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbNgayThiT = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbCaThiT = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbMaHPT = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbTenHPT = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbSoBanGheT = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbGhiChuTop = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow3 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.lbBuoiSoC = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbTenKhoaC = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbSTTC = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbBuoiThiC = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbNgayThiC = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbCaThiC = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbMaHPC = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbTenHPC = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbSoBanGheC = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbGhiChu = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow4 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.lbBuoiSoB = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbTenKhoaB = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbSTTB = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbBuoiThiB = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbNgayThiB = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbCaThiB = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbMaHPB = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbTenHPB = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbSoTC = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbSoSV = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbGhiChuBottom = New DevExpress.XtraReports.UI.XRTableCell()
        CType(Me.xrDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xrHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.xrDetail})
        Me.Detail.HeightF = 20.00001!
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrDetail
        '
        Me.xrDetail.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.xrDetail.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.xrDetail.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.xrDetail.Name = "xrDetail"
        Me.xrDetail.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow2})
        Me.xrDetail.SizeF = New System.Drawing.SizeF(1063.0!, 20.00001!)
        Me.xrDetail.StylePriority.UseBorders = False
        Me.xrDetail.StylePriority.UseFont = False
        Me.xrDetail.StylePriority.UseTextAlignment = False
        Me.xrDetail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrTableRow2
        '
        Me.XrTableRow2.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.Buoi_so, Me.Ten_khoa, Me.STT, Me.Buoi_thi, Me.Ngay_thi, Me.Ca_thi, Me.Ma_mon, Me.Ten_mon, Me.So_tc, Me.So_sv, Me.DetailGhiChu})
        Me.XrTableRow2.Name = "XrTableRow2"
        Me.XrTableRow2.Weight = 1.0R
        '
        'Buoi_so
        '
        Me.Buoi_so.Name = "Buoi_so"
        XrSummary1.Func = DevExpress.XtraReports.UI.SummaryFunc.RunningSum
        Me.Buoi_so.Summary = XrSummary1
        Me.Buoi_so.Weight = 0.10442139425461489R
        '
        'Ten_khoa
        '
        Me.Ten_khoa.Name = "Ten_khoa"
        Me.Ten_khoa.Weight = 0.2681089966354952R
        '
        'STT
        '
        Me.STT.Name = "STT"
        XrSummary2.Func = DevExpress.XtraReports.UI.SummaryFunc.RunningSum
        XrSummary2.Running = DevExpress.XtraReports.UI.SummaryRunning.Page
        Me.STT.Summary = XrSummary2
        Me.STT.Weight = 0.11288799311884326R
        '
        'Buoi_thi
        '
        Me.Buoi_thi.Name = "Buoi_thi"
        Me.Buoi_thi.Weight = 0.10442139633902635R
        '
        'Ngay_thi
        '
        Me.Ngay_thi.Name = "Ngay_thi"
        Me.Ngay_thi.Padding = New DevExpress.XtraPrinting.PaddingInfo(10, 0, 0, 0, 100.0!)
        Me.Ngay_thi.StylePriority.UsePadding = False
        Me.Ngay_thi.StylePriority.UseTextAlignment = False
        Me.Ngay_thi.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.Ngay_thi.Weight = 0.23142038417360344R
        '
        'Ca_thi
        '
        Me.Ca_thi.Name = "Ca_thi"
        Me.Ca_thi.Weight = 0.12982119378345613R
        '
        'Ma_mon
        '
        Me.Ma_mon.Name = "Ma_mon"
        Me.Ma_mon.Weight = 0.2229537966780072R
        '
        'Ten_mon
        '
        Me.Ten_mon.Name = "Ten_mon"
        Me.Ten_mon.Padding = New DevExpress.XtraPrinting.PaddingInfo(10, 0, 0, 0, 100.0!)
        Me.Ten_mon.StylePriority.UsePadding = False
        Me.Ten_mon.StylePriority.UseTextAlignment = False
        Me.Ten_mon.Text = "Phương pháp dạy học Tin học 1"
        Me.Ten_mon.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.Ten_mon.Weight = 0.5051737703020424R
        '
        'So_tc
        '
        Me.So_tc.Name = "So_tc"
        Me.So_tc.Weight = 0.09595479998885961R
        '
        'So_sv
        '
        Me.So_sv.Name = "So_sv"
        Me.So_sv.Weight = 0.09595479815017918R
        '
        'DetailGhiChu
        '
        Me.DetailGhiChu.Name = "DetailGhiChu"
        Me.DetailGhiChu.Weight = 1.1288800035658682R
        '
        'TopMargin
        '
        Me.TopMargin.HeightF = 0.0!
        Me.TopMargin.Name = "TopMargin"
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMargin
        '
        Me.BottomMargin.HeightF = 0.0!
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.xrHeader})
        Me.PageHeader.HeightF = 75.0!
        Me.PageHeader.Name = "PageHeader"
        '
        'xrHeader
        '
        Me.xrHeader.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.xrHeader.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold)
        Me.xrHeader.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.xrHeader.Name = "xrHeader"
        Me.xrHeader.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow1, Me.XrTableRow3, Me.XrTableRow4})
        Me.xrHeader.SizeF = New System.Drawing.SizeF(1063.0!, 75.0!)
        Me.xrHeader.StylePriority.UseBorders = False
        Me.xrHeader.StylePriority.UseFont = False
        Me.xrHeader.StylePriority.UseTextAlignment = False
        Me.xrHeader.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrTableRow1
        '
        Me.XrTableRow1.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.lbBuoiSoT, Me.lbTenKhoaT, Me.lbSTTT, Me.lbBuoiThiT, Me.lbNgayThiT, Me.lbCaThiT, Me.lbMaHPT, Me.lbTenHPT, Me.lbSoBanGheT, Me.lbGhiChuTop})
        Me.XrTableRow1.Name = "XrTableRow1"
        Me.XrTableRow1.Weight = 1.0R
        '
        'lbBuoiSoT
        '
        Me.lbBuoiSoT.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.lbBuoiSoT.Name = "lbBuoiSoT"
        Me.lbBuoiSoT.StylePriority.UseBorders = False
        Me.lbBuoiSoT.StylePriority.UseTextAlignment = False
        Me.lbBuoiSoT.Text = "Buổi"
        Me.lbBuoiSoT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.BottomCenter
        Me.lbBuoiSoT.Weight = 0.10433630127893492R
        '
        'lbTenKhoaT
        '
        Me.lbTenKhoaT.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.lbTenKhoaT.Name = "lbTenKhoaT"
        Me.lbTenKhoaT.StylePriority.UseBorders = False
        Me.lbTenKhoaT.Weight = 0.2678905089275472R
        '
        'lbSTTT
        '
        Me.lbSTTT.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.lbSTTT.Name = "lbSTTT"
        Me.lbSTTT.StylePriority.UseBorders = False
        Me.lbSTTT.Weight = 0.1127960045884248R
        '
        'lbBuoiThiT
        '
        Me.lbBuoiThiT.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.lbBuoiThiT.Name = "lbBuoiThiT"
        Me.lbBuoiThiT.StylePriority.UseBorders = False
        Me.lbBuoiThiT.StylePriority.UseTextAlignment = False
        Me.lbBuoiThiT.Text = "Buổi"
        Me.lbBuoiThiT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.BottomCenter
        Me.lbBuoiThiT.Weight = 0.10433630248134357R
        '
        'lbNgayThiT
        '
        Me.lbNgayThiT.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.lbNgayThiT.Name = "lbNgayThiT"
        Me.lbNgayThiT.StylePriority.UseBorders = False
        Me.lbNgayThiT.Weight = 0.23123181058671444R
        '
        'lbCaThiT
        '
        Me.lbCaThiT.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.lbCaThiT.Name = "lbCaThiT"
        Me.lbCaThiT.StylePriority.UseBorders = False
        Me.lbCaThiT.Weight = 0.12971540049238978R
        '
        'lbMaHPT
        '
        Me.lbMaHPT.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.lbMaHPT.Name = "lbMaHPT"
        Me.lbMaHPT.StylePriority.UseBorders = False
        Me.lbMaHPT.Weight = 0.22277210073143905R
        '
        'lbTenHPT
        '
        Me.lbTenHPT.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.lbTenHPT.Name = "lbTenHPT"
        Me.lbTenHPT.StylePriority.UseBorders = False
        Me.lbTenHPT.Weight = 0.5047621290309683R
        '
        'lbSoBanGheT
        '
        Me.lbSoBanGheT.Name = "lbSoBanGheT"
        Me.lbSoBanGheT.Text = "TT"
        Me.lbSoBanGheT.Weight = 0.1917532101642262R
        '
        'lbGhiChuTop
        '
        Me.lbGhiChuTop.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.lbGhiChuTop.Name = "lbGhiChuTop"
        Me.lbGhiChuTop.StylePriority.UseBorders = False
        Me.lbGhiChuTop.Weight = 1.12796013860976R
        '
        'XrTableRow3
        '
        Me.XrTableRow3.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.lbBuoiSoC, Me.lbTenKhoaC, Me.lbSTTC, Me.lbBuoiThiC, Me.lbNgayThiC, Me.lbCaThiC, Me.lbMaHPC, Me.lbTenHPC, Me.lbSoBanGheC, Me.lbGhiChu})
        Me.XrTableRow3.Name = "XrTableRow3"
        Me.XrTableRow3.Weight = 1.0R
        '
        'lbBuoiSoC
        '
        Me.lbBuoiSoC.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.lbBuoiSoC.Name = "lbBuoiSoC"
        Me.lbBuoiSoC.StylePriority.UseBorders = False
        Me.lbBuoiSoC.StylePriority.UseTextAlignment = False
        Me.lbBuoiSoC.Text = "số"
        Me.lbBuoiSoC.TextAlignment = DevExpress.XtraPrinting.TextAlignment.BottomCenter
        Me.lbBuoiSoC.Weight = 0.10433630344995291R
        '
        'lbTenKhoaC
        '
        Me.lbTenKhoaC.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.lbTenKhoaC.Name = "lbTenKhoaC"
        Me.lbTenKhoaC.StylePriority.UseBorders = False
        Me.lbTenKhoaC.Text = "Khoa QLHP"
        Me.lbTenKhoaC.Weight = 0.26789050892754723R
        '
        'lbSTTC
        '
        Me.lbSTTC.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.lbSTTC.Name = "lbSTTC"
        Me.lbSTTC.StylePriority.UseBorders = False
        Me.lbSTTC.Text = "TT"
        Me.lbSTTC.Weight = 0.11279600241740681R
        '
        'lbBuoiThiC
        '
        Me.lbBuoiThiC.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.lbBuoiThiC.Name = "lbBuoiThiC"
        Me.lbBuoiThiC.StylePriority.UseBorders = False
        Me.lbBuoiThiC.StylePriority.UseTextAlignment = False
        Me.lbBuoiThiC.Text = "thi"
        Me.lbBuoiThiC.TextAlignment = DevExpress.XtraPrinting.TextAlignment.BottomCenter
        Me.lbBuoiThiC.Weight = 0.10433630248134357R
        '
        'lbNgayThiC
        '
        Me.lbNgayThiC.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.lbNgayThiC.Name = "lbNgayThiC"
        Me.lbNgayThiC.StylePriority.UseBorders = False
        Me.lbNgayThiC.Text = "Ngày thi"
        Me.lbNgayThiC.Weight = 0.23123181058671444R
        '
        'lbCaThiC
        '
        Me.lbCaThiC.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.lbCaThiC.Name = "lbCaThiC"
        Me.lbCaThiC.StylePriority.UseBorders = False
        Me.lbCaThiC.Text = "Ca thi"
        Me.lbCaThiC.Weight = 0.12971540049238978R
        '
        'lbMaHPC
        '
        Me.lbMaHPC.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.lbMaHPC.Name = "lbMaHPC"
        Me.lbMaHPC.StylePriority.UseBorders = False
        Me.lbMaHPC.Text = "Mã HP"
        Me.lbMaHPC.Weight = 0.22277210073143905R
        '
        'lbTenHPC
        '
        Me.lbTenHPC.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.lbTenHPC.Name = "lbTenHPC"
        Me.lbTenHPC.StylePriority.UseBorders = False
        Me.lbTenHPC.Text = "Tên học phần"
        Me.lbTenHPC.Weight = 0.5047621290309683R
        '
        'lbSoBanGheC
        '
        Me.lbSoBanGheC.Name = "lbSoBanGheC"
        Me.lbSoBanGheC.Text = "Số bàn/ghế"
        Me.lbSoBanGheC.Weight = 0.1917532101642262R
        '
        'lbGhiChu
        '
        Me.lbGhiChu.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.lbGhiChu.Name = "lbGhiChu"
        Me.lbGhiChu.StylePriority.UseBorders = False
        Me.lbGhiChu.Text = "Ghi chú"
        Me.lbGhiChu.Weight = 1.12796013860976R
        '
        'XrTableRow4
        '
        Me.XrTableRow4.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.lbBuoiSoB, Me.lbTenKhoaB, Me.lbSTTB, Me.lbBuoiThiB, Me.lbNgayThiB, Me.lbCaThiB, Me.lbMaHPB, Me.lbTenHPB, Me.lbSoTC, Me.lbSoSV, Me.lbGhiChuBottom})
        Me.XrTableRow4.Name = "XrTableRow4"
        Me.XrTableRow4.Weight = 1.0R
        '
        'lbBuoiSoB
        '
        Me.lbBuoiSoB.Name = "lbBuoiSoB"
        Me.lbBuoiSoB.Weight = 0.10433630127893492R
        '
        'lbTenKhoaB
        '
        Me.lbTenKhoaB.Name = "lbTenKhoaB"
        Me.lbTenKhoaB.Weight = 0.2678905089275472R
        '
        'lbSTTB
        '
        Me.lbSTTB.Name = "lbSTTB"
        Me.lbSTTB.Weight = 0.1127960045884248R
        '
        'lbBuoiThiB
        '
        Me.lbBuoiThiB.Name = "lbBuoiThiB"
        Me.lbBuoiThiB.Weight = 0.10433630248134357R
        '
        'lbNgayThiB
        '
        Me.lbNgayThiB.Name = "lbNgayThiB"
        Me.lbNgayThiB.Weight = 0.23123181058671444R
        '
        'lbCaThiB
        '
        Me.lbCaThiB.Name = "lbCaThiB"
        Me.lbCaThiB.Weight = 0.12971540049238978R
        '
        'lbMaHPB
        '
        Me.lbMaHPB.Name = "lbMaHPB"
        Me.lbMaHPB.Weight = 0.22277210073143905R
        '
        'lbTenHPB
        '
        Me.lbTenHPB.Name = "lbTenHPB"
        Me.lbTenHPB.StylePriority.UseTextAlignment = False
        Me.lbTenHPB.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.lbTenHPB.Weight = 0.5047621290309683R
        '
        'lbSoTC
        '
        Me.lbSoTC.Name = "lbSoTC"
        Me.lbSoTC.Text = "TC"
        Me.lbSoTC.Weight = 0.0958766050821131R
        '
        'lbSoSV
        '
        Me.lbSoSV.Name = "lbSoSV"
        Me.lbSoSV.Text = "SV"
        Me.lbSoSV.Weight = 0.09587660508211308R
        '
        'lbGhiChuBottom
        '
        Me.lbGhiChuBottom.Name = "lbGhiChuBottom"
        Me.lbGhiChuBottom.Weight = 1.1279601386097617R
        '
        'rpt_KeHoachThiSub
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin, Me.PageHeader})
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(15, 21, 0, 0)
        Me.PageHeight = 850
        Me.PageWidth = 1100
        Me.Version = "10.1"
        CType(Me.xrDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xrHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand

    Friend WithEvents xrHeader As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow1 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents xrDetail As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow2 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents Buoi_so As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Ten_khoa As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Ngay_thi As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Ten_mon As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailGhiChu As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbGhiChuTop As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbBuoiSoT As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbTenKhoaT As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbSTTT As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbMaHPT As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow3 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents lbBuoiSoC As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbTenKhoaC As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbSTTC As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbMaHPC As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbGhiChu As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow4 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents lbBuoiSoB As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbTenKhoaB As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbSTTB As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbMaHPB As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbGhiChuBottom As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbBuoiThiT As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbNgayThiT As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbCaThiT As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbBuoiThiC As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbNgayThiC As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbCaThiC As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbBuoiThiB As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbNgayThiB As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbCaThiB As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents STT As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Buoi_thi As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbTenHPT As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbSoBanGheT As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbTenHPC As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbSoBanGheC As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbTenHPB As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbSoTC As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbSoSV As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Ca_thi As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Ma_mon As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents So_tc As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents So_sv As DevExpress.XtraReports.UI.XRTableCell
End Class
