''' <summary>
''' Declares the class with an empty body, so no members or logic are added here.
''' </summary>
Public Class frmDanhSachQuanLyCCCD

End Class
