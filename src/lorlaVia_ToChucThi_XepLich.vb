''' <summary>
''' Assigns an exam day and session number (Nhom_tiet) to each course row not yet placed, and writes
''' each choice to MARK_TochucThi_TC. Button1 runs XepLichThi, which loads parameters and splits the
''' rows into placed and unplaced tables. It then walks forward one day at a time, calling
''' XepLichThiTrongNgay for each day. For each course, KiemTra combines the spacing, room and
''' course-count checks for a candidate session, and Save persists the first session that passes.
''' _ID_mon must hold the course under test before KiemTra runs, because two of the checks read it
''' instead of a parameter.
''' </summary>
Public Class lorlaVia_ToChucThi_XepLich
#Region "Tham so "
    ''' <summary>
    ''' Cap on the summed So_phong_thi of the rows in one session, checked in KiemTraSoPhongThi.
    ''' These initial values stay in force only for codes that DocThamSo finds no row for.
    ''' </summary>
    Private _mSo_phong_thi_max_1cathi As Integer = 50
    ''' <summary>
    ''' Number of sessions per day. The placement loops run Nhom_tiet from 1 up to this value, and
    ''' its rounded-up half splits the day for courses under 3 credits.
    ''' </summary>
    Private _mSo_ca_thi_trong_1ngay As Integer = 4
    ''' <summary>
    ''' These two weekend limits are read only by NextDay, which compares them with the weekend
    ''' tallies.
    ''' </summary>
    Private _mSo_ca_thi_ngay_t7 As Integer = 20
    Private _mSo_ca_thi_ngay_cn As Integer = 0
    ''' <summary>
    ''' Cap on the number of rows sharing one session, checked in KiemTraSoMonThiTrongCaThi.
    ''' </summary>
    Private _mSo_mon_thi_max_1cathi As Integer = 40
    ''' <summary>
    ''' Spacing in days for each credit count, picked by GetSoNgayThiCachRa and enforced in
    ''' KiemTraNgayThi.
    ''' </summary>
    Private _mSo_ngay_thi_1tc As Integer = 1
    Private _mSo_ngay_thi_2tc As Integer = 1
    Private _mSo_ngay_thi_3tc As Integer = 2
    Private _mSo_ngay_thi_4tc As Integer = 2
    Private _mSo_ngay_thi_5tc As Integer = 3
    Private _mSo_ngay_thi_6tc As Integer = 3
