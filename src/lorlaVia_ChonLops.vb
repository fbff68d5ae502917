''' <summary>
''' A class-picking form that keeps the chosen class IDs as a comma-separated string in mID_lops and
''' shows two grids built from STU_LOP rows with Ra_truong = 0. The left grid lists classes not in
''' that string, narrowed by whichever combos have text. The right grid lists classes in it. The He,
''' Khoa and Khoa_hoc combos cascade, each refilling the next and then calling LoadDSLop. Add
''' appends checked IDs and Remove drops them, and each then rebuilds both grids. Save sets Tag to
''' True and Exit sets it to False before closing, so the caller can read ID_lops afterwards.
''' </summary>
Public Class lorlaVia_ChonLops
    ''' <summary>
    ''' Gates the He and Khoa change handlers. It stays False during Fill on load and is reset to
    ''' False around each FillCombo, so filling a combo does not trigger its handler's own query.
    ''' </summary>
    Private mLoader As Object = False
    ''' <summary>
    ''' The first list element is never removed by btnRemove_Click, so the IN (...) lists built from
    ''' this string are never empty.
    ''' </summary>
    Private mID_lops As String = "0"
    Private mdtLop As DataTable

    Public Property ID_lops As String
        Get
            Return mID_lops
        End Get
        Set(ByVal value As String)
            mID_lops = value
        End Set
    End Property

    Private Sub lorlaVia_ChonLops_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Fill()
        ' Set only after Fill, so the cmbHe change that filling may raise is ignored, and this
        ' explicit LoadDSLop applies the initial filter.
        mLoader = True
        LoadDSLop()
    End Sub

    Private Sub Fill()
        Dim str As String = _
            "SELECT DISTINCT h.ID_he,h.Ten_he FROM STU_He h JOIN STU_LOP l ON l.ID_he = h.ID_he AND l.Ra_truong = 0"
        mdlCommon.FillCombo(cmbHe, str)
    End Sub

    Sub New(ByVal ID_lops As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        mID_lops = ID_lops
    End Sub

    Public Sub LoadDSLop()
        Dim strSQL As String

        strSQL = "Select * FROM STU_LOP WHERE Ra_truong = 0"
        Dim dtData As DataTable = ESSConnect.Connect.SelectTable(strSQL)
        Dim dv As DataView
        dv = dtData.DefaultView
        Dim str As String
        ' Starting with 1=1 lets every optional condition begin with AND.
        str = "1=1 "
        If cmbHe.Text <> "" Then
            str += " AND ID_he = " & cmbHe.SelectedValue
        End If
        If cmbKhoa.Text <> "" Then
            str += " AND ID_khoa = " & cmbKhoa.SelectedValue
        End If
        If cmbKhoa_hoc.Text <> "" Then
            str += " AND Khoa_hoc = " & cmbKhoa_hoc.SelectedValue
        End If
        ' Builds a DataView RowFilter in memory. For example, mID_lops "0,12" with no combo text
        ' gives "1=1  AND ID_lop NOT IN (0,12)".
        str += " AND ID_lop NOT IN (" & mID_lops & ")"
        dv.RowFilter = str
        ' ToTable copies the filtered rows into a new table, so the Chon checkbox column is added
        ' to that copy.
        dtData = dv.ToTable()
        dtData.Columns.Add("Chon", GetType(Boolean))
        For Each row As DataRow In dtData.Rows
            row("Chon") = False
        Next
        grcDanhSachLop.DataSource = dtData

        ' Same list, but queried from the database for the selected grid. Chon defaults to False
        ' for these rows.
        Dim dtChon As DataTable = ESSConnect.Connect.SelectTable("Select * FROM STU_Lop WHERE Ra_truong=0 AND ID_lop IN (" & mID_lops & ")")
        dtChon.Columns.Add(New DataColumn("Chon", GetType(Boolean)) With {.DefaultValue = False})
        grcDanhSachLopChon.DataSource = dtChon

    End Sub

    Private Sub cmbHe_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbHe.SelectedIndexChanged
        If mLoader Then
            Dim strSQL As String = "SELECT DISTINCT k.ID_khoa,k.Ten_khoa FROM STU_Khoa k JOIN STU_LOP l ON l.ID_he = " & _
                                   cmbHe.SelectedValue & " AND l.ID_khoa = k.ID_khoa AND l.Ra_truong = 0"
            ' Suppresses handler reloads while cmbKhoa is refilled, so LoadDSLop runs once below.
            mLoader = False
            mdlCommon.FillCombo(cmbKhoa, strSQL)
            mLoader = True
            LoadDSLop()
        End If
    End Sub

    Private Sub cmbKhoa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbKhoa.SelectedIndexChanged
        If mLoader Then
            Dim strSQL As String = _
                "SELECT DISTINCT l.Khoa_hoc, l.Khoa_hoc AS Khoa_hoc_text FROM  STU_LOP l WHERE l.ID_he = " & cmbHe.SelectedValue & " AND l.ID_khoa = " & _
                cmbKhoa.SelectedValue & " AND l.Ra_truong = 0"
            mLoader = False
            mdlCommon.FillCombo(cmbKhoa_hoc, strSQL)
            mLoader = True
            LoadDSLop()
        End If
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try
            Dim dt As DataTable = grcDanhSachLop.DataSource
            ' Only reads rows. IDs already in the list are filtered out of this grid, so appended
            ' IDs do not repeat.
            For i As Integer = dt.Rows.Count - 1 To 0 Step -1
                If dt.Rows(i).Item("Chon") Then
                    mID_lops += "," & dt.Rows(i).Item("ID_lop")
                End If
            Next
            LoadDSLop()
            Refresh()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        Try
            Dim dt As DataTable = grcDanhSachLopChon.DataSource
            For i As Integer = dt.Rows.Count - 1 To 0 Step -1
                If dt.Rows(i).Item("Chon") Then
                    Dim strItem = dt.Rows(i).Item("ID_lop").ToString
                    Dim parts As List(Of String) = mID_lops.Split(","c).ToList()
                    ' Stops at index 1, so the leading element survives. For example, "0,5,7" with
                    ' 7 checked becomes "0,5".
                    For j As Integer = parts.Count - 1 To 1 Step -1
                        If parts(j) = strItem Then parts.RemoveAt(j)
                    Next
                    mID_lops = String.Join(",", parts)
                End If
            Next

            LoadDSLop()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnLuu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLuu.Click
        mID_lops = mID_lops
        ' True tells the caller the selection was confirmed.
        Me.Tag = True
        Me.Close()
    End Sub

    Private Sub cmbKhoa_hoc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbKhoa_hoc.SelectedIndexChanged
        ' Not gated by mLoader, so this also reloads when cmbKhoa_hoc is refilled.
        LoadDSLop()
    End Sub

    Private Sub btnThoat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnThoat.Click
        Me.Tag = False
        Me.Close()
    End Sub

    Private Sub ckAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckAll.CheckedChanged
        Try
            Dim dtData As DataTable = grcDanhSachLop.DataSource
            ' Copies the header checkbox state into Chon on every row of the available grid.
            For Each dr As DataRow In dtData.Rows
                dr.Item("Chon") = ckAll.Checked
            Next
            grcDanhSachLop.DataSource = dtData
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ckAll1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckAll1.CheckedChanged
        Try
            Dim dtData As DataTable = grcDanhSachLopChon.DataSource
            ' Same as above, for the selected grid.
            For Each dr As DataRow In dtData.Rows
                dr.Item("Chon") = ckAll1.Checked
            Next
            grcDanhSachLopChon.DataSource = dtData
        Catch ex As Exception

        End Try
    End Sub
End Class
