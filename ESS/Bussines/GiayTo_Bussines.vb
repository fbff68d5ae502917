Imports System.Data.SqlClient
Imports ESSConnect

Namespace ESS.Bussines
    ''' <summary>
    ''' The admission documents (dmGiayTo: ID_giay_to, Ma_giay_to, Ten_giay_to, Phai_nop — True:
    ''' must be handed in) and those asked of each intake year, programme and candidate group.
    ''' </summary>
    Public Class GiayTo_Bussines
        Public Function GiayTo_Load_List() As DataTable
            Return Connect.SelectTableSP("dmGiayTo_Load", New SqlParameter() {})
        End Function

        ''' <summary>
        ''' One procedure serves insert, update and delete: GiayTo_Insert passes ID 0, GiayTo_Update
        ''' passes the existing ID, and GiayTo_Delete passes Xoa 1. A Nothing code or name is sent
        ''' as "" so those parameters always carry a string, and Phai_nop goes as 1 or 0.
        ''' </summary>
        Private Shared Sub SaveGiayTo(ByVal ID_giay_to As Integer, ByVal Ma_giay_to As String, ByVal Ten_giay_to As String, ByVal Phai_nop As Boolean, ByVal Xoa As Integer)
            Connect.ExecuteSP("dmGiayTo_Save", New SqlParameter() {
                New SqlParameter("@ID_giay_to", ID_giay_to), New SqlParameter("@Ma_giay_to", If(Ma_giay_to, "")),
                New SqlParameter("@Ten_giay_to", If(Ten_giay_to, "")), New SqlParameter("@Phai_nop", If(Phai_nop, 1, 0)),
                New SqlParameter("@Xoa", Xoa)})
        End Sub

        Public Sub GiayTo_Insert(ByVal Ma_giay_to As String, ByVal Ten_giay_to As String, ByVal Phai_nop As Boolean)
            ' ID 0 is the only thing that sets this call apart from GiayTo_Update, which sends the
            ' same values with a real ID.
            SaveGiayTo(0, Ma_giay_to, Ten_giay_to, Phai_nop, 0)
        End Sub

        Public Sub GiayTo_Update(ByVal ID_giay_to As Integer, ByVal Ma_giay_to As String, ByVal Ten_giay_to As String, ByVal Phai_nop As Boolean)
            SaveGiayTo(ID_giay_to, Ma_giay_to, Ten_giay_to, Phai_nop, 0)
        End Sub

        ''' <summary>Deletes the document, and with it the years that ask for it.</summary>
        Public Sub GiayTo_Delete(ByVal ID_giay_to As Integer)
            ' Only the ID names the row here. The blank code and name and the False fill the
            ' parameters that SaveGiayTo always sends.
            SaveGiayTo(ID_giay_to, "", "", False, 1)
        End Sub

        ''' <summary>The documents (ID_giay_to) asked of the intake year, programme and candidate group.</summary>
        Public Function GiayToNamHe_Load_List(ByVal Nam_nhap_hoc As Integer, ByVal ID_he As Integer, ByVal ID_doi_tuong_ts As Integer) As DataTable
            ' All three keys together pick the set, so the same document can be asked for under
            ' one programme and not under another in the same year.
            Return Connect.SelectTableSP("dmGiayTo_NamHe_Load", New SqlParameter() {
                New SqlParameter("@Nam_nhap_hoc", Nam_nhap_hoc), New SqlParameter("@ID_he", ID_he),
                New SqlParameter("@ID_doi_tuong_ts", ID_doi_tuong_ts)})
        End Function

        ''' <summary>
        ''' A link has no ID of its own and is named by all four values. Xoa 0 adds the link and 1
        ''' removes it.
        ''' </summary>
        Private Shared Sub SaveNamHe(ByVal ID_giay_to As Integer, ByVal Nam_nhap_hoc As Integer, ByVal ID_he As Integer, ByVal ID_doi_tuong_ts As Integer, ByVal Xoa As Integer)
            Connect.ExecuteSP("dmGiayTo_NamHe_Save", New SqlParameter() {
                New SqlParameter("@ID_giay_to", ID_giay_to), New SqlParameter("@Nam_nhap_hoc", Nam_nhap_hoc),
                New SqlParameter("@ID_he", ID_he), New SqlParameter("@ID_doi_tuong_ts", ID_doi_tuong_ts), New SqlParameter("@Xoa", Xoa)})
        End Sub

        Public Sub GiayToNamHe_Insert(ByVal ID_giay_to As Integer, ByVal Nam_nhap_hoc As Integer, ByVal ID_he As Integer, ByVal ID_doi_tuong_ts As Integer)
            ' There is no update for a link. Moving a document to another year, programme or group
            ' means calling GiayToNamHe_Delete with the old keys and then this with the new ones.
            SaveNamHe(ID_giay_to, Nam_nhap_hoc, ID_he, ID_doi_tuong_ts, 0)
        End Sub

        Public Sub GiayToNamHe_Delete(ByVal ID_giay_to As Integer, ByVal Nam_nhap_hoc As Integer, ByVal ID_he As Integer, ByVal ID_doi_tuong_ts As Integer)
            SaveNamHe(ID_giay_to, Nam_nhap_hoc, ID_he, ID_doi_tuong_ts, 1)
        End Sub
    End Class
End Namespace
