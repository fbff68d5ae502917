Imports DevExpress.Utils
Imports DevExpress.XtraReports.UI

''' <summary>
''' A column of rptTheSinhVien_BaoChi's cards: for each row its name, then the texts the main
''' report has made of the birth date, class, faculty and student code, one under another.
''' </summary>
Public Class rptTheSinhVien_BaoChi_Sub_Left
    Inherits XtraReport

    Private ReadOnly mFields As String() = {"Ho_ten", "Ngay_sinh", "Ten_lop", "Ten_khoa", "Ma_sv"}
    Private ReadOnly mLabels As New List(Of XRLabel)

    Public Sub New()
        Dim detail As New DetailBand With {.HeightF = 130}
        For i As Integer = 0 To mFields.Length - 1
            Dim label As New XRLabel With {.LocationFloat = New PointFloat(0, i * 22), .SizeF = New SizeF(370, 22)}
            If i = 0 Then label.Font = New Font("Times New Roman", 11, FontStyle.Bold)
            mLabels.Add(label)
            detail.Controls.Add(label)
        Next
        Bands.Add(detail)
    End Sub

    ''' <summary>Binds the labels to the fields of the DataSource.</summary>
    Public Sub Binding()
        For i As Integer = 0 To mFields.Length - 1
            mLabels(i).Text = "[" & mFields(i) & "]"
        Next
    End Sub
End Class
