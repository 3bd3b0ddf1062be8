' Stand-in for DevExpress (XtraEditors library): DevExpress.XtraLayout, a panel holding its controls where the designer put them,
' with item captions, hidden items (the room they leave closed) and tabbed groups that show the selected page's controls.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout.Utils

Namespace DevExpress.XtraLayout.Utils

    Public Enum LayoutVisibility
        Always
        Never
        OnlyInCustomization
        OnlyInRuntime
    End Enum

    Public Enum LayoutType
        Horizontal
        Vertical
    End Enum

    Public Enum MoveType
        Inside
        Outside
    End Enum

    Public Enum InsertLocation
        Before
        After
    End Enum

    Public Structure Padding
        Public Sub New(all As Integer)
            Me.New(all, all, all, all)
        End Sub
        Public Sub New(left As Integer, right As Integer, top As Integer, bottom As Integer)
            Me.Left = left : Me.Right = right : Me.Top = top : Me.Bottom = bottom
        End Sub
        Public Property Left As Integer
        Public Property Right As Integer
        Public Property Top As Integer
        Public Property Bottom As Integer
    End Structure

End Namespace

Namespace DevExpress.XtraLayout

    Public Enum SizeConstraintsType
        [Default]
        SupportHorzAlignment
        Custom
    End Enum

    Public Enum TextAlignModeItem
        UseParentOptions
        AutoSize
        CustomSize
    End Enum

    Public Enum ItemDragDropMode
        [Default]
        None
        Allow
    End Enum

    Public Class OptionsToolTip
        Public Property ToolTip As String
        Public Property ToolTipTitle As String
        Public Property ToolTipIconType As ToolTipIconType
    End Class

    Public Class OptionsCustomizationItem
        Public Property AllowDrag As ItemDragDropMode
        Public Property AllowDrop As ItemDragDropMode
    End Class

    ''' <summary>Where Move puts an item: beside (Horizontal) or under (Vertical) the target, before or after it.</summary>
    Public Class LayoutItemDragController
        Public Sub New(item As BaseLayoutItem, target As BaseLayoutItem, moveType As MoveType, insertLocation As InsertLocation, layoutType As LayoutType)
            Me.Item = item : Me.Target = target : Me.MoveType = moveType : Me.InsertLocation = insertLocation : Me.LayoutType = layoutType
        End Sub
        Public ReadOnly Property Item As BaseLayoutItem
        Public ReadOnly Property Target As BaseLayoutItem
        Public ReadOnly Property MoveType As MoveType
        Public ReadOnly Property InsertLocation As InsertLocation
        Public ReadOnly Property LayoutType As LayoutType
    End Class

    ''' <summary>One piece of a layout; Location is within its parent group.</summary>
    Public Class BaseLayoutItem
        Inherits Component
        Implements ISupportInitialize
        Private _visibility As LayoutVisibility
        Private _text As String = ""
        Private initCount As Integer
        Friend Parent As BaseLayoutItem
        ''' <summary>How far its group's closing of gaps moves the item down (up: negative) and lengthens it, in the designer's units.</summary>
        Friend Lift, Stretch As Integer
        Friend liftShown As Integer
        Private stretchShown As Integer
        ''' <summary>What the item gains of the room the layout control has beyond the designer's size, in pixels.</summary>
        Friend Grown, grownShown As Size
        Public Property Name As String
        Public Property CustomizationFormText As String
        Public Property Location As Point
        Public Property Size As Size
        Public Property MinSize As Size
        Public Property MaxSize As Size
        Public Property SizeConstraintsType As SizeConstraintsType
        Public Property Padding As Padding
        Public Property Spacing As Padding
        Public Property TextSize As Size
        Public Property TextLocation As Locations
        Public Property TextToControlDistance As Integer = 5
        Public Property TextVisible As Boolean = True
        Public Property TextAlignMode As TextAlignModeItem
        Public Property Image As Image
        Public Property ImageAlignment As ContentAlignment
        Public Property AllowHotTrack As Boolean
        Public Property Tag As Object
        Public Property ShowInCustomizationForm As Boolean = True
        Public Property ControlAlignment As ContentAlignment
        Public Property BestFitWeight As Integer
        Public ReadOnly Property AppearanceItemCaption As New AppearanceObject
        Public ReadOnly Property OptionsToolTip As New OptionsToolTip
        Public ReadOnly Property ImageOptions As New XtraEditors.ImageOptions
        Public Event Click As EventHandler

        Protected Friend Sub RaiseClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub

        Public Property Width As Integer
            Get
                Return Size.Width
            End Get
            Set(value As Integer)
                Size = New Size(value, Size.Height)
            End Set
        End Property

        Public Property Height As Integer
            Get
                Return Size.Height
            End Get
            Set(value As Integer)
                Size = New Size(Size.Width, value)
            End Set
        End Property

        ''' <summary>Puts the item beside or under the controller's target; its control moves with it.</summary>
        Public Function Move(controller As LayoutItemDragController) As Boolean
            Dim t = controller.Target
            Dim p = t.ScreenLocation
            ' After the target as it shows where its control is larger than the designer's size (a MinimumSize the code gave it).
            Dim c = TryCast(t, LayoutControlItem)?.Control
            Dim shows = If(c Is Nothing, Point.Empty, Owner.ToDesigner(New Point(c.Right, c.Bottom)) + New Size(2, 2))
            Dim ends As New Point(Math.Max(p.X + t.Width, shows.X), Math.Max(p.Y + t.Height, shows.Y))
            If controller.LayoutType = LayoutType.Horizontal Then
                p.X = If(controller.InsertLocation = InsertLocation.After, ends.X, p.X - Size.Width)
            Else
                p.Y = If(controller.InsertLocation = InsertLocation.After, ends.Y, p.Y - Size.Height)
            End If
            Dim delta As New Size(p.X - ScreenLocation.X, p.Y - ScreenLocation.Y)
            Location += delta
            Shift(Owner.ToScreen(New Rectangle(Point.Empty, delta)).Size)
            ' The root holds the item where it now lies: a layout too small for it scrolls.
            Dim root = Owner.Root
            root.Size = New Size(Math.Max(root.Width, ScreenLocation.X + Width), Math.Max(root.Height, ScreenLocation.Y + Height))
            Relayout()
            Return True
        End Function

        ''' <summary>Moves what this item shows on screen by delta.</summary>
        Friend Overridable Sub Shift(delta As Size)
        End Sub

        Friend Overridable Sub Lengthen(by As Integer)
        End Sub

        Friend Overridable Sub Widen(by As Integer)
        End Sub

        ''' <summary>Moves, lengthens and widens what the item shows by what the closing of gaps and the room ask beyond what it shows.</summary>
        Friend Sub Settle(owner As LayoutControl)
            Shift(owner.ToScreen(New Rectangle(0, 0, 0, Lift - liftShown)).Size)
            Lengthen(owner.ToScreen(New Rectangle(0, 0, 0, Stretch - stretchShown)).Height + Grown.Height - grownShown.Height)
            Widen(Grown.Width - grownShown.Width)
            liftShown = Lift : stretchShown = Stretch : grownShown = Grown
        End Sub

        ''' <summary>Whether an edge of the item (right or bottom) that lies at 'at' in its group is where its group's items end,
        ''' and so on up to the root: there it takes the room the layout control has beyond the designer's size.</summary>
        Friend Function Reaches(edge As Func(Of BaseLayoutItem, Integer), at As Integer) As Boolean
            If Parent Is Nothing Then Return True
            Dim sisters = If(TryCast(Parent, LayoutControlGroup)?.Items, CType(DirectCast(Parent, TabbedControlGroup).TabPages, IEnumerable(Of BaseLayoutItem)))
            Return at >= sisters.Max(edge) AndAlso Parent.Reaches(edge, edge(Parent))
        End Function

        Friend ReadOnly Property Right As Integer
            Get
                Return Location.X + Size.Width
            End Get
        End Property

        Friend ReadOnly Property Bottom As Integer
            Get
                Return Location.Y + Size.Height
            End Get
        End Property

        Friend ReadOnly Property HasMaxHeight As Boolean
            Get
                Return SizeConstraintsType = SizeConstraintsType.Custom AndAlso MaxSize.Height > 0
            End Get
        End Property

        Friend ReadOnly Property HasMaxWidth As Boolean
            Get
                Return SizeConstraintsType = SizeConstraintsType.Custom AndAlso MaxSize.Width > 0
            End Get
        End Property

        Public Overridable Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value
                Relayout()
            End Set
        End Property

        Public Property Visibility As LayoutVisibility
            Get
                Return _visibility
            End Get
            Set(value As LayoutVisibility)
                _visibility = value
                Relayout()
            End Set
        End Property

        ''' <summary>The LayoutControl whose Root this item is under.</summary>
        Public ReadOnly Property Owner As LayoutControl
            Get
                Dim i = Me
                While i.Parent IsNot Nothing
                    i = i.Parent
                End While
                Dim g = TryCast(i, LayoutControlGroup)
                Return If(g Is Nothing, Nothing, g.OwnerControl)
            End Get
        End Property

        ''' <summary>Where the item lies on the layout control, in the designer's units.</summary>
        Friend ReadOnly Property ScreenLocation As Point
            Get
                Dim p = Location + New Size(0, liftShown)
                If Parent IsNot Nothing Then p.Offset(Parent.ClientOrigin)
                Return p
            End Get
        End Property

        ''' <summary>Where the items inside this one begin, in the designer's units.</summary>
        Friend Overridable ReadOnly Property ClientOrigin As Point
            Get
                Return ScreenLocation
            End Get
        End Property

        Protected Sub Relayout()
            Dim o = Owner
            If o IsNot Nothing AndAlso o.IsHandleCreated Then o.ApplyLayout()
        End Sub

        ''' <summary>Shows or hides what this item puts on the layout control.</summary>
        Friend Overridable Sub Apply(owner As LayoutControl, shown As Boolean)
        End Sub

        ''' <summary>True while the designer builds the layout (BeginInit on the item or its control): no events.</summary>
        Protected ReadOnly Property Loading As Boolean
            Get
                Return initCount > 0 OrElse Owner Is Nothing OrElse Owner.updating > 0
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            initCount += 1
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            initCount = Math.Max(0, initCount - 1)
        End Sub
    End Class

    ''' <summary>A control with its caption beside (or above) it.</summary>
    Public Class LayoutControlItem
        Inherits BaseLayoutItem
        Private caption As Label
        Private lastShown As Boolean?
        Public Property Control As Control
        Public Property FillControlToClientArea As Boolean = True

        Public Property Enabled As Boolean
            Get
                Return Control Is Nothing OrElse Control.Enabled
            End Get
            Set(value As Boolean)
                If Control IsNot Nothing Then Control.Enabled = value
            End Set
        End Property

        Friend Overrides Sub Shift(delta As Size)
            If Control IsNot Nothing Then Control.Location += delta
        End Sub

        ''' <summary>The control's size as the layout last gave it: one the code holds larger (a MinimumSize) grows and shrinks from this, not from what it shows.</summary>
        Private given As Size

        Private Shared Function From(shows As Integer, gave As Integer, least As Integer) As Integer
            Return If(gave > 0 AndAlso shows = Math.Max(gave, least), gave, shows)
        End Function

        Friend Overrides Sub Lengthen(by As Integer)
            If Control Is Nothing Then Return
            given.Height = From(Control.Height, given.Height, Control.MinimumSize.Height) + by
            Control.Height = given.Height
        End Sub

        Friend Overrides Sub Widen(by As Integer)
            If Control Is Nothing Then Return
            given.Width = From(Control.Width, given.Width, Control.MinimumSize.Width) + by
            Control.Width = given.Width
        End Sub

        Friend Overrides Sub Apply(owner As LayoutControl, shown As Boolean)
            If Control Is Nothing Then Return
            If lastShown <> shown OrElse Not lastShown.HasValue Then Control.Visible = shown
            lastShown = shown
            Dim wantCaption = shown AndAlso TextVisible AndAlso Text <> ""
            If caption Is Nothing AndAlso wantCaption Then
                caption = New Label With {.AutoSize = True}
                AddHandler caption.Click, Sub(s, e) RaiseClick()
                owner.Controls.Add(caption)
            End If
            If caption Is Nothing Then Return
            caption.Visible = wantCaption
            caption.Text = Text
            Dim app = If(AppearanceItemCaption.Options.UseFont, AppearanceItemCaption, If(Parent IsNot Nothing, Parent.AppearanceItemCaption, AppearanceItemCaption))
            app.ApplyTo(caption)
            Dim c = Control.Bounds
            Dim w = If(TextSize.Width > 0, TextSize.Width, caption.PreferredWidth)
            Dim place = owner.ToScreen(New Rectangle(ScreenLocation, Size))
            ' A caption set beside its control lies above it where the designer left it no room beside.
            Dim side = TextLocation
            If side <> Locations.Top AndAlso If(side = Locations.Right, place.Right - c.Right, c.Left - place.Left) < w + TextToControlDistance Then side = Locations.Top
            If side = Locations.Top Then
                caption.Location = New Point(c.Left, c.Top - caption.PreferredHeight - 2)
            ElseIf side = Locations.Right Then
                caption.Location = New Point(c.Right + TextToControlDistance, c.Top + (c.Height - caption.PreferredHeight) \ 2)
            Else
                caption.Location = New Point(Math.Max(0, c.Left - TextToControlDistance - w), c.Top + (c.Height - caption.PreferredHeight) \ 2)
            End If
        End Sub

        ''' <summary>Where the item begins in the designer's units, found back from its control's place: within its padding (2),
        ''' under its caption if that is above; none where its caption is set beside it (it may lie above).</summary>
        Friend Function FoundLocation(owner As LayoutControl) As Point?
            Dim p = owner.ToDesigner(Control.Location) - New Size(2, 2 + liftShown)
            If Not TextVisible OrElse Text = "" Then Return p
            If TextLocation = Locations.Top Then Return p - New Size(0, TextSize.Height + 3)
            Return Nothing
        End Function
    End Class

    Public Class EmptySpaceItem
        Inherits BaseLayoutItem
    End Class

    Public Class LayoutGroupItemCollection
        Inherits NotifyingCollection(Of BaseLayoutItem)
    End Class

    ''' <summary>A group of items; with borders it is drawn as a framed box with its caption.</summary>
    Public Class LayoutControlGroup
        Inherits BaseLayoutItem
        Friend OwnerControl As LayoutControl
        Public ReadOnly Property Items As New LayoutGroupItemCollection
        Public ReadOnly Property AppearanceGroup As New AppearanceObject
        Public ReadOnly Property AppearanceTabPage As New XtraTab.PageAppearance
        Public Property GroupBordersVisible As Boolean = True
        Public Property EnableIndentsWithoutBorders As DefaultBoolean
        Public Property CaptionImage As Image
        Public Property ExpandButtonVisible As Boolean
        Public Property Expanded As Boolean = True
        Public Property AllowCustomizeChildren As Boolean = True
        Public Property BackgroundImage As Image
        Public Property BackgroundImageLayout As ImageLayout
        Public Property ContentImageAlignment As ContentAlignment
        Public Property CaptionImagePadding As Padding
        Public ReadOnly Property OptionsCustomization As New OptionsCustomizationItem

        ''' <summary>Takes the group off the layout (into the customization list): it and its controls are hidden.</summary>
        Public Sub HideToCustomization()
            Visibility = LayoutVisibility.OnlyInCustomization
        End Sub

        Friend Overrides Sub Shift(delta As Size)
            For Each i In Items
                i.Shift(delta)
            Next
        End Sub

        ''' <summary>Where its items begin: found back from where the designer put their controls (borders, caption and
        ''' padding move them by the skin's sizes), else under its caption.</summary>
        Friend Overrides ReadOnly Property ClientOrigin As Point
            Get
                Dim o = Owner
                Dim found = (From i In Items.OfType(Of LayoutControlItem)() Where i.Control IsNot Nothing AndAlso o IsNot Nothing
                             Let p = i.FoundLocation(o) Where p.HasValue Select p.Value - New Size(i.Location)).ToList()
                If found.Count > 0 Then Return New Point(found.Min(Function(p) p.X), found.Min(Function(p) p.Y))
                Dim s = ScreenLocation
                If GroupBordersVisible AndAlso Parent IsNot Nothing Then s.Offset(3, 22)
                Return s
            End Get
        End Property

        Public Sub New()
            AddHandler Items.Changed, Sub(s, e)
                                          For Each i In Items
                                              i.Parent = Me
                                          Next
                                          Relayout()
                                      End Sub
        End Sub

        Friend Overrides Sub Apply(owner As LayoutControl, shown As Boolean)
            If shown Then CloseGaps(owner)
            For Each i In Items
                i.Apply(owner, shown AndAlso Expanded AndAlso (i.Visibility = LayoutVisibility.Always OrElse i.Visibility = LayoutVisibility.OnlyInRuntime))
            Next
        End Sub

        ''' <summary>Closes gaps as the layout does: a control that sizes (no editor or label, no maximum height) takes the room in
        ''' its column that hidden items leave above or below it, and that the items above it, taller than their maximum, give up
        ''' as they close up over it. An item at the root's right edge (no maximum width), and one that sizes at its bottom edge,
        ''' take the room the layout control has beyond the designer's size, where their control has no maximum size that way.</summary>
        Private Sub CloseGaps(owner As LayoutControl)
            Dim shown = Items.Where(Function(i) i.Visibility = LayoutVisibility.Always OrElse i.Visibility = LayoutVisibility.OnlyInRuntime).OrderBy(Function(i) i.Location.Y).ToList()
            Dim sizing = shown.OfType(Of LayoutControlItem)().Where(Function(i) i.Control IsNot Nothing AndAlso Not TypeOf i.Control Is XtraEditors.BaseEdit AndAlso Not TypeOf i.Control Is Label AndAlso Not i.HasMaxHeight).ToList()
            Dim across = Function(a As BaseLayoutItem, b As BaseLayoutItem) a.Location.X < b.Right AndAlso b.Location.X < a.Right
            Dim bottom As New Dictionary(Of BaseLayoutItem, Integer)
            Dim room = owner.Room
            For Each x In shown
                Dim grows = sizing.Contains(TryCast(x, LayoutControlItem))
                Dim column = sizing.Any(Function(c) c Is x OrElse (x.Bottom <= c.Location.Y AndAlso x.Location.X >= c.Location.X AndAlso x.Right <= c.Right))
                Dim t = If(column, bottom.Where(Function(p) across(p.Key, x) AndAlso p.Key.Bottom <= x.Location.Y).Select(Function(p) p.Value).DefaultIfEmpty(0).Max(), x.Location.Y)
                Dim b = If(column, t + If(x.HasMaxHeight, Math.Min(x.Height, x.MaxSize.Height), x.Height), x.Bottom)
                If grows Then b = shown.Where(Function(q) across(q, x) AndAlso q.Location.Y >= x.Bottom).Select(Function(q) q.Location.Y).DefaultIfEmpty(Items.Max(Function(i) i.Bottom)).Min()
                bottom(x) = b
                x.Lift = t - x.Location.Y
                x.Stretch = If(grows, b - t - x.Height, 0)
                Dim most = If(TryCast(x, LayoutControlItem)?.Control?.MaximumSize, Size.Empty)
                x.Grown = New Size(If(Not x.HasMaxWidth AndAlso most.Width = 0 AndAlso x.Reaches(Function(i) i.Right, x.Right), room.Width, 0),
                                   If((grows OrElse Not TypeOf x Is LayoutControlItem) AndAlso most.Height = 0 AndAlso x.Reaches(Function(i) i.Bottom, If(grows, b, x.Bottom)), room.Height, 0))
                x.Settle(owner)
            Next
        End Sub

        Friend Sub Paint(g As Graphics, font As Font)
            If Visibility = LayoutVisibility.Never Then Return
            If GroupBordersVisible AndAlso Parent IsNot Nothing AndAlso Not TypeOf Parent Is TabbedControlGroup Then
                Dim r = Owner.ToScreen(New Rectangle(ScreenLocation, Size))
                r.Width += Grown.Width - 1 : r.Height += Grown.Height - 1
                g.DrawRectangle(SystemPens.ControlDark, r)
                If TextVisible Then g.DrawString(Text, If(AppearanceGroup.Options.UseFont, AppearanceGroup.Font, font), SystemBrushes.ControlText, r.X + 4, r.Y + 2)
            End If
            For Each sg In Items.OfType(Of LayoutControlGroup)()
                sg.Paint(g, font)
            Next
        End Sub
    End Class

    Public Class TabbedGroupsCollection
        Inherits NotifyingCollection(Of LayoutControlGroup)
        Public Overloads Sub AddRange(items As BaseLayoutItem())
            MyBase.AddRange(items.Cast(Of LayoutControlGroup)())
        End Sub
    End Class

    Public Class LayoutTabPageChangedEventArgs
        Inherits EventArgs
        Public Sub New(prevPage As LayoutControlGroup, page As LayoutControlGroup)
            Me.PrevPage = prevPage : Me.Page = page
        End Sub
        Public ReadOnly Property PrevPage As LayoutControlGroup
        Public ReadOnly Property Page As LayoutControlGroup
    End Class

    Public Delegate Sub LayoutTabPageChangedEventHandler(sender As Object, e As LayoutTabPageChangedEventArgs)

    ''' <summary>Groups shown one at a time under a strip of tabs; SelectedPageChanged fires when the page changes.</summary>
    Public Class TabbedControlGroup
        Inherits BaseLayoutItem
        Private _selected As LayoutControlGroup
        Private strip As TabControl
        Public Event SelectedPageChanged As LayoutTabPageChangedEventHandler
        Public ReadOnly Property TabPages As New TabbedGroupsCollection
        Public ReadOnly Property AppearanceGroup As New AppearanceObject
        Public ReadOnly Property AppearanceTabPage As New XtraTab.PageAppearance

        Friend Overrides Sub Shift(delta As Size)
            For Each p In TabPages
                p.Shift(delta)
            Next
        End Sub

        Public Sub New()
            AddHandler TabPages.Changed, Sub(s, e)
                                             For Each p In TabPages
                                                 p.Parent = Me
                                             Next
                                             Relayout()
                                         End Sub
        End Sub

        Public Property SelectedTabPage As LayoutControlGroup
            Get
                Return _selected
            End Get
            Set(value As LayoutControlGroup)
                If value Is _selected Then Return
                Dim old = _selected
                _selected = value
                Relayout()
                If Not Loading Then RaiseEvent SelectedPageChanged(Me, New LayoutTabPageChangedEventArgs(old, value))
            End Set
        End Property

        Public Property SelectedTabPageIndex As Integer
            Get
                Return TabPages.IndexOf(_selected)
            End Get
            Set(value As Integer)
                If value >= 0 AndAlso value < TabPages.Count Then SelectedTabPage = TabPages(value)
            End Set
        End Property

        Friend Overrides Sub Apply(owner As LayoutControl, shown As Boolean)
            If _selected Is Nothing AndAlso TabPages.Count > 0 Then _selected = TabPages(0)
            ' A page added twice (by two parts of a designer) has one tab.
            Dim pages = TabPages.Distinct().Where(Function(p) p.Visibility <> LayoutVisibility.Never).ToList()
            If strip Is Nothing Then
                strip = New TabControl
                owner.Controls.Add(strip)
                strip.BringToFront() ' in front of the items' controls, as it is drawn
                AddHandler strip.SelectedIndexChanged, Sub(s, e) If strip.SelectedTab IsNot Nothing Then SelectedTabPage = DirectCast(strip.SelectedTab.Tag, LayoutControlGroup)
            End If
            If Not strip.TabPages.Cast(Of TabPage).Select(Function(t) t.Tag).SequenceEqual(pages) Then
                strip.TabPages.Clear()
                For Each p In pages
                    strip.TabPages.Add(New TabPage(p.Text) With {.Tag = p})
                Next
            End If
            ' Under Mono the tabs have no size until the strip is laid out: their height then follows the font.
            Dim r = owner.ToScreen(New Rectangle(ScreenLocation, Size))
            strip.Bounds = New Rectangle(r.Location, New Size(r.Width + Grown.Width, Math.Max(strip.ItemSize.Height, strip.Font.Height + 7) + 4))
            strip.Visible = shown
            Dim i = pages.IndexOf(_selected)
            If i >= 0 AndAlso strip.SelectedIndex <> i Then strip.SelectedIndex = i
            For Each p In TabPages
                p.Apply(owner, shown AndAlso p Is _selected AndAlso p.Visibility <> LayoutVisibility.Never)
            Next
        End Sub
    End Class

    Public Class OptionsFocus
        Public Property EnableAutoTabOrder As Boolean = True
    End Class

    Public Class OptionsView
        Public Property ShareLookAndFeelWithChildren As Boolean = True
        Public Property UseDefaultDragAndDropRendering As Boolean = True
    End Class

    Public Class OptionsCustomizationForm
        Public Property DesignTimeCustomizationFormPositionAndSize As Rectangle
    End Class

    Public Class LayoutAppearance
        Public ReadOnly Property Control As New AppearanceObject
        Public ReadOnly Property ControlFocused As New AppearanceObject
        Public ReadOnly Property ControlReadOnly As New AppearanceObject
        Public ReadOnly Property ControlDisabled As New AppearanceObject
    End Class

    ''' <summary>A panel that holds its controls where the designer placed them and lays captions, hidden items and tabs over them;
    ''' it scrolls to the items it is too small for.</summary>
    Public Class LayoutControl
        Inherits Panel
        Implements ISupportInitialize, DevExpress.XtraEditors.IStyleController
        Private _root As LayoutControlGroup
        Private scaleFactor As New SizeF(1, 1)
        Friend updating As Integer

        Public Property AllowCustomization As Boolean = True
        Public Property AllowCustomizationMenu As Boolean = True
        Public ReadOnly Property OptionsFocus As New OptionsFocus
        Public ReadOnly Property OptionsView As New OptionsView
        Public ReadOnly Property OptionsCustomizationForm As New OptionsCustomizationForm
        Public ReadOnly Property Appearance As New LayoutAppearance
        Public ReadOnly Property HiddenItems As New LayoutGroupItemCollection
        Public ReadOnly Property LookAndFeel As New LookAndFeel.UserLookAndFeel

        Public Property Root As LayoutControlGroup
            Get
                Return _root
            End Get
            Set(value As LayoutControlGroup)
                _root = value
                If value IsNot Nothing Then value.OwnerControl = Me
            End Set
        End Property

        Public Sub BeginUpdate()
            updating += 1
        End Sub

        Public Sub EndUpdate()
            updating = Math.Max(0, updating - 1)
            If updating = 0 AndAlso IsHandleCreated Then ApplyLayout()
        End Sub

        ''' <summary>Shows the controls of visible items (and the selected tab pages) with their captions.</summary>
        Friend Sub ApplyLayout()
            If updating > 0 OrElse _root Is Nothing Then Return
            _root.Apply(Me, True)
            Invalidate()
        End Sub

        ''' <summary>Mono's font scaling moves and sizes the controls: the items' places follow it.</summary>
        Protected Overrides Sub ScaleControl(factor As SizeF, specified As BoundsSpecified)
            MyBase.ScaleControl(factor, specified)
            scaleFactor = New SizeF(scaleFactor.Width * factor.Width, scaleFactor.Height * factor.Height)
        End Sub

        ''' <summary>The room the control has beyond the root's designer size, in pixels, beside the scroll bar it shows (none where it is smaller).</summary>
        Friend Function Room() As Size
            Dim need = Needed()
            Dim bars As New Size(If(TooSmall(need.Height, Height), SystemInformation.VerticalScrollBarWidth, 0), If(TooSmall(need.Width, Width), SystemInformation.HorizontalScrollBarHeight, 0))
            Return If(_root.Size.IsEmpty, Size.Empty, New Size(Math.Max(0, Width - bars.Width - need.Width), Math.Max(0, Height - bars.Height - need.Height)))
        End Function

        ''' <summary>The root's designer size as it shows on the control, in pixels.</summary>
        Private Function Needed() As Size
            Return If(_root Is Nothing, Size.Empty, ToScreen(New Rectangle(Point.Empty, _root.Size)).Size)
        End Function

        ''' <summary>A layout larger than the control scrolls to its items; one larger by a twentieth at most gives that up as its items shrink.</summary>
        Private Shared Function TooSmall(need As Integer, has As Integer) As Boolean
            Return need * 20 > has * 21
        End Function

        Protected Overrides Sub OnSizeChanged(e As EventArgs)
            MyBase.OnSizeChanged(e)
            If Not IsHandleCreated Then Return
            ApplyLayout()
            ' Under Mono the window of a docked layout can report a size that its parent gave it before: the parent docks it again.
            If Dock <> DockStyle.None Then BeginInvoke(Sub() Parent?.PerformLayout())
        End Sub

        ''' <summary>A place in the designer's units as it shows on the control, scaled and scrolled.</summary>
        Friend Function ToScreen(r As Rectangle) As Rectangle
            Dim p As New Point(CInt(r.X * scaleFactor.Width), CInt(r.Y * scaleFactor.Height))
            Dim q As New Point(CInt(r.Right * scaleFactor.Width), CInt(r.Bottom * scaleFactor.Height))
            Return New Rectangle(p + New Size(AutoScrollPosition), New Size(q.X - p.X, q.Y - p.Y))
        End Function

        Friend Function ToDesigner(p As Point) As Point
            p -= New Size(AutoScrollPosition)
            Return New Point(CInt(p.X / scaleFactor.Width), CInt(p.Y / scaleFactor.Height))
        End Function

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            ApplyLayout()
        End Sub

        ''' <summary>The items place the controls: a Dock or Anchor the code gives one of them does not move it (one that sizes itself to its text still does).</summary>
        Public Overrides ReadOnly Property LayoutEngine As System.Windows.Forms.Layout.LayoutEngine
            Get
                Return ItemsPlace
            End Get
        End Property

        Private Shared ReadOnly ItemsPlace As New ItemsLayout

        Private Class ItemsLayout
            Inherits System.Windows.Forms.Layout.LayoutEngine
            Public Overrides Function Layout(container As Object, layoutEventArgs As LayoutEventArgs) As Boolean
                Dim owner = DirectCast(container, LayoutControl)
                For Each c As Control In owner.Controls
                    If c.AutoSize Then c.Size = c.GetPreferredSize(Size.Empty)
                Next
                Dim need = owner.Needed()
                owner.AutoScroll = TooSmall(need.Width, owner.Width) OrElse TooSmall(need.Height, owner.Height)
                Return False
            End Function
        End Class

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If _root IsNot Nothing Then _root.Paint(e.Graphics, Font)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            BeginUpdate()
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            EndUpdate()
        End Sub
    End Class

End Namespace
