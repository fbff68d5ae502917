Namespace ESS.Objects
    ''' <summary>A class's emulation title in a term (STU_DanhHieuTapThe).</summary>
    Public Class ESSDanhHieuThiDuaTapThe
        Public Property Hoc_ky As Integer
        Public Property Nam_hoc As String = ""
        Public Property ID_lop As Integer
        Public Property ID_danh_hieu As Integer
        Public Property ID_cap As Integer
        Public Property Ly_do As String = ""
    End Class
End Namespace
