' Stand-in for DevExpress (not to be had here): DevExpress.XtraBars, the bar manager, its items
' and popup menus. A PopupMenu opens as a ContextMenuStrip whose entries raise their item's
' ItemClick. Written from the program's calls only.
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraBars
    Public Enum BarItemVisibility
        Always
        Never
        OnlyInRuntime
        OnlyInCustomizing
    End Enum

    <Flags>
    Public Enum BarLinkUserDefines
        None = 0
        PaintStyle = 1
    End Enum

    Public Enum BarItemPaintStyle
        [Default]
        Standard
    End Enum

    Public Class ItemClickEventArgs
        Inherits EventArgs
    End Class

    Public MustInherit Class BarItem
        Inherits Component

        Public Property Name As String = ""
        Public Property Caption As String = ""
        Public Property Id As Integer
        Public Property Visibility As BarItemVisibility = BarItemVisibility.Always
        Public Property Glyph As Image
        Public Property LargeGlyph As Image
        ''' <summary>An index into the manager's Images, used when no Glyph is set.</summary>
        Public Property ImageIndex As Integer = -1

        Public Event ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs)

        Friend Sub PerformClick()
            RaiseEvent ItemClick(Me, New ItemClickEventArgs)
        End Sub
    End Class

    Public Class BarButtonItem
        Inherits BarItem
    End Class

    ''' <summary>A link of an item into a menu; the paint style given is not used.</summary>
    Public Class LinkPersistInfo
        Public Sub New(ByVal item As BarItem)
            Me.Item = item
        End Sub

        Public Sub New(ByVal userDefines As BarLinkUserDefines, ByVal item As BarItem, ByVal paintStyle As BarItemPaintStyle)
            Me.New(item)
        End Sub

        Friend ReadOnly Property Item As BarItem
    End Class

    Public Class BarManagerCategory
        Public Sub New(ByVal name As String, ByVal guid As Guid)
        End Sub
    End Class

    ''' <summary>Holds the items and the image list their ImageIndex points into; the program has
    ''' no bars, only popup menus, so the dock controls stay empty.</summary>
    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize

        Public Sub New(ByVal container As IContainer)
            container?.Add(Me)
        End Sub

        Public ReadOnly Property Categories As New List(Of BarManagerCategory)
        Public ReadOnly Property DockControls As New List(Of BarDockControl)
        Public ReadOnly Property Items As New List(Of BarItem)
        Public Property DockWindowTabFont As Font
        Public Property Form As Control
        ''' <summary>An ImageCollection or ImageList.</summary>
        Public Property Images As Object
        Public Property MaxItemId As Integer

        Friend Function GetImage(ByVal index As Integer) As Image
            Dim list As IList = Nothing
            If TypeOf Images Is ImageCollection Then list = CType(Images, ImageCollection).Images
            If TypeOf Images Is ImageList Then list = CType(Images, ImageList).Images
            If list Is Nothing OrElse index < 0 OrElse index >= list.Count Then Return Nothing
            Return CType(list(index), Image)
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>The strip a bar docks into; with no bars it stays empty (zero-sized).</summary>
    Public Class BarDockControl
        Inherits Panel
    End Class

    ''' <summary>A menu of item links, shown by ShowPopup as a context menu.</summary>
    Public Class PopupMenu
        Inherits Component
        Implements ISupportInitialize

        Private mMenu As ContextMenuStrip

        Public Sub New(ByVal container As IContainer)
            container?.Add(Me)
        End Sub

        Public ReadOnly Property LinksPersistInfo As New List(Of LinkPersistInfo)
        Public Property Manager As BarManager
        Public Property Name As String = ""

        ''' <summary>Opens the menu at a screen point: one entry per visible linked item.</summary>
        Public Sub ShowPopup(ByVal screenPoint As Point)
            mMenu?.Dispose()
            mMenu = New ContextMenuStrip
            For Each link In LinksPersistInfo
                Dim item As BarItem = link.Item
                If item Is Nothing OrElse item.Visibility = BarItemVisibility.Never OrElse item.Visibility = BarItemVisibility.OnlyInCustomizing Then Continue For
                Dim image As Image = If(item.Glyph, Manager?.GetImage(item.ImageIndex))
                mMenu.Items.Add(New ToolStripMenuItem(item.Caption, image, Sub() item.PerformClick()))
            Next
            mMenu.Show(screenPoint)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then mMenu?.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class
End Namespace
