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

    End Sub
    Private Sub FillData()
    End Sub
    Private Sub CheckData(cccd As ESSQuanLyCCCD)
        If (IsDBNull(cccd)) Then
        End If

    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        Try
            Dim objBL As QuanLyCCCD_Bussines = New QuanLyCCCD_Bussines
            ' A new object is built from the current field values on every click, so each save
            ' submits its own record.
            Dim CCCDObject As ESSQuanLyCCCD = New ESSQuanLyCCCD
            CCCDObject.Ho_ten = txtHoTen.Text
            CCCDObject.Image_MatSau = PictureEdit_MatSau.Text
            CCCDObject.Image_MatTruoc = PictureEdit_MatTruoc.Text
            CCCDObject.Ngay_sinh = dtNgaySinh.Value
            CCCDObject.So_Cccd = txtSoCMND.Text
            objBL.ThemMoi_ESSQuanLyCccd(CCCDObject)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
