' Builds a cascading province, district and commune picker and prints a list of non-resident
' students for the program ID passed to the constructor. On load it fills the province list and
' preselects one. Each selection change then reloads the next list down and preselects a default
' there, so one assignment chains through all three lists. The print button loads the program's
' students, narrows them in memory to the chosen places, and builds a matching uppercase title.
Imports DevExpress.XtraReports.UI
Imports ESSReports
Imports ESSConnect
Imports System.Data
Imports System.Data.SqlClient
Imports ESS.Bussines
Imports ESS.Objects

Public Class lorlaVia_ChonTinhHuyenXa

    ''' <summary>
    ''' Stays False until the province list is filled, so change events raised before that do
    ''' nothing.
    ''' </summary>
    Dim loader As Boolean = False
    ''' <summary>
    ''' Program ID from the constructor; it selects the student rows and the program name shown in
    ''' the title.
    ''' </summary>
    Dim mID_he As Integer = 0
    Sub New(ByVal ID_he As Integer)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        mID_he = ID_he
    End Sub


    Private Sub lorlaVia_ChonTinhHuyenXa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim bus As New DanhMuc_Bussines
        Dim tb As DataTable = bus.LoadDanhMuc("select ID_tinh, Ten_tinh from  ESS_Category.dbo.dmTinh")
        FillCombo(cbxTinh, tb)

        loader = True
        ' Because loader is already True, this assignment fires the province handler, which loads
        ' districts and so triggers the commune load, each step selecting its own default ID.
        cbxTinh.SelectedValue = 37
    End Sub

    Private Sub cbxTinh_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxTinh.SelectedIndexChanged
        Try
            If loader Then
                Dim id_tinh As Integer = cbxTinh.SelectedValue
                Dim tbhuyen As DataTable = Connect.SelectTable("SELECT ID_huyen , Ten_huyen FROM ESS_Category.dbo.dmHuyen WHERE ID_tinh = '" & id_tinh & "'")
                FillCombo(cbxHuyen, tbhuyen)
                cbxHuyen.SelectedValue = 137
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub cbxHuyen_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxHuyen.SelectedIndexChanged
        Try
            If loader Then
                Dim id_Huyen As Integer = cbxHuyen.SelectedValue
                Dim tbxa As DataTable = Connect.SelectTable("SELECT ID_xa , Xa_phuong_tt FROM ESS_Category.dbo.dmXaPhuong WHERE ID_huyen = " & id_Huyen)
                FillCombo(cbxXa, tbxa)
                cbxXa.SelectedValue = 1150133
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Dim tbTuDaiHoc As DataTable = Connect.SelectTableSP("STU_DanhSachSV_NgoaiTru", New SqlParameter("@ID_he", mID_he))
            Dim dv As DataView = tbTuDaiHoc.DefaultView
            ' One AND clause is added for each combo with text; e.g. province 37 and district 137
            ' with an empty commune give "Noi_tru = 'no' AND ID_tinh = 37 AND ID_huyen = 137".
            Dim filter As String = "Noi_tru = 'no'"
            ' Rows(0) needs a dmHe row for mID_he; if none exists, the Catch below shows the
            ' exception message instead of printing.
            Dim head As String = "DANH SÁCH SINH VIÊN NGOẠI TRÚ HỆ " & Connect.SelectTable("select Ten_he FROM dmHe WHERE ID_he = " & mID_he).Rows(0)(0).ToString.ToUpper
            Dim strTHX As String = ""
            If cbxTinh.Text <> "" Then
                strTHX &= " TỈNH " & cbxTinh.Text.ToUpper
                filter += " AND ID_tinh = " & cbxTinh.SelectedValue
            End If
            If cbxHuyen.Text <> "" Then
                strTHX &= " HUYỆN " & cbxHuyen.Text.ToUpper
                filter += " AND ID_huyen = " & cbxHuyen.SelectedValue
            End If
            If cbxXa.Text <> "" Then
                ' Unlike province and district, the commune name gets no prefix word, only a
                ' space.
                strTHX &= " " & cbxXa.Text.ToUpper
                filter += " AND ID_xa = " & cbxXa.SelectedValue
            End If
            dv.RowFilter = filter
            If strTHX <> "" Then
                ' The place text goes on a second title line after "TRONG", and only when at least
                ' one combo has text.
                head &= vbCrLf & " TRONG" & strTHX
            End If

            ' The filtered view, not the whole table, is passed to the report, so only matching
            ' rows print.
            Dim rpt As New rptDanhSachNoiNgoaiTru(dv, head, 0)
            ReportModel.PrintXtraReport(rpt, False, 1)
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub cbxHuyen_KeyUp(sender As Object, e As KeyEventArgs) Handles cbxHuyen.KeyUp
        Try
            If e.KeyCode = Keys.Delete Then
                ' Clearing the selection leaves Text empty, so the district is dropped from
                ' filter and title.
                ClearCombo(cbxHuyen)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cbxXa_KeyUp(sender As Object, e As KeyEventArgs) Handles cbxXa.KeyUp
        Try
            If e.KeyCode = Keys.Delete Then
                ' Only the commune combo is cleared here, so the province and district filters
                ' stay in place.
                ClearCombo(cbxXa)
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
