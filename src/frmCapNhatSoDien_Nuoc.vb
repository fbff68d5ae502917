' Edits and saves the electricity and water meter readings of dormitory rooms for a chosen month,
' term and school year. Load fills the combos, creates the business objects and loads the readings
' grid. Changing any combo rebuilds the shared GiaPhong filter and reloads the grid. Saving writes
' every grid row back, and printing reports charges for the selected term and year.
Imports ESS.Bussines
Imports ESS.Objects
Imports DevExpress.XtraEditors
Imports ESSReports

Public Class frmCapNhatSoDien_Nuoc

    Private mID_Gia As Integer = 0
    Private dt As DataTable
    Private clsPhong As PhongKyTucXa_BLL
    Private clsGiaPhong As ESS.Bussines.GiaPhong_BLL
    ''' <summary>
    ''' One shared object: Load creates it, the combo handler rewrites its period fields, and the
    ''' save loop overwrites its per-room fields on each row.
    ''' </summary>
    Private objGiaPhong As ESS.Objects.GiaPhong
    Public Overloads Sub ShowDialog(ByVal ID_Gia As Integer)
        mID_Gia = ID_Gia
        Me.ShowDialog()
    End Sub

    Private Sub frmCapNhatGiaphong_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Tag becomes 1 on every close, whether or not anything was saved.
        Me.Tag = 1
    End Sub

    Private Sub frmCapNhatGiaphong_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' The 90-degree angle runs the gradient top to bottom, from gBgColor1 to gBgColor2.
        Using oBrush As Brush = New System.Drawing.Drawing2D.LinearGradientBrush(New Rectangle(0, 0, Me.Width, Me.Height), gBgColor1, gBgColor2, 90.0F)
            e.Graphics.FillRectangle(oBrush, 0, 0, Me.Width, Me.Height)
        End Using
    End Sub
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub frmCapNhatGiaphong_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Add_Hocky(cmbHoc_ky)
            Add_Namhoc(cmbNam_hoc)
            cmbThang_nhap.SelectedIndex = 0
            clsPhong = New PhongKyTucXa_BLL
            clsGiaPhong = New GiaPhong_BLL
            objGiaPhong = New GiaPhong
            With objGiaPhong
                .Thang_nhap = CInt(cmbThang_nhap.Text)
                ' If the term or year combo has no selection, CInt("") throws, the grid stays
                ' empty and an error message is shown.
                .Ky = CInt(cmbHoc_ky.Text)
                .Nam_hoc = cmbNam_hoc.Text
            End With
            grcDanhSach.DataSource = clsGiaPhong.Load_SoDienNuoc_KTX(objGiaPhong)
        Catch ex As Exception
            Thongbao("Lỗi tải dữ liệu: " & ex.Message, MsgBoxStyle.Critical, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub cmdThem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdThem.Click
        Try


            ' The loop reads every row of this view, not only rows whose Chon is ticked.
            Dim dv As DataView = grvPhong.DataSource
            objGiaPhong = New GiaPhong
            clsPhong = New PhongKyTucXa_BLL
            With objGiaPhong
                .Thang_nhap = CInt(cmbThang_nhap.Text)
                .Ky = CInt(cmbHoc_ky.Text)
                .Nam_hoc = cmbNam_hoc.Text
            End With
            ' A bad value stops the loop: earlier rows stay saved and the error message is shown.
            For i As Integer = 0 To dv.Count - 1
                objGiaPhong.ID_phong_ktx = CInt(dv.Item(i).Item("ID_phong_ktx").ToString)
                objGiaPhong.Chi_so_dien = CDbl(dv.Item(i).Item("Chi_so_dien").ToString)
                ' CInt rounds the water reading, so "12.6" becomes 13, while the electricity
                ' reading keeps its decimals.
                objGiaPhong.Chi_so_nuoc = CInt(dv.Item(i).Item("Chi_so_nuoc").ToString)
                objGiaPhong.ID_DienNuoc = CInt(dv.Item(i).Item("ID_dien_nuoc").ToString)

                ' A zero ID_dien_nuoc sends the row to insert; any other value updates the record
                ' with that id.
                If objGiaPhong.ID_DienNuoc = 0 Then
                    clsGiaPhong.Insert_SoDienNuoc(objGiaPhong)
                Else
                    clsGiaPhong.Update_SoDienNuoc(objGiaPhong)
                End If
            Next
            ' The loop leaves month, term and year untouched, so the reload uses the same period.
            grcDanhSach.DataSource = clsGiaPhong.Load_SoDienNuoc_KTX(objGiaPhong)
            Thongbao("Cập nhật giá phòng thành công", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        Catch ex As Exception
            Thongbao("Lỗi hủy giá phòng", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

   
    Private Sub cbChon_tat_ca_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbChon_tat_ca.CheckedChanged
        Dim dv As DataView
        dv = grcDanhSach.DataSource

        If Not dv Is Nothing Then
            For i As Integer = 0 To dv.Count - 1
                ' Does nothing when the grid has no data source.
                dv.Item(i).Item("Chon") = cbChon_tat_ca.Checked
            Next
        End If
    End Sub

    Private Sub grvPhong_CellValueChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grvPhong.CellValueChanged
        Try
            ' Any edit marks the focused row as chosen; a missing focused row is silently ignored.
            grvPhong.GetFocusedDataRow().Item("Chon") = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbHoc_ky_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbNam_hoc.SelectedValueChanged, cmbHoc_ky.SelectedValueChanged, cmbThang_nhap.SelectedValueChanged
        Try
            ' If this fires before Load creates objGiaPhong, the With block throws and the empty
            ' Catch ignores it.
            With objGiaPhong
                .Thang_nhap = CInt(cmbThang_nhap.Text)
                .Ky = CInt(cmbHoc_ky.Text)
                .Nam_hoc = cmbNam_hoc.Text
            End With
            grcDanhSach.DataSource = clsGiaPhong.Load_SoDienNuoc_KTX(objGiaPhong)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbInTienDienNuoc_Click(sender As Object, e As EventArgs) Handles cmbInTienDienNuoc.Click
        Try
            ' Only term and year are passed, so the selected month has no effect on the report.
            Dim dtDienNuoc As DataTable = clsPhong.Load_rpt_TienDienNuoc_KTX(CInt(cmbHoc_ky.Text), cmbNam_hoc.Text)
            Dim TitleSub As String = "Kỳ " & cmbHoc_ky.Text & " Năm học " & cmbNam_hoc.Text
            Dim rpt As rpt_DienNuoc_KTX = New rpt_DienNuoc_KTX(dtDienNuoc.DefaultView, TitleSub)
            ReportModel2.PrintXtraReport_v2(rpt, False)
        Catch ex As Exception
            Thongbao("Lỗi in báo cáo: " & ex.Message, MsgBoxStyle.Critical, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub
End Class
