' Stand-in for DevExpress (XtraBars library): bar items, their links, and the WinForms strip items that show them.
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraBars

    Public Enum BarItemVisibility
        Always
        Never
        OnlyInCustomizing
        OnlyInRuntime
    End Enum

    Public Enum BarItemLinkAlignment
        [Default]
        Left
        Right
        Near
        Far
    End Enum

    Public Enum BarItemPaintStyle
        Standard
        Caption
        CaptionGlyph
        CaptionInMenu
    End Enum

    <Flags>
    Public Enum BarLinkUserDefines
        None = 0
        Caption = 1
        Glyph = 2
        PaintStyle = 4
        Width = 8
        KeyTip = 16
    End Enum

    Public Enum CheckBoxVisibility
        None
        BeforeText
        AfterText
    End Enum

    Public Enum BarStaticItemSize
        None
        Content
        Spring
    End Enum

    Public Enum BarButtonStyle
        [Default]
        Check
        DropDown
        CheckDropDown
    End Enum

    Public Enum MenuDrawMode
        [Default]
        SmallImagesText
        LargeImagesText
        LargeImagesTextDescription
    End Enum

    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public Sub New(item As BarItem, link As BarItemLink)
            Me.Item = item : Me.Link = link
        End Sub
        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property Link As BarItemLink
    End Class

    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)

    Public Class BarItemAppearances
        Public ReadOnly Property Normal As New AppearanceObject
        Public ReadOnly Property Hovered As New AppearanceObject
        Public ReadOnly Property Pressed As New AppearanceObject
        Public ReadOnly Property Disabled As New AppearanceObject
    End Class

    Public Class BarItemImageOptions
        Private ReadOnly owner As BarItem
        Private _image, _large As Image
        Friend Sub New(owner As BarItem)
            Me.owner = owner
        End Sub
        Public Property AllowGlyphSkinning As DefaultBoolean
        Public Property ImageIndex As Integer = -1
        Public Property LargeImageIndex As Integer = -1
        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value : owner.OnChanged()
            End Set
        End Property
        Public Property LargeImage As Image
            Get
                Return _large
            End Get
            Set(value As Image)
                _large = value : owner.OnChanged()
            End Set
        End Property
    End Class

    ''' <summary>How a link is shown: the strip item, the link behind it, and whether it is a menu entry or a large ribbon button.</summary>
    Friend Class LinkView
        Public Link As BarItemLink, InMenu As Boolean, Large As Boolean
    End Class

    ''' <summary>
    ''' A command of a bar, ribbon or status bar. Each place that shows it holds a link; each link is shown
    ''' by a WinForms strip item that follows the item's caption, image, Enabled and Visibility and raises ItemClick.
    ''' </summary>
    <DesignTimeVisible(False), ToolboxItem(False)>
    Public Class BarItem
        Inherits Component
        Private _caption As String = "", _enabled As Boolean = True, _visibility As BarItemVisibility
        Private _alignment As BarItemLinkAlignment, _width As Integer
        Friend ReadOnly Shown As New List(Of ToolStripItem)
        Public Event ItemClick As ItemClickEventHandler

        Public Sub New()
            ImageOptions = New BarItemImageOptions(Me)
            AddHandler ItemAppearance.Normal.Changed, Sub(s, e) OnChanged()
            AddHandler ItemInMenuAppearance.Normal.Changed, Sub(s, e) OnChanged()
        End Sub

        Public ReadOnly Property ImageOptions As BarItemImageOptions
        Public ReadOnly Property ItemAppearance As New BarItemAppearances
        Public ReadOnly Property ItemInMenuAppearance As New BarItemAppearances
        Public ReadOnly Property Links As New List(Of BarItemLink)
        Public Property Id As Integer
        Public Property Name As String
        Public Property Tag As Object
        Public Property CategoryGuid As Guid
        Public Property Description As String
        Public Property Hint As String
        Public Property SuperTip As SuperToolTip
        Public Property PaintStyle As BarItemPaintStyle
        Public Property RibbonStyle As Ribbon.RibbonItemStyles
        Public Property GlyphDisabled As Image
        Public Property LargeGlyphDisabled As Image
        Public Property Manager As BarManager

        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return ItemAppearance.Normal
            End Get
        End Property

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "") : OnChanged()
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

        Public Property Visibility As BarItemVisibility
            Get
                Return _visibility
            End Get
            Set(value As BarItemVisibility)
                _visibility = value : OnChanged()
            End Set
        End Property

        Public Property Alignment As BarItemLinkAlignment
            Get
                Return _alignment
            End Get
            Set(value As BarItemLinkAlignment)
                _alignment = value : OnChanged()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return _width
            End Get
            Set(value As Integer)
                _width = value : OnChanged()
            End Set
        End Property

        Public Property Glyph As Image
            Get
                Return ImageOptions.Image
            End Get
            Set(value As Image)
                ImageOptions.Image = value
            End Set
        End Property

        Public Property LargeGlyph As Image
            Get
                Return ImageOptions.LargeImage
            End Get
            Set(value As Image)
                ImageOptions.LargeImage = value
            End Set
        End Property

        ''' <summary>Shown when running: Always or OnlyInRuntime.</summary>
        Friend ReadOnly Property IsShown As Boolean
            Get
                Return _visibility = BarItemVisibility.Always OrElse _visibility = BarItemVisibility.OnlyInRuntime
            End Get
        End Property

        Friend Overridable Function CreateLink() As BarItemLink
            Return New BarItemLink(Me)
        End Function

        Public Sub PerformClick()
            OnClick(If(Links.Count > 0, Links(0), Nothing))
        End Sub

        ''' <summary>Raises ItemClick on the item, then on the manager (or ribbon) that holds it.</summary>
        Protected Friend Overridable Sub OnClick(link As BarItemLink)
            Dim e As New ItemClickEventArgs(Me, link)
            RaiseEvent ItemClick(Me, e)
            If Manager IsNot Nothing Then Manager.RaiseItemClick(e)
        End Sub

        ''' <summary>Repaints at once the places that show the item.</summary>
        Public Sub Refresh()
            OnChanged()
            For Each ti In Shown
                If ti.Owner IsNot Nothing Then ti.Owner.Update()
            Next
        End Sub

        ''' <summary>Puts the item's current state on every strip item that shows it.</summary>
        Friend Sub OnChanged()
            For Each ti In Shown.ToArray()
                If ti.IsDisposed Then Shown.Remove(ti) : Continue For
                UpdateStripItem(ti, DirectCast(ti.Tag, LinkView))
                Dim refit = If(ti.Owner Is Nothing, Nothing, TryCast(ti.Owner.Tag, Action))
                If refit IsNot Nothing Then refit()
            Next
        End Sub

        ''' <summary>Adds the strip items that show a link (one for most items, the inner links for a group).</summary>
        Friend Overridable Sub AddViews(items As ToolStripItemCollection, link As BarItemLink, inMenu As Boolean, inRibbon As Boolean)
            Dim large = inRibbon AndAlso Not inMenu AndAlso ((RibbonStyle And Ribbon.RibbonItemStyles.Large) <> 0 OrElse
                                                             (RibbonStyle = Ribbon.RibbonItemStyles.Default AndAlso LargeGlyph IsNot Nothing))
            Dim v As New LinkView With {.Link = link, .InMenu = inMenu, .Large = large}
            Dim ti = CreateStripItem(v)
            ti.Tag = v
            Shown.RemoveAll(Function(old) old.IsDisposed)
            If large Then ti.TextImageRelation = TextImageRelation.ImageAboveText : ti.ImageScaling = ToolStripItemImageScaling.None
            Shown.Add(ti)
            UpdateStripItem(ti, v)
            items.Add(ti)
        End Sub

        Friend Overridable Function CreateStripItem(v As LinkView) As ToolStripItem
            Dim ti As ToolStripItem = If(v.InMenu, New ToolStripMenuItem, CType(New ToolStripButton, ToolStripItem))
            AddHandler ti.Click, Sub(s, e) OnClick(v.Link)
            Return ti
        End Function

        Friend Overridable Sub UpdateStripItem(ti As ToolStripItem, v As LinkView)
            ti.Text = If(v.Link.Caption, _caption)
            ti.Enabled = _enabled
            ti.Available = IsShown AndAlso v.Link.Visible
            ti.Image = If(v.Large AndAlso LargeGlyph IsNot Nothing, LargeGlyph, If(Glyph, LargeGlyph))
            ti.AutoToolTip = False : ti.ToolTipText = If(Hint, If(SuperTip Is Nothing, Nothing, SuperTip.ToString()))
            ti.Alignment = If(_alignment = BarItemLinkAlignment.Right OrElse _alignment = BarItemLinkAlignment.Far, ToolStripItemAlignment.Right, ToolStripItemAlignment.Left)
            Dim a = If(v.InMenu, ItemInMenuAppearance, ItemAppearance).Normal
            If a.Options.UseFont Then ti.Font = a.Font
            If a.Options.UseForeColor Then ti.ForeColor = a.ForeColor
            If a.Options.UseBackColor Then ti.BackColor = a.BackColor
        End Sub
    End Class

    Public Class BarButtonItem
        Inherits BarItem
        Private _down As Boolean
        Public Property ButtonStyle As BarButtonStyle
        Public Property GroupIndex As Integer
        Public Property AllowAllUp As Boolean

        ''' <summary>Pressed state of a Check-style button; a click toggles it.</summary>
        Public Property Down As Boolean
            Get
                Return _down
            End Get
            Set(value As Boolean)
                _down = value : OnChanged()
            End Set
        End Property

        Protected Friend Overrides Sub OnClick(link As BarItemLink)
            If ButtonStyle = BarButtonStyle.Check OrElse ButtonStyle = BarButtonStyle.CheckDropDown Then Down = Not Down
            MyBase.OnClick(link)
        End Sub

        Friend Overrides Sub UpdateStripItem(ti As ToolStripItem, v As LinkView)
            MyBase.UpdateStripItem(ti, v)
            SetChecked(ti, _down)
        End Sub
    End Class

    Public Class BarLargeButtonItem
        Inherits BarButtonItem
    End Class

    Public Class BarCheckItem
        Inherits BarItem
        Private _checked As Boolean
        Public Event CheckedChanged As ItemClickEventHandler
        Public Property CheckBoxVisibility As CheckBoxVisibility

        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                If _checked = value Then Return
                _checked = value : OnChanged()
                RaiseEvent CheckedChanged(Me, New ItemClickEventArgs(Me, If(Links.Count > 0, Links(0), Nothing)))
            End Set
        End Property

        Protected Friend Overrides Sub OnClick(link As BarItemLink)
            Checked = Not Checked
            MyBase.OnClick(link)
        End Sub

        Friend Overrides Sub UpdateStripItem(ti As ToolStripItem, v As LinkView)
            MyBase.UpdateStripItem(ti, v)
            SetChecked(ti, _checked)
        End Sub
    End Class

    ''' <summary>A caption (a label on the bar or status bar).</summary>
    Public Class BarStaticItem
        Inherits BarItem
        Public Property TextAlignment As StringAlignment = StringAlignment.Center
        Public Property AutoSize As BarStaticItemSize = BarStaticItemSize.Content

        Friend Overrides Function CreateStripItem(v As LinkView) As ToolStripItem
            Dim ti As New ToolStripLabel
            AddHandler ti.Click, Sub(s, e) OnClick(v.Link)
            Return ti
        End Function

        Friend Overrides Sub UpdateStripItem(ti As ToolStripItem, v As LinkView)
            MyBase.UpdateStripItem(ti, v)
            ti.TextAlign = If(TextAlignment = StringAlignment.Near, ContentAlignment.MiddleLeft, If(TextAlignment = StringAlignment.Far, ContentAlignment.MiddleRight, ContentAlignment.MiddleCenter))
            ti.AutoSize = Not (AutoSize = BarStaticItemSize.None AndAlso Width > 0 AndAlso Not v.InMenu)
            If Not ti.AutoSize Then ti.Width = Width
        End Sub
    End Class

    Public Class BarHeaderItem
        Inherits BarStaticItem
    End Class

    ''' <summary>An item that holds links of its own: a sub menu, or a group shown in line.</summary>
    Public MustInherit Class BarLinksOwnerItem
        Inherits BarItem
        Public Sub New()
            ItemLinks = New BarItemLinkCollection(Sub() RefreshLinks())
            LinksPersistInfo = New LinkPersistInfoCollection(ItemLinks)
        End Sub
        Public ReadOnly Property ItemLinks As BarItemLinkCollection
        Public ReadOnly Property LinksPersistInfo As LinkPersistInfoCollection
        Public Property MenuDrawMode As MenuDrawMode

        Public Function AddItem(item As BarItem) As BarItemLink
            Return ItemLinks.Add(item)
        End Function

        Protected MustOverride Sub RefreshLinks()
    End Class

    ''' <summary>A sub menu: a drop-down that lists its links.</summary>
    Public Class BarSubItem
        Inherits BarLinksOwnerItem

        Friend Overrides Function CreateStripItem(v As LinkView) As ToolStripItem
            Dim ti As ToolStripDropDownItem = If(v.InMenu, New ToolStripMenuItem, CType(New ToolStripDropDownButton, ToolStripDropDownItem))
            AddHandler ti.Click, Sub(s, e) OnClick(v.Link)
            ShowLinks(ti.DropDownItems, ItemLinks, True, False)
            Return ti
        End Function

        Protected Overrides Sub RefreshLinks()
            For Each ti In Shown.ToArray()
                If Not ti.IsDisposed Then ShowLinks(DirectCast(ti, ToolStripDropDownItem).DropDownItems, ItemLinks, True, False)
            Next
        End Sub
    End Class

    ''' <summary>Buttons shown side by side in the place of the group.</summary>
    Public Class BarButtonGroup
        Inherits BarLinksOwnerItem
        Friend Overrides Sub AddViews(items As ToolStripItemCollection, link As BarItemLink, inMenu As Boolean, inRibbon As Boolean)
            For Each l In ItemLinks
                l.Item.AddViews(items, l, inMenu, inRibbon)
            Next
        End Sub

        Protected Overrides Sub RefreshLinks()
            For Each l In Links
                l.Owner.OnChanged()
            Next
        End Sub
    End Class

    ''' <summary>One place where an item is shown; Caption and Visible here override the item's for this place only.</summary>
    Public Class BarItemLink
        Private _visible As Boolean = True, _caption As String, _beginGroup As Boolean
        Friend Sub New(item As BarItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As BarItem
        Friend Property Owner As BarItemLinkCollection
        Public Property KeyTip As String
        Public Property PaintStyle As BarItemPaintStyle

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value : Item.OnChanged()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value : Item.OnChanged()
            End Set
        End Property

        Public Property BeginGroup As Boolean
            Get
                Return _beginGroup
            End Get
            Set(value As Boolean)
                _beginGroup = value
                If Owner IsNot Nothing Then Owner.OnChanged()
            End Set
        End Property
    End Class

    ''' <summary>The links of a bar, sub menu, ribbon group or status bar; tells its owner when it changes.</summary>
    Public Class BarItemLinkCollection
        Inherits ObjectModel.Collection(Of BarItemLink)
        Private ReadOnly changed As Action

        Friend Sub New(changed As Action)
            Me.changed = changed
        End Sub

        Friend Sub OnChanged()
            changed.Invoke()
        End Sub

        Public Overloads Function Add(item As BarItem) As BarItemLink
            Dim l = item.CreateLink()
            Add(l)
            Return l
        End Function

        Public Overloads Function Add(item As BarItem, beginGroup As Boolean) As BarItemLink
            Dim l = Add(item)
            l.BeginGroup = beginGroup
            Return l
        End Function

        Public Overloads Function Add(item As BarItem, keyTip As String) As BarItemLink
            Dim l = Add(item)
            l.KeyTip = keyTip
            Return l
        End Function

        Public Overloads Function Add(item As BarItem, beginGroup As Boolean, keyTip As String, dropDownKeyTip As String, visible As Boolean) As BarItemLink
            Dim l = Add(item, beginGroup)
            l.KeyTip = keyTip : l.Visible = visible
            Return l
        End Function

        Protected Overrides Sub InsertItem(index As Integer, link As BarItemLink)
            MyBase.InsertItem(index, link)
            link.Owner = Me
            link.Item.Links.Add(link)
            OnChanged()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Dim link = Me(index)
            MyBase.RemoveItem(index)
            link.Item.Links.Remove(link)
            OnChanged()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each l In Me
                l.Item.Links.Remove(l)
            Next
            MyBase.ClearItems()
            OnChanged()
        End Sub
    End Class

    ''' <summary>A link as the designer writes it down; added at once to the owner's links.</summary>
    Public Class LinkPersistInfo
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
        Public Sub New(item As BarItem, beginGroup As Boolean)
            Me.Item = item : Me.BeginGroup = beginGroup
        End Sub
        Public Sub New(userDefines As BarLinkUserDefines, item As BarItem, caption As String)
            Me.Item = item : Me.UserDefines = userDefines : UserCaption = caption
        End Sub
        Public Sub New(userDefines As BarLinkUserDefines, item As BarItem, paintStyle As BarItemPaintStyle)
            Me.Item = item : Me.UserDefines = userDefines : UserPaintStyle = paintStyle
        End Sub
        Public Sub New(userDefines As BarLinkUserDefines, flag As Boolean, item As BarItem, beginGroup As Boolean)
            Me.Item = item : Me.UserDefines = userDefines : Me.BeginGroup = beginGroup
        End Sub
        Public Sub New(userDefines As BarLinkUserDefines, item As BarItem, caption As String, beginGroup As Boolean, flag As Boolean, visible As Boolean,
                       width As Integer, glyph As Image, paintStyle As BarItemPaintStyle, Optional keyTip As String = "", Optional dropDownKeyTip As String = "")
            Me.Item = item : Me.UserDefines = userDefines : UserCaption = caption : Me.BeginGroup = beginGroup
            Me.Visible = visible : UserPaintStyle = paintStyle : Me.KeyTip = keyTip
        End Sub
        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property UserDefines As BarLinkUserDefines
        Public ReadOnly Property UserCaption As String
        Public ReadOnly Property UserPaintStyle As BarItemPaintStyle
        Public ReadOnly Property BeginGroup As Boolean
        Public ReadOnly Property Visible As Boolean = True
        Public ReadOnly Property KeyTip As String
    End Class

    Public Class LinkPersistInfoCollection
        Inherits List(Of LinkPersistInfo)
        Private ReadOnly links As BarItemLinkCollection
        Friend Sub New(links As BarItemLinkCollection)
            Me.links = links
        End Sub
        Public Overloads Sub AddRange(infos As LinkPersistInfo())
            MyBase.AddRange(infos)
            For Each i In infos
                Dim l = links.Add(i.Item, i.BeginGroup)
                If (i.UserDefines And BarLinkUserDefines.Caption) <> 0 Then l.Caption = i.UserCaption
                If (i.UserDefines And BarLinkUserDefines.PaintStyle) <> 0 Then l.PaintStyle = i.UserPaintStyle
                If Not i.Visible Then l.Visible = False
                l.KeyTip = i.KeyTip
            Next
        End Sub
    End Class

    ''' <summary>A list of parts (items, bars, pages, groups) that tells its owner of each part added and of every change.</summary>
    Public Class OwnedCollection(Of T)
        Inherits ObjectModel.Collection(Of T)
        Private ReadOnly added As Action(Of T), changed As Action
        Friend Sub New(added As Action(Of T), Optional changed As Action = Nothing)
            Me.added = added : Me.changed = changed
        End Sub
        Public Sub AddRange(items As T())
            For Each i In items
                Add(i)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            added.Invoke(item)
            changed?.Invoke()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            changed?.Invoke()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            changed?.Invoke()
        End Sub
    End Class

    Friend Module LinkStrips
        ''' <summary>Fills a strip (or a drop-down) with the strip items of the links, a separator before each group.</summary>
        Sub ShowLinks(items As ToolStripItemCollection, links As IEnumerable(Of BarItemLink), inMenu As Boolean, inRibbon As Boolean)
            ClearStrip(items)
            For Each l In links
                If l.BeginGroup AndAlso items.Count > 0 Then items.Add(New ToolStripSeparator)
                l.Item.AddViews(items, l, inMenu, inRibbon)
            Next
        End Sub

        ''' <summary>Removes and disposes strip items (and those of their drop-downs), so that their bar items forget them.</summary>
        Sub ClearStrip(items As ToolStripItemCollection)
            For Each ti In items.Cast(Of ToolStripItem).ToArray()
                Dim dd = TryCast(ti, ToolStripDropDownItem)
                If dd IsNot Nothing Then ClearStrip(dd.DropDownItems)
                ti.Dispose()
            Next
            items.Clear()
        End Sub

        Sub SetChecked(ti As ToolStripItem, value As Boolean)
            If TypeOf ti Is ToolStripButton Then DirectCast(ti, ToolStripButton).Checked = value
            If TypeOf ti Is ToolStripMenuItem Then DirectCast(ti, ToolStripMenuItem).Checked = value
        End Sub

        ''' <summary>A plain strip for bars, ribbon groups and status bars.</summary>
        Function NewStrip() As ToolStrip
            Return New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden, .CanOverflow = True, .Stretch = True}
        End Function
    End Module

End Namespace
