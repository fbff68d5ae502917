' Runs a form for creating or editing a scholarship decision: a header (number, term, school year,
' date, note, attached file) plus a grid of student rows. Rows reach the grid from a search dialog
' or an import dialog and can be deleted or ticked. Save checks the header, uploads the chosen
' file over FTP if there is one, writes the header through a stored procedure, then writes each
' remaining grid row through the business layer. The constructor's ID and edit flag decide whether
' Save updates or inserts.
Imports ESS.Bussines
Imports ESS.Objects
Imports ESSConnect
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Data.Filtering
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid

Public Class lorlaVia_QDHocBong
    ''' <summary>
    ''' Holds the decision's database ID. In edit mode it comes from the constructor; after an
    ''' insert it is replaced by the ID the insert procedure returns.
    ''' </summary>
    Private ID_qd_hb As Integer = 0
    ''' <summary>
    ''' Selects the update path in Save and the empty-grid start in Load; it is set only by the
    ''' constructor.
    ''' </summary>
    Private mEdit As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(Optional ByVal ID_qd_hb As Integer = 0, Optional ByVal Edit As Boolean = False)
        mEdit = Edit
        Me.ID_qd_hb = ID_qd_hb
        InitializeComponent()
    End Sub

    Private Sub lorlaVia_KhenThuong_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Fill_combo()
        ' In edit mode the grid starts bound to an empty DataView that has no table, so Add will
        ' later take the search dialog's table as the grid's source.
        If mEdit Then
            Dim dv As New DataView

            grcDanhSachSV.DataSource = dv
        End If
        ' Access rights are applied after the grid and combos are set up; Nothing fills the slot
        ' of a button this form does not pass.
        mdlCommon.SetQuyenTruyCap(cmdSave, cmdAdd, Nothing, cmdDelete)
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdXoa_ESSClick(ByVal sender As Object, ByVal e As EventArgs) Handles cmdDelete.Click
        Try
            'Lay danh sach
            Dim dv As DataView = grvDanhSachSV.DataSource
            If dv Is Nothing Then Exit Sub
            ' Only the first selected row is handled, even if several are selected.
            Dim selectedRows() As Integer = grvDanhSachSV.GetSelectedRows
            If selectedRows Is Nothing OrElse selectedRows.Length = 0 Then Exit Sub
            Dim index As Integer = selectedRows(0)
            Dim drChon As DataRow = grvDanhSachSV.GetDataRow(index)
            If drChon Is Nothing Then Exit Sub
            ' Delete only marks the row as Deleted, and it stays in the table's Rows; Save skips
            ' it by its RowState.
            drChon.Delete()
            ' Rebinding the same view makes the grid show the row as gone.
            grcDanhSachSV.DataSource = dv
        Catch ex As Exception
            mdlMsg.Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        Dim dv As New DataView
        dv = grvDanhSachSV.DataSource
        Dim dt_ As New DataTable
        Dim formTimKiem As New lorlaVia_TimKiemSinhVienHocBong
        formTimKiem.ShowDialog()
        ' A Tag of 1 means the dialog confirmed a selection; any other value leaves the grid
        ' source unchanged.
        If formTimKiem.Tag = 1 Then
            dt_ = formTimKiem.mdtChon

            ' With no table yet, the dialog's table becomes the source. Otherwise its rows are
            ' appended: for example, 3 existing rows plus 2 chosen give 5.
            If dv Is Nothing OrElse dv.Table Is Nothing Then
                dv = dt_.DefaultView
            Else
                Dim i As Integer = 0
                For i = 0 To dt_.Rows.Count - 1
                    Dim dr As DataRow = dv.Table.NewRow
                    ' ItemArray copies values by position, so the dialog's table needs the same
                    ' column order as the grid's table.
                    dr.ItemArray = dt_.Rows(i).ItemArray
                    dv.Table.Rows.Add(dr)
                Next
            End If
        End If
        formTimKiem.Dispose()
        grcDanhSachSV.DataSource = dv
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Try
#Region "Check Input Data"
            ' Validation runs before the upload and the database writes, so nothing is sent when a
            ' header field is missing.
            If Not CheckInputData() Then
                Exit Sub
            End If
#End Region
            Dim ess As New ESSDanhSachHocBong
            Dim essbussines As New DanhSachHocBong_Bussines
            Dim bLoi As Boolean = False
            Dim dv As DataView = grvDanhSachSV.DataSource
            If dv Is Nothing OrElse dv.Table Is Nothing Then Exit Sub
