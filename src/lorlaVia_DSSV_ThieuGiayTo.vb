' Shows a caller-supplied table of students missing documents, filtered by the document type
' picked in a combo box, and hands the filtered view to a report form. Filling the combo on Load
' and selecting its first item fires the selection handler, which filters the table and binds the
' grid.
Imports ESS.Objects
Imports ESS.Bussines
Imports System.Data
Public Class lorlaVia_DSSV_ThieuGiayTo
    Dim dtSV_GiatToThieu As DataTable = Nothing
    Sub New(dt As DataTable)
        InitializeComponent()
        dtSV_GiatToThieu = dt
    End Sub
    Private Sub lorlaVia_DSSV_ThieuGiayTo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadComBo()
    End Sub
    Private Sub LoadComBo()
        Dim dmb As New DanhMuc_Bussines
        Dim dtCom As DataTable
        dtCom = dmb.DanhMuc_Load("dmGiayTo", "ID_giay_to", "Ten_giay_to")
        FillCombo(cmbTen_giay_to, dtCom)

        'load an dau tien
        cmbTen_giay_to.SelectedIndex = 0
    End Sub
    Private Sub cmbTen_giay_to_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTen_giay_to.SelectedIndexChanged
        ' The filter is set on the passed-in table's own DefaultView, so it stays on that table
        ' after this form closes.
        Dim vDataView = dtSV_GiatToThieu.DefaultView
        If cmbTen_giay_to.SelectedIndex >= 0 Then
            ' When nothing is selected, the previous filter is kept.
            vDataView.RowFilter = "ID_giay_to = " & cmbTen_giay_to.SelectedValue
        End If

        grcDanhSach.DataSource = vDataView
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Me.Close()
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Dim dv As DataView = CType(grvDanhSach.DataSource, DataView)

        Dim frmBC As New lorlaVia_BaoCao("rptSTU_DSSV_Thieu1LoaiGiayTo", dv, Me.Text, cmbTen_giay_to.Text)
        frmBC.ShowDialog(False)
        Me.Cursor = Cursors.Default
    End Sub
End Class
