''' <summary>A named report over a view, with its title and subtitle (ESSReports.lorlaVia_ReportView).</summary>
Public Class lorlaVia_BaoCao
    Inherits ESSReports.lorlaVia_ReportView

    Public Sub New(ByVal Ten_bao_cao As String, ByVal DuLieu As DataView, ByVal Tieu_de As String, ByVal Tieu_de_phu As String)
        MyBase.New(gobjNguoiDung, Ten_bao_cao, DuLieu, Tieu_de, Tieu_de_phu)
    End Sub
End Class
