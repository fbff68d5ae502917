' Lists the admission applicants of one year and specialization with one score column per exam
' subject, and imports those scores from an Excel .xls sheet. Load_DS builds the list from the
' business layer plus one score query per applicant. LoadMon fills a mapping grid whose first row
' (ID_mon 0) names the sheet column holding the file code, and whose other rows name the sheet
' column for each subject. cmdBrowse lists the sheets, choosing a sheet loads it into dt and
' _dt_tp_excel, and btnSave then uses the mapping to replace rows in STU_SDH_DiemTS.
Imports System.Data.OleDb
Imports ESSConnect
Public Class frmDangKyTuyenSinh_CapNhatDiem
    Private Sub cmdBoSung_HoSo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBoSung_HoSo.Click
        Dim frm As New frmDangKyTuyenSinh
        frm.ShowDialog()
    End Sub
    ''' <summary>
    ''' Set True only at the end of Load, so combo changes made while Load fills the combos do not
    ''' trigger a reload.
    ''' </summary>
    Private Loader As Boolean = False
    Private Sub frmDangKyTuyenSinh_List_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Call Add_Nam(cmbNam)
        FillCombo(cmbID_chuyen_nganh, Connect.SelectTable("Select ID_chuyen_nganh,Chuyen_nganh FROM STU_chuyennganh WHERE Sau_dai_hoc=1 OR Ma_chuyen_nganh LIKE N'60%'"))
        ' Loader is still False here, so this call returns at once; the list first appears on
        ' cmdLietKe or a combo change.
        Call Load_DS()
        lookUpGioiTinh.DataSource = Connect.SelectTable("select * from STU_GioiTinh")
        Loader = True
    End Sub
    ''' <summary>
    ''' Rebuilds the applicant grid. With no specialization chosen, the grid is only cleared and
    ''' stays empty. Otherwise rows are narrowed to that specialization by name, and an
    ''' M_&lt;ID_mon&gt; column is added per exam subject of the chosen year and specialization:
    ''' subjects 3 and 7 give M_3 and M_7, captioned with the subject names. Each applicant's scores
    ''' are then copied in.
    ''' </summary>
    Sub Load_DS()
        If Not Loader Then Exit Sub
        Dim tuyensinh As New ESS.Bussines.TUYENSINH_BLL
        Dim dt As DataTable = tuyensinh.Load_HoSo_TuyenSinh_Diem(Convert.ToInt32(cmbNam.Text))
        Dim dv As DataView = dt.DefaultView
        ' Columns are cleared before binding so the grid repopulates them from the new table,
        ' whose M_ columns differ per specialization.
        grvDanhSach.Columns.Clear()
        grcDanhSach.DataSource = Nothing

        If cmbID_chuyen_nganh.Text <> "" Then
            dv.RowFilter = "Chuyen_nganh = '" & cmbID_chuyen_nganh.Text & "'"
            ' ToTable copies only the filtered rows, so the added columns and scores belong to
            ' this copy, not to the table returned by the business layer.
            dt = dv.ToTable
            Dim nam As Integer = cmbNam.Text
            Dim id_chuyen_nganh As Integer = cmbID_chuyen_nganh.SelectedValue
            Dim str_mon As String = "SELECT cnm.ID_mon,m.Ten_mon,'' AS Ten_cot FROM STU_SDH_DMChuyenNganh_MonThi_Moi cnm JOIN TS_SDH_MonTuyenSinh m ON cnm.ID_mon = m.ID_mon " & _
                " WHERE Nam_tuyen_sinh = " & nam & " AND ID_chuyen_nganh = " & id_chuyen_nganh
            Dim dt_mon As DataTable = Connect.SelectTable(str_mon)
            For i As Integer = 0 To dt_mon.Rows.Count - 1
                dt.Columns.Add("M_" & dt_mon.Rows(i)("ID_mon"))
                dt.Columns("M_" & dt_mon.Rows(i)("ID_mon")).Caption = dt_mon.Rows(i)("Ten_mon")
            Next
            'Them diem cac mon thi
            For Each dr_sv As DataRow In dt.Rows
                Dim id_sv As Integer = dr_sv("ID_sv")
                ' Scores for subjects outside the chosen subject list are dropped by the Contains
                ' check below.
                Dim dt_diem_mon As DataTable = Connect.SelectTable("Select * FROM STU_SDH_DiemTS WHERE ID_thi_sinh = " & id_sv)
                For Each dr As DataRow In dt_diem_mon.Rows
                    If dt.Columns.Contains("M_" & dr("ID_mon")) Then
                        dr_sv("M_" & dr("ID_mon")) = dr("Diem")
                    End If
                Next
            Next
            grcDanhSach.DataSource = dt.DefaultView
            ' ID_sv stays in the data though hidden, because edit and delete read it from the
            ' focused row.
            grvDanhSach.Columns.Item("ID_sv").Visible = False
            grvDanhSach.Columns.Item("Ma_ho_so").Caption = "Mã hồ sơ"
            grvDanhSach.Columns.Item("Chuyen_nganh").Caption = "Chuyên ngành"
            grvDanhSach.Columns.Item("Ho_ten").Caption = "Họ tên"
            grvDanhSach.Columns.Item("Gioi_tinh").Caption = "Giới tính"
            grvDanhSach.Columns.Item("Ngay_sinh").Caption = "Ngày sinh"
            grvDanhSach.Columns.Item("Ngoai_ngu_ts").Caption = "Ngoại ngữ"
            grvDanhSach.Columns.Item("Ghi_chu").Caption = "Ghi chú"
            Me.Refresh()
        End If

    End Sub

    Private Sub cmdSua_HoSo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSua_HoSo.Click
        Try
            Dim id_sv As Integer = 0
            ' With no focused row the cell value is Nothing, which becomes 0 and skips the edit;
            ' any exception here is ignored.
            id_sv = grvDanhSach.GetRowCellValue(grvDanhSach.FocusedRowHandle, "ID_sv")
            If (id_sv > 0) Then
                Dim frm_sua As New frmDangKyTuyenSinh
                frm_sua.ShowDialog(id_sv, False)
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub cmdLietKe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLietKe.Click
        Call Load_DS()
    End Sub
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Dim id_sv As Integer = 0
        Dim ma_hs As String = ""
        id_sv = grvDanhSach.GetRowCellValue(grvDanhSach.FocusedRowHandle, "ID_sv")
        ma_hs = grvDanhSach.GetRowCellValue(grvDanhSach.FocusedRowHandle, "Ma_ho_so")
        If (id_sv > 0) Then
            Dim dialog_rsl As System.Windows.Forms.DialogResult
            dialog_rsl = New System.Windows.Forms.DialogResult
            dialog_rsl = Thongbao("Bạn chắc chắn muốn xóa bản ghi này không", MsgBoxStyle.YesNo, "Thông báo", ContentAlignment.MiddleCenter)
            If (dialog_rsl = DialogResult.Yes) Then
                ' Deletes by both keys of the focused row: the temp record by ID_sv, then the file
                ' code by Ma_ho_so, then reloads the list.
                Dim tuyensinh As New ESS.Bussines.TUYENSINH_BLL
                tuyensinh.Delete_HoSoTemp(id_sv)
                tuyensinh.Delete_MaHoSo(ma_hs)
                Thongbao("Xóa thông tin thành công", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
                Call Load_DS()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Builds a per-specialization summary from the rows bound to the grid: one row per distinct
    ''' ID_chuyen_nganh, with its row count and its name looked up in stu_chuyennganh. Rows with IDs
    ''' 5, 5 and 8 give (5, 2) and (8, 1).
    ''' </summary>
    Private Sub cmdIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIn.Click
        Dim dv As New DataView
        dv = grvDanhSach.DataSource
        Dim dtChuyenNganh As DataTable = dv.ToTable(True, "ID_chuyen_nganh")
        dtChuyenNganh.Columns.Add("Tong_so_sv", GetType(System.Int32))
        dtChuyenNganh.Columns.Add("Ten_chuyen_nganh", GetType(System.String))
        For Each dr As DataRow In dtChuyenNganh.Rows
            Dim _dv As New DataView
            ' Filtering a copy leaves the table's DefaultView alone; Load_DS binds the grid to
            ' that view, so filtering it would filter the grid.
            _dv = dv.Table.Copy.DefaultView
            _dv.RowFilter = "ID_chuyen_nganh=" & dr("ID_chuyen_nganh").ToString
            dr("Tong_so_sv") = _dv.Count
            dr("Ten_chuyen_nganh") = Connect.ExecuteScalar("select chuyen_nganh from stu_chuyennganh where ID_chuyen_nganh=" & dr("ID_chuyen_nganh").ToString)
        Next
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub
    Private Sub btImportExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btImportExcel.Click
        ' Opens the bulk applicant import form as a non-modal child of the main MDI window.
        Dim frm As New lorlaVia_NhapDuLieuSinhVien_DanhSach_SDH
        frm.MdiParent = lorlaVia_Main
        frm.StartPosition = FormStartPosition.CenterScreen
        frm.Show()
    End Sub
    Private Sub grvDanhSach_CustomDrawRowIndicator(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles grvDanhSach.CustomDrawRowIndicator
        If e.Info.IsRowIndicator Then
            ' Shows the row handle, so the first data row is numbered 0.
            e.Info.DisplayText = e.RowHandle.ToString()
        End If
    End Sub
    ''' <summary>
    ''' Handles both combos. LoadMon runs after Load_DS so that, once a specialization is chosen,
    ''' the mapping grid shows the subjects of the current year and specialization.
    ''' </summary>
    Private Sub cmbNam_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbNam.SelectedIndexChanged, cmbID_chuyen_nganh.SelectedIndexChanged
        If Loader Then
            Call Load_DS()
            If cmbID_chuyen_nganh.Text <> "" Then
                Call LoadMon()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Builds the column-mapping grid. Its first row has ID_mon 0 and stands for the file code; it
    ''' is followed by one row per exam subject, each with an empty Ten_cot for the user to fill
    ''' with a sheet column name. btnSave and GetColMa_hs rely on the code row being first and
    ''' having ID_mon 0.
    ''' </summary>
    Private Sub LoadMon()
        Dim nam As Integer = cmbNam.Text
        Dim id_chuyen_nganh As Integer = cmbID_chuyen_nganh.SelectedValue
        Dim str_mon As String = "SELECT cnm.ID_mon,m.Ten_mon,'' AS Ten_cot FROM STU_SDH_DMChuyenNganh_MonThi_Moi cnm JOIN TS_SDH_MonTuyenSinh m ON cnm.ID_mon = m.ID_mon " & _
            " WHERE Nam_tuyen_sinh = " & nam & " AND ID_chuyen_nganh = " & id_chuyen_nganh
        Dim dt_mon As DataTable = Connect.SelectTable(str_mon)
        ' Clone copies only the columns, so the code row can be added ahead of the subject rows.
        Dim dt_new As DataTable = dt_mon.Clone

        Dim nr As DataRow = dt_new.NewRow()
        nr("ID_mon") = 0
        nr("Ten_mon") = "Mã hồ sơ"
        nr("Ten_cot") = ""

        dt_new.Rows.Add(nr)

        For Each r As DataRow In dt_mon.Rows
            dt_new.ImportRow(r)
        Next

        grcMonThi.DataSource = dt_new
    End Sub
    Private Sub grvDanhSach_DataSourceChanged(sender As Object, e As EventArgs) Handles grvDanhSach.DataSourceChanged
        Try
            ' Runs after each rebind from Load_DS; sizing failures are ignored so they never stop
            ' the rebind.
            grvDanhSach.BestFitColumns()
        Catch ex As Exception

        End Try
    End Sub
    '---Nhap du lieu tu file excel
    Dim xlsFileName As String = ""
    ''' <summary>
    ''' Whole content of the chosen sheet, filled when a sheet is chosen and read row by row by
    ''' btnSave.
    ''' </summary>
    Dim dt As DataTable
    ''' <summary>
    ''' Ordinal and name of each sheet column; GetSTTByColName turns a mapped column name into the
    ''' ordinal that btnSave reads.
    ''' </summary>
    Dim _dt_tp_excel As DataTable
    ''' <summary>
    ''' Only .xls files are handled, through the Jet 4.0 provider with the first row as headers.
    ''' Sheet names are the schema tables ending in $, which leaves out named ranges. Selecting the
    ''' first one raises cmbChonFile_SelectedIndexChanged, which loads it.
    ''' </summary>
    Private Sub cmdBrowse_Click(sender As Object, e As EventArgs) Handles cmdBrowse.Click
        Dim ofdlg As New OpenFileDialog
        With ofdlg
            .InitialDirectory = Application.StartupPath
            .Filter = "Tệp Excel|*.xls"
            .FilterIndex = 1
        End With
        If ofdlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.Cursor = Cursors.WaitCursor
            xlsFileName = ofdlg.FileName
            Dim _type = xlsFileName.Trim.ToLower.Substring(xlsFileName.Trim.Length - 3, 3)
            If _type = "xls" Then
                Dim connXls As New ADODB.Connection
                Try
                    cmbChonFile.Items.Clear()
                    Dim rsSheet As New ADODB.Recordset
                    connXls.Open("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & xlsFileName & ";Extended Properties=""Excel 8.0;HDR=YES;""")
                    'Lấy danh sách sheet
                    rsSheet = connXls.OpenSchema(ADODB.SchemaEnum.adSchemaTables)
                    Do Until rsSheet.EOF
                        If rsSheet.Fields.Item("TABLE_NAME").Value.ToString.Length > 0 Then
                            If rsSheet.Fields.Item("TABLE_NAME").Value.ToString.Substring(rsSheet.Fields.Item("TABLE_NAME").Value.ToString.Length - 1, 1) = "$" Then
                                cmbChonFile.Items.Add(rsSheet.Fields.Item("TABLE_NAME").Value)
                            End If
                        End If
                        rsSheet.MoveNext()
                    Loop
                    rsSheet.Close()
                    If cmbChonFile.Items.Count > 0 Then
                        cmbChonFile.SelectedIndex = 0
                    End If
                Catch ex As Exception
                    Thongbao(ex.Message, MsgBoxStyle.Critical, "Thông báo", ContentAlignment.MiddleCenter)
                Finally
                    ' Closing in Finally releases the file even when reading the schema fails.
                    If connXls.State = ADODB.ObjectStateEnum.adStateOpen Then connXls.Close()
                End Try
            End If
            Me.Cursor = Cursors.Default
        End If
    End Sub
    ''' <summary>
    ''' Reads the whole chosen sheet into dt and records its column ordinals and names. With zero
    ''' columns, _dt_tp_excel keeps the previous sheet's list.
    ''' </summary>
    Private Sub cmbChonFile_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbChonFile.SelectedIndexChanged
        If cmbChonFile.SelectedIndex < 0 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        If xlsFileName.Trim <> "" Then
            Try

                dt = New DataTable
                Dim conn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & xlsFileName & ";Extended Properties=""Excel 8.0;HDR=YES;""")
                Dim adt As New OleDbDataAdapter("SELECT * FROM [" & cmbChonFile.Text & "]", conn)
                ' Fill opens and closes the connection itself.
                adt.Fill(dt)
                Dim dt_TP As New DataTable
                dt_TP.Columns.Add("ID_TP_E", GetType(System.Int32))
                dt_TP.Columns.Add("Ten_TP_E", GetType(System.String))

                Dim nr As DataRow
                cmbTen_cot.Items.Clear()
                If dt.Columns.Count > 0 Then
                    For i As Integer = 0 To dt.Columns.Count - 1
                        nr = dt_TP.NewRow()
                        nr("ID_TP_E") = i
                        nr("Ten_TP_E") = dt.Columns(i).ColumnName
                        cmbTen_cot.Items.Add(dt.Columns(i).ColumnName)
                        dt_TP.Rows.Add(nr)
                    Next

                    _dt_tp_excel = dt_TP
                End If
            Catch ex As Exception
                Thongbao(ex.Message, MsgBoxStyle.Critical, "Thông báo", ContentAlignment.MiddleCenter)
            End Try
        End If
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Any exception ends the whole import and shows its message. Examples are an empty score cell, an unmapped
    ''' file-code column, or no sheet chosen yet. Rows written before the failure stay written.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            Dim dv_tp As DataView = grvMonThi.DataSource
            Dim ColMa_hs As String = GetColMa_hs()
            For Each dr As DataRow In dt.Rows
                'Lay ma ho so
                Dim ma_hs As String = dr(ColMa_hs)
                '-> Lay ID_sv tu bang STU_Hososinhvientemp
                Dim id_sv As Integer = 0
                Dim str_get As String = "Select ID_sv FROM STU_Hososinhvientemp WHERE Ma_ho_so = '" & ma_hs.Replace("'", "''") & "'"
                Dim dt_get As DataTable = Connect.SelectTable(str_get)
                ' A sheet row whose file code has no match in STU_Hososinhvientemp is skipped
                ' without notice.
                If (dt_get.Rows.Count > 0) Then
                    id_sv = dt_get.Rows(0)(0)
                    ' Starts at 1 to skip the code row that LoadMon adds first.
                    For i As Integer = 1 To dv_tp.Count - 1
                        Dim ten_cot_excel As String = dv_tp(i)("Ten_cot").ToString
                        Dim id_mon As Integer = dv_tp(i)("ID_mon")
                        ' Reads the score by column ordinal. Given sheet columns STT, Ma_HS, Toan,
                        ' a subject mapped to Toan reads column 2, and an unmapped subject is
                        ' skipped.
                        If ten_cot_excel.Trim = "" Then Continue For
                        Dim diem As Double = dr(GetSTTByColName(ten_cot_excel))

                        ' Delete then insert leaves a single score per applicant and subject,
                        ' replacing any earlier import.
                        Dim str_del As String = "DELETE STU_SDH_DiemTS WHERE ID_thi_sinh = " & id_sv & " AND ID_mon = " & id_mon
                        Connect.Execute(str_del)
                        ' Invariant culture writes 7.5 rather than 7,5, which the SQL numeric
                        ' literal needs.
                        str_del = "INSERT INTO STU_SDH_DiemTS(ID_thi_sinh,ID_mon,Diem) VALUES (" & id_sv & "," & id_mon & "," & diem.ToString(System.Globalization.CultureInfo.InvariantCulture) & ")"
                        Connect.Execute(str_del)
                    Next
                End If
            Next
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Critical, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    ''' <summary>
    ''' Linear search of the sheet's column names; returns the ordinal of the first match, or 0, the
    ''' first column, when none matches.
    ''' </summary>
    Private Function GetSTTByColName(ByVal colName As String) As Integer
        For i As Integer = 0 To _dt_tp_excel.Rows.Count - 1
            If _dt_tp_excel.Rows(i)("Ten_TP_E") = colName Then
                Return i
            End If
        Next
        Return 0
    End Function
    ''' <summary>
    ''' Returns the sheet column mapped to the code row (ID_mon 0), or an empty string when that row
    ''' is missing.
    ''' </summary>
    Private Function GetColMa_hs() As String
        Dim Ma_hs As String = ""
        Dim dv_tp As DataView = grvMonThi.DataSource
        For i As Integer = 0 To dv_tp.Count - 1
            If dv_tp(i)("ID_mon") = 0 Then
                Return dv_tp(i)("Ten_cot")
            End If
        Next
        Return Ma_hs
    End Function
End Class
