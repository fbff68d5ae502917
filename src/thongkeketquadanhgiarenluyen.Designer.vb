<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class thongkeketquadanhgiarenluyen
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Designer
    'It can be modified using the Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim XrSummary1 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary2 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary3 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary7 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary4 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary5 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary8 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary6 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrTable7 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow7 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.lbl_nganh = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbl_khoa = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbl_tongsosv = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbl_xuatsac = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbl_tylesuatsac = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbl_tot = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbl_tyletot = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbl_kha = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbl_tylekha = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbl_tbkha = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbl_tyletbkha = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbl_tb = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbl_tyletb = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbl_yeu = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbl_tyleyeu = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbl_kem = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbl_tylekem = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell61 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.XrTable3 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow3 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell7 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable5 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow5 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell16 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell10 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell17 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell12 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell18 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell11 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell19 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell13 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell20 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell15 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell23 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell21 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell22 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell14 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable4 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow4 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell9 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable2 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow2 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable1 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow1 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.GroupHeader1 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.XrTable6 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow6 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.lbl_groupkhoa = New DevExpress.XtraReports.UI.XRTableCell()
        Me.gTen_khoa = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupFooter1 = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.XrTable8 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow8 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell63 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbl_tongsoxetkqrl = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbl_tongxuatsac = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbl_tongtylesuatsac = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbl_tongtot = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbl_tongtyletot = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbl_tongKha = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbl_tongtylekha = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbl_tongtbKha = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbl_tongtyletbkha = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbl_tongtb = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbl_tongtyletb = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbl_tongyeu = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbl_tongtyleyeu = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbl_tongKem = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lbl_tongtylekem = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell80 = New DevExpress.XtraReports.UI.XRTableCell()
        CType(Me.XrTable7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTable7})
        Me.Detail.HeightF = 25.0!
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrTable7
        '
        Me.XrTable7.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTable7.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrTable7.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrTable7.Name = "XrTable7"
        Me.XrTable7.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow7})
        Me.XrTable7.SizeF = New System.Drawing.SizeF(1139.0!, 25.0!)
        Me.XrTable7.StylePriority.UseBorders = False
        Me.XrTable7.StylePriority.UseFont = False
        Me.XrTable7.StylePriority.UseTextAlignment = False
        Me.XrTable7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrTableRow7
        '
        Me.XrTableRow7.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.lbl_nganh, Me.lbl_khoa, Me.lbl_tongsosv, Me.lbl_xuatsac, Me.lbl_tylesuatsac, Me.lbl_tot, Me.lbl_tyletot, Me.lbl_kha, Me.lbl_tylekha, Me.lbl_tbkha, Me.lbl_tyletbkha, Me.lbl_tb, Me.lbl_tyletb, Me.lbl_yeu, Me.lbl_tyleyeu, Me.lbl_kem, Me.lbl_tylekem, Me.XrTableCell61})
        Me.XrTableRow7.Name = "XrTableRow7"
        Me.XrTableRow7.Weight = 1.0R
        '
        'lbl_nganh
        '
        Me.lbl_nganh.Name = "lbl_nganh"
        Me.lbl_nganh.Weight = 0.6291081858421095R
        '
        'lbl_khoa
        '
        Me.lbl_khoa.Name = "lbl_khoa"
        Me.lbl_khoa.Weight = 0.1543873863977319R
        '
        'lbl_tongsosv
        '
        Me.lbl_tongsosv.Name = "lbl_tongsosv"
        Me.lbl_tongsosv.Weight = 0.22515336054239993R
        '
        'lbl_xuatsac
        '
        Me.lbl_xuatsac.Name = "lbl_xuatsac"
        Me.lbl_xuatsac.Weight = 0.1684814822760018R
        '
        'lbl_tylesuatsac
        '
        Me.lbl_tylesuatsac.Name = "lbl_tylesuatsac"
        Me.lbl_tylesuatsac.Weight = 0.16904569991551638R
        '
        'lbl_tot
        '
        Me.lbl_tot.Name = "lbl_tot"
        Me.lbl_tot.Weight = 0.09125484254773153R
        '
        'lbl_tyletot
        '
        Me.lbl_tyletot.Name = "lbl_tyletot"
        Me.lbl_tyletot.Weight = 0.16904562432944353R
        '
        'lbl_kha
        '
        Me.lbl_kha.Name = "lbl_kha"
        Me.lbl_kha.Weight = 0.11484349579683842R
        '
        'lbl_tylekha
        '
        Me.lbl_tylekha.Name = "lbl_tylekha"
        Me.lbl_tylekha.Weight = 0.1690454452624377R
        '
        'lbl_tbkha
        '
        Me.lbl_tbkha.Name = "lbl_tbkha"
        Me.lbl_tbkha.Weight = 0.1413805106926218R
        '
        'lbl_tyletbkha
        '
        Me.lbl_tyletbkha.Name = "lbl_tyletbkha"
        Me.lbl_tyletbkha.Weight = 0.1690453597781887R
        '
        'lbl_tb
        '
        Me.lbl_tb.Name = "lbl_tb"
        Me.lbl_tb.Weight = 0.09125515928936999R
        '
        'lbl_tyletb
        '
        Me.lbl_tyletb.Name = "lbl_tyletb"
        Me.lbl_tyletb.Weight = 0.16904519240902746R
        '
        'lbl_yeu
        '
        Me.lbl_yeu.Name = "lbl_yeu"
        Me.lbl_yeu.Weight = 0.1043176420485467R
        '
        'lbl_tyleyeu
        '
        Me.lbl_tyleyeu.Name = "lbl_tyleyeu"
        Me.lbl_tyleyeu.Weight = 0.16904519240902743R
        '
        'lbl_kem
        '
        Me.lbl_kem.Name = "lbl_kem"
        Me.lbl_kem.Weight = 0.12693105139219468R
        '
        'lbl_tylekem
        '
        Me.lbl_tylekem.Name = "lbl_tylekem"
        Me.lbl_tylekem.Weight = 0.16904345033001597R
        '
        'XrTableCell61
        '
        Me.XrTableCell61.Name = "XrTableCell61"
        Me.XrTableCell61.Weight = 0.1936629788341719R
        '
        'TopMargin
        '
        Me.TopMargin.HeightF = 40.0!
        Me.TopMargin.Name = "TopMargin"
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMargin
        '
        Me.BottomMargin.HeightF = 40.0!
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTable3, Me.XrTable2, Me.XrTable1})
        Me.ReportHeader.HeightF = 158.3333!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'XrTable3
        '
        Me.XrTable3.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTable3.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.XrTable3.LocationFloat = New DevExpress.Utils.PointFloat(3.874302E-05!, 75.0!)
        Me.XrTable3.Name = "XrTable3"
        Me.XrTable3.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow3})
        Me.XrTable3.SizeF = New System.Drawing.SizeF(1139.0!, 83.33334!)
        Me.XrTable3.StylePriority.UseBorders = False
        Me.XrTable3.StylePriority.UseFont = False
        Me.XrTable3.StylePriority.UseTextAlignment = False
        Me.XrTable3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrTableRow3
        '
        Me.XrTableRow3.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell5, Me.XrTableCell4, Me.XrTableCell6, Me.XrTableCell7, Me.XrTableCell3})
        Me.XrTableRow3.Name = "XrTableRow3"
        Me.XrTableRow3.Weight = 1.0R
        '
        'XrTableCell5
        '
        Me.XrTableCell5.Name = "XrTableCell5"
        Me.XrTableCell5.Text = "NGÀNH"
        Me.XrTableCell5.Weight = 0.5853819139596137R
        '
        'XrTableCell4
        '
        Me.XrTableCell4.Name = "XrTableCell4"
        Me.XrTableCell4.Text = "KHÓA"
        Me.XrTableCell4.Weight = 0.14365664943463982R
        '
        'XrTableCell6
        '
        Me.XrTableCell6.Font = New System.Drawing.Font("Times New Roman", 12.0!)
        Me.XrTableCell6.Name = "XrTableCell6"
        Me.XrTableCell6.StylePriority.UseFont = False
        Me.XrTableCell6.Text = "TỔNG SỐ SV XÉT KQRL"
        Me.XrTableCell6.Weight = 0.2095040848006063R
        '
        'XrTableCell7
        '
        Me.XrTableCell7.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTable5, Me.XrTable4})
        Me.XrTableCell7.Name = "XrTableCell7"
        Me.XrTableCell7.Weight = 1.8812556882193465R
        '
        'XrTable5
        '
        Me.XrTable5.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Bottom) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrTable5.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XrTable5.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 40.62501!)
        Me.XrTable5.Name = "XrTable5"
        Me.XrTable5.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow5})
        Me.XrTable5.SizeF = New System.Drawing.SizeF(714.2501!, 42.70833!)
        Me.XrTable5.StylePriority.UseBorders = False
        Me.XrTable5.StylePriority.UseFont = False
        '
        'XrTableRow5
        '
        Me.XrTableRow5.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell16, Me.XrTableCell10, Me.XrTableCell17, Me.XrTableCell12, Me.XrTableCell18, Me.XrTableCell11, Me.XrTableCell19, Me.XrTableCell13, Me.XrTableCell20, Me.XrTableCell15, Me.XrTableCell23, Me.XrTableCell21, Me.XrTableCell22, Me.XrTableCell14})
        Me.XrTableRow5.Name = "XrTableRow5"
        Me.XrTableRow5.Weight = 1.0R
        '
        'XrTableCell16
        '
        Me.XrTableCell16.Name = "XrTableCell16"
        Me.XrTableCell16.Text = "XUẤT SẮC"
        Me.XrTableCell16.Weight = 0.25R
        '
        'XrTableCell10
        '
        Me.XrTableCell10.Name = "XrTableCell10"
        Me.XrTableCell10.Text = "TỶ LỆ %"
        Me.XrTableCell10.Weight = 0.25083650408459074R
        '
        'XrTableCell17
        '
        Me.XrTableCell17.Name = "XrTableCell17"
        Me.XrTableCell17.Text = "TỐT"
        Me.XrTableCell17.Weight = 0.1354079130261349R
        '
        'XrTableCell12
        '
        Me.XrTableCell12.Name = "XrTableCell12"
        Me.XrTableCell12.Text = "TỶ LỆ %"
        Me.XrTableCell12.Weight = 0.25083650408459074R
        '
        'XrTableCell18
        '
        Me.XrTableCell18.Name = "XrTableCell18"
        Me.XrTableCell18.Text = "KHÁ"
        Me.XrTableCell18.Weight = 0.17040925122758194R
        '
        'XrTableCell11
        '
        Me.XrTableCell11.Name = "XrTableCell11"
        Me.XrTableCell11.Text = "TỶ LỆ %"
        Me.XrTableCell11.Weight = 0.25083650408459074R
        '
        'XrTableCell19
        '
        Me.XrTableCell19.Name = "XrTableCell19"
        Me.XrTableCell19.Text = "TB KHÁ"
        Me.XrTableCell19.Weight = 0.20978672606708748R
        '
        'XrTableCell13
        '
        Me.XrTableCell13.Name = "XrTableCell13"
        Me.XrTableCell13.Text = "TỶ LỆ %"
        Me.XrTableCell13.Weight = 0.2508365040845907R
        '
        'XrTableCell20
        '
        Me.XrTableCell20.Name = "XrTableCell20"
        Me.XrTableCell20.Text = "TB"
        Me.XrTableCell20.Weight = 0.13540784893602734R
        '
        'XrTableCell15
        '
        Me.XrTableCell15.Name = "XrTableCell15"
        Me.XrTableCell15.Text = "TỶ LỆ %"
        Me.XrTableCell15.Weight = 0.25083650408459085R
        '
        'XrTableCell23
        '
        Me.XrTableCell23.Name = "XrTableCell23"
        Me.XrTableCell23.Text = "YẾU"
        Me.XrTableCell23.Weight = 0.1547902356413804R
        '
        'XrTableCell21
        '
        Me.XrTableCell21.Name = "XrTableCell21"
        Me.XrTableCell21.Text = "TỶ LỆ %"
        Me.XrTableCell21.Weight = 0.25083650408459074R
        '
        'XrTableCell22
        '
        Me.XrTableCell22.Name = "XrTableCell22"
        Me.XrTableCell22.Text = "KÉM"
        Me.XrTableCell22.Weight = 0.18834448330298884R
        '
        'XrTableCell14
        '
        Me.XrTableCell14.Name = "XrTableCell14"
        Me.XrTableCell14.Text = "TỶ LỆ %"
        Me.XrTableCell14.Weight = 0.2508345172912547R
        '
        'XrTable4
        '
        Me.XrTable4.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrTable4.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrTable4.Name = "XrTable4"
        Me.XrTable4.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow4})
        Me.XrTable4.SizeF = New System.Drawing.SizeF(714.2501!, 40.62501!)
        Me.XrTable4.StylePriority.UseBorders = False
        '
        'XrTableRow4
        '
        Me.XrTableRow4.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell9})
        Me.XrTableRow4.Name = "XrTableRow4"
        Me.XrTableRow4.Weight = 1.0R
        '
        'XrTableCell9
        '
        Me.XrTableCell9.Name = "XrTableCell9"
        Me.XrTableCell9.Text = "KẾT QUẢ XẾP LOẠI"
        Me.XrTableCell9.Weight = 3.0R
        '
        'XrTableCell3
        '
        Me.XrTableCell3.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell3.Name = "XrTableCell3"
        Me.XrTableCell3.StylePriority.UseFont = False
        Me.XrTableCell3.Text = "GHI CHÚ"
        Me.XrTableCell3.Weight = 0.18020166358579345R
        '
        'XrTable2
        '
        Me.XrTable2.LocationFloat = New DevExpress.Utils.PointFloat(4.768372E-05!, 25.0!)
        Me.XrTable2.Name = "XrTable2"
        Me.XrTable2.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow2})
        Me.XrTable2.SizeF = New System.Drawing.SizeF(1139.0!, 25.0!)
        Me.XrTable2.StylePriority.UseTextAlignment = False
        Me.XrTable2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrTableRow2
        '
        Me.XrTableRow2.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell2})
        Me.XrTableRow2.Name = "XrTableRow2"
        Me.XrTableRow2.Weight = 1.0R
        '
        'XrTableCell2
        '
        Me.XrTableCell2.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Italic)
        Me.XrTableCell2.Name = "XrTableCell2"
        Me.XrTableCell2.StylePriority.UseFont = False
        Me.XrTableCell2.Text = "( Kèm theo Quyết định số 5214/QĐ-VELROFEN, ngày 23/10/2015 V/v Công nhận kết quả rèn " & _
    "luyện của sinh viên hệ chính quy năm học 2014 - 2015 )"
        Me.XrTableCell2.Weight = 3.0R
        '
        'XrTable1
        '
        Me.XrTable1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrTable1.Name = "XrTable1"
        Me.XrTable1.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow1})
        Me.XrTable1.SizeF = New System.Drawing.SizeF(1139.0!, 25.0!)
        Me.XrTable1.StylePriority.UseTextAlignment = False
        Me.XrTable1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrTableRow1
        '
        Me.XrTableRow1.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell1})
        Me.XrTableRow1.Name = "XrTableRow1"
        Me.XrTableRow1.Weight = 1.0R
        '
        'XrTableCell1
        '
        Me.XrTableCell1.Font = New System.Drawing.Font("Times New Roman", 14.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell1.Name = "XrTableCell1"
        Me.XrTableCell1.StylePriority.UseFont = False
        Me.XrTableCell1.Text = "THỐNG KÊ KẾT QUẢ DÁNH GIÁ RÈN LUYỆN SINH VIÊN NĂM HỌC 2014 - 2015"
        Me.XrTableCell1.Weight = 3.0R
        '
        'ReportFooter
        '
        Me.ReportFooter.HeightF = 73.0!
        Me.ReportFooter.Name = "ReportFooter"
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTable6})
        Me.GroupHeader1.HeightF = 25.0!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'XrTable6
        '
        Me.XrTable6.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTable6.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrTable6.LocationFloat = New DevExpress.Utils.PointFloat(4.768372E-05!, 0.0!)
        Me.XrTable6.Name = "XrTable6"
        Me.XrTable6.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow6})
        Me.XrTable6.SizeF = New System.Drawing.SizeF(1139.0!, 25.0!)
        Me.XrTable6.StylePriority.UseBorders = False
        Me.XrTable6.StylePriority.UseFont = False
        Me.XrTable6.StylePriority.UseTextAlignment = False
        Me.XrTable6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrTableRow6
        '
        Me.XrTableRow6.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.lbl_groupkhoa, Me.gTen_khoa})
        Me.XrTableRow6.Name = "XrTableRow6"
        Me.XrTableRow6.Weight = 1.0R
        '
        'lbl_groupkhoa
        '
        Me.lbl_groupkhoa.Name = "lbl_groupkhoa"
        Me.lbl_groupkhoa.Text = "KHOA"
        Me.lbl_groupkhoa.Weight = 0.6291079954627663R
        '
        'gTen_khoa
        '
        Me.gTen_khoa.Font = New System.Drawing.Font("Times New Roman", 13.0!, System.Drawing.FontStyle.Bold)
        Me.gTen_khoa.Name = "gTen_khoa"
        Me.gTen_khoa.StylePriority.UseFont = False
        Me.gTen_khoa.StylePriority.UseTextAlignment = False
        Me.gTen_khoa.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.gTen_khoa.Weight = 2.594984064630609R
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTable8})
        Me.GroupFooter1.HeightF = 25.0!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'XrTable8
        '
        Me.XrTable8.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTable8.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        Me.XrTable8.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrTable8.Name = "XrTable8"
        Me.XrTable8.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow8})
        Me.XrTable8.SizeF = New System.Drawing.SizeF(1139.0!, 25.0!)
        Me.XrTable8.StylePriority.UseBorders = False
        Me.XrTable8.StylePriority.UseFont = False
        Me.XrTable8.StylePriority.UseTextAlignment = False
        Me.XrTable8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrTableRow8
        '
        Me.XrTableRow8.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell63, Me.lbl_tongsoxetkqrl, Me.lbl_tongxuatsac, Me.lbl_tongtylesuatsac, Me.lbl_tongtot, Me.lbl_tongtyletot, Me.lbl_tongKha, Me.lbl_tongtylekha, Me.lbl_tongtbKha, Me.lbl_tongtyletbkha, Me.lbl_tongtb, Me.lbl_tongtyletb, Me.lbl_tongyeu, Me.lbl_tongtyleyeu, Me.lbl_tongKem, Me.lbl_tongtylekem, Me.XrTableCell80})
        Me.XrTableRow8.Name = "XrTableRow8"
        Me.XrTableRow8.Weight = 1.0R
        '
        'XrTableCell63
        '
        Me.XrTableCell63.Name = "XrTableCell63"
        Me.XrTableCell63.Text = "Cộng"
        Me.XrTableCell63.Weight = 0.7834955470444838R
        '
        'lbl_tongsoxetkqrl
        '
        Me.lbl_tongsoxetkqrl.Name = "lbl_tongsoxetkqrl"
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.lbl_tongsoxetkqrl.Summary = XrSummary1
        Me.lbl_tongsoxetkqrl.Weight = 0.22515338573775756R
        '
        'lbl_tongxuatsac
        '
        Me.lbl_tongxuatsac.Name = "lbl_tongxuatsac"
        XrSummary2.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.lbl_tongxuatsac.Summary = XrSummary2
        Me.lbl_tongxuatsac.Weight = 0.1684814822760018R
        '
        'lbl_tongtylesuatsac
        '
        Me.lbl_tongtylesuatsac.Name = "lbl_tongtylesuatsac"
        Me.lbl_tongtylesuatsac.Weight = 0.16904569991551638R
        '
        'lbl_tongtot
        '
        Me.lbl_tongtot.Name = "lbl_tongtot"
        XrSummary3.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.lbl_tongtot.Summary = XrSummary3
        Me.lbl_tongtot.Weight = 0.09125484254773153R
        '
        'lbl_tongtyletot
        '
        Me.lbl_tongtyletot.Name = "lbl_tongtyletot"
        Me.lbl_tongtyletot.Weight = 0.16904562432944353R
        '
        'lbl_tongKha
        '
        Me.lbl_tongKha.Name = "lbl_tongKha"
        XrSummary7.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.lbl_tongKha.Summary = XrSummary7
        Me.lbl_tongKha.Weight = 0.11484349579683842R
        '
        'lbl_tongtylekha
        '
        Me.lbl_tongtylekha.Name = "lbl_tongtylekha"
        Me.lbl_tongtylekha.Weight = 0.1690454452624377R
        '
        'lbl_tongtbKha
        '
        Me.lbl_tongtbKha.Name = "lbl_tongtbKha"
        XrSummary4.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.lbl_tongtbKha.Summary = XrSummary4
        Me.lbl_tongtbKha.Weight = 0.1413805106926218R
        '
        'lbl_tongtyletbkha
        '
        Me.lbl_tongtyletbkha.Name = "lbl_tongtyletbkha"
        Me.lbl_tongtyletbkha.Weight = 0.1690453597781887R
        '
        'lbl_tongtb
        '
        Me.lbl_tongtb.Name = "lbl_tongtb"
        XrSummary5.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.lbl_tongtb.Summary = XrSummary5
        Me.lbl_tongtb.Weight = 0.09125515928936999R
        '
        'lbl_tongtyletb
        '
        Me.lbl_tongtyletb.Name = "lbl_tongtyletb"
        Me.lbl_tongtyletb.Weight = 0.16904519240902746R
        '
        'lbl_tongyeu
        '
        Me.lbl_tongyeu.Name = "lbl_tongyeu"
        XrSummary8.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.lbl_tongyeu.Summary = XrSummary8
        Me.lbl_tongyeu.Weight = 0.1043176420485467R
        '
        'lbl_tongtyleyeu
        '
        Me.lbl_tongtyleyeu.Name = "lbl_tongtyleyeu"
        Me.lbl_tongtyleyeu.Weight = 0.16904519240902743R
        '
        'lbl_tongKem
        '
        Me.lbl_tongKem.Name = "lbl_tongKem"
        XrSummary6.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.lbl_tongKem.Summary = XrSummary6
        Me.lbl_tongKem.Weight = 0.12693105139219468R
        '
        'lbl_tongtylekem
        '
        Me.lbl_tongtylekem.Name = "lbl_tongtylekem"
        Me.lbl_tongtylekem.Weight = 0.16904345033001597R
        '
        'XrTableCell80
        '
        Me.XrTableCell80.Name = "XrTableCell80"
        Me.XrTableCell80.Weight = 0.1936629788341719R
        '
        'thongkeketquadanhgiarenluyen
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin, Me.ReportHeader, Me.ReportFooter, Me.GroupHeader1, Me.GroupFooter1})
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(14, 15, 40, 40)
        Me.PageHeight = 827
        Me.PageWidth = 1169
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "10.1"
        CType(Me.XrTable7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents XrTable2 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow2 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable1 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow1 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents GroupHeader1 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupFooter1 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents XrTable3 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow3 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable5 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow5 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell10 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell12 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell11 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell13 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell15 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell14 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable4 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow4 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell9 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell16 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell17 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell18 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell19 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell20 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell23 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell21 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell22 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable6 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow6 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents lbl_groupkhoa As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents gTen_khoa As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable7 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow7 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents lbl_nganh As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbl_khoa As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbl_tongsosv As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbl_xuatsac As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbl_tylesuatsac As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbl_tot As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbl_tyletot As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbl_kha As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbl_tylekha As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbl_tbkha As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbl_tyletbkha As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbl_tb As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbl_tyletb As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbl_yeu As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbl_tyleyeu As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbl_kem As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbl_tylekem As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell61 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable8 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow8 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell63 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbl_tongsoxetkqrl As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbl_tongxuatsac As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbl_tongtylesuatsac As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbl_tongtot As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbl_tongtyletot As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbl_tongKha As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbl_tongtylekha As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbl_tongtbKha As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbl_tongtyletbkha As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbl_tongtb As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbl_tongtyletb As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbl_tongyeu As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbl_tongtyleyeu As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbl_tongKem As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lbl_tongtylekem As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell80 As DevExpress.XtraReports.UI.XRTableCell
End Class
