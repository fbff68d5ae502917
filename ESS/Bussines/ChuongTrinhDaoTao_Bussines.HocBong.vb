Namespace ESS.Bussines
    ''' <summary>Named by the scholarship screens, which use none of its members.</summary>
    Partial Public Class ChuongTrinhDaoTao_Bussines
    End Class
End Namespace
