Imports ESS.Bussines

''' <summary>
''' A discipline decision and the students it punishes: New() adds one; New(ID_ky_luat, True,
''' Xoa_ky_luat, Ngay_xoa, Lydo_xoa) edits one and tells whether its punishments were lifted.
''' Opened from lorlaVia_DanhSachSinhVien_KyLuat.
''' </summary>
Public Class lorlaVia_KyLuat
    Inherits Form

    Friend ReadOnly txtSo_QD As New TextBox With {.Width = 200}
    Friend ReadOnly dtmNgay_QD As New DateTimePicker With {.Format = DateTimePickerFormat.Custom, .CustomFormat = "dd/MM/yyyy", .Width = 120}
    Friend ReadOnly cmbHoc_ky As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 80}
    Friend ReadOnly cmbNam_hoc As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 120}
    Friend ReadOnly cmbHanh_vi As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 400}
    Friend ReadOnly cmbXu_ly As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 200}
    Friend ReadOnly txtNoi_dung As New TextBox With {.Width = 400}
    Friend ReadOnly lblXoa As New Label With {.AutoSize = True, .ForeColor = Color.DarkRed}
    Friend ReadOnly grdSinhVien As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AutoGenerateColumns = False}
    Friend WithEvents cmdThemSV As New Button With {.Text = "Thêm SV", .AutoSize = True}
    Friend WithEvents cmdLoaiSV As New Button With {.Text = "Loại SV", .AutoSize = True}
    Friend WithEvents cmdSave As New Button With {.Text = "Lưu", .AutoSize = True}
    Friend WithEvents cmdClose As New Button With {.Text = "Thoát", .AutoSize = True}

    ''' <summary>
    ''' 0 means a new decision; this value is passed to Luu_ESSKyLuat as the ID to save under.
    ''' </summary>
    Private ReadOnly mID_ky_luat As Integer
    ''' <summary>
    ''' The decision's students, loaded on Load and changed only in memory by Thêm SV and Loại SV
    ''' until Lưu sends them all.
    ''' </summary>
    Private mdtSinhVien As DataTable

    Public Sub New()
        Me.New(0, False, 0, "", "")
    End Sub

    Public Sub New(ByVal ID_ky_luat As Integer, ByVal Edit As Boolean, ByVal Xoa_ky_luat As Integer, ByVal Ngay_xoa As String, ByVal Lydo_xoa As String)
        ' Without Edit the ID is dropped, so the form loads and saves a new decision even when an
        ' ID is passed.
        mID_ky_luat = If(Edit, ID_ky_luat, 0)
        Text = "Quyết định kỷ luật"
        ClientSize = New Size(640, 520)
        StartPosition = FormStartPosition.CenterParent
        ' For a decision whose punishments were lifted, lblXoa shows the date and reason;
        ' otherwise the label stays empty.
        If Xoa_ky_luat <> 0 Then lblXoa.Text = "Đã xóa kỷ luật ngày " & Ngay_xoa & ": " & Lydo_xoa
        Dim fields As New TableLayoutPanel With {.Dock = DockStyle.Top, .AutoSize = True, .ColumnCount = 2}
        For Each f In {("Số QĐ", CType(txtSo_QD, Control)), ("Ngày QĐ", dtmNgay_QD), ("Học kỳ", cmbHoc_ky), ("Năm học", cmbNam_hoc),
                       ("Hành vi vi phạm", cmbHanh_vi), ("Hình thức xử lý", cmbXu_ly), ("Nội dung", txtNoi_dung), ("", lblXoa)}
            fields.Controls.Add(New Label With {.Text = f.Item1, .AutoSize = True, .Anchor = AnchorStyles.Left})
            fields.Controls.Add(f.Item2)
        Next
        ' With AutoGenerateColumns off, only these four columns appear, each bound to the loaded
        ' table's field of the same name.
        For Each c In {({"Ma_sv", "Mã SV"}), ({"Ho_ten", "Họ và tên"}), ({"Ngay_sinh", "Ngày sinh"}), ({"Ten_lop", "Lớp"})}
            grdSinhVien.Columns.Add(New DataGridViewTextBoxColumn With {.Name = c(0), .DataPropertyName = c(0), .HeaderText = c(1), .Width = 130})
        Next
        grdSinhVien.Columns("Ngay_sinh").DefaultCellStyle.Format = "dd/MM/yyyy"
        SetUpDataGridView(grdSinhVien)
        Dim buttons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .AutoSize = True}
        buttons.Controls.AddRange({cmdThemSV, cmdLoaiSV, cmdSave, cmdClose})
        Controls.AddRange({grdSinhVien, fields, buttons})
    End Sub

    Private Sub lorlaVia_KyLuat_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Add_Hocky(cmbHoc_ky)
        Add_Namhoc(cmbNam_hoc)
        Dim dm As New DanhMuc_Bussines
        FillCombo(cmbHanh_vi, dm.DanhMuc_Load("dmHanhVi", "ID_hanh_vi", "Hanh_vi"))
        FillCombo(cmbXu_ly, dm.DanhMuc_Load("dmXuLy", "ID_xu_ly", "Xu_ly"))
        Dim kl As New KyLuat_Bussines
        ' Only an edit fills the fields, from the first row returned for the ID.
        If mID_ky_luat > 0 Then
            Dim r As DataRow = kl.Load_ESSKyLuat(mID_ky_luat).Rows(0)
            txtSo_QD.Text = r("So_QD").ToString()
            If Not IsDBNull(r("Ngay_QD")) Then dtmNgay_QD.Value = CDate(r("Ngay_QD"))
            cmbHoc_ky.SelectedValue = r("Hoc_ky")
            ' The year is matched by its text, as it is stored; a year the list lacks leaves
            ' SelectedIndex at -1, with nothing selected.
            cmbNam_hoc.SelectedIndex = cmbNam_hoc.FindStringExact(r("Nam_hoc").ToString())
            cmbHanh_vi.SelectedValue = r("ID_hanh_vi")
            cmbXu_ly.SelectedValue = r("ID_xu_ly")
            txtNoi_dung.Text = r("Noi_dung").ToString()
        End If
        ' Called for a new decision too, with 0, so mdtSinhVien has the columns that Thêm SV needs
        ' for NewRow.
        mdtSinhVien = kl.HienThi_ESSSinhVienKyLuat(mID_ky_luat)
        grdSinhVien.DataSource = mdtSinhVien.DefaultView
    End Sub

    Private Sub cmdThemSV_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdThemSV.Click
        Dim frm As New lorlaVia_TimKiemSinhVien
        frm.ShowDialog()
        ' Tag is 1 only when the search was confirmed; pID_svs is then split on commas into the
        ' students' IDs.
        If frm.Tag <> 1 Then Exit Sub
        For Each r As DataRow In New DanhSachSinhVien_Bussines("", True).Danh_sach_sinh_vien(frm.pID_svs.Split(","c)).Rows
            ' A student already in the list is skipped, so picking the same student twice leaves
            ' one row.
            If mdtSinhVien.Select("ID_sv = " & CInt(r("ID_sv"))).Length > 0 Then Continue For
            Dim n As DataRow = mdtSinhVien.NewRow()
            ' Only these columns are copied from the search result; Xoa_ky_luat starts False
            ' because a newly added student's punishment has not been lifted.
            For Each c As String In {"Chon", "ID_sv", "Ma_sv", "Ho_ten", "Ngay_sinh", "Ten_lop"}
                n(c) = r(c)
            Next
            n("Xoa_ky_luat") = False
            mdtSinhVien.Rows.Add(n)
        Next
    End Sub

    Private Sub cmdLoaiSV_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdLoaiSV.Click
        For Each row As DataGridViewRow In grdSinhVien.SelectedRows
            ' Delete marks a loaded row deleted or removes a newly added one; either way
            ' DefaultView, which shows current rows, drops it, so Lưu no longer sends it.
            CType(row.DataBoundItem, DataRowView).Row.Delete()
        Next
    End Sub

    Private Sub cmdSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSave.Click
        Try
            If txtSo_QD.Text.Trim() = "" OrElse cmbHanh_vi.SelectedValue Is Nothing OrElse cmbXu_ly.SelectedValue Is Nothing Then
                Thongbao("Bạn hãy nhập số quyết định, hành vi vi phạm và hình thức xử lý !", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
                Exit Sub
            End If
            ' DefaultView.Count leaves out deleted rows, so a list emptied by Loại SV is refused.
            If mdtSinhVien.DefaultView.Count = 0 Then
                Thongbao("Bạn hãy chọn sinh viên bị kỷ luật !", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
                Exit Sub
            End If
            Dim kl As New KyLuat_Bussines
            ' The decision is saved first and the ID returned is used for the students, which for
            ' a new decision is the one just made; then every remaining student goes as one
            ' comma-separated list, e.g. "12,15,20".
            Dim id As Integer = kl.Luu_ESSKyLuat(mID_ky_luat, txtSo_QD.Text.Trim(), dtmNgay_QD.Value.Date, CInt(cmbHoc_ky.SelectedValue), cmbNam_hoc.Text,
                                                 CInt(cmbHanh_vi.SelectedValue), CInt(cmbXu_ly.SelectedValue), txtNoi_dung.Text.Trim())
            kl.Luu_ESSSinhVienKyLuat(id, String.Join(",", mdtSinhVien.DefaultView.Cast(Of DataRowView).Select(Function(v) v("ID_sv").ToString())))
            Thongbao("Đã lưu quyết định kỷ luật !", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            ' The form closes only after both saves succeed; an error shows its message and leaves
            ' the form open with the edits intact.
            Close()
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdClose.Click
        Close()
    End Sub
End Class
