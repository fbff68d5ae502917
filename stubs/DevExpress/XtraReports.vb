' Stand-in for DevExpress (not to be had here): DevExpress.XtraReports.UI, the report, its bands
' and the controls on them. A report keeps its bands, each band its controls; CreateDocument
' (XtraReports.Render.vb) prints them as text against the report's DataSource. Sizes, fonts,
' borders and units are kept as set and not used. Written from the program's calls only.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting

Namespace DevExpress.XtraReports.UI
    Public Enum ReportUnit
        HundredthsOfAnInch
        TenthsOfAMillimeter
    End Enum

    Public Enum MultiColumnMode
        None
        UseColumnCount
    End Enum

    ''' <summary>Over which rows a summary runs: None turns the summary off (the control prints its
    ''' own text); Group restarts at each group of its band's level; Page and Report run over the
    ''' whole document (a document is one page).</summary>
    Public Enum SummaryRunning
        None
        Group
        Page
        Report
    End Enum

    Public Enum SummaryFunc
        Sum
        Avg
        Count
        Min
        Max
        RunningSum
        RecordNumber
        Custom
    End Enum

    Public Class StylePriority
        Public Property UseFont As Boolean = True
        Public Property UseForeColor As Boolean = True
        Public Property UseBackColor As Boolean = True
        Public Property UseBorders As Boolean = True
        Public Property UsePadding As Boolean = True
        Public Property UseTextAlignment As Boolean = True
    End Class

    ''' <summary>The children of a report control (a report's bands, a band's controls, a table's
    ''' rows, a row's cells); adding one makes the owner its parent.</summary>
    Public Class XRCollection(Of T As XRControl)
        Inherits Collection(Of T)
        Private ReadOnly mOwner As XRControl

        Friend Sub New(ByVal owner As XRControl)
            mOwner = owner
        End Sub

        Public Sub AddRange(ByVal items As T())
            For Each child In items
                Add(child)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal child As T)
            child.Parent = mOwner
            MyBase.InsertItem(index, child)
        End Sub

        Protected Overrides Sub SetItem(ByVal index As Integer, ByVal child As T)
            Me(index).Parent = Nothing
            child.Parent = mOwner
            MyBase.SetItem(index, child)
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            Me(index).Parent = Nothing
            MyBase.RemoveItem(index)
        End Sub
    End Class

    ''' <summary>A control property taken from a field of the report's current row when it prints;
    ''' the data source given is not used (the report's own DataSource is), the field name is
    ''' matched ignoring case.</summary>
    Public Class XRBinding
        Public Sub New(ByVal propertyName As String, ByVal dataSource As Object, ByVal dataMember As String, ByVal formatString As String)
            Me.PropertyName = propertyName
            Me.DataMember = dataMember
            Me.FormatString = formatString
        End Sub

        Public ReadOnly Property PropertyName As String
        Public ReadOnly Property DataMember As String
        ''' <summary>A composite format such as "{0:dd/MM/yyyy}"; empty prints the value as is.</summary>
        Public ReadOnly Property FormatString As String
    End Class

    Public Class XRBindingCollection
        Inherits List(Of XRBinding)

        ''' <summary>Binds <paramref name="propertyName"/> ("Text", or "Checked" on a check box) to the
        ''' field <paramref name="dataMember"/>. A property bound twice keeps its first binding.</summary>
        Public Overloads Function Add(ByVal propertyName As String, ByVal dataSource As Object, ByVal dataMember As String, Optional ByVal formatString As String = "") As XRBinding
            Dim binding As New XRBinding(propertyName, dataSource, dataMember, formatString)
            Add(binding)
            Return binding
        End Function
    End Class

    ''' <summary>A report element. Not a Windows Forms control: report controls are never put on a
    ''' form, they are printed as text (see XtraReport.CreateDocument).</summary>
    Public Class XRControl
        Inherits Component
        Implements ISupportInitialize

        Public Property Name As String = ""
        Public Property Dpi As Single = 100
        Public Property Font As Font
        Public Property ForeColor As Color
        Public Property BackColor As Color
        Public Property LocationFloat As PointFloat
        Public Property SizeF As SizeF
        Public Property Padding As PaddingInfo
        Public ReadOnly Property StylePriority As New StylePriority
        Public Property Text As String = ""
        Public Property TextAlignment As TextAlignment
        Public Property Borders As BorderSide
        Public Property CanGrow As Boolean = True
        Public Property CanShrink As Boolean
        Public Property Visible As Boolean = True
        ''' <summary>Empty text until set: the program reads <c>cell.Tag.ToString</c> on designer
        ''' cells that never set it.</summary>
        Public Property Tag As Object = ""
        Public ReadOnly Property DataBindings As New XRBindingCollection

        ''' <summary>Raised as the control is printed, after its bindings and summary have set its
        ''' text; a handler may change the text or Visible, or set e.Cancel to leave it out.</summary>
        Public Event BeforePrint As PrintEventHandler

        Friend Property Parent As XRControl

        Public Property WidthF As Single
            Get
                Return SizeF.Width
            End Get
            Set(ByVal value As Single)
                SizeF = New SizeF(value, SizeF.Height)
            End Set
        End Property

        Public Property HeightF As Single
            Get
                Return SizeF.Height
            End Get
            Set(ByVal value As Single)
                SizeF = New SizeF(SizeF.Width, value)
            End Set
        End Property

        ''' <summary>The report this control is on (a report is its own report).</summary>
        Public ReadOnly Property Report As XtraReport
            Get
                Dim c As XRControl = Me
                While c IsNot Nothing AndAlso TypeOf c IsNot XtraReport
                    c = c.Parent
                End While
                Return CType(c, XtraReport)
            End Get
        End Property

        ''' <summary>Raises BeforePrint; False when a handler cancelled the printing.</summary>
        Friend Function RaiseBeforePrint() As Boolean
            Dim e As New PrintEventArgs()
            RaiseEvent BeforePrint(Me, e)
            Return Not e.Cancel
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public MustInherit Class Band
        Inherits XRControl

        Public Sub New()
            Controls = New XRCollection(Of XRControl)(Me)
        End Sub

        Public ReadOnly Property Controls As XRCollection(Of XRControl)
    End Class

    Public Class TopMarginBand
        Inherits Band
    End Class

    Public Class BottomMarginBand
        Inherits Band
    End Class

    Public Class ReportHeaderBand
        Inherits Band
    End Class

    Public Class ReportFooterBand
        Inherits Band
    End Class

    Public Class PageHeaderBand
        Inherits Band
    End Class

    Public Class PageFooterBand
        Inherits Band
    End Class

    Public Class MultiColumn
        Public Property ColumnCount As Integer = 1
        Public Property ColumnWidth As Single
        Public Property Layout As ColumnLayout
        Public Property Mode As MultiColumnMode
    End Class

    ''' <summary>Printed once per row of the report's data (once when it has no DataSource). Multi
    ''' columns are not laid out: rows print one after another.</summary>
    Public Class DetailBand
        Inherits Band

        Public ReadOnly Property MultiColumn As New MultiColumn
    End Class

    Public Class GroupField
        Public Sub New(ByVal fieldName As String)
            Me.FieldName = fieldName
        End Sub

        Public Property FieldName As String
    End Class

    ''' <summary>Printed before each group of rows with equal values in its GroupFields (once,
    ''' before all rows, when it has none). The rows are sorted by the group fields known when the
    ''' document starts; fields added while printing (in BeforePrint) split the rows as they come.
    ''' Group headers nest in the order they were added to the report's Bands.</summary>
    Public Class GroupHeaderBand
        Inherits Band

        Public ReadOnly Property GroupFields As New List(Of GroupField)
    End Class

    ''' <summary>Printed after each group of the group header of the same rank (the first footer
    ''' added closes the first header's groups).</summary>
    Public Class GroupFooterBand
        Inherits Band
    End Class

    Public Class XRSummary
        Public Property Func As SummaryFunc = SummaryFunc.Sum
        Public Property Running As SummaryRunning = SummaryRunning.None
        ''' <summary>A composite format for the result; empty uses the control's binding format.</summary>
        Public Property FormatString As String = ""

        ' What has been gathered since the last reset.
        Friend Rows As Integer
        Friend Values As New List(Of Object)
    End Class

    Public Class SummaryGetResultEventArgs
        Inherits EventArgs

        ''' <summary>The computed result on entry; what prints when Handled is set.</summary>
        Public Property Result As Object
        Public Property Handled As Boolean
    End Class

    Public Class XRLabel
        Inherits XRControl

        Public Property Multiline As Boolean
        ''' <summary>When set and running (Running not None), the label prints the summary of its
        ''' "Text" binding's field over the rows gathered so far instead of the current value.</summary>
        Public Property Summary As XRSummary

        ''' <summary>Raised when a running summary restarts (at the start and at each new group for
        ''' Group).</summary>
        Public Event SummaryReset As EventHandler
        ''' <summary>Raised for each row a running summary gathers; GetCurrentColumnValue gives that
        ''' row.</summary>
        Public Event SummaryRowChanged As EventHandler
        ''' <summary>Raised when a running summary whose Func is Custom prints; a handler that sets
        ''' e.Handled prints e.Result.</summary>
        Public Event SummaryGetResult(ByVal sender As Object, ByVal e As SummaryGetResultEventArgs)

        Friend Sub RaiseSummaryReset()
            RaiseEvent SummaryReset(Me, EventArgs.Empty)
        End Sub

        Friend Sub RaiseSummaryRowChanged()
            RaiseEvent SummaryRowChanged(Me, EventArgs.Empty)
        End Sub

        Friend Sub RaiseSummaryGetResult(ByVal e As SummaryGetResultEventArgs)
            RaiseEvent SummaryGetResult(Me, e)
        End Sub
    End Class

    ''' <summary>Prints its text followed by what the controls in it print (lines joined by
    ''' " / ").</summary>
    Public Class XRTableCell
        Inherits XRLabel

        Public Sub New()
            Controls = New XRCollection(Of XRControl)(Me)
        End Sub

        Public ReadOnly Property Controls As XRCollection(Of XRControl)
        Public Property Weight As Double = 1

        Friend ReadOnly Property Row As XRTableRow
            Get
                Return TryCast(Parent, XRTableRow)
            End Get
        End Property

        ''' <summary>Position in its row (-1 when in none).</summary>
        Public ReadOnly Property Index As Integer
            Get
                If Row Is Nothing Then Return -1
                Return Row.Cells.IndexOf(Me)
            End Get
        End Property

        ''' <summary>The cell to the left in the same row, Nothing for the first.</summary>
        Public ReadOnly Property PreviousCell As XRTableCell
            Get
                If Index <= 0 Then Return Nothing
                Return Row.Cells(Index - 1)
            End Get
        End Property
    End Class

    ''' <summary>A table row prints as one line, one text per cell.</summary>
    Public Class XRTableRow
        Inherits XRControl

        Public Sub New()
            Cells = New XRCollection(Of XRTableCell)(Me)
        End Sub

        Public ReadOnly Property Cells As XRCollection(Of XRTableCell)
        Public Property Weight As Double = 1

        Public Sub InsertCell(ByVal cell As XRTableCell, ByVal index As Integer)
            Cells.Insert(index, cell)
        End Sub
    End Class

    Public Class XRTable
        Inherits XRControl

        Public Sub New()
            Rows = New XRCollection(Of XRTableRow)(Me)
        End Sub

        Public ReadOnly Property Rows As XRCollection(Of XRTableRow)

        ''' <summary>Adds a new cell to every row, just left of the position of
        ''' <paramref name="cell"/> in its row; returns the new cells, top row first.</summary>
        Public Function InsertColumnToLeft(ByVal cell As XRTableCell) As XRTableCell()
            Dim index = Math.Max(cell.Index, 0)
            Dim added As New List(Of XRTableCell)
            For Each row In Rows
                Dim newCell As New XRTableCell
                row.InsertCell(newCell, Math.Min(index, row.Cells.Count))
                added.Add(newCell)
            Next
            Return added.ToArray()
        End Function
    End Class

    ''' <summary>Prints "[x] " or "[ ] " before its text; "Checked" can be bound.</summary>
    Public Class XRCheckBox
        Inherits XRControl

        Public Property Checked As Boolean
    End Class

    ''' <summary>Prints "[image]" when it has an image, nothing otherwise.</summary>
    Public Class XRPictureBox
        Inherits XRControl

        Public Property Image As Image
        Public Property Sizing As ImageSizeMode
    End Class

    ''' <summary>Prints nothing.</summary>
    Public Class XRLine
        Inherits XRControl
    End Class

    ''' <summary>Prints its ReportSource inline: that report's header, rows and footer, against its
    ''' own DataSource (which a BeforePrint handler of this control may set).</summary>
    Public Class XRSubreport
        Inherits XRControl

        Public Property ReportSource As XtraReport
    End Class

    ''' <summary>Kept as set; its conditions are not applied.</summary>
    Public Class FormattingRule
        Inherits Component

        Public Property Name As String = ""
    End Class

    ''' <summary>A report: its bands print against its DataSource (see CreateDocument); the
    ''' designer's page settings are kept as set.</summary>
    Partial Public Class XtraReport
        Inherits XRControl

        Public Sub New()
            Bands = New XRCollection(Of Band)(Me)
        End Sub

        Public ReadOnly Property Bands As XRCollection(Of Band)
        ''' <summary>A DataTable (its DefaultView), a DataView, a DataSet (the table named by
        ''' DataMember, else the first) or any list.</summary>
        Public Property DataSource As Object
        Public Property DataMember As String = ""
        Public Property Margins As New Margins(100, 100, 100, 100)
        Public Property PageHeight As Integer
        Public Property PageWidth As Integer
        Public Property PaperKind As PaperKind = PaperKind.Letter
        Public Property Landscape As Boolean
        Public Property ReportUnit As ReportUnit
        Public Property SnapGridSize As Single
        Public Property Version As String = ""
        Public ReadOnly Property FormattingRuleSheet As New List(Of FormattingRule)
    End Class
End Namespace
