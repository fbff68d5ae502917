' Builds a DevExpress report from the given DataTable: the constructor fills three signer caption
' labels from ESSReports.ReportModel2, sets the table as the data source, then Binding ties each
' label to a column.
Imports DevExpress.XtraReports.UI

Public Class Mauhocbongtrocap06a
    Public Sub New(ByVal dt As DataTable)
        InitializeComponent()
        tieu_de_chuc_danh1.Text = ESSReports.ReportModel2.Tieu_de_chuc_danh1
        tieu_de_nguoiky1.Text = ESSReports.ReportModel2.Tieu_de_nguoi_ki1
        tieu_de_nguoiky2.Text = ESSReports.ReportModel2.Tieu_de_nguoi_ki2
        Me.DataSource = dt
        ' Binding reads Me.DataSource, so it has to run after the assignment above.
        Binding()

    End Sub
    Sub Binding()
        lbl_hocky.DataBindings.Add("Text", Me.DataSource, "Hoc_ky")
        lbl_namhoc.DataBindings.Add("Text", Me.DataSource, "Nam_hoc")
        lbl_khoa.DataBindings.Add("Text", Me.DataSource, "Ten_khoa")
        lbl_tenhe.DataBindings.Add("Text", Me.DataSource, "Ten_he")
        lbl_masv.DataBindings.Add("Text", Me.DataSource, "Ma_sv")
        lbl_hoten.DataBindings.Add("Text", Me.DataSource, "Ho_ten")
        lbl_lop.DataBindings.Add("Text", DataSource, "Ten_lop")
        lbl_ngaysinh.DataBindings.Add("Text", Me.DataSource, "Ngay_sinh", "{0:dd/MM/yyyy}")
        lbl_doituong.DataBindings.Add("Text", Me.DataSource, "Doi_tuong")
        lbl_sothang.DataBindings.Add("Text", Me.DataSource, "So_thang")
        lbl_sotien.DataBindings.Add("Text", Me.DataSource, "So_tien")

        lbl_thanhtien.DataBindings.Add("Text", Me.DataSource, "Tong_tien")
        ' The same Tong_tien column is bound unformatted on the line above; here 1500000 shows as
        ' 1,500,000 with the culture's group separator, and zero shows as empty text.
        Tong_tien.DataBindings.Add("Text", Me.DataSource, "Tong_tien", "{0:###,###}")
    End Sub

End Class
