Public Class lorlaViaChonNamKy
    ''' <summary>
    ''' Picks the report on click: 1 and 2 per semester, 3 and 4 per year, each by lecturer then by
    ''' council. Any other value, including the default 0, prints nothing.
    ''' </summary>
    Public Type As Integer = 0
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        txtNamHoc.Text = "2023-2024"
        txtHocKy.Text = "1"

        If Type > 2 Then
            txtHocKy.Enabled = False
        End If

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub lorlaViaChonNamKy_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Type > 2 Then
            txtHocKy.Enabled = False
        End If
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        If Type = 1 Then

            Try
                Dim Clas2(1) As SqlClient.SqlParameter
                Clas2(0) = New SqlClient.SqlParameter("@Nam_hoc", txtNamHoc.Text)
                ' A semester that is empty or not a whole number makes Convert.ToInt32 throw, so
                ' the Catch shows the message and nothing prints.
                Clas2(1) = New SqlClient.SqlParameter("@Hoc_ky", Convert.ToInt32(txtHocKy.Text))
                Dim dt As DataTable = ESSConnect.Connect.SelectTableSP("STU_ThongKeRenLuyenTheoKy_GV", Clas2)
                Dim Nam22 As String = "Học kỳ: " & txtHocKy.Text & "   Năm học " & txtNamHoc.Text
                Dim title11 As String = "BẢNG THỐNG KÊ KẾT QUẢ RÈN LUYỆN HỌC KỲ THEO GIẢNG VIÊN"
                Dim Bc As New ESSReports.rptThongKeRLTheoKyGV(dt, title11, Nam22)
                Call ESSReports.ReportModel2.PrintXtraReport_v2(Bc, False)
            Catch ex As Exception
                Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            End Try

        ElseIf Type = 2 Then

            Try
                Dim Clas2(1) As SqlClient.SqlParameter
                Clas2(0) = New SqlClient.SqlParameter("@Nam_hoc", txtNamHoc.Text)
                Clas2(1) = New SqlClient.SqlParameter("@Hoc_ky", Convert.ToInt32(txtHocKy.Text))
                Dim dt As DataTable = ESSConnect.Connect.SelectTableSP("STU_ThongKeRenLuyenTheoKy_HD", Clas2)
                Dim Nam22 As String = "Học kỳ: " & txtHocKy.Text & "   Năm học " & txtNamHoc.Text
                Dim title11 As String = "BẢNG THỐNG KÊ KẾT QUẢ RÈN LUYỆN HỌC KỲ THEO HỘI ĐỒNG"
                ' The council semester report reuses the lecturer report class; only the procedure
                ' and title differ.
                Dim Bc As New ESSReports.rptThongKeRLTheoKyGV(dt, title11, Nam22)
                Call ESSReports.ReportModel2.PrintXtraReport_v2(Bc, False)
            Catch ex As Exception
                Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            End Try

        ElseIf Type = 3 Then

            Try
                ' The yearly procedures take only the year, so the semester box is never read and
                ' cannot fail here.
                Dim Clas2(0) As SqlClient.SqlParameter
                Clas2(0) = New SqlClient.SqlParameter("@Nam_hoc", txtNamHoc.Text)
                Dim dt As DataTable = ESSConnect.Connect.SelectTableSP("STU_ThongKeRenLuyenTheoNam_GV", Clas2)
                Dim Nam22 As String = "Năm học " & txtNamHoc.Text
                Dim title11 As String = "BẢNG THỐNG KÊ KẾT QUẢ RÈN LUYỆN NĂM THEO GIẢNG VIÊN"
                Dim Bc As New ESSReports.rptThongKeRLTheoNamGV(dt, title11, Nam22)
                Call ESSReports.ReportModel2.PrintXtraReport_v2(Bc, False)
            Catch ex As Exception
                Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            End Try

        ElseIf Type = 4 Then

            Try
                Dim Clas2(0) As SqlClient.SqlParameter
                Clas2(0) = New SqlClient.SqlParameter("@Nam_hoc", txtNamHoc.Text)
                Dim dt As DataTable = ESSConnect.Connect.SelectTableSP("STU_ThongKeRenLuyenTheoNam_HD", Clas2)
                Dim Nam22 As String = "Năm học " & txtNamHoc.Text
                Dim title11 As String = "BẢNG THỐNG KÊ KẾT QUẢ RÈN LUYỆN NĂM THEO HỘI ĐỒNG"
                Dim Bc As New ESSReports.rptThongKeRLTheoNamGV(dt, title11, Nam22)
                Call ESSReports.ReportModel2.PrintXtraReport_v2(Bc, False)
            Catch ex As Exception
                Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            End Try
        End If
    End Sub
End Class
