' Stand-in for DevExpress (XtraEditors library): the repository items of the button, popup, look-up, date, check, radio, picture and progress editors.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit
        Private _style As TextEditStyles
        Public Event ButtonClick As ButtonPressedEventHandler
        Public Event ButtonPressed As ButtonPressedEventHandler
        Public ReadOnly Property Buttons As New EditorButtonCollection
        Public Property ButtonsStyle As BorderStyles
        Private _defaultButton As EditorButton
        ''' <summary>A new item has one button (a drop-down one for popup editors); buttons the designer adds replace it.</summary>
        Public Sub New()
            _defaultButton = New EditorButton(If(TypeOf Me Is RepositoryItemPopupBase, ButtonPredefines.Combo, ButtonPredefines.Ellipsis))
            Buttons.Add(_defaultButton)
            AddHandler Buttons.Changed, Sub(s, e)
                                            If IsLoading AndAlso _defaultButton IsNot Nothing AndAlso Buttons.Count > 1 AndAlso Buttons(0) Is _defaultButton Then
                                                _defaultButton = Nothing
                                                Buttons.RemoveAt(0)
                                            End If
                                            OnPropertiesChanged()
                                        End Sub
        End Sub
        Public Property TextEditStyle As TextEditStyles
            Get
                Return _style
            End Get
            Set(value As TextEditStyles)
                _style = value : OnPropertiesChanged()
            End Set
        End Property
        Public Sub RaiseButtonClick(e As ButtonPressedEventArgs)
            RaiseEvent ButtonClick(If(OwnerEdit, CObj(Me)), e)
        End Sub
        Public Sub RaiseButtonPressed(e As ButtonPressedEventArgs)
            RaiseEvent ButtonPressed(If(OwnerEdit, CObj(Me)), e)
        End Sub
        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return NameOf(ButtonEdit)
            End Get
        End Property
    End Class

    Public Class RepositoryItemPopupBase
        Inherits RepositoryItemButtonEdit
        Public ReadOnly Property AppearanceDropDown As New AppearanceObject
        Public Property PopupSizeable As Boolean
        Public Property ShowPopupShadow As Boolean = True
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemPopupBase
        Public ReadOnly Property Items As New ComboBoxItemCollection
        Public Property DropDownRows As Integer = 7
        Public Property AutoComplete As Boolean = True
        Public Property Sorted As Boolean
        Public Sub New()
            AddHandler Items.Changed, Sub(s, e) OnPropertiesChanged()
        End Sub
        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return NameOf(ComboBoxEdit)
            End Get
        End Property
    End Class

    ''' <summary>A look-up: EditValue is a row's ValueMember, the text its DisplayMember, rows read from DataSource.</summary>
    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemPopupBase
        Private _source As Object, _value, _display As String
        Public ReadOnly Property Columns As New LookUpColumnInfoCollection
        Public Property SearchMode As SearchMode
        Public Property AutoSearchColumnIndex As Integer
        Public Property BestFitMode As BestFitMode
        Public Property ShowHeader As Boolean = True
        Public Property ShowFooter As Boolean = True
        Public Property DropDownRows As Integer = 7
        Public Property PopupWidth As Integer

        Public Property DataSource As Object
            Get
                Return _source
            End Get
            Set(value As Object)
                _source = value : OnPropertiesChanged()
            End Set
        End Property

        Public Property ValueMember As String
            Get
                Return _value
            End Get
            Set(value As String)
                _value = value : OnPropertiesChanged()
            End Set
        End Property

        Public Property DisplayMember As String
            Get
                Return _display
            End Get
            Set(value As String)
                _display = value : OnPropertiesChanged()
            End Set
        End Property

        ''' <summary>The rows of DataSource (a DataTable gives its DataRowViews).</summary>
        Public Function GetRows() As IList
            If _source Is Nothing Then Return New Object() {}
            Return ListBindingHelper.GetList(_source)
        End Function

        Public Shared Function GetMember(row As Object, member As String) As Object
            If row Is Nothing OrElse String.IsNullOrEmpty(member) Then Return row
            Dim drv = TryCast(row, DataRowView)
            If drv IsNot Nothing Then Return drv(member)
            Dim p = TypeDescriptor.GetProperties(row)(member)
            Return If(p Is Nothing, Nothing, p.GetValue(row))
        End Function

        Public Function GetKeyValue(row As Object) As Object
            Return GetMember(row, If(String.IsNullOrEmpty(_value), _display, _value))
        End Function

        Public Function GetRowText(row As Object) As String
            Return Convert.ToString(GetMember(row, If(String.IsNullOrEmpty(_display), _value, _display)))
        End Function

        Public Function GetDataSourceRowByKeyValue(keyValue As Object) As Object
            For Each r In GetRows()
                If SameValue(GetKeyValue(r), keyValue) Then Return r
            Next
            Return Nothing
        End Function

        Public Overrides Function GetDisplayText(value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return NullText
            Dim r = GetDataSourceRowByKeyValue(value)
            Return If(r Is Nothing, "", GetRowText(r))
        End Function

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return NameOf(LookUpEdit)
            End Get
        End Property
    End Class

    Public Class RepositoryItemTimeEdit
        Inherits RepositoryItemButtonEdit
        Public Overrides Function GetDisplayText(value As Object) As String
            If TypeOf value Is Date AndAlso DisplayFormat.FormatString = "" Then Return CDate(value).ToString(If(Mask.EditMask <> "", Mask.EditMask, "T"))
            Return MyBase.GetDisplayText(value)
        End Function
        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return NameOf(TimeEdit)
            End Get
        End Property
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemPopupBase
        Public ReadOnly Property CalendarTimeProperties As New RepositoryItemTimeEdit
        Public Property VistaDisplayMode As DefaultBoolean
        Public Property VistaEditTime As DefaultBoolean
        Public Property MinValue As Date
        Public Property MaxValue As Date
        Public Property NullDate As Object
        Public Overrides Function GetDisplayText(value As Object) As String
            If TypeOf value Is Date AndAlso DisplayFormat.FormatString = "" Then Return CDate(value).ToString(If(Mask.EditMask <> "", Mask.EditMask, "d"))
            Return MyBase.GetDisplayText(value)
        End Function
        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return NameOf(DateEdit)
            End Get
        End Property
    End Class

    Public Class RepositoryItemSpinEdit
        Inherits RepositoryItemButtonEdit
        Public Property MinValue As Decimal
        Public Property MaxValue As Decimal
        Public Property Increment As Decimal = 1D
        Public Property IsFloatValue As Boolean = True
        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return NameOf(SpinEdit)
            End Get
        End Property
    End Class

    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit
        Public Property ScrollBars As ScrollBars = ScrollBars.Vertical
        Public Property WordWrap As Boolean = True
        Public Property AcceptsReturn As Boolean = True
        Public Property AcceptsTab As Boolean
        Public Property LinesCount As Integer
        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return NameOf(MemoEdit)
            End Get
        End Property
    End Class

    Public Class RepositoryItemMemoExEdit
        Inherits RepositoryItemPopupBase
        Public Property ScrollBars As ScrollBars = ScrollBars.Vertical
        Public Property WordWrap As Boolean = True
        Public Property ShowIcon As Boolean = True
        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return NameOf(MemoEdit)
            End Get
        End Property
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
        Private _caption As String = "Check"
        Public Event CheckedChanged As EventHandler
        Public Property ValueChecked As Object = True
        Public Property ValueUnchecked As Object = False
        Public Property ValueGrayed As Object
        Public Property AllowGrayed As Boolean
        Public Property GlyphAlignment As HorzAlignment

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value : OnPropertiesChanged()
            End Set
        End Property

        ''' <summary>The check state a value stands for.</summary>
        Public Function GetCheckState(value As Object) As CheckState
            If SameValue(value, ValueChecked) Then Return CheckState.Checked
            If SameValue(value, ValueUnchecked) Then Return CheckState.Unchecked
            If TypeOf value Is Boolean Then Return If(CBool(value), CheckState.Checked, CheckState.Unchecked)
            Return If(AllowGrayed, CheckState.Indeterminate, CheckState.Unchecked)
        End Function

        Friend Sub RaiseCheckedChanged(sender As Object)
            RaiseEvent CheckedChanged(sender, EventArgs.Empty)
        End Sub

        Public Function GetValue(state As CheckState) As Object
            Return If(state = CheckState.Checked, ValueChecked, If(state = CheckState.Unchecked, ValueUnchecked, ValueGrayed))
        End Function

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return NameOf(CheckEdit)
            End Get
        End Property
    End Class

    Public Class RepositoryItemRadioGroup
        Inherits RepositoryItem
        Public ReadOnly Property Items As New RadioGroupItemCollection
        Public Property Columns As Integer
        Public Property EnableFocusRect As Boolean
        Public Property GlyphAlignment As HorzAlignment
        Public Sub New()
            AddHandler Items.Changed, Sub(s, e) OnPropertiesChanged()
        End Sub
        Public Overrides Function GetDisplayText(value As Object) As String
            Dim i = Items.FirstOrDefault(Function(x) SameValue(x.Value, value))
            Return If(i Is Nothing, MyBase.GetDisplayText(value), i.Description)
        End Function
        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return NameOf(RadioGroup)
            End Get
        End Property
    End Class

    Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem
        Private _mode As PictureSizeMode
        Public Property ShowMenu As Boolean = True
        Public Property ShowScrollBars As Boolean
        Public Property PictureAlignment As ContentAlignment = ContentAlignment.MiddleCenter
        Public Property SizeMode As PictureSizeMode
            Get
                Return _mode
            End Get
            Set(value As PictureSizeMode)
                _mode = value : OnPropertiesChanged()
            End Set
        End Property
        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return NameOf(PictureEdit)
            End Get
        End Property
    End Class

    Public Class RepositoryItemBaseProgressBar
        Inherits RepositoryItem
        Public Property ShowTitle As Boolean
        Public Property TextOrientation As Utils.Drawing.TextOrientation
        Public Property ProgressViewStyle As ProgressViewStyle
        Public Property StartColor As Color
        Public Property EndColor As Color
    End Class

    Public Class RepositoryItemProgressBar
        Inherits RepositoryItemBaseProgressBar
        Private _min As Integer, _max As Integer = 100
        Public Property [Step] As Integer = 10
        Public Property PercentView As Boolean = True
        Public Property Minimum As Integer
            Get
                Return _min
            End Get
            Set(value As Integer)
                _min = value : OnPropertiesChanged()
            End Set
        End Property
        Public Property Maximum As Integer
            Get
                Return _max
            End Get
            Set(value As Integer)
                _max = value : OnPropertiesChanged()
            End Set
        End Property
        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return NameOf(ProgressBarControl)
            End Get
        End Property
    End Class

    Public Class RepositoryItemMarqueeProgressBar
        Inherits RepositoryItemBaseProgressBar
        Public Property MarqueeAnimationSpeed As Integer = 100
        Public Property Stopped As Boolean
        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return NameOf(MarqueeProgressBarControl)
            End Get
        End Property
    End Class

    Public Class RepositoryItemTrackBar
        Inherits RepositoryItem
        Public Property Minimum As Integer
        Public Property Maximum As Integer = 10
        Public Property SmallChange As Integer = 1
        Public Property LargeChange As Integer = 5
    End Class

    Public Class RepositoryItemZoomTrackBar
        Inherits RepositoryItemTrackBar
        Public Property Middle As Integer
    End Class

End Namespace
