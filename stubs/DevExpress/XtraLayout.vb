' Stand-in for DevExpress (not to be had here): DevExpress.XtraLayout. A LayoutControl places
' each item's control in the rectangle the designer gave the item (stretched when the control is
' larger or smaller than its root group was designed), after the item's caption, which it draws
' itself. Written from the program's calls only.
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraLayout
    Public Enum TextAlignModeItem
        UseParentOptions
        CustomSize
    End Enum

    Public Class OptionsCustomizationForm
        Public Property DesignTimeCustomizationFormPositionAndSize As Rectangle
    End Class

    Public Class OptionsItemText
        Public Property TextToControlDistance As Integer = 5
    End Class

    Public MustInherit Class BaseLayoutItem
        Inherits Component
        Implements ISupportInitialize

        Public Property Name As String = ""
        Public Property Text As String = ""
        Public Property TextVisible As Boolean = True
        Public Property TextSize As Size
        Public Property Location As Point
        Public Property Size As Size

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class LayoutControlItem
        Inherits BaseLayoutItem

        Public Property Control As Control
        Public ReadOnly Property AppearanceItemCaption As New AppearanceObject
        Public Property TextAlignMode As TextAlignModeItem
        ''' <summary>The gap between caption and control; -1 takes the group's.</summary>
        Public Property TextToControlDistance As Integer = -1
        ''' <summary>Where the item was last placed, in its LayoutControl's coordinates.</summary>
        Friend Property Bounds As Rectangle
    End Class

    Public Class EmptySpaceItem
        Inherits BaseLayoutItem

        Public Property AllowHotTrack As Boolean
    End Class

    ''' <summary>The root group of a LayoutControl: its items are laid out by position and size.</summary>
    Public Class LayoutControlGroup
        Inherits BaseLayoutItem

        Public ReadOnly Property Items As New List(Of BaseLayoutItem)
        Public ReadOnly Property OptionsItemText As New OptionsItemText
        Public Property EnableIndentsWithoutBorders As DefaultBoolean
        ''' <summary>
        ''' In this stub the value is only stored: no group border or group caption is ever painted,
        ''' unlike DevExpress, which draws the group's border when this is True.
        ''' </summary>
        Public Property GroupBordersVisible As Boolean = True
        Public Property Padding As Utils.Padding
    End Class

    Public Class LayoutControl
        Inherits Panel
        Implements ISupportInitialize

        ''' <summary>The inset of a control within its item's rectangle.</summary>
        Private Const ItemPadding As Integer = 2
        ''' <summary>Items no taller than this hold one line of controls and keep their height.</summary>
        Private Const SingleLineHeight As Integer = 30

        Public Property Root As LayoutControlGroup
        Public ReadOnly Property HiddenItems As New List(Of BaseLayoutItem)
        Public ReadOnly Property OptionsCustomizationForm As New OptionsCustomizationForm

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            For Each item In HiddenItems.OfType(Of LayoutControlItem)()
                If item.Control IsNot Nothing Then item.Control.Visible = False
            Next
            PerformLayout()
        End Sub

        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            If Root Is Nothing OrElse Root.Size.Width <= 0 OrElse Root.Size.Height <= 0 Then Return
            Dim pad As Utils.Padding = Root.Padding
            Dim items As List(Of BaseLayoutItem) = Root.Items
            Dim mapX = AxisMap(items.Select(Function(i) New AxisSpan(pad.Left + i.Location.X, i.Size.Width,
                                                                    TypeOf i Is LayoutControlItem AndAlso TypeOf CType(i, LayoutControlItem).Control Is ButtonBase)),
                               Root.Size.Width, ClientSize.Width)
            Dim mapY = AxisMap(items.Select(Function(i) New AxisSpan(pad.Top + i.Location.Y, i.Size.Height,
                                                                    TypeOf i Is LayoutControlItem AndAlso i.Size.Height <= SingleLineHeight)),
                               Root.Size.Height, ClientSize.Height)
            ' Only the LayoutControlItems directly in Root.Items are placed in this stub. A nested
            ' group among them counts only as a span on each axis, and the items inside it are
            ' never laid out, unlike DevExpress, which arranges nested groups and their items.
            For Each item In items.OfType(Of LayoutControlItem)()
                Dim x As Integer = pad.Left + item.Location.X, y As Integer = pad.Top + item.Location.Y
                item.Bounds = Rectangle.FromLTRB(mapX(x), mapY(y), mapX(x + item.Size.Width), mapY(y + item.Size.Height))
                If item.Control Is Nothing Then Continue For
                Dim r As Rectangle = item.Bounds
                r.Inflate(-ItemPadding, -ItemPadding)
                If ShowsCaption(item) Then
                    Dim gap As Integer = If(item.TextToControlDistance >= 0, item.TextToControlDistance, Root.OptionsItemText.TextToControlDistance)
                    Dim shift As Integer = CaptionWidth(item) + gap
                    r.X += shift
                    r.Width -= shift
                End If
                item.Control.Bounds = New Rectangle(r.X, r.Y, Math.Max(r.Width, 0), Math.Max(r.Height, 0))
            Next
            Invalidate()
        End Sub

        Private Structure AxisSpan
            Public ReadOnly Start, Length As Integer
            Public ReadOnly Fixed As Boolean

            Public Sub New(ByVal start As Integer, ByVal length As Integer, ByVal fixed As Boolean)
                Me.Start = start
                Me.Length = length
                Me.Fixed = fixed
            End Sub
        End Structure

        ''' <summary>Maps a designed coordinate on one axis to the actual one. The room gained (or lost)
        ''' goes to the stretches no fixed item lies across (buttons keep their width, single-line
        ''' items their height), in proportion to their length.</summary>
        Private Shared Function AxisMap(ByVal spans As IEnumerable(Of AxisSpan), ByVal designed As Integer, ByVal actual As Integer) As Func(Of Integer, Integer)
            Dim all = spans.ToList()
            Dim cuts = all.SelectMany(Function(s) {s.Start, s.Start + s.Length}).Concat({0, designed}).
                           Where(Function(c) c >= 0 AndAlso c <= designed).Distinct().OrderBy(Function(c) c).ToList()
            Dim stretches As New List(Of Boolean)
            For k = 0 To cuts.Count - 2
                Dim a As Integer = cuts(k), b As Integer = cuts(k + 1)
                stretches.Add(Not all.Any(Function(s) s.Fixed AndAlso s.Start <= a AndAlso s.Start + s.Length >= b))
            Next
            Dim stretchable As Integer = Enumerable.Range(0, stretches.Count).Where(Function(k) stretches(k)).Sum(Function(k) cuts(k + 1) - cuts(k))
            Dim factor As Double = If(stretchable > 0, (actual - designed) / stretchable, 0)
            Return Function(c As Integer)
                       Dim mapped As Double = 0
                       For k = 0 To cuts.Count - 2
                           If cuts(k) >= c Then Exit For
                           Dim part As Integer = Math.Min(c, cuts(k + 1)) - cuts(k)
                           mapped += If(stretches(k), Math.Max(0, part * (1 + factor)), part)
                       Next
                       Return CInt(mapped)
                   End Function
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Root Is Nothing Then Return
            For Each item In Root.Items.OfType(Of LayoutControlItem)()
                If Not ShowsCaption(item) Then Continue For
                Dim r As New Rectangle(item.Bounds.X + ItemPadding, item.Bounds.Y, CaptionWidth(item), item.Bounds.Height)
                TextRenderer.DrawText(e.Graphics, item.Text, If(item.AppearanceItemCaption.Font, Font), r, ForeColor,
                                      TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.NoClipping)
            Next
        End Sub

        Private Shared Function ShowsCaption(ByVal item As LayoutControlItem) As Boolean
            Return item.TextVisible AndAlso item.Text <> ""
        End Function

        ''' <summary>
        ''' A positive TextSize width is used whatever TextAlignMode says, unlike DevExpress, where
        ''' a custom TextSize applies only when TextAlignMode is CustomSize.
        ''' </summary>
        Private Function CaptionWidth(ByVal item As LayoutControlItem) As Integer
            If item.TextSize.Width > 0 Then Return item.TextSize.Width
            Return TextRenderer.MeasureText(item.Text, If(item.AppearanceItemCaption.Font, Font)).Width
        End Function
    End Class
End Namespace

Namespace DevExpress.XtraLayout.Utils
    Public Structure Padding
        Public Sub New(ByVal left As Integer, ByVal right As Integer, ByVal top As Integer, ByVal bottom As Integer)
            Me.Left = left
            Me.Right = right
            Me.Top = top
            Me.Bottom = bottom
        End Sub

        Public ReadOnly Property Left As Integer
        Public ReadOnly Property Right As Integer
        Public ReadOnly Property Top As Integer
        Public ReadOnly Property Bottom As Integer
    End Structure
End Namespace
