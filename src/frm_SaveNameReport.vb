' Returns the entered report name to the caller through Tag. Save stores the trimmed text and
' Cancel stores an empty string, and both close the form.
Imports System.Windows.Forms
Public Class frm_SaveNameReport

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            Me.Tag=txtTenReport.Text.Trim
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Tag = ""
        Me.Close()
    End Sub

End Class
