Namespace ESSReports
    ''' <summary>The blank form recording a breach of the dormitory's rules.</summary>
    Public Class rptBienBanViPhamNoiQuy
        Inherits BaoCaoDonGian

        ''' <summary>
        ''' The form binds no field of DuLieu; it prints only the fixed heading, the caller's
        ''' Tieu_de beneath it, and lines to fill in by hand.
        ''' </summary>
        Public Sub New(ByVal DuLieu As DataView, ByVal Tieu_de As String)
            ' New String(-1, 2) {} is an empty array of zero rows by three, the caption, field,
            ' format shape that other forms fill.
            MyBase.New(DuLieu, {"BIÊN BẢN VI PHẠM NỘI QUY KÝ TÚC XÁ", Tieu_de}, New String(-1, 2) {}, False,
                       "Hôm nay, ngày ...... tháng ...... năm ........, tại phòng ........ nhà ........",
                       "Họ tên người vi phạm: ........................ Lớp: ....................",
                       "Nội dung vi phạm: .......................................................",
                       "Hình thức xử lý: ........................................................",
                       "ĐẠI DIỆN BAN QUẢN LÝ KÝ TÚC XÁ                    NGƯỜI VI PHẠM")
        End Sub
    End Class
End Namespace
