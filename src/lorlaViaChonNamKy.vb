''' <summary>
''' Collects a school year and a semester, then produces one of four training-result statistics
''' reports chosen by Type. The caller sets Type after construction. Values 1 and 2 query
''' per-semester stored procedures grouped by lecturer or by council, while 3 and 4 query per-year
''' procedures and ignore the semester box. Each branch builds SQL parameters from the text boxes,
''' fetches a DataTable, wraps it in a report with a title and subtitle, and prints it through
''' ReportModel2. Any exception in a branch is shown as a message instead of propagating.
''' </summary>
Public Class lorlaViaChonNamKy
    Public Type As Integer = 0
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Prefilled values that the user can overwrite before clicking the button.
        txtNamHoc.Text = "2023-2024"
        txtHocKy.Text = "1"

        If Type > 2 Then
            txtHocKy.Enabled = False
        End If

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Load runs after the caller has had the chance to set Type, so this is where types 3 and 4,
    ''' which never send a semester parameter, get the semester box disabled.
    ''' </summary>
    Private Sub lorlaViaChonNamKy_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Type > 2 Then
            txtHocKy.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Only Type values 1 to 4 do anything; for 0 or any other value the click has no effect.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        If Type = 1 Then

            Try
                ' VB arrays declare the upper bound, so param(1) holds two parameters.
                Dim param(1) As SqlClient.SqlParameter
                param(0) = New SqlClient.SqlParameter("@Nam_hoc", txtNamHoc.Text)
                ' A non-numeric semester makes Convert.ToInt32 throw, and the Catch below turns
                ' that into a message.
                param(1) = New SqlClient.SqlParameter("@Hoc_ky", Convert.ToInt32(txtHocKy.Text))
                Dim dt As DataTable = ESSConnect.Connect.SelectTableSP("STU_ThongKeRenLuyenTheoKy_GV", param)
                ' With the default values this gives "Học kỳ: 1   Năm học 2023-2024".
                Dim Tieu_de_phu As String = "Học kỳ: " & txtHocKy.Text & "   Năm học " & txtNamHoc.Text
                Dim Tieu_de As String = "BẢNG THỐNG KÊ KẾT QUẢ RÈN LUYỆN HỌC KỲ THEO GIẢNG VIÊN"
                Dim Bc As New ESSReports.rptThongKeRLTheoKyGV(dt, Tieu_de, Tieu_de_phu)
                Call ESSReports.ReportModel2.PrintXtraReport_v2(Bc, False)
            Catch ex As Exception
                Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            End Try

        ElseIf Type = 2 Then

            Try
                Dim param(1) As SqlClient.SqlParameter
                param(0) = New SqlClient.SqlParameter("@Nam_hoc", txtNamHoc.Text)
                param(1) = New SqlClient.SqlParameter("@Hoc_ky", Convert.ToInt32(txtHocKy.Text))
                Dim dt As DataTable = ESSConnect.Connect.SelectTableSP("STU_ThongKeRenLuyenTheoKy_HD", param)
                Dim Tieu_de_phu As String = "Học kỳ: " & txtHocKy.Text & "   Năm học " & txtNamHoc.Text
                Dim Tieu_de As String = "BẢNG THỐNG KÊ KẾT QUẢ RÈN LUYỆN HỌC KỲ THEO HỘI ĐỒNG"
                ' Reuses the lecturer report class, so only the stored procedure and the title
                ' differ from Type 1.
                Dim Bc As New ESSReports.rptThongKeRLTheoKyGV(dt, Tieu_de, Tieu_de_phu)
                Call ESSReports.ReportModel2.PrintXtraReport_v2(Bc, False)
            Catch ex As Exception
                Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            End Try

        ElseIf Type = 3 Then

            Try
                ' An upper bound of 0 gives a one-element array holding just the school year.
                Dim param(0) As SqlClient.SqlParameter
                param(0) = New SqlClient.SqlParameter("@Nam_hoc", txtNamHoc.Text)
                Dim dt As DataTable = ESSConnect.Connect.SelectTableSP("STU_ThongKeRenLuyenTheoNam_GV", param)
                Dim Tieu_de_phu As String = "Năm học " & txtNamHoc.Text
                Dim Tieu_de As String = "BẢNG THỐNG KÊ KẾT QUẢ RÈN LUYỆN NĂM THEO GIẢNG VIÊN"
                Dim Bc As New ESSReports.rptThongKeRLTheoNamGV(dt, Tieu_de, Tieu_de_phu)
                Call ESSReports.ReportModel2.PrintXtraReport_v2(Bc, False)
            Catch ex As Exception
                Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            End Try

        ElseIf Type = 4 Then

            Try
                Dim param(0) As SqlClient.SqlParameter
                param(0) = New SqlClient.SqlParameter("@Nam_hoc", txtNamHoc.Text)
                Dim dt As DataTable = ESSConnect.Connect.SelectTableSP("STU_ThongKeRenLuyenTheoNam_HD", param)
                Dim Tieu_de_phu As String = "Năm học " & txtNamHoc.Text
                Dim Tieu_de As String = "BẢNG THỐNG KÊ KẾT QUẢ RÈN LUYỆN NĂM THEO HỘI ĐỒNG"
                Dim Bc As New ESSReports.rptThongKeRLTheoNamGV(dt, Tieu_de, Tieu_de_phu)
                Call ESSReports.ReportModel2.PrintXtraReport_v2(Bc, False)
            Catch ex As Exception
                Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            End Try
        End If
    End Sub
End Class
