Imports ESS.Bussines

''' <summary>
''' Imports discipline decisions from an Excel sheet whose first row names the columns f_soqdinh
''' (the decision's number), f_ngayqd (its date) and f_masv (a punished student's code): the
''' decisions of the term chosen, for the wrongdoing and punishment chosen, are made where they
''' are new, and the students added to them. Opened from lorlaVia_DanhSachSinhVien_KyLuat.
''' </summary>
Public Class lorlaVia_Import_KyLuat
    Inherits Form

    Friend WithEvents cmdOpen As New Button With {.Text = "Mở file Excel", .AutoSize = True}
    Friend WithEvents cmbChonFile As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 200}
    Friend ReadOnly cmbHoc_ky As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 80}
    Friend ReadOnly cmbNam_hoc As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 120}
    Friend ReadOnly cmbHanh_vi As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 400}
    Friend ReadOnly cmbXu_ly As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 200}
    ''' <summary>
    ''' The sheet's rows are kept as the grid's DataSource, and cmdSave reads them back from there,
    ''' so what the grid shows is what gets imported.
    ''' </summary>
    Friend ReadOnly grdDSSV As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True}
    Friend WithEvents cmdSave As New Button With {.Text = "Nhập QĐ", .AutoSize = True}
    Friend WithEvents cmdClose As New Button With {.Text = "Thoát", .AutoSize = True}
    Friend ReadOnly dlgOpenFile As New OpenFileDialog With {.Filter = "Tệp Excel (*.xls, *.xlsx)|*.xls; *.xlsx"}
    ''' <summary>
    ''' Path of the last workbook opened; ChuoiKetNoi reads it on each call, so the sheet list and
    ''' the rows both come from that file.
    ''' </summary>
    Private xlsFileName As String = ""

    Public Sub New()
        Text = "Nhập quyết định kỷ luật"
        ClientSize = New Size(700, 520)
        StartPosition = FormStartPosition.CenterParent
        Dim fields As New TableLayoutPanel With {.Dock = DockStyle.Top, .AutoSize = True, .ColumnCount = 2}
        ' Each pair is a caption and its control, placed left and right in the two-column panel
        ' row after row; the cast on the first item types the tuple's second part as Control so
        ' the other controls fit.
        For Each f In {("", CType(cmdOpen, Control)), ("Sheet", cmbChonFile), ("Học kỳ", cmbHoc_ky), ("Năm học", cmbNam_hoc),
                       ("Hành vi vi phạm", cmbHanh_vi), ("Hình thức xử lý", cmbXu_ly)}
            fields.Controls.Add(New Label With {.Text = f.Item1, .AutoSize = True, .Anchor = AnchorStyles.Left})
            fields.Controls.Add(f.Item2)
        Next
        SetUpDataGridView(grdDSSV)
        Dim buttons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .AutoSize = True}
        buttons.Controls.AddRange({cmdSave, cmdClose})
        ' The fill-docked grid is added first, which puts it on top of the z-order so it is docked
        ' last and takes only the space the top and bottom panels leave.
        Controls.AddRange({grdDSSV, fields, buttons})
    End Sub

    Private Sub lorlaVia_Import_KyLuat_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Add_Hocky(cmbHoc_ky)
        Add_Namhoc(cmbNam_hoc)
        Dim dm As New DanhMuc_Bussines
        FillCombo(cmbHanh_vi, dm.DanhMuc_Load("dmHanhVi", "ID_hanh_vi", "Hanh_vi"))
        FillCombo(cmbXu_ly, dm.DanhMuc_Load("dmXuLy", "ID_xu_ly", "Xu_ly"))
        SetQuyenTruyCap(Nothing, cmdSave, Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' HDR=YES makes the sheet's first row the column names, which is why rows are read by
    ''' f_soqdinh, f_ngayqd and f_masv.
    ''' </summary>
    Private Function ChuoiKetNoi() As String
        Return "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & xlsFileName & ";Extended Properties=""Excel 12.0;HDR=YES;"""
    End Function

    Private Sub cmdOpen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOpen.Click
        If dlgOpenFile.ShowDialog() <> DialogResult.OK Then Exit Sub
        Try
            xlsFileName = dlgOpenFile.FileName
            Dim con As New OleDbConnection(ChuoiKetNoi())
            con.Open()
            ' The schema table lists the workbook's sheets by TABLE_NAME, used both as the text
            ' shown and as the value read back when one is chosen.
            FillCombo(cmbChonFile, con.GetOleDbSchemaTable(System.Data.OleDb.OleDbSchemaGuid.Tables, Nothing).DefaultView, "TABLE_NAME", "TABLE_NAME")
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub cmbChonFile_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbChonFile.SelectedIndexChanged
        ' Only a string value is a sheet name; while a ComboBox is being bound it can raise this
        ' event with the bound row object as SelectedValue.
        If cmbChonFile.SelectedIndex < 0 OrElse TypeOf cmbChonFile.SelectedValue IsNot String Then Exit Sub
        Try
            Dim dt As New DataTable
            ' The name is wrapped in square brackets so names with spaces or the trailing $ of a
            ' sheet can be queried.
            Dim da As New OleDbDataAdapter("SELECT * FROM [" & CStr(cmbChonFile.SelectedValue) & "]", New OleDbConnection(ChuoiKetNoi()))
            da.Fill(dt)
            grdDSSV.DataSource = dt
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub cmdSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSave.Click
        Dim dt As DataTable = TryCast(grdDSSV.DataSource, DataTable)
        If dt Is Nothing OrElse dt.Rows.Count = 0 Then
            Thongbao("Bạn hãy mở file Excel có danh sách kỷ luật !", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            Exit Sub
        End If
        If cmbHanh_vi.SelectedValue Is Nothing OrElse cmbXu_ly.SelectedValue Is Nothing Then
            Thongbao("Bạn hãy chọn hành vi vi phạm và hình thức xử lý !", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            Exit Sub
        End If
        Try
            Dim kl As New KyLuat_Bussines
            Dim ds As New DanhSach_Bussines
            Dim nhap As Integer = 0
            Dim khongCo As New List(Of String)
            ' Rows with a blank decision number or student code are skipped without being counted
            ' or reported; only codes that match no student are listed in the message.
            For Each r As DataRow In dt.Rows
                Dim so_qd As String = r("f_soqdinh").ToString().Trim()
                Dim ma_sv As String = r("f_masv").ToString().Trim()
                If so_qd = "" OrElse ma_sv = "" Then Continue For
                Dim ID_sv As String = ds.getID_sv(ma_sv)
                If ID_sv = "" Then
                    khongCo.Add(ma_sv)
                    Continue For
                End If
                ' A decision is looked up by number, term and year, and 0 means none exists; then
                ' one is made, so later rows with the same number join it. Example: three rows
                ' with number 12 for students A, B and C make one decision on the first row and
                ' add all three to it.
                Dim ID_ky_luat As Integer = kl.Tim_ESSKyLuat(so_qd, CInt(cmbHoc_ky.SelectedValue), cmbNam_hoc.Text)
                If ID_ky_luat = 0 Then
                    ' The row's date is used only when IsDate accepts it, otherwise Nothing is
                    ' passed; a decision that already exists keeps its own date, wrongdoing and
                    ' punishment, so the ones chosen apply only to new decisions.
                    ID_ky_luat = kl.Luu_ESSKyLuat(0, so_qd, If(IsDate(r("f_ngayqd")), CDate(r("f_ngayqd")), CType(Nothing, Date?)), CInt(cmbHoc_ky.SelectedValue),
                                                  cmbNam_hoc.Text, CInt(cmbHanh_vi.SelectedValue), CInt(cmbXu_ly.SelectedValue), "")
                End If
                kl.ThemMoi_ESSKyLuatSinhvien(ID_ky_luat, CInt(ID_sv))
                ' nhap counts students added, not decisions made.
                nhap += 1
            Next
            Thongbao("Đã nhập " & nhap & " sinh viên bị kỷ luật." & If(khongCo.Count > 0, vbCrLf & "Không có sinh viên mã: " & String.Join(", ", khongCo), ""),
                     MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdClose.Click
        Close()
    End Sub
End Class
