' Stand-in for DevExpress (XtraEditors library): DevExpress.Utils enums, appearance, format, tool tips and image collections.
Imports System.ComponentModel

Namespace DevExpress.Utils

    Public Enum DefaultBoolean
        [True]
        [False]
        [Default]
    End Enum

    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum

    Public Enum VertAlignment
        [Default]
        Top
        Center
        Bottom
    End Enum

    Public Enum WordWrap
        [Default]
        Wrap
        NoWrap
    End Enum

    Public Enum Trimming
        [Default]
        None
        Character
        Word
        EllipsisCharacter
        EllipsisWord
        EllipsisPath
    End Enum

    Public Enum FormatType
        None
        Numeric
        DateTime
        Custom
    End Enum

    Public Enum Locations
        [Default]
        Left
        Top
        Right
        Bottom
    End Enum

    Public Enum GroupElementLocation
        [Default]
        BeforeText
        AfterText
    End Enum

    Public Enum ToolTipIconType
        None
        Application
        Asterisk
        [Error]
        Exclamation
        Hand
        Information
        Question
        Warning
    End Enum

    ''' <summary>Formats a value the way a column or editor displays it.</summary>
    Public Class FormatInfo
        Public Property FormatType As FormatType = FormatType.None
        Public Property FormatString As String = ""
        Public Property Format As IFormatProvider

        Public Function GetDisplayText(value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            If FormatString <> "" AndAlso TypeOf value Is IFormattable Then
                Dim f = FormatString
                If f.Contains("{") Then Return String.Format(Format, f, value)
                Return DirectCast(value, IFormattable).ToString(f, Format)
            End If
            Return Convert.ToString(value)
        End Function
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
        Public Property VAlignment As VertAlignment
        Public Property WordWrap As WordWrap
        Public Property Trimming As Trimming
    End Class

    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseBackColor As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseBorderColor As Boolean
        Public Property UseTextOptions As Boolean
        Public Property UseImage As Boolean
    End Class

    ''' <summary>Font, colours and text options of an element; Changed tells the owner to repaint.</summary>
    Public Class AppearanceObject
        Private _font, _styled As Font, _back, _fore As Color, _delta As FontStyle
        Public Event Changed As EventHandler
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions
        Public Property BackColor2 As Color
        Public Property BorderColor As Color
        Public Property Image As Image
        Public Property ImageAlign As ContentAlignment
        Public Property GradientMode As Drawing2D.LinearGradientMode

        Public Property Font As Font
            Get
                Dim f = If(_font, Control.DefaultFont)
                If _delta = FontStyle.Regular Then Return f
                If _styled Is Nothing Then _styled = New Font(f, f.Style Or _delta)
                Return _styled
            End Get
            Set(value As Font)
                _font = value : _styled = Nothing : Options.UseFont = value IsNot Nothing : OnChanged()
            End Set
        End Property

        ''' <summary>A style added to the font (Bold); Font then gives the font in that style, made once.</summary>
        Public Property FontStyleDelta As FontStyle
            Get
                Return _delta
            End Get
            Set(value As FontStyle)
                _delta = value : _styled = Nothing : Options.UseFont = True : OnChanged()
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return _back
            End Get
            Set(value As Color)
                _back = value : Options.UseBackColor = Not value.IsEmpty : OnChanged()
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return _fore
            End Get
            Set(value As Color)
                _fore = value : Options.UseForeColor = Not value.IsEmpty : OnChanged()
            End Set
        End Property

        Protected Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Puts the set font and colours on a control; a see-through back colour on a control that cannot show one leaves its own.</summary>
        Public Sub ApplyTo(c As Control)
            If Options.UseFont AndAlso _font IsNot Nothing Then c.Font = _font
            If Options.UseBackColor AndAlso Not _back.IsEmpty Then
                Try
                    c.BackColor = _back
                Catch ex As ArgumentException When _back.A < 255
                End Try
            End If
            If Options.UseForeColor AndAlso Not _fore.IsEmpty Then c.ForeColor = _fore
        End Sub
    End Class

    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Structure PointFloat
        Public Property X As Single
        Public Property Y As Single
        Public Sub New(x As Single, y As Single)
            Me.X = x : Me.Y = y
        End Sub
    End Structure

    Public MustInherit Class BaseToolTipItem
    End Class

    Public Class ToolTipItem
        Inherits BaseToolTipItem
        Public Property Text As String
        Public Property LeftIndent As Integer
        Public Property Image As Image
        Public ReadOnly Property Appearance As New AppearanceObject
    End Class

    Public Class ToolTipTitleItem
        Inherits ToolTipItem
    End Class

    Public Class ToolTipSeparatorItem
        Inherits BaseToolTipItem
    End Class

    Public Class SuperToolTip
        Public ReadOnly Property Items As New List(Of BaseToolTipItem)
        Public Property FixedTooltipWidth As Boolean
        Public Property MaxWidth As Integer
        Public Property AllowHtmlText As DefaultBoolean

        ''' <summary>The texts of the items, one a line, as a plain tool tip shows them.</summary>
        Public Overrides Function ToString() As String
            Return String.Join(Environment.NewLine, Items.OfType(Of ToolTipItem).Select(Function(i) i.Text))
        End Function
    End Class

    ''' <summary>Shows tool tips over controls through a WinForms ToolTip.</summary>
    Public Class ToolTipController
        Inherits Component
        Private ReadOnly tip As New ToolTip
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
        Public Property ToolTipType As Integer
        Public Property AllowHtmlText As Boolean
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property Rounded As Boolean
        Public Property ShowBeak As Boolean
        Public Property InitialDelay As Integer
            Get
                Return tip.InitialDelay
            End Get
            Set(value As Integer)
                tip.InitialDelay = value
            End Set
        End Property
        Public Sub SetToolTip(c As Control, text As String)
            tip.SetToolTip(c, text)
        End Sub
    End Class

    Public Class DefaultToolTipController
        Inherits Component
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
        Public ReadOnly Property DefaultController As New ToolTipController
    End Class

    ''' <summary>The images of an ImageCollection as a designer stores them in a .resx.</summary>
    <Serializable>
    Public Class ImageCollectionStreamer
        Public ReadOnly Images As New List(Of Image)
        Public Sub New()
        End Sub
        Public Sub New(images As IEnumerable(Of Image))
            Me.Images.AddRange(images)
        End Sub
    End Class

    Public Class ImageCollectionImages
        Inherits List(Of Image)
        Public ReadOnly Property Keys As New List(Of String)
        Public Sub SetKeyName(index As Integer, key As String)
            While Keys.Count <= index
                Keys.Add("")
            End While
            Keys(index) = key
        End Sub
        Default Public Overloads ReadOnly Property Item(key As String) As Image
            Get
                Dim i = Keys.IndexOf(key)
                Return If(i >= 0 AndAlso i < Count, MyBase.Item(i), Nothing)
            End Get
        End Property
    End Class

    Public Class ImageCollection
        Inherits Component
        Implements ISupportInitialize
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
        Public ReadOnly Property Images As New ImageCollectionImages
        Public Property ImageSize As New Size(16, 16)

        Public Property ImageStream As ImageCollectionStreamer
            Get
                Return New ImageCollectionStreamer(Images)
            End Get
            Set(value As ImageCollectionStreamer)
                Images.Clear()
                If value IsNot Nothing Then Images.AddRange(value.Images)
            End Set
        End Property

        Public Sub AddImage(image As Image)
            Images.Add(image)
        End Sub

        Public Sub InsertGalleryImage(name As String, path As String, image As Image, index As Integer)
            InsertImage(image, name, Nothing, index)
        End Sub

        Public Sub InsertImage(image As Image, name As String, resourceType As Type, index As Integer)
            Images.Insert(Math.Min(index, Images.Count), image)
            Images.SetKeyName(index, name)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Which parts of a control's layout are saved and restored.</summary>
    Public Class OptionsLayoutBase
        Public Shared ReadOnly Property FullLayout As New OptionsLayoutBase
    End Class

