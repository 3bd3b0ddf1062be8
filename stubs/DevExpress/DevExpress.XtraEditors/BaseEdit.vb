' Stand-in for DevExpress (XtraEditors library): BaseControl, BaseEdit (EditValue, EditValueChanged, Properties) and TextEdit.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    Public Interface IStyleController
    End Interface

    Public Class BaseControl
        Inherits Control
        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public Property StyleController As IStyleController
        Public Property ToolTip As String
        Public Property ToolTipTitle As String
        Public Property SuperTip As SuperToolTip
        Public Property ToolTipController As ToolTipController
    End Class

    ''' <summary>
    ''' An editor: a WinForms control inside (Inner) takes the input; EditValue holds the value,
    ''' EditValueChanged fires when it changes, Properties holds the designer's settings.
    ''' </summary>
    Public Class BaseEdit
        Inherits BaseControl
        Private ReadOnly _props As RepositoryItem
        Private _value As Object
        Private _focused As Boolean
        Private _passing As Boolean
        Protected ReadOnly Inner As Control
        Protected Showing As Boolean
        Public Event EditValueChanged As EventHandler
        Public Event EditValueChanging As ChangingEventHandler
        Public Event InvalidValue As InvalidValueExceptionEventHandler
        <ThreadStatic> Friend Shared PendingProperties As RepositoryItem

        Public Sub New()
            _props = If(PendingProperties, CreateProperties())
            _props.OwnerEdit = Me
            Inner = CreateInner()
            If Inner IsNot Nothing Then
                Inner.Dock = DockStyle.Fill
                Controls.Add(Inner)
                SetStyle(ControlStyles.Selectable, False)
                AddHandler Inner.KeyDown, AddressOf InnerKeyDown
                AddHandler Inner.KeyPress, Sub(s, e) OnKeyPress(e)
                AddHandler Inner.KeyUp, Sub(s, e) OnKeyUp(e)
                AddHandler Inner.Click, Sub(s, e) OnClick(e)
                AddHandler Inner.DoubleClick, Sub(s, e) OnDoubleClick(e)
                AddHandler Inner.MouseDown, Sub(s, e) OnMouseDown(e)
                AddHandler Inner.MouseUp, Sub(s, e) OnMouseUp(e)
                AddHandler Inner.TextChanged, Sub(s, e) OnTextChanged(e)
                AddHandler Inner.GotFocus, Sub(s, e) SetFocused(True, e)
                AddHandler Inner.LostFocus, Sub(s, e) SetFocused(False, e)
            End If
            AddHandler _props.Appearance.Changed, Sub(s, e) ApplyAppearance()
        End Sub

        Protected Overridable Function CreateProperties() As RepositoryItem
            Return New RepositoryItem
        End Function

        Protected Overridable Function CreateInner() As Control
            Return Nothing
        End Function

        ''' <summary>The size of an editor whose code sets none (or only its width).</summary>
        Protected Overrides ReadOnly Property DefaultSize As Size
            Get
                Return New Size(100, 20)
            End Get
        End Property

        Public ReadOnly Property Properties As RepositoryItem
            Get
                Return _props
            End Get
        End Property

        Public Property EnterMoveNextControl As Boolean
        Public Property MenuManager As IDXMenuManager
        Public Property IsModified As Boolean
        Public Property ErrorText As String

        Public Overridable Property EditValue As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                SetEditValue(value, True)
            End Set
        End Property

        ''' <summary>Stores a new value; showIt puts it on the inner control (False when the user typed it there).</summary>
        Protected Sub SetEditValue(value As Object, showIt As Boolean)
            If Object.Equals(_value, value) Then Return
            If Loading Then
                _value = value
                If showIt Then ShowValue()
                Return
            End If
            Dim e As New ChangingEventArgs(_value, value)
            RaiseEvent EditValueChanging(Me, e)
            If e.Cancel Then
                ShowValue()
                Return
            End If
            _value = e.NewValue
            If showIt Then ShowValue() Else IsModified = True
            OnEditValueChanged()
        End Sub

        Protected ReadOnly Property Loading As Boolean
            Get
                Return _props.IsLoading
            End Get
        End Property

        ''' <summary>Sets the starting value without events.</summary>
        Protected Sub InitEditValue(value As Object)
            _value = value
            ShowValue()
        End Sub

        Protected Overridable Sub OnEditValueChanged()
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            _props.RaiseEditValueChanged(Me)
        End Sub

        ''' <summary>Puts EditValue on the inner control.</summary>
        Protected Overridable Sub ShowValue()
            If Inner Is Nothing Then Return
            Showing = True
            Try
                Inner.Text = _props.GetDisplayText(_value)
            Finally
                Showing = False
            End Try
        End Sub

        Public Overrides Property Text As String
            Get
                Return If(Inner Is Nothing, MyBase.Text, Inner.Text)
            End Get
            Set(value As String)
                If Inner Is Nothing Then MyBase.Text = value Else Inner.Text = value
            End Set
        End Property

        Public Overrides ReadOnly Property Focused As Boolean
            Get
                Return MyBase.Focused OrElse (Inner IsNot Nothing AndAlso Inner.Focused)
            End Get
        End Property

        ''' <summary>Selects all the text of the editor's box.</summary>
        Public Sub SelectAll()
            If TypeOf Inner Is TextBoxBase OrElse TypeOf Inner Is ComboBox Then CObj(Inner).SelectAll()
        End Sub

        Public Function DoValidate() As Boolean
            Dim e As New CancelEventArgs
            OnValidating(e)
            If Not e.Cancel Then OnValidated(EventArgs.Empty)
            Return Not e.Cancel
        End Function

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            _props.RaiseKey(Me, e, Nothing, Nothing)
        End Sub

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            _props.RaiseKey(Me, Nothing, e, Nothing)
        End Sub

        Protected Overrides Sub OnKeyUp(e As KeyEventArgs)
            MyBase.OnKeyUp(e)
            _props.RaiseKey(Me, Nothing, Nothing, e)
        End Sub

        ''' <summary>A refused value (Validating cancelled) raises InvalidValue with ErrorText.</summary>
        Protected Overrides Sub OnValidating(e As CancelEventArgs)
            MyBase.OnValidating(e)
            If e.Cancel Then RaiseEvent InvalidValue(Me, New InvalidValueExceptionEventArgs(ErrorText, EditValue))
        End Sub

        ''' <summary>The editor's own focus passes to its box, whose focus raises the editor's GotFocus and LostFocus.</summary>
        Protected Overrides Sub OnGotFocus(e As EventArgs)
            If Inner Is Nothing OrElse Not Inner.CanFocus Then MyBase.OnGotFocus(e) : Return
            _passing = True
            Inner.Focus()
            _passing = False
        End Sub

        ''' <summary>The editor was entered as it took the focus it passes to its box: not entered again.</summary>
        Protected Overrides Sub OnEnter(e As EventArgs)
            If Not _passing Then MyBase.OnEnter(e)
        End Sub

        Protected Overrides Sub OnLostFocus(e As EventArgs)
            If Inner Is Nothing OrElse Not Inner.CanFocus Then MyBase.OnLostFocus(e)
        End Sub

        ''' <summary>Focuses the editor's box (an editor whose box has focus stays as it is).</summary>
        Public Shadows Function Focus() As Boolean
            If Inner Is Nothing OrElse Not Inner.CanFocus Then Return MyBase.Focus()
            Return Inner.Focused OrElse Inner.Focus()
        End Function

        Protected Overrides Sub [Select](directed As Boolean, forward As Boolean)
            If Inner IsNot Nothing Then Inner.Select() Else MyBase.Select(directed, forward)
        End Sub

        Private Sub InnerKeyDown(sender As Object, e As KeyEventArgs)
            OnKeyDown(e)
            Dim memo = TypeOf Inner Is TextBox AndAlso DirectCast(Inner, TextBox).AcceptsReturn
            If EnterMoveNextControl AndAlso e.KeyCode = Keys.Enter AndAlso Not e.Handled AndAlso Not memo Then
                e.Handled = True : e.SuppressKeyPress = True
                Dim f = FindForm()
                If f IsNot Nothing Then f.SelectNextControl(Inner, True, True, True, True)
            End If
        End Sub

        Private Sub SetFocused(value As Boolean, e As EventArgs)
            If _focused = value Then Return
            _focused = value
            ApplyAppearance()
            If value Then MyBase.OnGotFocus(e) Else MyBase.OnLostFocus(e)
        End Sub

        ''' <summary>Called when Properties change: applies them to the inner control.</summary>
        Friend Overridable Sub PropertiesChanged()
            ApplyAppearance()
        End Sub

        Protected Sub ApplyAppearance()
            Dim p = _props
            p.Appearance.ApplyTo(Me)
            If Inner Is Nothing Then Return
            Dim a As AppearanceObject = If(_focused AndAlso p.AppearanceFocused.Options.UseBackColor, p.AppearanceFocused,
                                        If(p.ReadOnly AndAlso p.AppearanceReadOnly.Options.UseBackColor, p.AppearanceReadOnly, p.Appearance))
            If a.Options.UseBackColor AndAlso a.BackColor.A = 255 Then Inner.ResetBackColor() : Inner.BackColor = a.BackColor Else Inner.ResetBackColor()
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            PropertiesChanged()
        End Sub
    End Class

    Public Class TextEdit
        Inherits BaseEdit

        Public Sub New()
            AddHandler Inner.TextChanged, Sub(s, e) If Not Showing Then OnInnerTextChanged()
        End Sub

        ''' <summary>The user changed the text: it becomes the value.</summary>
        Protected Overridable Sub OnInnerTextChanged()
            SetEditValue(Inner.Text, False)
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemTextEdit
        End Function

        Protected Overrides Function CreateInner() As Control
            Return New TextBox With {.BorderStyle = BorderStyle.Fixed3D}
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemTextEdit)
            End Get
        End Property

        Friend Overrides Sub PropertiesChanged()
            MyBase.PropertiesChanged()
            Dim b = TryCast(Inner, TextBoxBase)
            If b Is Nothing Then Return
            b.ReadOnly = Properties.ReadOnly
            b.MaxLength = If(Properties.MaxLength > 0, Properties.MaxLength, 32767)
            b.HideSelection = Properties.HideSelection
            Dim t = TryCast(b, TextBox)
            If t IsNot Nothing Then
                Dim h = Properties.Appearance.TextOptions.HAlignment
                t.TextAlign = If(h = HorzAlignment.Far, HorizontalAlignment.Right, If(h = HorzAlignment.Center, HorizontalAlignment.Center, HorizontalAlignment.Left))
                t.CharacterCasing = Properties.CharacterCasing
                t.PasswordChar = Properties.PasswordChar
                t.UseSystemPasswordChar = Properties.UseSystemPasswordChar
            End If
        End Sub

        Public Property SelectionStart As Integer
            Get
                Return CObj(Inner).SelectionStart
            End Get
            Set(value As Integer)
                CObj(Inner).SelectionStart = value
            End Set
        End Property

        Public Property SelectionLength As Integer
            Get
                Return CObj(Inner).SelectionLength
            End Get
            Set(value As Integer)
                CObj(Inner).SelectionLength = value
            End Set
        End Property

        Public Property SelectedText As String
            Get
                Return CObj(Inner).SelectedText
            End Get
            Set(value As String)
                CObj(Inner).SelectedText = value
            End Set
        End Property
    End Class

End Namespace