#Region "Upload"
            Dim DirFTP As String = ""
            ' With no file chosen, DirFTP stays empty, and that empty path is what both procedures
            ' receive as the attachment.
            If txtFile.Text.Trim <> "" Then
                ' Only the file name, without its folder, goes into the server path, and the
                ' database gets that server path.
                DirFTP = My.Settings.FtpServerUrl & OpenFileDialog1.SafeFileName
                Dim reqFTP As Net.FtpWebRequest
                reqFTP = DirectCast(Net.FtpWebRequest.Create(DirFTP), Net.FtpWebRequest)
                reqFTP.Method = Net.WebRequestMethods.Ftp.UploadFile
                Dim fileSource() As Byte
                ' The whole file is read into memory and written in one call to the request
                ' stream.
                fileSource = IO.File.ReadAllBytes(txtFile.Text)
                Using streamFTP As IO.Stream = reqFTP.GetRequestStream()
                    streamFTP.Write(fileSource, 0, fileSource.Length)
                End Using
                ' GetResponse completes the FTP transfer. Upload errors throw into the outer
                ' Catch, which runs before any database write, so a failed upload saves nothing.
                Using respFTP As Net.FtpWebResponse = DirectCast(reqFTP.GetResponse(), Net.FtpWebResponse)
                End Using
            End If

