Namespace ESS.Objects
    ''' <summary>A student's class-officer position (STU_CanBoLop).</summary>
    Public Class ESSCanBoLop
        Public Property ID_sv As Integer
        Public Property Nam_bat_dau As Integer
        Public Property Nam_ket_thuc As Integer
        Public Property ID_chuc_danh As Integer
        ''' <summary>The position held alongside: its number (0: none) and its name.</summary>
        Public Property ID_chuc_danh_kiem As Integer
        Public Property Chuc_danh_kiem As String = ""
    End Class
End Namespace
