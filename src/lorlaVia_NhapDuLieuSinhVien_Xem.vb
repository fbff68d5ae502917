' Keeps txtSo_sv in step with the row count of whatever DataView is bound to grvDuLieuErrr, and
' paints a top-to-bottom gradient background; cmdClose closes the form.
Imports ESS.Bussines
Imports ESS.Objects
Imports DevExpress.Printing.Core
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks
Imports ESS.Properties
Imports Spire.Xls
Imports System.Reflection.Emit
Imports ESS.Utility
Imports ESS.Data.Core
Imports DevExpress.XtraGrid.Views.Base
Imports System.Data.OleDb
Imports ESSReports.ThongKe_BaoCao
Imports ESSReports
Imports System.Linq
Imports System.Data.SqlClient
Imports ESSUtility.MLanguages.clsMultiLanguages
Public Class lorlaVia_NhapDuLieuSinhVien_Xem
    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub lorlaVia_ChuyenDuLieuView_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub



    ''' <summary>
    ''' Using disposes the brush even if the fill throws.
    ''' </summary>
    Private Sub lorlaVia_ChuyenDuLieuView_Paint(sender As Object, e As PaintEventArgs) Handles MyBase.Paint
        ' Tạo ra một brush
        Using bgbrush As Brush = New Drawing2D.LinearGradientBrush(New Rectangle(0, 0, Me.Width, Me.Height), mdlCommon.gBgColor1, mdlCommon.gBgColor2, 90.0F)
            ' Vẽ để đè lên background cũ của form
            e.Graphics.FillRectangle(bgbrush, 0, 0, Me.Width, Me.Height)
        End Using
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fires each time the view's DataSource is replaced; setting it to Nothing leaves the previous
    ''' count in the box.
    ''' </summary>
    Private Sub grdDanhSachSinhVien_DataSourceChanged(sender As Object, e As EventArgs) Handles grvDuLieuErrr.DataSourceChanged
        If Me.grvDuLieuErrr.DataSource Is Nothing Then Exit Sub
        ' The source must be a DataView; any other type fails this conversion.
        Dim dtb As DataView = Me.grvDuLieuErrr.DataSource

        ' Count is the rows visible through the view's filter, e.g. 40 rows with 12 filtered out
        ' shows 28; the Integer becomes text implicitly.
        Me.txtSo_sv.Text = dtb.Count

        End Sub
End Class
