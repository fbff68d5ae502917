Imports System.Reflection
Imports DevExpress.XtraReports.UI
Imports ESS.Objects

Namespace ESSReports
    ''' <summary>
    ''' Shows the report named rptName over the given rows (a DataView or DataTable). The report is
    ''' the XtraReport class of that name in any loaded assembly (ESS, the program); it is made with
    ''' its constructor New(rows, title1, title2, ...) — rows typed DataView, DataTable or Object,
    ''' as many titles as it declares (missing ones are "") — or with New(), the rows then being its
    ''' DataSource. An unknown name is told in a message and nothing is shown.
    ''' </summary>
    Public Class lorlaVia_ReportView
        Private ReadOnly mTen_bao_cao As String
        Private ReadOnly mDuLieu As Object
        Private ReadOnly mTieu_de As String()

        Public Sub New(ByVal NguoiDung As NguoiDung, ByVal Ten_bao_cao As String, ByVal DuLieu As Object, ByVal ParamArray Tieu_de As String())
            Me.NguoiDung = NguoiDung
            mTen_bao_cao = Ten_bao_cao
            mDuLieu = DuLieu
            mTieu_de = Tieu_de
        End Sub

        ''' <summary>The user who asked for the report.</summary>
        Public ReadOnly Property NguoiDung As NguoiDung

        ''' <summary>Shows the report's preview, or prints it with In_ngay.</summary>
        Public Function ShowDialog(Optional ByVal In_ngay As Boolean = False) As DialogResult
            Dim rpt As XtraReport = TaoBaoCao()
            If rpt Is Nothing Then
                MsgBox("Không có mẫu báo cáo '" & mTen_bao_cao & "'.", MsgBoxStyle.Exclamation, "Thông báo")
                Return DialogResult.Abort
            End If
            ReportModel.PrintXtraReport(rpt, In_ngay, 1)
            Return DialogResult.OK
        End Function

        ''' <summary>The report of that name made over the rows, or Nothing when there is none.</summary>
        Private Function TaoBaoCao() As XtraReport
            Dim t As Type = TimBaoCao(mTen_bao_cao)
            If t Is Nothing Then Return Nothing
            For Each c As ConstructorInfo In t.GetConstructors().OrderByDescending(Function(x) x.GetParameters().Length)
                Dim p As ParameterInfo() = c.GetParameters()
                If p.Length = 0 Then
                    Dim rpt As XtraReport = CType(c.Invoke(Nothing), XtraReport)
                    rpt.DataSource = mDuLieu
                    Return rpt
                End If
                Dim rows As Object = DuLieu(p(0).ParameterType)
                If rows Is Nothing OrElse p.Skip(1).Any(Function(x) x.ParameterType IsNot GetType(String)) Then Continue For
                Dim args As Object() = {rows}.Concat(Enumerable.Range(0, p.Length - 1).Select(Function(i) If(i < mTieu_de.Length, If(mTieu_de(i), ""), ""))).ToArray()
                Return CType(c.Invoke(args), XtraReport)
            Next
            Return Nothing
        End Function

        ''' <summary>The rows as the given type (DataView, DataTable or Object), Nothing when they cannot be.</summary>
        Private Function DuLieu(ByVal type As Type) As Object
            If type.IsInstanceOfType(mDuLieu) Then Return mDuLieu
            If type Is GetType(DataView) AndAlso TypeOf mDuLieu Is DataTable Then Return CType(mDuLieu, DataTable).DefaultView
            If type Is GetType(DataTable) AndAlso TypeOf mDuLieu Is DataView Then Return CType(mDuLieu, DataView).ToTable()
            Return Nothing
        End Function

        ''' <summary>The XtraReport class of that name (ignoring case) in the loaded assemblies.</summary>
        Private Shared Function TimBaoCao(ByVal name As String) As Type
            For Each asm As Assembly In AppDomain.CurrentDomain.GetAssemblies()
                If asm.IsDynamic Then Continue For
                Dim types As Type()
                Try
                    types = asm.GetTypes()
                Catch ex As ReflectionTypeLoadException
                    types = ex.Types
                End Try
                For Each t As Type In types
                    If t IsNot Nothing AndAlso String.Equals(t.Name, name, StringComparison.OrdinalIgnoreCase) AndAlso
                       GetType(XtraReport).IsAssignableFrom(t) AndAlso Not t.IsAbstract Then Return t
                Next
            Next
            Return Nothing
        End Function
    End Class
End Namespace
