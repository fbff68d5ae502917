Namespace ESS.Objects
    ''' <summary>A fee or payment item (ACC_LoaiThuChi).</summary>
    Public Class ESSLoaiThuChi
        Public Property ID_thu_chi As Integer
        Public Property Ten_thu_chi As String = ""
        Public Property So_tien As Integer
        ''' <summary>The item is tuition; charged by cohort; compulsory; an income (else an expense).</summary>
        Public Property Hoc_phi As Boolean
        Public Property Theo_nien_khoa As Boolean
        Public Property Thu_bat_buoc As Boolean
        Public Property Thu_chi As Boolean
    End Class
End Namespace
