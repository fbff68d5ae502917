Namespace ESS.Objects
    ''' <summary>The signed-in user (gobjNguoiDung), loaded by the start from SYS_NguoiDung.</summary>
    Public Class NguoiDung
        Public Property UserID As Integer
        Public Property UserName As String = ""
        Public Property FullName As String = ""
        ''' <summary>-1 for the system administrators' group.</summary>
        Public Property UserGroup As Integer
        Public Property ID_phong As Integer
        Public Property ID_Bomon As Integer
        Public Property ID_khoa As Integer
        ''' <summary>The classes the user may see.</summary>
        Public Property LopAaccess As New UsersLopAcessList
        ''' <summary>The user's roles.</summary>
        Public Property ESSVaiTro As New ESSVaiTroList

        ''' <summary>The user's classes as a list of IDs, "3,7,12".</summary>
        Public ReadOnly Property dsID_lop As String
            Get
                Return String.Join(",", LopAaccess)
            End Get
        End Property
    End Class

    ''' <summary>The IDs of the classes a user may see.</summary>
    Public Class UsersLopAcessList
        Inherits List(Of Integer)

        Public ReadOnly Property UsersLopAcess(ByVal index As Integer) As Integer
            Get
                Return Me(index)
            End Get
        End Property
    End Class

    ''' <summary>A user's role (ID_vai_tro 1: administrator).</summary>
    Public Class VaiTro
        Public Property ID_vai_tro As Integer
        Public Property Ten_vai_tro As String = ""
    End Class

    Public Class ESSVaiTroList
        Inherits List(Of VaiTro)

        Public ReadOnly Property ESSVaiTro(ByVal index As Integer) As VaiTro
            Get
                Return Me(index)
            End Get
        End Property
    End Class
End Namespace
