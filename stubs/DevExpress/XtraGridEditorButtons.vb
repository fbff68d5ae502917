' Stand-in for DevExpress (not to be had here): the small types the grid's repository items
' take from the designers: editor buttons and lookup columns (DevExpress.XtraEditors.Controls),
' and DevExpress.Utils' KeyShortcut, SerializableAppearanceObject and VertAlignment. They only hold what the designers set. Written from the program's calls only.
Namespace DevExpress.XtraEditors.Controls
    Public Enum ButtonPredefines
        Ellipsis
        Combo
        Glyph
    End Enum

    Public Enum TextEditStyles
        Standard
        HideTextEditor
    End Enum

    Public Class EditorButton
        Public Sub New()
            Me.New(ButtonPredefines.Ellipsis)
        End Sub

        Public Sub New(ByVal kind As ButtonPredefines)
            Me.Kind = kind
        End Sub

        Public Sub New(ByVal kind As ButtonPredefines, ByVal caption As String, ByVal width As Integer, ByVal enabled As Boolean,
                       ByVal visible As Boolean, ByVal isLeft As Boolean, ByVal imageLocation As ImageLocation, ByVal image As Image,
                       ByVal shortcut As DevExpress.Utils.KeyShortcut, ByVal appearance As DevExpress.Utils.AppearanceObject,
                       ByVal toolTip As String, ByVal tag As Object, ByVal superTip As Object, ByVal enableImageTransparency As Boolean)
            Me.Kind = kind
            Me.Caption = caption
            Me.Image = image
        End Sub

        Public Property Kind As ButtonPredefines
        Public Property Caption As String = ""
        Public Property Image As Image
    End Class

    Public Class LookUpColumnInfo
        Public Sub New(ByVal fieldName As String, ByVal caption As String)
            Me.FieldName = fieldName
            Me.Caption = caption
        End Sub

        Public Property FieldName As String
        Public Property Caption As String
    End Class
End Namespace

Namespace DevExpress.Utils
    Public Enum VertAlignment
        [Default]
        Top
        Center
        Bottom
    End Enum

    Partial Public Class TextOptions
        Public Property VAlignment As VertAlignment = VertAlignment.Default
    End Class

    Public Class KeyShortcut
        Public Sub New(ByVal key As Keys)
            Me.Key = key
        End Sub

        Public ReadOnly Property Key As Keys
    End Class

    Public Class SerializableAppearanceObject
        Inherits AppearanceObject
    End Class
End Namespace
