Imports ESS.Bussines
Imports ESS.Objects

''' <summary>
''' The room dialog of lorlaVia_DanhSach_PhongHoc: shows the room given to setValueToUI, lets the
''' user set its campus, building, floor, number, capacity and equipment and, on Lưu, gives it
''' back through getValueFromUI with Thoat False; Thoat stays True when the user leaves.
''' </summary>
Public Class lorlaVia_PhongHoc
    Inherits Form

    ''' <summary>
    ''' Floor, campus and building can only be picked from their lists, never typed. The campus and
    ''' building combos are bound by FillCombo, so their SelectedValue is the ID. The floor combo
    ''' holds plain Integers, so its SelectedItem is the floor number itself.
    ''' </summary>
    Friend ReadOnly cmbCo_so As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Friend ReadOnly cmbToa_nha As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Friend ReadOnly cmbTang As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Friend ReadOnly txtSo_phong_ktx As New TextBox
    Friend ReadOnly txtSuc_chua As New TextBox
    Friend ReadOnly txtThiet_bi As New TextBox
    Friend WithEvents cmdSave As New Button With {.Text = "Lưu"}
    Friend WithEvents cmdClose As New Button With {.Text = "Thoát"}
    ''' <summary>
    ''' The room being edited. setValueToUI swaps in the caller's object and cmdSave_Click writes
    ''' into that same object, so fields the dialog never touches keep their values. It starts as a
    ''' new object, so Lưu also works if setValueToUI was never called.
    ''' </summary>
    Private mModel As New ESSPhongKyTucXa

    ''' <summary>
    ''' Only the save path sets this to False. The VisibleChanged handler sets it back to True each
    ''' time the dialog appears, so a reused dialog does not report an earlier save.
    ''' </summary>
    Public Property Thoat As Boolean = True

    Public Sub New()
        Text = "PHÒNG KÝ TÚC XÁ"
        ClientSize = New Size(380, 250)
        StartPosition = FormStartPosition.CenterParent
        FormBorderStyle = FormBorderStyle.FixedDialog
        Dim y As Integer = 12
        ' Each pair is a label text and its control, laid out in rows 32 px apart from y = 12.
        ' After six rows y is 12 + 6 × 32 = 204, so the buttons sit at 210, inside the 250 px
        ' client height.
        For Each c In {({"Cơ sở", cmbCo_so}), ({"Tòa nhà", cmbToa_nha}), ({"Tầng", cmbTang}), ({"Số phòng", txtSo_phong_ktx}),
                       ({"Sức chứa", txtSuc_chua}), ({"Thiết bị", txtThiet_bi})}
            Controls.Add(New Label With {.Text = CStr(c(0)), .Location = New Point(12, y + 3), .AutoSize = True})
            CType(c(1), Control).SetBounds(100, y, 260, 24)
            Controls.Add(CType(c(1), Control))
            y += 32
        Next
        cmdSave.SetBounds(180, y + 6, 85, 28)
        cmdClose.SetBounds(275, y + 6, 85, 28)
        Controls.AddRange({cmdSave, cmdClose})
        Dim dm As New DanhMuc_Bussines
        FillCombo(cmbCo_so, dm.DanhMuc_Load("PLAN_COSODAOTAO", "ID_co_so", "Ten_co_so"))
        FillCombo(cmbToa_nha, dm.DanhMuc_Load("STU_ToaNhaKyTucXa", "ID_nha_ktx", "Ten_nha"))
        ' Floors 1 to 10 are cast to Object for Items.AddRange. Index 0 makes floor 1 the default
        ' for a new room.
        cmbTang.Items.AddRange(Enumerable.Range(1, 10).Cast(Of Object).ToArray())
        cmbTang.SelectedIndex = 0
    End Sub

    ''' <summary>Shows the room (the fields it has set; a new room keeps the first choices).</summary>
    Public Sub setValueToUI(ByVal obj As ESSPhongKyTucXa)
        mModel = obj
        ' An ID of zero or less counts as unset, so the combo keeps the choice it already shows.
        If obj.ID_co_so > 0 Then cmbCo_so.SelectedValue = obj.ID_co_so
        If obj.ID_nha_ktx > 0 Then cmbToa_nha.SelectedValue = obj.ID_nha_ktx
        If obj.ID_tang > 0 Then cmbTang.SelectedItem = obj.ID_tang
        txtSo_phong_ktx.Text = obj.So_phong_ktx
        ' A capacity of 0 shows an empty box rather than "0".
        txtSuc_chua.Text = If(obj.Suc_chua > 0, obj.Suc_chua.ToString(), "")
        txtThiet_bi.Text = obj.Thiet_bi
    End Sub

    ''' <summary>The room as shown, keeping what the dialog does not show (type, price).</summary>
    Public Function getValueFromUI() As ESSPhongKyTucXa
        Return mModel
    End Function

    Private Sub cmdSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSave.Click
        ' The room number is the only required field. Returning here leaves the dialog open with
        ' Thoat still True.
        If txtSo_phong_ktx.Text.Trim() = "" Then
            Thongbao("Bạn hãy điền số phòng !", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            Return
        End If
        ' If the combo has no rows, SelectedValue is Nothing and CInt gives 0.
        mModel.ID_co_so = CInt(cmbCo_so.SelectedValue)
        mModel.ID_nha_ktx = CInt(cmbToa_nha.SelectedValue)
        mModel.ID_tang = CInt(cmbTang.SelectedItem)
        mModel.So_phong_ktx = txtSo_phong_ktx.Text.Trim()
        ' Val reads the leading number and stops at the first character that is not part of it:
        ' "45 chỗ" gives 45 and "abc" gives 0. CInt then rounds, so "12.7" gives 13.
        mModel.Suc_chua = CInt(Val(txtSuc_chua.Text))
        mModel.Thiet_bi = txtThiet_bi.Text
        ' Thoat is set before Close, so the caller sees the save once ShowDialog returns.
        Thoat = False
        Close()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdClose.Click
        Close()
    End Sub

    Private Sub lorlaVia_PhongHoc_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
        If Visible Then Thoat = True
    End Sub
End Class
