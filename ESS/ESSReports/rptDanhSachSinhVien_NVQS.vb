Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting

Namespace ESSReports
    ''' <summary>The students registered for military service (lorlaVia_DanhSachSinhVien_NVQS), as a list report.</summary>
    Public Class rptDanhSachSinhVien_NVQS
        Inherits Garvilin_Report_WELLERIO

        ''' <summary>
        ''' Only the rows are taken from the caller. The title is fixed here, and every other
        ''' heading text passed is empty.
        ''' </summary>
        Public Sub New(ByVal DuLieu As DataView)
            ' Eight columns whose widths total 640 (30+70+150+70+80+90+80+70). STT names no field,
            ' so it holds the row number, and both dates print dd/MM/yyyy. The True flag is the
            ' one rptThongKeHocBong's comment calls landscape.
            MyBase.New(Cot(DuLieu, New CellReport("STT", 30, "", "", TextAlignment.MiddleCenter, ""),
                           New CellReport("Mã SV", 70, "Ma_sv", "", TextAlignment.MiddleCenter, ""),
                           New CellReport("Họ và tên", 150, "Ho_ten", "", TextAlignment.MiddleLeft, ""),
                           New CellReport("Ngày sinh", 70, "Ngay_sinh", "{0:dd/MM/yyyy}", TextAlignment.MiddleCenter, ""),
                           New CellReport("Lớp", 80, "Ten_lop", "", TextAlignment.MiddleCenter, ""),
                           New CellReport("CMND/CCCD", 90, "CMND", "", TextAlignment.MiddleCenter, ""),
                           New CellReport("Số ĐK NVQS", 80, "So_Dk_NVQS", "", TextAlignment.MiddleCenter, ""),
                           New CellReport("Ngày ĐK", 70, "Ngay_Dk_NVQS", "{0:dd/MM/yyyy}", TextAlignment.MiddleCenter, "")),
                       PaperKind.A4, True, New Margins(45, 30, 30, 30), 20, "DANH SÁCH SINH VIÊN ĐĂNG KÝ NGHĨA VỤ QUÂN SỰ",
                       "", "", "", "", "", "", "", "", "", True, 11, 9, "")
        End Sub
    End Class
End Namespace