#End Region
#Region "Bien chung"
    ''' <summary>
    ''' Unplaced rows, each carrying a Da_xep flag. The table is replaced by a fresh query on each
    ''' XepLichThi run, and placed rows stay in it with Da_xep = 1.
    ''' </summary>
    Private _mdtMonChuaThi As New DataTable
    ''' <summary>
    ''' Rows already scheduled when the run began, plus copies of the rows placed during the run.
    ''' </summary>
    Private _mdtMonDaThi As New DataTable
    ''' <summary>
    ''' Counts distinct session numbers recorded for Saturdays and Sundays;
    ''' FormatdtNgayThi_CaThi_T7CN resets both.
    ''' </summary>
    Private _mDem_so_ca_thi_t7 As Integer = 0
    Private _mDem_so_ca_thi_cn As Integer = 0
    ''' <summary>
    ''' One row per distinct weekday label and Nhom_tiet seen in a weekend placement, used by
    ''' DemSoCaThiT7CN so a session is not counted twice.
    ''' </summary>
    Private _mdtNgayThi_CaThi_t7CN As New DataTable
    ''' <summary>
    ''' Course currently being placed. XepLichThiTrongNgay sets it before KiemTra, and the room and
    ''' course-count checks read it.
    ''' </summary>
    Private _ID_mon As Integer = 0
#End Region
    Private Sub lorlaVia_ToChucThi_XepLich_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub
#Region "Chuc nang"
    Sub DocThamSo()
        ' Only rows for one fixed Nam_hoc are read. Each known Ma_tham_so overwrites its field,
        ' unknown codes are ignored, and codes with no row keep the field's current value.
        Dim strSQL As String = "SELECT * FROM SYS_ThamSoHeThong_ToChucThi WHERE Nam_hoc='2015-2016'"
        Dim dt As DataTable = ESSConnect.Connect.SelectTable(strSQL)
        For Each dr As DataRow In dt.Rows
            Select Case dr("Ma_tham_so")
                Case "SPM"
                    _mSo_phong_thi_max_1cathi = dr("Gia_tri")
                Case "SCTM"
                    _mSo_ca_thi_trong_1ngay = dr("Gia_tri")
                Case "SMTM"
                    _mSo_mon_thi_max_1cathi = dr("Gia_tri")
                Case "SCTT7"
                    _mSo_ca_thi_ngay_t7 = dr("Gia_tri")
                Case "SCTCN"
                    _mSo_ca_thi_ngay_cn = dr("Gia_tri")
                Case "1TC"
                    _mSo_ngay_thi_1tc = dr("Gia_tri")
                Case "2TC"
                    _mSo_ngay_thi_2tc = dr("Gia_tri")
                Case "3TC"
                    _mSo_ngay_thi_3tc = dr("Gia_tri")
                Case "4TC"
                    _mSo_ngay_thi_4tc = dr("Gia_tri")
                Case "5TC"
                    _mSo_ngay_thi_5tc = dr("Gia_tri")
                Case "6TC"
                    _mSo_ngay_thi_6tc = dr("Gia_tri")
            End Select
        Next
    End Sub
    Sub FormatdtNgayThi_CaThi_T7CN()
        ' Columns are added only when absent, so calling this on every run does not throw on
        ' duplicates. Existing rows are kept, so sessions recorded by an earlier run still block
        ' recounting.
        If _mdtNgayThi_CaThi_t7CN.Columns.Contains("Ngay_thi") = False Then
            _mdtNgayThi_CaThi_t7CN.Columns.Add("Ngay_thi", GetType(DateTime))
        End If
        If _mdtNgayThi_CaThi_t7CN.Columns.Contains("Nhom_tiet") = False Then
            _mdtNgayThi_CaThi_t7CN.Columns.Add("Nhom_tiet", GetType(Integer))
        End If
        If _mdtNgayThi_CaThi_t7CN.Columns.Contains("Thu") = False Then
            _mdtNgayThi_CaThi_t7CN.Columns.Add("Thu", GetType(String))
        End If
        _mDem_so_ca_thi_t7 = 0
        _mDem_so_ca_thi_cn = 0
    End Sub
    Sub XepLichThi()
        ' Parameters must be loaded before any placement, since the session count and the caps
        ' drive every check below.
        DocThamSo()
        FormatdtNgayThi_CaThi_T7CN()
        Dim b As New ESS.Bussines.DanhMuc_Bussines
        ' The literal 0 gives every loaded row Da_xep = 0, which the loop below filters on.
        Dim dt As DataTable = b.DanhMuc_Load("SELECT *,0 AS Da_xep FROM MARK_TochucThi_TC WHERE Nhom_tiet<=0")
        If dt.Columns.Contains("Da_xep") = False Then
            dt.Columns.Add("Da_xep", GetType(Integer))
        End If
        Dim dtMonDaThi As DataTable = b.DanhMuc_Load("SELECT * FROM MARK_TochucThi_TC WHERE Nhom_tiet>0")
        _mdtMonChuaThi = dt
        _mdtMonDaThi = dtMonDaThi
        ' Placement begins from a fixed calendar day rather than from today.
        Dim dtStart As New Date(2016, 5, 21)
        ' Runs until every loaded course has Da_xep = 1, or until a day's placement throws (a
        ' failed save included). The end date is not part of the condition.
        While _mdtMonChuaThi.Select("Da_xep = 0").Length > 0
            Try
                Dim localDtStart As Date = dtStart
                XepLichThiTrongNgay(localDtStart)
            Catch ex As Exception
                _ID_mon = _ID_mon
                Throw ex
            Finally
                ' Runs in Finally, so each pass advances one day whether or not anything was
                ' placed on it.
                dtStart = NextDay(dtStart)
            End Try
        End While
        _mdtMonDaThi = _mdtMonDaThi
        ' Reached only after every row carries Da_xep = 1.
        Thongbao("11", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
    End Sub
    Function KiemTraSoPhongThi(ByVal Ngay_thi As Date, ByVal Nhom_tiet As Integer) As Boolean
        Try
            Dim Count_so_phong As Integer = 0
            ' Style 103 reads dd/mm/yyyy, so the Date is written day-first.
            Dim strSQL As String = " SELECT * FROM MARK_TochucThi_TC WHERE Nhom_tiet>0 AND CONVERT(Date,Ngay_thi) =CONVERT(Date,'" & Ngay_thi.ToString("dd/MM/yyyy") & "',103) AND Nhom_tiet= " & Nhom_tiet
            Dim b As New ESS.Bussines.DanhMuc_Bussines
            Dim dt As DataTable = b.DanhMuc_Load(strSQL)
            For Each dr As DataRow In dt.Rows
                ' A row counts only when its stored value equals Ngay_thi exactly, time part
                ' included, and its session matches.
                If Date.Parse(dr("Ngay_thi")) = Ngay_thi And (dr("Nhom_tiet") = Nhom_tiet) Then
                    Count_so_phong += dr("So_phong_thi")
                End If
            Next
            ' Fails when the rooms already booked plus those of the course being placed (all its
            ' rows) exceed the cap. A session with nothing booked yet still takes the course.
            If Count_so_phong > 0 And Count_so_phong + _mdtMonChuaThi.Compute("SUM(So_phong_thi)", "ID_mon=" & _ID_mon) > _mSo_phong_thi_max_1cathi Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Function KiemTraSoMonThiTrongCaThi(ByVal Ngay_thi As Date, ByVal Nhom_tiet As Integer) As Boolean
        Try
            Dim Count_so_mon_thi_1cathi As Integer = 0
            ' Same selection as in KiemTraSoPhongThi, but each matching row counts as one course
            ' instead of adding rooms.
            Dim strSQL As String = " SELECT * FROM MARK_TochucThi_TC WHERE Nhom_tiet>0 AND CONVERT(Date,Ngay_thi) =CONVERT(Date,'" & Ngay_thi.ToString("dd/MM/yyyy") & "',103) AND Nhom_tiet= " & Nhom_tiet
            Dim b As New ESS.Bussines.DanhMuc_Bussines
            Dim dt As DataTable = b.DanhMuc_Load(strSQL)
            For Each dr As DataRow In dt.Rows
                If Date.Parse(dr("Ngay_thi")) = Ngay_thi And (dr("Nhom_tiet") = Nhom_tiet) Then
                    Count_so_mon_thi_1cathi += 1
                End If
            Next
            ' The rows of the course being placed count too; an empty session still takes it.
            If Count_so_mon_thi_1cathi > 0 And Count_so_mon_thi_1cathi + _mdtMonChuaThi.Select("ID_mon=" & _ID_mon).Length > _mSo_mon_thi_max_1cathi Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Function GetSo_tin_chi(ByVal ID_mon As Integer) As Integer
        Dim So_tc As Integer = 0
        ' Credits come from the first joined row. With no row the result is 0, which places the
        ' course like one under 3 credits and gives no spacing.
        Dim strSQL As String = "SELECT So_tin_chi  FROM MARK_TochucThi_TC a INNER JOIN PLAN_MonTinChi_TC b ON a.ID_mon_tc=b.ID_mon_tc WHERE a.ID_mon=" & ID_mon
        Dim db As New ESS.Bussines.DanhMuc_Bussines
        Dim dt As DataTable = db.DanhMuc_Load(strSQL)
        If dt.Rows.Count > 0 Then
            So_tc = dt.Rows(0)("So_tin_chi")
        End If
        Return So_tc
    End Function
    Function KiemTraNgayThi(ByVal ID_mon As Integer, ByVal Ngay_thi As Date) As Boolean
        Try
            ' Collects the exam dates of rows linked to ID_mon through the class-list join; after
            ' the descending sort, only the latest is used.
            Dim strSQL As String = "SELECT Ngay_thi AS Ngay_thi FROM MARK_TochucThi_TC WHERE ID_mon_tc IN (SELECT DISTINCT ID_mon_tc FROM STU_DanhSachLopTinChi a  INNER JOIN PLAN_LopTinChi_TC b ON a.ID_lop_tc=b.ID_lop_tc WHERE Nhom_tiet >0 AND ID_mon=" & ID_mon & ")"
            Dim b As New ESS.Bussines.DanhMuc_Bussines
            Dim dtNgay_thi As DataTable = b.DanhMuc_Load(strSQL)
            Dim dtView As DataView = dtNgay_thi.DefaultView
            dtView.Sort = "Ngay_thi DESC"
            Dim So_tc As Integer = GetSo_tin_chi(ID_mon)
            If dtView.Count > 0 Then
                Dim Ngay_thi_gan_nhat As Date = dtView(0)("Ngay_thi")
                Dim So_ngay_thi_cach_nhau As Integer = GetSoNgayThiCachRa(So_tc)
                ' The candidate must fall at least the spacing after the latest date. Example with
                ' a 2-day spacing and the latest exam on the 10th: the 11th gives 9 < 10, so
                ' False; the 12th gives 10, so True. A latest date after the candidate also fails.
                If Ngay_thi.AddDays(-1 * So_ngay_thi_cach_nhau) < Ngay_thi_gan_nhat Then
                    Return False
                End If
            End If
            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Function KiemTraT7CN(ByVal Ngay_thi As Date, ByVal Nhom_tiet As Integer) As Boolean
        ' Accepts every date and session, so the weekend limits come into play only through
        ' NextDay.
        Return True
    End Function
    ''' <summary>
    ''' The spacing is the nTC value read by DocThamSo. Zero or negative credits give 0, so no
    ''' spacing applies.
    ''' </summary>
    Function GetSoNgayThiCachRa(ByVal So_tc As Integer) As Integer
        ' Any value of 6 or more uses the 6-credit spacing.
        If So_tc >= 6 Then
            Return _mSo_ngay_thi_6tc
        End If
        Select Case So_tc
            Case 1
                Return _mSo_ngay_thi_1tc
            Case 2
                Return _mSo_ngay_thi_2tc
            Case 3
                Return _mSo_ngay_thi_3tc
            Case 4
                Return _mSo_ngay_thi_4tc
            Case 5
                Return _mSo_ngay_thi_5tc
            Case 6
                Return _mSo_ngay_thi_6tc
        End Select
        Return 0
    End Function
    Function KiemTra(ByVal ID_mon As Integer, ByVal Ngay_thi As Date, ByVal Nhom_tiet As Integer) As Boolean
        Dim currentValue As Boolean = False
        ' And, unlike AndAlso, runs all four checks on every call, so each candidate session runs
        ' all their queries even after the first check fails. The ID_mon argument reaches only
        ' KiemTraNgayThi; the other checks read _ID_mon.
        If KiemTraNgayThi(ID_mon, Ngay_thi) And KiemTraSoPhongThi(Ngay_thi, Nhom_tiet) And KiemTraSoMonThiTrongCaThi(Ngay_thi, Nhom_tiet) And KiemTraT7CN(Ngay_thi, Nhom_tiet) Then
            Return True
        End If
        Return currentValue
    End Function
    Sub XepLichThiTrongNgay(ByVal Ngay_thi As Date)
        ' The snapshot is taken once per day, so it can still list a row that is placed earlier in
        ' the same pass.
        Dim drMonChuaXep() As DataRow = _mdtMonChuaThi.Select("Da_xep = 0")
        For i As Integer = 0 To drMonChuaXep.Length - 1
            Dim dr As DataRow = drMonChuaXep(i)
            ' Save marks every row of a course at once, so a later row of the same ID_mon in the
            ' snapshot is already placed and is skipped here.
            If dr("Da_xep") = 1 Then Continue For
            Dim ID_mon As Integer = dr("ID_mon")
            ' Must come before KiemTra, because the room and course-count checks read _ID_mon.
            _ID_mon = ID_mon
            Dim So_tc As Integer = GetSo_tin_chi(ID_mon)
            ' Courses of 3 or more credits take the earliest passing session of the day, counting
            ' up from 1.
            If So_tc >= 3 Then
                For Nhom_tiet As Integer = 1 To _mSo_ca_thi_trong_1ngay
                    If KiemTra(ID_mon, Ngay_thi, Nhom_tiet) Then
                        Save(ID_mon, Ngay_thi, Nhom_tiet)
                        Exit For
                    End If
                Next
            Else
                ' Kiem tra trong ca chieu toi
                Dim bDa_xep_trong_ca As Boolean = False
                ' The later half starts after the rounded-up half: with 4 sessions it tries 3 and
                ' 4, and with 5 it tries 4 and 5.
                For Nhom_tiet As Integer = ChiaLayNguyenCong(_mSo_ca_thi_trong_1ngay, 2) + 1 To _mSo_ca_thi_trong_1ngay
                    If KiemTra(ID_mon, Ngay_thi, Nhom_tiet) Then
                        Save(ID_mon, Ngay_thi, Nhom_tiet)
                        bDa_xep_trong_ca = True
                        Exit For
                    End If
                Next
                If Not bDa_xep_trong_ca Then
                    ' With 4 sessions this covers 1 and 2; with 5 it covers 1 to 3, so the middle
                    ' session falls in this half.
                    Dim So_ca_buoi_sang As Integer = ChiaLayNguyenCong(_mSo_ca_thi_trong_1ngay, 2)
                    ' Fallback into the morning half: the first session that passes KiemTra. If none
                    ' passes, Da_xep stays 0 and the course is retried on the next day.
                    For Nhom_tiet As Integer = 1 To So_ca_buoi_sang
                        If KiemTra(ID_mon, Ngay_thi, Nhom_tiet) Then
                            Save(ID_mon, Ngay_thi, Nhom_tiet)
                            bDa_xep_trong_ca = True
                            Exit For
                        End If
                    Next
                End If
            End If
        Next
    End Sub
    Sub DemSoCaThiT7CN(ByVal Ngay_thi As Date, ByVal Nhom_tiet As Integer)
        Try
            '1. Kiem tra la t7 hay la CN
            'Neu la T7
            If Weekday(Ngay_thi, FirstDayOfWeek.Monday) = 6 Then
                Dim View As DataView = _mdtNgayThi_CaThi_t7CN.DefaultView
                ' RowFilter is set on the shared DefaultView, and ToTable copies only the filtered
                ' rows for the scan.
                View.RowFilter = "Thu='7'"
                Dim bIsExisted As Boolean = False
                For Each dr As DataRow In View.ToTable.Rows
                    If dr("Nhom_tiet") = Nhom_tiet Then
                        bIsExisted = True
                    End If
                Next
                ' The check is keyed on weekday label and Nhom_tiet only, not on the date, so a
                ' session number counts once across all Saturdays of the run.
                If bIsExisted = False Then
                    _mDem_so_ca_thi_t7 += 1
                    Dim drNew As DataRow = _mdtNgayThi_CaThi_t7CN.NewRow
                    drNew("Ngay_thi") = Ngay_thi
                    drNew("Thu") = "7"
                    drNew("Nhom_tiet") = Nhom_tiet
                    _mdtNgayThi_CaThi_t7CN.Rows.Add(drNew)
                End If

            End If
            'Neu la CN
            If Weekday(Ngay_thi, FirstDayOfWeek.Monday) = 7 Then
                Dim View As DataView = _mdtNgayThi_CaThi_t7CN.DefaultView
                View.RowFilter = "Thu='CN'"
                Dim bIsExisted As Boolean = False
                For Each dr As DataRow In View.ToTable.Rows
                    If dr("Nhom_tiet") = Nhom_tiet Then
                        bIsExisted = True
                    End If
                Next
                If bIsExisted = False Then
                    ' Same rule for Sundays: each session number raises the tally once for the
                    ' whole run.
                    _mDem_so_ca_thi_cn += 1
                    Dim drNew As DataRow = _mdtNgayThi_CaThi_t7CN.NewRow
                    drNew("Ngay_thi") = Ngay_thi
                    drNew("Thu") = "CN"
                    drNew("Nhom_tiet") = Nhom_tiet
                    _mdtNgayThi_CaThi_t7CN.Rows.Add(drNew)
                End If
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Sub Save(ByVal ID_mon As Integer, ByVal Ngay_thi As Date, ByVal Nhom_tiet As Integer)
        Try
            ' Every in-memory row of this ID_mon is updated, matching the UPDATE, which targets
            ' all of its database rows.
            Dim dr() As DataRow = _mdtMonChuaThi.Select("ID_mon=" & ID_mon)
            ' Writes to the database before the in-memory rows change. If the write throws, the
            ' exception goes up through XepLichThi, which stops the run with it.
            Dim strSQL As String = "UPDATE MARK_TochucThi_TC SET Ngay_thi=CONVERT(Date,'" & Ngay_thi.ToString("dd/MM/yyyy") & "',103),Nhom_tiet = " & Nhom_tiet & " WHERE ID_mon = " & ID_mon
            ESSConnect.Connect.Execute(strSQL)
            For i As Integer = 0 To dr.Length - 1
                dr(i)("Ngay_thi") = Ngay_thi
                dr(i)("Nhom_tiet") = Nhom_tiet
                ' Setting Da_xep to 1 is what removes the row from the "Da_xep = 0" filters in
                ' XepLichThi and XepLichThiTrongNgay.
                dr(i)("Da_xep") = 1
                ' ImportRow copies the row, with its new values, into the placed table; the
                ' original stays in _mdtMonChuaThi.
                _mdtMonDaThi.ImportRow(dr(i))
                ' Called once per row, but the duplicate check means repeats for the same session
                ' leave the tallies unchanged.
                DemSoCaThiT7CN(Ngay_thi, Nhom_tiet)
            Next
        Catch ex As Exception
            ID_mon = ID_mon
            Throw ex
        End Try
    End Sub
    Function NextDay(ByVal Ngay_thi As Date) As Date
        Dim Ngay_thi_ketqua As Date = Ngay_thi
        ' Every branch returns the following calendar day, so Saturdays and Sundays are visited
        ' like weekdays. The weekend tallies only choose which branch produces that day.
        Select Case Weekday(Ngay_thi, FirstDayOfWeek.Monday)
            Case 1, 2, 3, 4, 5
                Ngay_thi_ketqua = Ngay_thi.AddDays(1)
            Case 6 ' t7
                If _mDem_so_ca_thi_t7 > _mSo_ca_thi_ngay_t7 Then
                    Ngay_thi_ketqua = Ngay_thi.AddDays(1)
                Else
                    Return Ngay_thi.AddDays(1)
                End If
            Case 7 ' cn
                If _mDem_so_ca_thi_cn > _mSo_ca_thi_ngay_cn Then
                    Ngay_thi_ketqua = Ngay_thi.AddDays(1)
                Else
                    Return Ngay_thi.AddDays(1)
                End If
        End Select
        Return Ngay_thi_ketqua
    End Function
    Function ChiaLayNguyenCong(ByVal a1 As Integer, ByVal a2 As Integer) As Integer
        ' Ceiling division for positive inputs. CInt rounds halves to even, so 5/2 gives 2, and
        ' since 2*2 < 5 the result is 3. 7/2 gives 4, and 8 is not below 7, so 4 stays; 4/2 gives
        ' exactly 2.
        Dim a3 As Integer = CInt(a1 / a2)
        If a2 * a3 < a1 Then
            Return a3 + 1
        Else
            Return a3
        End If
    End Function
#End Region

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' Any exception, a failed save included, ends the run here and is shown as a message.
            ' Rows already saved stay updated in the database.
            XepLichThi()
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Opened modally. XepLichThi rereads the parameters through DocThamSo on each run, so
        ' nothing from the dialog is passed back here.
        Dim frm As New lorlaVia_ThamSoHeThong_ToChucThi
        frm.ShowDialog()
    End Sub
End Class
