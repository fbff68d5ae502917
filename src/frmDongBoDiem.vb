' Imports rows of scores from one worksheet of an Excel .xls workbook into the student database.
' Browsing fills cmbChonFile with the workbook's worksheets. Choosing a sheet loads it through Jet
' OLE DB into dt, shows it in the grid and fills five combos with its column names. Saving walks
' each grid row and uses the chosen columns to get the student code, semester, year, score and
' weight. It looks up the student's ID and passes the values to a stored procedure. Browsing must
' come first, because the sheet query reads the path it stores.
Imports ESS.FunctionUtility

Public Class frmDongBoDiem
    Private mID_lops As String = "0"
    Private loader As Boolean = False
    Dim Diem_toi_da As Integer = 0

    ''' <summary>
    ''' Path of the workbook picked in cmbBrowse_Click, which cmbChonFile_SelectedIndexChanged reads
    ''' again to load the chosen sheet.
    ''' </summary>
    Dim xlsFileName As String = ""
    ''' <summary>
    ''' Holds the loaded sheet; it is replaced on every sheet selection and becomes the grid's data
    ''' source.
    ''' </summary>
    Private dt As New DataTable
#Region "Tom tat thi sinh phu thuoc vao bang tinh"

    Private Sub cmdBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowse.Click
        With dlgOpenFile
            .InitialDirectory = Application.StartupPath
            .Filter = "Tệp Excel|*.xls"
            .FilterIndex = 1
        End With
        If dlgOpenFile.ShowDialog = Windows.Forms.DialogResult.OK Then
            Cursor = Cursors.WaitCursor

            xlsFileName = dlgOpenFile.FileName
            ' Takes the last three characters of the path, so only names ending in "xls" are read;
            ' for a ".xlsx" name this gives "lsx" and nothing is loaded.
            Dim ext As String = xlsFileName.Trim.ToLower.Substring(xlsFileName.Trim.Length - 3, 3)
            If ext = "xls" Then
                Dim xlCon As New ADODB.Connection
                Try
                    cmbChonFile.Items.Clear()
                    Dim xlRs As New ADODB.Recordset
                    ' HDR=YES makes Jet treat the first sheet row as column names, which become
                    ' the choices in the column combos.
                    xlCon.Open("Provider=Microsoft.Jet.OLEDB.4.0;" _
                               & "Data Source=" & xlsFileName & ";" _
                               & "Extended Properties=""Excel 8.0;" _
                               & "HDR=YES;""")
                    xlRs = xlCon.OpenSchema(ADODB.SchemaEnum.adSchemaTables)
                    While Not xlRs.EOF
                        If xlRs.Fields("TABLE_NAME").Value.ToString.Length > 0 Then
                            ' Jet lists worksheets with a trailing "$", so only entries ending in
                            ' "$" are added and other table entries are skipped.
                            If xlRs.Fields("TABLE_NAME").Value.ToString.Substring(xlRs.Fields("TABLE_NAME").Value.ToString.Length - 1, 1) = "$" Then
                                cmbChonFile.Items.Add(xlRs.Fields("TABLE_NAME").Value)
                            End If
                        End If
                        xlRs.MoveNext()
                    End While
                    xlRs.Close()
                    If cmbChonFile.Items.Count > 0 Then
                        ' Moving from -1 to 0 after Clear raises SelectedIndexChanged, which loads
                        ' the first sheet at once.
                        cmbChonFile.SelectedIndex = 0
                    End If
                Catch ex As Exception
                    mdlMsg.Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
                Finally
                    ' Closed in Finally so the workbook connection is released whether or not
                    ' reading the schema failed.
                    If xlCon.State = ADODB.ObjectStateEnum.adStateOpen Then xlCon.Close()
                End Try
            End If
            Cursor = Cursors.Default
        End If
    End Sub

    Private Sub cmbChonFile_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbChonFile.SelectedIndexChanged
        ' The index is -1 while the list is being cleared, and that case must not query a sheet.
        If cmbChonFile.SelectedIndex < 0 Then Exit Sub
        Cursor = Cursors.WaitCursor
        If xlsFileName.Trim <> "" Then
            Try
                dt = New DataTable
                Dim conn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" _
                    & "Data Source=" & xlsFileName & ";" _
                    & "Extended Properties=""Excel 8.0;" _
                    & "HDR=YES;""")
                Dim da As New OleDb.OleDbDataAdapter("SELECT * FROM [" & cmbChonFile.Text & "]", conn)
                da.Fill(dt)
                Dim dt_temp As New DataTable
                Dim dt_tencot As New DataTable
                ' Each row pairs a column position with its header text, e.g. (0, "Ma_sv"), (1,
                ' "Hoc_ky"), to feed the column combos.
                dt_temp.Columns.Add("ID_TP_E", GetType(System.Int32))
                dt_temp.Columns.Add("Ten_TP_E", GetType(System.String))
                If dt.Columns.Count > 0 Then
                    For i As Integer = 0 To dt.Columns.Count - 1
                        Dim drnew = dt_temp.NewRow
                        drnew("ID_TP_E") = i
                        drnew("Ten_TP_E") = dt.Columns(i).ColumnName
                        dt_temp.Rows.Add(drnew)
                    Next
                End If
                dt_tencot = dt_temp.Copy()
                ' Every combo gets its own copy, so the combos never share one table object.
                FillCombo(cmbHocKy, dt_temp.Copy())
                FillCombo(cmbNamhoc, dt_temp.Copy())
                FillCombo(cmbTuCot, dt_temp.Copy())
                FillCombo(cmbDenCot, dt_temp.Copy())
                FillCombo(cmbMa_sv, dt_tencot)

                GridControl1.DataSource = dt
            Catch ex As Exception
                mdlMsg.Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            End Try
        End If
        Cursor = Cursors.Default
    End Sub
