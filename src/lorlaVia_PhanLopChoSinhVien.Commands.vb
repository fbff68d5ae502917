' Lets a user filter students, spread a chosen set of them across selected classes in round-robin
' order, and save the result. Load binds the grids and fills the field combos from
' PhanLop_Bussines and Lop_Bussines. cmdSearch queries the business layer with up to two
' field/operator/value criteria, and also adds those criteria as clauses to the form-level
' strFill. cmdProcess sorts the students in grdViewDanhSachChon by the fields listed in grdHoSoSx,
' then deals them out over the classes ticked in grdDsLopChon. It saves each assignment through
' DanhSach_Bussines, then empties the list and clears the ticks in the shared dvDSLop. cmdDelete
' removes the ticked students through HoSo_Bussines.
Imports System.Drawing.Drawing2D
Imports ESS.Bussines
Imports ESS.Objects
Imports C1.Win.C1FlexGrid

Partial Public Class lorlaVia_PhanLopChoSinhVien
    Inherits System.Windows.Forms.Form

    Private Sub lorlaVia_PhanLop_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' A Delete keypress at form level is passed to HandleCombo_Delkey along with the whole
            ' form.
            HandleCombo_Delkey(Me)
        End If
    End Sub

    Private Sub lorlaVia_PhanLop_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' The 90-degree angle runs the gradient from gBgColor1 at the top to gBgColor2 at the
        ' bottom, and Using disposes the brush after every repaint.
        Using oLinear As Brush = New LinearGradientBrush(New Rectangle(0, 0, Me.Width, Me.Height), gBgColor1, gBgColor2, 90.0F)
            e.Graphics.FillRectangle(oLinear, 0, 0, Me.Width, Me.Height)
        End Using
    End Sub

    Private Sub lorlaVia_PhanLop_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Fill_Combo()
        SetUpDataGridView(grdDsLopChon)
        SetUpDataGridView(grdHoSo)
        SetUpDataGridView(grdHoSoSx)
        SetUpDataGridView(grdViewDanhSach)
        SetUpDataGridView(grdViewDanhSachChon)
        Dim nPhanLop_Bussines As New PhanLop_Bussines()
        ' One business object supplies both the sort-field table shown in grdHoSo and the
        ' searchable-field list used by both field combos.
        grdHoSo.DataSource = nPhanLop_Bussines.TableHoSoSapXep.DefaultView
        FillCombo(cmbF1, nPhanLop_Bussines.TableHoSoTimKiem)
        FillCombo(cmbF2, nPhanLop_Bussines.TableHoSoTimKiem)
        Dim nLop_Bussines As New Lop_Bussines(gobjNguoiDung.dsID_lop, -1, -1, 1)
        ' The class list is held in the form-level dvDSLop, so cmdProcess can later clear its Chon
        ' ticks directly.
        dvDSLop = nLop_Bussines.Danh_sach_lop_dang_hoc.DefaultView
        grdDsLopChon.DataSource = dvDSLop
        'Phân quyền phân lớp
        SetQuyenTruyCap(cmdProcess, cmdAdd_lop, Nothing, cmdDelete)

        ' Loader is only set to True after every grid and combo has been bound.
        Loader = True
    End Sub

    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        Try
            If Not CheckInputData() Then Exit Sub
            ' When no field is chosen, sField1 becomes an empty string.
            Dim sField1 As String = CStr(IIf(cmbF1.SelectedValue Is Nothing, "", cmbF1.SelectedValue))
            Dim Regis1 As Boolean = False
            Dim Regis2 As Boolean = False

            Dim Value1, Value2
            ' Gender and Dang_ky_hoc criteria use the combo's SelectedValue, while any other field
            ' uses the typed text. Dang_ky_hoc also raises the Regis flag that is passed to the
            ' business layer.
            If cmbF1.SelectedValue = "ID_gioi_tinh" Then
                Value1 = cmbValue.SelectedValue
            ElseIf cmbF1.SelectedValue = "Dang_ky_hoc" Then
                Value1 = cmbValue.SelectedValue
                Regis1 = True
            Else
                Value1 = cmbValue.Text
            End If
            Dim sField2 As String = CStr(IIf(cmbF2.SelectedValue Is Nothing, "", cmbF2.SelectedValue))
            If cmbF2.SelectedValue = "ID_gioi_tinh" Then
                Value2 = cmbValue2.SelectedValue
            ElseIf cmbF2.SelectedValue = "Dang_ky_hoc" Then
                Value2 = cmbValue2.SelectedValue
                Regis2 = True
            Else
                Value2 = cmbValue2.Text
            End If
            ' Both criteria, the user ID and the selected intake year go to the business layer,
            ' which returns the filtered student view.
            Dim nPhanLop_Bussines As New PhanLop_Bussines(sField1, cmbOpera.Text, Value1, _
                                                          gobjNguoiDung.UserID, Regis1, cmbNam_nhap_hoc.SelectedValue, sField2, cmbOpera2.Text, Value2, Regis2)
            Dim dv As New DataView
            dv = nPhanLop_Bussines.DanhSachSinhVienLoc
            ' strFill is appended to and never reset here, so each search adds its clauses to
            ' those of earlier searches. For example, field Ho_ten with "like" and value An adds "
            ' And Ho_ten like '%An%'".
            If cmbOpera.Text = "like" Then
                If Value1 = "" Then Value1 = "1=1"
                If cmbValue.DropDownStyle = ComboBoxStyle.DropDownList Then
                    strFill += " And " & sField1 & " " & cmbOpera.Text & " '" & "%" & Value1 & "%'"
                Else
                    strFill += " And " & sField1 & " " & cmbOpera.Text & " '" & "%" & Value1 & "%'"
                End If
            Else
                If cmbOpera.Text <> "" Then
                    If Value1 = "" Then Value1 = "1=1"
                    If cmbValue.DropDownStyle = ComboBoxStyle.DropDownList Then
                        ' A value from a DropDownList is inserted without quotes and a typed value
                        ' is quoted. For example, ID_gioi_tinh with "=" and value 1 gives " And
                        ' ID_gioi_tinh=1".
                        strFill += " And " & sField1 & cmbOpera.Text & Value1
                    Else
                        strFill += " And " & sField1 & cmbOpera.Text & " '" & Value1 & "'"
                    End If
                End If
            End If
            ' The second criterion builds its clause by the same rules, using cmbOpera2 and
            ' cmbValue2.
            If cmbOpera2.Text = "like" Then
                If Value2 = "" Then Value2 = "1=1"
                If cmbValue2.DropDownStyle = ComboBoxStyle.DropDownList Then
                    strFill += " And " & sField2 & " " & cmbOpera2.Text & " '" & "%" & Value2 & "%'"
                Else
                    strFill += " And " & sField2 & " " & cmbOpera2.Text & " '" & "%" & Value2 & "%'"
                End If
            Else
                If cmbOpera2.Text <> "" Then
                    If Value2 = "" Then Value2 = "1=1"
                    If cmbValue2.DropDownStyle = ComboBoxStyle.DropDownList Then
                        strFill += " And " & sField2 & cmbOpera2.Text & Value2
                    Else
                        strFill += " And " & sField2 & cmbOpera2.Text & " '" & Value2 & "'"
                    End If
                End If
            End If

            ' The accumulated strFill is applied only when chkOld is checked; otherwise the
            ' business result is shown unfiltered.
            If chkOld.Checked = True Then
                dv.RowFilter = strFill
            End If
            dv.AllowDelete = True
            dv.AllowNew = True
            dv.AllowEdit = True
            grdViewDanhSach.DataSource = dv
            lblSo_sv.Text = CStr(dv.Count)
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub cmdProcess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdProcess.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Returning inside Try still runs Finally, so the wait cursor is restored.
            If grdViewDanhSachChon.DataSource Is Nothing Then Return
            cmbValue.Focus()
            Dim dvLop As DataView = CType(grdDsLopChon.DataSource, DataView)
            Dim n As Byte = 0
            Dim iCount, j As Integer
            'Kiem tra xem chon lop chua
            For iCount = 0 To dvLop.Count - 1
                If CBool(dvLop(iCount)("Chon")) Then
                    n = 1
                    Exit For
                End If
            Next
            If n = 0 Then
                Thongbao("Bạn phải chọn ít nhất một lớp trên danh sách để phân !", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
                Return
            End If
            Dim strFieldHS As String = ""
            Dim dvHSSX As DataView = New DataView
            dvHSSX = grdHoSoSx.DataSource
            ' Builds a comma-separated list of FieldID values in grid order. Rows Ten and
            ' Ngay_sinh give "Ten,Ngay_sinh", which DanhSachSV_SapXep uses as the sort order.
            If Not dvHSSX Is Nothing Then
                For iCount = 0 To dvHSSX.Count - 1
                    If strFieldHS.Trim <> "" Then
                        strFieldHS += "," & dvHSSX(iCount)("FieldID")
                    Else
                        strFieldHS = dvHSSX(iCount)("FieldID")
                    End If
                Next
            End If

            Dim dtHS As DataTable = New DataTable
            ' The DataSource is typed Object, so .Table.copy is resolved at run time. Work is done
            ' on a copy of the chosen students' table.
            dtHS = CType(grdViewDanhSachChon.DataSource.Table.copy, DataTable)
            If dtHS.Rows.Count <= 0 Then
                Exit Sub
            End If
            Dim nPhanLop_Bussines As New PhanLop_Bussines
            Dim dv As DataView = New DataView
            dv = nPhanLop_Bussines.DanhSachSV_SapXep(dtHS.DefaultView, strFieldHS)
            Dim tb As DataTable = CType(grdDsLopChon.DataSource.Table.copy, DataTable)
            Dim dvNew As DataView = tb.DefaultView
            ' Only ticked classes remain in this filtered copy, so the Chon test inside the loop
            ' below holds for every row.
            dvNew.RowFilter = "chon=1"
            If dvNew.Count = 0 Then
                Thongbao("Bạn phải chọn lớp trên danh sách lớp !", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
                Return
            End If
            ' Each outer pass handles a block of dvNew.Count students, and student iCount+j gets
            ' class j. With classes A, B, C and 7 students, students 0–2 get A, B, C and iCount
            ' jumps to 3. Students 3–5 get A, B, C, and student 6 gets A.
            For iCount = 0 To dv.Count - 1
                For j = 0 To dvNew.Count - 1
                    If dvNew(j)("Chon") = True Then
                        ' This check stops the last block early when fewer students than classes
                        ' remain.
                        If iCount + j > dv.Count - 1 Then Exit For
                        ' A DBNull class ID is stored as 0 and a DBNull class name as an empty
                        ' string.
                        dv(iCount + j)("ID_LOP") = IIf(IsDBNull(dvNew(j)("ID_LOP")), 0, dvNew(j)("ID_LOP"))
                        dv(iCount + j)("Ten_lop") = IIf(IsDBNull(dvNew(j)("Ten_lop")), "", dvNew(j)("Ten_lop"))
                    End If
                Next
                If dvNew.Count > 1 Then
                    iCount += dvNew.Count - 1
                End If
            Next
            grdViewDanhSachChon.DataSource = dv
            'Luu danh_sach_giong_ESS
            CheckLibraryJson()
            Dim nESSDanhSach As New ESSDanhSach
            Dim nDanhSach_Bussines As New DanhSach_Bussines
            ' Each student is saved as active, with the trimmed Ma_sv as Mat_khau and the class ID
            ' taken from the assignment above.
            For iCount = dv.Count - 1 To 0 Step -1
                nESSDanhSach.ID_sv = CStr(dv(iCount)("ID_sv"))
                nESSDanhSach.ID_lop = IIf(IsDBNull(dv(iCount)("ID_LOP")), 0, dv(iCount)("ID_LOP"))
                nESSDanhSach.Active = True
                nESSDanhSach.Mat_khau = dv(iCount)("Ma_sv").ToString.Trim
                nDanhSach_Bussines.ThemMoi_ESSDanhSach(nESSDanhSach)
            Next
            ' Clearing the table behind dv empties the chosen list once every row has been saved.
            dv.Table.Clear()
            grdViewDanhSachChon.DataSource = dv
            Thongbao("Đã cập nhật thành công danh sách sinh viên !", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            lblSo_sv_chon.Text = CStr(0)
            ' The ticks are reset on the shared dvDSLop, because the filtered copy tb was only
            ' used for the assignment.
            For j = 0 To dvDSLop.Count - 1
                dvDSLop(j)("Chon") = False
            Next
            grdDsLopChon.DataSource = dvDSLop
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub cmdXoa_ESSClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim dv As New DataView
            dv = grdViewDanhSach.DataSource
            Dim nHoSo_Bussines As New HoSo_Bussines
            If dv.Count < 0 Then Exit Sub
            ' Walking backwards means deleting a row does not shift the index of rows still to be
            ' visited. If Xoa_ESSHoSo throws, the rows already processed stay deleted and only the
            ' message is shown.
            For i As Integer = dv.Count - 1 To 0 Step -1
                If CBool(dv(i)("Chon")) Then
                    nHoSo_Bussines.Xoa_ESSHoSo(dv(i)("ID_sv"))
                    ' The row is removed from the bound view only after its record has been
                    ' deleted through HoSo_Bussines.
                    dv(i).Delete()
                End If
            Next
            grdViewDanhSach.DataSource = dv
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            ' The cursor is restored here and at the end of the Try block, because this method has
            ' no Finally.
            Me.Cursor = Cursors.Default
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
End Class
