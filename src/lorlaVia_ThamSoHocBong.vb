' On form load, reads every HB_DanhMucThamSo row into the grid and shows any failure in an error
' dialog.
Imports ESSConnect

Public Class lorlaVia_ThamSoHocBong
    Private Sub lorlaVia_ThamSoHocBong_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim dt As DataTable = Connect.SelectTable("SELECT * FROM HB_DanhMucThamSo")
            grcDanhSach.DataSource = dt
        Catch ex As Exception
            ' When the query fails, the grid's data source is never assigned, so the grid keeps
            ' its previous contents.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub
End Class
