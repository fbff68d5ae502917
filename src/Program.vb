Imports System.Data.SqlClient
Imports ESSConnect

''' <summary>
''' The start: reads My.Settings, opens the database, loads the signed-in user and opens the
''' screen named by the first argument inside the main window (further arguments: the values of
''' its constructor or else of its ShowDialog, or Name=Value for its public fields).
''' </summary>
Public Module Program
    Public Sub Main(ByVal args As String())
        If args.Length = 0 Then
            Console.WriteLine("MeldaDex SCREEN — the screens it can open:")
            For Each name As String In ScreenNames()
                Console.WriteLine("  " & name)
            Next
            Return
        End If
        Dim screenType As Type = GetType(Program).Assembly.GetType("MeldaDex." & args(0), False, True)
        If screenType Is Nothing OrElse Not GetType(Form).IsAssignableFrom(screenType) Then
            Console.WriteLine("No screen named " & args(0) & "; run without arguments for the list.")
            Environment.ExitCode = 1
            Return
        End If
        Application.EnableVisualStyles()
        Connect.ConnectionString = My.Settings.ConnectionString
        LoadUser(My.Settings.UserName)
        gFunctionID = FunctionID(screenType.Name)
        ' The further arguments are the values of the screen's constructor (a dialog's: lorlaVia_ChonLops 0,3),
        ' but those Name=Value that name a public field set it once the screen is made (lorlaViaChonNamKy Type=3).
        ' Values no constructor takes go to a ShowDialog that takes them, the entry of a dialog whose
        ' opener passes what it shows (lorlaVia_NgoaiTruXemQuaTrinh 2 "Trần Thị Bình").
        Dim field = Function(arg As String) If(arg.Contains("="), screenType.GetField(arg.Split("="c)(0), Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.IgnoreCase), Nothing)
        Dim values As String() = args.Skip(1).Where(Function(arg) field(arg) Is Nothing).ToArray()
        Dim ctor = screenType.GetConstructors().FirstOrDefault(Function(c) c.GetParameters().Length = values.Length)
        Dim dialog = If(ctor Is Nothing, screenType.GetMethods().FirstOrDefault(Function(m) m.Name = "ShowDialog" AndAlso m.GetParameters().Length = values.Length), Nothing)
        Dim frm As Form = CType(If(ctor IsNot Nothing, ctor.Invoke(Typed(values, ctor)), Activator.CreateInstance(screenType, If(dialog Is Nothing, values, {}))), Form)
        For Each arg As String In args.Skip(1).Where(Function(a) field(a) IsNot Nothing)
            field(arg).SetValue(frm, Convert.ChangeType(arg.Substring(arg.IndexOf("="c) + 1), field(arg).FieldType))
        Next
        If dialog IsNot Nothing Then AddHandler My.Forms.lorlaVia_Main.Shown, Sub() dialog.Invoke(frm, Typed(values, dialog))
        My.Forms.lorlaVia_Main.Show()
        If dialog Is Nothing Then
            frm.MdiParent = My.Forms.lorlaVia_Main
            frm.Show()
        End If
        Application.Run(My.Forms.lorlaVia_Main)
    End Sub

    ''' <summary>The values as the types of the method's parameters.</summary>
    Private Function Typed(ByVal values As String(), ByVal method As Reflection.MethodBase) As Object()
        ' A DataTable takes the rows of the SELECT given (lorlaVia_DSSV_ThieuGiayTo "SELECT ...").
        Return values.Select(Function(v, i) If(method.GetParameters()(i).ParameterType Is GetType(DataTable), Connect.SelectTable(v), Convert.ChangeType(v, method.GetParameters()(i).ParameterType))).ToArray()
    End Function

    ''' <summary>The forms of the program that open without arguments, by class name.</summary>
    Public Function ScreenNames() As List(Of String)
        Return (From t In GetType(Program).Assembly.GetTypes()
                Where GetType(Form).IsAssignableFrom(t) AndAlso Not t.IsAbstract AndAlso t IsNot GetType(lorlaVia_Main) AndAlso
                      t.GetConstructor(Type.EmptyTypes) IsNot Nothing
                Order By t.Name Select t.Name).ToList()
    End Function

    ''' <summary>
    ''' Loads the user of that name into gobjNguoiDung, with the classes and roles; an unknown
    ''' user ends the start.
    ''' </summary>
    Public Sub LoadUser(ByVal userName As String)
        Dim dt As DataTable = Connect.SelectTableSP("SYS_NguoiDung_Load", New SqlParameter("@UserName", userName))
        If dt.Rows.Count = 0 Then Throw New ApplicationException("Người dùng '" & userName & "' không có trong SYS_NguoiDung")
        Dim r As DataRow = dt.Rows(0)
        gobjNguoiDung.UserID = CInt(r("UserID"))
        gobjNguoiDung.UserName = CStr(r("UserName"))
        gobjNguoiDung.FullName = r("FullName").ToString()
        gobjNguoiDung.UserGroup = CInt(r("UserGroup"))
        gobjNguoiDung.ID_phong = CInt(r("ID_phong"))
        gobjNguoiDung.ID_Bomon = CInt(r("ID_Bomon"))
        gobjNguoiDung.ID_khoa = CInt(r("ID_khoa"))
        gobjNguoiDung.LopAaccess.Clear()
        For Each l As DataRow In Connect.SelectTableSP("SYS_NguoiDung_Lop_Load", New SqlParameter("@UserID", gobjNguoiDung.UserID)).Rows
            gobjNguoiDung.LopAaccess.Add(CInt(l("ID_lop")))
        Next
        gobjNguoiDung.ESSVaiTro.Clear()
        For Each v As DataRow In Connect.SelectTableSP("SYS_NguoiDung_VaiTro_Load", New SqlParameter("@UserID", gobjNguoiDung.UserID)).Rows
            gobjNguoiDung.ESSVaiTro.Add(New ESS.Objects.VaiTro With {.ID_vai_tro = CInt(v("ID_vai_tro")), .Ten_vai_tro = v("Ten_vai_tro").ToString()})
        Next
    End Sub

    ''' <summary>The number SYS_ChucNang gives the screen, or 0.</summary>
    Public Function FunctionID(ByVal screenName As String) As Integer
        Dim dt As DataTable = Connect.SelectTableSP("SYS_ChucNang_Find", New SqlParameter("@Ten_man_hinh", screenName))
        If dt.Rows.Count = 0 Then Return 0
        Return CInt(dt.Rows(0)(0))
    End Function
End Module
