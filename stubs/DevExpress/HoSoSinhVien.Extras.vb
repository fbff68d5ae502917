' Stand-in for DevExpress (not to be had here): the members of DevExpress.XtraBars that the student
' record form (lorlaVia_HoSoSinhVien) sets and the rest of the stand-in lacks.
Namespace DevExpress.XtraBars
    Partial Public Class BarItem
        Public Property Enabled As Boolean = True
    End Class
End Namespace
