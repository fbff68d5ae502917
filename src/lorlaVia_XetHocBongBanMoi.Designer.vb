Imports DevExpress.XtraBars

''' <summary>
''' The layout of the scholarship statistics screen (no designer file came with it): the programme,
''' term and school year (the years that have funds), and the menu of the two Excel exports.
''' </summary>
Partial Public Class lorlaVia_XetHocBongBanMoi
    Friend WithEvents btnThongKeHocBong_MauKhoa As New BarButtonItem With {.Caption = "Thống kê học bổng (mẫu khoa)"}
    Friend WithEvents btnThongKeHocBong_MauTruong As New BarButtonItem With {.Caption = "Thống kê học bổng (mẫu trường)"}
    Private ReadOnly mnuThongKe As New PopupMenu(Nothing)
    Private ReadOnly btnThongKe As New DevExpress.XtraEditors.DropDownButton With {.Text = "Thống kê học bổng", .Location = New Point(520, 10), .Width = 160}

    Public Sub New()
        Text = "XÉT HỌC BỔNG"
        ClientSize = New Size(700, 50)
        cmbID_he = New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(40, 12), .Width = 150}
        cmbHoc_ky = New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(250, 12), .Width = 50}
        cmbNam_hoc = New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(380, 12), .Width = 110}
        SaveFileDialog1 = New SaveFileDialog
        Controls.AddRange({New Label With {.Text = "Hệ:", .Location = New Point(8, 15), .AutoSize = True}, cmbID_he,
                           New Label With {.Text = "Học kỳ:", .Location = New Point(200, 15), .AutoSize = True}, cmbHoc_ky,
                           New Label With {.Text = "Năm học:", .Location = New Point(310, 15), .AutoSize = True}, cmbNam_hoc, btnThongKe})
        mnuThongKe.LinksPersistInfo.AddRange({New LinkPersistInfo(btnThongKeHocBong_MauKhoa), New LinkPersistInfo(btnThongKeHocBong_MauTruong)})
        btnThongKe.DropDownControl = mnuThongKe
    End Sub

    Private Sub lorlaVia_XetHocBongBanMoi_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        FillCombo(cmbID_he, New ESS.Bussines.Lop_Bussines().He_dao_tao())
        Add_Hocky(cmbHoc_ky)
        FillCombo(cmbNam_hoc, "SELECT DISTINCT Nam_hoc FROM dmQuyHocBong ORDER BY Nam_hoc")
    End Sub
End Class
