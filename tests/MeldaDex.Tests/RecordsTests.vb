Imports System.Drawing
Imports System.Net
Imports System.Reflection
Imports MeldaDex

''' <summary>
''' Student records: ID cards (CCCD), student cards, military service, alumni and admission
''' documents, through their screens.
''' </summary>
Public Class RecordsTests

    ''' <summary>
    ''' K60A (SV01 An, SV02 Bình) and K60B (SV03 Cường) studying, K55A (SV04 Đức) left school;
    ''' SV02 registered for military service. Signed in as admin on the given screen.
    ''' </summary>
    Private Shared Sub Students(ByVal screen As String)
        ' Students fills every one of these tables. Resetting them all keeps the literal ids in
        ' its inserts (classes 1 to 3, students 1 to 4) equal to the ids the tests query, such as
        ' ID_sv = 1.
        TestDb.Reset("STU_TheSinhVien", "STU_DanhSach", "STU_HoSoSinhVien", "STU_Lop", "STU_He", "STU_Khoa", "STU_Nganh",
                     "STU_ChuyenNganh", "STU_GioiTinh", "dmTrangThaiHoc", "STU_DanhSachCuuSinhVien")
        ' One command carries several inserts separated by semicolons. Only K55A has Ra_truong =
        ' 1, which makes SV04 the graduate in the alumni tests. Only SV02 starts with an NVQS
        ' number, and SV03 and SV04 have no CMND or address.
        Connect.Execute("INSERT INTO STU_He (Ten_he) VALUES ('Chính quy'); INSERT INTO STU_Khoa (Ten_khoa) VALUES ('CNTT');" &
                        "INSERT INTO STU_Nganh (Ten_nganh) VALUES ('Phần mềm'); INSERT INTO STU_ChuyenNganh (Chuyen_nganh, ID_nganh) VALUES ('Ứng dụng', 1);" &
                        "INSERT INTO STU_GioiTinh VALUES (0, 'Nam'), (1, 'Nữ'); INSERT INTO dmTrangThaiHoc VALUES (0, 'Đang học');" &
                        "INSERT INTO STU_Lop (Ten_lop, ID_he, ID_khoa, ID_chuyen_nganh, Khoa_hoc, Nien_khoa, Ra_truong) VALUES " &
                        "('K60A', 1, 1, 1, 60, '2022-2026', 0), ('K60B', 1, 1, 1, 60, '2022-2026', 0), ('K55A', 1, 1, 1, 55, '2017-2021', 1);" &
                        "INSERT INTO STU_HoSoSinhVien (Ma_sv, Ho_ten, Ngay_sinh, ID_gioi_tinh, CMND, Dia_chi_tt, So_Dk_NVQS, Ngay_Dk_NVQS) VALUES " &
                        "('SV01', 'Nguyễn Văn An', '2004-03-02', 0, '111', 'Hà Nội', NULL, NULL), ('SV02', 'Trần Thị Bình', '2004-12-25', 1, '222', 'Huế', 'NV-01', '2024-05-10')," &
                        "('SV03', 'Lê Văn Cường', '2004-07-01', 0, NULL, NULL, NULL, NULL), ('SV04', 'Phạm Minh Đức', '1999-01-15', 0, NULL, NULL, NULL, NULL);" &
                        "INSERT INTO STU_DanhSach (ID_sv, ID_lop) VALUES (1, 1), (2, 1), (3, 2), (4, 3)")
        Program.LoadUser("admin")
        ' Each screen under test sees the function id of its own name in the global gFunctionID,
        ' the same global the print-log screen in FoundationTests filters on.
        gFunctionID = Program.FunctionID(screen)
    End Sub

    ''' <summary>Selects the tree's node of that text (a class, or "Khoá: 60").</summary>
    Private Shared Sub SelectNode(ByVal tree As TreeViewLop, ByVal text As String)
        ' The walk collects nodes depth-first, each parent before its children. The tree nests its
        ' nodes, so searching only the top level would miss the class nodes.
        Dim all As New List(Of TreeNode)
        ' The lambda calls walk from inside itself. This works because walk is already assigned by
        ' the time the lambda first runs.
        Dim walk As Action(Of TreeNodeCollection) = Sub(nodes)
                                                        For Each n As TreeNode In nodes
                                                            all.Add(n)
                                                            walk(n.Nodes)
                                                        Next
                                                    End Sub
        walk(tree.trvLop.Nodes)
        ' First throws when no node has exactly that text, so a mistyped class fails the test at
        ' once. Setting SelectedNode raises the tree's selection events, after which the tests
        ' expect the grid to hold that node's students.
        tree.trvLop.SelectedNode = all.First(Function(n) n.Text = text)
    End Sub

    ''' <summary>Clicks a control that has no PerformClick (a picture).</summary>
    Private Shared Sub ClickOn(ByVal c As Control)
        ' OnClick is protected on Control, so it is looked up with the Instance and NonPublic
        ' flags. Invoking it raises the Click event for controls such as pictures that lack
        ' PerformClick.
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Runs the action and, when a form of type T opens meanwhile, acts on it, then closes it if it
    ''' is still open and disposes of it (Mono's finalizer of a form left undisposed ends the run).
    ''' </summary>
    Private Shared Sub OnDialog(Of T As Form)(ByVal user As UserAtScreen, ByVal act As Action(Of T), ByVal action As Action)
        ' dialog stays Nothing until the first tick that finds a shown T. It serves both as the
        ' "already handled" flag and as the form disposed at the end.
        Dim dialog As T = Nothing
        ' A WinForms Timer ticks through the UI thread's message loop, so its ticks can run while
        ' the action waits on a modal form. Every 150 ms it checks for the dialog.
        Using tm As New Timer With {.Interval = 150}
            AddHandler tm.Tick, Sub()
                                    Dim f As T = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                                    ' Ticks are ignored after the first handling, before any T
                                    ' exists, and while one exists but is not yet shown. This
                                    ' makes act run at most once, and only on a visible form.
                                    If dialog IsNot Nothing OrElse f Is Nothing OrElse Not f.Visible Then Return
                                    dialog = f
                                    act(f)
                                    ' act may already have closed the form, for example through
                                    ' its save button. Close is therefore called only when the
                                    ' form is neither disposed nor hidden.
                                    If Not f.IsDisposed AndAlso f.Visible Then f.Close()
                                End Sub
            tm.Start()
            user.Run(action)
        End Using
        ' The message names the expected form type when no T was seen while the action ran.
        Assert.True(dialog IsNot Nothing, GetType(T).Name & " did not open")
        dialog.Dispose()
    End Sub

    ''' <summary>The row of the first sheet of the Excel file that the click exports (the save dialog answered), its cells joined by "|".</summary>
    Private Shared Function Exported(ByVal click As Action, ByVal row As Integer) As String
        ' The same TempFile path answers the save dialog and is then opened for reading.
        Dim user As New UserAtScreen With {.FileName = TempFile(".xls")}
        user.Run(click)
        ' HSSFWorkbook reads the binary .xls format, which is why the temporary file ends in .xls.
        ' GetRow is zero-based, so row 0 is the first row of the first sheet. StringCellValue
        ' expects text cells.
        Dim cells = New NPOI.HSSF.UserModel.HSSFWorkbook(IO.File.OpenRead(user.FileName)).GetSheetAt(0).GetRow(row).Cells
        ' For example, cells holding SV02, a name and 222 come back as "SV02|name|222". An empty
        ' text cell leaves two bars side by side.
        Return String.Join("|", cells.Select(Function(c) c.StringCellValue))
    End Function

    Private Shared Function Photo() As String
        ' A blank 24 by 32 bitmap is saved as JPEG. Only its size is checked later, on the copy
        ' downloaded from the image server.
        Dim file As String = TempFile(".jpg")
        Using b As New Bitmap(24, 32)
            b.Save(file, Imaging.ImageFormat.Jpeg)
        End Using
        Return file
    End Function

    Private Shared ReadOnly Property ImageServer As String
        Get
            ' This is the base URL from the application's own settings. Tests append a file name
            ' to it both to upload and to download pictures.
            Return Global.MeldaDex.My.MySettings.Default.ImageServerUrl
        End Get
    End Property

    ' ---- ID cards (CCCD) --------------------------------------------------------------------

    <Fact>
    Public Sub CCCD_EditFromTheListSavesTheNumberAndUploadsThePictureToTheImageServer()
        Students("lorlaVia_DanhSachSinhVien_CCCD")
        Dim picture As String = Photo()
        Using f As New lorlaVia_DanhSachSinhVien_CCCD
            f.Show()
            SelectNode(f.trvLop, "K60A")
            ' K60A holds only SV01 and SV02; SV03 belongs to K60B.
            Assert.Equal({"SV01", "SV02"}, CType(f.grvDanhSachSV.DataSource, DataView).Cast(Of DataRowView).Select(Function(r) r("Ma_sv")))
            ' The picture path answers the open-file dialog that clicking the front picture shows.
            Dim user As New UserAtScreen With {.FileName = picture}
            ' cmdEdit opens lorlaVia_CCCD on the focused row 0, and the name box shows it is SV01.
            ' Inside, the test types a number, picks the front photo and saves.
            OnDialog(Of lorlaVia_CCCD)(user, Sub(d)
                                                 Assert.Equal("Nguyễn Văn An", d.txtHoTen.Text)
                                                 d.txtSoCCCD.Text = "001204000111"
                                                 ClickOn(d.Picture_matTruoc)
                                                 d.cmdSave.PerformClick()
                                             End Sub, Sub() f.cmdEdit.PerformClick())
            Assert.Equal({"Đã cập nhật hồ sơ thành công !"}, user.Messages)
            ' Once the dialog has closed, the list must show the new number in row 0 without the
            ' class being selected again.
            Assert.Equal("001204000111", f.grvDanhSachSV.GetRowCellValue(0, "CMND"))
        End Using
        Dim name As String = CStr(TestDb.Scalar("SELECT ImageAnhCMND FROM STU_HoSoSinhVien WHERE ID_sv = 1"))
        ' The stored name is the student id 1, then '_CCCD', then a
        ' year-month-day-hour-minute-second stamp, then '.jpg'. Only the front was picked, so the
        ' back column stays NULL.
        Assert.Matches("^1_CCCD\d{4}-\d\d-\d\d-\d\d-\d\d-\d\d\.jpg$", name)
        Assert.IsType(Of DBNull)(TestDb.Scalar("SELECT ImageAnhCMNDMatSau FROM STU_HoSoSinhVien WHERE ID_sv = 1"))
        ' Downloading that name and decoding it as an image checks both that the upload happened
        ' and that the 24 by 32 size survived.
        Assert.Equal(New Size(24, 32), Image.FromStream(New IO.MemoryStream(New WebClient().DownloadData(ImageServer & name))).Size)
        ' Reopening with the same arguments must load the front picture from the stored name and
        ' leave the back empty.
        Using d As New lorlaVia_CCCD("1", "1", True)
            d.Show()
            Assert.NotNull(d.Picture_matTruoc.Image)
            Assert.Null(d.Picture_MatSau.Image)
        End Using
    End Sub

    <Fact>
    Public Sub CCCD_EmptyName_SaysToFillTheMarkedBoxesAndSavesNothing()
        Students("lorlaVia_DanhSachSinhVien_CCCD")
        Dim user As New UserAtScreen
        Using d As New lorlaVia_CCCD("1", "1", True)
            d.Show()
            ' The name is blank and the number new. Save must refuse with the red-mark message,
            ' and CMND keeps its seeded '111'.
            d.txtHoTen.Text = ""
            d.txtSoCCCD.Text = "999"
            user.Run(Sub() d.cmdSave.PerformClick())
        End Using
        Assert.Equal({"Hãy nhập lại các thông tin trong hộp có dấu đỏ bên cạnh"}, user.Messages)
        Assert.Equal("111", TestDb.Scalar("SELECT CMND FROM STU_HoSoSinhVien WHERE ID_sv = 1"))
    End Sub

    <Fact>
    Public Sub CCCD_StudentWithoutBirthDateOrSex_OpensWithThoseBoxesEmptyAndSavesOnceTheyAreFilled()
        Students("lorlaVia_DanhSachSinhVien_CCCD")
        ' Student 3 loses its birth date and sex, so the dialog opens with an empty sex box and an
        ' unchecked date picker. An unchecked picker means no date.
        Connect.Execute("UPDATE STU_HoSoSinhVien SET Ngay_sinh = NULL, ID_gioi_tinh = NULL WHERE ID_sv = 3")
        Dim user As New UserAtScreen
        Using d As New lorlaVia_CCCD("2", "3", True)
            d.Show()
            Assert.Equal({"Lê Văn Cường", "", "False"}, {d.txtHoTen.Text, d.cmbGioiTinh.Text, d.dtNgaySinh.Checked.ToString()})
            d.txtSoCCCD.Text = "333"
            ' The first save, with only a number typed, is refused. The second, after sex and date
            ' are filled, succeeds. That gives the two messages in this order.
            user.Run(Sub() d.cmdSave.PerformClick())
            d.cmbGioiTinh.Text = "Nam"
            d.dtNgaySinh.Value = #7/1/2004#
            d.dtNgaySinh.Checked = True
            user.Run(Sub() d.cmdSave.PerformClick())
        End Using
        Assert.Equal({"Hãy nhập lại các thông tin trong hộp có dấu đỏ bên cạnh", "Đã cập nhật hồ sơ thành công !"}, user.Messages)
        ' The trailing 0 is the id of 'Nam' in STU_GioiTinh, so the sex box's text is saved as its
        ' id. The birth date comes back in day/month/year order.
        Assert.Equal("333 01/07/2004 0", TestDb.Scalar("SELECT CMND || ' ' || to_char(Ngay_sinh, 'DD/MM/YYYY') || ' ' || ID_gioi_tinh FROM STU_HoSoSinhVien WHERE ID_sv = 3"))
    End Sub

    <Fact>
    Public Sub DanhSachSinhVien_CCCD_ExportsTheListToExcel()
        Students("lorlaVia_DanhSachSinhVien_CCCD")
        Using f As New lorlaVia_DanhSachSinhVien_CCCD
            f.Show()
            SelectNode(f.trvLop, "K60A")
            ' Row index 2 must be SV02 with its birth date as day/month/year text, its class and
            ' its CMND.
            Assert.Equal("SV02|Trần Thị Bình|25/12/2004|K60A|222", Exported(Sub() f.cmdExport.PerformClick(), 2))
        End Using
    End Sub

    <Fact>
    Public Sub DanhSachSinhVien_CCCD_DeleteClearsTheFocusedStudentsCard()
        Students("lorlaVia_DanhSachSinhVien_CCCD")
        ' Student 2 gets an issue date and both image names, so the delete has all four card
        ' columns to clear.
        Connect.Execute("UPDATE STU_HoSoSinhVien SET Ngay_cap = '2020-01-01', ImageAnhCMND = 'a.jpg', ImageAnhCMNDMatSau = 'b.jpg' WHERE ID_sv = 2")
        Dim user As New UserAtScreen With {.Answer = DialogResult.Yes}
        Using f As New lorlaVia_DanhSachSinhVien_CCCD
            f.Show()
            SelectNode(f.trvLop, "K60A")
            ' The delete acts on the focused row, here row 1, which is SV02. It does not act on
            ' ticks.
            FocusRow(f.grcDanhSachSV, 1)
            ' Button.PerformClick does nothing while the button cannot be selected, and a hidden
            ' button cannot be, so the test shows it first.
            f.cmdDelete.Visible = True
            user.Run(Sub() f.cmdDelete.PerformClick())
        End Using
        Assert.Equal({"Bạn có muốn xóa quản lý CCCD không ?", "Bạn đã xóa quản lý CCCD thành công !"}, user.Messages)
        ' count ignores NULLs, so the sum is 0 only when all four card columns of student 2 are
        ' NULL. Student 1's unchanged '111' shows that only the focused student was touched.
        Assert.Equal("0", TestDb.Scalar("SELECT count(CMND) + count(Ngay_cap) + count(ImageAnhCMND) + count(ImageAnhCMNDMatSau) FROM STU_HoSoSinhVien WHERE ID_sv = 2").ToString())
        Assert.Equal("111", TestDb.Scalar("SELECT CMND FROM STU_HoSoSinhVien WHERE ID_sv = 1"))
    End Sub

    <Fact>
    Public Sub QuanLyCCCD_SavesTheCardTyped()
        ' frmQuanLyCCCD saves into its own table, STU_QuanLyCCCD, not into STU_HoSoSinhVien.
        TestDb.Reset("STU_QuanLyCCCD")
        Using f As New frmQuanLyCCCD
            f.Show()
            f.txtHoTen.Text = "Nguyễn Văn An"
            f.txtSoCMND.Text = "001204000111"
            f.dtNgaySinh.Value = #3/2/2021#
            f.cmdSave.PerformClick()
        End Using
        Dim dt As DataTable = Connect.SelectTable("SELECT Ho_ten, So_Cccd, Ngay_sinh FROM STU_QuanLyCCCD")
        ' The date is formatted as day/month/year, so any time part of the stored value does not
        ' affect the comparison.
        Assert.Equal({"Nguyễn Văn An", "001204000111", "02/03/2021"}, {dt.Rows(0)(0), dt.Rows(0)(1), Format(dt.Rows(0)(2), "dd/MM/yyyy")})
    End Sub

    <Fact>
    Public Sub QuanLyCCCD_OpenedByItsNumber_ShowsTheCardAndSavesTheChangesToIt()
        TestDb.Reset("STU_QuanLyCCCD")
        ' Row 1 has image names, while row 2 has empty strings rather than NULLs. A NULL would
        ' turn the whole || expression below NULL. With empty strings, row 2's line ends in two
        ' spaces instead.
        Connect.Execute("INSERT INTO STU_QuanLyCCCD (Ho_ten, So_Cccd, Ngay_sinh, Image_MatTruoc, Image_MatSau) VALUES " &
                        "('Trần Thị Bình', '222', '2004-12-25', 'a.jpg', 'b.jpg'), ('Nguyễn Văn An', '111', '2004-03-02', '', '')")
        ' The argument 1 picks the first row's ID_cccd. Editing its number must leave its image
        ' names and the other row unchanged.
        Using f As New frmQuanLyCCCD(1)
            f.Show()
            Assert.Equal({"Trần Thị Bình", "222", "25/12/2004"}, {f.txtHoTen.Text, f.txtSoCMND.Text, f.dtNgaySinh.Value.ToString("dd/MM/yyyy")})
            f.txtSoCMND.Text = "001304000222"
            f.cmdSave.PerformClick()
        End Using
        Assert.Equal({"1 Trần Thị Bình 001304000222 25/12/2004 a.jpg b.jpg", "2 Nguyễn Văn An 111 02/03/2004  "},
                     Connect.SelectTable("SELECT ID_cccd || ' ' || Ho_ten || ' ' || So_Cccd || ' ' || to_char(Ngay_sinh, 'DD/MM/YYYY') || ' ' || Image_MatTruoc || ' ' || Image_MatSau FROM STU_QuanLyCCCD ORDER BY ID_cccd").
                         Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))))
    End Sub

    ' ---- Student cards ----------------------------------------------------------------------

    Private Shared Function Cards(ByVal ParamArray sql As String()) As lorlaVia_QuanLyTheSinhVien
        ' Each card test starts from the Students data, runs its own SQL, then opens the screen on
        ' K60A. The caller disposes the returned form through Using.
        Students("lorlaVia_QuanLyTheSinhVien")
        For Each s In sql
            Connect.Execute(s)
        Next
        Dim f As New lorlaVia_QuanLyTheSinhVien
        f.Show()
        SelectNode(f.trvLop, "K60A")
        Return f
    End Function

    Private Shared Function Listed(ByVal f As lorlaVia_QuanLyTheSinhVien) As IEnumerable(Of Object)
        ' Codes are read through the grid's DataView, so they follow the view's current filter and
        ' order. ToList freezes them before later clicks change the view.
        Return CType(f.grvDanhSach.DataSource, DataView).Cast(Of DataRowView).Select(Function(r) r("Ma_sv")).ToList()
    End Function

    Private Shared Sub Tick(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView, ByVal row As Integer)
        ' The tick is written straight into the view's Chon cell. The row index follows the view's
        ' order, not the table's.
        CType(view.DataSource, DataView)(row)("Chon") = True
    End Sub

    <Fact>
    Public Sub TheSinhVien_IssuesCardsToTheTickedStudentsWithout()
        Dim user As New UserAtScreen
        Using f = Cards()
            ' This filter is for students without a card, and its save button issues cards. Both
            ' K60A students start out listed.
            f.rbChuaCoThe.PerformClick()
            Assert.Equal("Cấp thẻ", f.cmdSave.Text)
            Assert.Equal({"SV01", "SV02"}, Listed(f))
            Tick(f.grvDanhSach, 0)
            ' After a card is issued for SV01 it leaves this filter and appears under the "has
            ' card" filter with today's issue date.
            user.Run(Sub() f.cmdSave.PerformClick())
            Assert.Equal({"SV02"}, Listed(f))
            f.rbDaCoThe.PerformClick()
            Assert.Equal({"SV01"}, Listed(f))
            Assert.Equal(Today, f.grvDanhSach.GetRowCellValue(0, "Ngay_cap_the_sv"))
        End Using
        Assert.Equal({"Đã cập nhật cấp thẻ cho 1 sinh viên thành công"}, user.Messages)
        ' The ::date cast drops the time of day, so the stored timestamp can be compared with
        ' current_date. Xin_cap_lai = 0 marks a normal issue.
        Assert.Equal(1L, TestDb.Scalar("SELECT count(*) FROM STU_TheSinhVien WHERE ID_sv = 1 AND Ngay_cap_the_sv::date = current_date AND Xin_cap_lai = 0"))
    End Sub

    <Fact>
    Public Sub TheSinhVien_AskingForANewCardListsItForReissueAndIssuingGivesANewOne()
        Dim user As New UserAtScreen
        ' Both students already hold cards, so the screen opens on a filter whose save button
        ' requests a reissue.
        Using f = Cards("INSERT INTO STU_TheSinhVien (ID_sv, Ngay_cap_the_sv) VALUES (1, '2022-09-01'), (2, '2022-09-01')")
            Assert.Equal("Xin cấp lại", f.cmdSave.Text)
            Tick(f.grvDanhSach, 0)
            ' The first save requests a reissue for SV01. The reissue filter then lists only SV01,
            ' and ticking and saving there issues the new card, which empties that list.
            user.Run(Sub() f.cmdSave.PerformClick())
            f.rbXinCapLai.PerformClick()
            Assert.Equal({"SV01"}, Listed(f))
            Tick(f.grvDanhSach, 0)
            user.Run(Sub() f.cmdSave.PerformClick())
            Assert.Empty(Listed(f))
        End Using
        Assert.Equal(2, user.Messages.Count)
        ' Two card rows were seeded, so the expected id 3 means the reissue created a new card
        ' row. Its flag is back to 0.
        Assert.Equal("3|0", TestDb.Scalar("SELECT ID_the_sv || '|' || Xin_cap_lai FROM STU_TheSinhVien WHERE ID_sv = 1"))
    End Sub

    <Fact>
    Public Sub TheSinhVien_DeletesTheTickedCards()
        Dim user As New UserAtScreen
        Using f = Cards("INSERT INTO STU_TheSinhVien (ID_sv) VALUES (1), (2)")
            ' Checking select-all ticks every listed row, so the delete removes both cards.
            f.chkChon_tat_ca.Checked = True
            user.Run(Sub() f.cmdDelete.PerformClick())
            Assert.Empty(Listed(f))
        End Using
        Assert.Equal({"Xóa thành thành công"}, user.Messages)
        Assert.Equal(0L, TestDb.Scalar("SELECT count(*) FROM STU_TheSinhVien"))
    End Sub

    <Fact>
    Public Sub TheSinhVien_NothingTicked_AsksToChooseStudents()
        Dim user As New UserAtScreen
        Using f = Cards()
            f.rbChuaCoThe.PerformClick()
            ' Saving with nothing ticked stops at the prompt and writes no card.
            user.Run(Sub() f.cmdSave.PerformClick())
        End Using
        Assert.Equal({"Vui lòng chọn sinh viên để cập nhật"}, user.Messages)
        Assert.Equal(0L, TestDb.Scalar("SELECT count(*) FROM STU_TheSinhVien"))
    End Sub

    <Fact>
    Public Sub TheSinhVien_PrintsTheTickedCardsWithThePhotoFromTheImageServer()
        ' An HTTP PUT stores the photo under a fixed name. ImageAnhThe below then holds the full
        ' URL that the card report fetches.
        Call New WebClient().UploadData(ImageServer & "the-sv01.jpg", "PUT", IO.File.ReadAllBytes(Photo()))
        Using f = Cards("INSERT INTO STU_TheSinhVien (ID_sv) VALUES (1), (2)",
                        "UPDATE STU_HoSoSinhVien SET ImageAnhThe = '" & ImageServer & "the-sv01.jpg' WHERE ID_sv = 1")
            Tick(f.grvDanhSach, 0)
            f.btnInTheSinhVien.PerformClick()
        End Using
        ' The preview form is found among the open forms after the screen has been disposed, and
        ' it is disposed here itself.
        Dim preview As Form = Application.OpenForms.Cast(Of Form).First(Function(x) x.Name = "XtraReportPreview")
        Dim text As String = preview.Controls("txtPreview").Text
        preview.Dispose()
        ' A card renders as four lines, with the photo shown as '[image]'. The expected text is
        ' the same card twice, around a line of 40 dashes.
        Dim card As String = String.Join(vbCrLf, "[image] | Ngày sinh: | Lớp: | K60A | 02/03/2004", "Ngành: | Phần mềm",
                                         "Trình độ: | Thạc sĩ | Hệ: | Chính quy", "Mã học viên: | SV01")
        Assert.Equal(card & vbCrLf & New String("-"c, 40) & vbCrLf & card, text)
    End Sub

    <Fact>
    Public Sub TheSinhVien_ExportsTheListToExcel()
        Using f = Cards("INSERT INTO STU_TheSinhVien (ID_sv) VALUES (2)")
            ' Only SV02 holds a card. Its exported row starts with the tick column's False, then
            ' its code and name.
            Assert.StartsWith("False|SV02|Trần Thị Bình", Exported(Sub() f.cmdExport.PerformClick(), 1))
        End Using
    End Sub

    ' ---- Military service (NVQS) -----------------------------------------------------------

    Private Shared Function NVQS(ByVal node As String) As lorlaVia_DanhSachSinhVien_NVQS
        Students("lorlaVia_DanhSachSinhVien_NVQS")
        Dim f As New lorlaVia_DanhSachSinhVien_NVQS
        f.Show()
        SelectNode(f.trvLop, node)
        Return f
    End Function

    <Fact>
    Public Sub NVQS_RegistersTheTickedStudentsWithTheNumberAndDate()
        Using f = NVQS("K60A")
            ' labSo_sv shows how many students the chosen class has: 2 for K60A.
            Assert.Equal("2", f.labSo_sv.Text)
            f.chkChonTatCa.Checked = True
            f.txtSo_DK.Text = "NV-02"
            f.dtmNgay_DK.Value = #9/1/2024#
            ' Both a number and a checked date picker are needed to save, as the next test shows
            ' when the number is missing.
            f.dtmNgay_DK.Checked = True
            f.cmdEdit.PerformClick()
            Assert.Equal("NV-02", f.grvDanhSachSV.GetRowCellValue(0, "So_Dk_NVQS"))
        End Using
        ' string_agg joins the rows of students 1 and 2 in ID_sv order, each ending in '|'. The
        ' result shows both got the new number and date, and SV02's seeded number was replaced.
        Assert.Equal("NV-02 2024-09-01|NV-02 2024-09-01|", TestDb.Scalar("SELECT string_agg(So_Dk_NVQS || ' ' || to_char(Ngay_Dk_NVQS, 'YYYY-MM-DD') || '|', '' ORDER BY ID_sv) FROM STU_HoSoSinhVien WHERE ID_sv IN (1, 2)"))
    End Sub

    <Fact>
    Public Sub NVQS_NoNumber_AsksForTheNumberAndDate()
        Dim user As New UserAtScreen
        Using f = NVQS("K60A")
            f.chkChonTatCa.Checked = True
            f.dtmNgay_DK.Checked = True
            user.Run(Sub() f.cmdEdit.PerformClick())
        End Using
        Assert.Equal({"Hãy chọn ngày ĐK và số ĐK !"}, user.Messages)
        ' The count of non-NULL numbers stays 1, which is SV02's seeded number.
        Assert.Equal(1L, TestDb.Scalar("SELECT count(So_Dk_NVQS) FROM STU_HoSoSinhVien"))
    End Sub

    <Fact>
    Public Sub NVQS_DeletesARegistrationNumberChosenInItsDialog()
        Dim user As New UserAtScreen
        Using f = NVQS("K60A")
            ' The delete opens a dialog of registration numbers. Choosing the first and deleting
            ' it must clear both number and date on every student, as the query below checks. The
            ' grid's row 1, SV02, shows DBNull at once.
            OnDialog(Of lorlaVia_DanhSachSinhVien_NVQS_XoaQD)(user, Sub(d)
                                                                       d.cmbSoDangKyNVQS.SelectedIndex = 0
                                                                       d.cmbXoa.PerformClick()
                                                                   End Sub, Sub() f.cmdDelete.PerformClick())
            Assert.IsType(Of DBNull)(f.grvDanhSachSV.GetRowCellValue(1, "So_Dk_NVQS"))
        End Using
        Assert.Equal({"Bạn có muốn xóa đăng ký NVQS không?", "Xóa thành công"}, user.Messages)
        Assert.Equal(0L, TestDb.Scalar("SELECT count(*) FROM STU_HoSoSinhVien WHERE So_Dk_NVQS IS NOT NULL OR Ngay_Dk_NVQS IS NOT NULL"))
    End Sub

    <Fact>
    Public Sub NVQS_PrintsTheRegisteredStudentsOfTheClassesChosen()
        Dim user As New UserAtScreen
        ' The course node covers both K60A and K60B. SV03 is registered only after the form has
        ' opened, yet it appears in the printout, so the print reads the database when clicked.
        Using f = NVQS("Khoá: 60")
            Connect.Execute("UPDATE STU_HoSoSinhVien SET So_Dk_NVQS = 'NV-03', Ngay_Dk_NVQS = '2024-06-01' WHERE ID_sv = 3")
            user.Run(Sub() f.cmdPrintDanhSach.PerformClick())
        End Using
        ' Only registered students are listed, numbered from 1. SV03 has no CMND, which leaves an
        ' empty cell between two bars. The report is checked by its opening lines only.
        Assert.StartsWith(String.Join(vbCrLf, "DANH SÁCH SINH VIÊN ĐĂNG KÝ NGHĨA VỤ QUÂN SỰ", "STT | Mã SV | Họ và tên | Ngày sinh | Lớp | CMND/CCCD | Số ĐK NVQS | Ngày ĐK",
                                      "1 | SV02 | Trần Thị Bình | 25/12/2004 | K60A | 222 | NV-01 | 10/05/2024",
                                      "2 | SV03 | Lê Văn Cường | 01/07/2004 | K60B |  | NV-03 | 01/06/2024"), user.Reports(0))
    End Sub

    <Fact>
    Public Sub NVQS_PrintsTheConfirmationOfARegisteredStudentOnly()
        Dim user As New UserAtScreen
        Using f = NVQS("K60A")
            ' The first click is on focused row 0, SV01, which is unregistered, and only produces
            ' the message. After row 1, SV02, is focused, the second click prints, so the one
            ' report is SV02's confirmation.
            user.Run(Sub() f.cmdPrint_Phieu.PerformClick())
            FocusRow(f.grcDanhSachSV, 1)
            user.Run(Sub() f.cmdPrint_Phieu.PerformClick())
        End Using
        Assert.Equal({"Sinh viên chưa đăng ký NVQS"}, user.Messages)
        Assert.StartsWith(String.Join(vbCrLf, "GIẤY XÁC NHẬN", "(Dùng cho sinh viên đăng ký nghĩa vụ quân sự)", "Trường xác nhận anh/chị: Trần Thị Bình",
                                      "Mã sinh viên: SV02", "Ngày sinh: 25/12/2004", "Số CMND/CCCD: 222", "Địa chỉ thường trú: Huế",
                                      "Là sinh viên lớp K60A, khoa CNTT, khóa 60, hệ Chính quy", "Tình trạng học tập: Đang học"), user.Reports(0))
    End Sub

    <Fact>
    Public Sub NVQS_ExportsTheListToExcel()
        Using f = NVQS("K60A")
            ' The expected cells are the tick, code, name, birth date, class, CMND, registration
            ' number and date, sex, an empty cell, address and course.
            Assert.Equal("False|SV02|Trần Thị Bình|25/12/2004|K60A|222|NV-01|10/05/2024|Nữ||Huế|60", Exported(Sub() f.cmdExport.PerformClick(), 2))
        End Using
    End Sub

    ' ---- Alumni -----------------------------------------------------------------------------

    Private Shared Function Alumni() As lorlaVia_DanhSachCuuSinhVien
        ' The list combines graduates of classes with Ra_truong = 1, here SV04, with rows in
        ' STU_DanhSachCuuSinhVien such as the one inserted here.
        Students("lorlaVia_DanhSachCuuSinhVien")
        Connect.Execute("INSERT INTO STU_DanhSachCuuSinhVien (Ho_ten, Ngay_sinh, SDT, Don_vi_cong_tac) VALUES ('Hoàng Thu Hà', '1990-05-05', '0912', 'Sở Giáo dục')")
        Dim f As New lorlaVia_DanhSachCuuSinhVien
        f.Show()
        Return f
    End Function

    Private Shared Function Names(ByVal f As lorlaVia_DanhSachCuuSinhVien) As IEnumerable(Of Object)
        Return CType(f.grvDanhSach.DataSource, DataView).Cast(Of DataRowView).Select(Function(r) r("Ho_ten")).ToList()
    End Function

    <Fact>
    Public Sub CuuSinhVien_ListsGraduatesAndAddedAlumniAndSavesTheGraduatesWorkplace()
        Dim user As New UserAtScreen
        Using f = Alumni()
            Assert.Equal({"Phạm Minh Đức", "Hoàng Thu Hà"}, Names(f))
            ' The caption ends with the count of listed rows, 2.
            Assert.Equal("DANH SÁCH CỰU HS, SV, NCS:2", f.grvDanhSach.ViewCaption)
            ' Edits go into the DataTable behind the grid. The apostrophe in the new workplace
            ' checks that the value reaches the database unchanged.
            Dim dt As DataTable = CType(f.grcDanhSach.DataSource, DataTable)
            dt.Rows(0)("Co_quan_cong_tac") = "Công ty O'Neil"
            dt.Rows(0)("Chuc_vu_can_bo") = "Trưởng phòng"
            user.Run(Sub() f.btnEdit.PerformClick())
        End Using
        Assert.Equal({"Bạn đã cập nhật dữ liệu thành công !"}, user.Messages)
        ' The graduate's edit is stored on student 4 in STU_HoSoSinhVien, not in the alumni table.
        Assert.Equal("Công ty O'Neil|Trưởng phòng", TestDb.Scalar("SELECT Co_quan_cong_tac || '|' || Chuc_vu_can_bo FROM STU_HoSoSinhVien WHERE ID_sv = 4"))
    End Sub

    <Fact>
    Public Sub CuuSinhVien_AddsAnAlumnusInItsDialogAndListsIt()
        Dim user As New UserAtScreen
        Using f = Alumni()
            f.btnAdd.Visible = True
            OnDialog(Of lorlaVia_DanhSachCuuSinhVien_ThemMoi)(user, Sub(d)
                                                                        d.txtHo_ten.Text = "Vũ Lan"
                                                                        d.dtpNgay_sinh.Value = #1/2/1995#
                                                                        d.txtDon_vi_cong_tac.Text = "Bộ Tài chính"
                                                                        d.btnLuu.PerformClick()
                                                                    End Sub, Sub() f.btnAdd.PerformClick())
            ' The new alumnus is appended after the two existing rows without the screen being
            ' reopened.
            Assert.Equal({"Phạm Minh Đức", "Hoàng Thu Hà", "Vũ Lan"}, Names(f))
        End Using
        Assert.Equal({"Thêm mới thành công"}, user.Messages)
        Assert.Equal("1995-01-02 Bộ Tài chính", TestDb.Scalar("SELECT to_char(Ngay_sinh, 'YYYY-MM-DD') || ' ' || Don_vi_cong_tac FROM STU_DanhSachCuuSinhVien WHERE Ho_ten = 'Vũ Lan'"))
    End Sub

    <Fact>
    Public Sub CuuSinhVien_AddWithoutName_SaysToFillTheMarkedBox()
        TestDb.Reset("STU_DanhSachCuuSinhVien")
        Dim user As New UserAtScreen
        Using d As New lorlaVia_DanhSachCuuSinhVien_ThemMoi
            d.Show()
            ' A name of a single space counts as empty. The save refuses, Tag stays Nothing and no
            ' row is written.
            d.txtHo_ten.Text = " "
            user.Run(Sub() d.btnLuu.PerformClick())
            Assert.Null(d.Tag)
        End Using
        Assert.Equal({"Hãy nhập lại các thông tin trong hộp có dấu đỏ bên cạnh"}, user.Messages)
        Assert.Equal(0L, TestDb.Scalar("SELECT count(*) FROM STU_DanhSachCuuSinhVien"))
    End Sub

    <Fact>
    Public Sub CuuSinhVien_DeletesTheTickedAddedAlumni()
        Dim user As New UserAtScreen With {.Answer = DialogResult.Yes}
        Using f = Alumni()
            f.btnDelete.Visible = True
            ' Row 1 is the added alumnus, not the graduate.
            Tick(f.grvDanhSach, 1)
            user.Run(Sub() f.btnDelete.PerformClick())
            Assert.Equal({"Phạm Minh Đức"}, Names(f))
        End Using
        ' Message 0 is the confirmation, which Answer Yes accepts; message 1 reports success.
        Assert.Equal("Xóa danh sách thành công", user.Messages(1))
        Assert.Equal(0L, TestDb.Scalar("SELECT count(*) FROM STU_DanhSachCuuSinhVien"))
    End Sub

    <Fact>
    Public Sub CuuSinhVien_ExportsTheListToExcel()
        Using f = Alumni()
            Assert.StartsWith("False|Hoàng Thu Hà|05/05/1990", Exported(Sub() f.cmdExport.PerformClick(), 2))
        End Using
    End Sub

    ''' <summary>A workbook of the import template's columns (Email left out unless asked) with two alumni.</summary>
    Private Shared Function Workbook(ByVal withEmail As Boolean) As String
        ' These are the template's column names. Passing withEmail as False drops Email so that
        ' the import's missing-column check fires.
        Dim columns As New List(Of String) From {"Ho_ten", "Ngay_sinh", "SDT", "Email", "Khoa_hoc", "Chuyen_nganh", "Don_vi_cong_tac", "Dia_chi_cong_tac", "Chuc_vu_cong_tac", "Ghi_chu"}
        If Not withEmail Then columns.Remove("Email")
        ' The first data row has a name, a day/month/year birth date, and each other column's name
        ' plus '1', as in Email1. The second row has an empty birth date and the suffix '2'.
        Return ExcelFile(".xlsx", "DS", columns.ToArray(), columns.Select(Function(c) If(c = "Ho_ten", "Đỗ Minh", If(c = "Ngay_sinh", "15/03/1990", c & "1"))).ToArray(),
                         columns.Select(Function(c) If(c = "Ho_ten", "Ngô Hải", If(c = "Ngay_sinh", "", c & "2"))).ToArray())
    End Function

    <Fact>
    Public Sub CuuSinhVien_ImportsTheAlumniOfASheetAndListsThem()
        Dim user As New UserAtScreen With {.FileName = Workbook(True)}
        Using f = Alumni()
            f.btnImport.Visible = True
            ' btnImport answers the open-file dialog with the workbook. cmbChonFile index 0 picks
            ' its first entry, and btnDong_bo writes the rows.
            OnDialog(Of lorlaVia_Import_DanhSachCuuSinhVien)(user, Sub(d)
                                                                       d.btnImport.PerformClick()
                                                                       d.cmbChonFile.SelectedIndex = 0
                                                                       d.btnDong_bo.PerformClick()
                                                                   End Sub, Sub() f.btnImport.PerformClick())
            Assert.Equal({"Phạm Minh Đức", "Hoàng Thu Hà", "Đỗ Minh", "Ngô Hải"}, Names(f))
        End Using
        Assert.Equal({"Import thành công: 2"}, user.Messages)
        ' ID_ds > 1 skips the seeded alumnus. The first imported row shows its date and workplace.
        ' The second shows '-', because coalesce replaces the NULL stored for its empty date,
        ' followed by its Email.
        Assert.Equal("1990-03-15 Don_vi_cong_tac1|- Email2|", TestDb.Scalar("SELECT string_agg(coalesce(to_char(Ngay_sinh, 'YYYY-MM-DD'), '-') || ' ' || CASE WHEN Ho_ten = 'Đỗ Minh' THEN Don_vi_cong_tac ELSE Email END || '|', '' ORDER BY ID_ds) FROM STU_DanhSachCuuSinhVien WHERE ID_ds > 1"))
    End Sub

    <Fact>
    Public Sub CuuSinhVien_ImportOfASheetWithoutAColumn_NamesItAndImportsNothing()
        TestDb.Reset("STU_DanhSachCuuSinhVien")
        Dim user As New UserAtScreen With {.FileName = Workbook(False)}
        Using d As New lorlaVia_Import_DanhSachCuuSinhVien
            d.Show()
            user.Run(Sub() d.btnImport.PerformClick())
            d.cmbChonFile.SelectedIndex = 0
            user.Run(Sub() d.btnDong_bo.PerformClick())
        End Using
        ' The message names the missing column, and nothing at all is imported.
        Assert.Equal({"Không có cột Email ,"}, user.Messages)
        Assert.Equal(0L, TestDb.Scalar("SELECT count(*) FROM STU_DanhSachCuuSinhVien"))
    End Sub

    <Fact>
    Public Sub CuuSinhVien_ImportTemplateHasTheColumnsToFill()
        Using d As New lorlaVia_Import_DanhSachCuuSinhVien
            d.Show()
            ' Row 0 of the downloaded template must list exactly the ten columns, in the same
            ' order Workbook builds them.
            Assert.Equal("Ho_ten|Ngay_sinh|SDT|Email|Khoa_hoc|Chuyen_nganh|Don_vi_cong_tac|Dia_chi_cong_tac|Chuc_vu_cong_tac|Ghi_chu",
                         Exported(Sub() d.btnTaiTemplate.PerformClick(), 0))
        End Using
    End Sub

    ' ---- Admission documents ----------------------------------------------------------------

    Private Shared Function GiayTo() As lorlaVia_DanhMuc_GiayTo
        TestDb.Reset("dmGiayTo", "dmDoiTuongMienGiam", "STU_He")
        ' GKS is seeded as required (Phai_nop 1) and HB as not. There are two admission groups and
        ' one programme.
        Connect.Execute("INSERT INTO STU_He (Ten_he) VALUES ('Chính quy'); INSERT INTO dmDoiTuongMienGiam (Ten_dt) VALUES ('Không'), ('Con thương binh');" &
                        "INSERT INTO dmGiayTo (Ma_giay_to, Ten_giay_to, Phai_nop) VALUES ('GKS', 'Giấy khai sinh', 1), ('HB', 'Học bạ', 0)")
        Dim f As New lorlaVia_DanhMuc_GiayTo
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub DanhMuc_GiayTo_AddsEditsAndDeletesADocument()
        Dim user As New UserAtScreen With {.Answer = DialogResult.Yes}
        Using f = GiayTo()
            ' Combo index 1 saves Phai_nop as 1. The new document gets id 3, after the two seeded
            ' ones.
            f.bt_Them_giay_to.PerformClick()
            f.txt_Ma_giay_to.Text = "CCCD"
            f.txt_Ten_giay_to.Text = "Căn cước"
            f.cb_Loai_giay_to.SelectedIndex = 1
            f.bt_Luu.PerformClick()
            Assert.Equal("CCCD|Căn cước|1", TestDb.Scalar("SELECT Ma_giay_to || '|' || Ten_giay_to || '|' || Phai_nop FROM dmGiayTo WHERE ID_giay_to = 3"))
            ' The new document must be grid row 0, and focusing it fills the edit boxes from that
            ' row.
            FocusRow(f.grcDanhSach, 0)
            Assert.Equal("Căn cước", f.txt_Ten_giay_to.Text)
            f.bt_Sua_giay_to.PerformClick()
            f.txt_Ten_giay_to.Text = "Căn cước công dân"
            ' Index 0 saves Phai_nop as 0.
            f.cb_Loai_giay_to.SelectedIndex = 0
            f.bt_Luu.PerformClick()
            Assert.Equal("Căn cước công dân|0", TestDb.Scalar("SELECT Ten_giay_to || '|' || Phai_nop FROM dmGiayTo WHERE ID_giay_to = 3"))
            FocusRow(f.grcDanhSach, 0)
            user.Run(Sub() f.bt_Xoa.PerformClick())
            ' The delete leaves the two seeded documents, and its only message is the
            ' confirmation.
            Assert.Equal(2, f.grvDanhSach.RowCount)
        End Using
        Assert.Equal({"Bạn có muốn xóa giấy tờ không ?"}, user.Messages)
        Assert.Equal(0L, TestDb.Scalar("SELECT count(*) FROM dmGiayTo WHERE ID_giay_to = 3"))
    End Sub

    <Fact>
    Public Sub DanhMuc_GiayTo_AddWithoutName_MarksTheBoxAndCancelledAddOrEditSavesNothing()
        Using f = GiayTo()
            f.bt_Them_giay_to.PerformClick()
            ' Saving without a name sets an ErrorProvider text on the name box instead of showing
            ' a message.
            f.cb_Loai_giay_to.SelectedIndex = 0
            f.bt_Luu.PerformClick()
            Assert.Equal("Bạn phải nhập tên giấy tờ!", f.ErrorProvider1.GetError(f.txt_Ten_giay_to))
            ' Thoát cancels the add. Editing and then cancelling must restore the name typed over,
            ' set the button text back to Thoát and enable Add again, with nothing saved.
            f.bt_Thoat.PerformClick()
            f.bt_Sua_giay_to.PerformClick()
            f.txt_Ten_giay_to.Text = "Bản sao giấy khai sinh"
            f.bt_Thoat.PerformClick()
            Assert.Equal({"Thoát", "Giấy khai sinh", "True"}, {f.bt_Thoat.Text, f.txt_Ten_giay_to.Text, f.bt_Them_giay_to.Enabled.ToString()})
        End Using
        Assert.Equal("Giấy khai sinh,Học bạ", TestDb.Scalar("SELECT string_agg(Ten_giay_to, ',' ORDER BY ID_giay_to) FROM dmGiayTo"))
    End Sub

    <Fact>
    Public Sub DanhMuc_GiayTo_SavesTheDocumentsTickedForTheYearProgrammeAndGroup()
        Using f = GiayTo()
            ' Group 2 is chosen, and clicking the select-all picture ticks both documents. The
            ' save writes one dmGiayTo_NamHe row per ticked document for the current year,
            ' programme 1 and group 2.
            f.cb_DoiTuong_TS.SelectedValue = 2
            ClickOn(f.Ch_ChonTatCa)
            f.bt_Luu.PerformClick()
            Assert.Equal(2L, TestDb.Scalar("SELECT count(*) FROM dmGiayTo_NamHe WHERE Nam_nhap_hoc = " & Today.Year & " AND ID_he = 1 AND ID_doi_tuong_ts = 2"))
            ' Switching to group 1 shows no ticks, and switching back shows group 2's ticks again,
            ' so ticks are kept per group.
            f.cb_DoiTuong_TS.SelectedValue = 1
            Assert.False(CType(f.grvDanhSach.GetRowCellValue(0, "Chon"), Boolean))
            f.cb_DoiTuong_TS.SelectedValue = 2
            Assert.True(CType(f.grvDanhSach.GetRowCellValue(0, "Chon"), Boolean))
            ' The first document is unticked before saving again, and only 'Học bạ' stays linked.
            CType(f.grvDanhSach.DataSource, DataView)(0)("Chon") = False
            f.bt_Luu.PerformClick()
        End Using
        Assert.Equal("Học bạ", TestDb.Scalar("SELECT string_agg(g.Ten_giay_to, ',') FROM dmGiayTo_NamHe n JOIN dmGiayTo g ON g.ID_giay_to = n.ID_giay_to"))
    End Sub

    <Fact>
    Public Sub DSSV_ThieuGiayTo_ShowsAndPrintsTheStudentsMissingTheChosenDocument()
        TestDb.Reset("dmGiayTo")
        Connect.Execute("INSERT INTO dmGiayTo (Ten_giay_to) VALUES ('Giấy khai sinh'), ('Học bạ')")
        ' The screen receives its students as a DataTable. ID_giay_to is the document each student
        ' lacks.
        Dim dt As New DataTable
        dt.Columns.Add("ID_giay_to", GetType(Integer))
        dt.Columns.Add("Ma_sv")
        dt.Columns.Add("Ho_ten")
        dt.Columns.Add("Ngay_sinh", GetType(Date))
        dt.Rows.Add(1, "SV01", "Nguyễn Văn An", #3/2/2004#)
        dt.Rows.Add(2, "SV02", "Trần Thị Bình", #12/25/2004#)
        dt.Rows.Add(2, "SV03", "Lê Văn Cường", #7/1/2004#)
        Dim user As New UserAtScreen
        Using f As New lorlaVia_DSSV_ThieuGiayTo(dt)
            f.Show()
            Assert.Equal("SV01", f.grvDanhSach.GetRowCellValue(0, "Ma_sv"))
            ' Choosing index 1, the second document, leaves the two students lacking it.
            ' SimpleButton1 then prints them under that document's name.
            f.cmbTen_giay_to.SelectedIndex = 1
            Assert.Equal(2, f.grvDanhSach.RowCount)
            user.Run(Sub() f.SimpleButton1.PerformClick())
        End Using
        Assert.StartsWith(String.Join(vbCrLf, "DANH SÁCH SINH VIÊN THIẾU GIẤY TỜ", "Giấy tờ: Học bạ", "STT | Mã SV | Họ và tên | Ngày sinh",
                                      "1 | SV02 | Trần Thị Bình | 25/12/2004", "2 | SV03 | Lê Văn Cường | 01/07/2004"), user.Reports(0))
    End Sub

    <Fact>
    Public Sub TheSinhVien_BaoChi_PrintsTheFirstHalfOfTheCardsLeftAndTheRestRight()
        Dim dt As New DataTable
        dt.Columns.Add("Ma_sv")
        dt.Columns.Add("Ho_ten")
        dt.Columns.Add("Ngay_sinh", GetType(Date))
        dt.Columns.Add("Ten_lop")
        dt.Columns.Add("Ten_khoa")
        ' SV02's DBNull birth date renders as an empty date line. Each student takes five lines,
        ' in the table's order.
        dt.Rows.Add("SV01", "An", #3/2/2004#, "K60A", "CNTT")
        dt.Rows.Add("SV02", "Bình", DBNull.Value, "K60A", "CNTT")
        dt.Rows.Add("SV03", "Cường", #7/1/2004#, "K60B", "CNTT")
        Assert.Equal(String.Join(vbCrLf, "An", "Ngày sinh: 02/03/2004", "Lớp: K60A", "Khoa:CNTT", "Mã SV: SV01",
                                 "Bình", "Ngày sinh: ", "Lớp: K60A", "Khoa:CNTT", "Mã SV: SV02",
                                 "Cường", "Ngày sinh: 01/07/2004", "Lớp: K60B", "Khoa:CNTT", "Mã SV: SV03"),
                     New rptTheSinhVien_BaoChi(dt.DefaultView).RenderedText())
    End Sub

    <Fact>
    Public Sub TheSinhVien_SaveBeforeAClassIsChosen_AsksToChooseStudents()
        ' No class has been chosen, so nothing is listed and the save gives the same prompt as
        ' when nothing is ticked.
        Students("lorlaVia_QuanLyTheSinhVien")
        Dim user As New UserAtScreen
        Using f As New lorlaVia_QuanLyTheSinhVien
            f.Show()
            user.Run(Sub() f.cmdSave.PerformClick())
        End Using
        Assert.Equal({"Vui lòng chọn sinh viên để cập nhật"}, user.Messages)
    End Sub

    <Fact>
    Public Sub DanhMuc_GiayTo_EditWithNoDocument_SaysToChooseOneAndSavesNothing()
        ' No documents exist. Edit with none focused gives the message, and the following save
        ' with a typed name must insert nothing.
        TestDb.Reset("dmGiayTo", "dmDoiTuongMienGiam", "STU_He")
        Connect.Execute("INSERT INTO STU_He (Ten_he) VALUES ('Chính quy'); INSERT INTO dmDoiTuongMienGiam (Ten_dt) VALUES ('Không')")
        Dim user As New UserAtScreen
        Using f As New lorlaVia_DanhMuc_GiayTo
            f.Show()
            user.Run(Sub() f.bt_Sua_giay_to.PerformClick())
            f.txt_Ten_giay_to.Text = "Căn cước"
            f.cb_Loai_giay_to.SelectedIndex = 0
            f.bt_Luu.PerformClick()
        End Using
        Assert.Equal({"Bạn chưa chọn giấy tờ để sửa"}, user.Messages)
        Assert.Equal(0L, TestDb.Scalar("SELECT count(*) FROM dmGiayTo"))
    End Sub

    <Fact>
    Public Sub TheSinhVien_APhotoThatCannotBeFetchedLeavesThatCardWithoutThePreviousOne()
        ' SV01's photo is uploaded, while SV02's URL names a file that was never uploaded.
        Call New WebClient().UploadData(ImageServer & "the-sv01.jpg", "PUT", IO.File.ReadAllBytes(Photo()))
        Dim dt As New DataTable
        For Each c In {"Ten_lop", "Ten_nganh", "Ten_he", "Ma_sv", "ImageAnhThe"}
            dt.Columns.Add(c)
        Next
        dt.Columns.Add("Ngay_sinh", GetType(Date))
        dt.Rows.Add("K60A", "Phần mềm", "Chính quy", "SV01", ImageServer & "the-sv01.jpg", #3/2/2004#)
        dt.Rows.Add("K60A", "Phần mềm", "Chính quy", "SV02", ImageServer & "the-sv02-missing.jpg", #5/6/2004#)
        ' Only SV01's card has '[image]'. SV02's card renders without any picture and in a
        ' different layout, so SV01's photo is not carried over. The front and back reports must
        ' render the same text.
        Dim cards As String = String.Join(vbCrLf, "[image] | Ngày sinh: | Lớp: | K60A | 02/03/2004", "Ngành: | Phần mềm", "Trình độ: | Thạc sĩ | Hệ: | Chính quy", "Mã học viên: | SV01",
                                          "Ngày sinh: | 06/05/2004", "Lớp: | K60A", "Ngành: | Phần mềm", "Trình độ: | Thạc sĩ | Hệ: | Chính quy", "Mã học viên: | SV02")
        Assert.Equal(cards, New rptTheSinhVien(dt).RenderedText())
        Assert.Equal(cards, New rptTheSinhVien_Sau(dt).RenderedText())
    End Sub

End Class
