' Shows a form for printing student discipline statistics, filtered by training system, faculty
' and course year. Load fills the training-system combo, then sets Loader so the cascading
' handlers start to work. Changing the system reloads the faculty combo, and changing the faculty
' reloads the course-year combo. Each print button checks input through CheckInputData, fetches a
' DataTable for the user's classes and the three selections, and opens it in lorlaVia_XemBaoCao
' under a fixed report name.
Imports ESS.Bussines
Public Class lorlaVia_ThongKe_KyLuat
    ''' <summary>
    ''' Stays False until Fill_Combo has finished in Load, so the SelectedIndexChanged handlers
    ''' ignore selection changes caused by the initial fill and run no catalogue queries during
    ''' startup.
    ''' </summary>
    Dim Loader As Boolean = False
    Private Sub lorlaVia_ThongKeKyLuat_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Fill_Combo()
        Loader = True
    End Sub

    Private Sub lorlaVia_ThongKeKyLuat_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Delete Then HandleCombo_Delkey(Me)
    End Sub

    Private Sub lorlaVia_ThongKeKyLuat_Paint(sender As Object, e As PaintEventArgs) Handles MyBase.Paint
        Dim mybrush As Brush
        ' The 90-degree angle runs the gradient vertically from gBgColor1 at the top to gBgColor2
        ' at the bottom, across the whole client size; the brush is disposed right after the fill.
        mybrush = New Drawing2D.LinearGradientBrush(New Rectangle(0, 0, Width, Height), gBgColor1, gBgColor2, 90.0F)
        e.Graphics.FillRectangle(mybrush, 0, 0, Width, Height)
        mybrush.Dispose()
    End Sub

    Private Sub Fill_Combo()
        ' Only the training-system combo is filled here; the faculty and course-year combos are
        ' filled later by the cascading SelectedIndexChanged handlers once Loader is True.
        Dim objLop As New Lop_Bussines(gobjNguoiDung.dsID_lop, -1, -1, 1)
        Dim dtbTemp As New DataTable
        dtbTemp = objLop.He_dao_tao()
        FillCombo(cmbID_he, dtbTemp)
    End Sub

    Private Sub cmdPrint_SVKL_Click(sender As Object, e As EventArgs) Handles cmdPrint_SVKL.Click
        Try
            ' Validation runs before the wait cursor is set, so a failed check returns with the
            ' cursor unchanged.
            If CheckInputData() = False Then Return
            Cursor = Cursors.WaitCursor
            Dim dtsourc As DataTable
            Dim objthongke As New TongHopThongKe_Bussines
            dtsourc = objthongke.ThongKe_SinhVienKyLuat(gobjNguoiDung.dsID_lop,
                CInt(cmbID_he.SelectedValue), CInt(cmbID_khoa.SelectedValue), CInt(cmbKhoa_hoc.SelectedValue))
            ' The caption lists only the filters whose combo has a value, in system, faculty, year
            ' order; for example, with system "A" and faculty "B" selected and no year, it becomes
            ' " Hệ : A Khoa : B".
            Dim dieukien As String = ""
            If Not (cmbID_he.SelectedValue Is Nothing) Then dieukien &= " Hệ : " & cmbID_he.Text
            If Not (cmbID_khoa.SelectedValue Is Nothing) Then dieukien &= " Khoa : " & cmbID_khoa.Text
            If Not (cmbKhoa_hoc.SelectedValue Is Nothing) Then dieukien &= " Khóa học : " & cmbKhoa_hoc.Text
            Dim frmReport As New lorlaVia_XemBaoCao
            frmReport.ShowDialog("RpThongKeHSSVBiKyLuat", dtsourc, "", "", dieukien, "")
            Cursor = Cursors.Default
        Catch ex As Exception
            ' The cursor is reset here as well, because an exception skips the reset at the end of
            ' the Try block.
            Cursor = Cursors.Default
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    ''' <summary>
    ''' This handler differs from the one above only in the business method it calls and the report
    ''' name it opens.
    ''' </summary>
    Private Sub cmdPrint_DSKL_Click(sender As Object, e As EventArgs) Handles cmdPrint_DSKL.Click
        Try
            If CheckInputData() = False Then Return
            Cursor = Cursors.WaitCursor
            Dim dtsourc As DataTable
            Dim objthongke As New TongHopThongKe_Bussines
            dtsourc = objthongke.ThongKe_DSSinhVienKyLuat(gobjNguoiDung.dsID_lop,
                CInt(cmbID_he.SelectedValue), CInt(cmbID_khoa.SelectedValue), CInt(cmbKhoa_hoc.SelectedValue))
            Dim dieukien As String = ""
            If Not (cmbID_he.SelectedValue Is Nothing) Then dieukien &= " Hệ : " & cmbID_he.Text
            If Not (cmbID_khoa.SelectedValue Is Nothing) Then dieukien &= " Khoa : " & cmbID_khoa.Text
            If Not (cmbKhoa_hoc.SelectedValue Is Nothing) Then dieukien &= " Khóa học : " & cmbKhoa_hoc.Text
            Dim frmReport As New lorlaVia_XemBaoCao
            frmReport.ShowDialog("RpThongKeDS_HSSVBiKyLuat", dtsourc, "", "", dieukien, "")
            Cursor = Cursors.Default
        Catch ex As Exception
            Cursor = Cursors.Default
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    ''' <summary>
    ''' This is the same flow again, using the drug-related query and report.
    ''' </summary>
    Private Sub cmdPrint_TKmatuy_Click(sender As Object, e As EventArgs) Handles cmdPrint_TKmatuy.Click
        Try
            If CheckInputData() = False Then Return
            Cursor = Cursors.WaitCursor
            Dim dtsourc As DataTable
            Dim objthongke As New TongHopThongKe_Bussines
            dtsourc = objthongke.ThongKe_DSSV_LienQuan_MaTuy(gobjNguoiDung.dsID_lop,
                CInt(cmbID_he.SelectedValue), CInt(cmbID_khoa.SelectedValue), CInt(cmbKhoa_hoc.SelectedValue))
            Dim dieukien As String = ""
            If Not (cmbID_he.SelectedValue Is Nothing) Then dieukien &= " Hệ : " & cmbID_he.Text
            If Not (cmbID_khoa.SelectedValue Is Nothing) Then dieukien &= " Khoa : " & cmbID_khoa.Text
            If Not (cmbKhoa_hoc.SelectedValue Is Nothing) Then dieukien &= " Khóa học : " & cmbKhoa_hoc.Text
            Dim frmReport As New lorlaVia_XemBaoCao
            frmReport.ShowDialog("RpThongKeHSSVLienQuanMaTuy", dtsourc, "", "", dieukien, "")
            Cursor = Cursors.Default
        Catch ex As Exception
            Cursor = Cursors.Default
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmbID_he_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbID_he.SelectedIndexChanged
        Try
            If Loader = False Then Return
            Dim objdm As New DanhMuc_Bussines
            Dim dtbTemp As DataTable
            ' The query starts with "1=1" so that optional filters can always be added with " And
            ' ...". With a selected value of 3 the condition becomes "1=1 And l.ID_he=3", while a
            ' value of 0 or less lists the faculties of every class.
            Dim Sql As String = "1=1"
            If cmbID_he.SelectedValue > 0 Then Sql += " And l.ID_he=" & CInt(cmbID_he.SelectedValue)
            dtbTemp = objdm.LoadDanhMuc("Select distinct k.ID_khoa,k.Ten_khoa from  STU_Lop l inner join dmKhoa k On l.ID_khoa=k.ID_khoa where " & Sql)
            FillCombo(cmbID_khoa, dtbTemp)
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub
    ''' <summary>
    ''' This checks only the training-system combo. ctrFocus holds the first control that fails so
    ''' that it gets the focus after the message, and the method returns False in that case and True
    ''' otherwise.
    ''' </summary>
    Public Function CheckInputData() As Boolean
        Dim ctrFocus As Control = Nothing
        ' Any earlier error provider is disposed first, so error marks from a previous check do
        ' not stay on the form.
        If Not ErrPro Is Nothing Then
            ErrPro.Dispose()
        End If
        If cmbID_he.SelectedValue Is Nothing Then
            SetErrPro(cmbID_he, ErrPro, "Bạn hãy chọn hệ đào tạo !", ErrorIconAlignment.MiddleLeft)
            If ctrFocus Is Nothing Then ctrFocus = cmbID_he
        End If
        If Not ctrFocus Is Nothing Then
            Beep()
            Thongbao("Hãy nhập lại các thông tin trong hộp có dấu đỏ bên cạnh", vbCritical, "Thông báo", ContentAlignment.MiddleCenter)
            CheckInputData = False
            ctrFocus.Focus()
        Else
            CheckInputData = True
        End If
    End Function
    Private Sub cmbID_khoa_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbID_khoa.SelectedIndexChanged
        Try
            If Loader = False Then Return
            Dim dtbTemp As DataTable
            Dim objdm As New DanhMuc_Bussines
            Dim Sql As String = "1=1"
            ' Unlike the system handler, each filter here is added whenever its combo has any
            ' value, including 0.
            If Not cmbID_he.SelectedValue Is Nothing Then Sql += " And ID_he=" & CInt(cmbID_he.SelectedValue)
            If Not cmbID_khoa.SelectedValue Is Nothing Then Sql += " And ID_khoa=" & CInt(cmbID_khoa.SelectedValue)
            ' Khoa_hoc is selected twice, so each distinct year comes back as a row with two
            ' columns that both hold the year.
            dtbTemp = objdm.LoadDanhMuc("Select distinct Khoa_hoc,Khoa_hoc from  STU_Lop where " & Sql)
            FillCombo(cmbKhoa_hoc, dtbTemp)
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

End Class
