' A partial form class that declares a set of WinForms and DevExpress controls plus a few private
' fields holding form-level state. The controls are declared WithEvents, so handler methods with
' Handles clauses bind to whichever control instance each field holds. Every method of the class
' shares one copy of these fields for the life of the form instance.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDangKyTuyenSinh
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new control to one detaches Handles-bound
    ''' handlers from the old instance and attaches them to the new one.
    ''' </summary>
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtNam_sinh As System.Windows.Forms.TextBox
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbID_tinh As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cbxTrinhDoTN As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtSoHieuBang As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cbxKhuVucDT As System.Windows.Forms.ComboBox
    Friend WithEvents cbxLoaiBang As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cbxTruongTN As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cbxNganhTN As System.Windows.Forms.ComboBox
    Friend WithEvents cbxDoiTuongCS As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents ckNuocNgoai As System.Windows.Forms.CheckBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents cbxHeTN As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' These three are independent CheckBox controls, not a radio group, so any combination of
    ''' them, including none, can be checked at once.
    ''' </summary>
    Friend WithEvents ckxCuoiTuan As System.Windows.Forms.CheckBox
    Friend WithEvents ckxBuoiToi As System.Windows.Forms.CheckBox
    Friend WithEvents ckxBanNgay As System.Windows.Forms.CheckBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Chuc_vu As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents cmbDanToc As System.Windows.Forms.ComboBox
    Friend WithEvents cmbQuocTich As System.Windows.Forms.ComboBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents cmbHinhThucNopTien As System.Windows.Forms.ComboBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents txtSoTien As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label

    ''' <summary>
    ''' These start at their language defaults: Loader and mTrangThai are False and mID_sv is 0
    ''' until some method assigns them.
    ''' </summary>
    Dim Loader As Boolean
    Dim mID_sv As Integer
    Dim mTrangThai As Boolean

    ''' <summary>
    ''' TS_BLL is made with the form; checkValidate and cmdSave_Click use it.
    ''' </summary>
    Dim TS_BLL As New ESS.Bussines.TUYENSINH_BLL

    ''' <summary>
    ''' Holds Nothing until a DataTable is assigned, so reading its rows before that throws a
    ''' NullReferenceException.
    ''' </summary>
    Dim mdtNganh As DataTable

End Class
