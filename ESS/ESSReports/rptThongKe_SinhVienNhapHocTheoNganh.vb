Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting

Namespace ESSReports
    ''' <summary>By trade: how many applied (So_dang_ky) and how many enrolled (So_nhap_hoc).</summary>
    Public Class rptThongKe_SinhVienNhapHocTheoNganh
        Inherits Garvilin_Report_WELLERIO

        ''' <summary>
        ''' The caller's Tieu_de and Tu_ngay_den_ngay go unchanged into the two heading slots, so
        ''' the date range must arrive already formatted.
        ''' </summary>
        Public Sub New(ByVal dv As DataView, ByVal Tieu_de As String, ByVal Tu_ngay_den_ngay As String)
            ' The two counts have no format string, so they print as raw values, right-aligned.
            ' Widths total 490 (40+250+100+100).
            MyBase.New(Cot(dv, New CellReport("STT", 40, "", "", TextAlignment.MiddleCenter, ""),
                           New CellReport("Ngành", 250, "Ten_nganh", "", TextAlignment.MiddleLeft, ""),
                           New CellReport("Số đăng ký", 100, "So_dang_ky", "", TextAlignment.MiddleRight, ""),
                           New CellReport("Số nhập học", 100, "So_nhap_hoc", "", TextAlignment.MiddleRight, "")),
                       PaperKind.A4, False, New Margins(50, 50, 50, 50), 25, Tieu_de, Tu_ngay_den_ngay, "", "", "", "", "", "", "", "", True, 13, 11, "")
        End Sub
    End Class
End Namespace
