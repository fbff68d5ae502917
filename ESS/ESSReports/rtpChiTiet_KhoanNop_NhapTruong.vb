Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting

Namespace ESSReports
    ''' <summary>The lines of one fee paid on enrolment, as the summary screen lists them, with its title and date range.</summary>
    Public Class rtpChiTiet_KhoanNop_NhapTruong
        Inherits Garvilin_Report_WELLERIO

        ''' <summary>
        ''' Tieu_de and Tu_ngay_den_ngay fill the two heading slots, as in
        ''' rptThongKe_SinhVienNhapHocTheoNganh, with 40-unit margins all round.
        ''' </summary>
        Public Sub New(ByVal dv As DataView, ByVal Tieu_de As String, ByVal Tu_ngay_den_ngay As String)
            ' Nine columns total 810 units (40+80+160+80+120+70+90+80+90), passed with the flag
            ' rptThongKeHocBong's comment calls landscape. Only So_tien has the {0:#,##0} format,
            ' so 1500000 prints as 1,500,000 with the current culture's separator. STT names no
            ' field, so it holds the row number.
            MyBase.New(Cot(dv, New CellReport("STT", 40, "", "", TextAlignment.MiddleCenter, ""),
                           New CellReport("Mã SV", 80, "Ma_sv", "", TextAlignment.MiddleLeft, ""),
                           New CellReport("Họ tên", 160, "Ho_ten", "", TextAlignment.MiddleLeft, ""),
                           New CellReport("Ngày sinh", 80, "Ngay_sinh", "{0:dd/MM/yyyy}", TextAlignment.MiddleCenter, ""),
                           New CellReport("Ngành học", 120, "Ten_nganh", "", TextAlignment.MiddleLeft, ""),
                           New CellReport("Số phiếu", 70, "So_phieu", "", TextAlignment.MiddleCenter, ""),
                           New CellReport("Số tiền", 90, "So_tien", "{0:#,##0}", TextAlignment.MiddleRight, ""),
                           New CellReport("Ngày thu", 80, "Ngay_thu", "{0:dd/MM/yyyy}", TextAlignment.MiddleCenter, ""),
                           New CellReport("Người thu", 90, "Nguoi_thu", "", TextAlignment.MiddleLeft, "")),
                       PaperKind.A4, True, New Margins(40, 40, 40, 40), 25, Tieu_de, Tu_ngay_den_ngay, "", "", "", "", "", "", "", "", True, 13, 10, "")
        End Sub
    End Class
End Namespace
