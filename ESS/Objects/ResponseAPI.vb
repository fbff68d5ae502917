Namespace ESS.Objects
    ''' <summary>The single-sign-on API's answer (JSON): whether it did what was asked, and why not.</summary>
    Public Class ResponseAPI
        Public Property Success As Boolean
        Public Property Message As String
    End Class
End Namespace
