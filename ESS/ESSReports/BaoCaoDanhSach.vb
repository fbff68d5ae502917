Namespace ESSReports
    ''' <summary>For the list reports built on Garvilin_Report_WELLERIO: sets their columns.</summary>
    Friend Module BaoCaoDanhSach
        ''' <summary>Makes the columns those of the next list report, in order; gives back the rows.</summary>
        Friend Function Cot(ByVal DuLieu As Object, ByVal ParamArray Cac_cot As CellReport()) As Object
            ReportModel.Init()
            For i As Integer = 0 To Cac_cot.Length - 1
                ReportModel.HeaderTable.Add(i, Cac_cot(i))
            Next
            Return DuLieu
        End Function
    End Module
End Namespace
