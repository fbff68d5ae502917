''' <summary>
''' The wait window (Show_WaitForm, and the splash type of SplashScreenManager.ShowForm): a
''' caption and a description that SetWaitFormDescription changes through SetDescription.
''' </summary>
Public Class WaitForm
    Inherits Form

    Private ReadOnly lblCaption As New Label With {.Dock = DockStyle.Top, .Height = 28, .Text = "Vui lòng đợi",
                                                   .Font = New Font("Tahoma", 10, FontStyle.Bold), .TextAlign = ContentAlignment.MiddleCenter}
    Private ReadOnly lblDescription As New Label With {.Dock = DockStyle.Fill, .Text = "Đang xử lý...", .TextAlign = ContentAlignment.MiddleCenter}

    Public Sub New()
        FormBorderStyle = FormBorderStyle.FixedToolWindow
        ControlBox = False
        ShowInTaskbar = False
        ClientSize = New Size(300, 80)
        Controls.Add(lblDescription)
        Controls.Add(lblCaption)
    End Sub

    Public Sub SetCaption(ByVal caption As String)
        lblCaption.Text = caption
        lblCaption.Refresh()
    End Sub

    Public Sub SetDescription(ByVal description As String)
        lblDescription.Text = description
        lblDescription.Refresh()
    End Sub
End Class
