''' <summary>
''' Defines a form class whose Load event handler runs no code.
''' </summary>
Public Class lorlaVia_ChuyenNganh_MonThi

    Private Sub lorlaVia_ChuyenNganh_MonThi_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
