' Builds a DevExpress report of conduct-evaluation counts and percentages per program and course,
' grouped by the Ten_khoa column. The constructor assigns the DataTable, adds the grouping, then
' binds every label to its column. A second row of labels is bound to the same columns, and its
' percentage cells are recomputed at print time from the count beside them and the total in
' lbl_tongsoxetkqrl. The group caption is upper-cased as it prints.
Imports System.Data
Imports DevExpress.Utils
Imports DevExpress.XtraReports.UI
Public Class thongkeketquadanhgiarenluyen

    Sub New(ByVal dt As DataTable, ByVal tieuDe As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.DataSource = dt
        ' Grouping on Ten_khoa makes GroupHeader1, and gTen_khoa inside it, print once for each
        ' distinct Ten_khoa value.
        Me.GroupHeader1.GroupFields.Add(New DevExpress.XtraReports.UI.GroupField("Ten_khoa"))
        Binding()
    End Sub
    Sub Binding()

        ' Each label's Text takes the named column of the current row; every count column has a
        ' matching p-prefixed percentage column.
        Me.gTen_khoa.DataBindings.Add("Text", Me.DataSource, "Ten_khoa")
        Me.lbl_nganh.DataBindings.Add("Text", Me.DataSource, "Ten_nganh")
        Me.lbl_khoa.DataBindings.Add("Text", Me.DataSource, "Khoa_hoc")
        Me.lbl_tongsosv.DataBindings.Add("Text", Me.DataSource, "Tong_sv")
        Me.lbl_xuatsac.DataBindings.Add("Text", Me.DataSource, "Xuat_sac")
        Me.lbl_tylesuatsac.DataBindings.Add("Text", Me.DataSource, "pXuat_sac")
        Me.lbl_tot.DataBindings.Add("Text", Me.DataSource, "Tot")
        Me.lbl_tyletot.DataBindings.Add("Text", Me.DataSource, "pTot")
        Me.lbl_kha.DataBindings.Add("Text", Me.DataSource, "Kha")
        Me.lbl_tylekha.DataBindings.Add("Text", Me.DataSource, "pKha")
        Me.lbl_tb.DataBindings.Add("Text", Me.DataSource, "Trung_binh")
        Me.lbl_tyletb.DataBindings.Add("Text", Me.DataSource, "pTrung_binh")
        Me.lbl_yeu.DataBindings.Add("Text", Me.DataSource, "Yeu")
        Me.lbl_tyleyeu.DataBindings.Add("Text", Me.DataSource, "pYeu")
        Me.lbl_kem.DataBindings.Add("Text", Me.DataSource, "Kem")
        Me.lbl_tylekem.DataBindings.Add("Text", Me.DataSource, "pKem")
        Me.lbl_tbkha.DataBindings.Add("Text", Me.DataSource, "Trung_binh_kha")
        Me.lbl_tyletbkha.DataBindings.Add("Text", Me.DataSource, "pTrung_binh_kha")

        'table Cộng
        Me.lbl_tongsoxetkqrl.DataBindings.Add("Text", Me.DataSource, "Tong_sv")
        ' This row binds the same columns as the detail row above.
        Me.lbl_tongxuatsac.DataBindings.Add("Text", Me.DataSource, "Xuat_sac")
        Me.lbl_tongtylesuatsac.DataBindings.Add("Text", Me.DataSource, "pXuat_sac")

        Me.lbl_tongtot.DataBindings.Add("Text", Me.DataSource, "Tot")
        Me.lbl_tongtyletot.DataBindings.Add("Text", Me.DataSource, "pTot")
        Me.lbl_tongKha.DataBindings.Add("Text", Me.DataSource, "Kha")
        Me.lbl_tongtylekha.DataBindings.Add("Text", Me.DataSource, "pKha")

        Me.lbl_tongtb.DataBindings.Add("Text", Me.DataSource, "Trung_binh")
        Me.lbl_tongtyletb.DataBindings.Add("Text", Me.DataSource, "pTrung_binh")
        Me.lbl_tongyeu.DataBindings.Add("Text", Me.DataSource, "Yeu")
        Me.lbl_tongtyleyeu.DataBindings.Add("Text", Me.DataSource, "pYeu")
        Me.lbl_tongKem.DataBindings.Add("Text", Me.DataSource, "Kem")
        Me.lbl_tongtylekem.DataBindings.Add("Text", Me.DataSource, "pKem")
        Me.lbl_tongtbKha.DataBindings.Add("Text", Me.DataSource, "Trung_binh_kha")
        Me.lbl_tongtyletbkha.DataBindings.Add("Text", Me.DataSource, "pTrung_binh_kha")

    End Sub



    Private Sub GroupHeader1_BeforePrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeader1.BeforePrint
        Try
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The bound p-values in these cells show only when the total is 0; otherwise they are
    ''' overwritten.
    ''' </summary>
    Private Sub lbl_tongtyle_BeforePrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles lbl_tongtylesuatsac.BeforePrint, lbl_tongtyletot.BeforePrint, lbl_tongtylekha.BeforePrint, lbl_tongtyletbkha.BeforePrint, lbl_tongtyletb.BeforePrint, lbl_tongtyleyeu.BeforePrint, lbl_tongtylekem.BeforePrint
        ' A faculty's rate is the sum printed left of it over the faculty's students.
        Dim cell As XRTableCell = CType(sender, XRTableCell)
        ' Val reads leading digits and gives 0 for non-numeric text. For example, a previous cell
        ' of 12 and a total of 40 give 12*100/40 = 30, rounded to 2 decimals.
        If Val(lbl_tongsoxetkqrl.Text) <> 0 Then cell.Text = Math.Round(Val(cell.PreviousCell.Text) * 100 / Val(lbl_tongsoxetkqrl.Text), 2).ToString()
    End Sub
    Private Sub gTen_khoa_BeforePrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles gTen_khoa.BeforePrint
        Try
            ' Upper-casing at print time changes only the printed caption, not the value in the
            ' data source.
            gTen_khoa.Text = gTen_khoa.Text.ToUpper

        Catch ex As Exception
        End Try
    End Sub

End Class
