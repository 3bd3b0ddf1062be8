' Stand-in for DevExpress (XtraEditors library): tile and table-layout settings, the grid navigator's buttons, menus,
' the checked combo box, scroll bar, pivot summary types, image cache and the Office URI provider, the printable mark.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    Public Enum TileItemContentAlignment
        [Default]
        TopLeft
        TopCenter
        TopRight
        MiddleLeft
        MiddleCenter
        MiddleRight
        BottomLeft
        BottomCenter
        BottomRight
        Manual
    End Enum

    Public Enum TileItemImageScaleMode
        [Default]
        NoScale
        Stretch
        ZoomInside
        ZoomOutside
        Squeeze
    End Enum

    Public Enum NavigatorButtonType
        Custom
        First
        PrevPage
        Prev
        [Next]
        NextPage
        Last
        Append
        Remove
        Edit
        EndEdit
        CancelEdit
    End Enum

    Public Class NavigatorButtonBase
        Public Property Tag As Object
        Public Property Hint As String
        Public Property ImageIndex As Integer = -1
        Public Property Enabled As Boolean = True
        Public Property Visible As Boolean = True
        Public Overridable ReadOnly Property ButtonType As NavigatorButtonType
            Get
                Return NavigatorButtonType.Custom
            End Get
        End Property
    End Class

    Public Class NavigatorCustomButton
        Inherits NavigatorButtonBase
    End Class

    Public Class NavigatorCustomButtons
        Inherits ObjectModel.Collection(Of NavigatorCustomButton)
        Public Overloads Function Add() As NavigatorCustomButton
            Dim b As New NavigatorCustomButton
            Add(b)
            Return b
        End Function
    End Class

    Public Class NavigatorButtonClickEventArgs
        Inherits EventArgs
        Public Sub New(button As NavigatorButtonBase)
            Me.Button = button
        End Sub
        Public ReadOnly Property Button As NavigatorButtonBase
        Public Property Handled As Boolean
    End Class

    Public Delegate Sub NavigatorButtonClickEventHandler(sender As Object, e As NavigatorButtonClickEventArgs)

    Public Class VScrollBar
        Inherits Windows.Forms.VScrollBar
    End Class

    ''' <summary>A drop-down of check boxes over Properties.Items; EditValue is the checked items joined by SeparatorChar.</summary>
    Public Class CheckedComboBoxEdit
        Inherits PopupBaseEdit

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemCheckedComboBoxEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemCheckedComboBoxEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemCheckedComboBoxEdit)
            End Get
        End Property

        Protected Overrides Sub OnInnerTextChanged()
        End Sub

        Protected Overrides Function CreatePopupControl() As Control
            Dim list As New CheckedListBox With {.CheckOnClick = True, .Width = Width}
            Dim sep = Properties.SeparatorChar & " "
            Dim chosen = Convert.ToString(EditValue).Split({sep}, StringSplitOptions.RemoveEmptyEntries)
            For Each it In Properties.Items
                list.Items.Add(it, chosen.Contains(Convert.ToString(it)))
            Next
            AddHandler list.ItemCheck, Sub(s, e) BeginInvoke(Sub() EditValue = String.Join(sep, list.CheckedItems.Cast(Of Object)))
            Return list
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItemCheckedComboBoxEdit
        Inherits RepositoryItemPopupBase
        Public ReadOnly Property Items As New ComboBoxItemCollection
        Public Property SeparatorChar As Char = ","c
        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return NameOf(CheckedComboBoxEdit)
            End Get
        End Property
    End Class

    Public Class RepositoryItemFontEdit
        Inherits RepositoryItemComboBox
        Public Sub New()
            Items.AddRange(FontFamily.Families.Select(Function(f) CObj(f.Name)))
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors.TableLayout

    Public Enum TableDefinitionLengthType
        [Default]
        Pixel
        Star
    End Enum

    Public Class TableDefinitionLength
        Public Property Value As Double
        Public Property Type As TableDefinitionLengthType
    End Class

    Public Class TableRowDefinition
        Public ReadOnly Property Length As New TableDefinitionLength
    End Class

    Public Class TableColumnDefinition
        Public ReadOnly Property Length As New TableDefinitionLength
    End Class

End Namespace

Namespace DevExpress.Utils.Drawing

    Public Enum TextOrientation
        [Default]
        Horizontal
        VerticalUpwards
        VerticalDownwards
    End Enum

End Namespace

Namespace DevExpress.Utils.Menu

    ''' <summary>A menu entry; Click fires when the entry is chosen.</summary>
    Public Class DXMenuItem
        Public Event Click As EventHandler
        Public Sub New()
        End Sub
        Public Sub New(caption As String)
            Me.Caption = caption
        End Sub
        Public Sub New(caption As String, click As EventHandler)
            Me.Caption = caption
            If click IsNot Nothing Then AddHandler Me.Click, click
        End Sub
        Public Property Caption As String
        Public Property Enabled As Boolean = True
        Public Property Visible As Boolean = True
        Public Property BeginGroup As Boolean
        Public Property Tag As Object
        Public Property Image As Image

        Public Sub PerformClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub

        Friend Overridable Function ToToolStrip() As ToolStripItem
            Dim i As New ToolStripMenuItem(Caption, Image) With {.Enabled = Enabled, .Visible = Visible}
            AddHandler i.Click, Sub(s, e) PerformClick()
            Return i
        End Function
    End Class

    Public Class DXMenuItemCollection
        Inherits ObjectModel.Collection(Of DXMenuItem)
    End Class

    Public Class DXSubMenuItem
        Inherits DXMenuItem
        Public Sub New()
        End Sub
        Public Sub New(caption As String)
            MyBase.New(caption)
        End Sub
        Public ReadOnly Property Items As New DXMenuItemCollection

        Friend Overrides Function ToToolStrip() As ToolStripItem
            Dim i = DirectCast(MyBase.ToToolStrip(), ToolStripMenuItem)
            For Each s In Items
                If s.BeginGroup AndAlso i.DropDownItems.Count > 0 Then i.DropDownItems.Add(New ToolStripSeparator)
                i.DropDownItems.Add(s.ToToolStrip())
            Next
            Return i
        End Function
    End Class

    ''' <summary>A context menu of DXMenuItems, shown as a WinForms ContextMenuStrip.</summary>
    Public Class DXPopupMenu
        Inherits DXSubMenuItem

        Public Sub ShowPopup(control As Control, position As Point)
            Dim strip As New ContextMenuStrip
            For Each s In Items
                If s.BeginGroup AndAlso strip.Items.Count > 0 Then strip.Items.Add(New ToolStripSeparator)
                strip.Items.Add(s.ToToolStrip())
            Next
            strip.Show(control, position)
        End Sub
    End Class

End Namespace

Namespace DevExpress.Data.PivotGrid

    Public Enum PivotSummaryType
        Count
        Sum
        Min
        Max
        Average
        StdDev
        StdDevp
        Var
        Varp
        Custom
    End Enum

End Namespace

Namespace DevExpress.Images

    ''' <summary>The built-in image gallery: no images ship with the stand-in, so each is a blank 16x16 placeholder.</summary>
    Public Class ImageResourceCache
        Public Shared ReadOnly Property [Default] As New ImageResourceCache
        Public Function GetImage(path As String) As Image
            Return New Bitmap(16, 16)
        End Function
    End Class

End Namespace

Namespace DevExpress.Office.Utils

    Public Class OfficeImage
        Public Sub New(image As Image)
            NativeImage = image
        End Sub
        Public ReadOnly Property NativeImage As Image
        Public Property Uri As String
    End Class

End Namespace

Namespace DevExpress.Office.Services

    ''' <summary>Names the URIs under which an HTML export refers to style sheets and images.</summary>
    Public Interface IUriProvider
        Function CreateCssUri(rootUri As String, styleText As String, relativeUri As String) As String
        Function CreateImageUri(rootUri As String, image As Utils.OfficeImage, relativeUri As String) As String
    End Interface

End Namespace

Namespace DevExpress.XtraPrinting

    ''' <summary>Marks a control that a printing link can print (grids, charts); the printing library lays it out.</summary>
    Public Interface IPrintable
    End Interface

End Namespace
