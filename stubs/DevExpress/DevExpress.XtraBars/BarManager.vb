' Stand-in for DevExpress (XtraBars library): BarManager, its bars (tool bars, main menu, status bar) and the dock controls that show them.
Imports System.ComponentModel
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraBars

    Public Enum BarDockStyle
        None
        Left
        Top
        Right
        Bottom
        Standalone
    End Enum

    <Flags>
    Public Enum BarCanDockStyle
        Floating = 1
        Left = 2
        Top = 4
        Right = 8
        Bottom = 16
        Standalone = 32
        All = 63
    End Enum

    ''' <summary>
    ''' Holds the items and bars of a form. At EndInit each bar becomes a ToolStrip (a MenuStrip for the main menu)
    ''' inside the dock control of its side, or on the form itself when the designer placed no dock control there.
    ''' </summary>
    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize, IDXMenuManager
        Private initializing As Integer
        Public Event ItemClick As ItemClickEventHandler

        Public Sub New()
            Items = New OwnedCollection(Of BarItem)(Sub(i) If i.Manager Is Nothing Then i.Manager = Me)
            Bars = New OwnedCollection(Of Bar)(Sub(b)
                                                   b.Manager = Me
                                                   b.Rebuild()
                                               End Sub)
        End Sub
        Public Sub New(container As IContainer)
            Me.New()
            container.Add(Me)
        End Sub

        Public ReadOnly Property Items As OwnedCollection(Of BarItem)
        Public ReadOnly Property Bars As OwnedCollection(Of Bar)
        Public ReadOnly Property DockControls As New List(Of BarDockControl)
        Public ReadOnly Property RepositoryItems As New List(Of RepositoryItem)
        Public Property Form As Control
        Public Property MaxItemId As Integer
        Public Property MainMenu As Bar
        Public Property StatusBar As Bar

        ''' <summary>The editor of the bar edit item the user is in, if any.</summary>
        Public ReadOnly Property ActiveEditor As BaseEdit
            Get
                Return If(ActiveEditItemLink Is Nothing, Nothing, ActiveEditItemLink.Editor)
            End Get
        End Property

        Public ReadOnly Property ActiveEditItemLink As BarEditItemLink
            Get
                For Each i In Items.OfType(Of BarEditItem)()
                    For Each l In i.Links.OfType(Of BarEditItemLink)()
                        If l.Editor IsNot Nothing AndAlso l.Editor.Focused Then Return l
                    Next
                Next
                Return Nothing
            End Get
        End Property

        Friend Overridable Sub RaiseItemClick(e As ItemClickEventArgs)
            RaiseEvent ItemClick(Me, e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            initializing += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            initializing -= 1
            If initializing = 0 Then
                For Each b In Bars
                    b.Rebuild()
                Next
            End If
        End Sub

        Friend ReadOnly Property IsInitializing As Boolean
            Get
                Return initializing > 0
            End Get
        End Property

        ''' <summary>Where a bar docked on that side goes: the designer's dock control, or else the form.</summary>
        Friend Function DockHost(side As BarDockStyle) As Control
            Dim d = If(side = BarDockStyle.Bottom, DockStyle.Bottom, If(side = BarDockStyle.Left, DockStyle.Left, If(side = BarDockStyle.Right, DockStyle.Right, DockStyle.Top)))
            Return If(CType(DockControls.FirstOrDefault(Function(c) c.Dock = d), Control), Form)
        End Function
    End Class

    Public Class BarOptions
        Public Property AllowQuickCustomization As Boolean = True
        Public Property DrawBorder As Boolean = True
        Public Property DrawDragBorder As Boolean = True
        Public Property RotateWhenVertical As Boolean = True
        Public Property UseWholeRow As Boolean
        Public Property MultiLine As Boolean
    End Class

    ''' <summary>A tool bar, main menu or status bar of a BarManager, shown as a strip on its side of the form.</summary>
    Public Class Bar
        Private _visible As Boolean = True, _dock As BarDockStyle = BarDockStyle.Top
        Private strip As ToolStrip

        Public Sub New()
            ItemLinks = New BarItemLinkCollection(Sub() Rebuild())
            LinksPersistInfo = New LinkPersistInfoCollection(ItemLinks)
        End Sub
        Public ReadOnly Property ItemLinks As BarItemLinkCollection
        Public ReadOnly Property LinksPersistInfo As LinkPersistInfoCollection
        Public ReadOnly Property OptionsBar As New BarOptions
        Public Property Manager As BarManager
        Public Property BarName As String
        Public Property Text As String
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public Property CanDockStyle As BarCanDockStyle = BarCanDockStyle.All
        Public Property FloatLocation As Point

        Public Property DockStyle As BarDockStyle
            Get
                Return _dock
            End Get
            Set(value As BarDockStyle)
                _dock = value : Rebuild()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                If strip IsNot Nothing Then Place()
            End Set
        End Property

        Public Function AddItem(item As BarItem) As BarItemLink
            Return ItemLinks.Add(item)
        End Function

        ''' <summary>Shows the bar's links on its strip, putting the strip on its side of the form first if needed.</summary>
        Friend Sub Rebuild()
            If Manager Is Nothing OrElse Manager.IsInitializing Then Return
            Dim host = Manager.DockHost(_dock)
            If host Is Nothing Then Return
            Dim isMenu = Manager.MainMenu Is Me
            If strip Is Nothing Then
                strip = If(isMenu, New MenuStrip, NewStrip())
                strip.Dock = If(_dock = BarDockStyle.Bottom, Windows.Forms.DockStyle.Bottom, If(_dock = BarDockStyle.Left, Windows.Forms.DockStyle.Left,
                             If(_dock = BarDockStyle.Right, Windows.Forms.DockStyle.Right, Windows.Forms.DockStyle.Top)))
                Place()
            End If
            ShowLinks(strip.Items, ItemLinks, isMenu, False)
        End Sub

        ''' <summary>Puts the strip on its side of the form while the bar is visible, and takes it off when not.</summary>
        Private Sub Place()
            Dim host = Manager.DockHost(_dock)
            If _visible Then host.Controls.Add(strip) Else host.Controls.Remove(strip)
            If TypeOf host Is BarDockControl Then DirectCast(host, BarDockControl).Arrange()
        End Sub
    End Class

    ''' <summary>A side of the form that holds docked bars; it takes the size of the bars in it.</summary>
    Public Class BarDockControl
        Inherits Control
        Public Property Manager As BarManager

        Friend Sub Arrange()
            Dim horizontal = Dock = DockStyle.Top OrElse Dock = DockStyle.Bottom
            Dim total = 0
            For Each c As Control In Controls
                total += If(horizontal, c.Height, c.Width)
                RemoveHandler c.SizeChanged, AddressOf ChildSizeChanged
                AddHandler c.SizeChanged, AddressOf ChildSizeChanged
            Next
            If horizontal Then Height = total Else Width = total
        End Sub

        Private Sub ChildSizeChanged(sender As Object, e As EventArgs)
            Arrange()
        End Sub
    End Class

    ''' <summary>Placed by the designer on forms that use bars; nothing to do here.</summary>
    Public Class FormAssistant
        Inherits Component
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
    End Class

End Namespace
