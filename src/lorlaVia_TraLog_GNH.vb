' Fills the grid on load with user-event log rows for one function and ID_PHAN_HE, kept to those
' that mention frmGoiNhapHoc_New.
Imports ESSConnect

Public Class lorlaVia_TraLog_GNH
    Private mFunction As Integer = 0
    Public Sub New()
        InitializeComponent()
    End Sub
    Public Sub New(ByVal _Function As Integer)
        mFunction = _Function
        InitializeComponent()

    End Sub

    Private Sub lorlaVia_TraLog_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If mFunction = 0 Then
            mFunction = gFunctionID
        End If
        ' The pattern has only a leading wildcard, so a row matches just when Noi_dung ends with
        ' frmGoiNhapHoc_New; the highest ID_su_kien comes first.
        Dim _str As String = "SELECT TOP 500 * FROM SYS_SuKienNguoiDung WHERE Chuc_nang = " & mFunction & " AND ID_phan_he = " & ID_PHAN_HE & " AND Noi_dung like '%frmGoiNhapHoc_New' ORDER BY ID_su_kien DESC" & vbTab
        grcDanhSach.DataSource = Connect.SelectTable(_str)
        Me.Text = "TRA CỨU LỊCH SỬ CHỨC NĂNG: GỌI NHẬP HỌC"
    End Sub

End Class