#End Region

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            If IsValidate() Then
                ' This is the sheet table loaded at selection time, so edits made in the grid are
                ' what get saved.
                Dim dt As DataTable = GridControl1.DataSource

                For i As Integer = 0 To dt.Rows.Count - 1
                    Dim Ma_sv As String = dt.Rows(i)(cmbMa_sv.Text).ToString.Trim
                    ' An unknown student code yields 0, and the row is still sent with that ID.
                    Dim ID_sv As Integer = GetID_sv(Ma_sv)
                    ' The cell text is converted to Integer here. A blank or non-numeric semester
                    ' throws, and the Catch below ends the loop and shows the error, leaving earlier
                    ' rows already saved.
                    Dim Hoc_ky As Integer = dt.Rows(i)(cmbHocKy.Text).ToString.Trim
                    Dim Nam_hoc As String = dt.Rows(i)(cmbNamhoc.Text).ToString.Trim

                    ' IndexOf returns -1 for a name that matches no column, and the row indexer
                    ' below then throws into the Catch.
                    Dim TuCot As Integer = dt.Columns.IndexOf(cmbTuCot.Text)
                    Dim DenCot As Integer = dt.Columns.IndexOf(cmbDenCot.Text)

                    For Diem_mon As Integer = TuCot To TuCot
                        ' The cell converts to Double; an empty cell comes back as DBNull and
                        ' throws, which ends the loop like the semester case.
                        Dim Diem As Double = dt.Rows(i)(Diem_mon)

                        Dim Ten_mon As String = dt.Columns(Diem_mon).ColumnName

                        Dim He_so As Integer = 0
                        ' A non-numeric or empty weight cell gives 0; a numeric cell rounds to
                        ' Integer, e.g. 3.5 becomes 4.
                        If IsNumeric(dt.Rows(i)(DenCot)) Then He_so = dt.Rows(i)(DenCot)

                        UpdateDiem(ID_sv, Hoc_ky, Nam_hoc, Ten_mon, Diem, He_so)
                    Next
                Next

                mdlMsg.Thongbao("Cập nhật thành công", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            End If
        Catch ex As Exception
            mdlMsg.Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Function IsValidate() As Boolean
        ' Only checks that each combo has text, not that the text names a real column.
        If cmbHocKy.Text = "" Or cmbNamhoc.Text = "" Or cmbTuCot.Text = "" Or cmbDenCot.Text = "" Or cmbMa_sv.Text = "" Then
            Return False
        End If
        Return True
    End Function


    Private Function GetID_sv(ByVal Ma_sv As String) As Integer
        ' Doubling single quotes keeps a code such as O'Neil inside the SQL string literal.
        Dim SQL As String = "Select ID_sv FROM STU_HoSoSinhVien WHERE Ma_sv='" & Ma_sv.Replace("'", "''") & "'"
        Dim tb As DataTable = ESSConnect.Connect.SelectTable(SQL)
        If tb.Rows.Count > 0 Then
            Return tb.Rows(0)(0)
        End If
        Return 0
    End Function

    Private Sub UpdateDiem(ByVal ID_sv As Integer, ByVal Hoc_ky As Integer, ByVal Nam_hoc As String, ByVal Ten_mon As String, ByVal Diem As Double, ByVal He_so As Integer)
        ' Bound 5 gives six slots, indices 0 to 5, one per procedure parameter.
        Dim arr(5) As System.Data.SqlClient.SqlParameter
        arr(0) = New System.Data.SqlClient.SqlParameter("@ID_sv", ID_sv)
        arr(1) = New System.Data.SqlClient.SqlParameter("@Hoc_ky", Hoc_ky)
        arr(2) = New System.Data.SqlClient.SqlParameter("@Nam_hoc", Nam_hoc)
        arr(3) = New System.Data.SqlClient.SqlParameter("@Ten_mon", Ten_mon)
        arr(4) = New System.Data.SqlClient.SqlParameter("@Diem", Diem)
        ' The weight read from the second chosen column is passed as @So_hoc_trinh.
        arr(5) = New System.Data.SqlClient.SqlParameter("@So_hoc_trinh", He_so)

        ESSConnect.Connect.ExecuteSP("STU_HocBong_Import_Diem", arr)
    End Sub

End Class
