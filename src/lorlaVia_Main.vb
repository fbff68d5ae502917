''' <summary>The main window: a plain MDI container that the start opens each screen in.</summary>
Public Class lorlaVia_Main
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.IsMdiContainer = True
        Me.Text = "MeldaDex"
        Me.Size = New Size(1280, 860)
    End Sub
End Class
