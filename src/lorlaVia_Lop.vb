Imports System.Data.SqlClient

''' <summary>
''' A new class (Thêm lớp mới, from the class placement): name, programme, faculty, major,
''' intake and years; saved as studying.
''' </summary>
Public Class lorlaVia_Lop
    Inherits Form

    Friend ReadOnly txtTen_lop As New TextBox With {.Width = 260}
    Friend ReadOnly cmbID_he As New ComboBox With {.Width = 260, .DropDownStyle = ComboBoxStyle.DropDownList}
    Friend ReadOnly cmbID_khoa As New ComboBox With {.Width = 260, .DropDownStyle = ComboBoxStyle.DropDownList}
    Friend ReadOnly cmbID_chuyen_nganh As New ComboBox With {.Width = 260, .DropDownStyle = ComboBoxStyle.DropDownList}
    ''' <summary>
    ''' The default Minimum of 0 and this Maximum of 999 bound the intake number.
    ''' </summary>
    Friend ReadOnly numKhoa_hoc As New NumericUpDown With {.Width = 80, .Maximum = 999}
    Friend ReadOnly txtNien_khoa As New TextBox With {.Width = 120}
    Friend WithEvents cmdSave As New Button With {.Text = "Lưu", .Width = 80}
    Friend WithEvents cmdClose As New Button With {.Text = "Đóng", .Width = 80}

    Public Sub New()
        Text = "Thêm lớp mới"
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(400, 230)
        FormBorderStyle = FormBorderStyle.FixedDialog
        Dim grid As New TableLayoutPanel With {.ColumnCount = 2, .Dock = DockStyle.Fill, .Padding = New Padding(8)}
        ' Each row pairs a caption with its control; the panel fills its two columns in turn, and
        ' the buttons go in the right-hand column of the row after the last pair.
        Dim rows As Object(,) = {{"Tên lớp", txtTen_lop}, {"Hệ", cmbID_he}, {"Khoa", cmbID_khoa}, {"Chuyên ngành", cmbID_chuyen_nganh},
                                 {"Khóa", numKhoa_hoc}, {"Niên khóa", txtNien_khoa}}
        For i As Integer = 0 To rows.GetUpperBound(0)
            grid.Controls.Add(New Label With {.Text = CStr(rows(i, 0)), .AutoSize = True, .Anchor = AnchorStyles.Left})
            grid.Controls.Add(CType(rows(i, 1), Control))
        Next
        Dim buttons As New FlowLayoutPanel With {.AutoSize = True}
        buttons.Controls.AddRange({cmdSave, cmdClose})
        grid.Controls.Add(buttons, 1, rows.GetUpperBound(0) + 1)
        Controls.Add(grid)
    End Sub

    Private Sub lorlaVia_Lop_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' Each list is filled from its own table, ordered by name; a list with no rows leaves
        ' nothing selected.
        FillCombo(cmbID_he, "SELECT ID_he, Ten_he FROM STU_He ORDER BY Ten_he")
        FillCombo(cmbID_khoa, "SELECT ID_khoa, Ten_khoa FROM STU_Khoa ORDER BY Ten_khoa")
        FillCombo(cmbID_chuyen_nganh, "SELECT ID_chuyen_nganh, Chuyen_nganh FROM STU_ChuyenNganh ORDER BY Chuyen_nganh")
    End Sub

    Private Sub cmdSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSave.Click
        ' Only the class name is required; every other field may be left empty or at its default.
        If txtTen_lop.Text.Trim() = "" Then
            Thongbao("Bạn hãy nhập tên lớp !", MsgBoxStyle.Information, "Thông báo")
            Return
        End If
        ' A list with nothing selected sends DBNull through Id, and an untouched intake sends 0;
        ' the name and years are trimmed before saving.
        Connect.ExecuteSP("STU_Lop_Insert", New SqlParameter() {
            New SqlParameter("@Ten_lop", txtTen_lop.Text.Trim()), Id("@ID_he", cmbID_he), Id("@ID_khoa", cmbID_khoa),
            Id("@ID_chuyen_nganh", cmbID_chuyen_nganh), New SqlParameter("@Khoa_hoc", CInt(numKhoa_hoc.Value)),
            New SqlParameter("@Nien_khoa", txtNien_khoa.Text.Trim())})
        ' The message and Close run only after ExecuteSP returns; an error from it is not caught
        ' here, so the form is not closed.
        Thongbao("Đã thêm lớp " & txtTen_lop.Text.Trim() & " !", MsgBoxStyle.Information, "Thông báo")
        Close()
    End Sub

    ''' <summary>
    ''' Sends the selected ID as an SQL int, or DBNull when the list has no selection, so an empty
    ''' choice is stored as no value rather than 0.
    ''' </summary>
    Private Shared Function Id(ByVal name As String, ByVal cmb As ComboBox) As SqlParameter
        Return New SqlParameter(name, SqlDbType.Int) With {.Value = If(cmb.SelectedValue, DBNull.Value)}
    End Function

    ''' <summary>
    ''' Closing without saving discards everything typed; nothing is sent until Lưu.
    ''' </summary>
    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdClose.Click
        Close()
    End Sub
End Class
