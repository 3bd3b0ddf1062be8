' Stand-in for DevExpress (XtraEditors library): DevExpress.Data enums and summary/selection event arguments.
Imports System.ComponentModel

Namespace DevExpress.Data

    Public Enum ColumnSortOrder
        None
        Ascending
        Descending
    End Enum

    Public Enum SummaryItemType
        Sum
        Min
        Max
        Count
        Average
        Custom
        None
    End Enum

    Public Enum UnboundColumnType
        Bound
        [Integer]
        [Decimal]
        [DateTime]
        [String]
        [Boolean]
        [Object]
    End Enum

    Public Enum CustomSummaryProcess
        Start
        Calculate
        Finalize
    End Enum

    ''' <summary>One step of a custom summary: Start, then Calculate per row, then Finalize.</summary>
    Public Class CustomSummaryEventArgs
        Inherits EventArgs
        Public Sub New(process As CustomSummaryProcess, item As Object, rowHandle As Integer, fieldValue As Object, totalValue As Object, isTotal As Boolean, groupRowHandle As Integer)
            SummaryProcess = process : Me.Item = item : Me.RowHandle = rowHandle : Me.FieldValue = fieldValue
            Me.TotalValue = totalValue : IsTotalSummary = isTotal : Me.GroupRowHandle = groupRowHandle
        End Sub
        Public ReadOnly Property SummaryProcess As CustomSummaryProcess
        Public ReadOnly Property Item As Object
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property FieldValue As Object
        Public Property TotalValue As Object
        Public Property TotalValueReady As Boolean
        Public ReadOnly Property IsTotalSummary As Boolean
        Public ReadOnly Property IsGroupSummary As Boolean
            Get
                Return Not IsTotalSummary
            End Get
        End Property
        Public ReadOnly Property GroupRowHandle As Integer
    End Class

    Public Class SelectionChangedEventArgs
        Inherits EventArgs
        Public Sub New(action As CollectionChangeAction, controllerRow As Integer)
            Me.Action = action : Me.ControllerRow = controllerRow
        End Sub
        Public ReadOnly Property Action As CollectionChangeAction
        Public ReadOnly Property ControllerRow As Integer
    End Class

End Namespace
