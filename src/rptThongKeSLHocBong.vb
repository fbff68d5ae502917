' Builds a report from a caller-supplied DataTable with one row per entry, grouped by the Ten_khoa
' column, showing student counts, award counts and four money columns per row. The constructor
' attaches the table and the grouping, then Binding wires every label to a column. Two sets of
' summary controls (g and s prefixed) total those columns, and their custom event handlers share
' four integer counters: row events add to them, reset events zero them, and get-result events
' turn them into a percentage. The g ratio reads a counter filled by the gTong_sv handlers, so
' both summaries must run over the same rows.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Public Class rptThongKeSLHocBong

    ''' <summary>
    ''' Counters shared across summary handlers: the first two serve the g summaries, the _tt pair
    ''' serves the s summaries; each pair is zeroed only in the matching Ty_le reset handler.
    ''' </summary>
    Dim cSinh_vien_hb As Integer = 0
    Dim cSinh_Vien As Integer = 0
    Dim cSinh_vien_tt As Integer = 0
    Dim cSinh_vien_hb_tt As Integer = 0


    Sub New(ByVal dt As DataTable, Optional Hoc_ky As Int32 = 1, Optional Nam_hoc As String = "2015-2016")

        InitializeComponent()
        Me.DataSource = dt
        ' Rows are grouped by this column value, so the table should already be sorted by Ten_khoa
        ' or one faculty can appear as several groups.
        grhTen_khoa.GroupFields.Add(New DevExpress.XtraReports.UI.GroupField("Ten_khoa"))

        Binding()
    End Sub

    Public Sub Binding()

        Me.gTen_khoa.DataBindings.Add("Text", Me.DataSource, "Ten_khoa")
        Me.Ten_nganh.DataBindings.Add("Text", Me.DataSource, "Ten_nganh")


        Me.gTy_le.DataBindings.Add("Text", Me.DataSource, "Tong_sv_hb")
        Me.sTy_le.DataBindings.Add("Text", Me.DataSource, "Tong_sv_hb")
        Me.Khoa_hoc.DataBindings.Add("Text", Me.DataSource, "Khoa_hoc")
        Me.Tong_sv.DataBindings.Add("Text", Me.DataSource, "Tong_sv")
        Me.Tong_sv_hb.DataBindings.Add("Text", Me.DataSource, "Tong_sv_hb")
        Me.Kha.DataBindings.Add("Text", Me.DataSource, "Kha")
        Me.Gioi.DataBindings.Add("Text", Me.DataSource, "Gioi")
        Me.Xuat_sac.DataBindings.Add("Text", Me.DataSource, "Xuat_sac")
        Me.Ty_le.DataBindings.Add("Text", Me.DataSource, "Ty_le")

        ' The ###,### pattern inserts the culture's group separator, so 1234567 prints as
        ' 1,234,567 in an en-US culture, while a value of 0 prints as an empty string.
        Me.Tong_chi_1_thang.DataBindings.Add("Text", Me.DataSource, "Tong_tien_1_thang", "{0:###,###}")
        Me.Tong_chi_5_thang.DataBindings.Add("Text", Me.DataSource, "Tong_tien_5_thang", "{0:###,###}")
        Me.Tong_tien_phan_bo.DataBindings.Add("Text", Me.DataSource, "Tong_tien_phan_bo", "{0:###,###}")
        Me.Chenh_lech.DataBindings.Add("Text", Me.DataSource, "Chenh_lech", "{0:###,###}")
        Me.Ghi_chu.DataBindings.Add("Text", Me.DataSource, "Ghi_chu")

        Me.gTong_sv.DataBindings.Add("Text", Me.DataSource, "Tong_sv")
        Me.gTong_sv_hb.DataBindings.Add("Text", Me.DataSource, "Tong_sv_hb")
        Me.gKha.DataBindings.Add("Text", Me.DataSource, "Kha")
        Me.gGioi.DataBindings.Add("Text", Me.DataSource, "Gioi")
        Me.gXuatSac.DataBindings.Add("Text", Me.DataSource, "Xuat_sac")
        Me.gTy_le.DataBindings.Add("Text", Me.DataSource, "Ty_le")

        Me.gTong_chi_1_thang.DataBindings.Add("Text", Me.DataSource, "Tong_tien_1_thang")
        Me.gTong_chi_5_thang.DataBindings.Add("Text", Me.DataSource, "Tong_tien_5_thang")
        Me.gTong_tien_phan_bo.DataBindings.Add("Text", Me.DataSource, "Tong_tien_phan_bo")
        Me.gChenh_lech.DataBindings.Add("Text", Me.DataSource, "Chenh_lech")


        Me.sTong_sv.DataBindings.Add("Text", Me.DataSource, "Tong_sv")
        Me.sTong_sv_hb.DataBindings.Add("Text", Me.DataSource, "Tong_sv_hb")
        Me.sKha.DataBindings.Add("Text", Me.DataSource, "Kha")
        Me.sGioi.DataBindings.Add("Text", Me.DataSource, "Gioi")
        Me.sXuatSac.DataBindings.Add("Text", Me.DataSource, "Xuat_sac")
        Me.sTy_le.DataBindings.Add("Text", Me.DataSource, "Ty_le")

        Me.sTong_chi_1_thang.DataBindings.Add("Text", Me.DataSource, "Tong_tien_1_thang")
        Me.sTong_chi_5_thang.DataBindings.Add("Text", Me.DataSource, "Tong_tien_5_thang")
        Me.sTong_tien_phan_bo.DataBindings.Add("Text", Me.DataSource, "Tong_tien_phan_bo")
        Me.sChenh_lech.DataBindings.Add("Text", Me.DataSource, "Chenh_lech")

    End Sub


    Private Sub gTen_khoa_BeforePrint(sender As System.Object, e As System.Drawing.Printing.PrintEventArgs) Handles gTen_khoa.BeforePrint
        ' Only the printed text is changed; the bound column value is left as it is.
        gTen_khoa.Text = gTen_khoa.Text.ToUpper
    End Sub

