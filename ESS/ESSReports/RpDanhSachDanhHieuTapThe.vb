Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting

Namespace ESSReports
    ''' <summary>The classes given an emulation title, as a list report: class, cohort, programme, faculty, title, reason.</summary>
    Public Class RpDanhSachDanhHieuTapThe
        Inherits Garvilin_Report_WELLERIO

        ''' <summary>
        ''' Tieu_de1 to Tieu_de4 print under the fixed heading. The five remaining title slots get
        ''' "", and the base leaves empty subtitles out.
        ''' </summary>
        Public Sub New(ByVal DuLieu As DataTable, ByVal Tieu_de1 As String, ByVal Tieu_de2 As String, ByVal Tieu_de3 As String, ByVal Tieu_de4 As String)
            ' The column widths add up to 80+50+90+120+110+200 = 650, inside the 700-wide heading.
            ' The other arguments set A4 portrait, a 45 left margin and 30 on the other sides,
            ' 20-high lines, an 11-point bold title, 9-point cells and no place or date of
            ' signing.
            MyBase.New(Cot(DuLieu, New CellReport("Lớp", 80, "Ten_lop", "", TextAlignment.MiddleLeft, ""),
                           New CellReport("Khóa", 50, "Khoa_hoc", "", TextAlignment.MiddleCenter, ""),
                           New CellReport("Hệ đào tạo", 90, "Ten_he", "", TextAlignment.MiddleLeft, ""),
                           New CellReport("Khoa", 120, "Ten_khoa", "", TextAlignment.MiddleLeft, ""),
                           New CellReport("Danh hiệu", 110, "Danh_hieu", "", TextAlignment.MiddleLeft, ""),
                           New CellReport("Lý do", 200, "Ly_do", "", TextAlignment.MiddleLeft, "")),
                       PaperKind.A4, False, New Margins(45, 30, 30, 30), 20, "DANH SÁCH DANH HIỆU THI ĐUA TẬP THỂ",
                       Tieu_de1, Tieu_de2, Tieu_de3, Tieu_de4, "", "", "", "", "", False, 11, 9, "")
        End Sub
    End Class
End Namespace
