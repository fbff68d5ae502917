Imports ESS.Bussines
Imports ESS.Objects
Imports ESSUtility

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class lorlaVia_PhanLopChoSinhVien
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declares the Friend WithEvents controls of a Windows Forms dialog laid out with DevExpress
    ''' layout items: three standard combo boxes, two groups of grid columns, and two private
    ''' DataView fields.
    ''' </summary>
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem43 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem44 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem45 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Because these combo boxes are WithEvents, handlers can bind to them through Handles clauses,
    ''' and assigning a new instance to the field moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents cmbValue2 As ComboBox
    Friend WithEvents cmbOpera2 As ComboBox
    Friend WithEvents cmbF2 As ComboBox
    Friend WithEvents LayoutControlItem47 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem48 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem49 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' Each of the two column groups has the same shape: one check-box column, then three numbered
    ''' text columns and three named text columns.
    ''' </summary>
    Friend WithEvents DataGridViewCheckBoxColumn2 As DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents Ten_he As DataGridViewTextBoxColumn
    Friend WithEvents Ten_nganh As DataGridViewTextBoxColumn
    Friend WithEvents Ngay_nhap_hoc As DataGridViewTextBoxColumn
    ''' <summary>
    ''' The second group duplicates the first group's layout under different field names.
    ''' </summary>
    Friend WithEvents DataGridViewCheckBoxColumn3 As DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents TenHe As DataGridViewTextBoxColumn
    Friend WithEvents TenNganh As DataGridViewTextBoxColumn
    Friend WithEvents NgayNhapHoc As DataGridViewTextBoxColumn

    ''' <summary>
    ''' Both views start as Nothing, so any member that reads them before they are assigned throws
    ''' NullReferenceException. A DataView filters and sorts its DataTable without removing rows
    ''' from the table.
    ''' </summary>
    Private dv As DataView
    ''' <summary>
    ''' Being a separate field from dv, this can hold its own view with its own filter and sort
    ''' order.
    ''' </summary>
    Private dvDSLop As DataView
End Class
