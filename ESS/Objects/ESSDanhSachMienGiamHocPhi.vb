Namespace ESS.Objects
    ''' <summary>A student exempted by a decision (STU_DanhSachMienGiamHocPhi): an amount, or else a percentage of the fee.</summary>
    Public Class ESSDanhSachMienGiamHocPhi
        Public Property ID_qd As Integer
        Public Property ID_sv As Integer
        Public Property ID_lop As Integer
        ''' <summary>The exemption category (dmDoiTuongMienGiam.ID_dt).</summary>
        Public Property ID_doi_tuong_TS As Integer
        Public Property Hoc_ky As Integer
        Public Property Nam_hoc As String = ""
        Public Property So_tien As Decimal
        Public Property Phan_tram As Decimal
    End Class
End Namespace
