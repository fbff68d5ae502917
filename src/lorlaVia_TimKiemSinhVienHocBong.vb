Imports ESS.Bussines

''' <summary>
''' Finds students as lorlaVia_TimKiemSinhVien; on Chọn, mdtChon holds the ticked ones as rows of
''' a scholarship decision with the allocation and classification chosen.
''' </summary>
Public Class lorlaVia_TimKiemSinhVienHocBong
    Inherits lorlaVia_TimKiemSinhVien

    ''' <summary>
    ''' Both combos sit at the bottom left, level with the inherited Chọn and Đóng buttons at y 386.
    ''' </summary>
    Friend ReadOnly cmbPhan_bo As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(12, 388), .Width = 200, .Anchor = AnchorStyles.Bottom Or AnchorStyles.Left}
    Friend ReadOnly cmbXep_loai As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(220, 388), .Width = 200, .Anchor = AnchorStyles.Bottom Or AnchorStyles.Left}
    ''' <summary>
    ''' Stays Nothing until Chọn is clicked.
    ''' </summary>
    Public mdtChon As DataTable

    Public Sub New()
        Text = "Tìm kiếm sinh viên nhận học bổng"
        Controls.AddRange({cmbPhan_bo, cmbXep_loai})
    End Sub

    Private Sub lorlaVia_TimKiemSinhVienHocBong_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Dim bus As New DanhSachHocBong_Bussines
        FillCombo(cmbPhan_bo, bus.PhanBo())
        FillCombo(cmbXep_loai, bus.XepLoai())
    End Sub

    ''' <summary>
    ''' Handles the same Chọn click as the inherited handler and reads the pID_svs that handler
    ''' fills, so it needs that handler to run first. With no ticks, pID_svs is "".
    ''' </summary>
    Private Sub cmdChon_HocBong(ByVal sender As Object, ByVal e As EventArgs) Handles cmdChon.Click
        mdtChon = New DanhSachHocBong_Bussines().DanhSach_SinhVien(pID_svs, CInt(cmbPhan_bo.SelectedValue), CInt(cmbXep_loai.SelectedValue))
    End Sub
End Class
