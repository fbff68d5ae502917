Imports DevExpress.XtraPrinting

Namespace ESSReports
    ''' <summary>A column of a list report: its caption, width, the field it prints (none: the row number in the STT column, else empty) and format.</summary>
    Public Class CellReport
        Public Sub New(ByVal Caption As String, ByVal Width As Integer, ByVal FieldName As String, ByVal FormatString As String, ByVal Alignment As TextAlignment, ByVal Tag As String)
            Me.Caption = Caption
            Me.Width = Width
            Me.FieldName = FieldName
            Me.FormatString = FormatString
            Me.Alignment = Alignment
            Me.Tag = Tag
        End Sub

        Public ReadOnly Property Caption As String
        Public ReadOnly Property Width As Integer
        Public ReadOnly Property FieldName As String
        ''' <summary>A composite format such as "{0:dd/MM/yyyy}"; empty prints the value as is.</summary>
        Public ReadOnly Property FormatString As String
        Public ReadOnly Property Alignment As TextAlignment
        Public ReadOnly Property Tag As String
    End Class
End Namespace
