Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports ESS.Bussines
Imports ESSUtility

Partial Module mdlCommon
    ''' <summary>The ministry, the school and the place of signing that the reports print (SYS_ThamSoBaoCao).</summary>
    Public ReadOnly Property gTieu_de_ten_bo As String
        Get
            Return ESSReports.ReportModel2.Tieu_de_ten_bo
        End Get
    End Property

    Public ReadOnly Property gTieu_de_ten_truong As String
        Get
            Return ESSReports.ReportModel2.Tieu_de_ten_truong
        End Get
    End Property

    Public ReadOnly Property gTieu_de_noi_ki As String
        Get
            Return ESSReports.ReportModel2.Tieu_de_noi_ki
        End Get
    End Property

    ''' <summary>
    ''' Writes the table (column names first) to an Excel file (.xls, or .xlsx by its name); with no
    ''' file name a save dialog asks for one. With bMo_file the file is opened afterwards.
    ''' </summary>
    Public Sub ExportToExcel(ByVal dt As DataTable, ByVal bMo_file As Boolean, ByVal sFileName As String)
        Dim file As String = New ExportCommon().ExportToExcel(dt.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName).ToList(),
                                                              dt.Rows.Cast(Of DataRow).Select(Function(r) r.ItemArray.Select(Function(v) v.ToString()).ToList()),
                                                              sFileName, 1, 1, "Times New Roman", 11)
        If bMo_file AndAlso file <> "" Then Process.Start(file)
    End Sub

    ''' <summary>Writes what the grid's view shows to an Excel file; with no file name a save dialog asks for one.</summary>
    Public Sub ExportToExcel(ByVal grid As GridControl, ByVal sFileName As String)
        Call New ExportCommon().ExportFromDevGridViewToExcel(CType(grid.MainView, GridView), sFileName, 1, 1, "Times New Roman", 11)
    End Sub

    Public Sub ExportToExcel(ByVal view As GridView)
        Call New ExportCommon().ExportFromDevGridViewToExcel(view, "", 1, 1, "Times New Roman", 11)
    End Sub

    ''' <summary>The rows the view shows (after its filter), as a view of their own.</summary>
    Public Function GetFilteredGirdView(ByVal view As GridView) As DataView
        Dim source As DataView = CType(view.DataSource, DataView)
        Dim dt As DataTable = source.Table.Clone()
        For i As Integer = 0 To view.RowCount - 1
            dt.ImportRow(view.GetDataRow(i))
        Next
        Return dt.DefaultView
    End Function

    ''' <summary>The plain look of the screens' grids: no rows added or deleted by hand, whole rows selected, alternate rows shaded.</summary>
    Public Sub SetUpDataGridView(ByVal grd As DataGridView)
        grd.AllowUserToAddRows = False
        grd.AllowUserToDeleteRows = False
        grd.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        grd.BackgroundColor = Color.White
        grd.AlternatingRowsDefaultCellStyle.BackColor = Color.AliceBlue
        ' A tick goes through to the bound row at once, as on the DevExpress grids (a toolbar button takes no focus to end its edit).
        AddHandler grd.CellContentClick, Sub() If TypeOf grd.CurrentCell Is DataGridViewCheckBoxCell Then grd.EndEdit()
    End Sub

    ''' <summary>Shows the wait window over the form with the message, until Close_WaitForm.</summary>
    Public Sub Show_WaitForm(ByVal frm As Form, ByVal msg As String)
        SplashScreenManager.ShowForm(frm, GetType(WaitForm), True, True, False)
        SplashScreenManager.Default.SetWaitFormDescription(msg)
    End Sub

    Public Sub Close_WaitForm()
        SplashScreenManager.CloseForm(False)
    End Sub

    ''' <summary>For KeyPress: True (drop the key) unless it is a digit, a control key or one of the extra characters.</summary>
    Public Function HandleNumberKey(ByVal key As Char, ByVal extra As String) As Boolean
        Return Not (Char.IsDigit(key) OrElse Char.IsControl(key) OrElse extra.IndexOf(key) >= 0)
    End Function

    ''' <summary>
    ''' Fills a combo from a table, as FillCombo, so that HandleCombo_TextUpdate can narrow it as the
    ''' user types; the values are text, as its caller selects them by an id given as text.
    ''' </summary>
    Public Sub FillCombo_V2(ByVal cbo As ComboBox, ByVal dt As DataTable)
        Dim text As DataTable = dt.Clone()
        text.Columns(0).DataType = GetType(String)
        For Each r As DataRow In dt.Rows
            text.ImportRow(r)
        Next
        FillCombo(cbo, New DataView(text))
    End Sub

    ''' <summary>Narrows a combo filled by FillCombo_V2 to the items whose text contains what is typed, and drops the list down.</summary>
    Public Sub HandleCombo_TextUpdate(ByVal cbo As ComboBox)
        Dim text As String = cbo.Text
        Dim dv As DataView = CType(cbo.DataSource, DataView)
        dv.RowFilter = "[" & cbo.DisplayMember & "] LIKE '%" & text.Replace("'", "''").Replace("[", "[[]").Replace("%", "[%]").Replace("*", "[*]") & "%'"
        cbo.DroppedDown = True
        cbo.Text = text
        cbo.SelectionStart = text.Length
    End Sub

    ''' <summary>The years of intake: last year, this year (selected) and next year.</summary>
    Public Sub Add_Nam_Tiep_Nhan_HS(ByVal cbo As ComboBox)
        FillList(cbo, Enumerable.Range(Today.Year - 1, 3), Function(y) y.ToString(), Today.Year)
    End Sub

    ''' <summary>
    ''' School years "yyyy-yyyy" (value: the first year) from the intake of the oldest cohort among
    ''' the user's classes studying to the running one (selected); ten years back without classes.
    ''' </summary>
    Public Sub Add_Namhoc_ByKhoa(ByVal cbo As ComboBox)
        Dim nam As Integer = NamHocHienTai()
        Dim dau As Integer = nam - 10
        Dim nam_vao = New Lop_Bussines(gobjNguoiDung.dsID_lop, 0, -1, 1).Danh_sach_lop_dang_hoc().Rows.Cast(Of DataRow) _
            .Select(Function(r) Val(Left(r("Nien_khoa").ToString(), 4))).Where(Function(y) y > 0).ToList()
        If nam_vao.Count > 0 Then dau = CInt(Math.Min(nam_vao.Min(), nam))
        FillList(cbo, Enumerable.Range(dau, nam - dau + 1), Function(y) y & "-" & (y + 1), nam)
    End Sub

    ''' <summary>
    ''' A whole number in Vietnamese words, first letter capitalised: 21 "Hai mươi mốt", 105 "Một
    ''' trăm linh năm", 1000005 "Một triệu không trăm linh năm". A fraction is dropped.
    ''' </summary>
    Public Function ChuyenChu(ByVal So As String) As String
        Dim so_nguyen As Decimal = Math.Truncate(CDec(So))
        Dim am As Boolean = so_nguyen < 0
        Dim digits As String = Math.Abs(so_nguyen).ToString("0")
        If digits = "0" Then Return "Không"
        digits = digits.PadLeft(((digits.Length + 2) \ 3) * 3, "0"c)
        Dim nhom_count As Integer = digits.Length \ 3
        Dim words As New List(Of String)
        For g As Integer = 0 To nhom_count - 1
            Dim nhom As String = digits.Substring(g * 3, 3)
            If nhom = "000" Then Continue For
            Dim bac As Integer = nhom_count - 1 - g
            words.Add(DocBaSo(nhom, words.Count > 0))
            If bac Mod 3 = 1 Then words.Add("nghìn")
            If bac Mod 3 = 2 Then words.Add("triệu")
            For t As Integer = 1 To bac \ 3
                words.Add("tỷ")
            Next
        Next
        Dim text As String = If(am, "âm ", "") & String.Join(" ", words.Where(Function(w) w <> ""))
        Return Char.ToUpper(text(0)) & text.Substring(1)
    End Function

    ''' <summary>Three digits in words; after a higher group the hundreds and "linh" are always read.</summary>
    Private Function DocBaSo(ByVal nhom As String, ByVal sau_nhom_khac As Boolean) As String
        Dim chu() As String = {"không", "một", "hai", "ba", "bốn", "năm", "sáu", "bảy", "tám", "chín"}
        Dim tram As Integer = AscW(nhom(0)) - 48, chuc As Integer = AscW(nhom(1)) - 48, dv As Integer = AscW(nhom(2)) - 48
        Dim words As New List(Of String)
        If tram > 0 OrElse sau_nhom_khac Then words.Add(chu(tram) & " trăm")
        If chuc = 0 Then
            If dv > 0 AndAlso words.Count > 0 Then words.Add("linh")
        ElseIf chuc = 1 Then
            words.Add("mười")
        Else
            words.Add(chu(chuc) & " mươi")
        End If
        If dv = 1 AndAlso chuc >= 2 Then
            words.Add("mốt")
        ElseIf dv = 5 AndAlso chuc >= 1 Then
            words.Add("lăm")
        ElseIf dv > 0 Then
            words.Add(chu(dv))
        End If
        Return String.Join(" ", words)
    End Function
End Module
