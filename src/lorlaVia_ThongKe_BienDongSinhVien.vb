' Collects three cascading filter choices and opens a report built from them. Load fills cmbID_he
' from Lop_Bussines.He_dao_tao and only then sets Loader, so the change handlers skip events
' raised during that first binding. A change in cmbID_he reloads cmbID_khoa from a distinct query
' on STU_Lop joined to dmKhoa, and a change in cmbID_khoa reloads cmbKhoa_hoc. Print validates the
' input, passes the three selected IDs to ThongKe_BienDong_SinhVien_NEW, builds a title from the
' combo texts and hands both to lorlaVia_XemBaoCao.
Imports DevExpress.XtraEditors
Imports ESS.Objects
Imports ESS.Bussines
Imports System.Drawing.Drawing2D

Public Class lorlaVia_ThongKe_BienDongSinhVien
    ''' <summary>
    ''' Stays False until Fill_Combo returns in Load, which keeps the SelectedIndexChanged handlers
    ''' from querying while cmbID_he is first filled.
    ''' </summary>
    Dim Loader As Boolean = False

    Private Sub lorlaVia_ThongKeBDSinhVien_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Fill_Combo()
        Loader = True
    End Sub

    Private Sub lorlaVia_ThongKeHoSoSinhVien_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyCode = Keys.Delete Then
            Call HandleCombo_Delkey(Me)
        End If

    End Sub

    Private Sub lorlaVia_ThongKeBDSinhVien_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        ' The rectangle covers the whole form, and with angle 90 the gradient runs vertically from
        ' gBgColor1 to gBgColor2; Using disposes the brush after every paint.
        Dim Rect As System.Drawing.Rectangle = New System.Drawing.Rectangle(0, 0, Me.Width, Me.Height)
        Using LinearBrush As LinearGradientBrush = New LinearGradientBrush(Rect, gBgColor1, gBgColor2, 90)

            e.Graphics.FillRectangle(LinearBrush, 0, 0, Me.Width, Me.Height)
        End Using

    End Sub
    Private Sub Fill_Combo()
        Dim objLopBus As ESS.Bussines.Lop_Bussines = New ESS.Bussines.Lop_Bussines(gobjNguoiDung.dsID_lop, -1, -1, 1)
        Dim dt As New DataTable

        dt = objLopBus.He_dao_tao()
        Call FillCombo(cmbID_he, dt)

    End Sub
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmbID_he_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbID_he.SelectedIndexChanged
        Try
            If Not Loader Then Exit Sub
            Dim objDanhMucBus As New ESS.Bussines.DanhMuc_Bussines
            Dim dt As DataTable
            Dim ValueFind As String = "1=1"
            ' "1=1" lets each clause start with And; for example, a selected value of 3 gives "1=1
            ' And l.ID_he=3", while a value of 0 or less leaves every row in.
            If cmbID_he.SelectedValue > 0 Then ValueFind += " And l.ID_he=" & CInt(cmbID_he.SelectedValue)
            ' Distinct yields one row per ID_khoa, even when many STU_Lop rows share it.
            dt = objDanhMucBus.LoadDanhMuc("Select distinct k.ID_khoa,k.Ten_khoa from  STU_Lop l inner join dmKhoa k On l.ID_khoa=k.ID_khoa where " & ValueFind)
            Call FillCombo(cmbID_khoa, dt)
        Catch ex As Exception
            Call Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub
    ''' <summary>
    ''' Disposing the old ErrPro clears markers from an earlier check; only cmbID_he is tested, and
    ''' tBox keeps the first failing control so it can take focus.
    ''' </summary>
    Function CheckInputData() As Boolean
        Dim tBox As Control = Nothing
        If Not ErrPro Is Nothing Then ErrPro.Dispose()


        If cmbID_he.SelectedValue Is Nothing Then
            Call SetErrPro(cmbID_he, ErrPro, "Bạn hãy chọn hệ đào tạo !", ErrorIconAlignment.MiddleLeft)
            If tBox Is Nothing Then tBox = cmbID_he
        End If


        If Not tBox Is Nothing Then
            Beep()
            Call Thongbao("Hãy nhập lại các thông tin trong hộp có dấu đỏ bên cạnh", MsgBoxStyle.Critical, "Thông báo", ContentAlignment.MiddleCenter)
            CheckInputData = False
            tBox.Focus()
            Exit Function
        End If
        Return True
    End Function
    Private Sub cmbID_khoa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbID_khoa.SelectedIndexChanged
        Try
            If Not Loader Then Exit Sub
            Dim objDanhMucBus As New ESS.Bussines.DanhMuc_Bussines
            Dim dt As DataTable
            Dim ValueFind As String = "1=1"
            ' Unlike the cmbID_he handler, these tests check for Nothing rather than for a value
            ' above 0, and the columns are unqualified because only STU_Lop is queried.
            If Not cmbID_he.SelectedValue Is Nothing Then ValueFind += " And ID_he=" & CInt(cmbID_he.SelectedValue)
            If Not cmbID_khoa.SelectedValue Is Nothing Then ValueFind += " And ID_khoa=" & CInt(cmbID_khoa.SelectedValue)
            ' Khoa_hoc is selected twice so the table has two columns, the same shape as the other
            ' combo sources.
            dt = objDanhMucBus.LoadDanhMuc("Select distinct Khoa_hoc,Khoa_hoc from  STU_Lop where " & ValueFind)
            Call FillCombo(cmbKhoa_hoc, dt)
        Catch ex As Exception
            Call Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Try
            If Not CheckInputData() Then Exit Sub
            Cursor = Cursors.WaitCursor
            Dim objTongHopBus As New ESS.Bussines.TongHopThongKe_Bussines
            Dim dt As DataTable, sTitle As String = ""
            ' CInt(Nothing) is 0 in VB, so an empty cmbID_khoa or cmbKhoa_hoc is passed as 0.
            dt = objTongHopBus.ThongKe_BienDong_SinhVien_NEW(CInt(cmbID_he.SelectedValue), CInt(cmbID_khoa.SelectedValue), CInt(cmbKhoa_hoc.SelectedValue))
            ' Parts are added only for combos with a selection; for example, " Hệ : A Khoa : B"
            ' when cmbKhoa_hoc is empty.
            If cmbID_he.SelectedValue IsNot Nothing Then sTitle += " Hệ : " + cmbID_he.Text
            If cmbID_khoa.SelectedValue IsNot Nothing Then sTitle += " Khoa : " + cmbID_khoa.Text
            If cmbKhoa_hoc.SelectedValue IsNot Nothing Then sTitle += " Khóa học : " + cmbKhoa_hoc.Text

            Dim fBaoCao As New lorlaVia_XemBaoCao
            fBaoCao.ShowDialog("RpThongKeBienDongHSSV_A4Ngang", dt, "", "", sTitle, "")
            Cursor = Cursors.Default
        Catch ex As Exception
            ' The wait cursor set before the query is reset here too, so a failure does not leave
            ' it showing.
            Cursor = Cursors.Default
            Call Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

End Class
