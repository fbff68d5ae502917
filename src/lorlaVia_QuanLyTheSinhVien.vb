' Lists student cards for the class chosen in the tree, filtered by one of three radio buttons,
' and lets the user issue, reissue, delete, export or print cards for ticked rows. Selecting a
' tree node builds the business object for that class list and sets loader, which load_Data needs
' before it will query. Each action walks the grid's DataView, acts only on rows whose Chon column
' is true, records the change in the business object through Update_To_List, and then reloads the
' grid.
Imports ESS.Bussines
Imports ESSConnect
Imports DevExpress.XtraReports.UI

Public Class lorlaVia_QuanLyTheSinhVien
    ''' <summary>
    ''' Built anew on each tree selection; every button handler assumes it has already been set.
    ''' </summary>
    Private obj As TheSinhVien_Bussines
    ''' <summary>
    ''' Stays False until a class is selected, so radio clicks before that do nothing.
    ''' </summary>
    Private loader As Boolean = False
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub lorlaVia_QuanLyTheSinhVien_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        trvLop.HienThi_ESSTreeView()
        SetQuyenTruyCap(cmdSave, Nothing, Nothing, cmdDelete)
    End Sub
    Private Sub trvLop_Select() Handles trvLop.TreeNodeSelected_
        ' An empty list means no class was selected; the previous obj and grid are kept.
        If trvLop.ID_lop_list <> "" Then
            Dim _id_lop_list As String = trvLop.ID_lop_list
            Try
                obj = New TheSinhVien_Bussines(_id_lop_list)
                loader = True
                load_Data()
            Catch ex As Exception
                Throw ex
            End Try
        End If
    End Sub

    Private Sub load_Data()
        If loader Then
            ' Stays 0 if no radio button is checked, and 0 is still passed to the query.
            Dim _trang_thai As Integer = 0
            ' Status 1 switches the save caption and enables delete and print; statuses 2 and 3
            ' hide delete and disable print.
            If rbDaCoThe.Checked Then
                _trang_thai = 1
                cmdSave.Text = "Xin cấp lại"
                cmdDelete.Visible = True
                btnInTheSinhVien.Enabled = True
            ElseIf rbChuaCoThe.Checked Then
                _trang_thai = 2
                cmdSave.Text = "Cấp thẻ"
                cmdDelete.Visible = False
                btnInTheSinhVien.Enabled = False
            ElseIf rbXinCapLai.Checked Then
                _trang_thai = 3
                cmdSave.Text = "Cấp thẻ"
                cmdDelete.Visible = False
                btnInTheSinhVien.Enabled = False
            End If
            ' The table is bound to grcDanhSach, and the handlers read it back through
            ' grvDanhSach.DataSource as a DataView.
            Dim _dt As DataTable = obj.load_DanhSachTheSinhVien(_trang_thai)
            grcDanhSach.DataSource = _dt
        End If
    End Sub

    Private Sub rbDaCoThe_Click(sender As Object, e As EventArgs) Handles rbDaCoThe.Click, rbChuaCoThe.Click, rbXinCapLai.Click
        load_Data()
    End Sub

    Private Sub cmdDelete_Click(sender As System.Object, e As System.EventArgs) Handles cmdDelete.Click
        ' Builds a comma list of the ticked card IDs: ticked rows with ID_the_sv 5 and 9 give
        ' "5,9," here, which is trimmed to "5,9" below.
        Dim _dt As DataView = grvDanhSach.DataSource
        Dim _id_the_sv_list As String = ""
        For i As Integer = 0 To _dt.Count - 1
            If _dt(i)("Chon") Then
                _id_the_sv_list = _id_the_sv_list & _dt(i)("ID_the_sv") & ","
                ' The card ID is set to 0 in obj for each ticked row before the delete call,
                ' whatever that call returns.
                obj.Update_To_List(_dt(i)("Index"), 0, False)
            End If
        Next

        If _id_the_sv_list.Length > 0 Then
            _id_the_sv_list = _id_the_sv_list.Substring(0, _id_the_sv_list.Length - 1)
        Else
            Thongbao("Vui lòng chọn sinh viên để cập nhật", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            Exit Sub
        End If

        ' The grid is reloaded only when the delete reports more than zero rows.
        If obj.TheSinhVien_XoaThe(_id_the_sv_list) > 0 Then
            Thongbao("Xóa thành thành công", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            load_Data()
        End If
    End Sub

    Private Sub cmdSave_Click(sender As System.Object, e As System.EventArgs) Handles cmdSave.Click
        Dim _dt As DataView = grvDanhSach.DataSource
        If _dt Is Nothing Then
            Thongbao("Vui lòng chọn sinh viên để cập nhật", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            Exit Sub
        End If
        Dim _dem As Integer = 0
        ' In the has-card view, a reissue request is made per card ID, and success is recorded
        ' with True.
        If rbDaCoThe.Checked Then

            For i As Integer = 0 To _dt.Count - 1
                If _dt(i)("Chon") Then
                    If obj.TheSinhVien_XinCapLai(CStr(_dt(i)("ID_the_sv"))) Then
                        _dem += 1
                        obj.Update_To_List(_dt(i)("Index"), _dt(i)("ID_the_sv"), True)
                    End If
                End If
            Next
        End If
        ' In the other two views, a new card is issued per student ID; a returned card ID above 0
        ' counts as success and is stored with False.
        If rbChuaCoThe.Checked Or rbXinCapLai.Checked Then
            For i As Integer = 0 To _dt.Count - 1
                If _dt(i)("Chon") Then
                    Dim _id_the_sv As Integer = obj.TheSinhVien_ThemMoi(CStr(_dt(i)("ID_sv")))
                    If _id_the_sv > 0 Then
                        _dem += 1
                        obj.Update_To_List(_dt(i)("Index"), _id_the_sv, False)
                    End If
                End If
            Next
        End If
        ' Counts successes across both loops; zero shows the same prompt as an empty selection,
        ' even when ticked rows all failed.
        If _dem > 0 Then
            Thongbao("Đã cập nhật cấp thẻ cho " & _dem & " sinh viên thành công", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            load_Data()
        Else
            Thongbao("Vui lòng chọn sinh viên để cập nhật", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End If

    End Sub

    Private Sub cmdExport_Click(sender As System.Object, e As System.EventArgs) Handles cmdExport.Click
        Try
            If grvDanhSach.DataSource Is Nothing Then
                Thongbao("Không có dữ liệu !", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
                Exit Sub
            End If
            Dim obj As New ESSUtility.ExportCommon
            ExportToExcel(grcDanhSach, "")
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub cmdClose_Click(sender As System.Object, e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub chkChon_tat_ca_CheckedChanged(sender As Object, e As EventArgs) Handles chkChon_tat_ca.CheckedChanged
        Try
            Dim _dt As DataView = grvDanhSach.DataSource
            ' Sets Chon on every row in the view; any error, such as no bound data, is swallowed.
            For i As Integer = 0 To _dt.Count - 1
                _dt(i)("Chon") = chkChon_tat_ca.Checked
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnInTheSinhVien_Click(sender As Object, e As EventArgs) Handles btnInTheSinhVien.Click
        Try
            Dim _id_sv_list As String = ""
            Dim _dv As DataView = grvDanhSach.DataSource
            For i As Integer = 0 To _dv.Count - 1
                If _dv(i)("Chon") Then
                    ' Each ID is quoted with its inner quotes doubled, so IDs 12 and 15 become
                    ' "'12','15'" after trimming.
                    _id_sv_list &= "'" & Replace(Convert.ToString(_dv(i)("ID_sv")), "'", "''") & "'" & ","
                End If
            Next
            If _id_sv_list.Length > 0 Then
                _id_sv_list = _id_sv_list.Substring(0, _id_sv_list.Length - 1)
            Else
                Thongbao("Bạn chưa chọn sinh viên, vui lòng chọn sinh viên để in", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
                Exit Sub
            End If

            ' Joins each card through profile, class list, class, specialisation, major and dmhe
            ' to fetch print fields for the chosen IDs.
            Dim _dt As DataTable = Connect.SelectTable("SELECT Ngay_sinh, Ten_lop, ten_nganh, ma_sv, ten_he, ImageAnhThe  FROM STU_TheSinhVien a
                JOIN stu_hososinhvien b ON a.id_sv = b.id_sv
                JOIN STU_DanhSach c ON b.id_sv = c.id_sv
                JOIN stu_lop d ON c.id_lop = d.id_lop
                JOIN dmChuyenNganh e ON d.ID_chuyen_nganh = e.ID_chuyen_nganh
                JOIN dmNganh f ON e.ID_nganh = f.ID_nganh
                JOIN dmhe g ON d.id_he = g.id_he
                WHERE a.Id_sv IN (" & _id_sv_list & ")")
            ' Both reports use the same table; the second report's pages are appended after all of
            ' the first's, and one preview shows them together.
            Dim rpt As New rptTheSinhVien(_dt)
            rpt.CreateDocument()
            Dim rpt2 As New rptTheSinhVien_Sau(_dt)
            rpt2.CreateDocument()
            rpt.Pages.AddRange(rpt2.Pages)
            rpt.ShowPreview()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
End Class
