Namespace ESS.Bussines
    ''' <summary>The training programmes (the status-decision import declares one and uses nothing of it).</summary>
    Partial Public Class ChuongTrinhDaoTao_Bussines
    End Class
End Namespace
