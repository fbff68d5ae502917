Namespace TELVILIOConnect
    ''' <summary>The same database under the second library's name: every call is ESSConnect.Connect's.</summary>
    Public Class Connect
        Inherits ESSConnect.Connect
    End Class
End Namespace
