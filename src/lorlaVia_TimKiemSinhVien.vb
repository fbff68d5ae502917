Imports ESS.Bussines

''' <summary>
''' Finds students of the user's classes by code or name and lets the user tick some: on Chọn,
''' pID_svs holds their IDs ("12,15") and Tag is 1.
''' </summary>
Public Class lorlaVia_TimKiemSinhVien
    Inherits Form

    Friend ReadOnly txtTim As New TextBox With {.Location = New Point(12, 14), .Width = 420}
    Friend WithEvents cmdTim As New Button With {.Text = "Tìm", .Location = New Point(440, 12), .Width = 80}
    ''' <summary>
    ''' With AutoGenerateColumns off, only the columns added in New are shown. Other columns of the
    ''' table, such as ID_sv, stay in the data without a grid column.
    ''' </summary>
    Friend ReadOnly grdDanhSach As New DataGridView With {.Location = New Point(12, 46), .Size = New Size(600, 330), .AutoGenerateColumns = False,
                                                          .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right}
    Friend WithEvents cmdChon As New Button With {.Text = "Chọn", .Location = New Point(440, 386), .Width = 80, .Anchor = AnchorStyles.Bottom Or AnchorStyles.Right}
    Friend WithEvents cmdDong As New Button With {.Text = "Đóng", .Location = New Point(532, 386), .Width = 80, .Anchor = AnchorStyles.Bottom Or AnchorStyles.Right}
    ''' <summary>
    ''' Set in Load, this view is the grid's source and the one the search filters. Chọn reads its
    ''' whole Table, so ticks hidden by the current filter still count.
    ''' </summary>
    Private mdvSinhVien As DataView

    Public Sub New()
        Text = "Tìm kiếm sinh viên"
        ClientSize = New Size(624, 420)
        StartPosition = FormStartPosition.CenterParent
        ' The tick column is the only editable one. It is bound to the data's "Chon" column, which
        ' cmdChon_Click reads with CBool, so every row needs a Chon value.
        grdDanhSach.Columns.Add(New DataGridViewCheckBoxColumn With {.Name = "Chon", .DataPropertyName = "Chon", .HeaderText = "Chọn", .Width = 50})
        For Each c In {({"Ma_sv", "Mã SV"}), ({"Ho_ten", "Họ và tên"}), ({"Ngay_sinh", "Ngày sinh"}), ({"Ten_lop", "Lớp"})}
            grdDanhSach.Columns.Add(New DataGridViewTextBoxColumn With {.Name = c(0), .DataPropertyName = c(0), .HeaderText = c(1), .ReadOnly = True, .Width = 120})
        Next
        grdDanhSach.Columns("Ngay_sinh").DefaultCellStyle.Format = "dd/MM/yyyy"
        SetUpDataGridView(grdDanhSach)
        Controls.AddRange({txtTim, cmdTim, grdDanhSach, cmdChon, cmdDong})
        AcceptButton = cmdTim
    End Sub

    ''' <summary>The ticked students' IDs, "12,15".</summary>
    Public Property pID_svs As String = ""

    Private Sub lorlaVia_TimKiemSinhVien_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        mdvSinhVien = New DanhSachSinhVien_Bussines(gobjNguoiDung.dsID_lop, False).Danh_sach_sinh_vien_Dang_hoc().DefaultView
        grdDanhSach.DataSource = mdvSinhVien
    End Sub

    Private Sub cmdTim_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdTim.Click
        ' The text is escaped for DataView LIKE. Quotes are doubled, and [, % and * are wrapped in
        ' brackets to match literally: "O'Neil" becomes "O''Neil" and "50%" becomes "50[%]". [ is
        ' escaped first so the brackets added for % and * are not escaped again.
        Dim s As String = txtTim.Text.Trim().Replace("'", "''").Replace("[", "[[]").Replace("%", "[%]").Replace("*", "[*]")
        ' Empty text clears the filter. Otherwise a row matches when its code or its name contains
        ' the text.
        mdvSinhVien.RowFilter = If(s = "", "", "Ma_sv LIKE '%" & s & "%' OR Ho_ten LIKE '%" & s & "%'")
    End Sub

    Private Sub cmdChon_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdChon.Click
        ' Commits a tick still being edited; without this the last click is not yet in its row.
        grdDanhSach.EndEdit()
        ' Ticked IDs 12 and 15 give "12,15"; no ticks give "".
        pID_svs = String.Join(",", mdvSinhVien.Table.Rows.Cast(Of DataRow).Where(Function(r) CBool(r("Chon"))).Select(Function(r) r("ID_sv").ToString()))
        ' Tag = 1 tells the caller a choice was made. Closing with Đóng leaves Tag as it was.
        Tag = 1
        Close()
    End Sub

    Private Sub cmdDong_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdDong.Click
        Close()
    End Sub
End Class
