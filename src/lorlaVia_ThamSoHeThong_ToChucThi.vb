' Loads and saves the exam-organization parameters for one school year, stored as rows keyed by a
' parameter code and Nam_hoc in SYS_ThamSoHeThong_ToChucThi. On load, Add_Namhoc runs on the year
' combo, then the loader flag is raised and the selection handler is called by hand. Changing the
' year reloads the numeric controls from the table. Saving replaces that year's rows wholesale:
' one delete, then one insert per control.
Imports TELVILIOConnect
Public Class lorlaVia_ThamSoHeThong_ToChucThi
    ''' <summary>
    ''' Stays False until Add_Namhoc has run, so any selection change raised while the combo is
    ''' being set up does not query the database.
    ''' </summary>
    Dim loader As Boolean = False
    Private Sub lorlaVia_ThamSoHeThong_ToChucThi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Add_Namhoc(cmbNamHoc)
        loader = True
        ' Called directly with Nothing arguments because the handler uses neither one. This shows
        ' the values for whichever year is selected once setup ends.
        cmbNamHoc_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    Private Sub cmbNamHoc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbNamHoc.SelectedIndexChanged
        If loader Then
            ' Single quotes in the year text are doubled so the value stays inside the SQL string
            ' literal.
            Dim sSQL As String = "SELECT * FROM SYS_ThamSoHeThong_ToChucThi WHERE Nam_hoc='" & cmbNamHoc.Text.Replace("'", "''") & "'"
            Dim dt As DataTable = Connect.SelectTable(sSQL)
            ' Each row sets one control by its code, and unknown codes fall to Case Else and are
            ' ignored. If the year has no rows, the controls keep the values they already showed.
            For Each row As DataRow In dt.Rows
                Select Case row("Ma_tham_so")
                    Case "SPM"
                        nSo_phong_toi_da_1_ca.Value = row("Gia_tri")
                    Case "SCTM"
                        nSo_ca_thi_toi_da_1_ngay.Value = row("Gia_tri")
                    Case "SMTM"
                        nSo_mon_thi_toi_da_1_ca.Value = row("Gia_tri")
                    Case "SCTT7"
                        nSo_ca_thi_t7.Value = row("Gia_tri")
                    Case "SCTCN"
                        nSo_ca_thi_cn.Value = row("Gia_tri")
                    Case "1TC"
                        nSo_ngay_1tc.Value = row("Gia_tri")
                    Case "2TC"
                        nSo_ngay_2tc.Value = row("Gia_tri")
                    Case "3TC"
                        nSo_ngay_3tc.Value = row("Gia_tri")
                    Case "4TC"
                        nSo_ngay_4tc.Value = row("Gia_tri")
                    Case "5TC"
                        nSo_ngay_5tc.Value = row("Gia_tri")
                    Case "6TC"
                        nSo_ngay_6tc.Value = row("Gia_tri")
                    Case Else

                End Select
            Next
        End If
    End Sub

    Private Sub btnLuu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLuu.Click
        Dim namHoc As String = cmbNamHoc.Text.Replace("'", "''")
        ' Deleting first means the year ends up with one row per code, so pressing save repeatedly
        ' does not stack duplicate rows.
        Dim sql As String = " DELETE SYS_ThamSoHeThong_ToChucThi WHERE Nam_hoc='" & namHoc & "'"
        Connect.Execute(sql)
        ' The control value is appended unquoted, so Gia_tri is written as a numeric literal while
        ' the code and year are quoted strings.
        sql = "INSERT INTO SYS_ThamSoHeThong_ToChucThi(Ma_tham_so,Nam_hoc,Gia_tri) VALUES('SPM','" & namHoc & "'," & nSo_phong_toi_da_1_ca.Value & ")"
        Connect.Execute(sql)
        sql = "INSERT INTO SYS_ThamSoHeThong_ToChucThi(Ma_tham_so,Nam_hoc,Gia_tri) VALUES('SCTM','" & namHoc & "'," & nSo_ca_thi_toi_da_1_ngay.Value & ")"
        Connect.Execute(sql)
        sql = "INSERT INTO SYS_ThamSoHeThong_ToChucThi(Ma_tham_so,Nam_hoc,Gia_tri) VALUES('SMTM','" & namHoc & "'," & nSo_mon_thi_toi_da_1_ca.Value & ")"
        Connect.Execute(sql)
        sql = "INSERT INTO SYS_ThamSoHeThong_ToChucThi(Ma_tham_so,Nam_hoc,Gia_tri) VALUES('SCTT7','" & namHoc & "'," & nSo_ca_thi_t7.Value & ")"
        Connect.Execute(sql)
        sql = "INSERT INTO SYS_ThamSoHeThong_ToChucThi(Ma_tham_so,Nam_hoc,Gia_tri) VALUES('SCTCN','" & namHoc & "'," & nSo_ca_thi_cn.Value & ")"
        Connect.Execute(sql)
        sql = "INSERT INTO SYS_ThamSoHeThong_ToChucThi(Ma_tham_so,Nam_hoc,Gia_tri) VALUES('1TC','" & namHoc & "'," & nSo_ngay_1tc.Value & ")"
        Connect.Execute(sql)
        sql = "INSERT INTO SYS_ThamSoHeThong_ToChucThi(Ma_tham_so,Nam_hoc,Gia_tri) VALUES('2TC','" & namHoc & "'," & nSo_ngay_2tc.Value & ")"
        Connect.Execute(sql)
        sql = "INSERT INTO SYS_ThamSoHeThong_ToChucThi(Ma_tham_so,Nam_hoc,Gia_tri) VALUES('3TC','" & namHoc & "'," & nSo_ngay_3tc.Value & ")"
        Connect.Execute(sql)
        sql = "INSERT INTO SYS_ThamSoHeThong_ToChucThi(Ma_tham_so,Nam_hoc,Gia_tri) VALUES('4TC','" & namHoc & "'," & nSo_ngay_4tc.Value & ")"
        Connect.Execute(sql)
        ' 6TC is inserted before 5TC, which is harmless because the loader matches rows by code,
        ' not by position.
        sql = "INSERT INTO SYS_ThamSoHeThong_ToChucThi(Ma_tham_so,Nam_hoc,Gia_tri) VALUES('6TC','" & namHoc & "'," & nSo_ngay_6tc.Value & ")"
        Connect.Execute(sql)
        sql = "INSERT INTO SYS_ThamSoHeThong_ToChucThi(Ma_tham_so,Nam_hoc,Gia_tri) VALUES('5TC','" & namHoc & "'," & nSo_ngay_5tc.Value & ")"
        Connect.Execute(sql)
        ' Shown after every statement has run.
        Thongbao("Cập nhật thành công", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
    End Sub

    Private Sub btnThoat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnThoat.Click
        Me.Close()
    End Sub
End Class
