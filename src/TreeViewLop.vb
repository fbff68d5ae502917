' Builds and reacts to a four-level tree of classes, grouped by the ID_he, Khoa_hoc and
' ID_chuyen_nganh columns, with one leaf per class. HienThi_ESSTreeView loads the rows the current
' user may access into mdtLop and passes them to TreeView_Lop. TreeView_Lop stores in each node's
' Tag the IDs along its path, joined by "#". On selection, trvLop_AfterSelect splits that Tag and
' uses the number of parts to tell the level. It then fills the fields from matching rows and
' raises TreeNodeSelected_, so handlers read the read-only properties only after they are updated.
Imports ESS.Bussines
Public Class TreeViewLop
    Private mdtLop As DataTable
    Private mID_he As Int32 = 0
    Private mTen_he As String = ""
    Private mID_khoa As Int32 = 0
    Private mTen_khoa As String = ""
    Private mKhoa_hoc As Int32 = 0
    Private mNien_khoa As String = ""
    Private mID_chuyen_nganh As Int32 = 0
    Private mChuyen_nganh As String = ""
    Private mTen_lop As String = ""
    ''' <summary>
    ''' Comma-separated ID_lop values for the current selection, with no trailing comma; it is empty
    ''' when a course or major matched no rows.
    ''' </summary>
    Private mID_lop_list As String = ""
    Private mID_dt_list As String = ""
    ''' <summary>
    ''' Holds the highlighted node so its back color can be reset on the next selection; it starts
    ''' as a detached node, so the first reset changes nothing on screen.
    ''' </summary>
    Private mNode As New TreeNode
    ''' <summary>
    ''' Raised once at the end of each selection, after the fields for that level have been set.
    ''' </summary>
    Public Event TreeNodeSelected_()
#Region "Procedures"
    Private Sub trvLop_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvLop.AfterSelect

        If (e.Node Is Nothing) Then Return
        Dim arr() As String, i As Int32
        ' Tags hold 1, 2, 3 or 5 parts, for a system, course, major or class node; for example,
        ' "2#15#7#120#3" is a class with ID_lop 120 and ID_dt 3.
        arr = Split(e.Node.Tag, "#")
        ' The old node gets the tree's background before mNode moves to the new one; swapping
        ' these lines would leave the old highlight in place.
        mNode.BackColor = trvLop.BackColor
        mNode = e.Node
        mNode.BackColor = Color.DeepSkyBlue
        e.Node.BackColor = Color.FromArgb(100, 0, 102, 204)
        If arr.Length <= 1 Then
            ' chọn hệ
            If arr.Length >= 1 Then mID_he = CInt(arr(0))
            mID_chuyen_nganh = 0
            ' A system node sets both lists to "0" and does not search the rows.
            mID_lop_list = "0"
            mID_dt_list = "0"
        ElseIf arr.Length <= 2 Then
            ' chọn khoá
            If arr.Length >= 1 Then mID_he = CInt(arr(0))
            ' The Tag values are stored first because the row search below compares each row
            ' against them.
            If arr.Length >= 2 Then mKhoa_hoc = CInt(arr(1))
            mID_chuyen_nganh = 0
            mID_lop_list = ""
            mID_dt_list = ""
            ' tìm kiếm
            For i = 0 To dtLop.Rows.Count - 1
                If (dtLop.Rows(i)("ID_he").ToString = mID_he And dtLop.Rows(i)("Khoa_hoc").ToString = mKhoa_hoc) Then
                    mNien_khoa = dtLop.Rows(i)("Nien_khoa").ToString
                    mID_lop_list &= dtLop.Rows(i)("ID_lop").ToString & ","
                    ' Wrapping both sides in commas makes the test match whole IDs only: with the
                    ' list "12," and ID 1, ",12," does not contain ",1,", so 1 is added, while a
                    ' second 12 is skipped.
                    If InStr("," & mID_dt_list, "," & dtLop.Rows(i)("ID_dt").ToString & ",") <= 0 Then mID_dt_list &= dtLop.Rows(i)("ID_dt").ToString & ","
                    mID_he = CInt(dtLop.Rows(i)("ID_he").ToString)
                    mTen_he = dtLop.Rows(i)("Ten_he").ToString
                    mTen_khoa = ""
                    mKhoa_hoc = CInt(dtLop.Rows(i)("Khoa_hoc").ToString)
                    mID_chuyen_nganh = 0
                    mChuyen_nganh = ""
                    mTen_lop = ""
                End If
            Next
            ' Drops the trailing comma, so "5,9," becomes "5,9".
            If mID_lop_list <> "" Then
                mID_lop_list = Mid(mID_lop_list, 1, Len(mID_lop_list) - 1)
            End If
            If mID_dt_list <> "" Then
                mID_dt_list = Mid(mID_dt_list, 1, Len(mID_dt_list) - 1)
            End If
        ElseIf arr.Length <= 3 Then
            ' chọn chuyên ngành
            mID_he = CInt(arr(0))
            mKhoa_hoc = CInt(arr(1))
            mID_chuyen_nganh = CInt(arr(2))
            mID_lop_list = ""
            mID_dt_list = ""
            ' tìm kiếm
            For i = 0 To dtLop.Rows.Count - 1
                ' Same search as for a course, narrowed by ID_chuyen_nganh; it also fills Ten_khoa
                ' and Chuyen_nganh from the row.
                If (dtLop.Rows(i)("ID_he").ToString = mID_he And dtLop.Rows(i)("Khoa_hoc").ToString = mKhoa_hoc And dtLop.Rows(i)("ID_chuyen_nganh").ToString = mID_chuyen_nganh) Then
                    mNien_khoa = dtLop.Rows(i)("Nien_khoa").ToString
                    mID_lop_list &= dtLop.Rows(i)("ID_lop").ToString & ","
                    If InStr("," & mID_dt_list, "," & dtLop.Rows(i)("ID_dt").ToString & ",") <= 0 Then mID_dt_list &= dtLop.Rows(i)("ID_dt").ToString & ","
                    mID_he = CInt(dtLop.Rows(i)("ID_he").ToString)
                    mTen_he = dtLop.Rows(i)("Ten_he").ToString
                    mTen_khoa = dtLop.Rows(i)("Ten_khoa").ToString
                    mKhoa_hoc = CInt(dtLop.Rows(i)("Khoa_hoc").ToString)
                    mID_chuyen_nganh = CInt(dtLop.Rows(i)("ID_chuyen_nganh").ToString)
                    mChuyen_nganh = dtLop.Rows(i)("Chuyen_nganh").ToString
                    mTen_lop = ""
                End If
            Next
            If mID_lop_list <> "" Then
                mID_lop_list = Mid(mID_lop_list, 1, Len(mID_lop_list) - 1)
            End If
            If mID_dt_list <> "" Then
                mID_dt_list = Mid(mID_dt_list, 1, Len(mID_dt_list) - 1)
            End If
        Else
            ' chọn lớp
            mID_lop_list = arr(3).ToString
            mID_dt_list = arr(4).ToString
            ' tìm kiếm
            For i = 0 To dtLop.Rows.Count - 1
                If (dtLop.Rows(i)("ID_lop").ToString = arr(3).ToString) Then
                    mNien_khoa = dtLop.Rows(i)("Nien_khoa").ToString
                    mID_he = CInt(dtLop.Rows(i)("ID_he").ToString)
                    mTen_he = dtLop.Rows(i)("Ten_he").ToString
                    mTen_khoa = dtLop.Rows(i)("Ten_khoa").ToString
                    mKhoa_hoc = CInt(dtLop.Rows(i)("Khoa_hoc").ToString)
                    mID_chuyen_nganh = CInt(dtLop.Rows(i)("ID_chuyen_nganh").ToString)
                    mChuyen_nganh = dtLop.Rows(i)("Chuyen_nganh").ToString
                    mTen_lop = dtLop.Rows(i)("Ten_lop").ToString
                End If
            Next
        End If
        RaiseEvent TreeNodeSelected_()
    End Sub
#End Region
#Region "Hiển thị lớp"
    Public Sub HienThi_ESSTreeView()
        If trvLop Is Nothing Then Exit Sub
        ' Starting with "0" keeps the list non-empty when the user has no class access; access IDs
        ' 4 and 9 give "0,4,9".
        Dim strLop_id As String = "0"
        Dim j As Int32 = 0
        For j = 0 To gobjNguoiDung.LopAaccess.Count - 1
            strLop_id = strLop_id & "," & gobjNguoiDung.LopAaccess.UsersLopAcess(j).ToString
        Next

        Dim Lop_Bussines As New Lop_Bussines(strLop_id, -1, -1, 1)
        ' The rows are used in the order returned, and that order decides the tree's grouping.
        mdtLop = Lop_Bussines.Danh_sach_lop_dang_hoc()
        TreeView_Lop(trvLop, mdtLop)
    End Sub
    ''' <summary>
    ''' Builds the tree in one pass, opening a new group node whenever ID_he, Khoa_hoc or
    ''' ID_chuyen_nganh differs from the previous row. Rows must therefore arrive grouped by those
    ''' columns, or the same group appears more than once.
    ''' </summary>
    Private Sub TreeView_Lop(ByVal trvLop As TreeView, ByVal dtLop As DataTable, Optional ByVal SelectAll As Boolean = False)
        trvLop.Nodes.Clear()
        Dim mRow As DataRow
        Dim nHe As Int32 = 0, nKhoa_hoc As Int32 = 0, nChuyen_nganh As Int32 = 0
        Dim vi_tri_he As Int32 = -1, vi_tri_khoa_hoc As Int32 = -1
        Dim vi_tri_chuyen_nganh As Int32 = -1, vi_tri_lop As Int32 = -1
        Dim bIsID_khoa_new As Boolean = False
        Dim mNode1 As TreeNode = Nothing

        For Each mRow In dtLop.Rows
            ' The remembered values start at 0, so a first row with non-zero IDs opens a node at
            ' every level.
            If Not (nHe = mRow("ID_he")) Then
                vi_tri_he += 1
                trvLop.Nodes.Add("Hệ: " & mRow("Ten_he"))
                trvLop.Nodes(vi_tri_he).Tag = mRow("ID_he")
                trvLop.Nodes(vi_tri_he).ImageIndex = 0
                trvLop.Nodes(vi_tri_he).SelectedImageIndex = 1
                trvLop.Nodes(vi_tri_he).Expand()
                ' Resetting the course index and value makes the next check open a course node
                ' under the new system even if Khoa_hoc is unchanged.
                vi_tri_khoa_hoc = -1
                nKhoa_hoc = 0
            End If
            If Not (nKhoa_hoc = mRow("Khoa_hoc")) Then
                vi_tri_khoa_hoc += 1
                trvLop.Nodes(vi_tri_he).Nodes.Add("Khoá: " & mRow("Khoa_hoc"))
                trvLop.Nodes(vi_tri_he).Nodes(vi_tri_khoa_hoc).Tag = mRow("ID_he") & "#" & mRow("Khoa_hoc")
                trvLop.Nodes(vi_tri_he).Nodes(vi_tri_khoa_hoc).ImageIndex = 4
                trvLop.Nodes(vi_tri_he).Nodes(vi_tri_khoa_hoc).SelectedImageIndex = 5
                vi_tri_chuyen_nganh = -1
                ' Likewise forces a major node under each new course.
                nChuyen_nganh = 0
            End If
            If Not (nChuyen_nganh = mRow("ID_chuyen_nganh")) Then
                vi_tri_chuyen_nganh += 1
                trvLop.Nodes(vi_tri_he).Nodes(vi_tri_khoa_hoc).Nodes.Add("C.Ngành: " & mRow("Chuyen_nganh"))
                trvLop.Nodes(vi_tri_he).Nodes(vi_tri_khoa_hoc).Nodes(vi_tri_chuyen_nganh).Tag = mRow("ID_he") & "#" & mRow("Khoa_hoc") & "#" & mRow("ID_chuyen_nganh")
                trvLop.Nodes(vi_tri_he).Nodes(vi_tri_khoa_hoc).Nodes(vi_tri_chuyen_nganh).ImageIndex = 6
                trvLop.Nodes(vi_tri_he).Nodes(vi_tri_khoa_hoc).Nodes(vi_tri_chuyen_nganh).SelectedImageIndex = 7
                ' Class positions restart at 0 under each new major and advance after each added
                ' class, so vi_tri_lop points at the node just added.
                vi_tri_lop = 0
            End If
            With mRow
                trvLop.Nodes(vi_tri_he).Nodes(vi_tri_khoa_hoc).Nodes(vi_tri_chuyen_nganh).Nodes.Add(.Item("Ten_lop"))
                trvLop.Nodes(vi_tri_he).Nodes(vi_tri_khoa_hoc).Nodes(vi_tri_chuyen_nganh).Nodes(vi_tri_lop).Tag = mRow("ID_he") & "#" & mRow("Khoa_hoc") & "#" & mRow("ID_chuyen_nganh") & "#" & mRow("ID_lop") & "#" & mRow("ID_dt")
                trvLop.Nodes(vi_tri_he).Nodes(vi_tri_khoa_hoc).Nodes(vi_tri_chuyen_nganh).Nodes(vi_tri_lop).ImageIndex = 8
                trvLop.Nodes(vi_tri_he).Nodes(vi_tri_khoa_hoc).Nodes(vi_tri_chuyen_nganh).Nodes(vi_tri_lop).SelectedImageIndex = 8
                vi_tri_lop += 1
            End With
            ' Remembers this row's group values for the comparisons on the next row.
            nHe = mRow("ID_he") : nKhoa_hoc = mRow("khoa_hoc")
            nChuyen_nganh = mRow("ID_chuyen_nganh")
        Next
    End Sub
