' Lets the user pick one teacher from PLAN_GiaoVien in a combo box, preselecting the ID given to
' the constructor, and hands the chosen ID back through the form's Tag on closing.
Imports System.Windows.Forms

Public Class lorlaVia_DanhSachGiaoVienChuNhiem_ChonGiaoVien
    Dim Id_cb As String

    Sub New(ByVal _Id_cb As String)
        Id_cb = _Id_cb
        InitializeComponent()
    End Sub

    Private Sub lorlaVia_DanhSachGiaoVienChuNhiem_ChonGiaoVien_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim db_Danhmuc As New ESS.Bussines.DanhMuc_Bussines()
        ' Each entry shows the name with its code in parentheses, keyed by ID_cb.
        Dim table_GV As DataTable = db_Danhmuc.LoadDanhMuc("SELECT ID_cb, CONCAT(Ho_ten, ' (', Ma_cb, ')') Ho_ten FROM PLAN_GiaoVien")
        FillCombo_V2(cmdGiaoVien, table_GV)

        If Id_cb <> "" Then : cmdGiaoVien.SelectedValue = Id_cb : End If
    End Sub

    Private Sub cmdGiaoVien_TextUpdate(sender As Object, e As EventArgs) Handles cmdGiaoVien.TextUpdate
        HandleCombo_TextUpdate(cmdGiaoVien)
    End Sub

    Private Sub btnChon_Click(sender As Object, e As EventArgs) Handles btnChon.Click
        Try
            ' Callers read the choice from Tag once the form has closed.
            Me.Tag = cmdGiaoVien.SelectedValue
            Me.Close()
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", System.Drawing.ContentAlignment.MiddleCenter)
        End Try
    End Sub
End Class
