Namespace ESS.Objects
    ''' <summary>A student's place in a class (STU_DanhSach), with the student's sign-in password.</summary>
    Public Class ESSDanhSach
        Public Property ID_sv As String = ""
        Public Property ID_lop As Integer
        Public Property Active As Boolean
        Public Property Mat_khau As String = ""
    End Class
End Namespace