#End Region
            If mEdit Then
                Dim param(6) As SqlParameter
                param(0) = New SqlParameter("@ID_qd_hb", ID_qd_hb)
                param(1) = New SqlParameter("@So_qd", txtSo_QD.Text.Trim)
                param(2) = New SqlParameter("@Hoc_ky", cmbHoc_ky.SelectedValue)
                param(3) = New SqlParameter("@Nam_hoc", cmbNam_hoc.Text)
                param(4) = New SqlParameter("@Ngay_qd", dtmNgay_QD.Value)
                param(5) = New SqlParameter("@Ghi_chu", txtGhi_chu.Text)
                param(6) = New SqlParameter("@File_dinh_kem", DirFTP)

                Connect.ExecuteSP("HB_DanhSachQuyetDinh_Update", param)
                ' The update path deletes all detail rows of this decision and then re-inserts
                ' every row still in the grid, so the grid becomes the full detail list.
                Connect.Execute("DELETE HB_DanhSachQuyetDinhChiTiet WHERE ID_qd_hb = " & ID_qd_hb)
                For Each dr As DataRow In dv.Table.Rows
                    ' Rows marked deleted by the Delete button are skipped; reading their fields
                    ' would throw.
                    If dr.RowState = DataRowState.Deleted Then Continue For
                    ess.ID_qd_hb = ID_qd_hb
                    ess.ID_phan_bo = dr("ID_phan_bo")
                    ess.ID_sv = dr("ID_sv")
                    ess.ID_xep_loai_hb = dr("ID_xep_loai_hb")
                    ' A DBNull or empty cell gives "" from ToString, so the field becomes 0. For
                    ' example, a blank HB_HT is stored as 0, and blank flags below become False.
                    ess.HB_HT = IIf(dr("HB_HT").ToString = "", 0, dr("HB_HT"))
                    ess.HB_CS = IIf(dr("HB_CS").ToString = "", 0, dr("HB_CS"))
                    ess.ID_xep_loai_ht = IIf(dr("ID_xep_loai_ht").ToString = "", 0, dr("ID_xep_loai_ht"))
                    ess.ID_xep_loai_rl = IIf(dr("ID_xep_loai_rl").ToString = "", 0, dr("ID_xep_loai_rl"))
                    ess.TBCRL = IIf(dr("TBCRL").ToString = "", 0, dr("TBCRL"))
                    ess.TBCHT = IIf(dr("TBCHT").ToString = "", 0, dr("TBCHT"))
                    ess.TBCHT10 = IIf(dr("TBCHT10").ToString = "", 0, dr("TBCHT10"))
                    ess.Diem_thuong = IIf(dr("Diem_thuong").ToString = "", 0, dr("Diem_thuong"))
                    ess.TBCHT_HB = IIf(dr("TBCHT_HB").ToString = "", 0, dr("TBCHT_HB"))
                    ess.TBCHT10_HB = IIf(dr("TBCHT10_HB").ToString = "", 0, dr("TBCHT10_HB"))
                    ess.So_tc_hoc_tap = IIf(dr("So_tc_hoc_tap").ToString = "", 0, dr("So_tc_hoc_tap"))
                    ess.So_tc_tich_luy = IIf(dr("So_tc_tich_luy").ToString = "", 0, dr("So_tc_tich_luy"))
                    ess.So_tc_hoc_lai = IIf(dr("So_tc_hoc_lai").ToString = "", 0, dr("So_tc_hoc_lai"))
                    ess.So_tc_thi_lai = IIf(dr("So_tc_thi_lai").ToString = "", 0, dr("So_tc_thi_lai"))
                    ess.Khong_dat_mon_chung_chi = IIf(dr("Khong_dat_mon_chung_chi").ToString = "", False, dr("Khong_dat_mon_chung_chi"))
                    ess.Dat_tien_do = IIf(dr("Dat_tien_do").ToString = "", False, dr("Dat_tien_do"))
                    ' A blank Dat_hb becomes -1 rather than 0, unlike the other numeric fields.
                    ess.Dat_hb = IIf(dr("Dat_hb").ToString = "", -1, dr("Dat_hb"))
                    ' A failed row insert does not stop the loop; it only sets bLoi so the final
                    ' message can report it.
                    If Not essbussines.ThemMoi_ESSDanhSachHocBongQD(ess) Then bLoi = True
                Next
            Else
                Dim param(5) As SqlParameter
                param(0) = New SqlParameter("@So_qd", txtSo_QD.Text.Trim)
                param(1) = New SqlParameter("@Hoc_ky", cmbHoc_ky.SelectedValue)
                param(2) = New SqlParameter("@Nam_hoc", cmbNam_hoc.Text)
                param(3) = New SqlParameter("@Ngay_qd", dtmNgay_QD.Value)
                param(4) = New SqlParameter("@Ghi_chu", txtGhi_chu.Text)
                param(5) = New SqlParameter("@File_dinh_kem", DirFTP)
                ' The ID returned by the insert procedure is the parent ID for every detail row
                ' written in the loop below.
                ID_qd_hb = Connect.ExecuteSP("HB_DanhSachQuyetDinh_Insert", param)
                For Each dr As DataRow In dv.Table.Rows
                    If dr.RowState = DataRowState.Deleted Then Continue For
                    ess.ID_qd_hb = ID_qd_hb
                    ess.ID_phan_bo = dr("ID_phan_bo")
                    ess.ID_sv = dr("ID_sv")
                    ess.ID_xep_loai_hb = dr("ID_xep_loai_hb")
                    ess.HB_HT = IIf(dr("HB_HT").ToString = "", 0, dr("HB_HT"))
                    ess.HB_CS = IIf(dr("HB_CS").ToString = "", 0, dr("HB_CS"))
                    ess.ID_xep_loai_ht = IIf(dr("ID_xep_loai_ht").ToString = "", 0, dr("ID_xep_loai_ht"))
                    ess.ID_xep_loai_rl = IIf(dr("ID_xep_loai_rl").ToString = "", 0, dr("ID_xep_loai_rl"))
                    ess.TBCRL = IIf(dr("TBCRL").ToString = "", 0, dr("TBCRL"))
                    ess.TBCHT = IIf(dr("TBCHT").ToString = "", 0, dr("TBCHT"))
                    ess.TBCHT10 = IIf(dr("TBCHT10").ToString = "", 0, dr("TBCHT10"))
                    ess.Diem_thuong = IIf(dr("Diem_thuong").ToString = "", 0, dr("Diem_thuong"))
                    ess.TBCHT_HB = IIf(dr("TBCHT_HB").ToString = "", 0, dr("TBCHT_HB"))
                    ess.TBCHT10_HB = IIf(dr("TBCHT10_HB").ToString = "", 0, dr("TBCHT10_HB"))
                    ess.So_tc_hoc_tap = IIf(dr("So_tc_hoc_tap").ToString = "", 0, dr("So_tc_hoc_tap"))
                    ess.So_tc_tich_luy = IIf(dr("So_tc_tich_luy").ToString = "", 0, dr("So_tc_tich_luy"))
                    ess.So_tc_hoc_lai = IIf(dr("So_tc_hoc_lai").ToString = "", 0, dr("So_tc_hoc_lai"))
                    ess.So_tc_thi_lai = IIf(dr("So_tc_thi_lai").ToString = "", 0, dr("So_tc_thi_lai"))
                    ess.Khong_dat_mon_chung_chi = IIf(dr("Khong_dat_mon_chung_chi").ToString = "", False, dr("Khong_dat_mon_chung_chi"))
                    ess.Dat_tien_do = IIf(dr("Dat_tien_do").ToString = "", False, dr("Dat_tien_do"))
                    ess.Dat_hb = IIf(dr("Dat_hb").ToString = "", -1, dr("Dat_hb"))
                    If Not essbussines.ThemMoi_ESSDanhSachHocBongQD(ess) Then bLoi = True
                Next
            End If

            ' The form closes after either message, so rows that failed are reported but not
            ' retried.
            If bLoi Then
                mdlMsg.Thongbao("Một số sinh viên chưa được cập nhật vào quyết định !", MsgBoxStyle.Critical, "Thông báo", ContentAlignment.MiddleCenter)
            Else
                mdlMsg.Thongbao("Đã cập nhật quyết định khen thưởng thành công !", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            End If
            Me.Close()
        Catch ex As Exception
            mdlMsg.Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Function CheckInputData() As Boolean
        Dim mControl As Control = Nothing
        ' The error provider is disposed before the checks, and each failing check then sets its
        ' own mark again.
        If ErrorProvider1 IsNot Nothing Then ErrorProvider1.Dispose()

        ' A negative selected value counts as no term chosen.
        If cmbHoc_ky.SelectedValue < 0 Then
            SetErrPro(cmbHoc_ky, ErrorProvider1, "Bạn hãy chọn học kỳ !", ErrorIconAlignment.MiddleLeft)
            ' Only the first failing control is kept, so the order of these checks decides which
            ' control gets focus.
            If mControl Is Nothing Then mControl = cmbHoc_ky
        End If

        If cmbNam_hoc.SelectedValue < 0 Then
            SetErrPro(cmbNam_hoc, ErrorProvider1, "Bạn hãy chọn năm học !", ErrorIconAlignment.MiddleLeft)
            If mControl Is Nothing Then mControl = cmbNam_hoc
        End If

        If txtGhi_chu.Text = "" Then
            SetErrPro(txtGhi_chu, ErrorProvider1, "Bạn hãy nhập hình thức khen thưởng !", ErrorIconAlignment.MiddleLeft)
            If mControl Is Nothing Then mControl = txtGhi_chu
        End If

        If txtSo_QD.Text = "" Then
            SetErrPro(txtSo_QD, ErrorProvider1, "Bạn hãy nhập số quyết định khen thưởng !", ErrorIconAlignment.MiddleLeft)
            If mControl Is Nothing Then mControl = txtSo_QD
        End If

        If dtmNgay_QD.Checked = False Then
            SetErrPro(dtmNgay_QD, ErrorProvider1, "Bạn hãy nhập ngày quyết định khen thưởng !", ErrorIconAlignment.MiddleLeft)
            If mControl Is Nothing Then mControl = dtmNgay_QD
        End If

        ' Returns True only when no check failed; otherwise it beeps, shows one summary message,
        ' returns False and focuses the first failing control.
        If mControl Is Nothing Then
            Return True
        Else
            Beep()
            mdlMsg.Thongbao("Hãy nhập lại các thông tin trong hộp có dấu đỏ bên cạnh", MsgBoxStyle.Critical, "Thông báo", ContentAlignment.MiddleCenter)
            CheckInputData = False
            mControl.Focus()
        End If
    End Function

    Private Sub Fill_combo()
        Add_Hocky(cmbHoc_ky)
        Add_Namhoc_ByKhoa(cmbNam_hoc)
    End Sub

    Private Sub btnMo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMo.Click
        Try
            ' Only the chosen path is stored here; the file is read and uploaded on Save.
            If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtFile.Text = OpenFileDialog1.FileName
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        Try
            Dim frmImpotSV As New frmImport_sv
            frmImpotSV.ShowDialog()
            ' A confirmed import replaces the grid's whole source with the imported table,
            ' discarding rows added before.
            If frmImpotSV.Tag = 1 Then
                grcDanhSachSV.DataSource = frmImpotSV.dt_
            End If
            frmImpotSV.Dispose()
        Catch ex As Exception
            ' Any exception from the import dialog is reported as an import failure with this
            ' single message.
            mdlMsg.Thongbao("Qúa trình đồng bộ lỗi, kiểm tra lại file excel trước khi thao tác được tiếp tục", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Try
            Dim dt As DataView = grcDanhSachSV.DataSource
            ' Sets the Chon column of every row in the view to the checkbox state; an exception,
            ' for example when the grid has no source, is ignored.
            For i As Integer = 0 To dt.Count - 1
                dt(i)("Chon") = CheckBox1.Checked
            Next
        Catch ex As Exception

        End Try
    End Sub
End Class
