Namespace ESS.Bussines
    ''' <summary>The marks (the status-decision import makes one and uses nothing of it).</summary>
    Partial Public Class Diem_Bussines
    End Class
End Namespace
