Namespace ESS.Objects
    ''' <summary>A dormitory room (STU_PhongKyTucXa).</summary>
    Public Class ESSPhongKyTucXa
        ''' <summary>
        ''' The room key also carried by ESSNoiNgoaiTru and GiaPhong; PhongKyTucXa inherits it with
        ''' the other fields below.
        ''' </summary>
        Public Property ID_phong_ktx As Integer
        Public Property ID_co_so As Integer
        Public Property ID_nha_ktx As Integer
        Public Property ID_tang As Integer
        Public Property ID_loai_phong As Integer
        ''' <summary>
        ''' The room number is held as text, not as a number.
        ''' </summary>
        Public Property So_phong_ktx As String = ""
        Public Property Suc_chua As Integer
        Public Property So_tien_mot_nguoi As Decimal
        Public Property Thiet_bi As String = ""
    End Class
End Namespace
