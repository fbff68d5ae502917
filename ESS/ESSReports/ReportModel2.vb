Imports System.Data.SqlClient
Imports DevExpress.XtraReports.UI
Imports ESSConnect

Namespace ESSReports
    ''' <summary>
    ''' The headings and signatures that the reports print (ministry, school, signers' titles and
    ''' names, place of signing), from SYS_ThamSoBaoCao (read once), and the printing of reports.
    ''' </summary>
    Public Class ReportModel2
        ''' <summary>
        ''' Cache of every report parameter, keyed by Ma_tham_so. It stays Nothing until the first
        ''' ThamSo call. After that it is shared by all the properties below and is never reloaded.
        ''' </summary>
        Private Shared mThamSo As Dictionary(Of String, String)

        ''' <summary>
        ''' On the first call, loads the whole table through SYS_ThamSoBaoCao_Load, which takes no
        ''' parameters. Later calls only read the cache. A key that is not in the table gives "".
        ''' </summary>
        Private Shared Function ThamSo(ByVal Ma_tham_so As String) As String
            If mThamSo Is Nothing Then
                ' The keys ignore case, so "tieu_de_noi_ki" finds the row "Tieu_de_noi_ki".
                Dim values As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
                For Each r As DataRow In Connect.SelectTableSP("SYS_ThamSoBaoCao_Load", New SqlParameter() {}).Rows
                    ' Assigning by indexer instead of using Add means a repeated Ma_tham_so does
                    ' not throw: the last row read wins.
                    values(r("Ma_tham_so").ToString()) = r("Gia_tri").ToString()
                Next
                ' The cache is published only after the loop ends. If the query throws, mThamSo
                ' stays Nothing and the next call tries again.
                mThamSo = values
            End If
            Dim value As String = ""
            mThamSo.TryGetValue(Ma_tham_so, value)
            ' TryGetValue leaves value as Nothing on a miss. This turns that miss into "".
            Return If(value, "")
        End Function

        ''' <summary>
        ''' Each property reads the parameter named like itself. For example, BaoCaoDonGian.Noi_ngay
        ''' puts Tieu_de_noi_ki in front of today's date.
        ''' </summary>
        Public Shared ReadOnly Property Tieu_de_ten_bo As String
            Get
                Return ThamSo("Tieu_de_ten_bo")
            End Get
        End Property

        Public Shared ReadOnly Property Tieu_de_ten_truong As String
            Get
                Return ThamSo("Tieu_de_ten_truong")
            End Get
        End Property

        Public Shared ReadOnly Property Tieu_de_noi_ki As String
            Get
                Return ThamSo("Tieu_de_noi_ki")
            End Get
        End Property

        Public Shared ReadOnly Property Tieu_de_chuc_danh1 As String
            Get
                Return ThamSo("Tieu_de_chuc_danh1")
            End Get
        End Property

        Public Shared ReadOnly Property Tieu_de_chuc_danh3 As String
            Get
                Return ThamSo("Tieu_de_chuc_danh3")
            End Get
        End Property

        Public Shared ReadOnly Property Tieu_de_chuc_danh4 As String
            Get
                Return ThamSo("Tieu_de_chuc_danh4")
            End Get
        End Property

        Public Shared ReadOnly Property Tieu_de_nguoi_ki1 As String
            Get
                Return ThamSo("Tieu_de_nguoi_ki1")
            End Get
        End Property

        Public Shared ReadOnly Property Tieu_de_nguoi_ki2 As String
            Get
                Return ThamSo("Tieu_de_nguoi_ki2")
            End Get
        End Property

        Public Shared ReadOnly Property Tieu_de_nguoi_ki4 As String
            Get
                Return ThamSo("Tieu_de_nguoi_ki4")
            End Get
        End Property

        ''' <summary>As ReportModel.PrintXtraReport, one copy.</summary>
        Public Shared Sub PrintXtraReport_v2(ByVal rpt As XtraReport, ByVal In_ngay As Boolean)
            ' With In_ngay False, the report is previewed once, and the copy count does not apply.
            ReportModel.PrintXtraReport(rpt, In_ngay, 1)
        End Sub
    End Class
End Namespace
