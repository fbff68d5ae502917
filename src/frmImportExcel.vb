''' <summary>
''' The common part of the import dialogs: Mở file lists the sheets of an Excel file, choosing one
''' shows its rows (dtSheet, its first row naming the columns); each dialog's own Nhập imports them.
''' </summary>
Public Class frmImportExcel
    Inherits Form

    Friend WithEvents btnMo As New Button With {.Text = "Mở file", .Location = New Point(12, 12), .Width = 80}
    Friend WithEvents cmbSheet As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(100, 13), .Width = 200}
    Friend ReadOnly grdDuLieu As New DataGridView With {.Location = New Point(12, 76), .Size = New Size(600, 300), .ReadOnly = True,
                                                        .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right}
    Friend WithEvents btnNhap As New Button With {.Text = "Nhập", .Location = New Point(440, 386), .Width = 80, .Anchor = AnchorStyles.Bottom Or AnchorStyles.Right}
    Friend WithEvents btnDong As New Button With {.Text = "Đóng", .Location = New Point(532, 386), .Width = 80, .Anchor = AnchorStyles.Bottom Or AnchorStyles.Right}
    Private ReadOnly dlgOpenFile As New OpenFileDialog With {.Filter = "Tệp Excel (*.xls, *.xlsx)|*.xls;*.xlsx"}
    Private mConnection As String = ""

    Public Sub New()
        ClientSize = New Size(624, 420)
        StartPosition = FormStartPosition.CenterParent
        SetUpDataGridView(grdDuLieu)
        Controls.AddRange({btnMo, cmbSheet, grdDuLieu, btnNhap, btnDong})
    End Sub

    ''' <summary>The rows of the sheet chosen; Nothing before one is.</summary>
    Protected ReadOnly Property dtSheet As DataTable
        Get
            Return CType(grdDuLieu.DataSource, DataTable)
        End Get
    End Property

    ''' <summary>The IDs ("12,15") of the students whose codes the sheet's Ma_sv column lists (unknown codes left out).</summary>
    Protected Function ID_svs() As String
        Dim clsDS As New ESS.Bussines.DanhSach_Bussines
        Return String.Join(",", dtSheet.Rows.Cast(Of DataRow).Select(Function(r) clsDS.getID_sv(r("Ma_sv").ToString().Trim())).Where(Function(id) id <> ""))
    End Function

    ''' <summary>The sheet's row of the student with that code.</summary>
    Protected Function DongSheet(ByVal Ma_sv As Object) As DataRow
        Return dtSheet.Rows.Cast(Of DataRow).First(Function(s) s("Ma_sv").ToString().Trim() = Ma_sv.ToString())
    End Function

    Private Sub btnMo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnMo.Click
        If dlgOpenFile.ShowDialog() <> DialogResult.OK Then Return
        Try
            mConnection = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & dlgOpenFile.FileName & ";Extended Properties=""Excel 12.0;HDR=YES;"""
            FillCombo(cmbSheet, New OleDbConnection(mConnection).GetOleDbSchemaTable(System.Data.OleDb.OleDbSchemaGuid.Tables, Nothing), "TABLE_NAME", "TABLE_NAME")
        Catch ex As Exception
            Thongbao(ex, MsgBoxStyle.Information, "Thông báo")
        End Try
    End Sub

    Private Sub cmbSheet_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSheet.SelectedIndexChanged
        If cmbSheet.SelectedIndex < 0 Then Return
        Dim dt As New DataTable
        Call New OleDbDataAdapter("SELECT * FROM [" & cmbSheet.Text & "]", New OleDbConnection(mConnection)).Fill(dt)
        grdDuLieu.DataSource = dt
    End Sub

    Private Sub btnDong_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDong.Click
        Close()
    End Sub
End Class
