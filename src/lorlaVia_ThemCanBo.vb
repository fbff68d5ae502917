''' <summary>
''' Collects txtHo_ten, txtLop and txtGhi_chu input; saving copies them into the public fields, sets
''' Tag to 1 and closes, so the caller reads the fields afterwards.
''' </summary>
Public Class lorlaVia_ThemCanBo
    Public mHo_ten As String = ""
    Public mlop As String = ""
    Public mGhi_chu As String = ""
    Private Sub lorlaVia_ThemCanBo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' Both txtHo_ten and txtLop must be non-empty; txtGhi_chu may be blank.
        If Me.txtHo_ten.Text <> "" And Me.txtLop.Text <> "" Then
            mHo_ten = Me.txtHo_ten.Text
            mlop = Me.txtLop.Text
            mGhi_chu = Me.txtGhi_chu.Text
            ' Closing through cmdClose leaves Tag unset, so only a save yields Tag 1.
            Me.Tag = 1
            Me.Close()
        Else
            mdlMsg.Thongbao("Bạn hãy nhập thông tin họ tên và cơ quan", MsgBoxStyle.OkOnly, "Thông báo", System.Drawing.ContentAlignment.MiddleCenter)
        End If

    End Sub
End Class