End Namespace

Namespace DevExpress.Utils.Menu
    ''' <summary>What gives an editor its context menu (a bar manager or ribbon).</summary>
    Public Interface IDXMenuManager
    End Interface
End Namespace

Namespace DevExpress.Utils.DragDrop

    Public Enum DragDropActions
        None
        Copy
        Move
        Link
        All
    End Enum

    Public Enum InsertType
        None
        Before
        After
        AsChild
    End Enum

    ''' <summary>A drop of data from one control onto another.</summary>
    Public Class DragDropEventArgs
        Inherits EventArgs
        Public Sub New(source As Object, target As Object, data As Object, action As DragDropActions)
            Me.Source = source : Me.Target = target : Me.Data = data : Me.Action = action
        End Sub
        Public ReadOnly Property Source As Object
        Public ReadOnly Property Target As Object
        Public ReadOnly Property Data As Object
        Public Property Action As DragDropActions
        Public Property InsertType As InsertType
        Public Property Handled As Boolean
        Public Function GetData(Of T)() As T
            Return CType(Data, T)
        End Function
    End Class

    Public Class DragOverEventArgs
        Inherits DragDropEventArgs
        Public Sub New(source As Object, target As Object, data As Object, action As DragDropActions)
            MyBase.New(source, target, data, action)
        End Sub
        Public Property InsertIndicatorLocation As Object
        Public Property Cursor As Cursor
    End Class

End Namespace
