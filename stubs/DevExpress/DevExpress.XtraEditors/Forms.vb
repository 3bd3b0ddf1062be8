' Stand-in for DevExpress (XtraEditors library): XtraForm, XtraUserControl, SimpleButton, CheckButton, LabelControl, PanelControl, GroupControl.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors

    Public Enum ImageLocation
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
    End Enum

    Public Enum LabelAutoSizeMode
        [Default]
        None
        Horizontal
        Vertical
    End Enum

    Public Enum ImageAlignToText
        None
        LeftTop
        LeftCenter
        LeftBottom
        RightTop
        RightCenter
        RightBottom
        TopLeft
        TopCenter
        TopRight
        BottomLeft
        BottomCenter
        BottomRight
    End Enum

    Public Enum FormBorderEffect
        [Default]
        None
        Shadow
        Glow
    End Enum

    Public Class XtraForm
        Inherits Form
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property FormBorderEffect As FormBorderEffect
        Public Property ActiveGlowColor As Color
        Public Property InactiveGlowColor As Color

        ''' <summary>The background image as the designer stores it.</summary>
        Public Property BackgroundImageStore As Image
            Get
                Return BackgroundImage
            End Get
            Set(value As Image)
                BackgroundImage = value
            End Set
        End Property

        Public Property BackgroundImageLayoutStore As ImageLayout
            Get
                Return BackgroundImageLayout
            End Get
            Set(value As ImageLayout)
                BackgroundImageLayout = value
            End Set
        End Property
    End Class

    ''' <summary>The image of a button or label and where it stands against the text.</summary>
    Public Class ImageOptions
        Private _image As Image, _location As ImageLocation
        Public Event Changed As EventHandler
        Public Property ImageToTextAlignment As ImageAlignToText
        Public Property Alignment As ContentAlignment
        Public Property ImageIndex As Integer = -1
        Public Property ImageList As Object
        Public Property AllowGlyphSkinning As DefaultBoolean
        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property Location As ImageLocation
            Get
                Return _location
            End Get
            Set(value As ImageLocation)
                _location = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
    End Class

    Public Class XtraUserControl
        Inherits UserControl
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public ReadOnly Property Appearance As New AppearanceObject
    End Class

    Public Class SimpleButton
        Inherits Button
        Private _loc As ImageLocation
        Public Sub New()
            AddHandler Appearance.Changed, Sub(s, e) Appearance.ApplyTo(Me)
            AddHandler ImageOptions.Changed, Sub(s, e)
                                                 Image = ImageOptions.Image
                                                 If ImageOptions.Location <> ImageLocation.Default Then ImageLocation = ImageOptions.Location
                                             End Sub
        End Sub
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property ImageOptions As New ImageOptions
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public Property StyleController As IStyleController
        Public Property ToolTip As String
        Public Property ToolTipTitle As String
        Public Property SuperTip As SuperToolTip
        Public Property ButtonStyle As BorderStyles
        Public Property AllowFocus As Boolean = True

        ''' <summary>Where the image stands against the caption.</summary>
        Public Property ImageLocation As ImageLocation
            Get
                Return _loc
            End Get
            Set(value As ImageLocation)
                _loc = value
                Select Case value
                    Case ImageLocation.MiddleLeft : TextImageRelation = TextImageRelation.ImageBeforeText
                    Case ImageLocation.MiddleRight : TextImageRelation = TextImageRelation.TextBeforeImage
                    Case ImageLocation.TopCenter, ImageLocation.TopLeft, ImageLocation.TopRight : TextImageRelation = TextImageRelation.ImageAboveText
                    Case ImageLocation.BottomCenter, ImageLocation.BottomLeft, ImageLocation.BottomRight : TextImageRelation = TextImageRelation.TextAboveImage
                    Case Else : TextImageRelation = TextImageRelation.Overlay
                End Select
            End Set
        End Property
    End Class

    Public Class LabelControl
        Inherits Label
        Private _mode As LabelAutoSizeMode
        Public Sub New()
            AutoSize = True
            AddHandler Appearance.Changed, Sub(s, e) Appearance.ApplyTo(Me)
        End Sub
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public Property StyleController As IStyleController
        Public Property AllowHtmlString As Boolean
        Public Shadows Property BorderStyle As BorderStyles
        Public Property LineColor As Color
        Public ReadOnly Property ImageOptions As New ImageOptions

        Public Property AutoSizeMode As LabelAutoSizeMode
            Get
                Return _mode
            End Get
            Set(value As LabelAutoSizeMode)
                _mode = value : AutoSize = value <> LabelAutoSizeMode.None
            End Set
        End Property

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            Appearance.ApplyTo(Me)
            If Appearance.Options.UseTextOptions Then
                Dim h = Appearance.TextOptions.HAlignment, v = Appearance.TextOptions.VAlignment
                Dim col = If(h = HorzAlignment.Far, 2, If(h = HorzAlignment.Center, 1, 0))
                Dim row = If(v = VertAlignment.Bottom, 2, If(v = VertAlignment.Top, 0, 1))
                TextAlign = CType(1 << (row * 4 + col), ContentAlignment)
            End If
        End Sub

        ''' <summary>Mono draws no line of text that a label cuts: a label is never lower than its font's line.</summary>
        Protected Overrides Sub SetBoundsCore(x As Integer, y As Integer, width As Integer, height As Integer, specified As BoundsSpecified)
            MyBase.SetBoundsCore(x, y, width, Math.Max(height, FontHeight), specified)
        End Sub
    End Class

    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize
        Public Sub New()
            AddHandler Appearance.Changed, Sub(s, e) If Appearance.Options.UseBackColor Then BackColor = Appearance.BackColor
        End Sub
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public Shadows Property BorderStyle As BorderStyles
        Public Property AllowTouchScroll As Boolean
        Public Property ScrollBarSmallChange As Integer
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class GroupControl
        Inherits GroupBox
        Implements ISupportInitialize
        Public Sub New()
            AddHandler Appearance.Changed, Sub(s, e) If Appearance.Options.UseBackColor Then BackColor = Appearance.BackColor
        End Sub
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceCaption As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public Property CaptionImage As Image
        Public Property CaptionImageLocation As GroupElementLocation
        Private _caption As String = "", _showCaption As Boolean = True

        Public Overrides Property Text As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value
                MyBase.Text = If(_showCaption, value, "")
            End Set
        End Property

        Public Property ShowCaption As Boolean
            Get
                Return _showCaption
            End Get
            Set(value As Boolean)
                _showCaption = value
                Text = _caption
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
