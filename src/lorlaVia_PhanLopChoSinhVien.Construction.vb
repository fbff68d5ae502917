Partial Public Class lorlaVia_PhanLopChoSinhVien
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Dim Loader As Boolean = False
    ''' <summary>
    ''' Always-true condition, so the default filter matches every record.
    ''' </summary>
    Dim strFill As String = "1=1"

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Release components only on an explicit Dispose call; components can be Nothing.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
