Imports System.Data.SqlClient
Imports ESS.Objects

Partial Module mdlCommon
    ''' <summary>The signed-in user, loaded by the start.</summary>
    Public gobjNguoiDung As New NguoiDung
    ''' <summary>The function (screen) now open, as SYS_ChucNang numbers it; set by the start.</summary>
    Public gFunctionID As Integer = 0
    ''' <summary>The two ends of the gradient that the screens paint behind their controls.</summary>
    Public gBgColor1 As Color = Color.White
    Public gBgColor2 As Color = Color.LightSteelBlue
    ''' <summary>This subsystem's number in SYS_SuKienNguoiDung.ID_phan_he.</summary>
    Friend Const ID_PHAN_HE As Byte = 11

    ''' <summary>
    ''' Fills a combo from a DataTable, a DataView or a SELECT: the value is valueMember (else
    ''' the first column), the text displayMember (else the second column, or the first).
    ''' </summary>
    Public Sub FillCombo(ByVal cbo As ComboBox, ByVal source As Object, Optional ByVal valueMember As String = "", Optional ByVal displayMember As String = "")
        If TypeOf source Is String Then source = Connect.SelectTable(CStr(source))
        Dim dt As DataTable = If(TypeOf source Is DataView, CType(source, DataView).Table, CType(source, DataTable))
        If valueMember = "" Then valueMember = dt.Columns(0).ColumnName
        If displayMember = "" Then displayMember = dt.Columns(Math.Min(1, dt.Columns.Count - 1)).ColumnName
        cbo.DataSource = Nothing
        cbo.DisplayMember = displayMember
        cbo.ValueMember = valueMember
        cbo.DataSource = source
    End Sub

    ''' <summary>Marks a control with an error message beside it and puts the focus on it.</summary>
    Public Sub SetErrPro(ByVal ctl As Control, ByVal ep As ErrorProvider, ByVal msg As String, Optional ByVal align As ErrorIconAlignment = ErrorIconAlignment.MiddleLeft)
        ep.SetIconAlignment(ctl, align)
        ep.SetError(ctl, msg)
        ctl.Focus()
    End Sub

    ''' <summary>
    ''' Enables the buttons (Save, Add, Edit, Delete, in that order; Nothing where a screen has
    ''' none) as far as SYS_QuyenTruyCap gives the user those rights on the current function.
    ''' </summary>
    Public Sub SetQuyenTruyCap(ByVal cmdLuu As Object, ByVal cmdThem As Object, ByVal cmdSua As Object, ByVal cmdXoa As Object)
        Dim dt As DataTable = Connect.SelectTableSP("SYS_QuyenTruyCap_Load", New SqlParameter() {
            New SqlParameter("@UserID", gobjNguoiDung.UserID), New SqlParameter("@ID_chuc_nang", gFunctionID)})
        Dim buttons() As Object = {cmdLuu, cmdThem, cmdSua, cmdXoa}
        Dim rights() As String = {"Luu", "Them", "Sua", "Xoa"}
        For i As Integer = 0 To 3
            If buttons(i) IsNot Nothing Then buttons(i).Enabled = dt.Rows.Count > 0 AndAlso CInt(dt.Rows(0)(rights(i))) = 1
        Next
    End Sub

    ''' <summary>Writes a user event of the current function to SYS_SuKienNguoiDung.</summary>
    Public Sub SaveLog(ByVal loai As LoaiSuKien, ByVal noiDung As String)
        Connect.ExecuteSP("SYS_SuKienNguoiDung_Insert", New SqlParameter() {
            New SqlParameter("@UserName", gobjNguoiDung.UserName), New SqlParameter("@May_tram", Environment.MachineName),
            New SqlParameter("@Noi_dung", noiDung), New SqlParameter("@Chuc_nang", gFunctionID),
            New SqlParameter("@ID_phan_he", CInt(ID_PHAN_HE)), New SqlParameter("@Loai_su_kien", CInt(loai))})
    End Sub

    ''' <summary>The first year of the school year now running (it starts in August).</summary>
    Private Function NamHocHienTai() As Integer
        Return If(Today.Month >= 8, Today.Year, Today.Year - 1)
    End Function

    ''' <summary>Fills a combo with the values and their texts, selecting the given value.</summary>
    Private Sub FillList(ByVal cbo As ComboBox, ByVal values As IEnumerable(Of Integer), ByVal text As Func(Of Integer, String), ByVal selected As Integer)
        Dim dt As New DataTable
        dt.Columns.Add("Gia_tri", GetType(Integer))
        dt.Columns.Add("Ten", GetType(String))
        For Each v In values
            dt.Rows.Add(v, text(v))
        Next
        FillCombo(cbo, dt)
        cbo.SelectedValue = selected
    End Sub

    ''' <summary>School years "yyyy-yyyy" (value: the first year), the running one selected.</summary>
    Public Sub Add_Namhoc(ByVal cbo As ComboBox)
        Dim nam As Integer = NamHocHienTai()
        FillList(cbo, Enumerable.Range(nam - 10, 12), Function(y) y & "-" & (y + 1), nam)
    End Sub

    ''' <summary>Terms 1 and 2 (value: the term), the running one selected.</summary>
    Public Sub Add_Hocky(ByVal cbo As ComboBox)
        FillList(cbo, {1, 2}, Function(k) k.ToString(), If(Today.Month >= 8 OrElse Today.Month < 2, 1, 2))
    End Sub

    ''' <summary>Years (value and text: the year), this one selected.</summary>
    Public Sub Add_Nam(ByVal cbo As ComboBox)
        FillList(cbo, Enumerable.Range(Today.Year - 10, 12), Function(y) y.ToString(), Today.Year)
    End Sub

    ''' <summary>Clears the choice of the focused combo on the form (the form's KeyDown calls it on Delete).</summary>
    Public Sub HandleCombo_Delkey(ByVal parent As Control)
        For Each ctl As Control In parent.Controls
            If TypeOf ctl Is ComboBox AndAlso ctl.Focused Then ClearCombo(ctl)
            HandleCombo_Delkey(ctl)
        Next
    End Sub

    ''' <summary>Leaves the combo with no choice.</summary>
    Public Sub ClearCombo(ByVal cbo As ComboBox)
        ' Twice: under Mono the first -1 on a bound combo falls back to the first item.
        cbo.SelectedIndex = -1
        cbo.SelectedIndex = -1
    End Sub
End Module
