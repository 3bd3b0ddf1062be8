' Stand-in for DevExpress (XtraEditors library): DevExpress.XtraEditors.Repository, the settings ("Properties") of each editor.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>What the designer sets on an editor; the editor it belongs to applies the changes.</summary>
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize
        Private _readOnly As Boolean
        Private initCount As Integer
        Friend OwnerEdit As BaseEdit
        Public Event EditValueChanged As EventHandler
        Public Event KeyDown As KeyEventHandler
        Public Event KeyPress As KeyPressEventHandler
        Public Event KeyUp As KeyEventHandler
        Public Property Tag As Object
        Public Property EditValueChangedFiringMode As EditValueChangedFiringMode
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceFocused As New AppearanceObject
        Public ReadOnly Property AppearanceReadOnly As New AppearanceObject
        Public ReadOnly Property AppearanceDisabled As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property EditFormat As New FormatInfo
        Public Property BorderStyle As BorderStyles
        Public Property AutoHeight As Boolean = True
        Public Property AllowFocused As Boolean = True
        Public Property AllowMouseWheel As Boolean = True
        Public Property NullText As String = ""
        Public Property AccessibleRole As AccessibleRole
        Public Property Name As String

        Public Property [ReadOnly] As Boolean
            Get
                Return _readOnly
            End Get
            Set(value As Boolean)
                _readOnly = value : OnPropertiesChanged()
            End Set
        End Property

        Protected Sub OnPropertiesChanged()
            If OwnerEdit IsNot Nothing Then OwnerEdit.PropertiesChanged()
        End Sub

        Friend Sub RaiseEditValueChanged(sender As Object)
            RaiseEvent EditValueChanged(sender, EventArgs.Empty)
        End Sub

        Friend Sub RaiseKey(sender As Object, down As KeyEventArgs, press As KeyPressEventArgs, up As KeyEventArgs)
            If down IsNot Nothing Then RaiseEvent KeyDown(sender, down)
            If press IsNot Nothing Then RaiseEvent KeyPress(sender, press)
            If up IsNot Nothing Then RaiseEvent KeyUp(sender, up)
        End Sub

        Public Overridable Function GetDisplayText(value As Object) As String
            Return DisplayFormat.GetDisplayText(value)
        End Function

        ''' <summary>Name of the editor class that works with this item.</summary>
        Public Overridable ReadOnly Property EditorTypeName As String
            Get
                Return NameOf(TextEdit)
            End Get
        End Property

        ''' <summary>An editor of this item's kind that shares this item (as a grid cell's editor does).</summary>
        Public Function CreateEditor() As BaseEdit
            BaseEdit.PendingProperties = Me
            Try
                Return DirectCast(Activator.CreateInstance(GetType(BaseEdit).Assembly.GetType("DevExpress.XtraEditors." & EditorTypeName)), BaseEdit)
            Finally
                BaseEdit.PendingProperties = Nothing
            End Try
        End Function

        ''' <summary>Values match when equal, or when both read the same as text (an Integer key against a Long column).</summary>
        Public Shared Function SameValue(a As Object, b As Object) As Boolean
            If Object.Equals(a, b) Then Return True
            If a Is Nothing OrElse b Is Nothing OrElse IsDBNull(a) OrElse IsDBNull(b) Then Return False
            Return Convert.ToString(a, Globalization.CultureInfo.InvariantCulture) = Convert.ToString(b, Globalization.CultureInfo.InvariantCulture)
        End Function

        ''' <summary>True between BeginInit and EndInit (the designer's InitializeComponent): the editor raises no events.</summary>
        Public ReadOnly Property IsLoading As Boolean
            Get
                Return initCount > 0
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            initCount += 1
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            initCount = Math.Max(0, initCount - 1)
            OnPropertiesChanged()
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Private _maxLength As Integer, _casing As CharacterCasing, _pwd As Char
        Public ReadOnly Property Mask As New Mask.MaskProperties
        Public Property HideSelection As Boolean = True
        Public Property UseSystemPasswordChar As Boolean
        Public Property ValidateOnEnterKey As Boolean
        Public Property AllowNullInput As DefaultBoolean = DefaultBoolean.Default

        Public Property MaxLength As Integer
            Get
                Return _maxLength
            End Get
            Set(value As Integer)
                _maxLength = value : OnPropertiesChanged()
            End Set
        End Property

        Public Property CharacterCasing As CharacterCasing
            Get
                Return _casing
            End Get
            Set(value As CharacterCasing)
                _casing = value : OnPropertiesChanged()
            End Set
        End Property

        Public Property PasswordChar As Char
            Get
                Return _pwd
            End Get
            Set(value As Char)
                _pwd = value : OnPropertiesChanged()
            End Set
        End Property
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Mask

    Public Enum MaskType
        None
        DateTime
        DateTimeAdvancingCaret
        Numeric
        RegEx
        Regular
        Simple
        Custom
    End Enum

    Public Class MaskProperties
        Public Property MaskType As MaskType
        Public Property EditMask As String = ""
        Public Property UseMaskAsDisplayFormat As Boolean
    End Class

End Namespace
