' Stand-in for DevExpress (XtraTreeList library): TreeList on a WinForms TreeView, its nodes and columns.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraTreeList.Nodes

Namespace DevExpress.XtraTreeList

    Public Class TreeListAppearances
        Public ReadOnly Property HeaderPanel As New AppearanceObject
        Public ReadOnly Property Row As New AppearanceObject
    End Class

    ''' <summary>
    ''' Rows of DataSource in a tree: a row's ParentFieldName value names its parent's KeyFieldName value
    ''' (rows without such a parent are roots). A node shows its visible columns' values.
    ''' </summary>
    Public Class TreeList
        Inherits TreeView
        Implements ISupportInitialize
        Private _source As Object
        Private _building As Boolean
        Public Event FocusedNodeChanged(sender As Object, e As FocusedNodeChangedEventArgs)
        Public Event GetStateImage(sender As Object, e As GetStateImageEventArgs)

        Public Sub New()
            HideSelection = False
            FullRowSelect = True
        End Sub

        Public ReadOnly Property Columns As New TreeListColumnCollection
        Public ReadOnly Property Appearance As New TreeListAppearances
        Public ReadOnly Property AppearancePrint As New TreeListAppearances
        Public ReadOnly Property FormatConditions As New List(Of StyleFormatConditions.StyleFormatCondition)
        Public Property KeyFieldName As String = "ID"
        Public Property ParentFieldName As String = "ParentID"
        Public Shadows Property StateImageList As Object

        Public Property DataSource As Object
            Get
                Return _source
            End Get
            Set(value As Object)
                _source = value
                BuildNodes()
            End Set
        End Property

        Public Property FocusedNode As TreeListNode
            Get
                Return TryCast(SelectedNode, TreeListNode)
            End Get
            Set(value As TreeListNode)
                SelectedNode = value
            End Set
        End Property


        ''' <summary>Makes the nodes from the data source's rows.</summary>
        Private Sub BuildNodes()
            _building = True
            BeginUpdate()
            Try
                MyBase.Nodes.Clear()
                ApplyImages()
                Dim list = If(_source Is Nothing, Nothing, TryCast(ListBindingHelper.GetList(_source), IList))
                If list Is Nothing Then Return
                Dim props = ListBindingHelper.GetListItemProperties(list)
                If Columns.Count = 0 Then
                    For Each p As PropertyDescriptor In props
                        Columns.AddField(p.Name).Visible = True
                    Next
                End If
                Dim key = props.Find(KeyFieldName, True), parent = props.Find(ParentFieldName, True)
                Dim made As New List(Of TreeListNode), byKey As New Dictionary(Of String, TreeListNode)
                For Each row In list
                    Dim n As New TreeListNode(Me, row, props)
                    made.Add(n)
                    If key IsNot Nothing Then byKey(Convert.ToString(key.GetValue(row))) = n
                Next
                For Each n In made
                    Dim p As TreeListNode = Nothing
                    If parent IsNot Nothing AndAlso byKey.TryGetValue(Convert.ToString(parent.GetValue(n.Row)), p) AndAlso p IsNot n Then
                        p.Nodes.Add(n)
                    Else
                        MyBase.Nodes.Add(n)
                    End If
                Next
                For Each n In made
                    n.Text = n.ShownText()
                    Dim e As New GetStateImageEventArgs(n)
                    RaiseEvent GetStateImage(Me, e)
                    n.ImageIndex = e.NodeImageIndex : n.SelectedImageIndex = e.NodeImageIndex
                Next
            Finally
                EndUpdate()
                _building = False
            End Try
            If MyBase.Nodes.Count > 0 Then SelectedNode = MyBase.Nodes(0)
        End Sub

        Private Sub ApplyImages()
            Dim ic = TryCast(StateImageList, ImageCollection)
            If ic Is Nothing OrElse ic.Images.Count = 0 Then
                ImageList = TryCast(StateImageList, ImageList)
                Return
            End If
            ImageList = New ImageList With {.ImageSize = ic.ImageSize}
            ImageList.Images.AddRange(ic.Images.ToArray())
        End Sub

        Protected Overrides Sub OnAfterSelect(e As TreeViewEventArgs)
            MyBase.OnAfterSelect(e)
            If Not _building Then RaiseEvent FocusedNodeChanged(Me, New FocusedNodeChangedEventArgs(TryCast(e.Node, TreeListNode), Nothing))
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class FocusedNodeChangedEventArgs
        Inherits EventArgs
        Public Sub New(node As TreeListNode, oldNode As TreeListNode)
            Me.Node = node : Me.OldNode = oldNode
        End Sub
        Public ReadOnly Property Node As TreeListNode
        Public ReadOnly Property OldNode As TreeListNode
    End Class

    Public Class GetStateImageEventArgs
        Inherits EventArgs
        Public Sub New(node As TreeListNode)
            Me.Node = node
            NodeImageIndex = -1
        End Sub
        Public ReadOnly Property Node As TreeListNode
        Public Property NodeImageIndex As Integer
    End Class

End Namespace

Namespace DevExpress.XtraTreeList.Nodes

    ''' <summary>A node: one row of the tree list's data source.</summary>
    Public Class TreeListNode
        Inherits TreeNode
        Private ReadOnly _tree As TreeList
        Private ReadOnly _props As PropertyDescriptorCollection

        Friend Sub New(tree As TreeList, row As Object, props As PropertyDescriptorCollection)
            _tree = tree : Me.Row = row : _props = props
        End Sub

        Friend ReadOnly Property Row As Object

        Public Function GetValue(fieldName As String) As Object
            Dim p = _props.Find(fieldName, True)
            Return If(p Is Nothing, Nothing, p.GetValue(Row))
        End Function

        Default Public ReadOnly Property Item(fieldName As String) As Object
            Get
                Return GetValue(fieldName)
            End Get
        End Property

        Public ReadOnly Property ParentNode As TreeListNode
            Get
                Return TryCast(Parent, TreeListNode)
            End Get
        End Property

        Friend Function ShownText() As String
            Return String.Join(" | ", _tree.Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.VisibleIndex).Select(Function(c) c.Format.GetDisplayText(GetValue(c.FieldName))))
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraTreeList.Columns

    Public Class TreeListOptionsColumn
        Public Property AllowEdit As Boolean = True
    End Class

    Public Class TreeListColumn
        Private _visibleIndex As Integer = -1
        Public Property FieldName As String = ""
        Public Property Caption As String = ""
        Public Property ImageIndex As Integer = -1
        Public ReadOnly Property Format As New FormatInfo
        Public ReadOnly Property OptionsColumn As New TreeListOptionsColumn
        Friend Owner As TreeListColumnCollection

        Public Property Visible As Boolean
            Get
                Return _visibleIndex >= 0
            End Get
            Set(value As Boolean)
                If value = Visible Then Return
                _visibleIndex = If(value, Owner.Where(Function(c) c.Visible).Count(), -1)
            End Set
        End Property

        Public Property VisibleIndex As Integer
            Get
                Return _visibleIndex
            End Get
            Set(value As Integer)
                _visibleIndex = value
            End Set
        End Property
    End Class

    Public Class TreeListColumnCollection
        Inherits ObjectModel.Collection(Of TreeListColumn)

        Default Public Overloads ReadOnly Property Item(fieldName As String) As TreeListColumn
            Get
                Return Me.FirstOrDefault(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property

        Public Function AddField(fieldName As String) As TreeListColumn
            Dim c As New TreeListColumn With {.FieldName = fieldName, .Caption = fieldName, .Owner = Me}
            Add(c)
            Return c
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraTreeList.StyleFormatConditions
    ''' <summary>A style a condition gives (kept, not applied).</summary>
    Public Class StyleFormatCondition
    End Class
End Namespace
