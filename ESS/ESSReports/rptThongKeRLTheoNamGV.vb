Namespace ESSReports
    ''' <summary>Conduct results of a school year per class (STU_ThongKeRenLuyenTheoNam_GV/_HD), laid out as a term's.</summary>
    Public Class rptThongKeRLTheoNamGV
        Inherits rptThongKeRLTheoKyGV

        Public Sub New(ByVal dt As DataTable, ByVal Tieu_de As String, ByVal Tieu_de_phu As String)
            MyBase.New(dt, Tieu_de, Tieu_de_phu)
        End Sub
    End Class
End Namespace
