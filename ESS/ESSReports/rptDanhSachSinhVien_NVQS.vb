Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting

Namespace ESSReports
    ''' <summary>The students registered for military service (lorlaVia_DanhSachSinhVien_NVQS), as a list report.</summary>
    Public Class rptDanhSachSinhVien_NVQS
        Inherits Garvilin_Report_WELLERIO

        Public Sub New(ByVal DuLieu As DataView)
            MyBase.New(Cot(DuLieu), PaperKind.A4, True, New Margins(45, 30, 30, 30), 20, "DANH SÁCH SINH VIÊN ĐĂNG KÝ NGHĨA VỤ QUÂN SỰ",
                       "", "", "", "", "", "", "", "", "", True, 11, 9, "")
        End Sub

        ''' <summary>The rows, after setting the list report's columns.</summary>
        Private Shared Function Cot(ByVal DuLieu As DataView) As DataView
            ReportModel.Init()
            ReportModel.HeaderTable.Add("STT", New CellReport("STT", 30, "", "", TextAlignment.MiddleCenter, ""))
            ReportModel.HeaderTable.Add("Ma_sv", New CellReport("Mã SV", 70, "Ma_sv", "", TextAlignment.MiddleCenter, ""))
            ReportModel.HeaderTable.Add("Ho_ten", New CellReport("Họ và tên", 150, "Ho_ten", "", TextAlignment.MiddleLeft, ""))
            ReportModel.HeaderTable.Add("Ngay_sinh", New CellReport("Ngày sinh", 70, "Ngay_sinh", "{0:dd/MM/yyyy}", TextAlignment.MiddleCenter, ""))
            ReportModel.HeaderTable.Add("Ten_lop", New CellReport("Lớp", 80, "Ten_lop", "", TextAlignment.MiddleCenter, ""))
            ReportModel.HeaderTable.Add("CMND", New CellReport("CMND/CCCD", 90, "CMND", "", TextAlignment.MiddleCenter, ""))
            ReportModel.HeaderTable.Add("So_Dk_NVQS", New CellReport("Số ĐK NVQS", 80, "So_Dk_NVQS", "", TextAlignment.MiddleCenter, ""))
            ReportModel.HeaderTable.Add("Ngay_Dk_NVQS", New CellReport("Ngày ĐK", 70, "Ngay_Dk_NVQS", "{0:dd/MM/yyyy}", TextAlignment.MiddleCenter, ""))
            Return DuLieu
        End Function
    End Class
End Namespace
