' Shows the DataTable passed to the constructor in the grcDuLieuErrr grid, paints a vertical
' gradient behind the form and closes on cmdClose.
Imports System.Data.SqlClient
Imports ESS.Bussines
Imports ESS.Objects
Imports DevExpress.Printing.Core
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks
Imports ESS.Properties
Public Class lorlaVia_NhapDuLieuSinhVien_Loi
    Private mdt As DataTable
    Public Sub New(dt As DataTable)
        mdt = dt
        InitializeComponent()
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub lorlaVia_ChuyenDuLieuErr_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Binding the table's DefaultView means any sort or filter set on that view shows in the
        ' grid; a Nothing table passed to New fails here.
        Me.grcDuLieuErrr.DataSource = mdt.DefaultView
    End Sub

    ''' <summary>
    ''' Runs on every repaint; the 90-degree angle runs the gradient from gBgColor1 at the top to
    ''' gBgColor2 at the bottom.
    ''' </summary>
    Private Sub lorlaVia_ChuyenDuLieuErr_Paint(sender As Object, e As PaintEventArgs) Handles MyBase.Paint
        ' Tạo ra một brush
        Dim bgbrush As Brush = New Drawing2D.LinearGradientBrush(New Rectangle(0, 0, Me.Width, Me.Height), mdlCommon.gBgColor1, mdlCommon.gBgColor2, 90.0F)
        ' Vẽ để đè lên background cũ của form
        e.Graphics.FillRectangle(bgbrush, 0, 0, Me.Width, Me.Height)
        bgbrush.Dispose()
    End Sub


End Class
