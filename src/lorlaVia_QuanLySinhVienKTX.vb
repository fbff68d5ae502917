' A Windows form that lists dormitory students for a chosen academic year and term, and applies
' bulk room actions to the rows ticked in the grid. Year and term changes reload the grid through
' obj. The campus, building, floor and room combos cascade: each selection runs a query through
' cls, filtered by the earlier choices, and fills the next combo. Check-in, check-out, room move
' and their cancellations each walk the grid's DataView, call one obj method for every row whose
' Chon column is true, and then report how many rows they handled. An exception ends the loop and
' only its message is shown.
Imports MidaNo
Imports QuaroRex
Imports Microsoft.VisualBasic
Public Class lorlaVia_QuanLySinhVienKTX
    ''' <summary>
    ''' Filling the combos here starts the chain: selecting the first term and the first campus
    ''' raises their change handlers, which load the grid and the building list.
    ''' </summary>
    Private Sub lorlaVia_QuanLySinhVienKTX_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        LoadComBo()
    End Sub
    ''' <summary>
    ''' Loads the student list and carries out the per-student check-in, check-out, move and cancel
    ''' operations.
    ''' </summary>
    Private obj As New DanhSachSinhVien_KTX_Bussines
    ''' <summary>
    ''' Runs the SQL text built by the cascading combo handlers and returns the rows that fill the
    ''' next combo.
    ''' </summary>
    Private cls As New ESS.Bussines.DanhMuc_Bussines
    Private Sub LoadComBo()
        Call mdlCommon.Add_Namhoc(cmbNam_hoc)
        Call mdlCommon.Add_Hocky(cmbHoc_ky)
        ' Setting the index raises the term handler, so LoadData runs now, but it fills the grid
        ' only if a year is also selected.
        cmbHoc_ky.SelectedIndex = 0
        Call FillCombo(cmbCo_so_dao_tao, "select ID_co_so, Ten_co_so from PLAN_COSODAOTAO")
        ' Raises cmbCo_so_dao_tao_SelectedIndexChanged, which fills the building combo for this
        ' campus.
        cmbCo_so_dao_tao.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' The term is sent as a 1-based number, so the second term entry (index 1) becomes 2, and the
    ''' year is sent as the combo's displayed text.
    ''' </summary>
    Private Sub LoadData()
        If cmbNam_hoc.SelectedIndex > -1 AndAlso cmbHoc_ky.SelectedIndex > -1 Then
            Dim dt As DataTable = obj.Load_DanhSachSinhVien_KTX(cmbNam_hoc.Text,
                                                            cmbHoc_ky.SelectedIndex + 1)
            ' The action handlers read these rows back through grvDanhSach, so this result must
            ' supply the columns they use: Chon, ID_sv, ID_phong_ktx and the two note columns.
            grcDanhSach.DataSource = dt
        End If
       
    End Sub

    ''' <summary>
    ''' One handler serves both the year and term combos, so changing either one reloads the list.
    ''' </summary>
    Private Sub cmbNam_hoc_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbNam_hoc.SelectedIndexChanged, cmbHoc_ky.SelectedIndexChanged
        LoadData()
    End Sub

    ''' <summary>
    ''' Lists each building once for the selected campus, because one building has many rooms and
    ''' the query joins through the room table.
    ''' </summary>
    Private Sub cmbCo_so_dao_tao_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbCo_so_dao_tao.SelectedIndexChanged
        If cmbCo_so_dao_tao.SelectedIndex > -1 Then
            Dim sql As String
            sql = "select distinct t.ID_nha_ktx, t.Ten_nha, c.ID_co_so from STU_PhongKyTucXa p "
            sql += " inner join STU_ToaNhaKyTucXa t ON t.ID_nha_ktx = p.ID_nha_KTX "
            sql += " left join PLAN_COSODAOTAO c ON c.ID_co_so = p.ID_co_so "
            sql += " where 1=1 "
            sql += " AND c.ID_co_so = " + cmbCo_so_dao_tao.SelectedValue.ToString()
            Dim data As DataTable = cls.LoadDanhMuc(sql)
            ' Filling the building combo raises its change handler, which carries the cascade on
            ' to the floors.
            FillCombo(cmbToa_nha, data)
        End If
    End Sub

    ''' <summary>
    ''' Lists the distinct floors that have rooms in the chosen building and campus, and fills
    ''' cmbTang.
    ''' </summary>
    Private Sub cmbToa_nha_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbToa_nha.SelectedIndexChanged
        If cmbToa_nha.SelectedIndex > -1 Then
            Dim sql As String
            sql = "select distinct p.ID_tang from STU_PhongKyTucXa p "
            sql += " inner join STU_ToaNhaKyTucXa t ON t.ID_nha_ktx = p.ID_nha_KTX "
            sql += " left join PLAN_COSODAOTAO c ON c.ID_co_so = p.ID_co_so "
            sql += " where 1 = 1 "
            sql += " AND c.ID_co_so = " + cmbCo_so_dao_tao.SelectedValue.ToString()
            sql += " AND t.ID_nha_ktx = " + cmbToa_nha.SelectedValue.ToString()
            Dim data As DataTable = cls.LoadDanhMuc(sql)
            mdlCommon.FillCombo(cmbTang, data)
        End If
    End Sub

    ''' <summary>
    ''' The guard checks the building, not the floor. With no floor selected the floor filter is
    ''' left out, so every room of the building is listed.
    ''' </summary>
    Private Sub cmbTang_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbTang.SelectedIndexChanged
        If cmbToa_nha.SelectedIndex > -1 Then
            Dim sql As String
            sql = "select ID_phong_KTX, So_phong_KTX from STU_PhongKyTucXa p "
            sql += " inner join STU_ToaNhaKyTucXa t ON t.ID_nha_ktx = p.ID_nha_KTX "
            sql += " left join PLAN_COSODAOTAO c ON c.ID_co_so = p.ID_co_so "
            sql += " where 1 = 1 "
            sql += " AND c.ID_co_so = " + cmbCo_so_dao_tao.SelectedValue.ToString()
            sql += " AND t.ID_nha_ktx = " + cmbToa_nha.SelectedValue.ToString()
            If cmbTang.SelectedIndex > -1 Then
                sql += " AND p.ID_tang = " + cmbTang.SelectedValue.ToString()
            End If
            Dim data As DataTable = cls.LoadDanhMuc(sql)
            FillCombo(cmbPhong_ktx, data)
        End If
    End Sub

    ''' <summary>
    ''' The action buttons do not reload the grid themselves, so this refresh shows their results.
    ''' </summary>
    Private Sub cmdRefresh_Click(sender As System.Object, e As System.EventArgs) Handles cmdRefresh.Click
        LoadData()
    End Sub

    ''' <summary>
    ''' Checks in every ticked student for the current year and term, using the date in
    ''' dtpNgay_thang as the check-in date.
    ''' </summary>
    Private Sub cmdCheckIn_Click(sender As System.Object, e As System.EventArgs) Handles cmdCheckIn.Click
        Try
            Dim count As Integer = 0
            Dim ngay_nhap_phong As DateTime = dtpNgay_thang.Value
            Dim nam_hoc As String = cmbNam_hoc.Text
            Dim hoc_ky As Integer = cmbHoc_ky.SelectedIndex + 1

            Dim dv As DataView = grvDanhSach.DataSource
            For i As Integer = 0 To dv.Count - 1
              
                ' Only rows whose Chon checkbox is true are processed. Unticked rows are skipped
                ' and not counted.
                If CBool(dv(i).Item("Chon")) Then
                    
                    Dim ID_sv As Integer = CInt(dv(i).Item("ID_sv"))
                    Dim ghi_chu_nhap_phong As String = ""
                    ' A null check-in note is sent as an empty string.
                    If Not IsDBNull(dv(i).Item("Ghi_chu_nhap_phong")) Then
                        ghi_chu_nhap_phong = CStr(dv(i).Item("Ghi_chu_nhap_phong"))
                    End If
                    Dim id As Integer = obj.NhapPhong_SV(ID_sv, nam_hoc, hoc_ky, ngay_nhap_phong, ghi_chu_nhap_phong)
                    count += 1
                End If
            Next
            ' The summary appears only when at least one row was handled. For example, three
            ' ticked rows produce a message containing 3.
            If count > 0 Then
                Call mdlMsg.Thongbao("Bạn đã nhập phòng cho " & count & " học viên!", vbInformation, "Thông báo", ContentAlignment.MiddleCenter)
            End If
        Catch ex As Exception
            ' A failing call ends the loop at that row, so later ticked rows are not processed and
            ' no count is shown.
            mdlMsg.Thongbao(ex.Message, vbInformation, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the check-in handler but calls TraPhong_SV. It uses the same date picker as the
    ''' check-out date and reads Ghi_chu_tra_phong as the note.
    ''' </summary>
    Private Sub cmdOut_Click(sender As System.Object, e As System.EventArgs) Handles cmdOut.Click
        Try
            Dim count As Integer = 0
            Dim ngay_tra_phong As DateTime = dtpNgay_thang.Value
            Dim nam_hoc As String = cmbNam_hoc.Text
            Dim hoc_ky As Integer = cmbHoc_ky.SelectedIndex + 1

            Dim dv As DataView = grvDanhSach.DataSource
            For i As Integer = 0 To dv.Count - 1

                If CBool(dv(i).Item("Chon")) Then

                    Dim ID_sv As Integer = CInt(dv(i).Item("ID_sv"))
                    Dim ghi_chu As String = ""
                    If Not IsDBNull(dv(i).Item("Ghi_chu_tra_phong")) Then
                        ghi_chu = CStr(dv(i).Item("Ghi_chu_tra_phong"))
                    End If
                    Dim id As Integer = obj.TraPhong_SV(ID_sv, nam_hoc, hoc_ky, ngay_tra_phong, ghi_chu)
                    count += 1
                End If
            Next
            If count > 0 Then
                Call mdlMsg.Thongbao("Bạn đã tiếp nhận trả phòng cho " & count & " học viên!", vbInformation, "Thông báo", ContentAlignment.MiddleCenter)
            End If
        Catch ex As Exception
            mdlMsg.Thongbao(ex.Message, vbInformation, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    ''' <summary>
    ''' Moves every ticked student to the room chosen in cmbPhong_ktx. It needs a room to be
    ''' selected and a yes answer first.
    ''' </summary>
    Private Sub cmdEdit_Click(sender As System.Object, e As System.EventArgs) Handles cmdEdit.Click
        Try
            If cmbPhong_ktx.SelectedIndex = -1 Then Exit Sub
            If Thongbao("Bạn có chắc chắn chuyển học viên đến phòng " & cmbPhong_ktx.Text & ", tòa nhà " & cmbToa_nha.Text & " không?",
                        vbYesNo, "Thông báo", ContentAlignment.MiddleCenter) = vbNo Then Exit Sub

            Dim count As Integer = 0
           
            Dim nam_hoc As String = cmbNam_hoc.Text
            Dim hoc_ky As Integer = cmbHoc_ky.SelectedIndex + 1
            ' The selected room's value is converted implicitly to Integer and is the same target
            ' for all ticked students.
            Dim ID_phong_moi As Integer = cmbPhong_ktx.SelectedValue

            Dim dv As DataView = grvDanhSach.DataSource
            For i As Integer = 0 To dv.Count - 1

                If CBool(dv(i).Item("Chon")) Then

                    Dim ID_sv As Integer = CInt(dv(i).Item("ID_sv"))
                    ' Each student's current room comes from their own grid row, so students from
                    ' different rooms can be moved in one pass.
                    Dim ID_phong As Integer = CInt(dv(i).Item("ID_phong_ktx"))
                    Dim id As Integer = obj.ChuyenPhong_SV(ID_sv, nam_hoc, hoc_ky, ID_phong, ID_phong_moi)
                    count += 1
                End If
            Next
            If count > 0 Then
                Call mdlMsg.Thongbao("Bạn đã chuyển phòng cho " & count & " học viên thành công!", vbInformation, "Thông báo", ContentAlignment.MiddleCenter)
            End If
        Catch ex As Exception
            mdlMsg.Thongbao(ex.Message, vbInformation, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    ''' <summary>
    ''' A single confirmation covers all ticked rows. Each cancellation needs only the student, year
    ''' and term.
    ''' </summary>
    Private Sub cmdHuy_nhap_phong_Click(sender As System.Object, e As System.EventArgs) Handles cmdHuy_nhap_phong.Click
        Try
            If Thongbao("Bạn có chắc chắn hủy nhập phòng cho học viên này không ?",
                        vbYesNo, "Thông báo", ContentAlignment.MiddleCenter) = vbNo Then Exit Sub
            Dim count As Integer = 0
            Dim nam_hoc As String = cmbNam_hoc.Text
            Dim hoc_ky As Integer = cmbHoc_ky.SelectedIndex + 1

            Dim dv As DataView = grvDanhSach.DataSource
            For i As Integer = 0 To dv.Count - 1

                If CBool(dv(i).Item("Chon")) Then

                    Dim ID_sv As Integer = CInt(dv(i).Item("ID_sv"))
                    Dim id As Integer = obj.HuyNhapPhong_SV(ID_sv, nam_hoc, hoc_ky)
                    count += 1
                End If
            Next
            If count > 0 Then
                Call mdlMsg.Thongbao("Bạn đã hủy nhập phòng cho " & count & " học viên!", vbInformation, "Thông báo", ContentAlignment.MiddleCenter)
            End If
        Catch ex As Exception
            mdlMsg.Thongbao(ex.Message, vbInformation, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the check-in cancellation, but it calls HuyTraPhong_SV to undo a check-out for
    ''' each ticked student.
    ''' </summary>
    Private Sub cmdHuy_tra_phong_Click(sender As System.Object, e As System.EventArgs) Handles cmdHuy_tra_phong.Click
        Try
            If Thongbao("Bạn có chắc chắn hủy trả phòng cho học viên này không ?",
                        vbYesNo, "Thông báo", ContentAlignment.MiddleCenter) = vbNo Then Exit Sub
            Dim count As Integer = 0
            Dim nam_hoc As String = cmbNam_hoc.Text
            Dim hoc_ky As Integer = cmbHoc_ky.SelectedIndex + 1

            Dim dv As DataView = grvDanhSach.DataSource
            For i As Integer = 0 To dv.Count - 1

                If CBool(dv(i).Item("Chon")) Then

                    Dim ID_sv As Integer = CInt(dv(i).Item("ID_sv"))
                    Dim id As Integer = obj.HuyTraPhong_SV(ID_sv, nam_hoc, hoc_ky)
                    count += 1
                End If
            Next
            If count > 0 Then
                Call mdlMsg.Thongbao("Bạn đã hủy trả phòng cho " & count & " học viên!", vbInformation, "Thông báo", ContentAlignment.MiddleCenter)
            End If
        Catch ex As Exception
            mdlMsg.Thongbao(ex.Message, vbInformation, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the form without saving anything, because every action above has already been sent
    ''' per row.
    ''' </summary>
    Private Sub cmdClose_Click(sender As System.Object, e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
End Class
