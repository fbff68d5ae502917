Namespace ESSReports
    ''' <summary>The certificate that a master's student studies at the school.</summary>
    Public Class rptSTU_VELREREX_GiayChungNhan_CaoHoc
        Inherits rptSTU_VELREREX_GiayChungNhanKVP

        Public Sub New(ByVal DuLieu As DataView, ByVal Tieu_de1 As String, ByVal Tieu_de2 As String)
            MyBase.New(DuLieu, Tieu_de1, Tieu_de2, "học viên cao học")
        End Sub
    End Class
End Namespace
