' Stand-in for DevExpress (not to be had here): DevExpress.XtraGrid.Views.BandedGrid. Bands are
' headers only: the columns show as in a GridView, in the order of their bands, and each band's
' caption is drawn above its columns' headers. Written from the program's calls only.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid.Views.BandedGrid
    Public Class BandedGridColumn
        Inherits GridColumn
    End Class

    Public Class GridBand
        Public Property Name As String = ""
        Public Property Caption As String = ""
        ''' <summary>
        ''' Width only stores a value in this stub, and each band's caption spans its shown columns
        ''' instead; in DevExpress, setting a band's width resizes its columns to fit.
        ''' </summary>
        Public Property Width As Integer
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
        Public ReadOnly Property Columns As New List(Of BandedGridColumn)
    End Class

    Public Class AdvBandedGridView
        Inherits GridView

        Private mGrid As DataGridView

        Public ReadOnly Property Bands As New List(Of GridBand)

        ''' <summary>The visible columns band by band, then those in no band.</summary>
        Public Overrides ReadOnly Property VisibleColumns As List(Of GridColumn)
            Get
                Dim shown = MyBase.VisibleColumns
                Dim inBands = Bands.SelectMany(Function(b) b.Columns).Where(Function(c) shown.Contains(c)).Cast(Of GridColumn)().ToList()
                Return inBands.Concat(shown.Except(inBands)).ToList()
            End Get
        End Property

        Protected Overrides Sub AttachGrid(ByVal grid As DataGridView)
            MyBase.AttachGrid(grid)
            mGrid = grid
            grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            grid.ColumnHeadersHeight = 2 * grid.ColumnHeadersHeight
            AddHandler grid.CellPainting, AddressOf Grid_CellPainting
            AddHandler grid.Paint, AddressOf Grid_Paint
        End Sub

        ''' <summary>A column header keeps its lower half; the band's caption goes in the upper one.</summary>
        Private Sub Grid_CellPainting(ByVal sender As Object, ByVal e As DataGridViewCellPaintingEventArgs)
            If e.RowIndex <> -1 OrElse e.ColumnIndex < 0 Then Return
            e.PaintBackground(e.CellBounds, False)
            Dim half = e.CellBounds.Height \ 2
            Dim lower As New Rectangle(e.CellBounds.X, e.CellBounds.Y + half, e.CellBounds.Width, e.CellBounds.Height - half)
            TextRenderer.DrawText(e.Graphics, CStr(e.FormattedValue), e.CellStyle.Font, lower, e.CellStyle.ForeColor,
                                  TextFormatFlags.VerticalCenter Or TextFormatFlags.HorizontalCenter Or TextFormatFlags.EndEllipsis)
            e.Handled = True
        End Sub

        Private Sub Grid_Paint(ByVal sender As Object, ByVal e As PaintEventArgs)
            Dim half = mGrid.ColumnHeadersHeight \ 2
            For Each band In Bands
                Dim rects = mGrid.Columns.Cast(Of DataGridViewColumn).
                    Where(Function(c) c.Visible AndAlso band.Columns.Contains(TryCast(c.Tag, BandedGridColumn))).
                    Select(Function(c) mGrid.GetColumnDisplayRectangle(c.Index, False)).Where(Function(r) r.Width > 0).ToList()
                If rects.Count = 0 Then Continue For
                Dim area As New Rectangle(rects.Min(Function(r) r.Left), rects(0).Top, rects.Max(Function(r) r.Right) - rects.Min(Function(r) r.Left), half)
                e.Graphics.FillRectangle(SystemBrushes.Control, area)
                e.Graphics.DrawRectangle(SystemPens.ControlDark, area.X, area.Y, area.Width - 1, area.Height - 1)
                TextRenderer.DrawText(e.Graphics, band.Caption, If(mGrid.ColumnHeadersDefaultCellStyle.Font, mGrid.Font), area, SystemColors.ControlText,
                                      TextFormatFlags.VerticalCenter Or TextFormatFlags.HorizontalCenter Or TextFormatFlags.EndEllipsis)
            Next
        End Sub
    End Class
End Namespace
