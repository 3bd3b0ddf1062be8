' Stand-in for DevExpress (XtraBars library): DevExpress.XtraBars.Ribbon, the ribbon (page tabs over the selected page's groups of items), its status bar and form.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraBars.Ribbon

    <Flags>
    Public Enum RibbonItemStyles
        [Default] = 0
        Large = 1
        SmallWithText = 2
        SmallWithoutText = 4
        All = 7
    End Enum

    Public Enum RibbonQuickAccessToolbarLocation
        [Default]
        Above
        Below
        Hidden
    End Enum

    Public Enum ShowPageHeadersMode
        [Default]
        Show
        Hide
        ShowOnMultiplePages
    End Enum

    Public Enum RibbonControlStyle
        [Default]
        Office2007
        Office2010
        Office2013
        MacOffice
        TabletOffice
        OfficeUniversal
    End Enum

    Public Enum RibbonMdiMergeStyle
        [Default]
        Always
        Never
        OnlyWhenMaximized
    End Enum

    Public Enum ReduceOperationType
        LargeButtons
        SmallButtonsWithText
        ButtonGroups
        Gallery
        CollapseGroup
    End Enum

    Public Enum ReduceOperationBehavior
        [Default]
        [Single]
        UntilAvailable
    End Enum

    ''' <summary>How the groups of a page shrink when narrow (kept; the groups here wrap instead).</summary>
    Public Class ReduceOperation
        Public Property Behavior As ReduceOperationBehavior
        Public Property Group As RibbonPageGroup
        Public Property ItemLinkIndex As Integer
        Public Property ItemLinksCount As Integer
        Public Property Operation As ReduceOperationType
    End Class

    Public Class RibbonPageChangingEventArgs
        Inherits CancelEventArgs
        Public Sub New(page As RibbonPage)
            Me.Page = page
        End Sub
        Public ReadOnly Property Page As RibbonPage
    End Class

    Public Delegate Sub RibbonPageChangingEventHandler(sender As Object, e As RibbonPageChangingEventArgs)

    ''' <summary>The bar manager behind a ribbon: its clicks reach the ribbon's ItemClick too.</summary>
    Public Class RibbonBarManager
        Inherits BarManager
        Friend Sub New(ribbon As RibbonControl)
            Me.Ribbon = ribbon
        End Sub
        Public ReadOnly Property Ribbon As RibbonControl
        Friend Overrides Sub RaiseItemClick(e As ItemClickEventArgs)
            MyBase.RaiseItemClick(e)
            Ribbon.RaiseItemClick(e)
        End Sub
    End Class

    Public Class RibbonQuickAccessToolbar
        Public Sub New()
            ItemLinks = New BarItemLinkCollection(Sub() Return)
        End Sub
        Public ReadOnly Property ItemLinks As BarItemLinkCollection
        Public Property ShowCustomizeItem As Boolean = True
    End Class

    Public Class RibbonCustomizationFormOptions
        Public Property AllowEditBarItemPopups As DefaultBoolean
    End Class

    ''' <summary>
    ''' The ribbon: a strip of page tabs and, under it, the groups of the selected page, each a captioned box of
    ''' buttons; a click on a button raises its item's ItemClick. Docked at the top of its form.
    ''' </summary>
    Public Class RibbonControl
        Inherits Control
        Implements ISupportInitialize, IDXMenuManager
        Private ReadOnly header As ToolStrip = NewStrip()
        Private ReadOnly body As New Panel With {.Dock = DockStyle.Top, .AutoScroll = True}
        Private _selected As RibbonPage, _headersMode As ShowPageHeadersMode, initializing As Integer, headerShown As Boolean = True
        Public Event ItemClick As ItemClickEventHandler
        Public Event SelectedPageChanging As RibbonPageChangingEventHandler
        Public Event SelectedPageChanged As EventHandler

        Public Sub New()
            Manager = New RibbonBarManager(Me)
            Pages = New OwnedCollection(Of RibbonPage)(Sub(p) p.Ribbon = Me, AddressOf RefreshView)
            PageCategories = New OwnedCollection(Of RibbonPageCategory)(Sub(c) c.Ribbon = Me, AddressOf RefreshView)
            ExpandCollapseItem = New BarButtonItem With {.Name = "ExpandCollapseItem", .Visibility = BarItemVisibility.Never}
            Dock = DockStyle.Top
            header.Dock = DockStyle.Top
            Controls.Add(body)
            Controls.Add(header)
        End Sub

        Public ReadOnly Property Manager As RibbonBarManager
        Public ReadOnly Property Pages As OwnedCollection(Of RibbonPage)
        Public ReadOnly Property PageCategories As OwnedCollection(Of RibbonPageCategory)
        Public ReadOnly Property ExpandCollapseItem As BarButtonItem
        Public ReadOnly Property Toolbar As New RibbonQuickAccessToolbar
        Public ReadOnly Property OptionsCustomizationForm As New RibbonCustomizationFormOptions
        Public Property StatusBar As RibbonStatusBar
        Public Property MaxItemId As Integer
        Public Property ToolbarLocation As RibbonQuickAccessToolbarLocation
        Public Property RibbonStyle As RibbonControlStyle
        Public Property MdiMergeStyle As RibbonMdiMergeStyle
        Public Property ShowApplicationButton As DefaultBoolean
        Public Property ShowCategoryInCaption As Boolean = True
        Public Property ShowDisplayOptionsMenuButton As DefaultBoolean
        Public Property ShowExpandCollapseButton As DefaultBoolean
        Public Property ShowFullScreenButton As DefaultBoolean
        Public Property ShowPageHeadersInFormCaption As DefaultBoolean
        Public Property ShowQatLocationSelector As Boolean = True
        Public Property ShowToolbarCustomizeItem As Boolean = True
        Public Property AllowCustomization As Boolean
        Public Property AllowKeyTips As Boolean = True
        Public Property AllowMdiChildButtons As Boolean = True
        Public Property AllowMinimizeRibbon As Boolean = True
        Public Property ApplicationButtonText As String

        Public ReadOnly Property Items As OwnedCollection(Of BarItem)
            Get
                Return Manager.Items
            End Get
        End Property

        Public ReadOnly Property RepositoryItems As List(Of RepositoryItem)
            Get
                Return Manager.RepositoryItems
            End Get
        End Property

        Public Property ShowPageHeadersMode As ShowPageHeadersMode
            Get
                Return _headersMode
            End Get
            Set(value As ShowPageHeadersMode)
                _headersMode = value : RefreshView()
            End Set
        End Property

        ''' <summary>The pages a user can pick: the visible pages, then those of the visible categories.</summary>
        Friend ReadOnly Property VisiblePages As List(Of RibbonPage)
            Get
                Dim all = Pages.Where(Function(p) p.Visible).ToList()
                For Each c In PageCategories.Where(Function(x) x.Visible)
                    all.AddRange(c.Pages.Where(Function(p) p.Visible))
                Next
                Return all
            End Get
        End Property

        Public Property SelectedPage As RibbonPage
            Get
                If _selected Is Nothing OrElse Not VisiblePages.Contains(_selected) Then _selected = VisiblePages.FirstOrDefault()
                Return _selected
            End Get
            Set(value As RibbonPage)
                If value Is SelectedPage Then Return
                Dim e As New RibbonPageChangingEventArgs(value)
                RaiseEvent SelectedPageChanging(Me, e)
                If e.Cancel Then Return
                _selected = value
                RefreshView()
                RaiseEvent SelectedPageChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Friend Sub RaiseItemClick(e As ItemClickEventArgs)
            RaiseEvent ItemClick(Me, e)
        End Sub

        ''' <summary>Shows the page tabs and the selected page's groups as they are now.</summary>
        Friend Sub RefreshView()
            If initializing > 0 Then Return
            SuspendLayout()
            ClearStrip(header.Items)
            Dim pages = VisiblePages
            Dim sel = SelectedPage
            For Each p In pages
                Dim page = p
                Dim tab As New ToolStripButton(p.Text) With {.Checked = p Is sel, .Image = p.Image, .AutoToolTip = False}
                AddHandler tab.Click, Sub(s, e) SelectedPage = page
                header.Items.Add(tab)
            Next
            headerShown = _headersMode <> ShowPageHeadersMode.Hide AndAlso Not (_headersMode = ShowPageHeadersMode.ShowOnMultiplePages AndAlso pages.Count < 2)
            header.Visible = headerShown
            For Each c As Control In body.Controls.Cast(Of Control).ToArray()
                For Each s In c.Controls.OfType(Of ToolStrip)()
                    ClearStrip(s.Items)
                Next
                c.Dispose()
            Next
            If sel IsNot Nothing Then
                For Each g In sel.Groups.Where(Function(x) x.Visible)
                    Dim box = g.CreateView()
                    AddHandler box.SizeChanged, Sub(s, e) ArrangeGroups()
                    body.Controls.Add(box)
                Next
            End If
            ResumeLayout(True)
            ArrangeGroups()
        End Sub

        ''' <summary>Places the group boxes in one row, left to right, scrolled sideways when wider than the ribbon, and takes their height.</summary>
        Private Sub ArrangeGroups()
            Dim x = 2, rowHeight = 0
            For Each box As Control In body.Controls
                box.Location = New Point(x + body.AutoScrollPosition.X, 2)
                x += box.Width + 2 : rowHeight = Math.Max(rowHeight, box.Height)
            Next
            Dim scroll = If(x > Width, SystemInformation.HorizontalScrollBarHeight, 0)
            body.Height = If(body.Controls.Count > 0, rowHeight + 4 + scroll, 0)
            Height = If(headerShown, header.Height, 0) + body.Height
        End Sub

        Protected Overrides Sub OnSizeChanged(e As EventArgs)
            MyBase.OnSizeChanged(e)
            If body IsNot Nothing Then ArrangeGroups()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            initializing += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            initializing -= 1
            RefreshView()
        End Sub
    End Class

    ''' <summary>What pages, groups and categories share: a caption and whether it shows; a change shows the ribbon anew.</summary>
    Public MustInherit Class RibbonElement
        Inherits Component
        Private _text As String = "", _visible As Boolean = True
        Public Property Name As String
        Public Property Tag As Object

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value : OnChanged()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value : OnChanged()
            End Set
        End Property

        Friend MustOverride Sub OnChanged()
    End Class

    Public Class RibbonPage
        Inherits RibbonElement
        Public Sub New()
            Groups = New OwnedCollection(Of RibbonPageGroup)(Sub(g) g.Page = Me, AddressOf OnChanged)
        End Sub
        Public ReadOnly Property Groups As OwnedCollection(Of RibbonPageGroup)
        Public ReadOnly Property ReduceOperations As New List(Of ReduceOperation)
        Public Property Image As Image
        Public Property AllowTextClipping As Boolean = True
        Friend Property Ribbon As RibbonControl

        Friend Overrides Sub OnChanged()
            If Ribbon IsNot Nothing Then Ribbon.RefreshView()
        End Sub
    End Class

    ''' <summary>A captioned group of item links on a ribbon page.</summary>
    Public Class RibbonPageGroup
        Inherits RibbonElement
        Private _enabled As Boolean = True
        Public Sub New()
            ItemLinks = New BarItemLinkCollection(AddressOf OnChanged)
        End Sub
        Public ReadOnly Property ItemLinks As BarItemLinkCollection
        Public ReadOnly Property ImageOptions As New RibbonImageOptions
        Public Property ShowCaptionButton As Boolean = True
        Public Property AllowMinimize As Boolean = True
        Public Property AllowTextClipping As Boolean = True
        Public Property SuperTip As SuperToolTip
        Friend Property Page As RibbonPage

        Public Property Glyph As Image
            Get
                Return ImageOptions.Image
            End Get
            Set(value As Image)
                ImageOptions.Image = value
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value : OnChanged()
            End Set
        End Property

        Friend Overrides Sub OnChanged()
            If Page IsNot Nothing AndAlso Page.Ribbon IsNot Nothing AndAlso Page.Ribbon.SelectedPage Is Page Then Page.OnChanged()
        End Sub

        ''' <summary>A box captioned with the group's text holding a strip of its links.</summary>
        Friend Function CreateView() As Control
            Dim box As New GroupBox With {.Text = Text, .Enabled = _enabled}
            Dim strip = NewStrip()
            strip.Dock = DockStyle.None : strip.AutoSize = False : strip.Location = New Point(3, 16) : strip.Padding = Padding.Empty
            ShowLinks(strip.Items, ItemLinks, False, True)
            box.Controls.Add(strip)
            Dim fit As Action = Sub()
                          Dim w = 0, h = 0
                          For Each ti As ToolStripItem In strip.Items
                              If Not ti.Available Then Continue For
                              Dim sz = If(ti.AutoSize, ti.GetPreferredSize(Size.Empty), ti.Size)
                              w += sz.Width + ti.Margin.Horizontal : h = Math.Max(h, sz.Height + ti.Margin.Vertical)
                          Next
                          strip.Size = New Size(w + 2, Math.Max(h, 20) + 2)
                          box.Size = New Size(Math.Max(strip.Width, TextRenderer.MeasureText(Text, box.Font).Width) + 6, strip.Height + 20)
                      End Sub
            AddHandler strip.LayoutCompleted, Sub(s, e) fit()
            strip.Tag = fit : strip.CanOverflow = False
            fit()
            Return box
        End Function
    End Class

    Public Class RibbonPageCategory
        Inherits RibbonElement
        Private _ribbon As RibbonControl
        Public Sub New()
            Pages = New OwnedCollection(Of RibbonPage)(Sub(p) p.Ribbon = _ribbon, AddressOf OnChanged)
        End Sub
        Public ReadOnly Property Pages As OwnedCollection(Of RibbonPage)
        Public Property Color As Color
        Public Property Control As Control

        Friend Property Ribbon As RibbonControl
            Get
                Return _ribbon
            End Get
            Set(value As RibbonControl)
                _ribbon = value
                For Each p In Pages
                    p.Ribbon = value
                Next
            End Set
        End Property

        Friend Overrides Sub OnChanged()
            If _ribbon IsNot Nothing Then _ribbon.RefreshView()
        End Sub
    End Class

    ''' <summary>The status bar under a ribbon form: a strip of its links (captions of static items, buttons) docked at the bottom.</summary>
    Public Class RibbonStatusBar
        Inherits Control
        Private ReadOnly strip As ToolStrip = NewStrip()
        Public Sub New()
            ItemLinks = New BarItemLinkCollection(Sub() ShowLinks(strip.Items, ItemLinks, False, False))
            Dock = DockStyle.Bottom
            strip.Dock = DockStyle.Fill
            Controls.Add(strip)
            AddHandler strip.SizeChanged, Sub(s, e) Height = strip.PreferredSize.Height
            Height = strip.PreferredSize.Height
        End Sub
        Public ReadOnly Property ItemLinks As BarItemLinkCollection
        Public Property Ribbon As RibbonControl
    End Class

    Public Class RibbonImageOptions
        Public Property Image As Image
    End Class

    Public Class GalleryItemGroup
        Public Property Caption As String
    End Class

    Public Class RibbonGallery
        Public Property ColumnCount As Integer
        Public Property ImageSize As Size
        Public ReadOnly Property Groups As New List(Of GalleryItemGroup)
    End Class

    ''' <summary>A gallery of choices on the ribbon, shown as a captioned button.</summary>
    Public Class RibbonGalleryBarItem
        Inherits BarItem
        Public ReadOnly Property Gallery As New RibbonGallery
    End Class

    ''' <summary>A form that carries a ribbon and its status bar.</summary>
    Public Class RibbonForm
        Inherits XtraForm
        Public Property Ribbon As RibbonControl
        Public Property StatusBar As RibbonStatusBar
        Public Property AllowFormGlass As DefaultBoolean
    End Class

End Namespace
