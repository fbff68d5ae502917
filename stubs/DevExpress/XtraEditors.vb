' Stand-in for DevExpress (not to be had here): DevExpress.XtraEditors. Each editor derives
' from the Windows Forms control it resembles. Written from the program's calls only.
Imports System.ComponentModel
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors
    Public Enum ImageLocation
        [Default]
        MiddleCenter
    End Enum

    Public Enum LabelAutoSizeMode
        [Default]
        Horizontal
        Vertical
        None
    End Enum

    ''' <summary>An editor's appearance: a font or fore colour set here goes onto the control at once.</summary>
    Public Class EditorAppearance
        Inherits AppearanceObject

        Private ReadOnly mOwner As Control

        Friend Sub New(ByVal owner As Control)
            mOwner = owner
        End Sub

        Public Shadows Property Font As Font
            Get
                Return MyBase.Font
            End Get
            Set(ByVal value As Font)
                MyBase.Font = value
                If value IsNot Nothing Then mOwner.Font = value
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return mOwner.ForeColor
            End Get
            Set(ByVal value As Color)
                mOwner.ForeColor = value
            End Set
        End Property
    End Class

    ''' <summary>What an editor's Properties carry; the designers bracket it with BeginInit/EndInit.</summary>
    Public Class EditorProperties
        Implements ISupportInitialize

        Friend Sub New(ByVal owner As Control)
            Appearance = New EditorAppearance(owner)
        End Sub

        Public ReadOnly Property Appearance As EditorAppearance

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A DateEdit's Properties: its drop-down buttons are kept but the picker draws its own.</summary>
    Public Class DateEditProperties
        Inherits EditorProperties

        Friend Sub New(ByVal owner As Control)
            MyBase.New(owner)
        End Sub

        Public ReadOnly Property Buttons As New List(Of Object)
        Public ReadOnly Property VistaTimeProperties As New VistaTimeProperties
    End Class

    Public Class VistaTimeProperties
        Implements ISupportInitialize

        Public ReadOnly Property Buttons As New List(Of Object)

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class PictureEditProperties
        Inherits EditorProperties

        Private ReadOnly mOwner As PictureBox
        Private mSizeMode As PictureSizeMode = PictureSizeMode.Clip

        Friend Sub New(ByVal owner As PictureBox)
            MyBase.New(owner)
            mOwner = owner
        End Sub

        ''' <summary>
        ''' Both are only stored. This picture box offers no camera item in its menu and cannot be
        ''' zoomed, unlike DevExpress's PictureEdit, which can add a take-from-camera item and zooms
        ''' with the mouse wheel.
        ''' </summary>
        Public Property ShowCameraMenuItem As CameraMenuItemVisibility
        Public Property ZoomAccelerationFactor As Double = 1.0

        Public Property SizeMode As PictureSizeMode
            Get
                Return mSizeMode
            End Get
            Set(ByVal value As PictureSizeMode)
                mSizeMode = value
                mOwner.SizeMode = If(value = PictureSizeMode.Stretch, PictureBoxSizeMode.StretchImage, PictureBoxSizeMode.Normal)
            End Set
        End Property
    End Class

    ''' <summary>A button showing a tooltip from its SuperTip (or ToolTipTitle), and an image
    ''' either set directly or taken from its ImageList (an ImageCollection) at ImageIndex.</summary>
    Public Class SimpleButton
        Inherits Button

        Private mImage As Image
        Private mImageList As Object
        Private mImageIndex As Integer = -1
        Private mImageLocation As ImageLocation
        Private mSuperTip As SuperToolTip
        Private mToolTipTitle As String = ""
        Private mToolTip As ToolTip

        Public Sub New()
            Appearance = New EditorAppearance(Me)
            UseVisualStyleBackColor = True
            ShowImage()
        End Sub

        Public ReadOnly Property Appearance As EditorAppearance
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        ''' <summary>The LayoutControl whose look the button follows: kept only.</summary>
        Public Property StyleController As Object

        Public Shadows Property Image As Image
            Get
                Return mImage
            End Get
            Set(ByVal value As Image)
                mImage = value
                ShowImage()
            End Set
        End Property

        ''' <summary>An ImageCollection (or ImageList), whose image at ImageIndex shows when no Image is set.</summary>
        Public Shadows Property ImageList As Object
            Get
                Return mImageList
            End Get
            Set(ByVal value As Object)
                mImageList = value
                ShowImage()
            End Set
        End Property

        Public Shadows Property ImageIndex As Integer
            Get
                Return mImageIndex
            End Get
            Set(ByVal value As Integer)
                mImageIndex = value
                ShowImage()
            End Set
        End Property

        Public Property ImageLocation As ImageLocation
            Get
                Return mImageLocation
            End Get
            Set(ByVal value As ImageLocation)
                mImageLocation = value
                ShowImage()
            End Set
        End Property

        Public Property SuperTip As SuperToolTip
            Get
                Return mSuperTip
            End Get
            Set(ByVal value As SuperToolTip)
                mSuperTip = value
                ShowToolTip()
            End Set
        End Property

        Public Property ToolTipTitle As String
            Get
                Return mToolTipTitle
            End Get
            Set(ByVal value As String)
                mToolTipTitle = If(value, "")
                ShowToolTip()
            End Set
        End Property

        Private Sub ShowImage()
            Dim shown As Image = mImage
            If shown Is Nothing AndAlso mImageIndex >= 0 Then
                Dim images As IList = Nothing
                If TypeOf mImageList Is ImageCollection Then images = CType(mImageList, ImageCollection).Images
                If TypeOf mImageList Is ImageList Then images = CType(mImageList, ImageList).Images
                If images IsNot Nothing AndAlso mImageIndex < images.Count Then shown = CType(images(mImageIndex), Image)
            End If
            MyBase.Image = shown
            If mImageLocation = ImageLocation.MiddleCenter Then
                ImageAlign = ContentAlignment.MiddleCenter
                TextImageRelation = TextImageRelation.Overlay
            Else
                ImageAlign = ContentAlignment.MiddleLeft
                TextImageRelation = TextImageRelation.ImageBeforeText
            End If
        End Sub

        Private Sub ShowToolTip()
            Dim text As String = If(mSuperTip IsNot Nothing, mSuperTip.Text, "")
            If text = "" Then text = mToolTipTitle
            If mToolTip Is Nothing Then mToolTip = New ToolTip
            mToolTip.SetToolTip(Me, text)
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then mToolTip?.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>A button that opens its DropDownControl (a PopupMenu) under itself when clicked.</summary>
    Public Class DropDownButton
        Inherits SimpleButton

        Public Property DropDownControl As Object
        Public Property MenuManager As Object

        ''' <summary>
        ''' Any click on the button opens the menu here, after the Click event has been raised. In
        ''' DevExpress, only the arrow part opens the DropDownControl, unless ActAsDropDown is set;
        ''' a click on the main part only raises Click.
        ''' </summary>
        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            MyBase.OnClick(e)
            Dim menu = TryCast(DropDownControl, DevExpress.XtraBars.PopupMenu)
            If menu IsNot Nothing Then menu.ShowPopup(PointToScreen(New Point(0, Height)))
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim x As Integer = Width - 12, y As Integer = Height \ 2 - 1
            Using b As New SolidBrush(If(Enabled, ForeColor, SystemColors.GrayText))
                e.Graphics.FillPolygon(b, {New Point(x, y), New Point(x + 7, y), New Point(x + 3, y + 4)})
            End Using
        End Sub
    End Class

    Public Class LabelControl
        Inherits Label

        Private mAutoSizeMode As LabelAutoSizeMode

        Public Sub New()
            Appearance = New EditorAppearance(Me)
            AutoSize = True
        End Sub

        Public ReadOnly Property Appearance As EditorAppearance
        Public Property StyleController As Object

        ''' <summary>Default/Horizontal size the label to its text; Vertical/None keep the set size and wrap.</summary>
        Public Property AutoSizeMode As LabelAutoSizeMode
            Get
                Return mAutoSizeMode
            End Get
            Set(ByVal value As LabelAutoSizeMode)
                mAutoSizeMode = value
                ' Vertical turns auto-size off here, so the label keeps the height it was given
                ' and its wrapped text can be cut off. DevExpress, in Vertical mode, keeps the
                ' width and grows the height to fit the wrapped text.
                AutoSize = (value = LabelAutoSizeMode.Default OrElse value = LabelAutoSizeMode.Horizontal)
            End Set
        End Property
    End Class

    Public Class TextEdit
        Inherits TextBox

        Public Sub New()
            Properties = New EditorProperties(Me)
        End Sub

        Public ReadOnly Property Properties As EditorProperties
    End Class

    ''' <summary>A date picker that can be empty: EditValue is Nothing (Text "") until a date is set
    ''' or picked, then the Date; Text is the date in the current culture's short form.</summary>
    Public Class DateEdit
        Inherits DateTimePicker

        Private mEmpty As Boolean = True
        Private mSetting As Boolean

        Public Sub New()
            Properties = New DateEditProperties(Me)
            Format = DateTimePickerFormat.Custom
            ShowValue()
        End Sub

        Public ReadOnly Property Properties As DateEditProperties

        Public Property EditValue As Object
            Get
                If mEmpty Then Return Nothing
                Return Value
            End Get
            Set(ByVal value As Object)
                mSetting = True
                Try
                    mEmpty = value Is Nothing OrElse IsDBNull(value) OrElse (TypeOf value Is String AndAlso CStr(value).Trim() = "")
                    If Not mEmpty Then Me.Value = CDate(value)
                Finally
                    mSetting = False
                End Try
                ShowValue()
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                If mEmpty Then Return ""
                Return Value.ToString("d")
            End Get
            Set(ByVal value As String)
                EditValue = value
            End Set
        End Property

        Private Sub ShowValue()
            CustomFormat = If(mEmpty, " ", Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern)
        End Sub

        Protected Overrides Sub OnValueChanged(ByVal e As EventArgs)
            If Not mSetting AndAlso mEmpty Then
                mEmpty = False
                ShowValue()
            End If
            MyBase.OnValueChanged(e)
        End Sub

        ''' <summary>Delete empties the editor.</summary>
        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            If e.KeyCode = Keys.Delete Then
                EditValue = Nothing
                e.Handled = True
            End If
            MyBase.OnKeyDown(e)
        End Sub

        Protected Overrides Sub OnCloseUp(ByVal e As EventArgs)
            If mEmpty Then
                mEmpty = False
                ShowValue()
            End If
            MyBase.OnCloseUp(e)
        End Sub
    End Class

    ''' <summary>A picture box with the editor's menu to load a picture from a file or clear it.</summary>
    Public Class PictureEdit
        Inherits PictureBox

        Private mBorderStyle As BorderStyles

        Public Sub New()
            Properties = New PictureEditProperties(Me)
            MyBase.BorderStyle = Windows.Forms.BorderStyle.Fixed3D
            ' The menu offers only Load and Delete. DevExpress's PictureEdit menu also has Cut,
            ' Copy, Paste and Save.
            Dim menu As New ContextMenuStrip
            menu.Items.Add("Load...", Nothing, AddressOf LoadImage)
            menu.Items.Add("Delete", Nothing, Sub() Image = Nothing)
            ContextMenuStrip = menu
        End Sub

        Public ReadOnly Property Properties As PictureEditProperties

        Public Shadows Property BorderStyle As BorderStyles
            Get
                Return mBorderStyle
            End Get
            Set(ByVal value As BorderStyles)
                mBorderStyle = value
                MyBase.BorderStyle = If(value = BorderStyles.NoBorder, Windows.Forms.BorderStyle.None,
                                        If(value = BorderStyles.Default, Windows.Forms.BorderStyle.Fixed3D, Windows.Forms.BorderStyle.FixedSingle))
            End Set
        End Property

        Private Sub LoadImage(ByVal sender As Object, ByVal e As EventArgs)
            Using dialog As New OpenFileDialog With {.Filter = "Images|*.bmp;*.gif;*.jpg;*.jpeg;*.png|All files|*.*"}
                If dialog.ShowDialog(Me) = DialogResult.OK Then
                    Using stream As New IO.FileStream(dialog.FileName, IO.FileMode.Open, IO.FileAccess.Read)
                        Image = New Bitmap(Image.FromStream(stream))
                    End Using
                End If
            End Using
        End Sub
    End Class

    Public Class GroupControl
        Inherits GroupBox
    End Class

    ''' <summary>Two panels side by side (or one above the other when Horizontal is False);
    ''' SplitterPosition is the first panel's width (or height), applied once the size allows it.</summary>
    Public Class SplitContainerControl
        Inherits SplitContainer

        Private mSplitterPosition As Integer = -1

        Public Property Horizontal As Boolean
            Get
                Return Orientation = Orientation.Vertical
            End Get
            Set(ByVal value As Boolean)
                Orientation = If(value, Orientation.Vertical, Orientation.Horizontal)
                ApplySplitterPosition()
            End Set
        End Property

        Public Property SplitterPosition As Integer
            Get
                Return SplitterDistance
            End Get
            Set(ByVal value As Integer)
                mSplitterPosition = value
                ApplySplitterPosition()
            End Set
        End Property

        Private Sub ApplySplitterPosition()
            If mSplitterPosition < 0 Then Return
            Dim room As Integer = If(Orientation = Orientation.Vertical, Width, Height) - SplitterWidth - Panel2MinSize
            If room <= Panel1MinSize Then Return
            Try
                SplitterDistance = Math.Max(Panel1MinSize, Math.Min(mSplitterPosition, room))
            Catch ex As ArgumentException
            Catch ex As InvalidOperationException
            End Try
        End Sub

        Protected Overrides Sub OnSizeChanged(ByVal e As EventArgs)
            MyBase.OnSizeChanged(e)
            ApplySplitterPosition()
        End Sub
    End Class

    Public Class XtraForm
        Inherits Form

        Public Sub New()
            Appearance = New EditorAppearance(Me)
        End Sub

        Public ReadOnly Property Appearance As EditorAppearance
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Controls
    Public Enum BorderStyles
        [Default]
        NoBorder
        Flat
    End Enum

    Public Enum PictureSizeMode
        Clip
        Stretch
    End Enum

    Public Enum CameraMenuItemVisibility
        [Auto]
    End Enum
End Namespace

Namespace DevExpress.LookAndFeel
    ''' <summary>The skin a control asks for: kept only, the controls draw in the system style.</summary>
    Public Class UserLookAndFeel
        Public Property SkinName As String = ""
        Public Property UseDefaultLookAndFeel As Boolean = True
    End Class
End Namespace

Namespace DevExpress.Utils
    Public Class ToolTipTitleItem
        Public Property Text As String = ""
    End Class

    ''' <summary>A tooltip made of items; the controls show their texts, one a line, as a plain tooltip.</summary>
    Public Class SuperToolTip
        Public ReadOnly Property Items As New List(Of ToolTipTitleItem)

        Friend ReadOnly Property Text As String
            Get
                Return String.Join(Environment.NewLine, Items.Select(Function(i) i.Text))
            End Get
        End Property
    End Class

    Public Class ToolTipController
        Inherits Component

        ''' <summary>
        ''' The controller only joins its container; it shows and styles no tooltips. In DevExpress,
        ''' a ToolTipController manages the hints of the controls that are bound to it.
        ''' </summary>
        Public Sub New(ByVal container As IContainer)
            container?.Add(Me)
        End Sub
    End Class
End Namespace
