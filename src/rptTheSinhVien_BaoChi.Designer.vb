<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptTheSinhVien_BaoChi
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
		Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
		Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
		Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
		Me.XrSubreport2 = New DevExpress.XtraReports.UI.XRSubreport()
		Me.RptTheSinhVien_BaoChi_Sub_Right1 = New MeldaDex.rptTheSinhVien_BaoChi_Sub_Right()
		Me.XrSubreport1 = New DevExpress.XtraReports.UI.XRSubreport()
		Me.RptTheSinhVien_BaoChi_Sub_Left1 = New MeldaDex.rptTheSinhVien_BaoChi_Sub_Left()
		CType(Me.RptTheSinhVien_BaoChi_Sub_Right1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.RptTheSinhVien_BaoChi_Sub_Left1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
		'
		'Detail
		'
		Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrSubreport2, Me.XrSubreport1})
		Me.Detail.HeightF = 23.0!
		Me.Detail.Name = "Detail"
		Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
		Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
		'
		'TopMargin
		'
		Me.TopMargin.HeightF = 35.0!
		Me.TopMargin.Name = "TopMargin"
		Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
		Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
		'
		'BottomMargin
		'
		Me.BottomMargin.HeightF = 15.0!
		Me.BottomMargin.Name = "BottomMargin"
		Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
		Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
		'
		'XrSubreport2
		'
		Me.XrSubreport2.LocationFloat = New DevExpress.Utils.PointFloat(398.5417!, 0.0!)
		Me.XrSubreport2.Name = "XrSubreport2"
		Me.XrSubreport2.ReportSource = Me.RptTheSinhVien_BaoChi_Sub_Right1
		Me.XrSubreport2.SizeF = New System.Drawing.SizeF(372.4583!, 22.99998!)
		'
		'XrSubreport1
		'
		Me.XrSubreport1.LocationFloat = New DevExpress.Utils.PointFloat(10.00001!, 0.0!)
		Me.XrSubreport1.Name = "XrSubreport1"
		Me.XrSubreport1.ReportSource = Me.RptTheSinhVien_BaoChi_Sub_Left1
		Me.XrSubreport1.SizeF = New System.Drawing.SizeF(372.4583!, 22.99998!)
		'
		'rptTheSinhVien_BaoChi
		'
		Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin})
		Me.Margins = New System.Drawing.Printing.Margins(27, 36, 35, 15)
		Me.Version = "10.1"
		CType(Me.RptTheSinhVien_BaoChi_Sub_Right1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.RptTheSinhVien_BaoChi_Sub_Left1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

	End Sub

	Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
	Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
	Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
	Friend WithEvents XrSubreport2 As DevExpress.XtraReports.UI.XRSubreport
	Friend WithEvents XrSubreport1 As DevExpress.XtraReports.UI.XRSubreport
	Private WithEvents RptTheSinhVien_BaoChi_Sub_Right1 As MeldaDex.rptTheSinhVien_BaoChi_Sub_Right
	Private WithEvents RptTheSinhVien_BaoChi_Sub_Left1 As MeldaDex.rptTheSinhVien_BaoChi_Sub_Left
End Class
