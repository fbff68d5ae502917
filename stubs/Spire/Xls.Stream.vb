' Stand-in for Spire.Xls (not to be had here): a workbook read from a stream, through NPOI.
Imports System.IO
Imports NPOI.SS.UserModel

Namespace Spire.Xls
    Partial Public Class Workbook
        ''' <summary>Reads the workbook (.xls or .xlsx) from the stream's current position.</summary>
        Public Sub LoadFromStream(ByVal stream As Stream)
            Book = WorkbookFactory.Create(stream)
        End Sub
    End Class
End Namespace
