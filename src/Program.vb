Imports System.Data.SqlClient
Imports ESSConnect

''' <summary>
''' The start: reads My.Settings, opens the database, loads the signed-in user and opens the
''' screen named by the first argument inside the main window.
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
        ' The further arguments are the values of the screen's constructor (a dialog's: lorlaVia_ChonLops 0,3).
        Dim frm As Form = CType(Activator.CreateInstance(screenType, args.Skip(1).ToArray()), Form)
        My.Forms.lorlaVia_Main.Show()
        frm.MdiParent = My.Forms.lorlaVia_Main
        frm.Show()
        Application.Run(My.Forms.lorlaVia_Main)
    End Sub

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