#Region "Tinh toan"


#Region "Tong _sv"
    Private Sub gTong_sv_SummaryRowChanged(sender As Object, e As EventArgs) Handles gTong_sv.SummaryRowChanged
        Try

            Dim cSinh_vien_tam As Integer = 0
            ' A DBNull value turns into an empty string here, so rows with no count are skipped
            ' instead of failing the conversion.
            If GetCurrentColumnValue("Tong_sv").ToString <> "" Then
                cSinh_vien_tam = GetCurrentColumnValue("Tong_sv")
            End If

            ' Adds the row's count to cSinh_Vien, which the Ty_le result below divides by; the
            ' reset for this counter is in gTy_le_SummaryReset, not in this control's empty reset
            ' handler.
            cSinh_Vien = cSinh_Vien + cSinh_vien_tam


        Catch ex As Exception

        End Try
    End Sub

    Private Sub gTong_sv_SummaryReset(sender As Object, e As EventArgs) Handles gTong_sv.SummaryReset

    End Sub

    Private Sub gTong_sv_SummaryGetResult(sender As Object, e As DevExpress.XtraReports.UI.SummaryGetResultEventArgs) Handles gTong_sv.SummaryGetResult
        Try

            ' Setting Handled makes the control show this counter rather than its own built-in
            ' summary value.
            e.Result = cSinh_Vien.ToString
            e.Handled = True
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Ty_le"
    Private Sub gTy_le_SummaryRowChanged(sender As Object, e As EventArgs) Handles gTy_le.SummaryRowChanged
        Try

            Dim cSinh_vien_hb_tam As Integer = 0
            If GetCurrentColumnValue("Tong_sv_hb").ToString <> "" Then
                cSinh_vien_hb_tam = GetCurrentColumnValue("Tong_sv_hb")
            End If

            ' Any value that cannot convert to Integer raises an exception that the empty Catch
            ' swallows, so that row adds nothing and no error is shown.
            cSinh_vien_hb = cSinh_vien_hb + cSinh_vien_hb_tam


        Catch ex As Exception

        End Try
    End Sub

    Private Sub gTy_le_SummaryReset(sender As Object, e As EventArgs) Handles gTy_le.SummaryReset
        ' Clears both g counters at the same point, including the one gTong_sv accumulates into.
        cSinh_vien_hb = 0
        cSinh_Vien = 0
    End Sub

    Private Sub gTy_le_SummaryGetResult(sender As Object, e As DevExpress.XtraReports.UI.SummaryGetResultEventArgs) Handles gTy_le.SummaryGetResult
        Try
            Dim Tong_tile As Double = 0.0
            ' When there are no students, or the count summary never ran, the result stays 0
            ' instead of dividing by zero.
            If cSinh_Vien > 0 Then
                ' Rounds the ratio to four decimals before scaling, so the result has at most two
                ' decimals: 37 awards out of 120 students gives 0.308333, rounded to 0.3083, shown
                ' as about 30.83.
                Tong_tile = Math.Round(((cSinh_vien_hb / cSinh_Vien)), 4, MidpointRounding.AwayFromZero) * 100
            End If
            e.Result = Tong_tile.ToString
            e.Handled = True
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Sum_total"
    Private Sub sTong_sv_SummaryRowChanged(sender As Object, e As EventArgs) Handles sTong_sv.SummaryRowChanged
        Try
            If GetCurrentColumnValue("Tong_sv").ToString <> "" Then

                ' Implicit conversion of the column object to Integer; the same empty-string check
                ' as in the g handlers skips null rows.
                cSinh_vien_tt = cSinh_vien_tt + GetCurrentColumnValue("Tong_sv")
            End If


        Catch ex As Exception

        End Try
    End Sub


    Private Sub sTy_le_SummaryRowChanged(sender As Object, e As EventArgs) Handles sTy_le.SummaryRowChanged
        Try
            If GetCurrentColumnValue("Tong_sv_hb").ToString <> "" Then
                cSinh_vien_hb_tt = cSinh_vien_hb_tt + GetCurrentColumnValue("Tong_sv_hb")
            End If

        Catch ex As Exception

        End Try
    End Sub


    Private Sub sTy_le_SummaryReset(sender As Object, e As EventArgs) Handles sTy_le.SummaryReset
        Try
            cSinh_vien_tt = 0
            cSinh_vien_hb_tt = 0
        Catch ex As Exception

        End Try
    End Sub

    Private Sub sTy_le_SummaryGetResult(sender As Object, e As DevExpress.XtraReports.UI.SummaryGetResultEventArgs) Handles sTy_le.SummaryGetResult
        Try
            Dim Tong_tile As Double = 0.0
            ' Same calculation as the g ratio, but it uses the overall counters, which are zeroed
            ' only by sTy_le's reset.
            If cSinh_vien_tt > 0 Then
                Tong_tile = Math.Round(((cSinh_vien_hb_tt / cSinh_vien_tt)), 4, MidpointRounding.AwayFromZero) * 100
            End If
            e.Result = Tong_tile.ToString
            e.Handled = True
        Catch ex As Exception

        End Try
    End Sub
#End Region


#End Region
End Class
