Imports System.Data.SqlClient
Imports ESSConnect
Imports ESS.Objects

Namespace ESS.Bussines
    ''' <summary>
    ''' The credit courses of a registration period and their classes: all of them, or those of the
    ''' department's subjects (ID_bm) or open to the faculty (ID_khoa), only the courses listed in
    ''' ID_mon_tcs ("12,15") unless it is empty.
    ''' </summary>
    Public Class MonTinChi_Bussines
        Private ReadOnly mdtLop As DataTable
        Private ReadOnly mMonTinChi As New List(Of ESSMonTinChi)

        Public Sub New(ByVal Ky_dang_ky As Integer)
            Me.New(Ky_dang_ky, 1, 0, 0, "")
        End Sub

        Public Sub New(ByVal Ky_dang_ky As Integer, ByVal ID_bm As Integer, ByVal ID_khoa As Integer, ByVal ID_mon_tcs As String)
            Me.New(Ky_dang_ky, 0, ID_bm, ID_khoa, ID_mon_tcs)
        End Sub

        Private Sub New(ByVal Ky_dang_ky As Integer, ByVal Tat_ca As Integer, ByVal ID_bm As Integer, ByVal ID_khoa As Integer, ByVal ID_mon_tcs As String)
            mdtLop = Connect.SelectTableSP("PLAN_MonTinChi_DanhSachLop", New SqlParameter() {
                New SqlParameter("@Ky_dang_ky", Ky_dang_ky), New SqlParameter("@Tat_ca", Tat_ca),
                New SqlParameter("@Loc_ID_bm", ID_bm), New SqlParameter("@Loc_ID_khoa", ID_khoa),
                New SqlParameter("@ID_mon_tcs", If(ID_mon_tcs, ""))})
            For Each r As DataRow In mdtLop.Rows
                Dim idx As Integer = Tim_idx(CInt(r("ID_mon_tc")))
                If idx < 0 Then
                    mMonTinChi.Add(New ESSMonTinChi With {.ID_mon_tc = CInt(r("ID_mon_tc")), .ID_mon = CInt(r("ID_mon")),
                                                          .Ten_mon = r("Ten_mon").ToString(), .So_hoc_trinh = CInt(r("So_tin_chi"))})
                    idx = mMonTinChi.Count - 1
                End If
                If mMonTinChi(idx).dsLopTinChi.Tim_idx(CInt(r("ID_lop_tc"))) < 0 Then
                    mMonTinChi(idx).dsLopTinChi.Add(New ESSLopTinChi With {.ID_lop_tc = CInt(r("ID_lop_tc")),
                                                                          .Ten_lop_tc = r("Ten_lop_tc").ToString(), .Ten_phong = r("Ten_phong").ToString()})
                End If
            Next
        End Sub

        ''' <summary>
        ''' One row a class under each system and faculty that may register: ID_he, Ten_he, ID_khoa,
        ''' Ten_khoa, ID_mon_tc, Ky_hieu_lop_tc, ID_mon, Ten_mon, So_tin_chi, ID_lop_tc, Ten_lop_tc,
        ''' Ten_phong; ordered by ID_he, ID_khoa, Ky_hieu_lop_tc.
        ''' </summary>
        Public Function DanhSachMonLopTinChi() As DataTable
            Return mdtLop
        End Function

        ''' <summary>The position of the course, -1 when it is not there.</summary>
        Public Function Tim_idx(ByVal ID_mon_tc As Integer) As Integer
            Return mMonTinChi.FindIndex(Function(m) m.ID_mon_tc = ID_mon_tc)
        End Function

        Public ReadOnly Property ESSMonTinChi(ByVal index As Integer) As ESSMonTinChi
            Get
                Return mMonTinChi(index)
            End Get
        End Property
    End Class
End Namespace
