' Stand-in for DevExpress (XtraNavBar library): NavBarControl, a side pane of captioned groups, each showing its control container.
Imports System.ComponentModel

Namespace DevExpress.XtraNavBar

    Public Enum NavBarGroupStyle
        [Default]
        LargeIconsText
        SmallIconsText
        SmallIconsList
        LargeIconsList
        ControlContainer
    End Enum

    Public Enum NavBarViewKind
        [Default]
        ExplorerBar
        SideBar
        NavigationPane
    End Enum

    Public Enum NavPaneState
        Expanded
        Collapsed
    End Enum

    Public Class NavPaneOptions
        Private ReadOnly owner As NavBarControl
        Private _state As NavPaneState
        Friend Sub New(owner As NavBarControl)
            Me.owner = owner
        End Sub
        Public Property ExpandedWidth As Integer
        Public Property ShowGroupImageInHeader As Boolean
        Public Property ShowOverflowButton As Boolean = True
        Public Property ShowOverflowPanel As Boolean = True
        Public Property ShowSplitter As Boolean = True

        ''' <summary>Collapsed leaves a narrow strip of the pane with a button that expands it; Expanded gives it back its width.</summary>
        Public Property NavPaneState As NavPaneState
            Get
                Return _state
            End Get
            Set(value As NavPaneState)
                If _state = value Then Return
                _state = value
                If value = NavPaneState.Expanded Then
                    If ExpandedWidth > 0 Then owner.Width = ExpandedWidth
                Else
                    If ExpandedWidth = 0 Then ExpandedWidth = owner.Width
                    owner.Width = 32
                End If
                owner.PerformLayout()
            End Set
        End Property
    End Class

    Public Class NavBarItem
        Inherits Component
        Public Property Caption As String
        Public Property Name As String
        Public Property Hint As String
        Public Property Enabled As Boolean = True
        Public Property CanDrag As Boolean = True
        Public Property SmallImageIndex As Integer = -1
        Public Property LargeImageIndex As Integer = -1
        Public Property SmallImageSize As Size
        Public Property LargeImageSize As Size
    End Class

    Public Class NavBarSeparatorItem
        Inherits NavBarItem
    End Class

    Public Class NavBarGroup
        Inherits Component
        Private _visible As Boolean = True, _expanded As Boolean, _caption As String = ""
        Friend Owner As NavBarControl
        Friend ReadOnly Header As New Button With {.FlatStyle = FlatStyle.Flat, .TextAlign = ContentAlignment.MiddleLeft, .Height = 24}

        Public Sub New()
            AddHandler Header.Click, Sub(s, e) If Owner IsNot Nothing Then Owner.HeaderClicked(Me)
        End Sub

        Public Property Name As String
        Public Property ControlContainer As NavBarGroupControlContainer
        Public Property GroupClientHeight As Integer = 100
        Public Property GroupStyle As NavBarGroupStyle
        Public Property LargeImage As Image
        Public Property SmallImage As Image

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value : Header.Text = value
            End Set
        End Property

        Public Property Expanded As Boolean
            Get
                Return _expanded
            End Get
            Set(value As Boolean)
                _expanded = value : Relayout()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value : Relayout()
            End Set
        End Property

        Private Sub Relayout()
            If Owner IsNot Nothing Then Owner.PerformLayout()
        End Sub
    End Class

    ''' <summary>The panel of controls a group shows.</summary>
    Public Class NavBarGroupControlContainer
        Inherits Panel
    End Class

    ''' <summary>
    ''' Groups stacked top down, each a header button over its container. As a navigation pane only the active
    ''' group's container shows (a header click makes its group active), and a collapsed pane shows only its expand button;
    ''' otherwise a header click expands or collapses its group.
    ''' </summary>
    Public Class NavBarControl
        Inherits Panel
        Implements ISupportInitialize
        Private _active As NavBarGroup
        Private ReadOnly Expander As New Button With {.FlatStyle = FlatStyle.Flat, .Text = "»", .Visible = False}

        Public Sub New()
            OptionsNavPane = New NavPaneOptions(Me)
            Groups = New XtraBars.OwnedCollection(Of NavBarGroup)(Sub(g) g.Owner = Me, AddressOf PerformLayout)
            AddHandler Expander.Click, Sub(s, e) OptionsNavPane.NavPaneState = NavPaneState.Expanded
            Controls.Add(Expander)
        End Sub

        Public ReadOnly Property OptionsNavPane As NavPaneOptions
        Public ReadOnly Property Groups As XtraBars.OwnedCollection(Of NavBarGroup)
        Public ReadOnly Property Items As New List(Of NavBarItem)
        Public Property PaintStyleKind As NavBarViewKind

        Public Property ActiveGroup As NavBarGroup
            Get
                Return If(_active, Groups.FirstOrDefault(Function(g) g.Visible))
            End Get
            Set(value As NavBarGroup)
                _active = value : PerformLayout()
            End Set
        End Property

        Friend Sub HeaderClicked(g As NavBarGroup)
            If PaintStyleKind = NavBarViewKind.NavigationPane Then ActiveGroup = g Else g.Expanded = Not g.Expanded
        End Sub

        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            Dim pane = PaintStyleKind = NavBarViewKind.NavigationPane
            Dim collapsed = pane AndAlso OptionsNavPane.NavPaneState = NavPaneState.Collapsed
            Dim visible = Groups.Where(Function(g) g.Visible).ToList()
            Dim w = ClientSize.Width, y = 0
            Dim rest = ClientSize.Height - visible.Count * 24
            Expander.Visible = collapsed
            Expander.SetBounds(0, 0, w, 24)
            For Each g In Groups
                Dim shown = g.Visible AndAlso Not collapsed
                g.Header.Visible = shown
                If g.Header.Parent Is Nothing Then Controls.Add(g.Header)
                Dim open = shown AndAlso If(pane, g Is ActiveGroup, g.Expanded)
                If shown Then g.Header.SetBounds(0, y, w, 24) : y += 24
                Dim c = g.ControlContainer
                If c Is Nothing Then Continue For
                c.Visible = open
                If open Then
                    Dim h = If(pane, Math.Max(rest, 0), g.GroupClientHeight)
                    c.SetBounds(0, y, w, h) : y += h
                End If
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            PerformLayout()
        End Sub
    End Class

End Namespace
