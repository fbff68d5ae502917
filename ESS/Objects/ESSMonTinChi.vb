Namespace ESS.Objects
    ''' <summary>A subject.</summary>
    Public Class ESSMonHoc
        Public Property ID_mon As Integer
        Public Property Ten_mon As String = ""
    End Class

    ''' <summary>A subject of a training programme, with its credits.</summary>
    Public Class ESSChuongTrinhDaoTaoChiTiet
        Inherits ESSMonHoc

        Public Property So_hoc_trinh As Integer
    End Class

    ''' <summary>A credit course of a registration period, with its classes.</summary>
    Public Class ESSMonTinChi
        Inherits ESSChuongTrinhDaoTaoChiTiet

        Public Property ID_mon_tc As Integer
        Public ReadOnly Property dsLopTinChi As New ESSLopTinChiList
    End Class

    ''' <summary>A class of a credit course and the room it is taught in.</summary>
    Public Class ESSLopTinChi
        Public Property ID_lop_tc As Integer
        Public Property Ten_lop_tc As String = ""
        Public Property Ten_phong As String = ""
    End Class

    Public Class ESSLopTinChiList
        Inherits List(Of ESSLopTinChi)

        Public ReadOnly Property ESSLopTinChi(ByVal index As Integer) As ESSLopTinChi
            Get
                Return Me(index)
            End Get
        End Property

        ''' <summary>The position of the class, -1 when it is not there.</summary>
        Public Function Tim_idx(ByVal ID_lop_tc As Integer) As Integer
            Return FindIndex(Function(l) l.ID_lop_tc = ID_lop_tc)
        End Function
    End Class
End Namespace
