Namespace ESSReports
    ''' <summary>The blank form recording property lost in the dormitory.</summary>
    Public Class rptBienBanBanMatMat
        Inherits BaoCaoDonGian

        Public Sub New(ByVal DuLieu As DataView, ByVal Tieu_de As String)
            ' New String(-1, 2) {} has zero rows and three columns. The base loop therefore adds
            ' no fields, and the detail holds an empty table. The five strings print as footer
            ' lines at y 0, 25, 50, 75 and 100.
            MyBase.New(DuLieu, {"BIÊN BẢN MẤT MÁT TÀI SẢN", Tieu_de}, New String(-1, 2) {}, False,
                       "Hôm nay, ngày ...... tháng ...... năm ........, tại phòng ........ nhà ........",
                       "Chúng tôi gồm: ..........................................................",
                       "Tài sản mất mát: ........................................................",
                       "Nguyên nhân: ............................................................",
                       "ĐẠI DIỆN BAN QUẢN LÝ KÝ TÚC XÁ                    NGƯỜI LẬP BIÊN BẢN")
        End Sub
    End Class
End Namespace
