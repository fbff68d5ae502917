Namespace ESS.Objects
    ''' <summary>A student's record (STU_HoSoSinhVien).</summary>
    Partial Public Class ESSHoSo
        ''' <summary>The allowance category (dmDoiTuongHocBong.ID_dt_hb).</summary>
        Public Property ID_doi_tuong_TC As Integer
    End Class
End Namespace
