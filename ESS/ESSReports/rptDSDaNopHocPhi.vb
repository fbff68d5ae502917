Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting

Namespace ESSReports
    ''' <summary>
    ''' The receipts of a term, a row each: the student, the amount of each fee (column T and the
    ''' fee's ID_thu_chi, named by Ten_thu_chi in Khoan_thu) and the receipt's total Tong_tien_thu.
    ''' </summary>
    Public Class rptDSDaNopHocPhi
        Inherits Garvilin_Report_WELLERIO

        Public Sub New(ByVal dv As DataView, ByVal Khoan_thu As DataTable, ByVal Tieu_de As String, ByVal Thong_tin As String)
            MyBase.New(Cot(dv, {New CellReport("STT", 40, "", "", TextAlignment.MiddleCenter, ""),
                                New CellReport("Mã SV", 80, "Ma_sv", "", TextAlignment.MiddleLeft, ""),
                                New CellReport("Họ tên", 160, "Ho_ten", "", TextAlignment.MiddleLeft, ""),
                                New CellReport("Số phiếu", 70, "So_phieu", "", TextAlignment.MiddleCenter, ""),
                                New CellReport("Ngày thu", 80, "Ngay_thu", "{0:dd/MM/yyyy}", TextAlignment.MiddleCenter, "")}.
                               Concat(Khoan_thu.Rows.Cast(Of DataRow).Select(Function(r) New CellReport(r("Ten_thu_chi").ToString(), 90, "T" & r("ID_thu_chi").ToString(), "", TextAlignment.MiddleRight, ""))).
                               Concat({New CellReport("Tổng tiền", 90, "Tong_tien_thu", "{0:#,##0}", TextAlignment.MiddleRight, "")}).ToArray()),
                       PaperKind.A4, True, New Margins(40, 40, 40, 40), 25, Tieu_de, Thong_tin, "", "", "", "", "", "", "", "", True, 13, 10, "")
        End Sub
    End Class
End Namespace
