Namespace ESS.Objects
    ''' <summary>A tuition-exemption decision (STU_QuyetDinhMienGiam).</summary>
    Public Class QuyetDinhMienGiam
        Public Property ID_qd As Integer
        Public Property So_qd As String = ""
        Public Property Ngay_qd As Date
        Public Property Hoc_ky As Integer
        Public Property Nam_hoc As String = ""
        ''' <summary>The attached file's address on the file server ("" none).</summary>
        Public Property File_dinh_kem As String = ""
    End Class
End Namespace
