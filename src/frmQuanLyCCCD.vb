Imports ESS.Bussines
Imports ESS.Objects
Public Class frmQuanLyCCCD
    ''' <summary>
    ''' Stays 0 when the form is built with the parameterless constructor; the other constructor
    ''' sets it from its argument.
    ''' </summary>
    Dim IdCccd As Integer = 0
    Dim mEdit As Boolean = False
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(Id_Cccd As Integer)

        IdCccd = Id_Cccd
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Private Sub frmQuanLyCCCD_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If IdCccd > 0 Then FillData()
    End Sub
    Private Sub FillData()
        Dim dt As DataTable = New QuanLyCCCD_Bussines().HienThi_ESSQuanLyCccd(IdCccd)
        txtHoTen.Text = dt.Rows(0)("Ho_ten").ToString
        txtSoCMND.Text = dt.Rows(0)("So_Cccd").ToString
        dtNgaySinh.Value = dt.Rows(0)("Ngay_sinh")
        PictureEdit_MatTruoc.Text = dt.Rows(0)("Image_MatTruoc").ToString
        PictureEdit_MatSau.Text = dt.Rows(0)("Image_MatSau").ToString
    End Sub
    Private Sub CheckData(cccd As ESSQuanLyCCCD)
        If (IsDBNull(cccd)) Then
        End If

    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        Try
            Dim objBL As QuanLyCCCD_Bussines = New QuanLyCCCD_Bussines
            ' A new object is built from the current field values on every click. A card opened by
            ' its number is changed; otherwise each save submits its own record.
            Dim CCCDObject As ESSQuanLyCCCD = New ESSQuanLyCCCD
            CCCDObject.Ho_ten = txtHoTen.Text
            CCCDObject.Image_MatSau = PictureEdit_MatSau.Text
            CCCDObject.Image_MatTruoc = PictureEdit_MatTruoc.Text
            CCCDObject.Ngay_sinh = dtNgaySinh.Value
            CCCDObject.So_Cccd = txtSoCMND.Text
            If IdCccd > 0 Then
                objBL.CapNhat_ESSQuanLyCccd(IdCccd, CCCDObject)
            Else
                objBL.ThemMoi_ESSQuanLyCccd(CCCDObject)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
