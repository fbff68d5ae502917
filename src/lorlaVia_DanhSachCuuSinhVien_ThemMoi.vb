' A form for adding or editing one DanhSachCuuSinhVien record. Built without a DataRow it starts
' blank in insert mode; built with one it copies that row's fields into the controls and keeps its
' ID_ds for an update. On save it checks that Ho_ten is filled, builds a DanhSachCuuSinhVien from
' the controls and passes it to DanhSachCuuSinhVien_Bussines to insert or update. It then shows a
' result message and sets Tag to 1.
Imports ESS.Objects
Imports ESS.Bussines
Public Class lorlaVia_DanhSachCuuSinhVien_ThemMoi
    ''' <summary>
    ''' Set to True only when no row is passed in, and it chooses between Insert and Update on save.
    ''' </summary>
    Private isInsert As Boolean
    ''' <summary>
    ''' Key of the edited row, sent only in update mode; in insert mode it stays 0 and is never
    ''' used.
    ''' </summary>
    Private _ID_ds As Integer
    Sub New(Optional row As DataRow = Nothing)
        ' This call is required by the designer.
        InitializeComponent()

        If row Is Nothing Then
            isInsert = True
        Else

            txtHo_ten.Text = row("Ho_ten").ToString()
            ' An empty value, which DBNull gives through ToString, leaves the date picker at its
            ' default, so CDate never runs on it.
            If row("Ngay_sinh").ToString() <> "" Then
                Me.dtpNgay_sinh.Value = CDate(row("Ngay_sinh"))
            End If
            Me.txtSDT.Text = row("SDT").ToString()
            Me.txtEmail.Text = row("Email").ToString()
            Me.txtKhoa_hoc.Text = row("Khoa_hoc").ToString()
            Me.txtChuyen_nganh.Text = row("Chuyen_nganh").ToString()
            Me.txtDon_vi_cong_tac.Text = row("Don_vi_cong_tac").ToString()
            Me.txtDia_chi_cong_tac.Text = row("Dia_chi_cong_tac").ToString()
            Me.txtChuc_vu_cong_tac.Text = row("Chuc_vu_cong_tac").ToString()
            Me.txtGhi_chu.Text = row("Ghi_chu").ToString()
            _ID_ds = CInt(row("ID_ds"))
        End If
    End Sub

    Private Sub btnLuu_Click(sender As Object, e As EventArgs) Handles btnLuu.Click
        Try
            ' On failure CheckInputData has already flagged the field and shown a message, so
            ' nothing is built or saved.
            If CheckInputData() = False Then Exit Sub
            If isInsert Then
                Dim ob As New DanhSachCuuSinhVien
                Dim busi As New DanhSachCuuSinhVien_Bussines
                ob.Ho_ten = Me.txtHo_ten.Text
                ' The picker value is always sent, even for a row whose date was empty.
                ob.Ngay_sinh = Me.dtpNgay_sinh.Value
                ob.SDT = Me.txtSDT.Text
                ob.Email = Me.txtEmail.Text
                ob.Khoa_hoc = Me.txtKhoa_hoc.Text
                ob.Chuyen_nganh = Me.txtChuyen_nganh.Text
                ob.Don_vi_cong_tac = Me.txtDon_vi_cong_tac.Text
                ob.Dia_chi_cong_tac = Me.txtDia_chi_cong_tac.Text
                ob.Chuc_vu_cong_tac = Me.txtChuc_vu_cong_tac.Text
                ob.Ghi_chu = Me.txtGhi_chu.Text
                busi.Insert_DanhSachCuuSinhVien(ob)
                mdlMsg.Thongbao("Thêm mới thành công", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Thông báo", ContentAlignment.MiddleCenter)
            Else
                Dim ob As New DanhSachCuuSinhVien
                Dim busi As New DanhSachCuuSinhVien_Bussines
                ob.Ho_ten = Me.txtHo_ten.Text
                ob.Ngay_sinh = Me.dtpNgay_sinh.Value
                ob.SDT = Me.txtSDT.Text
                ob.Email = Me.txtEmail.Text
                ob.Khoa_hoc = Me.txtKhoa_hoc.Text
                ob.Chuyen_nganh = Me.txtChuyen_nganh.Text
                ob.Don_vi_cong_tac = Me.txtDon_vi_cong_tac.Text
                ob.Dia_chi_cong_tac = Me.txtDia_chi_cong_tac.Text
                ob.Chuc_vu_cong_tac = Me.txtChuc_vu_cong_tac.Text
                ob.Ghi_chu = Me.txtGhi_chu.Text

                ' Only the update path sets ID_ds, which picks the row to change.
                ob.ID_ds = _ID_ds
                busi.Update_DanhSachCuuSinhVien(ob)
                mdlMsg.Thongbao("Cập nhật thành công", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Thông báo", ContentAlignment.MiddleCenter)
            End If
            ' Reached only after Insert or Update returns without throwing, so Tag = 1 marks a
            ' completed save.
            Me.Tag = 1
        Catch ex As Exception
            ' Any exception from building or saving lands here, and the form stays open with its
            ' input intact.
            mdlMsg.Thongbao(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Thông báo", ContentAlignment.MiddleCenter)

        End Try
    End Sub
    Private Function CheckInputData() As Boolean
        Dim Result As Boolean
        Dim objctrl As Control = Nothing
        ' Disposes the old provider before the fields are checked again, so no error icons from an
        ' earlier check remain.
        If ErrorProvider1 IsNot Nothing Then ErrorProvider1.Dispose()

        'Họ tên 
        If Me.txtHo_ten.Text.Trim = "" Then
            SetErrPro(Me.txtHo_ten, ErrorProvider1, "Bạn hãy nhập họ tên Sinh viên !", ErrorIconAlignment.MiddleLeft)
            ' objctrl keeps the first invalid control; Ho_ten is the only field checked now.
            If objctrl Is Nothing Then
                objctrl = txtHo_ten
            End If
        End If
        ' With no invalid control found, validation passes without a message.
        If objctrl Is Nothing Then
            Return True
        End If
        Beep()
        Thongbao("Hãy nhập lại các thông tin trong hộp có dấu đỏ bên cạnh", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Thông báo", ContentAlignment.MiddleCenter)
        Result = False
        objctrl.Focus()
        Return Result
    End Function
End Class
