Imports VB = Microsoft.VisualBasic
Imports System.Data
Imports ADODB
Imports ESS.Bussines
Imports ESS.Objects
Imports System.IO
Imports System.Net
Imports Newtonsoft.Json
Imports System.Security.Cryptography
Imports System.Reflection

Partial Public Class lorlaVia_PhanLopChoSinhVien
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets Chon on each row visible through grdViewDanhSach's view to this option's state; rows
    ''' hidden by the view's RowFilter are left as they were.
    ''' </summary>
    Private Sub optAll1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAll1.CheckedChanged
        Try
            Dim dvTam As New DataView
            dvTam = grdViewDanhSach.DataSource
            Dim i As Integer
            If dvTam.Count > 0 Then
                For i = 0 To dvTam.Count - 1
                    dvTam.Item(i)("Chon") = optAll1.Checked
                Next
                grdViewDanhSach.DataSource = dvTam
            End If
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    ''' <summary>
    ''' Does the same for the chosen list in grdViewDanhSachChon.
    ''' </summary>
    Private Sub optAll2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAll2.CheckedChanged
        Try
            Dim dvTam As New DataView
            dvTam = grdViewDanhSachChon.DataSource
            Dim i As Integer
            If dvTam.Count > 0 Then
                For i = 0 To dvTam.Count - 1
                    dvTam.Item(i)("Chon") = optAll2.Checked
                Next
                grdViewDanhSachChon.DataSource = dvTam
            End If
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub
 
    ''' <summary>
    ''' Moves ticked students from the search result to the chosen list, keeping Chon ticked on the
    ''' copies. It walks the underlying table rather than the view, so ticked rows hidden by a
    ''' filter move too.
    ''' </summary>
    Private Sub btnAdd1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd1.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim i As Integer
            Dim dvSX As New DataView
            dvSX = grdViewDanhSach.DataSource
            If dvSX.Count <= 0 Then Exit Sub
            Dim dvTam As New DataView
            dvTam.AllowNew = True
            dvTam.AllowDelete = True
            dvTam = grdViewDanhSachChon.DataSource
            ' With no chosen list yet, a clone of the result table supplies a list with the same
            ' columns and no rows.
            If dvTam Is Nothing Then
                Dim dt As DataTable = dvSX.Table.Clone
                dvTam = dt.DefaultView
            End If
            Dim row As DataRow
            ' Runs backwards so deleting a row does not shift the indexes still to be visited.
            For i = dvSX.Table.Rows.Count - 1 To 0 Step -1
                If dvSX.Table.Rows(i)("Chon") = 1 Then
                    row = dvTam.Table.NewRow
                    row.ItemArray = dvSX.Table.Rows(i).ItemArray
                    dvTam.Table.Rows.Add(row)
                    dvSX.Table.Rows(i).Delete()
                End If
            Next
            ' AcceptChanges commits the new rows and drops those marked deleted, so the counts
            ' shown next match what each grid holds.
            dvTam.Table.AcceptChanges()
            dvSX.Table.AcceptChanges()
            grdViewDanhSachChon.DataSource = dvTam
            Me.Cursor = Cursors.Default
            lblSo_sv.Text = dvSX.Count
            lblSo_sv_chon.Text = dvTam.Count
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True when ID_sv is found in the table behind dv, and also when dv is Nothing. It
    ''' sorts the table's DefaultView by ID_SV because Find searches on the sort key; that sort
    ''' stays on the default view afterwards. If an error is caught, the function returns False, the
    ''' default for Boolean.
    ''' </summary>
    Public Function KiemTra_SV(ByVal dv As DataView, ByVal ID_sv As Long) As Boolean
        Try
            Dim row_ As Integer = -1
            If dv Is Nothing Then
                Return True
            End If
            dv.Table.DefaultView.Sort = "ID_SV"
            row_ = dv.Table.DefaultView.Find(ID_sv)
            If row_ >= 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try

    End Function
    ''' <summary>
    ''' Sends ticked students back from the chosen list. A student already in the search result, or
    ''' any student when there is no search result, is simply dropped; otherwise the row is
    ''' unticked, its class cleared, and copied back into the result table.
    ''' </summary>
    Private Sub btnReMove1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemove1.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim i As Integer

            Dim dvSX As DataView
            dvSX = grdViewDanhSach.DataSource
            Dim dvTam As DataView
            dvTam = grdViewDanhSachChon.DataSource
            For i = dvTam.Table.Rows.Count - 1 To 0 Step -1
                ' Rows marked Deleted still sit in Rows until AcceptChanges, and reading their
                ' fields would throw, so they are skipped.
                If dvTam.Table.Rows(i).RowState <> DataRowState.Deleted Then
                    If dvTam.Table.Rows(i)("Chon") = 1 Then
                        If KiemTra_SV(dvSX, dvTam.Table.Rows(i)("ID_SV")) Then
                            dvTam.Table.Rows(i).Delete()
                        Else
                            ' The fields are cleared before the copy, so the student returns
                            ' unticked and with no class.
                            dvTam.Table.Rows(i)("Chon") = 0
                            dvTam.Table.Rows(i)("ID_lop") = DBNull.Value
                            dvTam.Table.Rows(i)("Ten_lop") = DBNull.Value
                            Dim row As DataRow
                            row = dvSX.Table.NewRow()
                            row.ItemArray = dvTam.Table.Rows(i).ItemArray
                            dvSX.Table.Rows.Add(row)
                            dvTam.Table.Rows(i).Delete()
                        End If
                    End If
                End If
            Next
            dvTam.Table.AcceptChanges()
            dvSX.Table.AcceptChanges()
            Me.Cursor = Cursors.Default
            lblSo_sv.Text = dvSX.Count
            lblSo_sv_chon.Text = dvTam.Count
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    ''' <summary>
    ''' Moves ticked fields from the available list in grdHoSo to the sort list in grdHoSoSx,
    ''' unticked. cmdProcess_Click builds its sort order from grdHoSoSx's FieldID values in row
    ''' order, so the order fields are added sets their priority.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try

            Dim i As Integer
            Dim dvSX As New DataView
            dvSX = grdHoSo.DataSource
            If dvSX.Count <= 0 Then Exit Sub
            Dim dvTam As New DataView
            dvTam.AllowNew = True
            dvTam.AllowDelete = True
            dvTam = grdHoSoSx.DataSource
            If dvTam Is Nothing Then
                Dim dt As DataTable = dvSX.Table.Clone
                dvTam = dt.DefaultView
            End If
            Dim row As DataRow
            ' Copies forwards so the fields keep their list order when appended; deletion is a
            ' separate later pass, so this loop sees every row at its original index.
            For i = 0 To dvSX.Table.Rows.Count - 1
                If dvSX.Table.Rows(i)("Chon") = 1 Then
                    row = dvTam.Table.NewRow
                    row.ItemArray = dvSX.Table.Rows(i).ItemArray
                    row("Chon") = 0
                    dvTam.Table.Rows.Add(row)
                End If
            Next
            ' Deletes backwards so earlier indexes stay valid as rows are removed.
            For i = dvSX.Count - 1 To 0 Step -1
                If dvSX.Table.Rows(i)("Chon") = 1 Then
                    dvSX.Table.Rows(i).Delete()
                End If
            Next
            dvTam.Table.AcceptChanges()
            dvSX.Table.AcceptChanges()
            grdHoSoSx.DataSource = dvTam
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub


    ''' <summary>
    ''' Returns ticked sort fields from grdHoSoSx to the available list in grdHoSo, unticked, using
    ''' the same copy-then-delete passes as btnAdd_Click.
    ''' </summary>
    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        Try
            Dim i As Integer
            Dim dvSX As DataView
            dvSX = grdHoSoSx.DataSource
            If dvSX.Count <= 0 Then Exit Sub
            Dim dvTam As New DataView
            dvTam.AllowNew = True
            dvTam.AllowDelete = True
            dvTam = grdHoSo.DataSource
            If dvTam Is Nothing Then
                Dim dt As DataTable = dvSX.Table.Clone
                dvTam = dt.DefaultView
            End If
            Dim row As DataRow
            Dim n As Integer = 0
            For i = 0 To dvSX.Table.Rows.Count - 1
                If dvSX.Table.Rows(i)("Chon") = 1 Then
                    row = dvTam.Table.NewRow
                    row.ItemArray = dvSX.Table.Rows(i).ItemArray
                    row("Chon") = 0
                    dvTam.Table.Rows.Add(row)
                    n += 1
                End If
            Next
            For i = dvSX.Count - 1 To 0 Step -1
                If dvSX.Table.Rows(i)("Chon") = 1 Then
                    dvSX.Table.Rows(i).Delete()
                End If
            Next
            dvTam.Table.AcceptChanges()
            dvSX.Table.AcceptChanges()
            grdHoSo.DataSource = dvTam
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub


    ''' <summary>
    ''' Chooses the operator list and the value box style for the first criterion. The Loader check
    ''' ignores selection changes raised while Load is still binding combos. cmdSearch_Click later
    ''' inserts a DropDownList value unquoted as a key and wraps typed text in quotes.
    ''' </summary>
    Private Sub cmbF1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbF1.SelectedIndexChanged
        Try
            If Not (Loader) Then Exit Sub
            Dim tb As New DataView
            Dim obj As New PhanLop_Bussines

            ' Text-like fields get a restricted operator set and a free-typed value box.
            If cmbF1.SelectedValue = "Ho_ten" Or cmbF1.SelectedValue = "Ma_sv" Or cmbF1.SelectedValue = "Nganh_tuyen_sinh" Or cmbF1.SelectedValue = "Ten_nganh" Or cmbF1.SelectedValue = "Lop" Or cmbF1.SelectedValue = "SBD" Then
                tb = obj.TableOperator
                tb.RowFilter = "ID=1 or ID=7"
                cmbValue.DropDownStyle = ComboBoxStyle.Simple
            ElseIf cmbF1.SelectedValue = "Dang_ky_hoc" Then
                tb = obj.TableOperator
                tb.RowFilter = "ID=1"
                FillCombo(cmbValue, obj.TableNhapHoc)
                cmbValue.DropDownStyle = ComboBoxStyle.DropDownList
            ElseIf cmbF1.SelectedValue = "ID_gioi_tinh" Then
                tb = obj.TableOperator
                tb.RowFilter = "ID=1"
                FillCombo(cmbValue, obj.TableGioiTinh)
                cmbValue.DropDownStyle = ComboBoxStyle.DropDownList
            Else
                tb = obj.TableOperator
                tb.RowFilter = "ID<>7 And ID<>2"
                cmbValue.DropDownStyle = ComboBoxStyle.Simple
            End If
            FillCombo(cmbOpera, tb)
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the faculty list and the class filter from the chosen training level. Each
    ''' cascading handler rebuilds its filter from scratch, using all the combos above it, and
    ''' applies the same string to the next combo's list and to dvDSLop.
    ''' </summary>
    Private Sub cmbHe_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbHe.SelectedIndexChanged
        Try
            If Not (Loader) Then Exit Sub
            Dim obj As New Lop_Bussines(gobjNguoiDung.dsID_lop, -1, -1, 1)
            Dim tb As DataView
            tb = obj.Khoa().DefaultView
            Dim RowFilter As String = "1=1"
            ' A value of 0 or less adds no condition; a level of 2 gives "1=1 and ID_he=2".
            If cmbHe.SelectedValue > 0 Then RowFilter += " and ID_he=" & cmbHe.SelectedValue
            tb.RowFilter = RowFilter
            FillCombo(cmbKhoa, tb)
            ' The same filter string is applied to the class list, so its rows must carry ID_he as
            ' well.
            dvDSLop.RowFilter = RowFilter
            grdDsLopChon.DataSource = dvDSLop

        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    ''' <summary>
    ''' Adds the faculty to the level filter and refills the intake-course list.
    ''' </summary>
    Private Sub cmbKhoa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbKhoa.SelectedIndexChanged
        Try
            If Not (Loader) Then Exit Sub
            Dim obj As New Lop_Bussines(gobjNguoiDung.dsID_lop, -1, -1, 1)
            Dim tb As DataView
            tb = obj.Khoa_hoc().DefaultView
            Dim RowFilter As String = "1=1"
            If cmbHe.SelectedValue > 0 Then RowFilter += " and ID_he=" & cmbHe.SelectedValue
            If cmbKhoa.SelectedValue > 0 Then RowFilter += " and ID_khoa=" & cmbKhoa.SelectedValue
            tb.RowFilter = RowFilter
            FillCombo(cmbKhoaHoc, tb)
            dvDSLop.RowFilter = RowFilter
            grdDsLopChon.DataSource = dvDSLop
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub
    ''' <summary>
    ''' Adds the intake course and refills the specialization list. It has no Loader check, so it
    ''' also runs when cmbKhoaHoc changes during loading.
    ''' </summary>
    Private Sub cmbKhoaHoc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbKhoaHoc.SelectedIndexChanged
        Try
            Dim obj As New Lop_Bussines(gobjNguoiDung.dsID_lop, -1, -1, 1)
            Dim tb As DataView
            tb = obj.Chuyen_nganh_dao_tao().DefaultView
            Dim RowFilter As String = "1=1"
            If cmbHe.SelectedValue > 0 Then RowFilter += " and ID_he=" & cmbHe.SelectedValue
            If cmbKhoa.SelectedValue > 0 Then RowFilter += " and ID_khoa=" & cmbKhoa.SelectedValue
            ' With level 1, faculty 4 and course 5 selected, the filter becomes "1=1 and ID_he=1
            ' and ID_khoa=4 and Khoa_hoc=5".
            If cmbKhoaHoc.SelectedValue > 0 Then RowFilter += " and Khoa_hoc=" & cmbKhoaHoc.SelectedValue
            tb.RowFilter = RowFilter
            FillCombo(cmbCN, tb)
            dvDSLop.RowFilter = RowFilter
            grdDsLopChon.DataSource = dvDSLop
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub
    ''' <summary>
    ''' The last level: it only narrows the class list, adding the specialization to the conditions
    ''' from the combos above.
    ''' </summary>
    Private Sub cmbCN_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCN.SelectedIndexChanged
        Try
            If Not (Loader) Then Exit Sub
            Dim RowFilter As String = "1=1"
            If cmbHe.SelectedValue > 0 Then RowFilter += " and ID_he=" & cmbHe.SelectedValue
            If cmbKhoa.SelectedValue > 0 Then RowFilter += " and ID_khoa=" & cmbKhoa.SelectedValue
            If cmbKhoaHoc.SelectedValue > 0 Then RowFilter += " and Khoa_hoc=" & cmbKhoaHoc.SelectedValue
            If cmbCN.SelectedValue > 0 Then RowFilter += " and ID_chuyen_nganh=" & cmbCN.SelectedValue
            dvDSLop.RowFilter = RowFilter
            grdDsLopChon.DataSource = dvDSLop
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub


    ''' <summary>
    ''' Validates the search criteria, marking each bad box through ErrPro. Nothing is checked when
    ''' cmbF1 is empty, and the function then returns True. The previous ErrPro is disposed first,
    ''' so marks from an earlier search disappear.
    ''' </summary>
    Public Function CheckInputData() As Boolean
        Dim objInvalid As System.Windows.Forms.Control = Nothing
        If Not ErrPro Is Nothing Then ErrPro.Dispose()
        If cmbF1.Text <> "" Then
            ' The ElseIf chain reports only the first problem found with the first criterion.
            If cmbOpera.SelectedValue Is Nothing Then
                SetErrPro(cmbOpera, ErrPro, "Bạn hãy nhập điều kiện tìm kiếm !", ErrorIconAlignment.MiddleLeft)
                If objInvalid Is Nothing Then
                    objInvalid = cmbOpera
                End If
            ElseIf cmbValue.Text = "" Then
                SetErrPro(cmbValue, ErrPro, "Bạn hãy nhập Giá trị tìm kiếm !", ErrorIconAlignment.MiddleLeft)
                If objInvalid Is Nothing Then
                    objInvalid = cmbValue
                End If
            ElseIf cmbF1.SelectedValue = "Tong_diem" And Not IsNumeric(cmbValue.Text) Then
                SetErrPro(cmbValue, ErrPro, "Bạn hãy nhập Giá trị tìm kiếm là dạng số nguyên !", ErrorIconAlignment.MiddleLeft)
                If objInvalid Is Nothing Then
                    objInvalid = cmbValue
                End If
            End If

            ' The second criterion is only checked for a numeric value when its field is
            ' Tong_diem, and this check runs only when cmbF1 has text.
            If cmbF2.SelectedValue = "Tong_diem" And Not IsNumeric(cmbValue2.Text) Then
                SetErrPro(cmbValue2, ErrPro, "Bạn hãy nhập Giá trị tìm kiếm là dạng số nguyên !", ErrorIconAlignment.MiddleLeft)
                If objInvalid Is Nothing Then
                    objInvalid = cmbValue2
                End If
            End If
        End If

        ' objInvalid holds the first failing control, and focus moves there after the beep and the
        ' message.
        If Not objInvalid Is Nothing Then
            Beep()
            Thongbao("Hãy nhập lại các thông tin trong hộp có dấu đỏ bên cạnh", MsgBoxStyle.Critical, "Thông báo", ContentAlignment.MiddleCenter)
            objInvalid.Focus()
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Fills the intake-year and training-level combos. Load calls it before setting Loader, so the
    ''' level handler's early return ignores the selection changes this raises.
    ''' </summary>
    Private Sub Fill_Combo()
        Try
            Dim obj As New Lop_Bussines(gobjNguoiDung.dsID_lop, -1, -1, 1)
            Dim tb As DataTable
            Add_Nam(cmbNam_nhap_hoc)

            tb = obj.He_dao_tao()
            FillCombo(cmbHe, tb)

        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    ''' <summary>
    ''' Builds an account for a student and posts it as JSON to the sign-in service's user sync
    ''' endpoint, then returns the parsed reply. The password hash is a fresh GUID in "N" form, 32
    ''' hex digits. given_name is the last space-separated word, so "X Y Z" gives "Z", while
    ''' family_name keeps the whole name.
    ''' </summary>
    Private Function CreateUserSSO(ByVal Ma_sv As String, ByVal Email As String, ByVal ID_sv As String, ByVal Ho_ten As String) As ResponseAPI
        Dim obj As New IdentityAccount
        obj.UserName = Ma_sv
        obj.Email = Email
        obj.PasswordHash = Guid.NewGuid().ToString("N")
        obj.nameClaims = Ho_ten
        obj.Sub = ID_sv
        obj.given_name = Ho_ten.Split(" "c).LastOrDefault
        obj.family_name = Ho_ten
        Dim jsonMessage As String = JsonConvert.SerializeObject(obj)
        ' The path is appended directly to the setting, so the setting must end with a slash.
        Dim url_API As String = My.Settings.SsoApiUrl & "api/AspNetUsers/UserSync"
        Dim jsonResult As String = Send_API(url_API, jsonMessage, "application/json;charset=UTF-8", "POST")
        Return JsonConvert.DeserializeObject(Of ResponseAPI)(jsonResult)
    End Function

    ''' <summary>
    ''' Makes sure Newtonsoft.Json.dll sits beside the entry assembly; cmdProcess_Click calls this
    ''' before saving. When the file is missing, it is downloaded from the FtpServerUrl setting and
    ''' written there. A failed write shows its message, and errors from the download reach the
    ''' outer empty Catch.
    ''' </summary>
    Private Sub CheckLibraryJson()
        Try

            Dim dllPath As String = Path.GetDirectoryName(Assembly.GetEntryAssembly.Location.ToString()) + "\Newtonsoft.Json.dll"
            If Not File.Exists(dllPath) Then
                Dim Client As New WebClient
                Dim UrlDownload As String = My.Settings.FtpServerUrl & "updates/Newtonsoft.Json.dll"
                Dim bytes As Byte() = Client.DownloadData(UrlDownload)
                Try
                    Dim stream As FileStream = File.Create(dllPath)
                    stream.Write(bytes, 0, bytes.Length)
                    stream.Close()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    Return
                End Try
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Unchecking resets strFill to "1=1", so the next search starts a fresh chain such as "1=1 And
    ''' ID_gioi_tinh=1"; checking the box keeps whatever conditions strFill already holds.
    ''' </summary>
    Private Sub chkOld_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOld.CheckedChanged
        Try
            If chkOld.Checked = False Then
                strFill = "1=1"
            End If

        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the class form modally, and this form waits until it is closed.
    ''' </summary>
    Private Sub cmdAdd_lop_Click(sender As Object, e As EventArgs) Handles cmdAdd_lop.Click
        Dim frm As New lorlaVia_Lop
        frm.ShowDialog()
    End Sub
End Class
