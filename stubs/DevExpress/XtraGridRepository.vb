' Stand-in for DevExpress (not to be had here): DevExpress.XtraEditors.Repository, the in-cell
' editors of grid columns (GridColumn.ColumnEdit). Each makes the inner DataGridView's column
' (a lookup or combo box: a combo box column) and passes the cell editor's key presses and
' value changes on as its own events. Written from the program's calls only.
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly mColumns As New List(Of DataGridViewColumn)

        Public Property Name As String = ""
        Public Property AutoHeight As Boolean = True

        Public Event KeyPress As KeyPressEventHandler
        ''' <summary>Raised when the user changes the value in the cell's editor (sender: the editor).</summary>
        Public Event EditValueChanged As EventHandler

        ''' <summary>The inner grid's column for a grid column edited with this item.</summary>
        Friend Function CreateColumn() As DataGridViewColumn
            Dim col = NewColumn()
            mColumns.RemoveAll(Function(c) c.DataGridView Is Nothing)
            mColumns.Add(col)
            Configure(col)
            Return col
        End Function

        Friend Overridable Function NewColumn() As DataGridViewColumn
            Return New DataGridViewTextBoxColumn
        End Function

        Friend Overridable Sub Configure(ByVal column As DataGridViewColumn)
        End Sub

        ''' <summary>The text a cell shows for a value.</summary>
        Friend Overridable Function DisplayText(ByVal value As Object) As String
            Return If(value Is Nothing OrElse IsDBNull(value), "", value.ToString())
        End Function

        ''' <summary>The value a cell keeps for the text chosen in its drop-down.</summary>
        Friend Overridable Function ValueOf(ByVal text As Object) As Object
            Return If(text, DBNull.Value)
        End Function

        ''' <summary>A setting the cells show (list, items) changed: the columns made take it up.</summary>
        Friend Sub OnChanged()
            For Each c In mColumns.Where(Function(x) x.DataGridView IsNot Nothing).ToList()
                Configure(c)
                c.DataGridView.InvalidateColumn(c.Index)
            Next
        End Sub

        Friend Sub AttachEditor(ByVal editor As Control)
            AddHandler editor.KeyPress, AddressOf Editor_KeyPress
            If TypeOf editor Is ComboBox Then
                AddHandler CType(editor, ComboBox).SelectionChangeCommitted, AddressOf Editor_ValueChanged
            Else
                AddHandler editor.TextChanged, AddressOf Editor_ValueChanged
            End If
        End Sub

        Friend Sub DetachEditor(ByVal editor As Control)
            RemoveHandler editor.KeyPress, AddressOf Editor_KeyPress
            If TypeOf editor Is ComboBox Then
                RemoveHandler CType(editor, ComboBox).SelectionChangeCommitted, AddressOf Editor_ValueChanged
            Else
                RemoveHandler editor.TextChanged, AddressOf Editor_ValueChanged
            End If
        End Sub

        Private Sub Editor_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
            RaiseEvent KeyPress(sender, e)
        End Sub

        Private Sub Editor_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent EditValueChanged(sender, e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItem

        Public ReadOnly Property Buttons As New List(Of EditorButton)
        Public Property TextEditStyle As TextEditStyles = TextEditStyles.Standard
    End Class

    ''' <summary>A drop-down of fixed Items; the cell keeps the item chosen.</summary>
    Public Class RepositoryItemComboBox
        Inherits RepositoryItemButtonEdit

        Public Sub New()
            Items = New ComboBoxItemCollection(Me)
        End Sub

        Public ReadOnly Property Items As ComboBoxItemCollection

        Friend Overrides Function NewColumn() As DataGridViewColumn
            Return New ListColumn
        End Function

        Friend Overrides Sub Configure(ByVal column As DataGridViewColumn)
            Dim combo = CType(column, DataGridViewComboBoxColumn)
            combo.Items.Clear()
            combo.Items.AddRange(Items.Select(Function(x) DisplayText(x)).ToArray())
        End Sub
    End Class

    Public Class ComboBoxItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of Object)
        Private ReadOnly mOwner As RepositoryItemComboBox

        Friend Sub New(ByVal owner As RepositoryItemComboBox)
            mOwner = owner
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As Object)
            MyBase.InsertItem(index, item)
            mOwner.OnChanged()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            mOwner.OnChanged()
        End Sub
    End Class

    ''' <summary>
    ''' A drop-down over a DataSource (DataTable or DataView): the cell keeps the ValueMember of the
    ''' row chosen and shows its DisplayMember (both matched ignoring case).
    ''' </summary>
    Public Class RepositoryItemLookUpEditBase
        Inherits RepositoryItemButtonEdit

        Private mDataSource As Object

        Public Property DisplayMember As String = ""
        Public Property ValueMember As String = ""
        Public Property NullText As String = ""

        Public Property DataSource As Object
            Get
                Return mDataSource
            End Get
            Set(ByVal value As Object)
                mDataSource = value
                OnChanged()
            End Set
        End Property

        ''' <summary>The DataSource's row (a DataRowView) whose ValueMember equals the key, or Nothing.</summary>
        Public Function GetDataSourceRowByKeyValue(ByVal keyValue As Object) As Object
            Dim list = ListOf(mDataSource)
            Dim key = FieldOf(ValueMember)
            If list Is Nothing OrElse key Is Nothing Then Return Nothing
            For Each item In list
                Dim v = key.GetValue(item)
                If Object.Equals(v, keyValue) OrElse (IsNumeric(v) AndAlso IsNumeric(keyValue) AndAlso CDec(v) = CDec(keyValue)) Then Return item
            Next
            Return Nothing
        End Function

        Friend Overrides Function NewColumn() As DataGridViewColumn
            Return New ListColumn
        End Function

        ''' <summary>The drop-down lists the DisplayMember of each row of the DataSource.</summary>
        Friend Overrides Sub Configure(ByVal column As DataGridViewColumn)
            Dim combo = CType(column, DataGridViewComboBoxColumn)
            combo.Items.Clear()
            Dim list = ListOf(mDataSource)
            Dim display = FieldOf(DisplayMember)
            If list Is Nothing OrElse display Is Nothing Then Return
            combo.Items.AddRange(list.Cast(Of Object).Select(Function(x) MyBase.DisplayText(display.GetValue(x))).Distinct().ToArray())
        End Sub

        Friend Overrides Function DisplayText(ByVal value As Object) As String
            Dim row = GetDataSourceRowByKeyValue(value)
            Dim display = FieldOf(DisplayMember)
            If row Is Nothing OrElse display Is Nothing Then Return If(value Is Nothing OrElse IsDBNull(value), NullText, "")
            Return MyBase.DisplayText(display.GetValue(row))
        End Function

        Friend Overrides Function ValueOf(ByVal text As Object) As Object
            Dim list = ListOf(mDataSource)
            Dim display = FieldOf(DisplayMember)
            Dim key = FieldOf(ValueMember)
            If list Is Nothing OrElse display Is Nothing OrElse key Is Nothing Then Return DBNull.Value
            Dim row = list.Cast(Of Object).FirstOrDefault(Function(x) MyBase.DisplayText(display.GetValue(x)) = CStr(If(text, "")))
            Return If(row Is Nothing, DBNull.Value, key.GetValue(row))
        End Function

        Private Shared Function ListOf(ByVal source As Object) As IList
            If TypeOf source Is IListSource Then Return CType(source, IListSource).GetList()
            Return TryCast(source, IList)
        End Function

        Private Function FieldOf(ByVal name As String) As PropertyDescriptor
            Dim list = ListOf(mDataSource)
            If list Is Nothing OrElse String.IsNullOrEmpty(name) Then Return Nothing
            Return ListBindingHelper.GetListItemProperties(list).Find(name, True)
        End Function
    End Class

    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemLookUpEditBase

        ''' <summary>The fields the drop-down lists; the cell shows the DisplayMember.</summary>
        Public ReadOnly Property Columns As New List(Of LookUpColumnInfo)
    End Class

    Public Class RepositoryItemGridLookUpEdit
        Inherits RepositoryItemLookUpEditBase

        ''' <summary>The view the designer gives the drop-down; the cell shows the DisplayMember.</summary>
        Public Property View As DevExpress.XtraGrid.Views.Grid.GridView
    End Class

    Public Class RepositoryItemSearchLookUpEdit
        Inherits RepositoryItemGridLookUpEdit
    End Class

    ''' <summary>The inner grid's column of a lookup or combo box: a drop-down of texts over the values.</summary>
    Friend Class ListColumn
        Inherits DataGridViewComboBoxColumn

        Public Sub New()
            CellTemplate = New ListCell
        End Sub
    End Class

    ''' <summary>Shows its value as the repository item's text and keeps the value of the text chosen.</summary>
    Partial Friend Class ListCell
        Inherits DataGridViewComboBoxCell

        Private ReadOnly Property Item As RepositoryItem
            Get
                Return TryCast(OwningColumn?.Tag, DevExpress.XtraGrid.Columns.GridColumn)?.ColumnEdit
            End Get
        End Property

        Protected Overrides Function GetFormattedValue(ByVal value As Object, ByVal rowIndex As Integer, ByRef cellStyle As DataGridViewCellStyle,
                                                       ByVal valueTypeConverter As TypeConverter, ByVal formattedValueTypeConverter As TypeConverter,
                                                       ByVal context As DataGridViewDataErrorContexts) As Object
            Return If(Item Is Nothing, "", Item.DisplayText(value))
        End Function

        Public Overrides Function ParseFormattedValue(ByVal formattedValue As Object, ByVal cellStyle As DataGridViewCellStyle,
                                                      ByVal formattedValueTypeConverter As TypeConverter, ByVal valueTypeConverter As TypeConverter) As Object
            Return If(Item Is Nothing, formattedValue, Item.ValueOf(formattedValue))
        End Function

        ''' <summary>Painted as plain text: the drop-down shows only while the cell is edited.</summary>
        Protected Overrides Sub Paint(ByVal graphics As Graphics, ByVal clipBounds As Rectangle, ByVal cellBounds As Rectangle, ByVal rowIndex As Integer,
                                      ByVal cellState As DataGridViewElementStates, ByVal value As Object, ByVal formattedValue As Object,
                                      ByVal errorText As String, ByVal cellStyle As DataGridViewCellStyle,
                                      ByVal advancedBorderStyle As DataGridViewAdvancedBorderStyle, ByVal paintParts As DataGridViewPaintParts)
            Dim selected = (cellState And DataGridViewElementStates.Selected) <> 0
            Using back As New SolidBrush(If(selected, cellStyle.SelectionBackColor, cellStyle.BackColor))
                graphics.FillRectangle(back, cellBounds)
            End Using
            PaintBorder(graphics, clipBounds, cellBounds, cellStyle, advancedBorderStyle)
            Dim text As New Rectangle(cellBounds.X + 2, cellBounds.Y, cellBounds.Width - 4, cellBounds.Height - 1)
            TextRenderer.DrawText(graphics, CStr(If(formattedValue, "")), cellStyle.Font, text, If(selected, cellStyle.SelectionForeColor, cellStyle.ForeColor),
                                  TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.EndEllipsis)
        End Sub
    End Class
End Namespace
