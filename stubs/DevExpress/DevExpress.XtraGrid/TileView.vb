' Stand-in for DevExpress (XtraGrid library): TileView (tiles; shown here as plain rows) and its tile template.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.TableLayout
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Views.Tile

    Public Enum TileViewLayoutMode
        [Default]
        List
        Kanban
    End Enum

    Public Enum DrawItemSeparatorsMode
        [Default]
        None
        All
    End Enum

    Public Class TileViewColumnSet
        Public Property CheckedColumn As GridColumn
    End Class

    Public Class TileViewOptionsList
        Public Property DrawItemSeparators As DrawItemSeparatorsMode
    End Class

    Public Class TileViewOptionsTiles
        Public Property ItemSize As Size
        Public Property LayoutMode As TileViewLayoutMode
        Public Property Orientation As Orientation
    End Class

    Public Class TileViewItemElementImageOptions
        Public Property ImageAlignment As TileItemContentAlignment
        Public Property ImageScaleMode As TileItemImageScaleMode
    End Class

    Public Class TileViewItemElementAppearances
        Public ReadOnly Property Normal As New AppearanceObject
    End Class

    ''' <summary>Where a column's value stands on a tile.</summary>
    Public Class TileViewItemElement
        Public Property Column As GridColumn
        Public Property RowIndex As Integer
        Public Property Text As String
        Public Property TextAlignment As TileItemContentAlignment
        Public Property TextVisible As Boolean = True
        Public ReadOnly Property ImageOptions As New TileViewItemElementImageOptions
        Public ReadOnly Property Appearance As New TileViewItemElementAppearances
    End Class

    ''' <summary>A view of tiles, one per row; this stand-in shows each tile as a plain row.</summary>
    Public Class TileView
        Inherits ColumnView
        Public ReadOnly Property ColumnSet As New TileViewColumnSet
        Public ReadOnly Property OptionsList As New TileViewOptionsList
        Public ReadOnly Property OptionsTiles As New TileViewOptionsTiles
        Public ReadOnly Property TileColumns As New List(Of TableColumnDefinition)
        Public ReadOnly Property TileRows As New List(Of TableRowDefinition)
        Public ReadOnly Property TileTemplate As New List(Of TileViewItemElement)
        Public Event ItemClick(sender As Object, e As TileViewItemClickEventArgs)

        Protected Overrides ReadOnly Property ViewName As String
            Get
                Return "TileView"
            End Get
        End Property

        Friend Overrides Sub ApplyOptions(grid As DataGridView)
            MyBase.ApplyOptions(grid)
            grid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            grid.RowHeadersVisible = False
        End Sub

        Friend Overrides Sub InnerCellMouseClick(e As DataGridViewCellMouseEventArgs)
            MyBase.InnerCellMouseClick(e)
            RaiseEvent ItemClick(Me, New TileViewItemClickEventArgs(New TileViewItem With {.RowHandle = GetVisibleRowHandle(e.RowIndex)}))
        End Sub
    End Class

    ''' <summary>The tile clicked: its row.</summary>
    Public Class TileViewItem
        Public Property RowHandle As Integer
    End Class

    Public Class TileViewItemClickEventArgs
        Inherits EventArgs
        Public Sub New(item As TileViewItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As TileViewItem
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Columns
    Public Class TileViewColumn
        Inherits GridColumn
    End Class
End Namespace
