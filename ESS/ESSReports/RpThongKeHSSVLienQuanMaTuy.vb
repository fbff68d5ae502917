Namespace ESSReports
    ''' <summary>
    ''' The students disciplined for wrongdoings that involved drugs
    ''' (TongHopThongKe_Bussines.ThongKe_DSSV_LienQuan_MaTuy), laid out as RpThongKeDS_HSSVBiKyLuat.
    ''' </summary>
    Public Class RpThongKeHSSVLienQuanMaTuy
        Inherits RpThongKeDS_HSSVBiKyLuat

        Public Sub New(ByVal dt As DataTable, ByVal Tieu_de1 As String, ByVal Tieu_de2 As String, ByVal Tieu_de3 As String, ByVal Tieu_de4 As String)
            MyBase.New("DANH SÁCH HỌC SINH SINH VIÊN VI PHẠM LIÊN QUAN ĐẾN MA TÚY", dt, Tieu_de1, Tieu_de2, Tieu_de3, Tieu_de4)
        End Sub
    End Class
End Namespace
