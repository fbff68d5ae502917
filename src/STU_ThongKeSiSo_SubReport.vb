' Binds the report's label and table-cell text to seven columns of its data source, showing six of
' those columns twice: once in labels and once in a row of table cells. Binding must be called
' after DataSource is set.
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports ESS.Objects
Imports ESS.Bussines
Imports System.Math

Public Class STU_ThongKeSiSo_SubReport

    Sub New()
        InitializeComponent()
    End Sub
    Public Sub Binding()
        Ten_khoa.DataBindings.Add("Text", DataSource, "Ten_lop")
        Khoa_tong.DataBindings.Add("Text", DataSource, "Lop_tong")
        Khoa_CD.DataBindings.Add("Text", DataSource, "Lop_CD")
        Khoa_TC.DataBindings.Add("Text", DataSource, "Lop_TC")
        Khoa_HSSV_Tong.DataBindings.Add("Text", DataSource, "HSSV_TS")
        Khoa_HSSV_Nam.DataBindings.Add("Text", DataSource, "HSS_Nam")
        Khoa_HSSV_Nu.DataBindings.Add("Text", DataSource, "HSSV_Nu")


        ' These cells take the same six columns as the labels above, so both sets show the same
        ' values for each record.
        XrTableCell51.DataBindings.Add("Text", DataSource, "Lop_tong")
        XrTableCell52.DataBindings.Add("Text", DataSource, "Lop_CD")
        XrTableCell53.DataBindings.Add("Text", DataSource, "Lop_TC")
        XrTableCell54.DataBindings.Add("Text", DataSource, "HSSV_TS")
        XrTableCell55.DataBindings.Add("Text", DataSource, "HSS_Nam")
        XrTableCell56.DataBindings.Add("Text", DataSource, "HSSV_Nu")


    End Sub
End Class
