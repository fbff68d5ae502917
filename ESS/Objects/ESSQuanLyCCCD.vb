Namespace ESS.Objects
    ''' <summary>An ID card recorded on its own (STU_QuanLyCCCD).</summary>
    Public Class ESSQuanLyCCCD
        Public Property Ho_ten As String
        Public Property So_Cccd As String
        Public Property Ngay_sinh As Date
        Public Property Image_MatTruoc As String
        Public Property Image_MatSau As String
    End Class
End Namespace
