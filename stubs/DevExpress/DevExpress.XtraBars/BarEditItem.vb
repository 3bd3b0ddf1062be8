' Stand-in for DevExpress (XtraBars library): BarEditItem, an editor of a repository item hosted on a bar, ribbon or status bar.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraBars

    ''' <summary>
    ''' Shows an editor made from its repository item (Edit) on each place it is linked, with its caption before it.
    ''' EditValue is shared: the user's input in any editor sets it, and setting it shows it in every editor.
    ''' </summary>
    Public Class BarEditItem
        Inherits BarItem
        Private _value As Object, _edit As RepositoryItem
        Public Event EditValueChanged As EventHandler
        Public Event ShownEditor As ItemClickEventHandler
        Public Property EditHeight As Integer

        Public Property Edit As RepositoryItem
            Get
                Return _edit
            End Get
            Set(value As RepositoryItem)
                _edit = value
                For Each ti In Shown.ToArray()
                    If ti.IsDisposed Then Continue For
                    Dim v = DirectCast(ti.Tag, LinkView)
                    DirectCast(ti, ToolStripControlHost).Control.Controls.Clear()
                    HostEditor(DirectCast(ti, ToolStripControlHost), DirectCast(v.Link, BarEditItemLink))
                Next
            End Set
        End Property

        Public Property EditValue As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                If Object.Equals(_value, value) Then Return
                _value = value
                For Each l In Links.OfType(Of BarEditItemLink)()
                    If l.Editor IsNot Nothing AndAlso Not l.Editor.IsDisposed AndAlso Not Object.Equals(l.Editor.EditValue, value) Then l.Editor.EditValue = value
                Next
                RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Friend Overrides Function CreateStripItem(v As LinkView) As ToolStripItem
            Dim host As New ToolStripControlHost(New Panel With {.Height = 22})
            HostEditor(host, DirectCast(v.Link, BarEditItemLink))
            Return host
        End Function

        ''' <summary>Puts the caption and a new editor into the host's panel and wires the editor to EditValue.</summary>
        Private Sub HostEditor(host As ToolStripControlHost, link As BarEditItemLink)
            Dim panel = host.Control
            link.EditorShown = Nothing
            If _edit Is Nothing Then Return
            Dim ed = _edit.CreateEditor()
            ed.Dock = DockStyle.Fill
            ed.EditValue = _value
            AddHandler ed.EditValueChanged, Sub(s, e) EditValue = ed.EditValue
            AddHandler ed.Enter, Sub(s, e) RaiseEvent ShownEditor(Me, New ItemClickEventArgs(Me, link))
            panel.Controls.Add(ed)
            panel.Controls.Add(New Label With {.Name = "caption", .AutoSize = True, .Dock = DockStyle.Left, .TextAlign = ContentAlignment.MiddleLeft})
            link.EditorShown = ed
        End Sub

        Friend Overrides Sub UpdateStripItem(ti As ToolStripItem, v As LinkView)
            MyBase.UpdateStripItem(ti, v)
            Dim panel = DirectCast(ti, ToolStripControlHost).Control
            Dim lbl = panel.Controls("caption")
            If lbl IsNot Nothing Then lbl.Text = ti.Text : lbl.Visible = ti.Text <> ""
            Dim w = If(lbl IsNot Nothing AndAlso lbl.Text <> "", lbl.PreferredSize.Width + 4, 0) + If(Width > 0, Width, 100)
            panel.MinimumSize = New Size(w, 22) : panel.MaximumSize = panel.MinimumSize
            ti.AutoSize = False : ti.Size = panel.MinimumSize
        End Sub

        Friend Overrides Function CreateLink() As BarItemLink
            Return New BarEditItemLink(Me)
        End Function

        Friend Overrides Sub AddViews(items As ToolStripItemCollection, link As BarItemLink, inMenu As Boolean, inRibbon As Boolean)
            MyBase.AddViews(items, link, False, False)
        End Sub
    End Class

    Public Class BarEditItemLink
        Inherits BarItemLink
        Friend Sub New(item As BarEditItem)
            MyBase.New(item)
        End Sub

        Friend EditorShown As BaseEdit

        ''' <summary>The editor that shows this link.</summary>
        Public ReadOnly Property Editor As BaseEdit
            Get
                Return EditorShown
            End Get
        End Property

        ''' <summary>Puts the editor's value into the item's EditValue.</summary>
        Public Sub PostEditor()
            If Editor IsNot Nothing Then DirectCast(Item, BarEditItem).EditValue = Editor.EditValue
        End Sub
    End Class

End Namespace
