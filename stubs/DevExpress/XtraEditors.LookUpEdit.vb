' Stand-in for DevExpress (not to be had here): DevExpress.XtraEditors.LookUpEdit, a drop-down
' over its Properties' DataSource whose EditValue is the ValueMember of the row chosen. The grid
' edits a cell of a RepositoryItemLookUpEdit column with one (the sender of the item's
' EditValueChanged), so it is also the grid's combo-box editing control.
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Class LookUpEdit
        Inherits DataGridViewComboBoxEditingControl

        Public Property Properties As New RepositoryItemLookUpEdit

        ''' <summary>The ValueMember of the DataSource row whose DisplayMember is the text shown.</summary>
        Public ReadOnly Property EditValue As Object
            Get
                Return Properties.ValueOf(Text)
            End Get
        End Property
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Repository
    Partial Friend Class ListCell
        Public Overrides ReadOnly Property EditType As Type
            Get
                Return If(TypeOf Item Is RepositoryItemLookUpEdit, GetType(DevExpress.XtraEditors.LookUpEdit), MyBase.EditType)
            End Get
        End Property

        Public Overrides Sub InitializeEditingControl(ByVal rowIndex As Integer, ByVal initialFormattedValue As Object, ByVal dataGridViewCellStyle As DataGridViewCellStyle)
            MyBase.InitializeEditingControl(rowIndex, initialFormattedValue, dataGridViewCellStyle)
            Dim edit = TryCast(DataGridView.EditingControl, DevExpress.XtraEditors.LookUpEdit)
            If edit IsNot Nothing Then edit.Properties = CType(Item, RepositoryItemLookUpEdit)
        End Sub
    End Class
End Namespace
