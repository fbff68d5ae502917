Imports System.Data.SqlClient

''' <summary>
''' Hands the exemption categories of the students studying to finance for a term (TC_MienGiamHocPhi),
''' replacing what it had for that term.
''' </summary>
Public Class lorlaVia_DongBoTaiChinh_MienGiam
    Inherits Form

    ''' <summary>
    ''' Add_Hocky and Add_Namhoc fill these two lists on Load, so they are empty until the form is
    ''' shown; the sync sends the term list's SelectedValue and the year list's displayed Text.
    ''' </summary>
    Friend ReadOnly cmbHoc_ky As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(70, 12), .Width = 60}
    Friend ReadOnly cmbNam_hoc As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(210, 12), .Width = 110}
    Friend WithEvents btnDongBo As New Button With {.Text = "Đồng bộ", .Location = New Point(150, 50), .Width = 80}
    Friend WithEvents btnDong As New Button With {.Text = "Đóng", .Location = New Point(240, 50), .Width = 80}

    Public Sub New()
        Text = "Đồng bộ tài chính - miễn giảm"
        ClientSize = New Size(340, 90)
        StartPosition = FormStartPosition.CenterParent
        Controls.AddRange({New Label With {.Text = "Học kỳ:", .Location = New Point(12, 15), .AutoSize = True}, cmbHoc_ky,
                           New Label With {.Text = "Năm học:", .Location = New Point(140, 15), .AutoSize = True}, cmbNam_hoc, btnDongBo, btnDong})
    End Sub

    Private Sub lorlaVia_DongBoTaiChinh_MienGiam_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Add_Hocky(cmbHoc_ky)
        Add_Namhoc(cmbNam_hoc)
    End Sub

    ''' <summary>
    ''' The term goes as an integer and the year as the same text the list shows; whatever ExecuteSP
    ''' returns is reported to the user as the number of exempt students synced for that term and
    ''' year.
    ''' </summary>
    Private Sub btnDongBo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDongBo.Click
        Dim n = Connect.ExecuteSP("TC_MienGiamHocPhi_DongBo", New SqlParameter() {New SqlParameter("@Hoc_ky", CInt(cmbHoc_ky.SelectedValue)), New SqlParameter("@Nam_hoc", cmbNam_hoc.Text)})
        Thongbao("Đã đồng bộ " & n & " sinh viên miễn giảm học kỳ " & cmbHoc_ky.Text & " năm học " & cmbNam_hoc.Text, MsgBoxStyle.Information, "Thông báo")
    End Sub

    ''' <summary>
    ''' Closing only shuts the form; each sync has already been sent when its message appears.
    ''' </summary>
    Private Sub btnDong_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDong.Click
        Close()
    End Sub
End Class
