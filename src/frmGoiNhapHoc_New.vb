Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports ESS.Bussines
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DallaRix
Imports DevExpress.XtraEditors.Repository
Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmGoiNhapHoc_New
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control is declared Friend WithEvents so that handlers in the other part of this
    ''' partial class can use Handles clauses. Turning a field into a plain Dim, or renaming it,
    ''' breaks every Handles clause that names it.
    ''' </summary>
    Friend WithEvents dtpNgay_nhap_hoc As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtNguoi_tiep_nhan As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    ''' <summary>
    ''' A CheckBox whose CheckState is Indeterminate still reports Checked as True, and that state
    ''' can only be reached when ThreeState is True; code that reads these boxes as plain on or off
    ''' should keep that in mind.
    ''' </summary>
    Friend WithEvents cbIn_phieu As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' In Windows Forms, radio buttons that share a parent container and have AutoCheck on uncheck
    ''' each other automatically. If one of this pair is moved to another container, both can end up
    ''' checked at once.
    ''' </summary>
    Friend WithEvents rb_1Phieu As System.Windows.Forms.RadioButton
    Friend WithEvents rb_2Phieu As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Assigning a new object to a WithEvents field detaches the Handles-bound handlers from the
    ''' old object and attaches them to the new one. Replacing this grid or its view at run time
    ''' therefore keeps its events wired.
    ''' </summary>
    Friend WithEvents grcDanhSachSinhVien As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' A GridControl shows its data through a view, and the GridColumn fields further down only
    ''' display values once they sit in a view's Columns collection. Each column shows the field of
    ''' the bound source that its FieldName names, so a FieldName with no matching field leaves that
    ''' column empty.
    ''' </summary>
    Friend WithEvents grvDanhSachSinhVien As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cbChon_tat_ca As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' While a ComboBox has no selection, its SelectedIndex is -1 and its SelectedItem is Nothing.
    ''' Reading SelectedValue without a DataSource also gives Nothing, so reads from these filter
    ''' boxes need a guard before converting the value.
    ''' </summary>
    Friend WithEvents cboTen_he As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cboTrinh_do As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cboNganh As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cboKhoa_hoc As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cboLop_hoc As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Radio buttons whose parent is this GroupBox form their own exclusive set. Checking one of
    ''' them does not affect radio buttons placed directly on the form or in another container.
    ''' </summary>
    Friend WithEvents grbGioiTinh As System.Windows.Forms.GroupBox
    Friend WithEvents rbNam As System.Windows.Forms.RadioButton
    Friend WithEvents rbNu As System.Windows.Forms.RadioButton
    Friend WithEvents grcGiayTo As DevExpress.XtraGrid.GridControl
    Friend WithEvents grvGiayTo As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' A SimpleButton with Enabled set to False raises no Click from the user. Disabling a button
    ''' is therefore enough to block its Handles-bound handler during an operation.
    ''' </summary>
    Friend WithEvents cmdDelete_SV As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdPrint2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdPrint1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cbChon_tat_ca_Giay_to As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Grid columns are matched to data only through FieldName, not through these field names.
    ''' Renaming a field here leaves the displayed data unchanged, while changing a FieldName does
    ''' change it.
    ''' </summary>
    Friend WithEvents colChon As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSBD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMaSV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHo_ten As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGioi_tinh As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNgay_sinh As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTen_tinh As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTong_diem As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTen_lop As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNgay_nhap_hoc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUserName_tiep_nhan As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDang_ky_hoc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colId_gioi_tinh As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colId_lop As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNam_hoc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colChon1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTenGiayTo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBan_chinh As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBan_sao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGhi_chu_nop As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colId_giay_to As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' An ErrorProvider keeps its icon beside a control until that control's error text is set back
    ''' to an empty string.
    ''' </summary>
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents cbDK_lop As System.Windows.Forms.CheckBox
    Friend WithEvents colDa_nhap_truong As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cboHien_thi_theo As System.Windows.Forms.ComboBox
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colNganh_tuyen_sinh As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSo_luong As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' TextBox.Text is a String and is empty, never Nothing, after the user clears it. Numeric use
    ''' of these two boxes therefore needs Integer.TryParse or a similar parse, because
    ''' Integer.Parse throws on empty or non-numeric text.
    ''' </summary>
    Friend WithEvents txtSV_Nhap_lop As System.Windows.Forms.TextBox
    Friend WithEvents txtSV_toi_da As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cbSV_ngoai_tinh As System.Windows.Forms.CheckBox
    Friend WithEvents colSV_ngoai_tinh As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' The four BarDockControls are the docking areas of a BarManager. They are fields here so that
    ''' the manager and its menus can refer to them.
    ''' </summary>
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    ''' <summary>
    ''' A PopupMenu shows its links only when its Manager property points to a BarManager. The
    ''' BarButtonItem fields that follow are kept in that manager's Items collection, and a menu
    ''' holds links to them rather than the items themselves.
    ''' </summary>
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents cmdPrint_TheoKy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdPrint_TheoKhoiKT As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' The BarManager owns the bar items and raises ItemClick for them. Removing it, or detaching
    ''' an item from its Items collection, stops that item from appearing in any PopupMenu that
    ''' links to it.
    ''' </summary>
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents cmdAdd_HP As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdRemove_HP As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdAdd_CT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnThuong As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGianThu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDacBiet As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbtnTH_TheoNguoiThu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbtnInTH As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTinChi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents colTen_he As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmbNam_nhap_hoc As System.Windows.Forms.ComboBox
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDiem1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDiem2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDiem3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDiem4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTen_dt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmdPrint3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colPhai_nop As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColLop As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmd_Danh_sach_nhap_truong As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' When a PopupMenu is assigned as its DropDownControl, a DropDownButton opens that menu from
    ''' its arrow. A click on the main part of the button raises Click instead.
    ''' </summary>
    Friend WithEvents DropDownButton2 As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents bbtnGiayBaoTrungTuyen_HeSongBang As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbtn_GiayBaoTrungTuyen_HeCaoDang As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu2 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents bbtnGiayBaoTrungTuyen_TrungCap As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A repository item is an editor template that grid columns share. Changing its properties
    ''' affects every column that uses it.
    ''' </summary>
    Friend WithEvents RepositoryItemButton_CapNhat As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    ''' <summary>
    ''' A RepositoryItemGridLookUpEdit shows its drop-down list through the GridView set as its
    ''' View. It turns the chosen row into the cell value through ValueMember and shows the row's
    ''' text through DisplayMember. If those members do not match fields of its DataSource, the cell
    ''' stays blank.
    ''' </summary>
    Friend WithEvents RepositoryItemGridLookUpEdit_StuHe As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents RepositoryItemGridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmdUpdate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents bbtn_InGiayCamKet As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A ToolTipController only serves controls whose ToolTipController property points to it. For
    ''' grids, its GetActiveObjectInfo event lets a handler return text for the cell under the
    ''' mouse, and returning no info suppresses the tooltip.
    ''' </summary>
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Like the other SimpleButtons, this one runs code only through handlers bound to its Click
    ''' event. Its field name is what those Handles clauses refer to.
    ''' </summary>
    Friend WithEvents btnXemLog As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' obj is Nothing until it is assigned. Calls through it before that throw a
    ''' NullReferenceException.
    ''' </summary>
    Dim obj As GoiNhapHoc_New_Bussines

End Class
