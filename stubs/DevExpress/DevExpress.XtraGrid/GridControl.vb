' Stand-in for DevExpress (XtraGrid library): GridControl, its level tree and the view registrators.
Imports System.ComponentModel
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Registrator
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid

    ''' <summary>
    ''' Shows the rows of its MainView in a DataGridView inside (Inner); the view reads them from DataSource
    ''' (+DataMember). Clicks and keys on the inner grid are raised as this control's own events.
    ''' </summary>
    Public Class GridControl
        Inherits Control
        Implements ISupportInitialize, DevExpress.XtraPrinting.IPrintable
        Public Const InvalidRowHandle As Integer = Integer.MinValue
        Friend ReadOnly Inner As New GridInner
        Friend ReadOnly Footer As New Panel With {.Dock = DockStyle.Bottom, .Height = 22, .Visible = False}
        Private ReadOnly _available As New InfoCollection
        Private _main As BaseView
        Private _source As Object
        Private _member As String = ""
        Private _init As Integer
        Private _useNavigator As Boolean

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            RegisterAvailableViewsCore(_available)
            Inner.Dock = DockStyle.Fill
            Controls.Add(Inner)
            Controls.Add(Footer)
            EmbeddedNavigator = New GridControlNavigator(Me)
            Controls.Add(EmbeddedNavigator)
            AddHandler Footer.Paint, Sub(s, e) If View IsNot Nothing Then View.PaintFooter(e.Graphics, Footer.ClientRectangle)
            AddHandler Inner.Scroll, Sub(s, e) Footer.Invalidate()
            AddHandler Inner.ColumnWidthChanged, Sub(s, e) Footer.Invalidate()
            AddHandler Inner.Click, Sub(s, e)
                                            If _main IsNot Nothing Then _main.RaiseClick(e)
                                            OnClick(e)
                                        End Sub
            AddHandler Inner.DoubleClick, Sub(s, e)
                                            If _main IsNot Nothing Then _main.RaiseDoubleClick(e)
                                            OnDoubleClick(e)
                                        End Sub
            AddHandler Inner.KeyDown, Sub(s, e)
                                            If _main IsNot Nothing Then _main.RaiseKeyDown(e)
                                            OnKeyDown(e)
                                        End Sub
            AddHandler Inner.KeyUp, Sub(s, e)
                                            If _main IsNot Nothing Then _main.RaiseKeyUp(e)
                                            OnKeyUp(e)
                                        End Sub
            AddHandler Inner.KeyPress, Sub(s, e)
                                            If _main IsNot Nothing Then _main.RaiseKeyPress(e)
                                            OnKeyPress(e)
                                        End Sub
            AddHandler Inner.MouseDown, Sub(s, e) OnMouseDown(e)
            AddHandler Inner.MouseUp, Sub(s, e) OnMouseUp(e)
            AddHandler Inner.GotFocus, Sub(s, e) OnGotFocus(e)
            AddHandler Inner.LostFocus, Sub(s, e)
                                            If _main IsNot Nothing Then _main.RaiseLostFocus(e)
                                            OnLostFocus(e)
                                        End Sub
            AddHandler Inner.CellValueNeeded, Sub(s, e) If View IsNot Nothing Then View.InnerCellValueNeeded(e)
            AddHandler Inner.CellValuePushed, Sub(s, e) If View IsNot Nothing Then View.InnerCellValuePushed(e)
            AddHandler Inner.CellFormatting, Sub(s, e) If View IsNot Nothing Then View.InnerCellFormatting(e)
            AddHandler Inner.CellPainting, Sub(s, e) If View IsNot Nothing Then View.InnerCellPainting(e)
            AddHandler Inner.CellErrorTextNeeded, Sub(s, e) If View IsNot Nothing Then View.InnerCellErrorTextNeeded(e)
            AddHandler Inner.CurrentCellChanged, Sub(s, e) If View IsNot Nothing Then View.InnerCurrentCellChanged()
            AddHandler Inner.SelectionChanged, Sub(s, e) If View IsNot Nothing Then View.InnerSelectionChanged()
            AddHandler Inner.CellMouseClick, Sub(s, e) If View IsNot Nothing Then View.InnerCellMouseClick(e)
            AddHandler Inner.CellContentClick, Sub(s, e) If View IsNot Nothing Then View.InnerCellContentClick(e)
            AddHandler Inner.ColumnHeaderMouseClick, Sub(s, e) If View IsNot Nothing Then View.InnerHeaderClick(e)
            AddHandler Inner.ColumnWidthChanged, Sub(s, e) If View IsNot Nothing Then View.InnerColumnWidthChanged(e)
            AddHandler Inner.CellBeginEdit, Sub(s, e) If View IsNot Nothing Then View.InnerCellBeginEdit(e)
            AddHandler Inner.EditingControlShowing, Sub(s, e) If View IsNot Nothing Then View.InnerEditingControlShowing(e)
            AddHandler Inner.CellValidating, Sub(s, e) If View IsNot Nothing Then View.InnerCellValidating(e)
            AddHandler Inner.RowValidating, Sub(s, e) If View IsNot Nothing Then View.InnerRowValidating(e)
            AddHandler Inner.CurrentCellDirtyStateChanged, Sub(s, e) If Inner.IsCurrentCellDirty AndAlso TypeOf Inner.CurrentCell Is DataGridViewCheckBoxCell Then Inner.CommitEdit(DataGridViewDataErrorContexts.Commit)
            AddHandler Inner.DataError, Sub(s, e) e.ThrowException = False
            AddHandler Inner.HandleCreated, Sub(s, e) DataChanged()
            MainView = CreateDefaultView()
        End Sub

        ''' <summary>The MainView when it is a view with rows (every view of this library is).</summary>
        Private ReadOnly Property View As ColumnView
            Get
                Return TryCast(_main, ColumnView)
            End Get
        End Property

        Public ReadOnly Property ViewCollection As New ViewRepositoryCollection
        Public ReadOnly Property LevelTree As New GridLevelNode
        Public ReadOnly Property RepositoryItems As New List(Of RepositoryItem)
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public ReadOnly Property EmbeddedNavigator As GridControlNavigator
        Public Property MenuManager As IDXMenuManager
        Public Property UseEmbeddedNavigator As Boolean
            Get
                Return _useNavigator
            End Get
            Set(value As Boolean)
                _useNavigator = value
                EmbeddedNavigator.Visible = value
            End Set
        End Property
        Public Property AllowRestoreSelectionAndFocusedRow As DefaultBoolean

        Public Property DataSource As Object
            Get
                Return _source
            End Get
            Set(value As Object)
                _source = value : DataChanged()
            End Set
        End Property

        Public Property DataMember As String
            Get
                Return _member
            End Get
            Set(value As String)
                _member = If(value, "") : DataChanged()
            End Set
        End Property

        Public Property MainView As BaseView
            Get
                Return _main
            End Get
            Set(value As BaseView)
                If _main Is value Then Return
                _main = value
                If value IsNot Nothing AndAlso value.GridControl IsNot Me Then value.GridControl = Me
                Inner.Columns.Clear()
                DataChanged()
            End Set
        End Property

        Public ReadOnly Property FocusedView As BaseView
            Get
                Return _main
            End Get
        End Property

        ''' <summary>The list the views read: DataSource resolved with DataMember (a member the source lacks, as one a designer
        ''' kept from another source, leaves the source's own list).</summary>
        Friend Function GetList() As IList
            If _source Is Nothing Then Return Nothing
            If _member <> "" AndAlso ListBindingHelper.GetListItemProperties(_source).Find(_member, True) Is Nothing AndAlso
               TypeOf ListBindingHelper.GetList(_source) Is IList AndAlso Not TypeOf _source Is DataSet Then Return TryCast(ListBindingHelper.GetList(_source), IList)
            Return TryCast(ListBindingHelper.GetList(_source, _member), IList)
        End Function

        Friend ReadOnly Property Initializing As Boolean
            Get
                Return _init > 0
            End Get
        End Property

        Private Sub DataChanged()
            If View IsNot Nothing Then View.DataChanged()
        End Sub

        Public Sub RefreshDataSource()
            DataChanged()
        End Sub

        Public Sub BeginUpdate()
            _init += 1
        End Sub

        Public Sub EndUpdate()
            _init -= 1
            If _init = 0 Then DataChanged()
        End Sub

        Protected Overridable Function CreateDefaultView() As BaseView
            Return CreateView("GridView")
        End Function

        ''' <summary>Creates a view by the name its registrator gives.</summary>
        Public Function CreateView(name As String) As BaseView
            Dim r = _available.FirstOrDefault(Function(i) i.ViewName = name)
            Return If(r Is Nothing, Nothing, r.CreateView(Me))
        End Function

        Protected Overridable Sub RegisterAvailableViewsCore(collection As InfoCollection)
            collection.Add(New GridInfoRegistrator)
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            If Not Inner.Focused AndAlso Inner.CanFocus Then Inner.Focus()
        End Sub

        Protected Overrides Sub [Select](directed As Boolean, forward As Boolean)
            Inner.Select()
        End Sub

        Public Overrides ReadOnly Property Focused As Boolean
            Get
                Return MyBase.Focused OrElse Inner.ContainsFocus
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _init += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            EndUpdate()
        End Sub
    End Class

    ''' <summary>The grid inside a GridControl: virtual rows, and Enter left to the code (it does not move the row).</summary>
    Friend Class GridInner
        Inherits DataGridView
        Public Sub New()
            VirtualMode = True
            DoubleBuffered = True
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            AllowUserToResizeRows = False
            SelectionMode = DataGridViewSelectionMode.FullRowSelect
            EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2
            BackgroundColor = SystemColors.Window
            BorderStyle = BorderStyle.None
            RowHeadersWidth = 24
            ShowCellErrors = True
        End Sub

        Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
            If (keyData And Keys.KeyCode) = Keys.Enter AndAlso Not IsCurrentCellInEditMode Then
                OnKeyDown(New KeyEventArgs(keyData))
                Return True
            End If
            Return MyBase.ProcessDialogKey(keyData)
        End Function

        Protected Overrides Function ProcessDataGridViewKey(e As KeyEventArgs) As Boolean
            If e.KeyCode = Keys.Enter Then Return True
            Return MyBase.ProcessDataGridViewKey(e)
        End Function

        ' With no columns yet, Mono's DataGridView, when narrower than its row headers, shows a horizontal
        ' scroll bar and reads the first column to size it: an empty grid shows just its background.
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            If ColumnCount = 0 Then
                e.Graphics.Clear(BackgroundColor)
                Return
            End If
            MyBase.OnPaint(e)
        End Sub
    End Class

    Public Class ViewRepositoryCollection
        Inherits ObjectModel.Collection(Of BaseView)
        Public Sub AddRange(views As BaseView())
            For Each v In views
                Add(v)
            Next
        End Sub
    End Class

    ''' <summary>A detail level: a relation name and the view that shows it (kept, not shown).</summary>
    Public Class GridLevelNode
        Public Property RelationName As String
        Public Property LevelTemplate As BaseView
        Public ReadOnly Property Nodes As New GridLevelNodeCollection
    End Class

    Public Class GridLevelNodeCollection
        Inherits ObjectModel.Collection(Of GridLevelNode)
        ''' <summary>The node of the relation name, or Nothing.</summary>
        Default Public Overloads ReadOnly Property Item(relationName As String) As GridLevelNode
            Get
                Return Me.FirstOrDefault(Function(n) n.RelationName = relationName)
            End Get
        End Property
        Public Overloads Function Add(relationName As String, template As BaseView) As GridLevelNode
            Dim n As New GridLevelNode With {.RelationName = relationName, .LevelTemplate = template}
            Add(n)
            Return n
        End Function
        Public Sub AddRange(nodes As GridLevelNode())
            For Each n In nodes
                Add(n)
            Next
        End Sub
    End Class

    Public Class NavigatorButton
        Inherits NavigatorButtonBase
        Private ReadOnly _type As NavigatorButtonType
        Friend Sub New(type As NavigatorButtonType)
            _type = type
        End Sub
        Public Overrides ReadOnly Property ButtonType As NavigatorButtonType
            Get
                Return _type
            End Get
        End Property
    End Class

    Public Class NavigatorButtons
        Public ReadOnly Property First As New NavigatorButton(NavigatorButtonType.First)
        Public ReadOnly Property Prev As New NavigatorButton(NavigatorButtonType.Prev)
        Public ReadOnly Property [Next] As New NavigatorButton(NavigatorButtonType.Next)
        Public ReadOnly Property Last As New NavigatorButton(NavigatorButtonType.Last)
        Public ReadOnly Property Append As New NavigatorButton(NavigatorButtonType.Append)
        Public ReadOnly Property Remove As New NavigatorButton(NavigatorButtonType.Remove)
        Public ReadOnly Property Edit As New NavigatorButton(NavigatorButtonType.Edit)
        Public ReadOnly Property EndEdit As New NavigatorButton(NavigatorButtonType.EndEdit)
        Public ReadOnly Property CancelEdit As New NavigatorButton(NavigatorButtonType.CancelEdit)
        Public ReadOnly Property CustomButtons As New NavigatorCustomButtons
        Public Property EnabledAutoRepeat As Boolean = True
        Public Property ImageList As Object

        Friend Function All() As IEnumerable(Of NavigatorButtonBase)
            Return {First, Prev, [Next], Last, Append, Remove, Edit, EndEdit, CancelEdit}.Concat(CustomButtons)
        End Function
    End Class

    ''' <summary>The bar under the rows (shown with UseEmbeddedNavigator): moves, adds and removes rows, or runs custom buttons.</summary>
    Public Class GridControlNavigator
        Inherits ToolStrip
        Private Shared ReadOnly Kinds As NavigatorButtonType() = {NavigatorButtonType.First, NavigatorButtonType.Prev, NavigatorButtonType.Next, NavigatorButtonType.Last,
            NavigatorButtonType.Append, NavigatorButtonType.Remove, NavigatorButtonType.Edit, NavigatorButtonType.EndEdit, NavigatorButtonType.CancelEdit}
        Private Shared ReadOnly Captions As String() = {"|<", "<", ">", ">|", "+", "-", "Edit", "OK", "X"}
        Private ReadOnly _grid As GridControl
        Public Event ButtonClick(sender As Object, e As NavigatorButtonClickEventArgs)

        Friend Sub New(grid As GridControl)
            MyBase.New(New ToolStripItem() {})
            _grid = grid
            Dock = DockStyle.Bottom
            GripStyle = ToolStripGripStyle.Hidden
            Visible = False
            AddHandler Appearance.Changed, Sub(s, e) Appearance.ApplyTo(Me)
        End Sub

        Public Shadows ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property Buttons As New NavigatorButtons

        Protected Overrides Sub OnVisibleChanged(e As EventArgs)
            MyBase.OnVisibleChanged(e)
            If Visible Then MakeItems()
        End Sub

        Private Sub MakeItems()
            Items.Clear()
            Dim images = TryCast(Buttons.ImageList, ImageCollection)
            For Each b In Buttons.All()
                If Not b.Visible Then Continue For
                Dim k = Array.IndexOf(Kinds, b.ButtonType)
                Dim item As New ToolStripButton With {.Enabled = b.Enabled, .ToolTipText = b.Hint, .Tag = b, .Text = If(k < 0, Convert.ToString(b.Tag), Captions(k))}
                If images IsNot Nothing AndAlso b.ImageIndex >= 0 AndAlso b.ImageIndex < images.Images.Count Then item.Image = images.Images(b.ImageIndex) : item.DisplayStyle = ToolStripItemDisplayStyle.Image
                AddHandler item.Click, Sub(s, e) Press(DirectCast(DirectCast(s, ToolStripItem).Tag, NavigatorButtonBase))
                Items.Add(item)
            Next
        End Sub

        Private Sub Press(b As NavigatorButtonBase)
            Dim e As New NavigatorButtonClickEventArgs(b)
            RaiseEvent ButtonClick(Me, e)
            Dim v = TryCast(_grid.MainView, ColumnView)
            If e.Handled OrElse v Is Nothing Then Return
            Select Case b.ButtonType
                Case NavigatorButtonType.First : v.MoveFirst()
                Case NavigatorButtonType.Prev : v.MovePrev()
                Case NavigatorButtonType.Next : v.MoveNext()
                Case NavigatorButtonType.Last : v.MoveLast()
                Case NavigatorButtonType.Append : v.AddNewRow()
                Case NavigatorButtonType.Remove : v.DeleteRow(v.FocusedRowHandle)
                Case NavigatorButtonType.EndEdit : v.UpdateCurrentRow()
            End Select
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Registrator

    ''' <summary>Makes a kind of view by its name.</summary>
    Public MustInherit Class BaseInfoRegistrator
        Public MustOverride ReadOnly Property ViewName As String
        Public MustOverride Function CreateView(grid As GridControl) As BaseView
        Public Overridable Function CreateViewInfo(view As BaseView) As ViewInfo.BaseViewInfo
            Return New ViewInfo.BaseViewInfo(view)
        End Function
    End Class

    Public Class GridInfoRegistrator
        Inherits BaseInfoRegistrator
        Public Overrides ReadOnly Property ViewName As String
            Get
                Return "GridView"
            End Get
        End Property
        Public Overrides Function CreateView(grid As GridControl) As BaseView
            Return New Views.Grid.GridView(grid)
        End Function
        Public Overrides Function CreateViewInfo(view As BaseView) As ViewInfo.BaseViewInfo
            Return New Views.Grid.ViewInfo.GridViewInfo(DirectCast(view, Views.Grid.GridView))
        End Function
    End Class

    Public Class LayoutViewInfoRegistrator
        Inherits BaseInfoRegistrator
        Public Overrides ReadOnly Property ViewName As String
            Get
                Return "LayoutView"
            End Get
        End Property
        Public Overrides Function CreateView(grid As GridControl) As BaseView
            Return New Views.Layout.LayoutView(grid)
        End Function
    End Class

    Public Class InfoCollection
        Inherits ObjectModel.Collection(Of BaseInfoRegistrator)
    End Class

End Namespace
