' Builds an exam-schedule subreport with fixed columns bound to data fields and room columns
' generated at run time. Binding ties the fixed detail cells to the current DataSource. DrawReport
' removes room cells left by an earlier call, optionally restores the fixed widths through
' ResetMyLayout, then adds one header column and one bound detail cell per room row, just before
' the note column. Generated cells carry the Tag "added", which is how the next DrawReport call
' finds and removes them, so the report can be redrawn repeatedly.
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting

Public Class rpt_KeHoachThiSub
    Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Binds to Me.DataSource as it stands when called, so the data source must be set first.
    ''' Ten_khoa gets a leading space and Ngay_thi is shown as day/month/year.
    ''' </summary>
    Public Sub Binding()
        Buoi_so.DataBindings.Add("Text", Me.DataSource, "Buoi_so")
        Ten_khoa.DataBindings.Add("Text", Me.DataSource, "Ten_khoa", " {0}")
        Buoi_thi.DataBindings.Add("Text", Me.DataSource, "Buoi_thi")
        Ngay_thi.DataBindings.Add("Text", Me.DataSource, "Ngay_thi", "{0:dd/MM/yyyy}")
        Ca_thi.DataBindings.Add("Text", Me.DataSource, "Ca_thi")
        Ma_mon.DataBindings.Add("Text", Me.DataSource, "Ma_mon")
        Ten_mon.DataBindings.Add("Text", Me.DataSource, "Ten_mon")
        DetailGhiChu.DataBindings.Add("Text", Me.DataSource, "Ghi_chu")
        So_tc.DataBindings.Add("Text", Me.DataSource, "So_tin_chi")
        So_sv.DataBindings.Add("Text", Me.DataSource, "So_sv")
    End Sub
    ''' <summary>
    ''' Shades the cell light gray when GetNextColumnValue returns a non-empty string for the
    ''' column, and white otherwise. It always returns 0 and rethrows any exception.
    ''' </summary>
    Function SetBackColor(ByVal cell As XRTableCell, ByVal ColumName As String) As Integer
        Try
            Dim s As String = GetNextColumnValue(ColumName)
            If (s <> "") Then
                cell.BackColor = Color.LightGray
            Else
                cell.BackColor = Color.White
            End If
            Return 0
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Same signature as SetBackColor, so that method can be referenced through AddressOf.
    ''' </summary>
    Public Delegate Function SetBackColorDeleGate(ByVal cell As XRTableCell, ByVal ColumName As String) As Integer

    Public Sub DrawReport(ByVal distinctPhong As DataTable, ByVal stt As Integer, Optional ByVal soPhongMotTrang As Integer = 20)

        Dim PageWidth As Integer = Me.xrHeader.WidthF
        PageWidth = Me.DetailGhiChu.WidthF

        'Huy cac o da phat sinh
        For I = 0 To soPhongMotTrang - 1
            'xoa cell phong
            Dim cellTop = Me.lbGhiChuTop.PreviousCell
            ' Each pass removes at most one generated cell per row, the one just left of the note
            ' anchor, so up to soPhongMotTrang room columns from an earlier call are cleared.
            ' Fixed cells stay because their Tag is not "added".
            If cellTop.Tag.ToString = "added" Then
                Me.xrHeader.Rows(0).Cells.RemoveAt(cellTop.Index)
            End If

            'xoa cell suc chua
            Dim cellMiddle = Me.lbGhiChu.PreviousCell
            If cellMiddle.Tag.ToString = "added" Then
                Me.xrHeader.Rows(1).Cells.RemoveAt(cellMiddle.Index)
            End If

            'xoa cell so phong
            Dim cellBottom = Me.lbGhiChuBottom.PreviousCell
            If cellBottom.Tag.ToString = "added" Then
                Me.xrHeader.Rows(2).Cells.RemoveAt(cellBottom.Index)
            End If

            Dim cellDetail = Me.DetailGhiChu.PreviousCell
            If cellDetail.Tag.ToString = "added" Then
                Me.xrDetail.Rows(0).Cells.RemoveAt(cellDetail.Index)
            End If
        Next

        ' Later pages restore the designer widths first, so the note column is back to 400 before
        ' the room width is derived from it.
        If stt > 1 Then
            'Reset width cell
            ResetMyLayout()
        End If

        'Begin
        Dim width_cell = 0
        If distinctPhong.Rows.Count > 0 Then
            ' Room columns share the note column's width minus 50. With 400 and 5 rooms, each gets
            ' (400 - 50) / 5 = 70. With no rooms the width stays 0 and nothing is added.
            width_cell = (Me.DetailGhiChu.WidthF - 50) / distinctPhong.Rows.Count
        End If
        For I = 0 To distinctPhong.Rows.Count - 1
            ' them cell phong
            Dim newCellTop = New XRTableCell
            ' Inserting at the anchor's current index pushes the anchor right, so rooms appear
            ' left to right in table order, all just before the note column.
            Me.xrHeader.Rows(0).InsertCell(newCellTop, Me.lbGhiChuTop.Index)
            newCellTop.WidthF = width_cell
            newCellTop.Borders = BorderSide.All
            newCellTop.Text = distinctPhong.Rows(I)("STT").ToString
            newCellTop.Tag = "added"
            'them cell suc chua
            Dim newCellMiddle = New XRTableCell
            Me.xrHeader.Rows(1).InsertCell(newCellMiddle, Me.lbGhiChu.Index)
            newCellMiddle.WidthF = width_cell
            newCellMiddle.Borders = BorderSide.All
            newCellMiddle.Text = distinctPhong.Rows(I)("Suc_chua").ToString
            newCellMiddle.Tag = "added"
            'them cell so phong
            Dim newCellBottom = New XRTableCell
            Me.xrHeader.Rows(2).InsertCell(newCellBottom, Me.lbGhiChuBottom.Index)
            newCellBottom.WidthF = width_cell
            newCellBottom.Borders = BorderSide.All
            newCellBottom.Text = distinctPhong.Rows(I)("So_phong").ToString
            newCellBottom.Tag = "added"
        Next

        For Each phong As DataRow In distinctPhong.Rows
            'them cell detail
            Dim newCellDetail = Me.xrDetail.InsertColumnToLeft(DetailGhiChu)(0)
            newCellDetail.WidthF = width_cell
            Dim ColumName As String = "P_" & phong("ID_phong")
            newCellDetail.DataBindings.Add("Text", Me.DataSource, ColumName)
            ' This tag marks the cell for removal on the next DrawReport call.
            newCellDetail.Tag = "added"
            Dim backColorHandler As SetBackColorDeleGate = AddressOf SetBackColor
        Next
    End Sub

    ''' <summary>
    ''' Restores fixed widths to the header labels and their matching detail cells, so each column's
    ''' rows stay aligned. The note column returns to 400.
    ''' </summary>
    Public Sub ResetMyLayout()
        lbBuoiSoB.WidthF = 37
        lbBuoiSoT.WidthF = 37
        lbBuoiSoC.WidthF = 37
        Buoi_so.WidthF = 37

        lbTenKhoaB.WidthF = 95
        lbTenKhoaC.WidthF = 95
        lbTenKhoaT.WidthF = 95
        Ten_khoa.WidthF = 95

        lbSTTT.WidthF = 40
        lbSTTC.WidthF = 40
        lbSTTB.WidthF = 40
        STT.WidthF = 40

        lbBuoiThiB.WidthF = 37
        lbBuoiThiC.WidthF = 37
        lbBuoiThiT.WidthF = 37
        Buoi_thi.WidthF = 37

        lbNgayThiB.WidthF = 82
        lbNgayThiC.WidthF = 82
        lbNgayThiT.WidthF = 82
        Ngay_thi.WidthF = 82

        lbCaThiB.WidthF = 46
        lbCaThiC.WidthF = 46
        lbCaThiT.WidthF = 46
        Ca_thi.WidthF = 46

        lbMaHPB.WidthF = 79
        lbMaHPC.WidthF = 79
        lbMaHPT.WidthF = 79
        Ma_mon.WidthF = 79

        lbTenHPB.WidthF = 179
        lbTenHPC.WidthF = 179
        lbTenHPT.WidthF = 179
        Ten_mon.WidthF = 179

        lbSoBanGheT.WidthF = 68
        lbSoBanGheC.WidthF = 68

        lbSoTC.WidthF = 34
        lbSoSV.WidthF = 34
        So_tc.WidthF = 34
        So_sv.WidthF = 34

        lbGhiChu.WidthF = 400
        lbGhiChuBottom.WidthF = 400
        lbGhiChuTop.WidthF = 400

        DetailGhiChu.WidthF = 400
    End Sub
End Class
