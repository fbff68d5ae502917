Namespace ESS.Objects
    ''' <summary>A status decision (STU_QuyetDinhThoiHoc) or a student's line in one (STU_QuyetDinhThoiHocChiTiet).</summary>
    Public Class ESSDanhSachXetLenLop
        Public Property ID_qd As Integer
        Public Property So_qd As String = ""
        ''' <summary>Date.MinValue: none.</summary>
        Public Property Ngay_qd As Date
        Public Property Hoc_ky As Integer
        Public Property Nam_hoc As String = ""
        Public Property Ly_do As String = ""
        ''' <summary>dmLoaiQuyetDinh: 4 resume, 5 change class, ...</summary>
        Public Property Loai_qd As Integer
        Public Property ID_ly_do_ra As Integer
        Public Property ID_sv As String = ""
        Public Property ID_lop_cu As Integer
        ''' <summary>The class gone to on resuming or changing class; 0: none.</summary>
        Public Property ID_lop_moi As Integer
    End Class
End Namespace
