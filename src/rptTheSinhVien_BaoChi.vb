' Splits the rows of one DataView between two side-by-side subreports, giving the left one the
' first half and the right one the rest. The constructor stores the view, and each subreport's
' BeforePrint handler reads it later, so it must be supplied before the report prints. Each
' handler copies its share into a new all-string table and puts a fixed label before every field
' except Ho_ten. It then hands that table's view to its subreport and calls Binding.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Drawing.Printing
Imports System.Windows.Forms


Public Class rptTheSinhVien_BaoChi
    ''' <summary>
    ''' Row source shared by both handlers; a row's position in this view decides which side it
    ''' lands on.
    ''' </summary>
    Dim dvSub As DataView
    Public Sub New(dv As DataView, Optional Tieu_de As String = "")
        ' This call is required by the designer.
        Me.InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        dvSub = dv
    End Sub

    ''' <summary>
    ''' Builds the left column's table from rows 0 to half - 1.
    ''' </summary>
    Private Sub XrSubreport1_BeforePrint(sender As Object, e As PrintEventArgs) Handles XrSubreport1.BeforePrint
        Dim report As rptTheSinhVien_BaoChi_Sub_Left = CType(XrSubreport1.ReportSource, rptTheSinhVien_BaoChi_Sub_Left)
        '' Tạo một data table mới
        Dim dt As DataTable = New DataTable()
        dt.Columns.Add("Ho_ten", GetType(String))
        dt.Columns.Add("Ngay_sinh", GetType(String))
        dt.Columns.Add("Ten_lop", GetType(String))
        dt.Columns.Add("Ten_khoa", GetType(String))
        dt.Columns.Add("Ma_sv", GetType(String))

        '' Gán giá trị 
        Dim half As Integer = 0
        Dim totalrow As Integer = dvSub.Count
        ' Both branches compute the same value. The tiny offset makes Math.Round, which rounds
        ' exact halves to even by default, push 2.5 up, so half is the count divided by two and
        ' rounded up: 5 rows give 3, 4 rows give 2.
        If totalrow Mod 2 = 0 Then
            half = Math.Round(totalrow / 2 + 0.00000001, 0)
        Else
            half = Math.Round(totalrow / 2 + 0.00000001, 0)
        End If

        If (dvSub.Count > 0) Then

            For ir As Integer = 0 To half - 1
                Dim rowt As DataRow = dt.NewRow()
                rowt("Ho_ten") = dvSub(ir)("Ho_ten").ToString()
                ' An empty value keeps only its label; otherwise the birth date is formatted
                ' day/month/year.
                If dvSub(ir)("Ngay_sinh").ToString() <> "" Then
                    rowt("Ngay_sinh") = "Ngày sinh: " + Format(dvSub(ir)("Ngay_sinh"), "dd/MM/yyyy")
                Else
                    rowt("Ngay_sinh") = "Ngày sinh: "
                End If

                If dvSub(ir)("Ten_lop").ToString() <> "" Then
                    rowt("Ten_lop") = "Lớp: " + dvSub(ir)("Ten_lop").ToString()
                Else
                    rowt("Ten_lop") = "Lớp: "
                End If

                If dvSub(ir)("Ten_khoa").ToString() <> "" Then
                    rowt("Ten_khoa") = "Khoa:" + dvSub(ir)("Ten_khoa").ToString()
                Else
                    rowt("Ten_khoa") = "Khoa:"
                End If

                If dvSub(ir)("Ma_sv").ToString() <> "" Then
                    rowt("Ma_sv") = "Mã SV: " + dvSub(ir)("Ma_sv").ToString()
                Else
                    rowt("Ma_sv") = "Mã SV: "
                End If
                dt.Rows.Add(rowt)
            Next

        End If

        ' The table's view is assigned even when no rows were added, so the subreport gets a
        ' fresh, possibly empty source on each print.
        report.DataSource = dt.DefaultView
        report.Binding()
    End Sub

    ''' <summary>
    ''' Builds the right column's table from the rows the left handler leaves out.
    ''' </summary>
    Private Sub XrSubreport2_BeforePrint(sender As Object, e As PrintEventArgs) Handles XrSubreport2.BeforePrint
        Dim report As rptTheSinhVien_BaoChi_Sub_Right = CType(XrSubreport2.ReportSource, rptTheSinhVien_BaoChi_Sub_Right)
        '' Tạo một data table mới
        Dim dt As DataTable = New DataTable()
        dt.Columns.Add("Ho_ten", GetType(String))
        dt.Columns.Add("Ngay_sinh", GetType(String))
        dt.Columns.Add("Ten_lop", GetType(String))
        dt.Columns.Add("Ten_khoa", GetType(String))
        dt.Columns.Add("Ma_sv", GetType(String))

        '' Gán giá trị 
        Dim totalrow As Integer = dvSub.Count
        Dim half As Integer = 0
        ' Reaches the same start index as the left handler's half by another route. With 5 rows,
        ' 2.5 minus the offset rounds to 2, plus 1 gives 3; with 4 rows it gives 2. So with 5 rows
        ' the left side takes rows 0 to 2 and the right takes 3 to 4, with no overlap or gap.
        If totalrow Mod 2 = 0 Then
            half = Math.Round(totalrow / 2 - 0.0000001, 0)
        Else
            half = Math.Round(totalrow / 2 - 0.0000001, 0) + 1
        End If

        If (dvSub.Count > 0) Then

            ' With an odd count the right side gets one row fewer than the left.
            For ir As Integer = half To totalrow - 1

                Dim rowt As DataRow = dt.NewRow()
                rowt("Ho_ten") = dvSub(ir)("Ho_ten").ToString()
                If dvSub(ir)("Ngay_sinh").ToString() <> "" Then
                    rowt("Ngay_sinh") = "Ngày sinh: " + Format(dvSub(ir)("Ngay_sinh"), "dd/MM/yyyy")
                Else
                    rowt("Ngay_sinh") = "Ngày sinh: "
                End If
                If dvSub(ir)("Ten_lop").ToString() <> "" Then
                    rowt("Ten_lop") = "Lớp: " + dvSub(ir)("Ten_lop").ToString()
                Else
                    rowt("Ten_lop") = "Lớp: "
                End If
                If dvSub(ir)("Ten_khoa").ToString() <> "" Then
                    rowt("Ten_khoa") = "Khoa:" + dvSub(ir)("Ten_khoa").ToString()
                Else
                    rowt("Ten_khoa") = "Khoa:"
                End If
                If dvSub(ir)("Ma_sv").ToString() <> "" Then
                    rowt("Ma_sv") = "Mã SV: " + dvSub(ir)("Ma_sv").ToString()
                Else
                    rowt("Ma_sv") = "Mã SV: "
                End If
                dt.Rows.Add(rowt)
            Next

        End If

        report.DataSource = dt.DefaultView
        report.Binding()
    End Sub

End Class
