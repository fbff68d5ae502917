' A report form for commendation statistics. It offers three cascading filters: choosing a
' training system (hệ) reloads the faculty list, and choosing a faculty reloads the course-year
' list. Each print button first checks that a training system is chosen. It then fetches a
' DataTable from TongHopThongKe_Bussines and opens it in lorlaVia_XemBaoCao with a caption built
' from the chosen filters. One button reports commended students and the other commended groups.
Imports ESS.Bussines
Public Class lorlaVia_ThongKe_KhenThuong
    ''' <summary>
    ''' Stays False until Fill_Combo has run in Load, so the SelectedIndexChanged events raised
    ''' while the first combo is being filled return at once instead of querying.
    ''' </summary>
    Dim Loader As Boolean = False
    Private Sub lorlaVia_ThongKeKhenThuong_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Fill_Combo()
        Loader = True
    End Sub

    Private Sub lorlaVia_ThongKeKhenThuong_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' Pressing Delete passes the whole form to the shared helper HandleCombo_Delkey.
            Call HandleCombo_Delkey(Me)
        End If
    End Sub

    Private Sub lorlaVia_ThongKeKhenThuong_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        ' Paints a vertical (90 degree) gradient across the whole client area, from gBgColor1 at
        ' the top to gBgColor2 at the bottom.
        Using cBrush As System.Drawing.Brush = New System.Drawing.Drawing2D.LinearGradientBrush(New System.Drawing.Rectangle(0, 0, Me.Width, Me.Height), gBgColor1, gBgColor2, 90.0!)
            e.Graphics.FillRectangle(cBrush, 0, 0, Me.Width, Me.Height)
        End Using
    End Sub
    Private Sub Fill_Combo()
        ' The training-system list comes from Lop_Bussines, built from the current user's class
        ' IDs plus the arguments -1, -1 and 1.
        Dim Oclass As New ESS.Bussines.Lop_Bussines(gobjNguoiDung.dsID_lop, -1, -1, 1)
        Dim dt As New DataTable
        dt = Oclass.He_dao_tao
        FillCombo(cmbID_he, dt)
    End Sub
    Private Sub cmdPrint_SVKT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrint_SVKT.Click
        Try
            If Not CheckInputData() Then
                Exit Sub
            End If
            Cursor = Cursors.WaitCursor
            ' CInt(Nothing) gives 0, so a faculty or course year left unselected is passed as 0.
            ' This report takes its filters in the constructor.
            Dim OBJ As New ESS.Bussines.TongHopThongKe_Bussines(gobjNguoiDung.dsID_lop, CInt(cmbID_he.SelectedValue), _
                                                            CInt(cmbID_khoa.SelectedValue), CInt(cmbKhoa_hoc.SelectedValue))

            Dim dt As DataTable = OBJ.ThongKe_SinhVienKhenThuong()
            Dim strCondition As String = ""

            ' The caption names only the filters that have a selected value, so with only a system
            ' chosen it reads " Hệ : " followed by that system's text.
            If cmbID_he.SelectedValue IsNot Nothing Then
                strCondition += " Hệ : " & cmbID_he.Text
            End If
            If cmbID_khoa.SelectedValue IsNot Nothing Then
                strCondition += " Khoa : " & cmbID_khoa.Text
            End If
            If cmbKhoa_hoc.SelectedValue IsNot Nothing Then
                strCondition += " Khóa học : " & cmbKhoa_hoc.Text
            End If

            Dim frm As New lorlaVia_XemBaoCao
            ' The report name selects the student layout; both empty pairs of arguments are passed
            ' unfilled.
            frm.ShowDialog("RpThongKeHSSVKhenThuong", dt, "", "", strCondition, "")

            Cursor = Cursors.Default
        Catch ex As Exception
            ' The cursor is reset on the error path too, since the wait cursor was already set
            ' before the failing call.
            Cursor = Cursors.Default
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub cmdPrint_TTKT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrint_TTKT.Click
        Try
            If Not CheckInputData() Then
                Exit Sub
            End If
            Cursor = Cursors.WaitCursor
            Dim OBJ As New ESS.Bussines.TongHopThongKe_Bussines()
            ' Unlike the student report, the filters go to the method here and the object is built
            ' with no arguments.
            Dim dt As DataTable = OBJ.ThongKe_TapTheKhenThuong(gobjNguoiDung.dsID_lop, CInt(cmbID_he.SelectedValue), _
                                                                 CInt(cmbID_khoa.SelectedValue), CInt(cmbKhoa_hoc.SelectedValue))
            Dim strCondition As String = ""

            If cmbID_he.SelectedValue IsNot Nothing Then
                strCondition += " Hệ : " & cmbID_he.Text
            End If
            If cmbID_khoa.SelectedValue IsNot Nothing Then
                strCondition += " Khoa : " & cmbID_khoa.Text
            End If
            If cmbKhoa_hoc.SelectedValue IsNot Nothing Then
                strCondition += " Khóa học : " & cmbKhoa_hoc.Text
            End If

            Dim frm As New lorlaVia_XemBaoCao
            frm.ShowDialog("RpThongKeTapTheKhenThuong", dt, "", "", strCondition, "")

            Cursor = Cursors.Default
        Catch ex As Exception
            Cursor = Cursors.Default
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmbID_he_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbID_he.SelectedIndexChanged
        Try
            ' Skips the cascade during the initial fill in Load.
            If Loader = False Then Return
            Dim OBJ As New DanhMuc_Bussines
            Dim dt As DataTable
            ' Starting with "1=1" lets each filter be appended with " And". For example, system 2
            ' gives "1=1 And l.ID_he=2", while no positive value lists the faculties of every
            ' class.
            Dim dk As String = "1=1"
            If cmbID_he.SelectedValue > 0 Then
                dk += " And l.ID_he=" & CInt(cmbID_he.SelectedValue)
            End If
            dt = OBJ.LoadDanhMuc("Select distinct k.ID_khoa,k.Ten_khoa from  STU_Lop l inner join dmKhoa k On l.ID_khoa=k.ID_khoa where " & dk)
            FillCombo(cmbID_khoa, dt)
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Function CheckInputData() As Boolean
        Dim CtlFocus As Control = Nothing
        ' Disposing the old provider clears the red marks left by a previous check before
        ' validating again.
        If ErrPro IsNot Nothing Then ErrPro.Dispose()

        If cmbID_he.SelectedValue Is Nothing Then
            SetErrPro(cmbID_he, ErrPro, "Bạn hãy chọn hệ đào tạo !", ErrorIconAlignment.MiddleLeft)
            ' CtlFocus keeps only the first invalid control; the training system is the only
            ' required field.
            If CtlFocus Is Nothing Then CtlFocus = cmbID_he
        End If

        '=============================================
        If CtlFocus Is Nothing Then
            Return True
        Else
            Beep()
            Thongbao("Hãy nhập lại các thông tin trong hộp có dấu đỏ bên cạnh", MsgBoxStyle.Critical, "Thông báo", ContentAlignment.MiddleCenter)
            ' Assigning to the function name makes it return False; the focus then moves to the
            ' invalid combo.
            CheckInputData = False
            CtlFocus.Focus()
        End If
    End Function

    Private Sub cmbID_khoa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbID_khoa.SelectedIndexChanged
        Try
            If Loader = False Then Return
            Dim OBJ As New DanhMuc_Bussines
            Dim dt As DataTable
            Dim dk As String = "1=1"
            ' Each filter is added only when its combo has a value, so with neither chosen every
            ' course year in STU_Lop is listed.
            If cmbID_he.SelectedValue IsNot Nothing Then
                dk += " And ID_he=" & CInt(cmbID_he.SelectedValue)
            End If
            If cmbID_khoa.SelectedValue IsNot Nothing Then
                dk += " And ID_khoa=" & CInt(cmbID_khoa.SelectedValue)
            End If
            ' Khoa_hoc is selected twice, so the table has two columns holding the same year.
            dt = OBJ.LoadDanhMuc("Select distinct Khoa_hoc,Khoa_hoc from  STU_Lop where " & dk)
            FillCombo(cmbKhoa_hoc, dt)
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try

    End Sub
End Class
