Namespace ESS.Objects
    ''' <summary>An account as the single-sign-on API's UserSync takes it (sent as JSON).</summary>
    Public Class IdentityAccount
        Public Property UserName As String
        Public Property Email As String
        Public Property PasswordHash As String
        Public Property nameClaims As String
        ''' <summary>The subject: the student's ID.</summary>
        Public Property [Sub] As String
        Public Property given_name As String
        Public Property family_name As String
    End Class
End Namespace
