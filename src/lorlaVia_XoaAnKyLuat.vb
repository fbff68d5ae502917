' Lets a user clear one student's disciplinary record, identified by the IDs given to the
' constructor. On load, SetQuyenTruyCap is applied to the save button. Paint draws a gradient
' background. Saving validates the inputs, asks for confirmation, passes the flag, date and reason
' to KyLuat_Bussines.CapNhat_ESSKyLuatSinhvien, then reports success and closes the form.
' Cancelling the confirmation leaves the form open with nothing saved.
Imports ESS.Bussines
Imports ESS.Objects
Imports System.Drawing.Drawing2D
Imports DevExpress.XtraReports.UI

Public Class lorlaVia_XoaAnKyLuat

    Dim mID_ky_luat As Integer = 0
    Dim mID_sv As String = ""

    ''' <summary>
    ''' Both IDs are only stored here and are read back when saving.
    ''' </summary>
    Public Sub New(ByVal ID_sv As String, ByVal ID_ky_luat As Integer)
        mID_ky_luat = ID_ky_luat
        mID_sv = ID_sv
        Me.InitializeComponent()


    End Sub

    Private Sub lorlaVia_KyLuatXoaAn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetQuyenTruyCap(Me.cmdSave, Nothing, Nothing, Nothing)
    End Sub

    Private Sub lorlaVia_KyLuatXoaAn_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        ' An angle of 90 runs the gradient from gBgColor1 at the top to gBgColor2 at the bottom,
        ' and Using disposes the brush after each paint.
        Using brBackground As Brush = New LinearGradientBrush(New Rectangle(0, 0, Me.Width, Me.Height), gBgColor1, gBgColor2, 90)
            e.Graphics.FillRectangle(brBackground, 0, 0, Me.Width, Me.Height)
        End Using
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click

        Try
            ' If validation fails, the error icons stay shown and no confirmation is asked.
            If Not CheckInputData() Then Exit Sub
            Dim vXoa As Integer = 0
            Dim vNgay_xoa As DateTime
            Dim vLy_do As String = ""
            If Thongbao("Bạn có muốn xóa án kỷ luật không?", MsgBoxStyle.OkCancel, "Thông báo", ContentAlignment.MiddleCenter) = MsgBoxResult.Ok Then
                ' CheckInputData requires both controls to be checked, so vXoa is 1 and vNgay_xoa
                ' is the picker's date here. A blank reason stays an empty string.
                If chkXoa.Checked Then vXoa = 1
                If dtmNgay_xoa.Checked Then vNgay_xoa = dtmNgay_xoa.Value
                If txtLy_do.Text.Trim <> "" Then vLy_do = txtLy_do.Text.Trim
                Dim objKyLuatB As New KyLuat_Bussines
                objKyLuatB.CapNhat_ESSKyLuatSinhvien(mID_sv, mID_ky_luat, vXoa, vNgay_xoa, vLy_do)
                Thongbao("Đã xóa án kỷ luật thành công", MsgBoxStyle.OkOnly, "Thông báo", ContentAlignment.MiddleCenter)
                Me.Close()
            End If
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    Private Function CheckInputData() As Boolean
        Dim bOK As Boolean = True
        Dim ctlFocus As Control = Nothing
        If ErrorProvider1 IsNot Nothing Then ErrorProvider1.Dispose()
        ' Both checks always run so every unmet control gets an icon. ctlFocus keeps only the
        ' first, so the checkbox takes focus over the date picker.
        If Me.chkXoa.Checked = False Then
            SetErrPro(Me.chkXoa, Me.ErrorProvider1, "Bạn phải chọn vào ô xóa án kỷ luật !", ErrorIconAlignment.MiddleLeft)
            If ctlFocus Is Nothing Then ctlFocus = Me.chkXoa
        End If
        If Me.dtmNgay_xoa.Checked = False Then
            SetErrPro(Me.dtmNgay_xoa, Me.ErrorProvider1, "Bạn phải chọn ngày xóa án kỷ luật !", ErrorIconAlignment.MiddleLeft)
            If ctlFocus Is Nothing Then ctlFocus = Me.dtmNgay_xoa
        End If
        If ctlFocus IsNot Nothing Then
            Beep()
            Thongbao("Hãy nhập lại các thông tin trong hộp có dấu đỏ bên cạnh", vbCritical, "Thông báo", ContentAlignment.MiddleCenter)
            bOK = False
            ctlFocus.Focus()
        Else
            bOK = True
        End If
        CheckInputData = bOK

    End Function

End Class
