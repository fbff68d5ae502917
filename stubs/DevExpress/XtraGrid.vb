' Stand-in for DevExpress (not to be had here): DevExpress.XtraGrid. A GridControl shows its
' DataSource through its main view's columns; a DataGridView inside does the drawing, and the
' view's row, cell, focus and selection calls work on the bound rows (row handle = position
' in the DataView shown). Written from the program's calls only.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid
    Public Class GridControl
        Inherits UserControl
        Implements ISupportInitialize

        ''' <summary>The handle of "no row", as GetSelectedRows and FocusedRowHandle give it.</summary>
        Friend Const InvalidRowHandle As Integer = Integer.MinValue

        Friend ReadOnly Grid As New DataGridView
        ''' <summary>The auto filter row: a text box above each text column (OptionsView.ShowAutoFilterRow).</summary>
        Friend ReadOnly FilterBar As New Panel With {.Dock = DockStyle.Top, .Height = 22, .Visible = False}
        Private ReadOnly mCaption As New Label With {.Dock = DockStyle.Top, .Height = 22, .Visible = False, .TextAlign = ContentAlignment.MiddleCenter, .BorderStyle = BorderStyle.FixedSingle}
        Private mDataSource As Object
        ''' <summary>
        ''' The view stays Nothing until MainView is set in this stub, and until then no rows are
        ''' bound, whereas a DevExpress GridControl creates a default GridView for itself as its
        ''' main view.
        ''' </summary>
        Private mMainView As BaseView
        Private mInit As Boolean

        Public Sub New()
            Grid.Dock = DockStyle.Fill
            Grid.AutoGenerateColumns = False
            Grid.AllowUserToAddRows = False
            Grid.AllowUserToDeleteRows = False
            Grid.AllowUserToResizeRows = False
            Grid.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            Grid.BackgroundColor = SystemColors.Window
            Controls.Add(mCaption)
            Controls.Add(FilterBar)
            FilterBar.BringToFront()
            Controls.Add(Grid)
            Grid.BringToFront()
        End Sub

        Public ReadOnly Property ViewCollection As New List(Of BaseView)
        Public ReadOnly Property RepositoryItems As New List(Of RepositoryItem)
        Public ReadOnly Property EmbeddedNavigator As New EmbeddedNavigator

        Public Property MainView As BaseView
            Get
                Return mMainView
            End Get
            Set(ByVal value As BaseView)
                mMainView = value
                If value IsNot Nothing Then value.GridControl = Me
                Rebind()
            End Set
        End Property

        ''' <summary>What the program set: a DataTable, a DataView, a list or Nothing.</summary>
        Public Property DataSource As Object
            Get
                Return mDataSource
            End Get
            Set(ByVal value As Object)
                mDataSource = value
                Rebind()
                TryCast(mMainView, ColumnView)?.OnDataSourceChanged()
            End Set
        End Property

        ''' <summary>The rows shown: a bound DataTable's DefaultView, a DataView or a list.</summary>
        Friend ReadOnly Property RowList As IList
            Get
                If TypeOf mDataSource Is IListSource Then Return CType(mDataSource, IListSource).GetList()
                Return TryCast(mDataSource, IList)
            End Get
        End Property

        Friend Sub Rebind()
            If mInit Then Return
            ' Rows are bound only when the main view is a GridView or derives from one, so any
            ' other view kind leaves the inner DataGridView empty in this stub, unlike DevExpress,
            ' which shows the data through those views too.
            TryCast(mMainView, GridView)?.Bind(Grid, RowList)
        End Sub

        ''' <summary>Shows the view's caption in a bar above the rows (ShowViewCaption).</summary>
        Friend Sub ShowCaption(ByVal text As String, ByVal visible As Boolean)
            mCaption.Text = text
            mCaption.Visible = visible
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            mInit = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            mInit = False
            Rebind()
        End Sub
    End Class

    Public Class EmbeddedNavigator
        Public Property Margin As Padding
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Columns
    Public Class GridColumn
        Inherits Component

        Private mVisible As Boolean
        Private mVisibleIndex As Integer = -1
        Private mCaption As String = ""
        Private mWidth As Integer = 75
        Private mColumnEdit As RepositoryItem
        Friend View As ColumnView

        Public Property Name As String = ""
        Public Property FieldName As String = ""
        Public Property UnboundType As DevExpress.Data.UnboundColumnType = DevExpress.Data.UnboundColumnType.Bound
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property GroupFormat As New FormatInfo
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
        Public ReadOnly Property AppearanceCell As New AppearanceObject
        Public ReadOnly Property OptionsColumn As New OptionsColumn

        Public Property Caption As String
            Get
                Return mCaption
            End Get
            Set(ByVal value As String)
                mCaption = value
                View?.OnColumnChanged(Me)
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return mWidth
            End Get
            Set(ByVal value As Integer)
                mWidth = value
                View?.OnColumnChanged(Me)
            End Set
        End Property

        ''' <summary>The in-cell editor (a lookup, combo box ...) the column edits its values with.</summary>
        Public Property ColumnEdit As RepositoryItem
            Get
                Return mColumnEdit
            End Get
            Set(ByVal value As RepositoryItem)
                mColumnEdit = value
                View?.OnColumnsChanged()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(ByVal value As Boolean)
                mVisible = value
                ' When a column is turned on, this stub sets VisibleIndex to Integer.MaxValue, and
                ' the getter keeps returning that number until VisibleIndex is set; DevExpress
                ' instead reports the column's actual position among the visible columns, which is
                ' the last one.
                If value AndAlso mVisibleIndex < 0 Then mVisibleIndex = Integer.MaxValue
                If Not value Then mVisibleIndex = -1
                View?.OnColumnChanged(Me)
            End Set
        End Property

        Public Property VisibleIndex As Integer
            Get
                Return mVisibleIndex
            End Get
            Set(ByVal value As Integer)
                mVisibleIndex = value
                mVisible = value >= 0
                View?.OnColumnChanged(Me)
            End Set
        End Property
    End Class

    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property [ReadOnly] As Boolean
    End Class

    ''' <summary>A sort the view applies to its rows (the designers' SortInfo).</summary>
    Public Class GridColumnSortInfo
        Public Sub New(ByVal column As GridColumn, ByVal sortOrder As DevExpress.Data.ColumnSortOrder)
            Me.Column = column
            Me.SortOrder = sortOrder
        End Sub

        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property SortOrder As DevExpress.Data.ColumnSortOrder
    End Class

    Public Class GridColumnCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridColumn)
        Private ReadOnly mView As ColumnView

        Friend Sub New(ByVal view As ColumnView)
            mView = view
        End Sub

        Public Sub AddRange(ByVal columns As GridColumn())
            For Each c In columns
                Add(c)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As GridColumn)
            item.View = mView
            MyBase.InsertItem(index, item)
            mView.OnColumnsChanged()
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            Me(index).View = Nothing
            MyBase.RemoveItem(index)
            mView.OnColumnsChanged()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each c In Me
                c.View = Nothing
            Next
            MyBase.ClearItems()
            mView.OnColumnsChanged()
        End Sub

        ''' <summary>The column of that FieldName (ignoring case), or Nothing.</summary>
        Default Public Overloads ReadOnly Property Item(ByVal fieldName As String) As GridColumn
            Get
                Return Me.FirstOrDefault(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Base
    Public Enum ScrollVisibility
        Auto
        Always
    End Enum

    Public MustInherit Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Public Property Name As String = ""
        Public Property GridControl As GridControl

        ''' <summary>
        ''' These are empty here, so a view's BeginInit and EndInit hold nothing off and only
        ''' GridControl.BeginInit defers binding, whereas a DevExpress view locks its own updates
        ''' until EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public MustInherit Class ColumnView
        Inherits BaseView

        Public Sub New()
            Columns = New GridColumnCollection(Me)
        End Sub

        Public ReadOnly Property Columns As GridColumnCollection

        ''' <summary>Raised when the GridControl's DataSource is set.</summary>
        Public Event DataSourceChanged As EventHandler

        ''' <summary>The rows shown: the DataView in use (a bound DataTable's DefaultView).</summary>
        Public ReadOnly Property DataSource As Object
            Get
                Return GridControl?.RowList
            End Get
        End Property

        Friend Sub OnDataSourceChanged()
            RaiseEvent DataSourceChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Columns were added or removed: the rows are laid out afresh.</summary>
        Friend Overridable Sub OnColumnsChanged()
            GridControl?.Rebind()
        End Sub

        ''' <summary>A column's caption, width or visibility changed.</summary>
        Friend Overridable Sub OnColumnChanged(ByVal column As GridColumn)
        End Sub
    End Class

    Public Class FocusedRowChangedEventArgs
        Inherits EventArgs

        Public Sub New(ByVal prevFocusedRowHandle As Integer, ByVal focusedRowHandle As Integer)
            Me.PrevFocusedRowHandle = prevFocusedRowHandle
            Me.FocusedRowHandle = focusedRowHandle
        End Sub

        Public ReadOnly Property PrevFocusedRowHandle As Integer
        Public ReadOnly Property FocusedRowHandle As Integer
    End Class

    Public Class CellValueChangedEventArgs
        Inherits EventArgs

        Public Sub New(ByVal rowHandle As Integer, ByVal column As GridColumn, ByVal value As Object)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.Value = value
        End Sub

        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Value As Object
    End Class
End Namespace

Namespace DevExpress.Data
    Public Enum ColumnSortOrder
        None
        Ascending
        Descending
    End Enum

    Public Class SelectionChangedEventArgs
        Inherits EventArgs
    End Class
End Namespace
