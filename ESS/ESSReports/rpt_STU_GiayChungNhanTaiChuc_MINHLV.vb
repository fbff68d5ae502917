Namespace ESSReports
    ''' <summary>The certificate that a part-time student studies at the school.</summary>
    Public Class rpt_STU_GiayChungNhanTaiChuc_MINHLV
        Inherits rptSTU_VELREREX_GiayChungNhanKVP

        Public Sub New(ByVal DuLieu As DataView)
            MyBase.New(DuLieu, "GIẤY CHỨNG NHẬN", "", "học viên hệ vừa làm vừa học")
        End Sub
    End Class
End Namespace
