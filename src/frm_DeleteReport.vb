' Lists every SYS_DynamicReport row, ordered by report name, in a grid with a Boolean "Chon"
' checkbox column that starts unchecked. The delete menu takes the checked rows and deletes each
' one by ID_bao_cao. After each delete it calls the load handler again, which re-queries the table
' and rebinds the grid.
Imports System.Data
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Base
Imports ESSConnect
Public Class frm_DeleteReport
    Private Sub frm_DeleteReport_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            Dim dt As DataTable = Connect.SelectTable("SELECT *  FROM SYS_DynamicReport ORDER BY Ten_bao_cao")
            ' The column is added only when the query does not already return one. Every row is
            ' then reset to False, so no report starts out checked.
            If Not dt.Columns.Contains("Chon") Then dt.Columns.Add("Chon", GetType(Boolean))
            For Each r As DataRow In dt.Rows
                r("Chon") = False
            Next r
            grcDanhSach.DataSource = dt
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Thông báo", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub grvDanhSach_CustomDrawRowIndicator(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles grvDanhSach.CustomDrawRowIndicator
        Try
            If e.Info.IsRowIndicator Then
                ' RowHandle is zero-based, so the first data row shows 1.
                e.Info.DisplayText = (e.RowHandle + 1).ToString()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub mnuXoa_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuXoa.Click
        Try
            Dim dt As DataTable = CType(grcDanhSach.DataSource, DataTable)
            Dim dv As DataView = New DataView(dt)
            dv.RowFilter = "Chon = True"
            ' ToTable copies the checked rows into a separate table. The reload inside the loop
            ' replaces the grid's source but does not change the rows being iterated.
            dt = dv.ToTable()
            If dt.Rows.Count = 0 Then
                MessageBox.Show("Bạn chưa chọn báo cáo nào", "Thông báo", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            For Each r As DataRow In dt.Rows
                Dim iIDReport As Integer = CInt(r("ID_bao_cao"))
                ' The ID is converted through Integer before it is joined into the SQL text.
                Dim sSql As String = "Delete SYS_DynamicReport WHERE ID_bao_cao =" & iIDReport.ToString
                Connect.ExecuteScalar(sSql)
                ' Rebinds the grid to freshly loaded rows, all unchecked.
                Call frm_DeleteReport_Load(Nothing, Nothing)
            Next r
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    Private Sub mnuThoat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuThoat.Click
        Me.Close()
    End Sub
End Class
