''' <summary>Shows a named report over a table, with four titles (ESSReports.lorlaVia_ReportView).</summary>
Public Class lorlaVia_XemBaoCao
    Public Function ShowDialog(ByVal Ten_bao_cao As String, ByVal DuLieu As Object, ByVal Tieu_de1 As String, ByVal Tieu_de2 As String, ByVal Tieu_de3 As String, ByVal Tieu_de4 As String) As DialogResult
        Return New ESSReports.lorlaVia_ReportView(gobjNguoiDung, Ten_bao_cao, DuLieu, Tieu_de1, Tieu_de2, Tieu_de3, Tieu_de4).ShowDialog(False)
    End Function
End Class
