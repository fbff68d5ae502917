' A Windows form that picks a training system, faculty and cohort, loads student counts per class
' for that choice and shows them in a modal report. The three combos cascade: Load fills cmbID_he,
' a change there refills cmbID_khoa, and a change there refills cmbKhoa_hoc. Each list gets an
' extra row with value 0 and the text "Tất cả". The export handler validates the input, queries
' the data, builds the title and semester label, and passes them to the report view.
Imports ESS.Bussines
Public Class lorlaVia_Test
    Dim Loader As Boolean = False
  
    Private Sub cmdExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExport.Click
        Try
            If Not CheckInputData() Then Exit Sub
            Me.Cursor = Cursors.WaitCursor
            Dim dtTmp As DataView
            Dim objTHTK As New TongHopThongKe_Bussines
            dtTmp = objTHTK.ThongKe_SoLuongSinhVien_TheoLop(cmbID_he.SelectedValue, cmbID_khoa.SelectedValue, cmbKhoa_hoc.SelectedValue).DefaultView
            Dim strTitle As String = ""
            strTitle = "THÔNG KÊ SỐ LƯỢNG HỌC VIÊN THEO LỚP/KHÓA HỌC"
            Dim strSchoolYear As String = ""
            ' September to January count as semester 1 of the year that started in September,
            ' February to August as semester 2 of the year that started last autumn. For example,
            ' October 2023 and January 2024 give "HỌC KỲ 1 NĂM HỌC 2023-2024" and March 2024 gives
            ' "HỌC KỲ 2 NĂM HỌC 2023-2024".
            If (Today.Month >= 9 Or Today.Month <= 1) Then
                ' Subtracting one month moves January back into the previous calendar year, while
                ' September to December keep their own year, so one expression covers both sides
                ' of the new year.
                strSchoolYear = " HỌC KỲ 1 NĂM HỌC " & Today.AddMonths(-1).Year.ToString & "-" & (Today.AddMonths(-1).Year + 1).ToString
            Else
                strSchoolYear = " HỌC KỲ 2 NĂM HỌC " & (Today.Year - 1).ToString & "-" & Today.Year.ToString
            End If

            ' The notice does not exit, so the report still opens with the empty view.
            If dtTmp.Count = 0 Then
                Thongbao("Không có dữ liệu", MsgBoxStyle.Information, "Thông báo")
            End If
            Dim frmReport As New ESSReports.lorlaVia_ReportView(gobjNguoiDung, "rptSTU_ThongKeSoLuongSinhVien_Lop_KhoaHoc", dtTmp, strTitle, strSchoolYear, "", "", "", "", "")
            frmReport.ShowDialog(False)
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo")
        End Try
    End Sub
    Public Function CheckInputData() As Boolean
        Dim ctrlFocus As Control = Nothing

        If Not ErrPro Is Nothing Then ErrPro.Dispose()
        ' Only the system combo is checked. ctrlFocus keeps the first failing control so that it
        ' can take the focus afterwards.
        If cmbID_he.SelectedValue Is Nothing Then SetErrPro(cmbID_he, ErrPro, "Bạn hãy chọn hệ đào tạo !") : If ctrlFocus Is Nothing Then ctrlFocus = cmbID_he


        If Not ctrlFocus Is Nothing Then
            Beep()
            Thongbao("Hãy nhập lại các thông tin trong hộp có dấu đỏ bên cạnh", MsgBoxStyle.Critical, "Thông báo")
            ' Assigning to the function name sets the False result, and execution then continues
            ' to move focus to the marked control.
            CheckInputData = False
            ctrlFocus.Focus()
        Else
            Return True
        End If

    End Function

   
    Private Sub lorlaVia_Test_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Fill_Combo()
    End Sub
    Private Sub Fill_Combo()
        Dim objLop As New Lop_Bussines(gobjNguoiDung.dsID_lop, -1, -1, 1)
        Dim dtmp As New DataTable
        dtmp = objLop.He_dao_tao()
        ' The row is positional: 0 goes to the first (ID) column and "Tất cả" to the name column.
        dtmp.Rows.Add(0, "Tất cả")
        FillCombo(cmbID_he, dtmp)
    End Sub

    Private Sub cmbID_khoa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbID_khoa.SelectedIndexChanged
        Try
            Dim objDanhMuc As New DanhMuc_Bussines

            Dim strWhere As String = "1=1"
            ' A selected value of 0 (the "Tất cả" row) adds no ID_he condition.
            If cmbID_he.SelectedValue > 0 Then
                If Not cmbID_he.SelectedValue Is Nothing Then
                    strWhere = strWhere + " And ID_he=" & CInt(cmbID_he.SelectedValue)
                End If
            End If
            If cmbID_khoa.SelectedValue > 0 Then
                If Not cmbID_khoa.SelectedValue Is Nothing Then
                    strWhere = strWhere + " And ID_khoa=" & CInt(cmbID_khoa.SelectedValue)
                End If
            End If
            ' Both columns select Khoa_hoc, so the combo's value and display come from the same
            ' field.
            Dim dtmp As DataTable = objDanhMuc.LoadDanhMuc("Select distinct Khoa_hoc,Khoa_hoc from  STU_Lop where " & strWhere & "Order by STU_Lop.Khoa_hoc")
            Dim dtmp1 As New DataTable
            ' Clone copies only the schema, so the column type can still be changed before any
            ' rows are imported.
            dtmp1 = dtmp.Clone
            ' The second column is retyped to String so that the imported values and the added
            ' "Tất cả" text share one type.
            dtmp1.Columns(1).DataType = GetType(String) 'bối vì không convert đc từ nvarchar sang int
            For Each _rTmp As DataRow In dtmp.Rows
                dtmp1.ImportRow(_rTmp)
            Next
            dtmp1.Rows.Add(0, "Tất cả")
            FillCombo(cmbKhoa_hoc, dtmp1)
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo")
        End Try
    End Sub

    Private Sub cmbID_he_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbID_he.SelectedIndexChanged
        Try
            Dim objDanhMuc As New DanhMuc_Bussines
            Dim strWhere As String = "1=1"
            If cmbID_he.SelectedValue > 0 Then
                strWhere = strWhere + " And l.ID_he=" & CInt(cmbID_he.SelectedValue)
            Else
                ' When no single system is chosen, the faculty list falls back to a fixed ID_he
                ' range instead of all rows.
                strWhere += " AND l.ID_he <= 4 AND l.ID_he != 3"
            End If
            Dim dtmp As DataTable = objDanhMuc.LoadDanhMuc("Select distinct k.ID_khoa,k.Ten_khoa from  STU_Lop l inner join STU_Khoa k On l.ID_khoa=k.ID_khoa where " & strWhere)

            dtmp.Rows.Add(0, "Tất cả")
            FillCombo(cmbID_khoa, dtmp)
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo")
        End Try
    End Sub

    Private Sub lorlaVia_Test_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        ' A 90-degree angle makes the gradient vertical over the whole client size. The brush is
        ' disposed after the fill because it is created on every paint.
        Dim linGrBrush As Brush = New System.Drawing.Drawing2D.LinearGradientBrush(New Rectangle(0, 0, Width, Height), gBgColor1, gBgColor2, 90.0F)
        e.Graphics.FillRectangle(linGrBrush, 0, 0, Width, Height)
        linGrBrush.Dispose()
    End Sub

End Class
