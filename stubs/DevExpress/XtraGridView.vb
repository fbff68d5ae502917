' Stand-in for DevExpress (not to be had here): DevExpress.XtraGrid.Views.Grid, the GridView.
' It lays its columns out on the GridControl's inner DataGridView, binds that to the rows and
' answers the row, cell, focus and selection calls from them (row handle = position in the
' DataView shown). Written from the program's calls only.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Views.Grid
    Public Enum DetailMode
        [Default]
        Classic
        [Single]
    End Enum

    Public Enum DrawFocusRectStyle
        CellFocus
        RowFocus
    End Enum

    Public Class GridOptionsView
        Public Property ShowAutoFilterRow As Boolean
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowViewCaption As Boolean
        Public Property ShowFooter As Boolean
        Public Property ShowIndicator As Boolean = True
        ''' <summary>True: the columns share the grid's width in proportion to their Width.</summary>
        Public Property ColumnAutoWidth As Boolean = True
    End Class

    Public Class GridOptionsSelection
        Public Property MultiSelect As Boolean
        Public Property EnableAppearanceFocusedCell As Boolean = True
    End Class

    Public Class GridOptionsBehavior
        Public Property AllowAddRows As DefaultBoolean = DefaultBoolean.Default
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

        Private Const NoRow As Integer = Integer.MinValue
        Private mGrid As DataGridView
        Private mBuilding As Boolean
        Private mEditing As Boolean
        Private mRaisingValue As Boolean
        Private mFocused As Integer = NoRow
        Private mLastFocused As Integer = NoRow
        Private mLastSelection As String = ""
        Private mLastEdit As Tuple(Of Integer, Integer, Object)
        Private mViewCaption As String = ""
        Private mEditor As Control
        Private mEditorItem As RepositoryItem
        Private mFilterView As DataView
        Private mFilterBase As String = ""
        Private mFilterApplied As String

        Public Property IndicatorWidth As Integer = -1
        Public Property GroupCount As Integer
        Public Property GroupPanelText As String = ""
        Public Property FocusRectStyle As DrawFocusRectStyle = DrawFocusRectStyle.CellFocus
        Public Property HorzScrollVisibility As ScrollVisibility = ScrollVisibility.Auto
        Public Property VertScrollVisibility As ScrollVisibility = ScrollVisibility.Auto
        Public ReadOnly Property OptionsView As New GridOptionsView
        Public ReadOnly Property OptionsSelection As New GridOptionsSelection
        Public ReadOnly Property OptionsBehavior As New GridOptionsBehavior
        Public ReadOnly Property OptionsPrint As New GridOptionsPrint
        Public ReadOnly Property OptionsFind As New GridOptionsFind
        Public ReadOnly Property OptionsDetail As New GridOptionsDetail
        Public ReadOnly Property Appearance As New GridViewAppearances
        ''' <summary>The sorts the rows are shown in (applied to the DataView when it has none).</summary>
        Public ReadOnly Property SortInfo As New List(Of GridColumnSortInfo)

        Public Event CustomDrawRowIndicator As RowIndicatorCustomDrawEventHandler
        ''' <summary>Raised when the current row changes, and when new rows are bound.</summary>
        Public Event FocusedRowChanged As EventHandler(Of FocusedRowChangedEventArgs)
        ''' <summary>Raised after an edit in a cell commits, and by SetFocusedRowCellValue.</summary>
        Public Event CellValueChanged As EventHandler(Of CellValueChangedEventArgs)
        Public Event SelectionChanged As EventHandler(Of DevExpress.Data.SelectionChangedEventArgs)
        Public Event DoubleClick As EventHandler

        ''' <summary>The caption shown above the rows when OptionsView.ShowViewCaption is set.</summary>
        Public Property ViewCaption As String
            Get
                Return mViewCaption
            End Get
            Set(ByVal value As String)
                mViewCaption = value
                If GridControl IsNot Nothing AndAlso GridControl.MainView Is Me Then GridControl.ShowCaption(value, OptionsView.ShowViewCaption)
            End Set
        End Property

        ''' <summary>The visible columns in the order they are shown.</summary>
        Public Overridable ReadOnly Property VisibleColumns As List(Of GridColumn)
            Get
                Return Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.VisibleIndex).ToList()
            End Get
        End Property

        Private ReadOnly Property Rows As IList
            Get
                Return GridControl?.RowList
            End Get
        End Property

        ''' <summary>How many rows the view shows (after the DataView's filter).</summary>
        Public ReadOnly Property RowCount As Integer
            Get
                Return If(Rows Is Nothing, 0, Rows.Count)
            End Get
        End Property

        ''' <summary>The current row of the grid; NoRow (Integer.MinValue) when there are no rows.</summary>
        Public ReadOnly Property FocusedRowHandle As Integer
            Get
                Dim n = RowCount
                If n = 0 Then Return NoRow
                If mGrid IsNot Nothing AndAlso mGrid.CurrentCell IsNot Nothing AndAlso mGrid.CurrentCell.RowIndex < n Then Return mGrid.CurrentCell.RowIndex
                Return Math.Min(Math.Max(mFocused, 0), n - 1)
            End Get
        End Property

        Public Function GetDataRow(ByVal rowHandle As Integer) As DataRow
            Return TryCast(GetRowItem(rowHandle), DataRowView)?.Row
        End Function

        Public Function GetFocusedDataRow() As DataRow
            Return GetDataRow(FocusedRowHandle)
        End Function

        ''' <summary>The value of the field (ignoring case) in that row; Nothing when either is missing.</summary>
        Public Function GetRowCellValue(ByVal rowHandle As Integer, ByVal fieldName As String) As Object
            Dim item = GetRowItem(rowHandle)
            If item Is Nothing Then Return Nothing
            Return FieldOf(fieldName)?.GetValue(item)
        End Function

        Public Function GetRowCellValue(ByVal rowHandle As Integer, ByVal column As GridColumn) As Object
            Return GetRowCellValue(rowHandle, column.FieldName)
        End Function

        Public Function GetFocusedRowCellValue(ByVal fieldName As String) As Object
            Return GetRowCellValue(FocusedRowHandle, fieldName)
        End Function

        Public Function GetRowCellDisplayText(ByVal rowHandle As Integer, ByVal column As GridColumn) As String
            If TypeOf column.ColumnEdit Is RepositoryItemLookUpEditBase Then Return column.ColumnEdit.DisplayText(GetRowCellValue(rowHandle, column))
            Return column.DisplayFormat.GetDisplayText(GetRowCellValue(rowHandle, column))
        End Function

        ''' <summary>Writes the value into the focused row's field and raises CellValueChanged.</summary>
        Public Sub SetFocusedRowCellValue(ByVal fieldName As String, ByVal value As Object)
            Dim handle = FocusedRowHandle
            Dim item = GetRowItem(handle)
            Dim field = FieldOf(fieldName)
            If item Is Nothing OrElse field Is Nothing Then Return
            If TypeOf item Is DataRowView Then
                Dim row = CType(item, DataRowView).Row
                row(field.Name) = If(value, DBNull.Value)
            Else
                field.SetValue(item, value)
            End If
            RaiseValueChanged(handle, Columns(fieldName), value)
        End Sub

        ''' <summary>The focused row, or the rows selected when OptionsSelection.MultiSelect is set.</summary>
        Public Function GetSelectedRows() As Integer()
            If mGrid IsNot Nothing AndAlso mGrid.SelectedRows.Count > 0 Then
                Return mGrid.SelectedRows.Cast(Of DataGridViewRow).Select(Function(r) r.Index).Where(Function(i) i < RowCount).OrderBy(Function(i) i).ToArray()
            End If
            Dim handle = FocusedRowHandle
            Return If(handle = NoRow, New Integer() {}, {handle})
        End Function

        Public Sub DeleteRow(ByVal rowHandle As Integer)
            Dim item = GetRowItem(rowHandle)
            If TypeOf item Is DataRowView Then
                CType(item, DataRowView).Delete()
            ElseIf item IsNot Nothing Then
                Rows.RemoveAt(rowHandle)
            End If
        End Sub

        ''' <summary>Widens each column to its content.</summary>
        Public Sub BestFitColumns()
            mGrid?.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
        End Sub

        Private Function GetRowItem(ByVal rowHandle As Integer) As Object
            Dim list = Rows
            If list Is Nothing OrElse rowHandle < 0 OrElse rowHandle >= list.Count Then Return Nothing
            Return list(rowHandle)
        End Function

        ''' <summary>The rows' field of that name, ignoring case (PostgreSQL gives lower-case names).</summary>
        Private Function FieldOf(ByVal fieldName As String) As PropertyDescriptor
            If Rows Is Nothing OrElse String.IsNullOrEmpty(fieldName) Then Return Nothing
            Return ListBindingHelper.GetListItemProperties(Rows).Find(fieldName, True)
        End Function

        Friend Overrides Sub OnColumnsChanged()
            If Not mBuilding Then MyBase.OnColumnsChanged()
        End Sub

        ''' <summary>Updates the column on the inner grid in place, keeping the current row.</summary>
        Friend Overrides Sub OnColumnChanged(ByVal column As GridColumn)
            If mBuilding OrElse mGrid Is Nothing OrElse GridControl Is Nothing OrElse GridControl.MainView IsNot Me Then Return
            Dim col = mGrid.Columns.Cast(Of DataGridViewColumn).FirstOrDefault(Function(x) x.Tag Is column)
            If col Is Nothing Then
                OnColumnsChanged()
                Return
            End If
            ApplyColumn(column, col)
            Dim i = 0
            For Each c In VisibleColumns
                Dim shown = mGrid.Columns.Cast(Of DataGridViewColumn).FirstOrDefault(Function(x) x.Tag Is c)
                If shown Is Nothing Then Continue For
                shown.DisplayIndex = i
                i += 1
            Next
            LayoutFilterRow()
        End Sub

        ''' <summary>Lays the columns out on the inner grid and binds it to the rows.</summary>
        Friend Sub Bind(ByVal grid As DataGridView, ByVal list As IList)
            If mGrid IsNot grid Then
                mGrid = grid
                AttachGrid(grid)
            End If
            Dim newRows = list IsNot grid.DataSource
            mBuilding = True
            Try
                DetachEditor()
                Dim props = If(list Is Nothing, Nothing, ListBindingHelper.GetListItemProperties(list))
                If Columns.Count = 0 AndAlso props IsNot Nothing AndAlso newRows Then
                    ' Like DevExpress, a view without columns shows every field of the rows bound to
                    ' it, under a DataTable column's Caption.
                    Dim table = TryCast(list, DataView)?.Table
                    For Each p As PropertyDescriptor In props
                        Dim caption = If(table IsNot Nothing AndAlso table.Columns.Contains(p.Name), table.Columns(p.Name).Caption, p.Name)
                        Columns.Add(New GridColumn With {.FieldName = p.Name, .Caption = caption, .VisibleIndex = Columns.Count})
                    Next
                End If
                grid.DataSource = Nothing
                grid.Columns.Clear()
                grid.MultiSelect = OptionsSelection.MultiSelect
                grid.RowHeadersVisible = OptionsView.ShowIndicator
                grid.RowHeadersWidth = If(IndicatorWidth > 0, IndicatorWidth, 30)
                If Appearance.Row.Options.UseFont AndAlso Appearance.Row.Font IsNot Nothing Then grid.DefaultCellStyle.Font = Appearance.Row.Font
                If Appearance.HeaderPanel.Options.UseFont AndAlso Appearance.HeaderPanel.Font IsNot Nothing Then grid.ColumnHeadersDefaultCellStyle.Font = Appearance.HeaderPanel.Font
                For Each c In VisibleColumns.Concat(Columns.Where(Function(x) Not x.Visible))
                    grid.Columns.Add(CreateColumn(c, props?.Find(c.FieldName, True), list))
                Next
                Dim dv = TryCast(list, DataView)
                If dv IsNot Nothing AndAlso dv.Sort = "" Then
                    Dim sorts = SortInfo.Where(Function(s) dv.Table.Columns.Contains(s.Column.FieldName)).
                        Select(Function(s) "[" & dv.Table.Columns(s.Column.FieldName).ColumnName & "]" & If(s.SortOrder = DevExpress.Data.ColumnSortOrder.Descending, " DESC", ""))
                    If sorts.Any() Then dv.Sort = String.Join(", ", sorts)
                End If
                grid.DataSource = list
                GridControl.ShowCaption(mViewCaption, OptionsView.ShowViewCaption)
                BuildFilterRow(dv)
            Finally
                mBuilding = False
            End Try
            ' New rows: the focus goes from "no row" to the first one.
            mFocused = 0
            mLastSelection = String.Join(",", GetSelectedRows())
            mLastFocused = NoRow
            RaiseFocusChange()
            ' New rows reset the selection.
            If newRows Then RaiseEvent SelectionChanged(Me, New DevExpress.Data.SelectionChangedEventArgs)
        End Sub

        Private Function CreateColumn(ByVal c As GridColumn, ByVal field As PropertyDescriptor, ByVal list As IList) As DataGridViewColumn
            Dim col As DataGridViewColumn
            If c.ColumnEdit IsNot Nothing Then
                col = c.ColumnEdit.CreateColumn()
            ElseIf IsTickColumn(c, field, list) Then
                col = New DataGridViewCheckBoxColumn With {.CellTemplate = New TickCell}
            Else
                col = New DataGridViewTextBoxColumn
            End If
            col.Tag = c
            col.Name = If(c.Name <> "", c.Name, c.FieldName)
            If field IsNot Nothing Then col.DataPropertyName = field.Name
            ApplyColumn(c, col)
            Return col
        End Function

        ''' <summary>
        ''' A tick box: a Boolean field or unbound Boolean column, or a smallint field holding only
        ''' 0 and 1 (SQL Server's bit columns are smallint in PostgreSQL).
        ''' </summary>
        Private Shared Function IsTickColumn(ByVal c As GridColumn, ByVal field As PropertyDescriptor, ByVal list As IList) As Boolean
            If field Is Nothing Then Return c.UnboundType = DevExpress.Data.UnboundColumnType.Boolean
            If field.PropertyType Is GetType(Boolean) Then Return True
            If field.PropertyType IsNot GetType(Short) Then Return False
            For Each item In list
                Dim v = field.GetValue(item)
                If Not IsDBNull(v) AndAlso v IsNot Nothing AndAlso CShort(v) <> 0 AndAlso CShort(v) <> 1 Then Return False
            Next
            Return True
        End Function

        Private Sub ApplyColumn(ByVal c As GridColumn, ByVal col As DataGridViewColumn)
            col.HeaderText = If(c.Caption <> "", c.Caption, c.FieldName)
            col.Visible = c.Visible
            col.ReadOnly = c.OptionsColumn.ReadOnly OrElse Not c.OptionsColumn.AllowEdit
            Dim format = c.DisplayFormat.FormatString
            If format.StartsWith("{0:") AndAlso format.EndsWith("}") Then format = format.Substring(3, format.Length - 4)
            If format <> "" AndAlso Not format.Contains("{") Then col.DefaultCellStyle.Format = format
            If OptionsView.ColumnAutoWidth Then
                col.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                col.FillWeight = Math.Max(1, Math.Min(c.Width, 1000))
            Else
                col.Width = Math.Max(col.MinimumWidth, c.Width)
            End If
            If c.AppearanceHeader.Options.UseTextOptions Then col.HeaderCell.Style.Alignment = ToAlignment(c.AppearanceHeader.TextOptions.HAlignment)
            If c.AppearanceCell.Options.UseTextOptions Then col.DefaultCellStyle.Alignment = ToAlignment(c.AppearanceCell.TextOptions.HAlignment)
        End Sub

        Private Shared Function ToAlignment(ByVal h As HorzAlignment) As DataGridViewContentAlignment
            Select Case h
                Case HorzAlignment.Center : Return DataGridViewContentAlignment.MiddleCenter
                Case HorzAlignment.Far : Return DataGridViewContentAlignment.MiddleRight
                Case Else : Return DataGridViewContentAlignment.MiddleLeft
            End Select
        End Function

        ''' <summary>
        ''' The auto filter row: a box over each text column; what is typed there keeps the rows
        ''' whose field contains it, added (AND) to the filter the program gave the DataView.
        ''' </summary>
        Private Sub BuildFilterRow(ByVal dv As DataView)
            Dim bar = GridControl.FilterBar
            For Each box In bar.Controls.Cast(Of Control).ToList()
                box.Dispose()
            Next
            mFilterView = dv
            mFilterBase = ""
            mFilterApplied = Nothing
            bar.Visible = OptionsView.ShowAutoFilterRow AndAlso dv IsNot Nothing
            If Not bar.Visible Then Return
            ' Only text box columns bound to a field get a filter box in this stub, so check box
            ' and lookup columns have none, unlike the DevExpress auto filter row, which puts a
            ' filter cell over every column.
            For Each col As DataGridViewColumn In mGrid.Columns
                If TypeOf col Is DataGridViewTextBoxColumn AndAlso col.DataPropertyName <> "" Then
                    Dim box As New TextBox With {.Tag = col, .Visible = False}
                    AddHandler box.TextChanged, Sub() ApplyFilterRow()
                    bar.Controls.Add(box)
                End If
            Next
            LayoutFilterRow()
        End Sub

        Private Sub LayoutFilterRow()
            If mGrid Is Nothing OrElse GridControl Is Nothing Then Return
            For Each box As Control In GridControl.FilterBar.Controls
                Dim col = CType(box.Tag, DataGridViewColumn)
                Dim r = If(Not mGrid.Columns.Contains(col) OrElse Not col.Visible, Rectangle.Empty, mGrid.GetColumnDisplayRectangle(col.Index, False))
                box.Visible = r.Width > 0
                If r.Width > 0 Then box.SetBounds(r.X + mGrid.Left, 0, r.Width, GridControl.FilterBar.Height)
            Next
        End Sub

        Private Sub ApplyFilterRow()
            Dim dv = mFilterView
            If dv Is Nothing Then Return
            If dv.RowFilter <> mFilterApplied Then mFilterBase = dv.RowFilter
            Dim parts As New List(Of String)
            If mFilterBase <> "" Then parts.Add("(" & mFilterBase & ")")
            For Each box As Control In GridControl.FilterBar.Controls
                If box.Text = "" Then Continue For
                Dim text As New System.Text.StringBuilder
                For Each ch In box.Text
                    text.Append(If("[]*%".Contains(ch), "[" & ch & "]", If(ch = "'"c, "''", ch.ToString())))
                Next
                parts.Add("Convert([" & CType(box.Tag, DataGridViewColumn).DataPropertyName & "], 'System.String') LIKE '%" & text.ToString() & "%'")
            Next
            Try
                dv.RowFilter = String.Join(" AND ", parts)
                mFilterApplied = dv.RowFilter
            Catch ex As EvaluateException
            Catch ex As SyntaxErrorException
            End Try
        End Sub

        ''' <summary>Hooks the inner grid's events that the view's own events come from.</summary>
        Protected Overridable Sub AttachGrid(ByVal grid As DataGridView)
            AddHandler grid.RowPostPaint, AddressOf Grid_RowPostPaint
            AddHandler grid.CellContentClick, Sub(s, e) If TypeOf grid.CurrentCell Is DataGridViewCheckBoxCell Then CommitCell()
            AddHandler grid.CurrentCellChanged, Sub() If Not mBuilding Then RaiseFocusChange()
            AddHandler grid.SelectionChanged, AddressOf Grid_SelectionChanged
            AddHandler grid.DoubleClick, Sub(s, e) RaiseEvent DoubleClick(Me, e)
            AddHandler grid.CellBeginEdit, Sub()
                                               mEditing = True
                                               mLastEdit = Nothing
                                           End Sub
            AddHandler grid.CellEndEdit, Sub()
                                             mEditing = False
                                             DetachEditor()
                                         End Sub
            AddHandler grid.CellValueChanged, AddressOf Grid_CellValueChanged
            AddHandler grid.ColumnWidthChanged, Sub() LayoutFilterRow()
            AddHandler grid.ColumnDisplayIndexChanged, Sub() LayoutFilterRow()
            AddHandler grid.Scroll, Sub() LayoutFilterRow()
            AddHandler grid.Layout, Sub() LayoutFilterRow()
            AddHandler grid.EditingControlShowing, AddressOf Grid_EditingControlShowing
            ' A value the cell can't show (a lookup key missing from its list, text in a number
            ' column) leaves the cell as it was instead of a message box.
            AddHandler grid.DataError, Sub(s, e) e.ThrowException = False
        End Sub

        Private Sub RaiseFocusChange()
            Dim handle = FocusedRowHandle
            If handle <> NoRow Then mFocused = handle
            If handle = mLastFocused Then Return
            Dim prev = mLastFocused
            mLastFocused = handle
            RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(prev, handle))
        End Sub

        Private Sub RaiseValueChanged(ByVal rowHandle As Integer, ByVal column As GridColumn, ByVal value As Object)
            If mRaisingValue Then Return
            mRaisingValue = True
            Try
                RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(rowHandle, column, value))
            Finally
                mRaisingValue = False
            End Try
        End Sub

        ''' <summary>An edit the user committed in a cell (not a change the code made to the rows).</summary>
        Private Sub Grid_CellValueChanged(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
            If mBuilding OrElse Not mEditing OrElse e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim column = CType(mGrid.Columns(e.ColumnIndex).Tag, GridColumn)
            Dim value = GetRowCellValue(e.RowIndex, column)
            ' Mono pushes a committed value again when the edit ends: raise once.
            Dim key = Tuple.Create(e.RowIndex, e.ColumnIndex, value)
            If key.Equals(mLastEdit) Then Return
            mLastEdit = key
            RaiseValueChanged(e.RowIndex, column, value)
        End Sub

        ''' <summary>A tick or a choice in a drop-down goes through to the bound row at once.</summary>
        Private Sub CommitCell()
            If mGrid.CurrentCell Is Nothing OrElse Not mGrid.IsCurrentCellInEditMode Then Return
            mGrid.CommitEdit(DataGridViewDataErrorContexts.Commit)
            TryCast(mGrid.CurrentRow.DataBoundItem, DataRowView)?.EndEdit()
        End Sub

        Private Sub Grid_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs)
            If mBuilding Then Return
            Dim selection = String.Join(",", GetSelectedRows())
            If selection = mLastSelection Then Return
            mLastSelection = selection
            RaiseEvent SelectionChanged(Me, New DevExpress.Data.SelectionChangedEventArgs)
        End Sub

        ''' <summary>The cell's repository item gets the editor's key presses and value changes.</summary>
        Private Sub Grid_EditingControlShowing(ByVal sender As Object, ByVal e As DataGridViewEditingControlShowingEventArgs)
            DetachEditor()
            Dim item = TryCast(mGrid.CurrentCell?.OwningColumn.Tag, GridColumn)?.ColumnEdit
            If item Is Nothing Then Return
            mEditor = e.Control
            mEditorItem = item
            item.AttachEditor(e.Control)
            If TypeOf e.Control Is ComboBox Then AddHandler CType(e.Control, ComboBox).SelectionChangeCommitted, AddressOf Editor_SelectionChangeCommitted
        End Sub

        Private Sub Editor_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs)
            CommitCell()
        End Sub

        Private Sub DetachEditor()
            If TypeOf mEditor Is ComboBox Then RemoveHandler CType(mEditor, ComboBox).SelectionChangeCommitted, AddressOf Editor_SelectionChangeCommitted
            If mEditorItem IsNot Nothing Then mEditorItem.DetachEditor(mEditor)
            mEditor = Nothing
            mEditorItem = Nothing
        End Sub

        Private Sub Grid_RowPostPaint(ByVal sender As Object, ByVal e As DataGridViewRowPostPaintEventArgs)
            Dim args As New RowIndicatorCustomDrawEventArgs(e.RowIndex)
            RaiseEvent CustomDrawRowIndicator(Me, args)
            If args.Info.DisplayText = "" OrElse Not mGrid.RowHeadersVisible Then Return
            Dim bounds As New Rectangle(e.RowBounds.Left, e.RowBounds.Top, mGrid.RowHeadersWidth, e.RowBounds.Height)
            TextRenderer.DrawText(e.Graphics, args.Info.DisplayText, mGrid.Font, bounds, Color.Black, TextFormatFlags.VerticalCenter Or TextFormatFlags.Right)
        End Sub
    End Class

    ''' <summary>
    ''' A tick box over a Boolean or 0/1 value: it shows 0/1 and empty values as ticked or not
    ''' (Mono's check box cell reads only Booleans) and writes back the value's own type.
    ''' </summary>
    Friend Class TickCell
        Inherits DataGridViewCheckBoxCell

        Protected Overrides Function GetValue(ByVal rowIndex As Integer) As Object
            Dim v = MyBase.GetValue(rowIndex)
            If v Is Nothing OrElse IsDBNull(v) Then Return False
            If TypeOf v Is Boolean Then Return v
            Return Convert.ToInt32(v) <> 0
        End Function

        Public Overrides Function ParseFormattedValue(ByVal formattedValue As Object, ByVal cellStyle As DataGridViewCellStyle,
                                                      ByVal formattedValueTypeConverter As TypeConverter, ByVal valueTypeConverter As TypeConverter) As Object
            Dim ticked = formattedValue IsNot Nothing AndAlso (formattedValue.Equals(True) OrElse formattedValue.Equals(CheckState.Checked))
            Dim raw = If(RowIndex >= 0, MyBase.GetValue(RowIndex), Nothing)
            If raw Is Nothing OrElse IsDBNull(raw) OrElse TypeOf raw Is Boolean Then Return ticked
            Return Convert.ChangeType(If(ticked, 1, 0), raw.GetType())
        End Function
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
