' Stand-in for DevExpress (not to be had here): DevExpress.Utils, the appearance, format and
' image-list types that the designers set. Written from the program's calls only.
Imports System.ComponentModel

Namespace DevExpress.Utils
    Public Enum FormatType
        None
        Numeric
        DateTime
        Custom
    End Enum

    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum

    Public Enum DefaultBoolean
        [True]
        [False]
        [Default]
    End Enum

    ''' <summary>How a value is shown: a .NET format string applied as {0:FormatString}.</summary>
    Public Class FormatInfo
        Public Property FormatType As FormatType = FormatType.None
        Public Property FormatString As String = ""

        Public Function GetDisplayText(ByVal value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            If FormatString = "" Then Return value.ToString()
            If FormatString.Contains("{") Then Return String.Format(FormatString, value)
            Return String.Format("{0:" & FormatString & "}", value)
        End Function
    End Class

    Partial Public Class TextOptions
        Public Property HAlignment As HorzAlignment = HorzAlignment.Default
    End Class

    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    Public Class AppearanceObject
        Public Property Font As Font
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions
    End Class

    ''' <summary>The image stream a designer reads from its .resx; blank placeholders give Nothing.</summary>
    Public Class ImageCollectionStreamer
    End Class

    Public Class ImageCollectionImages
        Inherits List(Of Image)
        Private ReadOnly mKeys As New Dictionary(Of Integer, String)

        Public Sub SetKeyName(ByVal index As Integer, ByVal name As String)
            mKeys(index) = name
        End Sub
    End Class

    ''' <summary>An image list; its images come from a stream that the placeholders leave empty.</summary>
    Public Class ImageCollection
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container?.Add(Me)
        End Sub

        Public Property ImageStream As ImageCollectionStreamer
        Public ReadOnly Property Images As New ImageCollectionImages

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.Data
    Public Enum UnboundColumnType
        Bound
        [Integer]
        [Decimal]
        [DateTime]
        [String]
        [Boolean]
        [Object]
    End Enum
End Namespace
