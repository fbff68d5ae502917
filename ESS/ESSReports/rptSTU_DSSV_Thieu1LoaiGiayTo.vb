Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting

Namespace ESSReports
    ''' <summary>
    ''' The students who have not handed in a document (lorlaVia_DSSV_ThieuGiayTo), as a list
    ''' report under its own heading and the document's name (Tieu_de_phu); the screen's title
    ''' (Tieu_de) is not printed.
    ''' </summary>
    Public Class rptSTU_DSSV_Thieu1LoaiGiayTo
        Inherits Garvilin_Report_WELLERIO

        Public Sub New(ByVal DuLieu As DataView, ByVal Tieu_de As String, ByVal Tieu_de_phu As String)
            MyBase.New(Cot(DuLieu, New CellReport("STT", 30, "", "", TextAlignment.MiddleCenter, ""),
                           New CellReport("Mã SV", 80, "Ma_sv", "", TextAlignment.MiddleCenter, ""),
                           New CellReport("Họ và tên", 180, "Ho_ten", "", TextAlignment.MiddleLeft, ""),
                           New CellReport("Ngày sinh", 80, "Ngay_sinh", "{0:dd/MM/yyyy}", TextAlignment.MiddleCenter, "")),
                       PaperKind.A4, False, New Margins(45, 30, 30, 30), 20, "DANH SÁCH SINH VIÊN THIẾU GIẤY TỜ",
                       "Giấy tờ: " & Tieu_de_phu, "", "", "", "", "", "", "", "", True, 11, 9, "")
        End Sub
    End Class
End Namespace
