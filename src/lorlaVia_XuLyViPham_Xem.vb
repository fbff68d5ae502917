Imports ESS.Bussines

''' <summary>A student's conduct violations in a term (opened from lorlaVia_TongHop_XuLyViPham).</summary>
Public Class lorlaVia_XuLyViPham_Xem
    Inherits Form

    Friend ReadOnly grdViPham As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AutoGenerateColumns = False}
    Friend WithEvents cmdClose As New Button With {.Text = "Thoát", .Dock = DockStyle.Bottom}

    ''' <summary>
    ''' Everything is set up and loaded once, here; nothing reloads the list while the dialog is
    ''' open.
    ''' </summary>
    Public Sub New(ByVal Hoc_ky As Integer, ByVal Nam_hoc As String, ByVal ID_sv As String)
        Text = "Lỗi vi phạm - học kỳ " & Hoc_ky & " năm học " & Nam_hoc
        ClientSize = New Size(600, 320)
        StartPosition = FormStartPosition.CenterParent
        For Each c In {({"Ngay_vi_pham", "Ngày vi phạm"}), ({"Noi_dung", "Nội dung vi phạm"}), ({"Diem", "Điểm"})}
            grdViPham.Columns.Add(New DataGridViewTextBoxColumn With {.Name = c(0), .DataPropertyName = c(0), .HeaderText = c(1), .Width = 120})
        Next
        grdViPham.Columns("Ngay_vi_pham").DefaultCellStyle.Format = "dd/MM/yyyy"
        ' The content column takes whatever width the fixed date and point columns leave.
        grdViPham.Columns("Noi_dung").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        SetUpDataGridView(grdViPham)
        Controls.AddRange({grdViPham, cmdClose})
        ' The source is set after the columns are added. Because AutoGenerateColumns is off, only
        ' these three columns of the returned table are shown.
        grdViPham.DataSource = New XuLyViPham_Bussines().ChiTiet_XuLyViPham(Hoc_ky, Nam_hoc, ID_sv).DefaultView
    End Sub

    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdClose.Click
        Close()
    End Sub
End Class
