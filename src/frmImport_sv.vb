Imports ESS.Bussines

''' <summary>
''' Imports the students of a scholarship decision from an Excel sheet (a Ma_sv column; a column
''' named as one of the decision's, TBCHT, TBCRL, HB_HT ..., gives that value): Nhập gives them in
''' dt_, with the allocation and classification chosen, and sets Tag to 1.
''' </summary>
Public Class frmImport_sv
    Inherits frmImportExcel

    Friend ReadOnly cmbPhan_bo As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(12, 44), .Width = 296}
    Friend ReadOnly cmbXep_loai As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(316, 44), .Width = 296}
    Public dt_ As DataView

    Public Sub New()
        Text = "Nhập danh sách sinh viên nhận học bổng"
        Controls.AddRange({cmbPhan_bo, cmbXep_loai})
    End Sub

    Private Sub frmImport_sv_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Dim bus As New DanhSachHocBong_Bussines
        FillCombo(cmbPhan_bo, bus.PhanBo())
        FillCombo(cmbXep_loai, bus.XepLoai())
    End Sub

    Private Sub btnNhap_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNhap.Click
        If dtSheet Is Nothing OrElse Not dtSheet.Columns.Contains("Ma_sv") Then
            Thongbao("Hãy chọn trang tính có cột Ma_sv", MsgBoxStyle.Information, "Thông báo")
            Return
        End If
        Dim dt As DataTable = New DanhSachHocBong_Bussines().DanhSach_SinhVien(ID_svs(), CInt(cmbPhan_bo.SelectedValue), CInt(cmbXep_loai.SelectedValue))
        For Each r As DataRow In dt.Rows
            Dim sheetRow As DataRow = DongSheet(r("Ma_sv"))
            For Each c As DataColumn In dtSheet.Columns
                If dt.Columns.Contains(c.ColumnName) AndAlso Not c.ColumnName.StartsWith("ID_", StringComparison.OrdinalIgnoreCase) AndAlso Not IsDBNull(sheetRow(c)) Then r(c.ColumnName) = sheetRow(c)
            Next
        Next
        dt_ = dt.DefaultView
        Tag = 1
        Close()
    End Sub
End Class