#End Region
#Region "Property"
    ''' <summary>
    ''' AfterSelect searches this table, so replacing it changes which rows a selection reads.
    ''' </summary>
    Public Property dtLop() As DataTable
        Get
            Return mdtLop
        End Get
        Set(ByVal Value As DataTable)
            mdtLop = Value
        End Set
    End Property
    Public ReadOnly Property ID_he() As Int32
        Get
            Return mID_he
        End Get
    End Property

    Public ReadOnly Property Ten_he() As String
        Get
            Return mTen_he
        End Get
    End Property
    Public ReadOnly Property ID_khoa() As Int32
        Get
            Return mID_khoa
        End Get
    End Property

    Public ReadOnly Property Ten_khoa() As String
        Get
            Return mTen_khoa
        End Get
    End Property
    Public ReadOnly Property Khoa_hoc() As Int32
        Get
            Return mKhoa_hoc
        End Get
    End Property
    Public ReadOnly Property ID_chuyen_nganh() As Int32
        Get
            Return mID_chuyen_nganh
        End Get
    End Property

    Public ReadOnly Property Chuyen_nganh() As String
        Get
            Return mChuyen_nganh
        End Get
    End Property

    Public ReadOnly Property Nien_khoa() As String
        Get
            Return mNien_khoa
        End Get
    End Property

    Public ReadOnly Property Ten_lop() As String
        Get
            Return mTen_lop
        End Get
    End Property
    Public ReadOnly Property ID_lop_list() As String
        Get
            Return mID_lop_list
        End Get
    End Property
    Public ReadOnly Property ID_dt_list() As String
        Get
            Return mID_dt_list
        End Get
    End Property
    ''' <summary>
    ''' Builds a caption from the selected node's path, so a node must be selected before this is
    ''' read.
    ''' </summary>
    Public ReadOnly Property Tieu_de() As String
        Get
            Dim arr() As String, strLop As String = ""
            ' Splits on "\", the tree's path separator; a class node's path gives four parts.
            arr = Split(trvLop.SelectedNode.FullPath, "\")
            ' For a class node, the first three parts are joined with ", " and the class name gets
            ' a "Lớp: " prefix; for example, "Hệ: A\Khoá: 15\C.Ngành: B\L1" becomes "Hệ: A, Khoá:
            ' 15, C.Ngành: B, Lớp: L1".
            If arr.Length > 3 Then
                Dim j As Int32
                For j = 0 To arr.Length - 2
                    strLop &= arr(j) & ", "
                Next
                strLop &= "Lớp: " & arr(3)
            Else
                Dim j As Int32
                For j = 0 To arr.Length - 1
                    strLop &= arr(j) & ", "
                Next
                If strLop <> "" Then
                    ' Removes the final ", " left by the loop, so a course node gives "Hệ: A,
                    ' Khoá: 15".
                    strLop = Mid(strLop, 1, Len(strLop) - 2)
                End If
            End If
            Return strLop
        End Get
    End Property
#End Region

End Class
