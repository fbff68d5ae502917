Imports ESS.Bussines
Imports System.Drawing

Public Class lorlaVia_ImportNoHocPhi
    ''' <summary>
    ''' Path of the workbook last picked in the open dialog. The sheet-selection handler reads it to
    ''' reopen the same file through OLE DB.
    ''' </summary>
    Dim xlsFileName As String = ""
    ''' <summary>
    ''' dt holds the rows of the currently selected sheet and is read by cmdSyn_Click. The
    ''' constructor below stores the two values it is given into mHoc_ky and mNam_hoc.
    ''' </summary>
    Dim dt As New DataTable, mHoc_ky As Integer = 0, mNam_hoc As String = ""
    Dim obj_BLL As New DanhSachMienGiamHocPhi_Bussines
    Sub New()
        InitializeComponent()
    End Sub

    Sub New(ByVal _Hoc_ky As Integer, ByVal _Nam_hoc As String)
        InitializeComponent()
        mHoc_ky = _Hoc_ky
        mNam_hoc = _Nam_hoc
    End Sub

    Private Sub btnImport_Click(sender As Object, e As EventArgs) Handles btnImport.Click
        With dlgOpenFile
            .InitialDirectory = Application.StartupPath
            .Filter = "Tệp Excel|*.xls"
            .FilterIndex = 1
        End With
        If dlgOpenFile.ShowDialog = DialogResult.OK Then
            Me.Cursor = Cursors.WaitCursor
            xlsFileName = dlgOpenFile.FileName
            ' Takes the last three characters of the trimmed, lowercased path. For
            ' "D:\Data\List.XLS" this gives "xls", while a ".xlsx" file gives "lsx" and is
            ' ignored.
            Dim ext As String = xlsFileName.Trim().ToLower().Substring(xlsFileName.Trim().Length() - 3, 3)
            If ext = "xls" Then
                Try
                    cmbChonFile.Items.Clear()
                    Dim cnn As New ADODB.Connection, rs As New ADODB.Recordset
                    ' HDR=YES makes the Jet provider treat each sheet's first row as column names,
                    ' so cmdSyn_Click can look up the "Ma_sv" column by name.
                    cnn.Open("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & xlsFileName & ";Extended Properties=""Excel 8.0;HDR=YES;""")
                    rs = cnn.OpenSchema(ADODB.SchemaEnum.adSchemaTables)
                    While Not rs.EOF()
                        If rs.Fields("TABLE_NAME").Value.ToString().Length() > 0 Then
                            ' Only table names ending in "$" are listed, so "Sheet1$" is kept
                            ' while a name without a trailing "$" is skipped.
                            If rs.Fields("TABLE_NAME").Value.ToString().Substring(rs.Fields("TABLE_NAME").Value.ToString().Length() - 1, 1) = "$" Then
                                cmbChonFile.Items.Add(rs.Fields("TABLE_NAME").Value)
                            End If
                        End If
                        rs.MoveNext()
                    End While
                    rs.Close()
                    If cmbChonFile.Items.Count > 0 Then
                        ' Setting SelectedIndex raises SelectedIndexChanged, so the first sheet is
                        ' loaded into dt without any further click.
                        cmbChonFile.SelectedIndex = 0
                    End If
                Catch ex As Exception
                End Try
            End If
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub cmbChonFile_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbChonFile.SelectedIndexChanged
        If cmbChonFile.SelectedIndex < 0 Then
        Else
            Me.Cursor = Cursors.WaitCursor
            If xlsFileName.Trim() <> "" Then
                Try
                    ' A new table is created on every selection so rows from a previously chosen
                    ' sheet are not mixed in.
                    dt = New DataTable
                    Dim objConn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & xlsFileName & ";Extended Properties=""Excel 8.0;HDR=YES;""")
                    ' The sheet name is wrapped in brackets because it ends in "$".
                    Dim objAdapter As New OleDb.OleDbDataAdapter("SELECT * FROM [" & cmbChonFile.Text & "]", objConn)
                    objAdapter.Fill(dt)
                Catch ex As Exception
                    Thongbao("Lỗi mở file dữ liệu Excel, Bạn hãy kiểm tra lai." & ex.Message, MsgBoxStyle.Critical, "Thông báo", ContentAlignment.MiddleCenter)
                End Try
            End If
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub cmdSyn_Click(sender As Object, e As EventArgs) Handles cmdSyn.Click
        Try
            ' If the sheet has no rows, nothing is written and only the completion message at the
            ' else branch is shown.
            If dt.Rows.Count > 0 Then
                Dim so_dong_dung As Integer = 0
                If Not dt.Columns.Contains("Ma_sv") Then
                    Thongbao("Định dạng file Excel phải có hai cột có tên: Ma_sv", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
                    Exit Sub
                End If

                Dim sv_ch As String = ""
                For i As Integer = 0 To dt.Rows.Count - 1
                    ' Rows whose code converts to an empty string, including DBNull cells, are
                    ' skipped and counted nowhere.
                    If dt.Rows(i)("Ma_sv").ToString <> "" Then
                        ''insert data 
                        Dim objbll As New DanhMuc_Bussines
                        Dim dtCheck As DataTable
                        ' Single quotes in the code are doubled before being embedded in the SQL
                        ' text. Only the first matching ID_sv is used.
                        dtCheck = objbll.DanhMuc_Load("SELECT a.ID_sv FROM STU_HoSoSinhVien a left join STU_Danhsach b ON b.ID_sv = a.ID_sv WHERE Ma_sv='" & dt.Rows(i)("Ma_SV").ToString.Replace("'", "''") & "'")
                        If dtCheck.Rows.Count > 0 Then
                            ' Both flags are set for every STU_DanhSach row with that ID_sv.
                            ' so_dong_dung counts matched codes, not rows updated.
                            objbll.Execute("UPDATE STU_DanhSach SET No_hoc_phi=1, Check_trang_thai_dang_ky_hoc =1  WHERE ID_sv=" & dtCheck.Rows(0)("ID_sv"))
                            so_dong_dung += 1
                        Else
                            sv_ch += dt.Rows(i)("Ma_SV").ToString & vbNewLine
                        End If
                    End If
                Next


                ' The list of unmatched codes is shown only when no code matched. For example,
                ' with three codes of which two are found, only the success message appears and
                ' the missing code is not reported.
                If so_dong_dung > 0 Then
                    Thongbao("Nhập thông tin thành công.", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
                Else
                    Thongbao("Không có sinh viên nào có mã:" & vbNewLine & sv_ch, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
                End If

            Else
                Thongbao("Quá trình Import hoàn thành", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            End If
        Catch ex As Exception
            Thongbao("Có lỗi trong quá trình đồng bộ: " & ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub
End Class
