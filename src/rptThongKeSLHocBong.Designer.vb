<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptThongKeSLHocBong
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
        Dim XrSummary3 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary4 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary6 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary5 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary2 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary9 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary7 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary8 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary10 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary12 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary11 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary13 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary15 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary17 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary19 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary20 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary21 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary22 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary23 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary24 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary25 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary26 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary28 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrTable2 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow4 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell46 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Ten_nganh = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Khoa_hoc = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Tong_sv = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Tong_sv_hb = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Kha = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Gioi = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Xuat_sac = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Ty_le = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Tong_chi_1_thang = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Tong_chi_5_thang = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Tong_tien_phan_bo = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Chenh_lech = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Ghi_chu = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.XrTable1 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow1 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell16 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell19 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell13 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell22 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell31 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell25 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell28 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow3 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell17 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell9 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell20 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell14 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell35 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell23 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell32 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell10 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell26 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell11 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell29 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell12 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow2 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell18 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell21 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell15 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell36 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell34 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell37 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell24 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell33 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell27 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell7 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell30 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell8 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.grhTen_khoa = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.XrTable3 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow5 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell41 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.gTen_khoa = New DevExpress.XtraReports.UI.XRTableCell()
        Me.grfTen_khoa = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.XrTable4 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow6 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell38 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell39 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.gTong_sv = New DevExpress.XtraReports.UI.XRTableCell()
        Me.gTong_sv_hb = New DevExpress.XtraReports.UI.XRTableCell()
        Me.gKha = New DevExpress.XtraReports.UI.XRTableCell()
        Me.gGioi = New DevExpress.XtraReports.UI.XRTableCell()
        Me.gXuatSac = New DevExpress.XtraReports.UI.XRTableCell()
        Me.gTy_le = New DevExpress.XtraReports.UI.XRTableCell()
        Me.gTong_chi_1_thang = New DevExpress.XtraReports.UI.XRTableCell()
        Me.gTong_chi_5_thang = New DevExpress.XtraReports.UI.XRTableCell()
        Me.gTong_tien_phan_bo = New DevExpress.XtraReports.UI.XRTableCell()
        Me.gChenh_lech = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell53 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.XrTable5 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow7 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell40 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell54 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.sTong_sv = New DevExpress.XtraReports.UI.XRTableCell()
        Me.sTong_sv_hb = New DevExpress.XtraReports.UI.XRTableCell()
        Me.sKha = New DevExpress.XtraReports.UI.XRTableCell()
        Me.sGioi = New DevExpress.XtraReports.UI.XRTableCell()
        Me.sXuatSac = New DevExpress.XtraReports.UI.XRTableCell()
        Me.sTy_le = New DevExpress.XtraReports.UI.XRTableCell()
        Me.sTong_chi_1_thang = New DevExpress.XtraReports.UI.XRTableCell()
        Me.sTong_chi_5_thang = New DevExpress.XtraReports.UI.XRTableCell()
        Me.sTong_tien_phan_bo = New DevExpress.XtraReports.UI.XRTableCell()
        Me.sChenh_lech = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell65 = New DevExpress.XtraReports.UI.XRTableCell()
        CType(Me.XrTable2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTable2})
        Me.Detail.Font = New System.Drawing.Font("Times New Roman", 11.0!)
        Me.Detail.HeightF = 25.0!
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Detail.StylePriority.UseBorders = False
        Me.Detail.StylePriority.UseFont = False
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrTable2
        '
        Me.XrTable2.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrTable2.Name = "XrTable2"
        Me.XrTable2.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow4})
        Me.XrTable2.SizeF = New System.Drawing.SizeF(1148.0!, 25.0!)
        '
        'XrTableRow4
        '
        Me.XrTableRow4.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell46, Me.Ten_nganh, Me.Khoa_hoc, Me.Tong_sv, Me.Tong_sv_hb, Me.Kha, Me.Gioi, Me.Xuat_sac, Me.Ty_le, Me.Tong_chi_1_thang, Me.Tong_chi_5_thang, Me.Tong_tien_phan_bo, Me.Chenh_lech, Me.Ghi_chu})
        Me.XrTableRow4.Name = "XrTableRow4"
        Me.XrTableRow4.Weight = 1.0R
        '
        'XrTableCell46
        '
        Me.XrTableCell46.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell46.Name = "XrTableCell46"
        Me.XrTableCell46.StylePriority.UseBorders = False
        Me.XrTableCell46.StylePriority.UseTextAlignment = False
        XrSummary3.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        XrSummary3.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.XrTableCell46.Summary = XrSummary3
        Me.XrTableCell46.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrTableCell46.Weight = 0.09340521848990943R
        '
        'Ten_nganh
        '
        Me.Ten_nganh.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Ten_nganh.Name = "Ten_nganh"
        Me.Ten_nganh.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 0, 0, 0, 100.0!)
        Me.Ten_nganh.StylePriority.UseBorders = False
        Me.Ten_nganh.StylePriority.UsePadding = False
        Me.Ten_nganh.StylePriority.UseTextAlignment = False
        Me.Ten_nganh.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.Ten_nganh.Weight = 0.60116790811359262R
        '
        'Khoa_hoc
        '
        Me.Khoa_hoc.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Khoa_hoc.Font = New System.Drawing.Font("Times New Roman", 11.0!)
        Me.Khoa_hoc.Name = "Khoa_hoc"
        Me.Khoa_hoc.StylePriority.UseBorders = False
        Me.Khoa_hoc.StylePriority.UseFont = False
        Me.Khoa_hoc.StylePriority.UseTextAlignment = False
        Me.Khoa_hoc.Text = "Khoa_hoc"
        Me.Khoa_hoc.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.Khoa_hoc.Weight = 0.15105523963423145R
        '
        'Tong_sv
        '
        Me.Tong_sv.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Tong_sv.Font = New System.Drawing.Font("Times New Roman", 11.0!)
        Me.Tong_sv.Name = "Tong_sv"
        Me.Tong_sv.StylePriority.UseBorders = False
        Me.Tong_sv.StylePriority.UseFont = False
        Me.Tong_sv.StylePriority.UseTextAlignment = False
        Me.Tong_sv.Text = "Tong_sv"
        Me.Tong_sv.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.Tong_sv.Weight = 0.18778127411101341R
        '
        'Tong_sv_hb
        '
        Me.Tong_sv_hb.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Tong_sv_hb.Font = New System.Drawing.Font("Times New Roman", 11.0!)
        Me.Tong_sv_hb.Name = "Tong_sv_hb"
        Me.Tong_sv_hb.StylePriority.UseBorders = False
        Me.Tong_sv_hb.StylePriority.UseFont = False
        Me.Tong_sv_hb.StylePriority.UseTextAlignment = False
        Me.Tong_sv_hb.Text = "Tong_sv_hb"
        Me.Tong_sv_hb.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.Tong_sv_hb.Weight = 0.15317872675453745R
        '
        'Kha
        '
        Me.Kha.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Kha.Font = New System.Drawing.Font("Times New Roman", 11.0!)
        Me.Kha.Name = "Kha"
        Me.Kha.StylePriority.UseBorders = False
        Me.Kha.StylePriority.UseFont = False
        Me.Kha.StylePriority.UseTextAlignment = False
        Me.Kha.Text = "Kha"
        Me.Kha.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.Kha.Weight = 0.14877981923598446R
        '
        'Gioi
        '
        Me.Gioi.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Gioi.Font = New System.Drawing.Font("Times New Roman", 11.0!)
        Me.Gioi.Name = "Gioi"
        Me.Gioi.StylePriority.UseBorders = False
        Me.Gioi.StylePriority.UseFont = False
        Me.Gioi.StylePriority.UseTextAlignment = False
        Me.Gioi.Text = "Gioi"
        Me.Gioi.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.Gioi.Weight = 0.13340597784062297R
        '
        'Xuat_sac
        '
        Me.Xuat_sac.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Xuat_sac.Font = New System.Drawing.Font("Times New Roman", 11.0!)
        Me.Xuat_sac.Name = "Xuat_sac"
        Me.Xuat_sac.StylePriority.UseBorders = False
        Me.Xuat_sac.StylePriority.UseFont = False
        Me.Xuat_sac.StylePriority.UseTextAlignment = False
        Me.Xuat_sac.Text = "Xuat_sac"
        Me.Xuat_sac.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.Xuat_sac.Weight = 0.21267379867075211R
        '
        'Ty_le
        '
        Me.Ty_le.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Ty_le.Font = New System.Drawing.Font("Times New Roman", 11.0!)
        Me.Ty_le.Name = "Ty_le"
        Me.Ty_le.StylePriority.UseBorders = False
        Me.Ty_le.StylePriority.UseFont = False
        Me.Ty_le.StylePriority.UseTextAlignment = False
        Me.Ty_le.Text = "Ty_le"
        Me.Ty_le.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.Ty_le.Weight = 0.12459608071357114R
        '
        'Tong_chi_1_thang
        '
        Me.Tong_chi_1_thang.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Tong_chi_1_thang.Font = New System.Drawing.Font("Times New Roman", 11.0!)
        Me.Tong_chi_1_thang.Name = "Tong_chi_1_thang"
        Me.Tong_chi_1_thang.StylePriority.UseBorders = False
        Me.Tong_chi_1_thang.StylePriority.UseFont = False
        Me.Tong_chi_1_thang.StylePriority.UseTextAlignment = False
        Me.Tong_chi_1_thang.Text = "Tong_chi_1_thang"
        Me.Tong_chi_1_thang.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.Tong_chi_1_thang.Weight = 0.22662143507900978R
        '
        'Tong_chi_5_thang
        '
        Me.Tong_chi_5_thang.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Tong_chi_5_thang.Font = New System.Drawing.Font("Times New Roman", 11.0!)
        Me.Tong_chi_5_thang.Name = "Tong_chi_5_thang"
        Me.Tong_chi_5_thang.StylePriority.UseBorders = False
        Me.Tong_chi_5_thang.StylePriority.UseFont = False
        Me.Tong_chi_5_thang.StylePriority.UseTextAlignment = False
        Me.Tong_chi_5_thang.Text = "Tong_chi_5_thang"
        Me.Tong_chi_5_thang.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.Tong_chi_5_thang.Weight = 0.25000006645814049R
        '
        'Tong_tien_phan_bo
        '
        Me.Tong_tien_phan_bo.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Tong_tien_phan_bo.Font = New System.Drawing.Font("Times New Roman", 11.0!)
        Me.Tong_tien_phan_bo.Name = "Tong_tien_phan_bo"
        Me.Tong_tien_phan_bo.StylePriority.UseBorders = False
        Me.Tong_tien_phan_bo.StylePriority.UseFont = False
        Me.Tong_tien_phan_bo.StylePriority.UseTextAlignment = False
        Me.Tong_tien_phan_bo.Text = "Tong_tien_phan_bo"
        Me.Tong_tien_phan_bo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.Tong_tien_phan_bo.Weight = 0.24455554975449831R
        '
        'Chenh_lech
        '
        Me.Chenh_lech.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Chenh_lech.Font = New System.Drawing.Font("Times New Roman", 11.0!)
        Me.Chenh_lech.Name = "Chenh_lech"
        Me.Chenh_lech.StylePriority.UseBorders = False
        Me.Chenh_lech.StylePriority.UseFont = False
        Me.Chenh_lech.StylePriority.UseTextAlignment = False
        Me.Chenh_lech.Text = "Chenh_lech"
        Me.Chenh_lech.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.Chenh_lech.Weight = 0.27722137398005364R
        '
        'Ghi_chu
        '
        Me.Ghi_chu.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Ghi_chu.Name = "Ghi_chu"
        Me.Ghi_chu.StylePriority.UseBorders = False
        Me.Ghi_chu.StylePriority.UseTextAlignment = False
        Me.Ghi_chu.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.Ghi_chu.Weight = 0.19555753116408292R
        '
        'TopMargin
        '
        Me.TopMargin.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel2, Me.XrLabel1})
        Me.TopMargin.Font = New System.Drawing.Font("Times New Roman", 12.0!)
        Me.TopMargin.HeightF = 92.0!
        Me.TopMargin.Name = "TopMargin"
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.TopMargin.StylePriority.UseFont = False
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel2
        '
        Me.XrLabel2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Italic)
        Me.XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 57.25001!)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel2.SizeF = New System.Drawing.SizeF(1148.0!, 25.0!)
        Me.XrLabel2.StylePriority.UseFont = False
        Me.XrLabel2.StylePriority.UseTextAlignment = False
        Me.XrLabel2.Text = "(Kèm theo Quyết định số      /QĐ-ĐHXYZ, ngày     tháng     năm      V/v Cấp học " & _
    "bổng khuyến khích học tập cho sinh viên hệ chính quy, học kỳ I năm 2015-2016)"
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'XrLabel1
        '
        Me.XrLabel1.Font = New System.Drawing.Font("Times New Roman", 14.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 32.25001!)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel1.SizeF = New System.Drawing.SizeF(1148.0!, 25.0!)
        Me.XrLabel1.StylePriority.UseFont = False
        Me.XrLabel1.StylePriority.UseTextAlignment = False
        Me.XrLabel1.Text = "THỐNG KÊ SỐ LƯỢNG CẤP HỌC BỔNG KHUYẾN KHÍCH HỌC TẬP HỌC KỲ 1 NĂM HỌC 2015-2016"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'BottomMargin
        '
        Me.BottomMargin.HeightF = 56.0!
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrTable1
        '
        Me.XrTable1.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        Me.XrTable1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 9.0!)
        Me.XrTable1.Name = "XrTable1"
        Me.XrTable1.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow1, Me.XrTableRow3, Me.XrTableRow2})
        Me.XrTable1.SizeF = New System.Drawing.SizeF(1148.0!, 75.0!)
        Me.XrTable1.StylePriority.UseFont = False
        Me.XrTable1.StylePriority.UseTextAlignment = False
        Me.XrTable1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrTableRow1
        '
        Me.XrTableRow1.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableRow1.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell16, Me.XrTableCell1, Me.XrTableCell19, Me.XrTableCell13, Me.XrTableCell22, Me.XrTableCell31, Me.XrTableCell2, Me.XrTableCell25, Me.XrTableCell4, Me.XrTableCell28, Me.XrTableCell3})
        Me.XrTableRow1.Name = "XrTableRow1"
        Me.XrTableRow1.StylePriority.UseBorders = False
        Me.XrTableRow1.Weight = 1.0R
        '
        'XrTableCell16
        '
        Me.XrTableCell16.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell16.Name = "XrTableCell16"
        Me.XrTableCell16.StylePriority.UseBorders = False
        Me.XrTableCell16.Weight = 0.093405219553239658R
        '
        'XrTableCell1
        '
        Me.XrTableCell1.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell1.Name = "XrTableCell1"
        Me.XrTableCell1.StylePriority.UseBorders = False
        Me.XrTableCell1.Weight = 0.60116803144560975R
        '
        'XrTableCell19
        '
        Me.XrTableCell19.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell19.Name = "XrTableCell19"
        Me.XrTableCell19.StylePriority.UseBorders = False
        Me.XrTableCell19.Weight = 0.15105504040701888R
        '
        'XrTableCell13
        '
        Me.XrTableCell13.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell13.CanShrink = True
        Me.XrTableCell13.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell13.Name = "XrTableCell13"
        Me.XrTableCell13.StylePriority.UseBorders = False
        Me.XrTableCell13.StylePriority.UseFont = False
        Me.XrTableCell13.StylePriority.UseTextAlignment = False
        Me.XrTableCell13.Text = "TỔNG SỐ"
        Me.XrTableCell13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrTableCell13.Weight = 0.18778124699609209R
        '
        'XrTableCell22
        '
        Me.XrTableCell22.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell22.Name = "XrTableCell22"
        Me.XrTableCell22.StylePriority.UseBorders = False
        Me.XrTableCell22.Text = "SỐ SV ĐƯỢC HB KKHT"
        Me.XrTableCell22.Weight = 0.64803837513674431R
        '
        'XrTableCell31
        '
        Me.XrTableCell31.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell31.Name = "XrTableCell31"
        Me.XrTableCell31.StylePriority.UseBorders = False
        Me.XrTableCell31.Weight = 0.12459609872372727R
        '
        'XrTableCell2
        '
        Me.XrTableCell2.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell2.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell2.Name = "XrTableCell2"
        Me.XrTableCell2.StylePriority.UseBorders = False
        Me.XrTableCell2.StylePriority.UseFont = False
        Me.XrTableCell2.Text = "TỔNG TIỀN"
        Me.XrTableCell2.Weight = 0.22662147302660789R
        '
        'XrTableCell25
        '
        Me.XrTableCell25.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell25.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell25.Name = "XrTableCell25"
        Me.XrTableCell25.StylePriority.UseBorders = False
        Me.XrTableCell25.StylePriority.UseFont = False
        Me.XrTableCell25.StylePriority.UseTextAlignment = False
        Me.XrTableCell25.Text = "TỔNG TIỀN"
        Me.XrTableCell25.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrTableCell25.Weight = 0.25000005981232651R
        '
        'XrTableCell4
        '
        Me.XrTableCell4.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell4.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell4.Name = "XrTableCell4"
        Me.XrTableCell4.StylePriority.UseBorders = False
        Me.XrTableCell4.StylePriority.UseFont = False
        Me.XrTableCell4.StylePriority.UseTextAlignment = False
        Me.XrTableCell4.Text = "TỔNG"
        Me.XrTableCell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrTableCell4.Weight = 0.24455570260822151R
        '
        'XrTableCell28
        '
        Me.XrTableCell28.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell28.Name = "XrTableCell28"
        Me.XrTableCell28.StylePriority.UseBorders = False
        Me.XrTableCell28.Text = "CHÊNH"
        Me.XrTableCell28.Weight = 0.27722136733423958R
        '
        'XrTableCell3
        '
        Me.XrTableCell3.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell3.Name = "XrTableCell3"
        Me.XrTableCell3.StylePriority.UseBorders = False
        Me.XrTableCell3.Text = "GHI"
        Me.XrTableCell3.Weight = 0.19555738495617378R
        '
        'XrTableRow3
        '
        Me.XrTableRow3.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell17, Me.XrTableCell9, Me.XrTableCell20, Me.XrTableCell14, Me.XrTableCell35, Me.XrTableCell23, Me.XrTableCell32, Me.XrTableCell10, Me.XrTableCell26, Me.XrTableCell11, Me.XrTableCell29, Me.XrTableCell12})
        Me.XrTableRow3.Name = "XrTableRow3"
        Me.XrTableRow3.Weight = 1.0R
        '
        'XrTableCell17
        '
        Me.XrTableCell17.Borders = DevExpress.XtraPrinting.BorderSide.Left
        Me.XrTableCell17.Name = "XrTableCell17"
        Me.XrTableCell17.StylePriority.UseBorders = False
        Me.XrTableCell17.StylePriority.UseTextAlignment = False
        Me.XrTableCell17.Text = "STT"
        Me.XrTableCell17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrTableCell17.Weight = 0.093405219553239686R
        '
        'XrTableCell9
        '
        Me.XrTableCell9.Borders = DevExpress.XtraPrinting.BorderSide.Left
        Me.XrTableCell9.Name = "XrTableCell9"
        Me.XrTableCell9.StylePriority.UseBorders = False
        Me.XrTableCell9.StylePriority.UseTextAlignment = False
        Me.XrTableCell9.Text = "NGÀNH"
        Me.XrTableCell9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrTableCell9.Weight = 0.60116803144560975R
        '
        'XrTableCell20
        '
        Me.XrTableCell20.Borders = DevExpress.XtraPrinting.BorderSide.Left
        Me.XrTableCell20.Name = "XrTableCell20"
        Me.XrTableCell20.StylePriority.UseBorders = False
        Me.XrTableCell20.Text = "KHÓA"
        Me.XrTableCell20.Weight = 0.15105504040701888R
        '
        'XrTableCell14
        '
        Me.XrTableCell14.Borders = DevExpress.XtraPrinting.BorderSide.Left
        Me.XrTableCell14.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell14.Multiline = True
        Me.XrTableCell14.Name = "XrTableCell14"
        Me.XrTableCell14.StylePriority.UseBorders = False
        Me.XrTableCell14.StylePriority.UseFont = False
        Me.XrTableCell14.StylePriority.UseTextAlignment = False
        Me.XrTableCell14.Text = "SV XÉT"
        Me.XrTableCell14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrTableCell14.Weight = 0.18778124699609209R
        '
        'XrTableCell35
        '
        Me.XrTableCell35.Borders = DevExpress.XtraPrinting.BorderSide.Left
        Me.XrTableCell35.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell35.Name = "XrTableCell35"
        Me.XrTableCell35.StylePriority.UseBorders = False
        Me.XrTableCell35.StylePriority.UseFont = False
        Me.XrTableCell35.Text = "TỔNG"
        Me.XrTableCell35.Weight = 0.15317869492108799R
        '
        'XrTableCell23
        '
        Me.XrTableCell23.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell23.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell23.Name = "XrTableCell23"
        Me.XrTableCell23.StylePriority.UseBorders = False
        Me.XrTableCell23.StylePriority.UseFont = False
        Me.XrTableCell23.Text = "TRONG ĐÓ"
        Me.XrTableCell23.Weight = 0.4948596802156552R
        '
        'XrTableCell32
        '
        Me.XrTableCell32.Borders = DevExpress.XtraPrinting.BorderSide.Left
        Me.XrTableCell32.Name = "XrTableCell32"
        Me.XrTableCell32.StylePriority.UseBorders = False
        Me.XrTableCell32.Text = "TỶ LỆ"
        Me.XrTableCell32.Weight = 0.12459609872372727R
        '
        'XrTableCell10
        '
        Me.XrTableCell10.Borders = DevExpress.XtraPrinting.BorderSide.Left
        Me.XrTableCell10.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell10.Name = "XrTableCell10"
        Me.XrTableCell10.StylePriority.UseBorders = False
        Me.XrTableCell10.StylePriority.UseFont = False
        Me.XrTableCell10.Text = "MỘT"
        Me.XrTableCell10.Weight = 0.22662147302660789R
        '
        'XrTableCell26
        '
        Me.XrTableCell26.Borders = DevExpress.XtraPrinting.BorderSide.Left
        Me.XrTableCell26.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell26.Name = "XrTableCell26"
        Me.XrTableCell26.StylePriority.UseBorders = False
        Me.XrTableCell26.StylePriority.UseFont = False
        Me.XrTableCell26.StylePriority.UseTextAlignment = False
        Me.XrTableCell26.Text = "CHI"
        Me.XrTableCell26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrTableCell26.Weight = 0.25000005981232651R
        '
        'XrTableCell11
        '
        Me.XrTableCell11.Borders = DevExpress.XtraPrinting.BorderSide.Left
        Me.XrTableCell11.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell11.Name = "XrTableCell11"
        Me.XrTableCell11.StylePriority.UseBorders = False
        Me.XrTableCell11.StylePriority.UseFont = False
        Me.XrTableCell11.StylePriority.UseTextAlignment = False
        Me.XrTableCell11.Text = "TIỀN"
        Me.XrTableCell11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrTableCell11.Weight = 0.24455570260822151R
        '
        'XrTableCell29
        '
        Me.XrTableCell29.Borders = DevExpress.XtraPrinting.BorderSide.Left
        Me.XrTableCell29.Name = "XrTableCell29"
        Me.XrTableCell29.StylePriority.UseBorders = False
        Me.XrTableCell29.StylePriority.UseTextAlignment = False
        Me.XrTableCell29.Text = "LỆCH"
        Me.XrTableCell29.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrTableCell29.Weight = 0.27722136733423958R
        '
        'XrTableCell12
        '
        Me.XrTableCell12.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell12.Name = "XrTableCell12"
        Me.XrTableCell12.StylePriority.UseBorders = False
        Me.XrTableCell12.StylePriority.UseTextAlignment = False
        Me.XrTableCell12.Text = "CHÚ"
        Me.XrTableCell12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrTableCell12.Weight = 0.19555738495617378R
        '
        'XrTableRow2
        '
        Me.XrTableRow2.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell18, Me.XrTableCell5, Me.XrTableCell21, Me.XrTableCell15, Me.XrTableCell36, Me.XrTableCell34, Me.XrTableCell37, Me.XrTableCell24, Me.XrTableCell33, Me.XrTableCell6, Me.XrTableCell27, Me.XrTableCell7, Me.XrTableCell30, Me.XrTableCell8})
        Me.XrTableRow2.Name = "XrTableRow2"
        Me.XrTableRow2.Weight = 1.0R
        '
        'XrTableCell18
        '
        Me.XrTableCell18.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell18.Name = "XrTableCell18"
        Me.XrTableCell18.StylePriority.UseBorders = False
        Me.XrTableCell18.Weight = 0.093405219553239658R
        '
        'XrTableCell5
        '
        Me.XrTableCell5.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell5.Name = "XrTableCell5"
        Me.XrTableCell5.StylePriority.UseBorders = False
        Me.XrTableCell5.Weight = 0.60116803144560975R
        '
        'XrTableCell21
        '
        Me.XrTableCell21.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell21.Name = "XrTableCell21"
        Me.XrTableCell21.StylePriority.UseBorders = False
        Me.XrTableCell21.Weight = 0.15105504040701888R
        '
        'XrTableCell15
        '
        Me.XrTableCell15.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell15.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell15.Name = "XrTableCell15"
        Me.XrTableCell15.StylePriority.UseBorders = False
        Me.XrTableCell15.StylePriority.UseFont = False
        Me.XrTableCell15.StylePriority.UseTextAlignment = False
        Me.XrTableCell15.Text = "KQRL"
        Me.XrTableCell15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrTableCell15.Weight = 0.18778124699609209R
        '
        'XrTableCell36
        '
        Me.XrTableCell36.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell36.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell36.Name = "XrTableCell36"
        Me.XrTableCell36.StylePriority.UseBorders = False
        Me.XrTableCell36.StylePriority.UseFont = False
        Me.XrTableCell36.Text = "SỐ"
        Me.XrTableCell36.Weight = 0.15317869492108799R
        '
        'XrTableCell34
        '
        Me.XrTableCell34.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell34.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell34.Name = "XrTableCell34"
        Me.XrTableCell34.StylePriority.UseBorders = False
        Me.XrTableCell34.StylePriority.UseFont = False
        Me.XrTableCell34.Text = "KHÁ"
        Me.XrTableCell34.Weight = 0.14877981494943449R
        '
        'XrTableCell37
        '
        Me.XrTableCell37.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell37.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell37.Name = "XrTableCell37"
        Me.XrTableCell37.StylePriority.UseBorders = False
        Me.XrTableCell37.StylePriority.UseFont = False
        Me.XrTableCell37.Text = "GIỎI"
        Me.XrTableCell37.Weight = 0.13340597237444102R
        '
        'XrTableCell24
        '
        Me.XrTableCell24.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell24.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell24.Name = "XrTableCell24"
        Me.XrTableCell24.StylePriority.UseBorders = False
        Me.XrTableCell24.StylePriority.UseFont = False
        Me.XrTableCell24.Text = "XUẤT SẮC"
        Me.XrTableCell24.Weight = 0.21267389289178085R
        '
        'XrTableCell33
        '
        Me.XrTableCell33.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell33.Name = "XrTableCell33"
        Me.XrTableCell33.StylePriority.UseBorders = False
        Me.XrTableCell33.Weight = 0.12459609872372727R
        '
        'XrTableCell6
        '
        Me.XrTableCell6.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell6.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell6.Name = "XrTableCell6"
        Me.XrTableCell6.StylePriority.UseBorders = False
        Me.XrTableCell6.StylePriority.UseFont = False
        Me.XrTableCell6.Text = "THÁNG"
        Me.XrTableCell6.Weight = 0.22662147302660789R
        '
        'XrTableCell27
        '
        Me.XrTableCell27.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell27.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell27.Name = "XrTableCell27"
        Me.XrTableCell27.StylePriority.UseBorders = False
        Me.XrTableCell27.StylePriority.UseFont = False
        Me.XrTableCell27.StylePriority.UseTextAlignment = False
        Me.XrTableCell27.Text = "(5 THÁNG)"
        Me.XrTableCell27.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrTableCell27.Weight = 0.25000005981232651R
        '
        'XrTableCell7
        '
        Me.XrTableCell7.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell7.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell7.Name = "XrTableCell7"
        Me.XrTableCell7.StylePriority.UseBorders = False
        Me.XrTableCell7.StylePriority.UseFont = False
        Me.XrTableCell7.StylePriority.UseTextAlignment = False
        Me.XrTableCell7.Text = "PHÂN BỐ"
        Me.XrTableCell7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrTableCell7.Weight = 0.24455570260822151R
        '
        'XrTableCell30
        '
        Me.XrTableCell30.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell30.Name = "XrTableCell30"
        Me.XrTableCell30.StylePriority.UseBorders = False
        Me.XrTableCell30.StylePriority.UseTextAlignment = False
        Me.XrTableCell30.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrTableCell30.Weight = 0.27722136733423958R
        '
        'XrTableCell8
        '
        Me.XrTableCell8.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell8.Name = "XrTableCell8"
        Me.XrTableCell8.StylePriority.UseBorders = False
        Me.XrTableCell8.StylePriority.UseTextAlignment = False
        Me.XrTableCell8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrTableCell8.Weight = 0.19555738495617378R
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTable1})
        Me.PageHeader.HeightF = 84.0!
        Me.PageHeader.Name = "PageHeader"
        '
        'grhTen_khoa
        '
        Me.grhTen_khoa.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTable3})
        Me.grhTen_khoa.HeightF = 45.00001!
        Me.grhTen_khoa.Name = "grhTen_khoa"
        '
        'XrTable3
        '
        Me.XrTable3.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrTable3.Name = "XrTable3"
        Me.XrTable3.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow5})
        Me.XrTable3.SizeF = New System.Drawing.SizeF(1148.0!, 45.00001!)
        '
        'XrTableRow5
        '
        Me.XrTableRow5.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell41, Me.gTen_khoa})
        Me.XrTableRow5.Name = "XrTableRow5"
        Me.XrTableRow5.Weight = 1.0R
        '
        'XrTableCell41
        '
        Me.XrTableCell41.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell41.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell41.Name = "XrTableCell41"
        Me.XrTableCell41.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 100.0!)
        Me.XrTableCell41.StylePriority.UseBorders = False
        Me.XrTableCell41.StylePriority.UseFont = False
        Me.XrTableCell41.StylePriority.UsePadding = False
        Me.XrTableCell41.StylePriority.UseTextAlignment = False
        Me.XrTableCell41.Text = "TÊN KHOA: "
        Me.XrTableCell41.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrTableCell41.Weight = 2.6579003906249996R
        '
        'gTen_khoa
        '
        Me.gTen_khoa.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.gTen_khoa.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.gTen_khoa.Name = "gTen_khoa"
        Me.gTen_khoa.StylePriority.UseBorders = False
        Me.gTen_khoa.StylePriority.UseFont = False
        Me.gTen_khoa.StylePriority.UseTextAlignment = False
        Me.gTen_khoa.Text = "VẬT LÝ"
        Me.gTen_khoa.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.gTen_khoa.Weight = 8.822099609374998R
        '
        'grfTen_khoa
        '
        Me.grfTen_khoa.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTable4})
        Me.grfTen_khoa.Font = New System.Drawing.Font("Times New Roman", 12.0!)
        Me.grfTen_khoa.HeightF = 25.0!
        Me.grfTen_khoa.Name = "grfTen_khoa"
        Me.grfTen_khoa.StylePriority.UseFont = False
        '
        'XrTable4
        '
        Me.XrTable4.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.XrTable4.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrTable4.Name = "XrTable4"
        Me.XrTable4.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow6})
        Me.XrTable4.SizeF = New System.Drawing.SizeF(1148.0!, 25.0!)
        Me.XrTable4.StylePriority.UseFont = False
        '
        'XrTableRow6
        '
        Me.XrTableRow6.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell38, Me.XrTableCell39, Me.gTong_sv, Me.gTong_sv_hb, Me.gKha, Me.gGioi, Me.gXuatSac, Me.gTy_le, Me.gTong_chi_1_thang, Me.gTong_chi_5_thang, Me.gTong_tien_phan_bo, Me.gChenh_lech, Me.XrTableCell53})
        Me.XrTableRow6.Name = "XrTableRow6"
        Me.XrTableRow6.Weight = 1.0R
        '
        'XrTableCell38
        '
        Me.XrTableCell38.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell38.Name = "XrTableCell38"
        Me.XrTableCell38.StylePriority.UseBorders = False
        Me.XrTableCell38.StylePriority.UseTextAlignment = False
        XrSummary4.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        Me.XrTableCell38.Summary = XrSummary4
        Me.XrTableCell38.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.XrTableCell38.Weight = 0.093405218489909427R
        '
        'XrTableCell39
        '
        Me.XrTableCell39.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell39.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.XrTableCell39.Name = "XrTableCell39"
        Me.XrTableCell39.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 0, 0, 0, 100.0!)
        Me.XrTableCell39.StylePriority.UseBorders = False
        Me.XrTableCell39.StylePriority.UseFont = False
        Me.XrTableCell39.StylePriority.UsePadding = False
        Me.XrTableCell39.StylePriority.UseTextAlignment = False
        Me.XrTableCell39.Text = "Cộng"
        Me.XrTableCell39.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrTableCell39.Weight = 0.7522231012271255R
        '
        'gTong_sv
        '
        Me.gTong_sv.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.gTong_sv.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        Me.gTong_sv.Name = "gTong_sv"
        Me.gTong_sv.StylePriority.UseBorders = False
        Me.gTong_sv.StylePriority.UseFont = False
        Me.gTong_sv.StylePriority.UseTextAlignment = False
        XrSummary6.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.gTong_sv.Summary = XrSummary6
        Me.gTong_sv.Text = "Tong_sv"
        Me.gTong_sv.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.gTong_sv.Weight = 0.18778132063171181R
        '
        'gTong_sv_hb
        '
        Me.gTong_sv_hb.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.gTong_sv_hb.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        Me.gTong_sv_hb.Name = "gTong_sv_hb"
        Me.gTong_sv_hb.StylePriority.UseBorders = False
        Me.gTong_sv_hb.StylePriority.UseFont = False
        Me.gTong_sv_hb.StylePriority.UseTextAlignment = False
        XrSummary5.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.gTong_sv_hb.Summary = XrSummary5
        Me.gTong_sv_hb.Text = "Tong_sv_hb"
        Me.gTong_sv_hb.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.gTong_sv_hb.Weight = 0.15317872675453745R
        '
        'gKha
        '
        Me.gKha.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.gKha.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        Me.gKha.Name = "gKha"
        Me.gKha.StylePriority.UseBorders = False
        Me.gKha.StylePriority.UseFont = False
        Me.gKha.StylePriority.UseTextAlignment = False
        XrSummary2.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.gKha.Summary = XrSummary2
        Me.gKha.Text = "Kha"
        Me.gKha.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.gKha.Weight = 0.14877981923598446R
        '
        'gGioi
        '
        Me.gGioi.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.gGioi.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        Me.gGioi.Name = "gGioi"
        Me.gGioi.StylePriority.UseBorders = False
        Me.gGioi.StylePriority.UseFont = False
        Me.gGioi.StylePriority.UseTextAlignment = False
        XrSummary9.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.gGioi.Summary = XrSummary9
        Me.gGioi.Text = "Gioi"
        Me.gGioi.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.gGioi.Weight = 0.13340597784062297R
        '
        'gXuatSac
        '
        Me.gXuatSac.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.gXuatSac.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        Me.gXuatSac.Name = "gXuatSac"
        Me.gXuatSac.StylePriority.UseBorders = False
        Me.gXuatSac.StylePriority.UseFont = False
        Me.gXuatSac.StylePriority.UseTextAlignment = False
        XrSummary7.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.gXuatSac.Summary = XrSummary7
        Me.gXuatSac.Text = "Xuat_sac"
        Me.gXuatSac.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.gXuatSac.Weight = 0.21267379867075211R
        '
        'gTy_le
        '
        Me.gTy_le.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.gTy_le.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        Me.gTy_le.Name = "gTy_le"
        Me.gTy_le.StylePriority.UseBorders = False
        Me.gTy_le.StylePriority.UseFont = False
        Me.gTy_le.StylePriority.UseTextAlignment = False
        XrSummary8.Func = DevExpress.XtraReports.UI.SummaryFunc.Custom
        XrSummary8.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.gTy_le.Summary = XrSummary8
        Me.gTy_le.Text = "Ty_le"
        Me.gTy_le.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.gTy_le.Weight = 0.12459608071357114R
        '
        'gTong_chi_1_thang
        '
        Me.gTong_chi_1_thang.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.gTong_chi_1_thang.Font = New System.Drawing.Font("Times New Roman", 11.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.gTong_chi_1_thang.Name = "gTong_chi_1_thang"
        Me.gTong_chi_1_thang.StylePriority.UseBorders = False
        Me.gTong_chi_1_thang.StylePriority.UseFont = False
        Me.gTong_chi_1_thang.StylePriority.UseTextAlignment = False
        XrSummary10.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.gTong_chi_1_thang.Summary = XrSummary10
        Me.gTong_chi_1_thang.Text = "Tong_chi_1_thang"
        Me.gTong_chi_1_thang.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.gTong_chi_1_thang.Weight = 0.22662143507900978R
        '
        'gTong_chi_5_thang
        '
        Me.gTong_chi_5_thang.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.gTong_chi_5_thang.Font = New System.Drawing.Font("Times New Roman", 11.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.gTong_chi_5_thang.Name = "gTong_chi_5_thang"
        Me.gTong_chi_5_thang.StylePriority.UseBorders = False
        Me.gTong_chi_5_thang.StylePriority.UseFont = False
        Me.gTong_chi_5_thang.StylePriority.UseTextAlignment = False
        XrSummary12.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.gTong_chi_5_thang.Summary = XrSummary12
        Me.gTong_chi_5_thang.Text = "Tong_chi_5_thang"
        Me.gTong_chi_5_thang.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.gTong_chi_5_thang.Weight = 0.25000006645814049R
        '
        'gTong_tien_phan_bo
        '
        Me.gTong_tien_phan_bo.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.gTong_tien_phan_bo.Font = New System.Drawing.Font("Times New Roman", 11.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.gTong_tien_phan_bo.Name = "gTong_tien_phan_bo"
        Me.gTong_tien_phan_bo.StylePriority.UseBorders = False
        Me.gTong_tien_phan_bo.StylePriority.UseFont = False
        Me.gTong_tien_phan_bo.StylePriority.UseTextAlignment = False
        XrSummary11.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.gTong_tien_phan_bo.Summary = XrSummary11
        Me.gTong_tien_phan_bo.Text = "Tong_tien_phan_bo"
        Me.gTong_tien_phan_bo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.gTong_tien_phan_bo.Weight = 0.24455554975449831R
        '
        'gChenh_lech
        '
        Me.gChenh_lech.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.gChenh_lech.Font = New System.Drawing.Font("Times New Roman", 11.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.gChenh_lech.Name = "gChenh_lech"
        Me.gChenh_lech.StylePriority.UseBorders = False
        Me.gChenh_lech.StylePriority.UseFont = False
        Me.gChenh_lech.StylePriority.UseTextAlignment = False
        XrSummary13.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.gChenh_lech.Summary = XrSummary13
        Me.gChenh_lech.Text = "Chenh_lech"
        Me.gChenh_lech.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.gChenh_lech.Weight = 0.27722137398005364R
        '
        'XrTableCell53
        '
        Me.XrTableCell53.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell53.Name = "XrTableCell53"
        Me.XrTableCell53.StylePriority.UseBorders = False
        Me.XrTableCell53.StylePriority.UseTextAlignment = False
        Me.XrTableCell53.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrTableCell53.Weight = 0.19555753116408292R
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTable5})
        Me.ReportFooter.HeightF = 25.0!
        Me.ReportFooter.Name = "ReportFooter"
        '
        'XrTable5
        '
        Me.XrTable5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.XrTable5.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.XrTable5.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrTable5.Name = "XrTable5"
        Me.XrTable5.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow7})
        Me.XrTable5.SizeF = New System.Drawing.SizeF(1148.0!, 25.0!)
        Me.XrTable5.StylePriority.UseBackColor = False
        Me.XrTable5.StylePriority.UseFont = False
        '
        'XrTableRow7
        '
        Me.XrTableRow7.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell40, Me.XrTableCell54, Me.sTong_sv, Me.sTong_sv_hb, Me.sKha, Me.sGioi, Me.sXuatSac, Me.sTy_le, Me.sTong_chi_1_thang, Me.sTong_chi_5_thang, Me.sTong_tien_phan_bo, Me.sChenh_lech, Me.XrTableCell65})
        Me.XrTableRow7.Name = "XrTableRow7"
        Me.XrTableRow7.Weight = 1.0R
        '
        'XrTableCell40
        '
        Me.XrTableCell40.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell40.Name = "XrTableCell40"
        Me.XrTableCell40.StylePriority.UseBorders = False
        Me.XrTableCell40.StylePriority.UseTextAlignment = False
        XrSummary15.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        Me.XrTableCell40.Summary = XrSummary15
        Me.XrTableCell40.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.XrTableCell40.Weight = 0.093405218489909427R
        '
        'XrTableCell54
        '
        Me.XrTableCell54.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell54.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.XrTableCell54.Name = "XrTableCell54"
        Me.XrTableCell54.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 0, 0, 0, 100.0!)
        Me.XrTableCell54.StylePriority.UseBorders = False
        Me.XrTableCell54.StylePriority.UseFont = False
        Me.XrTableCell54.StylePriority.UsePadding = False
        Me.XrTableCell54.StylePriority.UseTextAlignment = False
        Me.XrTableCell54.Text = "Tổng toàn trường"
        Me.XrTableCell54.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrTableCell54.Weight = 0.7522231012271255R
        '
        'sTong_sv
        '
        Me.sTong_sv.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.sTong_sv.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        Me.sTong_sv.Name = "sTong_sv"
        Me.sTong_sv.StylePriority.UseBorders = False
        Me.sTong_sv.StylePriority.UseFont = False
        Me.sTong_sv.StylePriority.UseTextAlignment = False
        XrSummary17.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.sTong_sv.Summary = XrSummary17
        Me.sTong_sv.Text = "Tong_sv"
        Me.sTong_sv.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.sTong_sv.Weight = 0.18778132063171181R
        '
        'sTong_sv_hb
        '
        Me.sTong_sv_hb.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.sTong_sv_hb.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        Me.sTong_sv_hb.Name = "sTong_sv_hb"
        Me.sTong_sv_hb.StylePriority.UseBorders = False
        Me.sTong_sv_hb.StylePriority.UseFont = False
        Me.sTong_sv_hb.StylePriority.UseTextAlignment = False
        XrSummary19.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.sTong_sv_hb.Summary = XrSummary19
        Me.sTong_sv_hb.Text = "Tong_sv_hb"
        Me.sTong_sv_hb.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.sTong_sv_hb.Weight = 0.15317872675453745R
        '
        'sKha
        '
        Me.sKha.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.sKha.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        Me.sKha.Name = "sKha"
        Me.sKha.StylePriority.UseBorders = False
        Me.sKha.StylePriority.UseFont = False
        Me.sKha.StylePriority.UseTextAlignment = False
        XrSummary20.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.sKha.Summary = XrSummary20
        Me.sKha.Text = "Kha"
        Me.sKha.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.sKha.Weight = 0.14877981923598446R
        '
        'sGioi
        '
        Me.sGioi.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.sGioi.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        Me.sGioi.Name = "sGioi"
        Me.sGioi.StylePriority.UseBorders = False
        Me.sGioi.StylePriority.UseFont = False
        Me.sGioi.StylePriority.UseTextAlignment = False
        XrSummary21.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.sGioi.Summary = XrSummary21
        Me.sGioi.Text = "Gioi"
        Me.sGioi.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.sGioi.Weight = 0.13340597784062297R
        '
        'sXuatSac
        '
        Me.sXuatSac.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.sXuatSac.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        Me.sXuatSac.Name = "sXuatSac"
        Me.sXuatSac.StylePriority.UseBorders = False
        Me.sXuatSac.StylePriority.UseFont = False
        Me.sXuatSac.StylePriority.UseTextAlignment = False
        XrSummary22.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.sXuatSac.Summary = XrSummary22
        Me.sXuatSac.Text = "Xuat_sac"
        Me.sXuatSac.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.sXuatSac.Weight = 0.21267379867075211R
        '
        'sTy_le
        '
        Me.sTy_le.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.sTy_le.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        Me.sTy_le.Name = "sTy_le"
        Me.sTy_le.StylePriority.UseBorders = False
        Me.sTy_le.StylePriority.UseFont = False
        Me.sTy_le.StylePriority.UseTextAlignment = False
        XrSummary23.Func = DevExpress.XtraReports.UI.SummaryFunc.Custom
        XrSummary23.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.sTy_le.Summary = XrSummary23
        Me.sTy_le.Text = "Ty_le"
        Me.sTy_le.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.sTy_le.Weight = 0.12459608071357114R
        '
        'sTong_chi_1_thang
        '
        Me.sTong_chi_1_thang.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.sTong_chi_1_thang.Font = New System.Drawing.Font("Times New Roman", 11.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.sTong_chi_1_thang.Name = "sTong_chi_1_thang"
        Me.sTong_chi_1_thang.StylePriority.UseBorders = False
        Me.sTong_chi_1_thang.StylePriority.UseFont = False
        Me.sTong_chi_1_thang.StylePriority.UseTextAlignment = False
        XrSummary24.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.sTong_chi_1_thang.Summary = XrSummary24
        Me.sTong_chi_1_thang.Text = "Tong_chi_1_thang"
        Me.sTong_chi_1_thang.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.sTong_chi_1_thang.Weight = 0.22662143507900978R
        '
        'sTong_chi_5_thang
        '
        Me.sTong_chi_5_thang.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.sTong_chi_5_thang.Font = New System.Drawing.Font("Times New Roman", 11.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.sTong_chi_5_thang.Name = "sTong_chi_5_thang"
        Me.sTong_chi_5_thang.StylePriority.UseBorders = False
        Me.sTong_chi_5_thang.StylePriority.UseFont = False
        Me.sTong_chi_5_thang.StylePriority.UseTextAlignment = False
        XrSummary25.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.sTong_chi_5_thang.Summary = XrSummary25
        Me.sTong_chi_5_thang.Text = "Tong_chi_5_thang"
        Me.sTong_chi_5_thang.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.sTong_chi_5_thang.Weight = 0.25000006645814049R
        '
        'sTong_tien_phan_bo
        '
        Me.sTong_tien_phan_bo.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.sTong_tien_phan_bo.Font = New System.Drawing.Font("Times New Roman", 11.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.sTong_tien_phan_bo.Name = "sTong_tien_phan_bo"
        Me.sTong_tien_phan_bo.StylePriority.UseBorders = False
        Me.sTong_tien_phan_bo.StylePriority.UseFont = False
        Me.sTong_tien_phan_bo.StylePriority.UseTextAlignment = False
        XrSummary26.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.sTong_tien_phan_bo.Summary = XrSummary26
        Me.sTong_tien_phan_bo.Text = "Tong_tien_phan_bo"
        Me.sTong_tien_phan_bo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.sTong_tien_phan_bo.Weight = 0.24455554975449831R
        '
        'sChenh_lech
        '
        Me.sChenh_lech.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.sChenh_lech.Font = New System.Drawing.Font("Times New Roman", 11.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.sChenh_lech.Name = "sChenh_lech"
        Me.sChenh_lech.StylePriority.UseBorders = False
        Me.sChenh_lech.StylePriority.UseFont = False
        Me.sChenh_lech.StylePriority.UseTextAlignment = False
        XrSummary28.FormatString = "{0:c}"
        XrSummary28.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.sChenh_lech.Summary = XrSummary28
        Me.sChenh_lech.Text = "Chenh_lech"
        Me.sChenh_lech.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.sChenh_lech.Weight = 0.27722137398005364R
        '
        'XrTableCell65
        '
        Me.XrTableCell65.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell65.Name = "XrTableCell65"
        Me.XrTableCell65.StylePriority.UseBorders = False
        Me.XrTableCell65.StylePriority.UseTextAlignment = False
        Me.XrTableCell65.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrTableCell65.Weight = 0.19555753116408292R
        '
        'rptThongKeSLHocBong
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin, Me.PageHeader, Me.grhTen_khoa, Me.grfTen_khoa, Me.ReportFooter})
        Me.Font = New System.Drawing.Font("Times New Roman", 12.0!)
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(6, 15, 92, 56)
        Me.PageHeight = 827
        Me.PageWidth = 1169
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "10.1"
        CType(Me.XrTable2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrTable1 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow1 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow3 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell9 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell10 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell11 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell12 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell16 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell19 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell13 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell22 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell31 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell25 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell28 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell17 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell20 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell14 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell23 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell32 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell26 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell29 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow2 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell18 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell21 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell15 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell24 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell33 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell27 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell30 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell8 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell35 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell36 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell34 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell37 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents XrTable2 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow4 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents Tong_sv As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Xuat_sac As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Ghi_chu As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents grhTen_khoa As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents XrTable3 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow5 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell41 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents gTen_khoa As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Ten_nganh As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Kha As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Tong_chi_1_thang As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Tong_tien_phan_bo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell46 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Khoa_hoc As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Tong_sv_hb As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Gioi As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Ty_le As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Tong_chi_5_thang As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Chenh_lech As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents grfTen_khoa As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents XrTable4 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow6 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell38 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell39 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents gTong_sv As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents gTong_sv_hb As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents gKha As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents gGioi As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents gXuatSac As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents gTy_le As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents gTong_chi_1_thang As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents gTong_chi_5_thang As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents gTong_tien_phan_bo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents gChenh_lech As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell53 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents XrTable5 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow7 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell40 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell54 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents sTong_sv As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents sTong_sv_hb As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents sKha As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents sGioi As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents sXuatSac As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents sTy_le As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents sTong_chi_1_thang As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents sTong_chi_5_thang As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents sTong_tien_phan_bo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents sChenh_lech As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell65 As DevExpress.XtraReports.UI.XRTableCell
End Class
