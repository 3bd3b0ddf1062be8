' Stand-in for DevExpress (XtraEditors library): DevExpress.XtraTab, a tab control on the WinForms TabControl.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraTab

    Public Class PageAppearance
        Public ReadOnly Property Header As New AppearanceObject
        Public ReadOnly Property HeaderActive As New AppearanceObject
        Public ReadOnly Property HeaderDisabled As New AppearanceObject
        Public ReadOnly Property HeaderHotTracked As New AppearanceObject
        Public ReadOnly Property PageClient As New AppearanceObject
    End Class

    Public Class TabPageChangedEventArgs
        Inherits EventArgs
        Public Sub New(prevPage As XtraTabPage, page As XtraTabPage)
            Me.PrevPage = prevPage : Me.Page = page
        End Sub
        Public ReadOnly Property PrevPage As XtraTabPage
        Public ReadOnly Property Page As XtraTabPage
    End Class

    Public Delegate Sub TabPageChangedEventHandler(sender As Object, e As TabPageChangedEventArgs)

    Public Class TabPageChangingEventArgs
        Inherits TabPageChangedEventArgs
        Public Sub New(prevPage As XtraTabPage, page As XtraTabPage)
            MyBase.New(prevPage, page)
        End Sub
        Public Property Cancel As Boolean
    End Class

    Public Delegate Sub TabPageChangingEventHandler(sender As Object, e As TabPageChangingEventArgs)

    Public Class TabPageCancelEventArgs
        Inherits CancelEventArgs
        Public Sub New(page As XtraTabPage, pageIndex As Integer, cancel As Boolean, action As TabControlAction)
            MyBase.New(cancel)
            Me.Page = page : Me.PageIndex = pageIndex : Me.Action = action
        End Sub
        Public ReadOnly Property Page As XtraTabPage
        Public ReadOnly Property PageIndex As Integer
        Public ReadOnly Property Action As TabControlAction
    End Class

    Public Delegate Sub TabPageCancelEventHandler(sender As Object, e As TabPageCancelEventArgs)

    ''' <summary>All pages of the control, the hidden (PageVisible = False) ones included.</summary>
    Public Class XtraTabPageCollection
        Inherits NotifyingCollection(Of XtraTabPage)
        Public Overloads Function Add(text As String) As XtraTabPage
            Dim p As New XtraTabPage With {.Text = text}
            Add(p)
            Return p
        End Function
    End Class

    ''' <summary>Shows the visible pages of TabPages; raises SelectedPageChanging/SelectedPageChanged when the page changes.</summary>
    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize
        Private prev, pending As XtraTabPage
        Private syncing As Boolean
        Private initCount As Integer
        Public Event SelectedPageChanged As TabPageChangedEventHandler
        Public Event SelectedPageChanging As TabPageChangingEventHandler
        Public Shadows Event Selecting As TabPageCancelEventHandler

        Public Sub New()
            AddHandler TabPages.Changed, Sub(s, e) SyncPages()
        End Sub

        Public Shadows ReadOnly Property TabPages As New XtraTabPageCollection
        Public ReadOnly Property AppearancePage As New PageAppearance
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New LookAndFeel.UserLookAndFeel
        Public Property TabPageWidth As Integer

        ''' <summary>Puts the visible pages on the WinForms control, in order.</summary>
        Friend Sub SyncPages()
            Dim want = TabPages.Where(Function(p) p.PageVisible).ToList()
            Dim sel = SelectedTabPage
            syncing = True
            ' Mono moves the focus into the control, reading its selected tab mid-change, when a tab taken off or moved holds the active
            ' control of the form (or container) it lies on: that has none meanwhile.
            Dim form = TryCast(GetContainerControl(), ContainerControl), ativo = form?.ActiveControl
            Dim focado = ativo IsNot Nothing AndAlso Contains(ativo) AndAlso Not MyBase.TabPages.Cast(Of TabPage)().SequenceEqual(want)
            Try
                If focado Then form.ActiveControl = Nothing
                For Each p In TabPages
                    p.Owner = Me
                Next
                For i = 0 To want.Count - 1
                    If i < MyBase.TabPages.Count AndAlso MyBase.TabPages(i) Is want(i) Then Continue For
                    If MyBase.TabPages.Contains(want(i)) Then MyBase.TabPages.Remove(want(i))
                    MyBase.TabPages.Insert(i, want(i))
                Next
                While MyBase.TabPages.Count > want.Count
                    MyBase.TabPages.RemoveAt(MyBase.TabPages.Count - 1)
                End While
                If pending IsNot Nothing AndAlso want.Contains(pending) Then sel = pending : pending = Nothing
                If sel IsNot Nothing AndAlso want.Contains(sel) Then SelectedTab = sel
                ' Taking the shown page's tab off can leave the page now selected hidden (Mono): select it anew.
                If SelectedTab IsNot Nothing AndAlso Not SelectedTab.Visible AndAlso Visible Then
                    Dim i = SelectedIndex
                    SelectedIndex = -1
                    SelectedIndex = i
                End If
            Finally
                syncing = False
            End Try
            If focado AndAlso Contains(ativo) Then form.ActiveControl = ativo
            If initCount > 0 Then prev = SelectedTabPage
            If SelectedTabPage IsNot prev Then OnSelectedIndexChanged(EventArgs.Empty)
        End Sub

        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                If MyBase.TabPages.Contains(value) Then SelectedTab = value Else pending = value
            End Set
        End Property

        Public Property SelectedTabPageIndex As Integer
            Get
                Return TabPages.IndexOf(SelectedTabPage)
            End Get
            Set(value As Integer)
                If value >= 0 AndAlso value < TabPages.Count Then SelectedTabPage = TabPages(value)
            End Set
        End Property

        Protected Overrides Sub OnSelecting(e As TabControlCancelEventArgs)
            MyBase.OnSelecting(e)
            If syncing OrElse initCount > 0 Then Return
            Dim page = TryCast(e.TabPage, XtraTabPage)
            Dim c As New TabPageCancelEventArgs(page, TabPages.IndexOf(page), e.Cancel, e.Action)
            RaiseEvent Selecting(Me, c)
            Dim ch As New TabPageChangingEventArgs(prev, page) With {.Cancel = c.Cancel}
            RaiseEvent SelectedPageChanging(Me, ch)
            e.Cancel = ch.Cancel
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If syncing OrElse SelectedTabPage Is prev Then Return
            If initCount > 0 Then prev = SelectedTabPage : Return
            Dim old = prev
            prev = SelectedTabPage
            RaiseEvent SelectedPageChanged(Me, New TabPageChangedEventArgs(old, prev))
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            initCount += 1
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            initCount = Math.Max(0, initCount - 1)
            If initCount = 0 Then SyncPages()
        End Sub
    End Class

    Public Class XtraTabPage
        Inherits TabPage
        Private _visible As Boolean = True
        Friend Owner As XtraTabControl
        Public Property Image As Image
        Public ReadOnly Property ImageOptions As New XtraEditors.ImageOptions
        Public Property TabPageWidth As Integer
        Public Property MaxTabPageWidth As Integer
        Public Property AllowTouchScroll As Boolean
        Public Property ScrollBarSmallChange As Integer
        Public Property Tooltip As String
        Public ReadOnly Property Appearance As New PageAppearance

        ''' <summary>False takes the page's tab off the control; it stays in TabPages.</summary>
        Public Property PageVisible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                If Owner IsNot Nothing Then Owner.SyncPages()
            End Set
        End Property

        Public Property PageEnabled As Boolean
            Get
                Return Enabled
            End Get
            Set(value As Boolean)
                Enabled = value
            End Set
        End Property
    End Class

End Namespace
