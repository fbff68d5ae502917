' Loads print-confirmation records into the grid when the form opens, joined with staff, student,
' class-membership and class tables; the export button then writes that grid's view to Excel.
Imports ESS.Bussines
Imports ESSUtility
Public Class frmEDU_NhatKyIn_DanhSach
    Dim ID_lops As String = ""

    Private Sub lorlaVia_CanBoLopList_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim objDanhMuc As New DanhMuc_Bussines
        Dim strSQL As String
        Dim tableDanhSach As DataTable
        ' Inner joins drop a record unless every join matches, and a student in two classes gives
        ' two rows.
        strSQL = "SELECT Ma_sv,c.Ho_ten,Ngay_sinh,Ten_lop,b.FullName,Ngay_in,Ma_Mau FROM STU_XacNhan_InVB a INNER JOIN Plan_GiaoVien b ON a.UserID=b.UserID INNER JOIN STU_HoSoSinhVien c ON a.ID_sv=c.ID_sv INNER JOIN STU_DanhSach  d ON c.ID_sv=d.ID_sv INNER JOIN STU_Lop e ON d.ID_lop=e.ID_lop"
        tableDanhSach = objDanhMuc.LoadDanhMuc(strSQL)
        Me.grcDanhSachChon.DataSource = tableDanhSach.DefaultView
    End Sub

    Private Sub lorlaVia_CanBoLopList_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        ' Angle 90 blends gBgColor1 to gBgColor2 from top to bottom over the whole form; Using
        ' disposes the brush after each paint.
        Using f As Brush = New System.Drawing.Drawing2D.LinearGradientBrush(New Rectangle(0, 0, Me.Width, Me.Height), gBgColor1, gBgColor2, 90.0F)
            e.Graphics.FillRectangle(f, 0, 0, Me.Width, Me.Height)
        End Using
    End Sub

    Private Sub cmdExport_Click(sender As Object, e As EventArgs) Handles cmdExport.Click
        Try
            ' If there is no source or no rows, a message is shown instead of the export.
            If Me.grvDanhSachChon.DataSource Is Nothing OrElse Me.grvDanhSachChon.RowCount <= 0 Then
                Call Thongbao("Không có dữ liệu !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Thông báo", ContentAlignment.MiddleCenter)
                Exit Sub
            End If
            Dim objExport As New ExportCommon
            ' Export errors are caught below and shown as a message.
            objExport.ExportFromDevGridViewToExcel(Me.grvDanhSachChon, Nothing, 1, 1, "Arial", 10)
        Catch ex As Exception
            Call Thongbao(ex.Message, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub cmdPrintList_Click(sender As Object, e As EventArgs) Handles cmdPrintList.Click

    End Sub
End Class
