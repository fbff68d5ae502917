' Loads one sheet of an Excel workbook into a grid and gives each listed student a scholarship
' category. Opening a file reads the workbook's sheet list through the ACE OLE DB provider into
' cmbChonFile. Choosing a sheet loads its rows into grdDSSV. Saving walks those rows, finds each
' student's ID from f_masv and calls CapNhat_ESSHoSoDTTroCap. It uses the category chosen in the
' combo or, when chkMa_dt is ticked, the category whose Ma_dt_hb matches f_madt. The shared Loader
' flag keeps the sheet handler idle until Load finishes and while a sheet is being read.
Imports System.Data.OleDb
Imports ESS.Bussines


Public Class lorlaVia_Import_DoiTuongHocBong

    Private Sub lorlaVia_NhapDiemExcel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Delete Then HandleCombo_Delkey(Me)
    End Sub

    Private Sub lorlaVia_NhapDiemExcel_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Fill_combo()
        getFont(cmbFont)
        SetQuyenTruyCap(Nothing, cmdSave, Nothing, Nothing)
        ' Loader is set only after the combos are filled, so cmbChonFile selection events raised
        ' before this point do nothing.
        Loader = True
    End Sub

    Private Sub Fill_combo()
        Dim dt As New DataTable
        dt = clsDM.DanhMuc_Load("dmDoiTuongHocBong", "ID_dt_hb", "Ten_dt_hb")
        FillCombo(cmbDoi_tuong_hb, dt)
    End Sub

    Private Sub lorlaVia_NhapDiemExcel_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        ' The 90-degree angle runs the gradient vertically, from gBgColor1 at the top to gBgColor2
        ' at the bottom, across the whole client size.
        Dim br As System.Drawing.Brush = New System.Drawing.Drawing2D.LinearGradientBrush(New Drawing.Rectangle(0, 0, Me.Width, Me.Height), gBgColor1, gBgColor2, 90.0F)
        e.Graphics.FillRectangle(br, 0, 0, Me.Width, Me.Height)
        br.Dispose()
    End Sub

    Private Sub cmdOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOpen.Click
        With Me.dlgOpenFile
            .Filter = "Tệp Excel (*.xls, *.xlsx)|*.xls; *.xlsx"
            .FilterIndex = 1
        End With

        If Me.dlgOpenFile.ShowDialog = DialogResult.OK Then
            Me.Cursor = Cursors.WaitCursor
            xlsFileName = Me.dlgOpenFile.FileName
            Try
                Me.cmbChonFile.DataSource = Nothing
                Me.cmbChonFile.Items.Clear()
                ' HDR=YES makes the first row of each sheet supply column names, which is why the
                ' save step can read f_masv, f_madt, f_holotvn and f_tenvn by name.
                Dim cnnFileXLS As New OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;" &
                                                            "Data Source=" & xlsFileName & ";Extended Properties=" & """Excel 12.0;HDR=YES;""")
                cnnFileXLS.Open()
                ' The Tables schema has one row per sheet or named range, and its TABLE_NAME value
                ' is what the sheet handler puts in brackets in its SELECT.
                Dim dt As DataTable = cnnFileXLS.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, Nothing)
                cnnFileXLS.Close()
                If dt.Rows.Count > 0 Then
                    FillCombo(cmbChonFile, dt.DefaultView, "TABLE_NAME", "TABLE_NAME")
                End If
                If Me.cmbChonFile.Items.Count > 0 Then
                    ' Setting the index raises SelectedIndexChanged, and because Loader is already
                    ' True, the first sheet loads into the grid at once.
                    Me.cmbChonFile.SelectedIndex = 0
                End If

            Catch ex As Exception
                Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            End Try
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub cmbChonFile_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbChonFile.SelectedIndexChanged
        If Loader = False Then Exit Sub
        If Me.cmbChonFile.SelectedIndex < 0 Then Exit Sub
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        ' xlsFileName stays empty until a file has been picked, so no query runs before then.
        If xlsFileName.Trim <> "" Then
            Try
                ' Loader is cleared during the read and restored on both the success and the
                ' failure path, so later sheet choices still work after an error.
                Loader = False
                grdDSSV.DataSource = Nothing
                Dim cnnFileXLS As New OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;" &
                                                                "Data Source=" & xlsFileName & ";Extended Properties=" & """Excel 12.0;HDR=YES;""")
                ' The adapter opens the closed connection for Fill and closes it again afterwards.
                Dim dtdap As New OleDb.OleDbDataAdapter("SELECT * FROM [" & cmbChonFile.Text & "]", cnnFileXLS)
                Dim dttemp As New DataTable
                dtdap.Fill(dttemp)
                grdDSSV.DataSource = dttemp
                Loader = True
            Catch ex As Exception
                Loader = True
                Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            End Try
        End If
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdFontFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFontFile.Click
        Dim strFont_Name As String

        If cmbFont.Text <> "" Then
            strFont_Name = cmbFont.Text
            ' Conversion runs only when a sheet has been loaded into the grid.
            If (Not IsNothing(grdDSSV.DataSource)) Then
                Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

                Convert_font(strFont_Name, grdDSSV.DataSource)
                Me.Cursor = System.Windows.Forms.Cursors.Default
            Else
                Thongbao("Không có dữ liệu để chuyển đổi, bạn hãy mở file dữ liệu để chuyển đổi ", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            End If
        Else
            Thongbao("Bạn hãy chọn font chữ của file dữ liệu nguồn !", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            cmbFont.Focus()
        End If
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim prs As New ESSUtility.lorlaVia_ProgressBar
        Try
            If Not Check_valid() Then Exit Sub
            Me.Cursor = Cursors.Default

            Dim clsDM As New DanhMuc_Bussines
            Dim dt As DataTable = grdDSSV.DataSource

            Dim clsDS As New DanhSach_Bussines
            ' Both bars are sized to the row count, and Show(i, i) advances them together, so they
            ' reach Count-1 on the last row.
            prs.Master_Max = dt.Rows.Count
            prs.Slave_Max = dt.Rows.Count

            Dim ID_sv As String = ""
            Dim cls_hs As New HoSo_Bussines
            For i As Integer = 0 To dt.Rows.Count - 1
                ' The category is reset from the combo on every row, so an f_madt match on one row
                ' does not carry over to the next.
                Dim id_doi_tuong As Integer = cmbDoi_tuong_hb.SelectedValue
                Dim Masv As String = dt.Rows(i)("f_masv").ToString.Trim
                Dim f_madt As String = dt.Rows(i)("f_madt").ToString.Trim
                If chkMa_dt.Checked Then
                    ' Single quotes are doubled for the SQL literal, so a code A'B is sent as
                    ' 'A''B'.
                    Dim sqlStr As String = "SELECT ID_dt_hb FROM dmDoiTuongHocBong WHERE Ma_dt_hb='" & f_madt.Replace("'", "''") & "'"
                    Dim dt1 As DataTable = clsDM.DanhMuc_Load(sqlStr)
                    ' When no category has this code, id_doi_tuong keeps the combo's choice.
                    If dt1.Rows.Count > 0 Then
                        id_doi_tuong = dt1.Rows(0)(0)
                    End If
                End If
                ID_sv = ""
                ID_sv = clsDS.getID_sv(Masv)
                ' An empty ID means the student code was not found, so the row is reported by name
                ' and skipped, and the loop goes on.
                If ID_sv <> "" Then
                    cls_hs.CapNhat_ESSHoSoDTTroCap(id_doi_tuong, ID_sv)
                Else
                    Thongbao("Không tồn tại sinh viên có Mã:  " & Masv & " - " & dt.Rows(i)("f_holotvn").ToString.Trim & " " & dt.Rows(i)("f_tenvn").ToString.Trim & " trong CSDL.", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
                End If

                prs.Show(i, i, "TIẾN TRÌNH ĐANG THỰC HIỆN. HÃY VUI LÒNG ĐỢI...")
            Next
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)

        Finally
            prs.Close()
        End Try
    End Sub


    ' Thực hiện kiểm tra bắt sự kiện cho Form

    Private Loader As Boolean = False
    ''' <summary>
    ''' This holds the path of the chosen workbook and is shared by the open and sheet handlers.
    ''' </summary>
    Dim xlsFileName As String = ""
    Dim clsCTDT As ESS.Bussines.ChuongTrinhDaoTao_Bussines
    Dim clsDiem As New ESS.Bussines.Diem_Bussines
    Dim mKy_phu As Boolean = False
    Dim clsDM As New ESS.Bussines.DanhMuc_Bussines
    Dim dt As DataTable

    ''' <summary>
    ''' Both combos are checked so that every missing choice gets an error icon. Focus then goes to
    ''' the first invalid control, in the order category, then sheet.
    ''' </summary>
    Private Function Check_valid() As Boolean
        Dim ctrlFocus As Control = Nothing
        If Not ErrorProvider1 Is Nothing Then
            ErrorProvider1.Dispose()
        End If

        If cmbDoi_tuong_hb.SelectedIndex < 0 Then
            SetErrPro(cmbDoi_tuong_hb, Me.ErrorProvider1, "Bạn phải chọn đối tượng học bổng", ErrorIconAlignment.MiddleLeft)
            If ctrlFocus Is Nothing Then ctrlFocus = cmbDoi_tuong_hb
        End If

        If cmbChonFile.SelectedIndex < 0 Then
            SetErrPro(cmbChonFile, Me.ErrorProvider1, "Bạn phải chọn Sheet ", ErrorIconAlignment.MiddleLeft)
            If ctrlFocus Is Nothing Then ctrlFocus = cmbChonFile
        End If

        If ctrlFocus Is Nothing Then
            Return True
        Else
            Beep()
            Thongbao("Hãy nhập lại các thông tin trong hộp có dấu đỏ bên cạnh", MsgBoxStyle.Critical, "Thông báo", ContentAlignment.MiddleCenter)
            ' The function returns False only on this path, and True when neither check set
            ' ctrlFocus.
            Check_valid = False
            ctrlFocus.Focus()
        End If
    End Function


End Class
