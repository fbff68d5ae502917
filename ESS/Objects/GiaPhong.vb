Namespace ESS.Objects
    ''' <summary>A room's electricity and water meter readings for a month of a term (STU_DienNuocKTX).</summary>
    Public Class GiaPhong
        Public Property ID_DienNuoc As Integer
        Public Property ID_phong_ktx As Integer
        ''' <summary>The month of the term, 1 to 5.</summary>
        Public Property Thang_nhap As Integer
        Public Property Ky As Integer
        Public Property Nam_hoc As String = ""
        Public Property Chi_so_dien As Double
        Public Property Chi_so_nuoc As Integer
    End Class
End Namespace
