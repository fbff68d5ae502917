Imports System.Collections.Specialized
Imports DevExpress.XtraReports.UI

Namespace ESSReports
    ''' <summary>The columns of the next list report (Garvilin_Report_WELLERIO) and the printing of reports.</summary>
    Public Class ReportModel
        ''' <summary>The list report's columns in order: key → CellReport.</summary>
        Public Shared ReadOnly Property HeaderTable As New OrderedDictionary

        ''' <summary>Starts a new list report: no columns.</summary>
        Public Shared Sub Init()
            HeaderTable.Clear()
        End Sub

        ''' <summary>Prints So_ban copies of the report with In_ngay, else shows its preview.</summary>
        Public Shared Sub PrintXtraReport(ByVal rpt As XtraReport, ByVal In_ngay As Boolean, ByVal So_ban As Integer)
            If In_ngay Then
                For i As Integer = 1 To So_ban
                    rpt.Print()
                Next
            Else
                rpt.ShowPreviewDialog()
            End If
        End Sub
    End Class
End Namespace
