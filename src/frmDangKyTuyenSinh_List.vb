' Lists the admission application records for one year in a grid, optionally narrowed to a single
' specialization, and opens the add, edit, delete and Excel import actions. Form load fills the
' year and specialization combos and the gender lookup, then sets Loader and calls Load_DS. Every
' refresh (list button, either combo changing, after a delete) goes through Load_DS, which does
' nothing until Loader is set. Edit and delete act on the grid's focused row.
Imports ESS.Bussines
Imports ESSConnect
Imports DevExpress.XtraGrid.Columns
Imports System.Data.OleDb
Public Class frmDangKyTuyenSinh_List

#Region "Form_Load"
    ''' <summary>
    ''' Stays False until form load has filled the combos, so Load_DS calls made before that return
    ''' without querying.
    ''' </summary>
    Dim Loader As Boolean = False
    Private Sub cmdBoSung_HoSo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBoSung_HoSo.Click
        Dim frmSV As New frmDangKyTuyenSinh
        frmSV.ShowDialog()
    End Sub
    Private Sub frmDangKyTuyenSinh_List_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call mdlCommon.Add_Nam(cmbNam)
        Call FillCombo(cmbID_chuyen_nganh, Connect.SelectTable("Select ID_chuyen_nganh,Chuyen_nganh FROM STU_chuyennganh WHERE Sau_dai_hoc=1 OR Ma_chuyen_nganh LIKE N'60%'"))
        lookUpGioiTinh.DataSource() = Connect.SelectTable("select * from STU_GioiTinh")

        Loader = True
        Load_DS()
    End Sub
#End Region

#Region "Function"
    Sub Load_DS()
        If (Loader = False) Then Return
        Dim Tuyen_sinh As New TUYENSINH_BLL
        Dim tb As DataTable
        ' The year is read from the combo text, so a non-numeric text makes Convert.ToInt32 throw.
        tb = Tuyen_sinh.Load_HoSo_TuyenSinh(Convert.ToInt32(cmbNam.Text))
        Dim view As DataView = tb.DefaultView
        If cmbID_chuyen_nganh.Text <> "" Then
            ' The filter matches the specialization name text, not its ID. Single quotes are
            ' doubled so that a name containing one still forms a valid filter literal.
            view.RowFilter = "Chuyen_nganh = '" & cmbID_chuyen_nganh.Text.Replace("'", "''") & "'"
        End If
        grcDanhSach.DataSource = view
        ' Shows the number of rows left after the filter.
        lbSoHoSo.Text = view.Count
    End Sub
#End Region

#Region "Event"

    Private Sub cmdSua_HoSo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSua_HoSo.Click
        Try
            Dim ID_sv As Integer = 0
            ' With no focused row the cell value is Nothing, which converts to 0, so no form
            ' opens. Any exception here is swallowed.
            ID_sv = grvDanhSach.GetRowCellValue(grvDanhSach.FocusedRowHandle, "ID_sv")
            If ID_sv > 0 Then
                Dim frmSV As New frmDangKyTuyenSinh
                frmSV.ShowDialog(ID_sv, False)
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub cmdLietKe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLietKe.Click
        Load_DS()
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Dim ID_sv As Integer = 0, Ma_ho_so As String = ""
        ' Both values come from the focused row, so with no selection ID_sv is 0 and nothing is
        ' deleted.
        ID_sv = grvDanhSach.GetRowCellValue(grvDanhSach.FocusedRowHandle, "ID_sv")
        Ma_ho_so = grvDanhSach.GetRowCellValue(grvDanhSach.FocusedRowHandle, "Ma_ho_so")
        If ID_sv > 0 Then
            Dim Res As DialogResult = Nothing
            Res = Thongbao("Bạn chắc chắn muốn xóa bản ghi này không", MsgBoxStyle.YesNo, "Thông báo", ContentAlignment.MiddleCenter)
            If Res = Windows.Forms.DialogResult.Yes Then
                Dim Tuyen_sinh As New TUYENSINH_BLL
                ' Removes the temporary record by ID, then the application code, then reloads the
                ' list.
                Tuyen_sinh.Delete_HoSoTemp(ID_sv)
                Tuyen_sinh.Delete_MaHoSo(Ma_ho_so)
                Thongbao("Xóa thông tin thành công", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
                Load_DS()
            End If
        End If
    End Sub

    Private Sub cmdIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIn.Click

        Dim tb As New DataView
        tb = grvDanhSach.DataSource
        ' Builds one row per distinct specialization ID present in the grid's current view.
        Dim tbn As DataTable = tb.ToTable(True, "ID_chuyen_nganh")
        tbn.Columns.Add("Tong_so_sv", GetType(Integer))
        tbn.Columns.Add("Ten_chuyen_nganh", GetType(String))
        For Each r As DataRow In tbn.Rows
            Dim tb1 As New DataView
            ' Counting runs on a copy of the whole underlying table, so the view's name filter
            ' does not apply to these counts.
            tb1 = tb.Table.Copy.DefaultView
            tb1.RowFilter = "ID_chuyen_nganh=" & r("ID_chuyen_nganh").ToString
            r("Tong_so_sv") = tb1.Count()
            r("Ten_chuyen_nganh") = Connect.ExecuteScalar("select chuyen_nganh from stu_chuyennganh where ID_chuyen_nganh=" & r("ID_chuyen_nganh").ToString())

        Next

    End Sub
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    Private Sub btImportExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btImportExcel.Click
        Dim w As New lorlaVia_NhapDuLieuSinhVien_DanhSach_SDH
        ' Opens the import form as a non-modal child of the main MDI window.
        w.MdiParent = lorlaVia_Main
        w.StartPosition = FormStartPosition.CenterScreen
        w.Show()
    End Sub
#End Region

    Private Sub grvDanhSach_CustomDrawRowIndicator(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles grvDanhSach.CustomDrawRowIndicator
        If e.Info.IsRowIndicator Then
            ' The indicator shows the row handle itself, so the first data row is numbered 0.
            e.Info.DisplayText = e.RowHandle.ToString
        End If
    End Sub

    ''' <summary>
    ''' Both combos share this handler, so changing either the year or the specialization reloads
    ''' the list.
    ''' </summary>
    Private Sub cmbNam_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbNam.SelectedIndexChanged, cmbID_chuyen_nganh.SelectedIndexChanged
        Load_DS()
    End Sub

    Private Sub grvDanhSach_DataSourceChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grvDanhSach.DataSourceChanged
        Try
            ' Column widths are refitted whenever the data source changes. Any error during
            ' fitting is ignored.
            grvDanhSach.BestFitColumns()
        Catch ex As Exception

        End Try
    End Sub
End Class
