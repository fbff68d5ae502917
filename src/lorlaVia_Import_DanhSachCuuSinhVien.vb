' Imports a list of former students from an Excel workbook. The template button builds an empty
' table with the ten expected column headers and hands it to ExportToExcel. The import button
' loads a file into the shared workbook and lists its sheets. Choosing a sheet fills the shared
' dt. The sync button validates dt's columns, then inserts each named row. The steps must run in
' that order: file, then sheet, then sync.
Imports DevExpress.XtraEditors
Imports ESS.Bussines
Imports ESS.Objects

Public Class lorlaVia_Import_DanhSachCuuSinhVien
    Private xlsFileName As String = ""
    ''' <summary>
    ''' Filled only by sheet selection and read by both Check_file_excel and the sync loop, so sync
    ''' always works on the last sheet chosen.
    ''' </summary>
    Private dt As New DataTable
    ''' <summary>
    ''' One instance is kept for the form's lifetime, and each import reloads it, so sheet names
    ''' always refer to the most recently opened file.
    ''' </summary>
    Private workbook As New Spire.Xls.Workbook
    Private Sub btnTaiTemplate_Click(sender As Object, e As EventArgs) Handles btnTaiTemplate.Click
        ' This local table hides the field, so downloading a template never disturbs data already
        ' taken from a sheet.
        Dim dt As New DataTable
        dt.Columns.Add("Ho_ten")
        dt.Columns.Add("Ngay_sinh")
        dt.Columns.Add("SDT")
        dt.Columns.Add("Email")
        dt.Columns.Add("Khoa_hoc")
        dt.Columns.Add("Chuyen_nganh")
        dt.Columns.Add("Don_vi_cong_tac")
        dt.Columns.Add("Dia_chi_cong_tac")
        dt.Columns.Add("Chuc_vu_cong_tac")
        dt.Columns.Add("Ghi_chu")

        ExportToExcel(dt, False, "")
    End Sub

    Private Sub btnImport_Click(sender As Object, e As EventArgs) Handles btnImport.Click
        With dlgOpenFile
            .InitialDirectory = Application.StartupPath
            .Filter = "Tệp Excel Cũ (*.xls)|*.xls|Tệp Excel Mới (*.xlsx)|*.xlsx"
            ' FilterIndex is 1-based, so the dialog opens on the .xls filter.
            .FilterIndex = 1
        End With
        If dlgOpenFile.ShowDialog() = DialogResult.OK Then
            Cursor = Cursors.WaitCursor
            Try
                xlsFileName = dlgOpenFile.FileName
                ' Clearing here keeps a sheet taken from the previous file from being synced
                ' against the new one.
                dt = New DataTable

                workbook.LoadFromFile(xlsFileName)

                ' dt stays empty until a sheet from the new file is chosen.
                cmbChonFile.Items.Clear()
                For i = 0 To workbook.Worksheets.Count - 1
                    cmbChonFile.Items.Add(workbook.Worksheets(i).Name)
                Next
            Catch ex As Exception
                Thongbao(ex, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            Finally
                Cursor = Cursors.Default
            End Try
        End If
    End Sub

    Private Sub cmbChonFile_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbChonFile.SelectedIndexChanged
        If cmbChonFile.SelectedIndex < 0 Then Exit Sub
        Cursor = Cursors.WaitCursor

        If xlsFileName.Trim = "" Then
        Else
            Try
                dt = New DataTable
                ' The sheet is looked up by the selected name, and its exported column names are
                ' what Check_file_excel matches by exact text.
                dt = CType(workbook.Worksheets.Item(cmbChonFile.SelectedItem), Spire.Xls.Worksheet).ExportDataTable

            Catch ex As Exception
                Thongbao(ex, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            End Try
        End If
        Cursor = Cursors.Default
    End Sub

    Private Sub btnDong_bo_Click(sender As Object, e As EventArgs) Handles btnDong_bo.Click
        Try
            ' Passes only when the result is exactly the bare prefix: either all ten columns
            ' exist, or dt has no rows, in which case the loop inserts nothing and reports 0.
            If Not Check_file_excel() = "Không có cột" Then
                Thongbao(Check_file_excel, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
                Exit Sub
            End If
            Show_WaitForm(Me, "Đang khởi tạo dữ liệu...")
            '----------------------------------------------------------
            Dim clsDBObj As New DanhSachCuuSinhVien
            '----------------------------------------------------------
            Dim clsDB As New DanhSachCuuSinhVien_Bussines

            '----------------------------------------------------------
            Dim SodongThanhCong As Integer = 0
            For i = 0 To dt.Rows.Count - 1
                ' Rows with an empty Ho_ten are skipped and not counted.
                If dt.Rows(i)("Ho_ten").ToString <> "" Then
                    clsDBObj.Ho_ten = dt.Rows(i)("Ho_ten").ToString
                    ' An empty date cell becomes Nothing rather than an empty string. IIf
                    ' evaluates both branches, which is harmless here because both are plain
                    ' reads.
                    clsDBObj.Ngay_sinh = IIf(dt.Rows(i)("Ngay_sinh").ToString <> "", dt.Rows(i)("Ngay_sinh").ToString, Nothing)
                    clsDBObj.SDT = dt.Rows(i)("SDT").ToString
                    clsDBObj.Email = dt.Rows(i)("Email").ToString

                    clsDBObj.Khoa_hoc = dt.Rows(i)("Khoa_hoc").ToString
                    clsDBObj.Chuyen_nganh = dt.Rows(i)("Chuyen_nganh").ToString
                    clsDBObj.Don_vi_cong_tac = dt.Rows(i)("Don_vi_cong_tac").ToString
                    clsDBObj.Dia_chi_cong_tac = dt.Rows(i)("Dia_chi_cong_tac").ToString
                    clsDBObj.Chuc_vu_cong_tac = dt.Rows(i)("Chuc_vu_cong_tac").ToString
                    clsDBObj.Ghi_chu = dt.Rows(i)("Ghi_chu").ToString
                    ' Only inserts that return True are counted, so the message shows successes,
                    ' not rows read.
                    If clsDB.Insert_DanhSachCuuSinhVien(clsDBObj) Then
                        SodongThanhCong = SodongThanhCong + 1
                    End If
                End If
            Next

            Thongbao("Import thành công: " & SodongThanhCong, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            ' Tag is set to 1 just before closing, which tells a caller that the sync completed.
            Me.Tag = 1
            Me.Close()

        Catch ex As Exception
            Thongbao(ex, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        Finally
            Close_WaitForm()
        End Try
    End Sub
    ''' <summary>
    ''' Returns "Không có cột" with each missing column appended as " name ,". For example, a sheet
    ''' lacking SDT and Email yields "Không có cột SDT , Email ,", while a complete sheet yields the
    ''' bare prefix.
    ''' </summary>
    Private Function Check_file_excel() As String
        Dim message As String = "Không có cột"
        ' A table with no rows skips every column test and returns the bare prefix, which the
        ' caller treats as passing.
        If dt.Rows.Count > 0 Then
            If dt.Columns.Contains("Ho_ten") = False Then
                message = message & " Ho_ten ,"
            End If
            If dt.Columns.Contains("Ngay_sinh") = False Then
                message = message & " Ngay_sinh ,"
            End If
            If dt.Columns.Contains("SDT") = False Then
                message = message & " SDT ,"
            End If
            If dt.Columns.Contains("Email") = False Then
                message = message & " Email ,"
            End If

            If dt.Columns.Contains("Khoa_hoc") = False Then
                message = message & " Khoa_hoc ,"
            End If
            If dt.Columns.Contains("Chuyen_nganh") = False Then
                message = message & " Chuyen_nganh ,"
            End If
            If dt.Columns.Contains("Don_vi_cong_tac") = False Then
                message = message & " Don_vi_cong_tac ,"
            End If
            If dt.Columns.Contains("Dia_chi_cong_tac") = False Then
                message = message & " Dia_chi_cong_tac ,"
            End If
            If dt.Columns.Contains("Chuc_vu_cong_tac") = False Then
                message = message & " Chuc_vu_cong_tac ,"
            End If
            If dt.Columns.Contains("Ghi_chu") = False Then
                message = message & " Ghi_chu ,"
            End If
            Return message
        Else
            Return "Không có cột"
        End If
    End Function
End Class
