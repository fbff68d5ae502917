' Shows a form listing records from PhongKyTucXa_Bussines.DanhSachPhongKTX in two ways: a
' three-level tree built from ID_co_so, ID_nha_ktx and ID_tang, and a grid bound to the table's
' DefaultView. Selecting a tree node filters that grid view by the node's Tag, and the filtered
' view feeds the grid caption totals. Add, edit and delete go through the business object, then
' Reload rebuilds the tree and grid and reapplies the last node's filter. Tags are "#"-joined id
' strings written by FillTreeview and parsed by cmdAdd_Click and LoadPhongHoc. Loader stays False
' until Load has filled the tree.
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Drawing.Drawing2D
Imports ESS.Bussines
Imports ESS.Objects

Public Class lorlaVia_DanhSach_PhongHoc

    ''' <summary>
    ''' Kept False while FillTreeview runs in Load, so any AfterSelect raised during that fill does
    ''' no filtering.
    ''' </summary>
    Dim Loader As Boolean = False
    ''' <summary>
    ''' Id of the grid row chosen for edit or delete, captured before the dialog loop so the update
    ''' or delete targets that row.
    ''' </summary>
    Dim mID_phong As Integer = 0
    ''' <summary>
    ''' Last node chosen in the tree. cmdAdd_Click reads it to prefill the new record, and Reload
    ''' reads it to reapply the filter. While it is Nothing, Reload leaves the grid unfiltered.
    ''' </summary>
    Dim mNode As TreeNode = Nothing
    Dim objPhongKTX_bll As PhongKyTucXa_Bussines = New PhongKyTucXa_Bussines()


    Private Sub trvPhongHoc_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvPhongHoc.AfterSelect
        ' Nodes with an empty Tag are ignored, and so is any selection made before Load sets
        ' Loader.
        If e.Node IsNot Nothing AndAlso CStr(e.Node.Tag) <> "" And Loader = True Then

            mNode = trvPhongHoc.SelectedNode
            LoadPhongHoc(e.Node)
        End If
    End Sub

    ''' <summary>
    ''' Builds the tree by comparing each row with the previous one, so only consecutive rows are
    ''' grouped. For rows (1,10,1), (1,10,2), (1,11,1) it builds one site node, building 10 with
    ''' floors 1 and 2, and building 11 with floor 1. The IndexNodeLen counters hold the position of
    ''' the last node added at each level.
    ''' </summary>
    Private Sub FillTreeview(ByVal trvPhong As TreeView)
        Dim objKTXBll As PhongKyTucXa_Bussines = New PhongKyTucXa_Bussines()
        Dim tblPhong As DataTable = objKTXBll.DanhSachPhongKTX()
        Dim mNumrow As Integer = 0, _
            Co_so As Integer = 0, _
            Nha_KTX As Integer = 0, _
            Tang As Integer = 0, _
            IndexNodeLen_co_so As Integer = -1, _
            IndexNodeLen_Nha As Integer = -1, _
            IndexNodeLen_Tang As Integer = 0, _
            IndexNodeLen_Phong As Integer = 0, _
            mCheckIsCurrenPhong As Boolean = False

        ' If no table comes back, the tree stays empty.
        If tblPhong Is Nothing Then Exit Sub

        For Each dr As DataRow In tblPhong.Rows
            ' Nha_KTX is reset to 0 here so the next check always adds a building node under a new
            ' site, even when the building id repeats.
            If Co_so <> dr("ID_co_so") Then
                IndexNodeLen_co_so = IndexNodeLen_co_so + 1
                trvPhong.Nodes.Add("Cơ sở đào tạo: " & dr("Ten_co_so"))
                trvPhong.Nodes(IndexNodeLen_co_so).Tag = dr("ID_co_so")
                trvPhong.Nodes(IndexNodeLen_co_so).ImageIndex = 0
                IndexNodeLen_Nha = -1
                Nha_KTX = 0
            End If

            If Nha_KTX <> dr("ID_nha_ktx") Then
                IndexNodeLen_Nha = IndexNodeLen_Nha + 1
                trvPhong.Nodes(IndexNodeLen_co_so).Nodes.Add("Nhà: " & dr("Ten_nha"))
                ' The Tag's part count marks the level: one part for a site, two for a building,
                ' three for a floor.
                trvPhong.Nodes(IndexNodeLen_co_so).Nodes(IndexNodeLen_Nha).Tag = dr("ID_co_so") & "#" & dr("ID_nha_ktx")
                trvPhong.Nodes(IndexNodeLen_co_so).Nodes(IndexNodeLen_Nha).ImageIndex = 1
                IndexNodeLen_Tang = -1
                Tang = 0
            End If

            If Tang <> dr("ID_tang") Then
                IndexNodeLen_Tang = IndexNodeLen_Tang + 1
                ' Floor nodes show the raw ID_tang value as their label.
                trvPhong.Nodes(IndexNodeLen_co_so).Nodes(IndexNodeLen_Nha).Nodes.Add("Tầng: " & dr("ID_tang"))
                trvPhong.Nodes(IndexNodeLen_co_so).Nodes(IndexNodeLen_Nha).Nodes(IndexNodeLen_Tang).Tag = dr("ID_co_so") & "#" & dr("ID_nha_ktx") & "#" & dr("ID_tang")
                trvPhong.Nodes(IndexNodeLen_co_so).Nodes(IndexNodeLen_Nha).Nodes(IndexNodeLen_Tang).ImageIndex = 2
                trvPhong.Nodes(IndexNodeLen_co_so).Nodes(IndexNodeLen_Nha).Nodes(IndexNodeLen_Tang).SelectedImageIndex = 2
                IndexNodeLen_Phong = -1
            End If

            IndexNodeLen_Phong = IndexNodeLen_Phong + 1

            ' Stores the current ids as the baseline the next row is compared with.
            Co_so = dr("ID_co_so")
            Nha_KTX = dr("ID_nha_ktx")
            Tang = dr("ID_tang")

        Next
    End Sub

    Private Sub lorlaVia_PhongHocList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillTreeview(trvPhongHoc)
        ' Binding the DefaultView lets LoadPhongHoc read the DataSource back as a DataView and set
        ' its RowFilter.
        grcDanhSach.DataSource = objPhongKTX_bll.DanhSachPhongKTX.DefaultView
        Loader = True
        Call SetQuyenTruyCap(Nothing, cmdAdd, cmdEdit, cmdDelete)
    End Sub
    Private Sub lorlaVia_PhongHocList_Paint(sender As Object, e As PaintEventArgs) Handles MyBase.Paint
        ' A vertical gradient from gBgColor1 to gBgColor2, filling the whole form. The brush is
        ' disposed right after use.
        Dim myBrush As Brush = New LinearGradientBrush(New Rectangle(0, 0, Me.Width, Me.Height), _
                               gBgColor1, gBgColor2, 90.0F)
        e.Graphics.FillRectangle(myBrush, 0, 0, Me.Width, Me.Height)
        myBrush.Dispose()
    End Sub
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        Try

            Dim mModel As ESSPhongKyTucXa = New ESSPhongKyTucXa
            Using mfrmPhongHoc As New lorlaVia_PhongHoc

                ' Reopens the dialog after a duplicate warning. It leaves on a successful save or
                ' when Thoat is True.
                Do
                    ' Kiem tra cho khai bao tu danh sach phong hoc hay tu treeveiw
                    If mNode IsNot Nothing AndAlso (mNode.Tag IsNot Nothing AndAlso CStr(mNode.Tag) <> "" And Loader = True) Then
                        ' A Tag of "2#5#3" prefills site 2, building 5 and floor 3. A site-only
                        ' Tag "2" sets just ID_co_so.
                        Dim mTags As String() = CStr(mNode.Tag).Split(CType("#", Char))
                        mModel.ID_co_so = CInt(mTags(0))
                        If mTags.Length >= 2 Then mModel.ID_nha_ktx = CInt(mTags(1))
                        If mTags.Length >= 3 Then mModel.ID_tang = CInt(mTags(2))
                        mfrmPhongHoc.setValueToUI(mModel)
                    End If

                    mfrmPhongHoc.ShowDialog()
                    If mfrmPhongHoc.Thoat = False Then
                        mModel = mfrmPhongHoc.getValueFromUI
                        ' The duplicate check uses the site, building, floor and room number
                        ' together.
                        If objPhongKTX_bll.CheckExist_TenPhongKyTucXa(mModel.ID_co_so, mModel.ID_nha_ktx, mModel.ID_tang, mModel.So_phong_ktx) = False Then
                            objPhongKTX_bll.ThemMoi_ESSPhongKyTucXa(mModel)
                            mdlMsg.Thongbao("Đã cập nhật thành công !", vbOKOnly, "Thông báo", ContentAlignment.MiddleCenter)
                            Call Reload()
                            Exit Do
                        Else
                            mdlMsg.Thongbao("Số phòng này đã tồn tại !", vbOKOnly, "Thông báo", ContentAlignment.MiddleCenter)
                        End If
                    Else
                        Exit Do
                    End If
                Loop
            End Using
        Catch ex As Exception
            mdlMsg.Thongbao(ex.Message, vbInformation, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub
    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        Try
            Dim mModel As ESSPhongKyTucXa = New ESSPhongKyTucXa
            Using mfrmPhongHoc As New lorlaVia_PhongHoc
                Dim mTenPhong As String = ""
                ' The first selected grid row is used. If no row is selected, GetValue(0) throws
                ' and the Catch block shows the exception message.
                Dim dr As DataRow = grvDanhSach.GetDataRow(grvDanhSach.GetSelectedRows().GetValue(0))
                If dr IsNot Nothing Then
                    mID_phong = CInt(dr("ID_phong_ktx"))
                    mTenPhong = CStr(dr("So_phong_ktx"))
                    mModel = objPhongKTX_bll.GetPhongKyTucXa(mID_phong)
                Else
                    mdlMsg.Thongbao("Bạn hãy chọn 1 phòng để sửa !", vbOKOnly, "Thông báo", ContentAlignment.MiddleCenter)
                    Return
                End If

                Do
                    mfrmPhongHoc.setValueToUI(mModel)
                    mfrmPhongHoc.ShowDialog()

                    If mfrmPhongHoc.Thoat = False Then
                        mModel = mfrmPhongHoc.getValueFromUI

                        ' The model read back from the dialog is given the stored id so the update
                        ' applies to the chosen row.
                        mModel.ID_phong_ktx = mID_phong

                        ' If the room number is unchanged, the existence check is skipped, because
                        ' the row being edited would match itself. Only So_phong_ktx is compared
                        ' here.
                        If CStr(mModel.So_phong_ktx) = mTenPhong Then
                            objPhongKTX_bll.CapNhat_ESSPhongHocKyTucXa(mModel, mID_phong)
                            mdlMsg.Thongbao("Đã cập nhật thành công !", vbOKOnly, "Thông báo", ContentAlignment.MiddleCenter)
                            Call Reload()
                            Exit Do
                        Else
                            If objPhongKTX_bll.CheckExist_TenPhongKyTucXa(mModel.ID_co_so, mModel.ID_nha_ktx, mModel.ID_tang, mModel.So_phong_ktx) = False Then
                                objPhongKTX_bll.CapNhat_ESSPhongHocKyTucXa(mModel, mID_phong)
                                mdlMsg.Thongbao("Đã cập nhật thành công !", vbOKOnly, "Thông báo", ContentAlignment.MiddleCenter)
                                Call Reload()
                                Exit Do
                            Else
                                mdlMsg.Thongbao("Mã Bộ môn này đã tồn tại !", vbOKOnly, "Thông báo", ContentAlignment.MiddleCenter)
                            End If
                        End If

                    Else
                        Exit Do
                    End If
                Loop
            End Using

        Catch ex As Exception
            mdlMsg.Thongbao(ex.Message, vbInformation, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub cmdXoa_ESSClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Try
            ' Same row selection as in cmdEdit_Click. The delete runs only if the user answers
            ' Yes.
            Dim dr As DataRow = grvDanhSach.GetDataRow(grvDanhSach.GetSelectedRows().GetValue(0))
            If dr IsNot Nothing Then
                mID_phong = CInt(dr("ID_phong_ktx"))
            Else
                mdlMsg.Thongbao("Bạn hãy chọn 1 phòng để sửa !", vbOKOnly, "Thông báo", ContentAlignment.MiddleCenter)
                Return
            End If
            If mdlMsg.Thongbao("Bạn có muốn xóa không ?", vbYesNo, "Thông báo", ContentAlignment.MiddleCenter) = MsgBoxResult.Yes Then
                objPhongKTX_bll.Xoa_ESSPhongKyTucXa(mID_phong)
                mdlMsg.Thongbao("Đã cập nhật thành công !", vbOKOnly, "Thông báo", ContentAlignment.MiddleCenter)
                Call Reload()
            End If

        Catch ex As Exception
            mdlMsg.Thongbao(ex.Message, vbInformation, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Clears the tree first because FillTreeview counts node indexes from 0 on an empty tree. A
    ''' new business object reloads the grid, and the filter is rebuilt from mNode's Tag. The tree
    ''' selection itself is not restored.
    ''' </summary>
    Private Sub Reload()

        trvPhongHoc.Nodes.Clear()
        FillTreeview(trvPhongHoc)
        objPhongKTX_bll = New PhongKyTucXa_Bussines()
        grcDanhSach.DataSource = objPhongKTX_bll.DanhSachPhongKTX.DefaultView
        LoadPhongHoc(mNode)
    End Sub
    ''' <summary>
    ''' Turns a node Tag into a RowFilter. For example, "1#4#2" becomes "ID_co_so=1 AND ID_nha_ktx=4
    ''' AND ID_tang=2". It then sums Suc_chua over the rows left visible and writes the row count
    ''' and that sum into the grid caption.
    ''' </summary>
    Private Sub LoadPhongHoc(ByVal Node As TreeNode)

        If Node IsNot Nothing AndAlso Node.Tag IsNot Nothing Then
            Dim mTags As String() = CStr(Node.Tag).Split(CType("#", Char))
            Dim mStrFilter As String = "ID_co_so=" & mTags(0)

            If mTags.Length >= 2 Then mStrFilter &= " AND ID_nha_ktx=" & mTags(1)
            If mTags.Length >= 3 Then mStrFilter &= " AND ID_tang=" & mTags(2)

            ' This is the DefaultView bound in Load or Reload, so setting RowFilter filters the
            ' grid directly.
            Dim myDataView As DataView = grvDanhSach.DataSource
            myDataView.RowFilter = mStrFilter
            Dim tongSoPhong As Integer = 0
            For i As Integer = 0 To myDataView.Count - 1
                tongSoPhong = tongSoPhong + CInt(myDataView(i)("Suc_chua"))
            Next
            grvDanhSach.ViewCaption = " DANH SÁCH PHÒNG KTX, TỔNG SỐ PHÒNG - TỔNG SỨC CHỨA: " & myDataView.Count & " - " & tongSoPhong.ToString()
            Return
        End If

    End Sub
End Class
