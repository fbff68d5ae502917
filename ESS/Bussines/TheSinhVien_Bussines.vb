Imports System.Data.SqlClient
Imports ESSConnect

Namespace ESS.Bussines
    ''' <summary>
    ''' The student cards of the students studying in the given classes ("3,7"). The list is read
    ''' once and kept; Update_To_List moves a row of it to another state after a change, and
    ''' load_DanhSachTheSinhVien gives the rows of one state: 1 has a card, 2 has none, 3 has
    ''' asked for a new one. Columns: Chon, Index (the row's place in the kept list), ID_the_sv
    ''' (0: none), Xin_cap_lai, ID_sv, Ma_sv, Ho_ten, Ngay_sinh, Gioi_tinh, Ten_lop, Ngay_cap_the_sv.
    ''' </summary>
    Public Class TheSinhVien_Bussines
        Private ReadOnly mList As DataTable

        Public Sub New(ByVal ID_lops As String)
            mList = Connect.SelectTableSP("STU_TheSinhVien_Load", New SqlParameter("@ID_lops", If(ID_lops, "")))
            mList.Columns.Add("Index", GetType(Integer))
            For i As Integer = 0 To mList.Rows.Count - 1
                mList.Rows(i)("Index") = i
            Next
        End Sub

        Private Shared Function TrangThai(ByVal r As DataRow) As Integer
            If CInt(r("ID_the_sv")) = 0 Then Return 2
            Return If(CBool(r("Xin_cap_lai")), 3, 1)
        End Function

        ''' <summary>The rows in that state, none ticked.</summary>
        Public Function load_DanhSachTheSinhVien(ByVal Trang_thai As Integer) As DataTable
            Dim dt As DataTable = mList.Clone()
            dt.Columns.Add("Chon", GetType(Boolean)).SetOrdinal(0)
            For Each r As DataRow In mList.Rows
                If TrangThai(r) = Trang_thai Then
                    Dim n As DataRow = dt.NewRow()
                    For Each c As DataColumn In mList.Columns
                        n(c.ColumnName) = r(c)
                    Next
                    n("Chon") = False
                    dt.Rows.Add(n)
                End If
            Next
            Return dt
        End Function

        ''' <summary>Sets the kept row's card (0: none) and whether a new one is asked for; a card issued now is dated today.</summary>
        Public Sub Update_To_List(ByVal Index As Object, ByVal ID_the_sv As Integer, ByVal Xin_cap_lai As Boolean)
            Dim r As DataRow = mList.Rows(CInt(Index))
            r("ID_the_sv") = ID_the_sv
            r("Xin_cap_lai") = Xin_cap_lai
            If ID_the_sv = 0 Then
                r("Ngay_cap_the_sv") = DBNull.Value
            ElseIf Not Xin_cap_lai Then
                r("Ngay_cap_the_sv") = Today
            End If
        End Sub

        ''' <summary>Issues a card to the student (a new one in place of the old) and gives its number.</summary>
        Public Function TheSinhVien_ThemMoi(ByVal ID_sv As String) As Integer
            Return CInt(Connect.ExecuteSP("STU_TheSinhVien_Insert", New SqlParameter() {New SqlParameter("@ID_sv", CInt(ID_sv))}))
        End Function

        ''' <summary>Records that the card's holder asks for a new one.</summary>
        Public Function TheSinhVien_XinCapLai(ByVal ID_the_sv As String) As Boolean
            Return CInt(Connect.ExecuteSP("STU_TheSinhVien_XinCapLai", New SqlParameter() {New SqlParameter("@ID_the_sv", CInt(ID_the_sv))})) > 0
        End Function

        ''' <summary>Deletes the listed cards ("5,8") and gives how many were.</summary>
        Public Function TheSinhVien_XoaThe(ByVal ID_the_svs As String) As Integer
            Return CInt(Connect.ExecuteSP("STU_TheSinhVien_Delete", New SqlParameter() {New SqlParameter("@ID_the_svs", ID_the_svs)}))
        End Function
    End Class
End Namespace
