Imports ESS.Bussines
Partial Public Class frmGoiNhapHoc_New
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer

    Private cls As New DanhMuc_Bussines
    Private dv As New DataView
    Private loader As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Skip on finalizer calls; components stays Nothing when the designer adds none.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Always runs so the base form releases its own resources.
        MyBase.Dispose(disposing)
    End Sub
End Class
