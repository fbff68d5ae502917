Namespace ESS.Objects
    ''' <summary>The signed-in user (gobjNguoiDung), loaded by the start from SYS_NguoiDung.</summary>
    Public Class NguoiDung
        Public Property UserID As Integer
        Public Property UserName As String = ""
        Public Property FullName As String = ""
    End Class
End Namespace
