Namespace ESS.Bussines
    ''' <summary>Named by the scholarship screens, which use none of its members.</summary>
    Partial Public Class Diem_Bussines
    End Class
End Namespace
