' Lets the user maintain a list of document types and choose which of them apply to the intake
' year, system and object picked in three combos. LoadGrid loads the full document list and the
' entries already stored for the current combo values. It adds a Boolean Chon column that is
' ticked for each stored match, then binds the result to the grid. Save works in two modes,
' switched by the add and edit flags. With neither flag set, it syncs the ticks to storage; with
' one set, it checks input and inserts or updates one document record. Enable switches the form
' between browse mode and edit mode.
Imports DevExpress.XtraGrid.Views.Grid
Imports ESS.Bussines

Public Class lorlaVia_DanhMuc_GiayTo

    Dim cls As New DanhMuc_Bussines
    Dim gt As New GiayTo_Bussines
    ''' <summary>
    ''' Edit-mode flags. Add and Edit set one of them, and only Enable(True) clears both, which
    ''' sends the form back to browse mode.
    ''' </summary>
    Dim add As Boolean = False
    Dim edit As Boolean = False

    Private Sub lorlaVia_DanhMuc_GiayTo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadCombo()
    End Sub
    Private Sub LoadCombo()
        '---combo loai giay to---
        Dim tbLoaiGT As New DataTable
        ' The two rows use IDs 0 and 1, so their positions match the indexes that
        ' FocusedRowChanged picks from Phai_nop.
        tbLoaiGT.Columns.Add("ID")
        tbLoaiGT.Columns.Add("Name")
        Dim row As DataRow = tbLoaiGT.NewRow
        row("ID") = 0
        row("Name") = "Kiểm tra giấy tờ"
        tbLoaiGT.Rows.Add(row)
        row = tbLoaiGT.NewRow
        row("ID") = 1
        row("Name") = "Phải nộp giấy tờ"
        tbLoaiGT.Rows.Add(row)
        FillCombo(cb_Loai_giay_to, tbLoaiGT)

        Add_Nam(cb_Nam_nhap_hoc)

        Dim tbHTS As DataTable = cls.DanhMuc_Load("dmHe", "ID_he", "Ten_he")
        FillCombo(cb_He_ts, tbHTS)
        cb_He_ts.SelectedIndex = 0

        Dim tbDoiTuongTS As DataTable = cls.DanhMuc_Load("dmDoiTuongMienGiam", "ID_dt", "Ten_dt")
        FillCombo(cb_DoiTuong_TS, tbDoiTuongTS)
        cb_DoiTuong_TS.SelectedValue = 0

    End Sub
    ''' <summary>
    ''' True means browse mode: the grid and buttons are on, the detail fields are locked and both
    ''' flags are cleared. False means edit mode and leaves the flags as they are.
    ''' </summary>
    Private Sub Enable(ByVal check As Boolean)
        Panel_Nam_He.Visible = check
        txt_Ma_giay_to.Enabled = Not check
        cb_Loai_giay_to.Enabled = Not check
        txt_Ten_giay_to.Enabled = Not check
        grcDanhSach.Enabled = check
        bt_Them_giay_to.Enabled = check
        bt_Sua_giay_to.Enabled = check
        bt_Xoa.Enabled = check
        bt_Thoat.Text = IIf(check = True, "Thoát", "Hủy")
        If check = True Then
            add = False
            edit = False
        End If
    End Sub

    ''' <summary>
    ''' Both checks always run, so both errors can show at once. When both fail, focus ends on the
    ''' name textbox because it is checked last.
    ''' </summary>
    Private Function CheckInput()
        CheckInput = True
        ErrorProvider1.Dispose()
        If cb_Loai_giay_to.SelectedIndex = -1 Then
            ErrorProvider1.SetError(cb_Loai_giay_to, "Bạn phải chọn loại giấy tờ!")
            cb_Loai_giay_to.Focus()
            CheckInput = False
        End If
        If txt_Ten_giay_to.Text.Trim = "" Then
            ErrorProvider1.SetError(txt_Ten_giay_to, "Bạn phải nhập tên giấy tờ!")
            txt_Ten_giay_to.Focus()
            CheckInput = False
        End If
    End Function

    ''' <summary>
    ''' Scans a fresh copy of the stored list on every call, so a grid of 20 rows costs 20 list
    ''' loads during one sync.
    ''' </summary>
    Private Function CheckGiayTo(ByVal ID_giay_to As Integer, ByVal Nam_nhap_hoc As Integer, ByVal ID_he As Integer, ByVal ID_doi_tuong_ts As Integer) As Boolean
        Dim tb As DataTable = gt.GiayToNamHe_Load_List(Nam_nhap_hoc, ID_he, ID_doi_tuong_ts)
        For i As Integer = 0 To tb.Rows.Count - 1
            If tb.Rows(i)("ID_giay_to") = ID_giay_to Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Compares each grid row with what is stored. A ticked row that is not stored is inserted, an
    ''' unticked row that is stored is deleted, and any other row is left alone. Running it twice in
    ''' a row therefore changes nothing the second time.
    ''' </summary>
    Private Sub Add_GiayToNamHe()
        Dim namnhaphoc As Integer = cb_Nam_nhap_hoc.SelectedValue
        Dim heTS As Integer = cb_He_ts.SelectedValue
        Dim Doituongts As Integer = cb_DoiTuong_TS.SelectedValue
        Dim dtGrid As DataView = grvDanhSach.DataSource
        For i As Integer = 0 To dtGrid.Count - 1
            Dim id_giayto As Integer = dtGrid(i)("ID_giay_to")
            ' Chon is False or True on every row that LoadGrid built, so one of these two branches
            ' always matches.
            If dtGrid(i)("Chon") = True Then
                If CheckGiayTo(id_giayto, namnhaphoc, heTS, Doituongts) = False Then
                    gt.GiayToNamHe_Insert(id_giayto, namnhaphoc, heTS, Doituongts)
                End If
            ElseIf dtGrid(i)("Chon") = False Then
                If CheckGiayTo(id_giayto, namnhaphoc, heTS, Doituongts) = True Then
                    gt.GiayToNamHe_Delete(id_giayto, namnhaphoc, heTS, Doituongts)
                End If
            End If
        Next
    End Sub

    Private Sub LoadGrid()
        ' Clears select-all because the rebuilt grid shows only the stored ticks.
        Ch_ChonTatCa.Checked = False
        ' Change events can fire before both combos hold a value; this guard makes those early
        ' calls do nothing.
        If cb_He_ts.SelectedIndex > -1 AndAlso cb_Nam_nhap_hoc.SelectedIndex > -1 Then
            Dim namnhaphoc As Integer = cb_Nam_nhap_hoc.SelectedValue
            Dim heTS As Integer = cb_He_ts.SelectedValue
            Dim Doituongts As Integer = cb_DoiTuong_TS.SelectedValue
            Dim tb_ntds_giay_to As DataTable
            tb_ntds_giay_to = gt.GiayToNamHe_Load_List(namnhaphoc, heTS, Doituongts)
            Dim tb As DataTable
            tb = gt.GiayTo_Load_List
            tb.Columns.Add("Chon", GetType(Boolean))
            '------- giá trị mặc định ----
            For i As Integer = 0 To tb.Rows.Count - 1
                tb.Rows(i)("Chon") = False
            Next
            ' Nested match: if the stored list holds ID_giay_to 3 and 7, only the document rows
            ' with IDs 3 and 7 end up ticked.
            For i As Integer = 0 To tb.Rows.Count - 1
                For j As Integer = 0 To tb_ntds_giay_to.Rows.Count - 1
                    Dim dr As DataRow
                    dr = tb_ntds_giay_to.Rows(j)
                    If dr("ID_giay_to") = tb.Rows(i)("ID_giay_to") Then
                        tb.Rows(i)("Chon") = True
                    End If
                Next
            Next
            grcDanhSach.DataSource = tb
        End If
    End Sub

    Private Sub cb_He_ts_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_He_ts.SelectedIndexChanged
        LoadGrid()
    End Sub

    Private Sub cb_Nam_nhap_hoc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_Nam_nhap_hoc.SelectedIndexChanged
        LoadGrid()
    End Sub

    Private Sub cb_DoiTuong_TS_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cb_DoiTuong_TS.SelectedIndexChanged
        LoadGrid()
    End Sub

    Private Sub grvDanhSach_SelectionChanged(ByVal sender As System.Object, ByVal e As DevExpress.Data.SelectionChangedEventArgs) Handles grvDanhSach.SelectionChanged

    End Sub

    ''' <summary>
    ''' Enable(False) does not touch the flags, so add must be set after it.
    ''' </summary>
    Private Sub bt_Them_giay_to_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_Them_giay_to.Click
        Enable(False)
        add = True
        bt_Thoat.Text = "Hủy"

        txt_Ma_giay_to.Text = ""
        cb_Loai_giay_to.SelectedValue = True
        txt_Ten_giay_to.Text = ""
    End Sub

    ''' <summary>
    ''' A focused row is required because Save reads that row's ID_giay_to for the update.
    ''' </summary>
    Private Sub bt_Sua_giay_to_Click(sender As Object, e As EventArgs) Handles bt_Sua_giay_to.Click
        If grvDanhSach.GetFocusedDataRow() Is Nothing Then
            MessageBox.Show("Bạn chưa chọn giấy tờ để sửa")
            Return
        End If
        Enable(False)
        edit = True
    End Sub

    ''' <summary>
    ''' The same button closes the form in browse mode and cancels in edit mode.
    ''' </summary>
    Private Sub bt_Thoat_Click(sender As Object, e As EventArgs) Handles bt_Thoat.Click
        If add = False AndAlso edit = False Then
            Close()
            Return
        End If
        Enable(True)

        ' Cancel puts back the code and name from the focused row, undoing any typing.
        If grvDanhSach.GetFocusedDataRow() IsNot Nothing Then
            txt_Ma_giay_to.Text = grvDanhSach.GetFocusedDataRow()("Ma_giay_to").ToString()
            txt_Ten_giay_to.Text = grvDanhSach.GetFocusedDataRow()("Ten_giay_to").ToString()
        End If
    End Sub

    Private Sub bt_Luu_Click(sender As Object, e As EventArgs) Handles bt_Luu.Click
        ' In browse mode, Save stores the grid ticks for the current combo values instead of a
        ' document record.
        If add = False AndAlso edit = False Then
            Add_GiayToNamHe()
            Return
        End If

        If CheckInput() Then
            Dim MaGiayTo As String = txt_Ma_giay_to.Text
            Dim TenGiayTo As String = txt_Ten_giay_to.Text
            Dim LoaiGiayTo As Boolean = cb_Loai_giay_to.SelectedValue
            If add = True Then
                gt.GiayTo_Insert(MaGiayTo, TenGiayTo, LoaiGiayTo)
            ElseIf edit = True Then
                Dim ID_gt As Integer = grvDanhSach.GetFocusedDataRow()("ID_giay_to")
                gt.GiayTo_Update(ID_gt, MaGiayTo, TenGiayTo, LoaiGiayTo)

            End If
            ' Flags are cleared before the reload. LoadGrid then rebuilds every tick from storage,
            ' so any unsaved ticks are dropped.
            Enable(True)
            LoadGrid()
        End If
    End Sub

    Private Sub grvDanhSach_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grvDanhSach.FocusedRowChanged
        If grvDanhSach.GetFocusedDataRow() Is Nothing Then
            Return
        End If
        txt_Ma_giay_to.Text = grvDanhSach.GetFocusedDataRow()("Ma_giay_to").ToString()
        txt_Ten_giay_to.Text = grvDanhSach.GetFocusedDataRow()("Ten_giay_to").ToString()
        ' A true Phai_nop selects index 1, the second combo row; any other value selects index 0.
        cb_Loai_giay_to.SelectedIndex = IIf(grvDanhSach.GetFocusedDataRow()("Phai_nop"), 1, 0)
    End Sub

    Private Sub bt_Xoa_Click(sender As Object, e As EventArgs) Handles bt_Xoa.Click
        ' The confirmation is asked before the focused row is checked.
        If Thongbao("Bạn có muốn xóa giấy tờ không ?", MsgBoxStyle.YesNo, "Thông báo", ContentAlignment.MiddleCenter) = MsgBoxResult.No Then
            Return
        End If
        If grvDanhSach.GetFocusedDataRow() Is Nothing Then
            MessageBox.Show("Bạn chưa chọn giấy tờ để xóa")
            Return
        End If
        Dim ID_gt As Integer = grvDanhSach.GetFocusedDataRow()("ID_giay_to")
        gt.GiayTo_Delete(ID_gt)
        ' Reloads so the deleted document drops out of the grid.
        LoadGrid()
    End Sub

    ''' <summary>
    ''' Copies the checkbox's current state to every row in the view. Nothing is stored until Save
    ''' runs in browse mode.
    ''' </summary>
    Private Sub Ch_ChonTatCa_Click(sender As Object, e As EventArgs) Handles Ch_ChonTatCa.Click
        Dim Check As Boolean = Ch_ChonTatCa.Checked
        Dim dtGrid As DataView = grvDanhSach.DataSource
        For i As Integer = 0 To dtGrid.Count - 1
            dtGrid(i)("Chon") = Check
        Next
    End Sub
End Class
