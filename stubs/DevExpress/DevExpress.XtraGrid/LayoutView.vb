' Stand-in for DevExpress (XtraGrid library): LayoutView (cards; shown here as plain rows), its columns, fields and card template.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraLayout

Namespace DevExpress.XtraGrid.Views.Layout

    Public Enum LayoutViewMode
        SingleRecord
        Row
        SingleColumn
        MultiRow
        MultiColumn
    End Enum

    Public Class LayoutViewOptionsView
        Public Property ViewMode As LayoutViewMode = LayoutViewMode.SingleRecord
        Public Property ShowCardCaption As Boolean = True
        Public Property ShowCardExpandButton As Boolean = True
        Public Property ShowCardFieldBorders As Boolean
        Public Property ShowCardLines As Boolean = True
        Public Property ShowHeaderPanel As Boolean = True
        Public Property ShowFilterPanelMode As ShowFilterPanelMode
    End Class

    Public Class LayoutViewOptionsBehavior
        Public Property AllowRuntimeCustomization As Boolean = True
        Public Property ScrollVisibility As ScrollVisibility = ScrollVisibility.Auto
    End Class

    Public Class LayoutViewOptionsCustomization
        Public Property AllowFilter As Boolean = True
        Public Property AllowSort As Boolean = True
        Public Property ShowGroupCardCaptions As Boolean = True
        Public Property ShowGroupCardIndents As Boolean = True
        Public Property ShowGroupCards As Boolean = True
        Public Property ShowGroupFields As Boolean = True
        Public Property ShowGroupHiddenItems As Boolean = True
        Public Property ShowGroupLayout As Boolean = True
        Public Property ShowGroupLayoutTreeView As Boolean = True
        Public Property ShowGroupView As Boolean = True
        Public Property ShowResetShrinkButtons As Boolean = True
        Public Property ShowSaveLoadLayoutButtons As Boolean = True
    End Class

    Public Class LayoutViewOptionsFilter
        Public Property AllowFilterEditor As Boolean = True
    End Class

    Public Class LayoutViewOptionsHeaderPanel
        Public Property ShowCustomizeButton As Boolean = True
    End Class

    Public Class LayoutViewOptionsItemText
        Public Property TextToControlDistance As Integer = 5
    End Class

    Public Class LayoutViewOptionsSelection
        Public Property MultiSelect As Boolean
    End Class

    Public Class LayoutViewAppearances
        Public ReadOnly Property Card As New AppearanceObject
        Public ReadOnly Property CardCaption As New AppearanceObject
        Public ReadOnly Property FieldCaption As New AppearanceObject
        Public ReadOnly Property FieldValue As New AppearanceObject
        Public ReadOnly Property HeaderPanel As New AppearanceObject
        Public ReadOnly Property ViewBackground As New AppearanceObject
        Public ReadOnly Property ViewCaption As New AppearanceObject
    End Class

    ''' <summary>A view of cards, one per row; this stand-in shows each card as a plain row.</summary>
    Public Class LayoutView
        Inherits ColumnView
        Public Event CustomDrawCardFieldValue(sender As Object, e As RowCellCustomDrawEventArgs)
        Public Event CustomFieldValueStyle(sender As Object, e As Events.LayoutViewFieldValueStyleEventArgs)
        Public Event VisibleRecordIndexChanged(sender As Object, e As Events.LayoutViewVisibleRecordIndexChangedEventArgs)

        Public Sub New()
            AddHandler CustomDrawCell, Sub(s, e) RaiseEvent CustomDrawCardFieldValue(Me, e)
            AddHandler FocusedRowChanged, Sub(s, e) RaiseEvent VisibleRecordIndexChanged(Me, New Events.LayoutViewVisibleRecordIndexChangedEventArgs(GetVisibleIndex(e.FocusedRowHandle), GetVisibleIndex(e.PrevFocusedRowHandle)))
        End Sub

        Public Sub New(grid As GridControl)
            Me.New()
            GridControl = grid
        End Sub

        Protected Overrides ReadOnly Property ViewName As String
            Get
                Return "LayoutView"
            End Get
        End Property

        Public ReadOnly Property OptionsView As New LayoutViewOptionsView
        Public ReadOnly Property OptionsBehavior As New LayoutViewOptionsBehavior
        Public ReadOnly Property OptionsCustomization As New LayoutViewOptionsCustomization
        Public ReadOnly Property OptionsFilter As New LayoutViewOptionsFilter
        Public ReadOnly Property OptionsHeaderPanel As New LayoutViewOptionsHeaderPanel
        Public ReadOnly Property OptionsItemText As New LayoutViewOptionsItemText
        Public ReadOnly Property OptionsSelection As New LayoutViewOptionsSelection
        Public ReadOnly Property Appearance As New LayoutViewAppearances
        Public ReadOnly Property HiddenItems As New LayoutGroupItemCollection
        Public Property TemplateCard As LayoutViewCard
        Public Property CardCaptionFormat As String
        Public Property CardHorzInterval As Integer
        Public Property CardVertInterval As Integer
        Public Property CardMinSize As Size

        Friend Overrides ReadOnly Property MultiSelectOn As Boolean
            Get
                Return OptionsSelection.MultiSelect
            End Get
        End Property

        ''' <summary>A card shows the columns made visible and those whose field is on the template card, not hidden.</summary>
        Friend Overrides Function Shows(c As GridColumn) As Boolean
            Return c.Visible OrElse (TypeOf c Is LayoutViewColumn AndAlso OnCard(TemplateCard, DirectCast(c, LayoutViewColumn).LayoutViewField))
        End Function

        ''' <summary>Whether the item is in the group or in a group within it, none of them among the hidden items.</summary>
        Private Function OnCard(group As LayoutControlGroup, item As BaseLayoutItem) As Boolean
            Return group IsNot Nothing AndAlso group.Items.Any(Function(i) Not HiddenItems.Contains(i) AndAlso (i Is item OrElse OnCard(TryCast(i, LayoutControlGroup), item)))
        End Function

        Friend Overrides Sub ApplyOptions(grid As DataGridView)
            MyBase.ApplyOptions(grid)
            grid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            grid.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
            grid.ColumnHeadersVisible = OptionsView.ShowHeaderPanel
            grid.RowHeadersVisible = False
            grid.ScrollBars = If(OptionsBehavior.ScrollVisibility = ScrollVisibility.Never, ScrollBars.None, ScrollBars.Vertical)
            If CardMinSize.Height > 0 Then grid.RowTemplate.Height = CardMinSize.Height
            If Appearance.FieldValue.Options.UseFont Then grid.DefaultCellStyle.Font = Appearance.FieldValue.Font
        End Sub

        Friend Overrides Sub OnRowCellStyle(rowHandle As Integer, column As GridColumn, appearance As AppearanceObject)
            RaiseEvent CustomFieldValueStyle(Me, New Events.LayoutViewFieldValueStyleEventArgs(rowHandle, column, GetRowCellValue(rowHandle, column), appearance))
        End Sub

        Friend Overrides Function CreateViewInfo() As Base.ViewInfo.BaseViewInfo
            Return New ViewInfo.LayoutViewInfo(Me)
        End Function

        ''' <summary>The cards (rows) the inner grid shows now.</summary>
        Friend Function ShownRows() As List(Of Integer)
            Dim g = Grid
            If g Is Nothing OrElse g.RowCount = 0 Then Return New List(Of Integer)
            Dim first = Math.Max(g.FirstDisplayedScrollingRowIndex, 0)
            Return Enumerable.Range(first, Math.Min(Math.Max(g.DisplayedRowCount(False), 1), g.RowCount - first)).Select(AddressOf GetVisibleRowHandle).ToList()
        End Function

        ''' <summary>Moves a page of cards on (or back), as many as are shown.</summary>
        Public Sub MoveNextPage()
            MovePage(1)
        End Sub

        Public Sub MovePrevPage()
            MovePage(-1)
        End Sub

        Private Sub MovePage(direction As Integer)
            Dim shown = ShownRows()
            If RowCount = 0 Then Return
            Dim i = Math.Max(0, Math.Min(RowCount - 1, GetVisibleIndex(FocusedRowHandle) + direction * Math.Max(shown.Count, 1)))
            FocusedRowHandle = GetVisibleRowHandle(i)
            Dim g = Grid
            If g IsNot Nothing AndAlso i < g.RowCount Then g.FirstDisplayedScrollingRowIndex = i
        End Sub

        ''' <summary>There is no customization form to hide.</summary>
        Public Sub HideCustomizationForm()
        End Sub
    End Class

    ''' <summary>The place of a column's value on the card.</summary>
    Public Class LayoutViewField
        Inherits LayoutControlItem
        Public Property EditorPreferredWidth As Integer
    End Class

    ''' <summary>The card template: the fields and groups of a card.</summary>
    Public Class LayoutViewCard
        Inherits LayoutControlGroup
        Public Property ExpandButtonLocation As GroupElementLocation
        Public ReadOnly Property OptionsItemText As New LayoutViewOptionsItemText
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Layout.ViewInfo
    Public Class LayoutViewInfo
        Inherits Base.ViewInfo.BaseViewInfo
        Public Sub New(view As LayoutView)
            MyBase.New(view)
            VisibleCards = view.ShownRows()
        End Sub
        ''' <summary>The row handles of the cards shown.</summary>
        Public ReadOnly Property VisibleCards As List(Of Integer)
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Layout.Events
    Public Class LayoutViewFieldValueStyleEventArgs
        Inherits Grid.RowCellStyleEventArgs
        Public Sub New(rowHandle As Integer, column As GridColumn, cellValue As Object, appearance As AppearanceObject)
            MyBase.New(rowHandle, column, cellValue, appearance)
        End Sub
    End Class

    Public Class LayoutViewVisibleRecordIndexChangedEventArgs
        Inherits EventArgs
        Public Sub New(visibleRecordIndex As Integer, prevVisibleRecordIndex As Integer)
            Me.VisibleRecordIndex = visibleRecordIndex : Me.PrevVisibleRecordIndex = prevVisibleRecordIndex
        End Sub
        Public ReadOnly Property VisibleRecordIndex As Integer
        Public ReadOnly Property PrevVisibleRecordIndex As Integer
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Columns
    Public Class LayoutViewColumn
        Inherits GridColumn
        Public Property LayoutViewField As Views.Layout.LayoutViewField
    End Class
End Namespace
