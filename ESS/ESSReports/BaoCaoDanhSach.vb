Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI

Namespace ESSReports
    ''' <summary>What the reports built here share: the heading, and the columns of the list reports (Garvilin_Report_WELLERIO).</summary>
    Friend Module BaoCaoDanhSach
        ''' <summary>Makes the columns those of the next list report, in order; gives back the rows.</summary>
        Friend Function Cot(ByVal DuLieu As Object, ByVal ParamArray Cac_cot As CellReport()) As Object
            ReportModel.Init()
            For i As Integer = 0 To Cac_cot.Length - 1
                ReportModel.HeaderTable.Add(i, Cac_cot(i))
            Next
            Return DuLieu
        End Function

        ''' <summary>
        ''' Puts the ministry, the school and the non-empty titles at the top of the band, centred,
        ''' one under another, each of that width and height (in that font, if one is given); gives
        ''' the height they take.
        ''' </summary>
        Friend Function TieuDe(ByVal band As Band, ByVal Tieu_de As IEnumerable(Of String), ByVal Rong As Single, ByVal Cao As Single,
                               Optional ByVal Phong_chu As Font = Nothing) As Single
            Dim y As Single = 0
            For Each text As String In {ReportModel2.Tieu_de_ten_bo, ReportModel2.Tieu_de_ten_truong}.Concat(Tieu_de)
                If String.IsNullOrEmpty(text) Then Continue For
                band.Controls.Add(New XRLabel With {.Text = text, .LocationFloat = New PointFloat(0, y), .SizeF = New SizeF(Rong, Cao), .Font = Phong_chu,
                                  .TextAlignment = TextAlignment.MiddleCenter})
                y += Cao
            Next
            Return y
        End Function
    End Module
End Namespace
