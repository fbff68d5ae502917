''' <summary>The right-hand column of rptTheSinhVien_BaoChi's cards, as the left one.</summary>
Public Class rptTheSinhVien_BaoChi_Sub_Right
    Inherits rptTheSinhVien_BaoChi_Sub_Left
End Class
