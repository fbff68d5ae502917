Imports System.Drawing.Printing
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI

Namespace ESSReports
    ''' <summary>
    ''' A list report over the given rows, one column per entry of ReportModel.HeaderTable (the
    ''' STT column prints the row number, another without a field prints nothing): the ministry
    ''' and school, the title and the non-empty subtitles at the top, a caption row, a row per
    ''' data row and, with In_noi_ngay, the place and date of signing at the end.
    ''' </summary>
    Public Class Garvilin_Report_WELLERIO
        Inherits XtraReport

        Public Sub New(ByVal DuLieu As Object, ByVal Kho_giay As PaperKind, ByVal Giay_ngang As Boolean, ByVal Le As Margins, ByVal Chieu_cao_dong As Integer,
                       ByVal Tieu_de As String, ByVal Tieu_de1 As String, ByVal Tieu_de2 As String, ByVal Tieu_de3 As String, ByVal Tieu_de4 As String,
                       ByVal Tieu_de5 As String, ByVal Tieu_de6 As String, ByVal Tieu_de7 As String, ByVal Tieu_de8 As String, ByVal Tieu_de9 As String,
                       ByVal In_noi_ngay As Boolean, ByVal Co_chu_tieu_de As Integer, ByVal Co_chu As Integer, ByVal Ghi_chu As String)
            DataSource = DuLieu
            PaperKind = Kho_giay
            Landscape = Giay_ngang
            Margins = Le
            Dim header As New ReportHeaderBand
            Dim y As Single = TieuDe(header, {Tieu_de, Tieu_de1, Tieu_de2, Tieu_de3, Tieu_de4, Tieu_de5, Tieu_de6, Tieu_de7, Tieu_de8, Tieu_de9},
                                     700, Chieu_cao_dong, New Font("Times New Roman", Co_chu_tieu_de, FontStyle.Bold))
            Dim captions As New XRTableRow
            Dim cells As New XRTableRow
            For Each cell As CellReport In ReportModel.HeaderTable.Values
                captions.Cells.Add(New XRTableCell With {.Text = cell.Caption, .WidthF = cell.Width, .TextAlignment = TextAlignment.MiddleCenter})
                Dim data As New XRTableCell With {.WidthF = cell.Width, .TextAlignment = cell.Alignment, .Font = New Font("Times New Roman", Co_chu)}
                If cell.FieldName = "" AndAlso cell.Caption = "STT" Then
                    data.Summary = New XRSummary With {.Func = SummaryFunc.RecordNumber, .Running = SummaryRunning.Report}
                ElseIf cell.FieldName <> "" Then
                    data.DataBindings.Add("Text", Nothing, cell.FieldName, cell.FormatString)
                End If
                cells.Cells.Add(data)
            Next
            Dim captionTable As New XRTable With {.LocationFloat = New PointFloat(0, y)}
            captionTable.Rows.Add(captions)
            header.Controls.Add(captionTable)
            Dim detail As New DetailBand
            Dim table As New XRTable
            table.Rows.Add(cells)
            detail.Controls.Add(table)
            Bands.Add(header)
            Bands.Add(detail)
            If In_noi_ngay Then
                Dim footer As New ReportFooterBand
                footer.Controls.Add(New XRLabel With {.Text = BaoCaoDonGian.Noi_ngay(),
                                    .SizeF = New SizeF(700, Chieu_cao_dong), .TextAlignment = TextAlignment.MiddleRight})
                Bands.Add(footer)
            End If
        End Sub
    End Class
End Namespace
