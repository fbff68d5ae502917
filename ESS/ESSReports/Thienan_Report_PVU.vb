Imports System.Drawing.Printing

Namespace ESSReports
    ''' <summary>The list report of Garvilin_Report_WELLERIO, under the name some screens give it.</summary>
    Public Class Thienan_Report_PVU
        Inherits Garvilin_Report_WELLERIO

        Public Sub New(ByVal DuLieu As Object, ByVal Kho_giay As PaperKind, ByVal Giay_ngang As Boolean, ByVal Le As Margins, ByVal Chieu_cao_dong As Integer,
                       ByVal Tieu_de As String, ByVal Tieu_de1 As String, ByVal Tieu_de2 As String, ByVal Tieu_de3 As String, ByVal Tieu_de4 As String,
                       ByVal Tieu_de5 As String, ByVal Tieu_de6 As String, ByVal Tieu_de7 As String, ByVal Tieu_de8 As String, ByVal Tieu_de9 As String,
                       ByVal In_noi_ngay As Boolean, ByVal Co_chu_tieu_de As Integer, ByVal Co_chu As Integer, ByVal Ghi_chu As String)
            MyBase.New(DuLieu, Kho_giay, Giay_ngang, Le, Chieu_cao_dong, Tieu_de, Tieu_de1, Tieu_de2, Tieu_de3, Tieu_de4, Tieu_de5, Tieu_de6,
                       Tieu_de7, Tieu_de8, Tieu_de9, In_noi_ngay, Co_chu_tieu_de, Co_chu, Ghi_chu)
        End Sub
    End Class
End Namespace
