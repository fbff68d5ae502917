Imports System.Data.SqlClient
Imports ESS.Objects
Imports ESSConnect

Namespace ESS.Bussines
    ''' <summary>
    ''' The fee and payment items (ACC_LoaiThuChi), and the list of them as objects (ESSObject),
    ''' loaded when made, in the order HienThi_ESSLoaiThuChi gives.
    ''' </summary>
    Public Class LoaiThuChi_Bussines
        ''' <summary>
        ''' These cached items start in the order of HienThi_ESSLoaiThuChi. The idx given to
        ''' CapNhat_ESSObject and Xoa_ESSObject is a position in this list, not an ID_thu_chi.
        ''' </summary>
        Private ReadOnly mObjects As New List(Of ESSLoaiThuChi)

        Public Sub New()
            For Each r As DataRow In HienThi_ESSLoaiThuChi().Rows
                ' CInt and CBool throw on DBNull, so a null in any of these columns makes the
                ' constructor fail.
                mObjects.Add(New ESSLoaiThuChi With {.ID_thu_chi = CInt(r("ID_thu_chi")), .Ten_thu_chi = r("Ten_thu_chi").ToString(), .So_tien = CInt(r("So_tien")),
                             .Hoc_phi = CBool(r("Hoc_phi")), .Theo_nien_khoa = CBool(r("Theo_nien_khoa")), .Thu_bat_buoc = CBool(r("Thu_bat_buoc")), .Thu_chi = CBool(r("Thu_chi"))})
            Next
        End Sub

        ''' <summary>Chon, ID_thu_chi, Ten_thu_chi, So_tien, Nam_hoc, Chuyen_nganh, Ten_he, ID_he and the flags, by name.</summary>
        Public Function HienThi_ESSLoaiThuChi() As DataTable
            Return Connect.SelectTableSP("ACC_LoaiThuChi_Load", New SqlParameter() {})
        End Function

        Public Function CheckExist_LoaiThuChi(ByVal Ten_thu_chi As String) As Boolean
            ' Only the cached list is searched. Names are trimmed and compared ignoring case in
            ' the current culture, so " Học phí " matches "học phí". A Nothing argument throws on
            ' Trim.
            Return mObjects.Any(Function(o) String.Equals(o.Ten_thu_chi.Trim(), Ten_thu_chi.Trim(), StringComparison.CurrentCultureIgnoreCase))
        End Function

        ''' <summary>Adds the item; gives its ID.</summary>
        Public Function ThemMoi_ESSLoaiThuChi(ByVal obj As ESSLoaiThuChi) As Integer
            Return CInt(Connect.ExecuteSP("ACC_LoaiThuChi_Insert", ThamSo(obj)))
        End Function

        Public Sub CapNhat_ESSLoaiThuChi(ByVal obj As ESSLoaiThuChi)
            Connect.ExecuteSP("ACC_LoaiThuChi_Update", ThamSo(obj))
        End Sub

        Public Sub Xoa_ESSLoaiThuChi(ByVal ID_thu_chi As Integer)
            Connect.ExecuteSP("ACC_LoaiThuChi_Delete", New SqlParameter() {New SqlParameter("@ID_thu_chi", ID_thu_chi)})
        End Sub

        ''' <summary>
        ''' The database methods above leave the list untouched. Callers must also call these
        ''' ESSObject methods to keep CheckExist_LoaiThuChi and the positions current.
        ''' </summary>
        Public Sub ThemMoi_ESSObject(ByVal obj As ESSLoaiThuChi)
            mObjects.Add(obj)
        End Sub

        Public Sub CapNhat_ESSObject(ByVal obj As ESSLoaiThuChi, ByVal idx As Integer)
            mObjects(idx) = obj
        End Sub

        Public Sub Xoa_ESSObject(ByVal idx As Integer)
            ' An idx outside the list throws ArgumentOutOfRangeException. Removing an item shifts
            ' every later position down by one.
            mObjects.RemoveAt(idx)
        End Sub
    End Class
End Namespace
