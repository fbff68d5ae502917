' Stand-in for DevExpress (not to be had here): DevExpress.XtraGrid. A GridControl shows its
' DataSource through its main view's columns; a DataGridView inside does the drawing, and the
' view's row, cell, focus and selection calls work on the bound rows (row handle = position
' in the DataView shown). Written from the program's calls only.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid
    Public Class GridControl
        Inherits UserControl
        Implements ISupportInitialize

        Friend ReadOnly Grid As New DataGridView
        Private mDataSource As Object
        Private mMainView As BaseView
        Private mInit As Boolean

        Public Sub New()
            Grid.Dock = DockStyle.Fill
            Grid.AutoGenerateColumns = False
            Grid.AllowUserToAddRows = False
            Grid.AllowUserToDeleteRows = False
            Grid.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            Grid.BackgroundColor = SystemColors.Window
            Controls.Add(Grid)
        End Sub

        Public ReadOnly Property ViewCollection As New List(Of BaseView)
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

        ''' <summary>What the program set: a DataTable, a DataView or Nothing.</summary>
        Public Property DataSource As Object
            Get
                Return mDataSource
            End Get
            Set(ByVal value As Object)
                mDataSource = value
                Rebind()
            End Set
        End Property

        ''' <summary>The DataView the rows are shown through.</summary>
        Friend ReadOnly Property DataView As DataView
            Get
                If TypeOf mDataSource Is DataTable Then Return CType(mDataSource, DataTable).DefaultView
                Return TryCast(mDataSource, DataView)
            End Get
        End Property

        Friend Sub Rebind()
            If mInit Then Return
            Dim view = TryCast(mMainView, GridView)
            If view IsNot Nothing Then view.BuildColumns(Grid, DataView)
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
        Friend View As ColumnView

        Public Property Name As String = ""
        Public Property Caption As String = ""
        Public Property FieldName As String = ""
        Public Property Width As Integer = 75
        Public Property UnboundType As DevExpress.Data.UnboundColumnType = DevExpress.Data.UnboundColumnType.Bound
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
        Public ReadOnly Property AppearanceCell As New AppearanceObject
        Public ReadOnly Property OptionsColumn As New OptionsColumn

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(ByVal value As Boolean)
                mVisible = value
                If value AndAlso mVisibleIndex < 0 Then mVisibleIndex = Integer.MaxValue
                If Not value Then mVisibleIndex = -1
                View?.Refresh()
            End Set
        End Property

        Public Property VisibleIndex As Integer
            Get
                Return mVisibleIndex
            End Get
            Set(ByVal value As Integer)
                mVisibleIndex = value
                mVisible = value >= 0
                View?.Refresh()
            End Set
        End Property
    End Class

    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property [ReadOnly] As Boolean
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
            mView.Refresh()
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
    Public MustInherit Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Public Property Name As String = ""
        Public Property GridControl As GridControl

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

        ''' <summary>The rows shown: the DataView in use (a bound DataTable's DefaultView).</summary>
        Public ReadOnly Property DataSource As Object
            Get
                Return GridControl?.DataView
            End Get
        End Property

        Friend Sub Refresh()
            GridControl?.Rebind()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Grid
    Public Enum DetailMode
        [Default]
        Classic
        [Single]
    End Enum

    Public Class GridOptionsView
        Public Property ShowAutoFilterRow As Boolean
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowViewCaption As Boolean
        Public Property ShowFooter As Boolean
    End Class

    Public Class GridOptionsSelection
        Public Property MultiSelect As Boolean
    End Class

    Public Class GridOptionsPrint
        Public Property EnableAppearanceEvenRow As Boolean
    End Class

    Public Class GridOptionsFind
        Public Property AllowFindPanel As Boolean = True
        Public Property AlwaysVisible As Boolean
        Public Property FindDelay As Integer = 1000
        Public Property FindNullPrompt As String = ""
    End Class

    Public Class GridOptionsDetail
        Public Property DetailMode As DetailMode = DetailMode.Default
    End Class

    Public Class GridViewAppearances
        Public ReadOnly Property Row As New AppearanceObject
        Public ReadOnly Property HeaderPanel As New AppearanceObject
        Public ReadOnly Property GroupPanel As New AppearanceObject
    End Class

    Public Class GridView
        Inherits ColumnView

        Public Property IndicatorWidth As Integer = -1
        Public ReadOnly Property OptionsView As New GridOptionsView
        Public ReadOnly Property OptionsSelection As New GridOptionsSelection
        Public ReadOnly Property OptionsPrint As New GridOptionsPrint
        Public ReadOnly Property OptionsFind As New GridOptionsFind
        Public ReadOnly Property OptionsDetail As New GridOptionsDetail
        Public ReadOnly Property Appearance As New GridViewAppearances

        Public Event CustomDrawRowIndicator As RowIndicatorCustomDrawEventHandler

        Private mGrid As DataGridView

        ''' <summary>The visible columns in the order of their VisibleIndex.</summary>
        Public ReadOnly Property VisibleColumns As List(Of GridColumn)
            Get
                Return Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.VisibleIndex).ToList()
            End Get
        End Property

        ''' <summary>How many rows the view shows (after its filter).</summary>
        Public ReadOnly Property RowCount As Integer
            Get
                Dim dv = GridControl?.DataView
                Return If(dv Is Nothing, 0, dv.Count)
            End Get
        End Property

        Public Function GetDataRow(ByVal rowHandle As Integer) As DataRow
            Dim dv = GridControl?.DataView
            If dv Is Nothing OrElse rowHandle < 0 OrElse rowHandle >= dv.Count Then Return Nothing
            Return dv(rowHandle).Row
        End Function

        ''' <summary>The value of the column's field in that row; Nothing when either is missing.</summary>
        Public Function GetRowCellValue(ByVal rowHandle As Integer, ByVal column As GridColumn) As Object
            Dim row = GetDataRow(rowHandle)
            If row Is Nothing OrElse Not row.Table.Columns.Contains(column.FieldName) Then Return Nothing
            Return row(column.FieldName)
        End Function

        Public Function GetRowCellDisplayText(ByVal rowHandle As Integer, ByVal column As GridColumn) As String
            Return column.DisplayFormat.GetDisplayText(GetRowCellValue(rowHandle, column))
        End Function

        ''' <summary>Lays the visible columns out on the inner grid and binds it to the rows.</summary>
        Friend Sub BuildColumns(ByVal grid As DataGridView, ByVal dv As DataView)
            If mGrid IsNot grid Then
                mGrid = grid
                AddHandler grid.RowPostPaint, AddressOf Grid_RowPostPaint
                AddHandler grid.CurrentCellDirtyStateChanged, AddressOf Grid_CurrentCellDirtyStateChanged
            End If
            grid.DataSource = Nothing
            grid.Columns.Clear()
            grid.MultiSelect = OptionsSelection.MultiSelect
            grid.RowHeadersWidth = If(IndicatorWidth > 0, IndicatorWidth, 30)
            For Each c In VisibleColumns
                Dim field As DataColumn = Nothing
                If dv IsNot Nothing AndAlso dv.Table.Columns.Contains(c.FieldName) Then field = dv.Table.Columns(c.FieldName)
                Dim isBool = c.UnboundType = DevExpress.Data.UnboundColumnType.Boolean OrElse (field IsNot Nothing AndAlso field.DataType Is GetType(Boolean))
                Dim col As DataGridViewColumn = If(isBool, New DataGridViewCheckBoxColumn(), New DataGridViewTextBoxColumn())
                col.Name = If(c.Name <> "", c.Name, c.FieldName)
                col.HeaderText = c.Caption
                col.Width = c.Width
                col.ReadOnly = c.OptionsColumn.ReadOnly OrElse Not c.OptionsColumn.AllowEdit
                If field IsNot Nothing Then col.DataPropertyName = field.ColumnName
                If c.DisplayFormat.FormatString <> "" AndAlso Not c.DisplayFormat.FormatString.Contains("{") Then col.DefaultCellStyle.Format = c.DisplayFormat.FormatString
                grid.Columns.Add(col)
            Next
            grid.DataSource = dv
        End Sub

        ''' <summary>A tick goes through to the bound row at once.</summary>
        Private Sub Grid_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As EventArgs)
            If Not TypeOf mGrid.CurrentCell Is DataGridViewCheckBoxCell Then Return
            mGrid.CommitEdit(DataGridViewDataErrorContexts.Commit)
            TryCast(mGrid.CurrentRow.DataBoundItem, DataRowView)?.EndEdit()
        End Sub

        Private Sub Grid_RowPostPaint(ByVal sender As Object, ByVal e As DataGridViewRowPostPaintEventArgs)
            Dim args As New RowIndicatorCustomDrawEventArgs(e.RowIndex)
            RaiseEvent CustomDrawRowIndicator(Me, args)
            If args.Info.DisplayText = "" Then Return
            Dim bounds As New Rectangle(e.RowBounds.Left, e.RowBounds.Top, mGrid.RowHeadersWidth, e.RowBounds.Height)
            TextRenderer.DrawText(e.Graphics, args.Info.DisplayText, mGrid.Font, bounds, Color.Black, TextFormatFlags.VerticalCenter Or TextFormatFlags.Right)
        End Sub
    End Class

    Public Delegate Sub RowIndicatorCustomDrawEventHandler(ByVal sender As Object, ByVal e As RowIndicatorCustomDrawEventArgs)

    Public Class RowIndicatorCustomDrawEventArgs
        Inherits EventArgs

        Public Sub New(ByVal rowHandle As Integer)
            Me.RowHandle = rowHandle
            Info = New ViewInfo.IndicatorObjectInfoArgs With {.IsRowIndicator = rowHandle >= 0}
        End Sub

        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Info As ViewInfo.IndicatorObjectInfoArgs
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Grid.ViewInfo
    Public Class IndicatorObjectInfoArgs
        Public Property IsRowIndicator As Boolean
        Public Property DisplayText As String = ""
    End Class
End Namespace
