' Stand-in for DevExpress (not to be had here): DevExpress.XtraEditors. Each editor derives
' from the Windows Forms control it resembles. Written from the program's calls only.
Imports DevExpress.Utils

Namespace DevExpress.XtraEditors
    Public Class SimpleButton
        Inherits Button

        Public ReadOnly Property Appearance As New AppearanceObject

        ''' <summary>An ImageCollection, whose images stand in the button's image list.</summary>
        Public Shadows Property ImageList As Object
    End Class
End Namespace
