' Stand-in for DevExpress (XtraEditors library): button, popup, combo, look-up, date, time, spin, memo, check, radio, picture and progress editors.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    ''' <summary>A text editor with the Properties.Buttons shown at its right; a click raises ButtonClick.</summary>
    Public Class ButtonEdit
        Inherits TextEdit
        Private shown As List(Of Control)
        Public Event ButtonClick As ButtonPressedEventHandler
        Public Event ButtonPressed As ButtonPressedEventHandler

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemButtonEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemButtonEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemButtonEdit)
            End Get
        End Property

        Friend Overrides Sub PropertiesChanged()
            MyBase.PropertiesChanged()
            Dim tb = TryCast(Inner, TextBox)
            If tb Is Nothing Then Return
            tb.ReadOnly = Properties.ReadOnly OrElse Properties.TextEditStyle <> TextEditStyles.Standard
            tb.Visible = Properties.TextEditStyle <> TextEditStyles.HideTextEditor
            If shown IsNot Nothing Then
                For Each c In shown
                    c.Dispose()
                Next
            End If
            shown = New List(Of Control)
            For Each b In Properties.Buttons
                If Not b.Visible Then Continue For
                Dim eb = b
                Dim btn As New Button With {.Image = b.Image, .Width = If(b.Width > 0, b.Width, 20),
                    .Dock = If(tb.Visible, DockStyle.Right, DockStyle.Fill), .Enabled = b.Enabled, .TabStop = False}
                Dim caption = If(b.Caption <> "", b.Caption, Glyph(b.Kind))
                AddHandler btn.Paint, Sub(s, e) TextRenderer.DrawText(e.Graphics, caption, btn.Font, btn.ClientRectangle, btn.ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.NoPadding)
                AddHandler btn.Click, Sub(s, e) PerformClick(eb)
                Controls.Add(btn)
                shown.Add(btn)
            Next
        End Sub

        Private Shared Function Glyph(kind As ButtonPredefines) As String
            Select Case kind
                Case ButtonPredefines.Combo, ButtonPredefines.Down, ButtonPredefines.DropDown, ButtonPredefines.SpinDown : Return "v"
                Case ButtonPredefines.Up, ButtonPredefines.SpinUp : Return "^"
                Case ButtonPredefines.Right, ButtonPredefines.SpinRight, ButtonPredefines.Redo : Return ">"
                Case ButtonPredefines.Left, ButtonPredefines.SpinLeft, ButtonPredefines.Undo : Return "<"
                Case ButtonPredefines.Delete, ButtonPredefines.Close, ButtonPredefines.Clear : Return "x"
                Case ButtonPredefines.Plus : Return "+"
                Case ButtonPredefines.Minus : Return "-"
                Case ButtonPredefines.OK : Return "OK"
                Case ButtonPredefines.Search : Return "?"
                Case ButtonPredefines.Glyph : Return ""
                Case Else : Return "..."
            End Select
        End Function

        ''' <summary>Acts as a click on one of the buttons.</summary>
        Public Overridable Sub PerformClick(button As EditorButton)
            Dim e As New ButtonPressedEventArgs(button)
            RaiseEvent ButtonPressed(Me, e)
            Properties.RaiseButtonPressed(e)
            RaiseEvent ButtonClick(Me, e)
            Properties.RaiseButtonClick(e)
        End Sub
    End Class

    ''' <summary>A button editor whose drop-down button opens a popup control.</summary>
    Public Class PopupBaseEdit
        Inherits ButtonEdit
        Private drop As ToolStripDropDown
        Public Event QueryPopUp As CancelEventHandler
        Public Event Popup As EventHandler
        Public Event Closed As EventHandler

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemPopupBase
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemPopupBase
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemPopupBase)
            End Get
        End Property

        Public Overrides Sub PerformClick(button As EditorButton)
            MyBase.PerformClick(button)
            If button.Kind = ButtonPredefines.Combo OrElse button.Kind = ButtonPredefines.DropDown Then ShowPopup()
        End Sub

        ''' <summary>The inner ComboBox of the editors that pick from a list.</summary>
        Protected ReadOnly Property Combo As ComboBox
            Get
                Return TryCast(Inner, ComboBox)
            End Get
        End Property

        ''' <summary>The control the popup shows (none by default).</summary>
        Protected Overridable Function CreatePopupControl() As Control
            Return Nothing
        End Function

        Public ReadOnly Property IsPopupOpen As Boolean
            Get
                Return drop IsNot Nothing AndAlso drop.Visible
            End Get
        End Property

        Public Sub ShowPopup()
            Dim ce As New CancelEventArgs
            RaiseEvent QueryPopUp(Me, ce)
            If ce.Cancel OrElse Properties.ReadOnly Then Return
            Dim c = CreatePopupControl()
            If c Is Nothing Then Return
            drop = New ToolStripDropDown With {.Padding = Padding.Empty}
            drop.Items.Add(New ToolStripControlHost(c) With {.Margin = Padding.Empty, .Padding = Padding.Empty})
            AddHandler drop.Closed, Sub(s, e) RaiseEvent Closed(Me, EventArgs.Empty)
            drop.Show(Me, New Point(0, Height))
            RaiseEvent Popup(Me, EventArgs.Empty)
        End Sub

        Public Sub ClosePopup()
            If drop IsNot Nothing Then drop.Close()
        End Sub
    End Class

    ''' <summary>Picks EditValue from Properties.Items in a WinForms ComboBox, or takes typed text.</summary>
    Public Class ComboBoxEdit
        Inherits PopupBaseEdit
        Private shownItems As Object() = {}
        Public Event SelectedIndexChanged As EventHandler
        Public Event SelectedValueChanged As EventHandler

        Public Sub New()
            AddHandler Combo.SelectedIndexChanged, AddressOf ComboIndexChanged
        End Sub

        Protected Overrides Function CreateInner() As Control
            Return New ComboBox
        End Function

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemComboBox
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemComboBox)
            End Get
        End Property

        Friend Overrides Sub PropertiesChanged()
            MyBase.PropertiesChanged()
            Dim p = Properties
            Combo.DropDownStyle = If(p.TextEditStyle = TextEditStyles.Standard AndAlso Not p.ReadOnly, ComboBoxStyle.DropDown, ComboBoxStyle.DropDownList)
            Combo.MaxDropDownItems = Math.Max(1, p.DropDownRows)
            If Not p.Items.SequenceEqual(shownItems) Then
                shownItems = p.Items.ToArray()
                Showing = True
                Combo.Items.Clear()
                Combo.Items.AddRange(shownItems)
                Showing = False
                ShowValue()
            End If
        End Sub

        Private Function IndexOfValue(value As Object) As Integer
            For i = 0 To shownItems.Length - 1
                If RepositoryItem.SameValue(shownItems(i), value) Then Return i
            Next
            Return -1
        End Function

        Protected Overrides Sub ShowValue()
            Showing = True
            Try
                Dim i = IndexOfValue(EditValue)
                If Combo.SelectedIndex <> i Then Combo.SelectedIndex = i
                If i < 0 AndAlso Combo.DropDownStyle = ComboBoxStyle.DropDown Then Combo.Text = Properties.GetDisplayText(EditValue)
            Finally
                Showing = False
            End Try
        End Sub

        Private Sub ComboIndexChanged(sender As Object, e As EventArgs)
            If Not Showing AndAlso Combo.SelectedIndex >= 0 Then SetEditValue(shownItems(Combo.SelectedIndex), False)
            If Loading Then Return
            RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            RaiseEvent SelectedValueChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnInnerTextChanged()
            If Combo.SelectedIndex < 0 Then SetEditValue(Combo.Text, False)
        End Sub

        Public Overrides Property Text As String
            Get
                If Combo.SelectedIndex < 0 AndAlso Combo.DropDownStyle = ComboBoxStyle.DropDownList Then Return Properties.GetDisplayText(EditValue)
                Return Combo.Text
            End Get
            Set(value As String)
                EditValue = value
            End Set
        End Property

        Public Property SelectedIndex As Integer
            Get
                Return IndexOfValue(EditValue)
            End Get
            Set(value As Integer)
                EditValue = If(value >= 0 AndAlso value < shownItems.Length, shownItems(value), Nothing)
            End Set
        End Property

        Public Property SelectedItem As Object
            Get
                Return EditValue
            End Get
            Set(value As Object)
                EditValue = value
            End Set
        End Property
    End Class

    ''' <summary>Picks a row of Properties.DataSource: shows its DisplayMember, EditValue is its ValueMember.</summary>
    Public Class LookUpEdit
        Inherits PopupBaseEdit
        Private rows As IList = New Object() {}
        Private watched As IBindingList

        Public Sub New()
            AddHandler Combo.SelectedIndexChanged, Sub(s, e) If Not Showing AndAlso Combo.SelectedIndex >= 0 Then SetEditValue(Properties.GetKeyValue(rows(Combo.SelectedIndex)), False)
        End Sub

        Protected Overrides Function CreateInner() As Control
            Return New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
        End Function

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemLookUpEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemLookUpEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemLookUpEdit)
            End Get
        End Property

        Friend Overrides Sub PropertiesChanged()
            MyBase.PropertiesChanged()
            Combo.Enabled = Not Properties.ReadOnly
            Dim list = Properties.GetRows()
            If watched IsNot list Then
                If watched IsNot Nothing Then RemoveHandler watched.ListChanged, AddressOf SourceChanged
                watched = TryCast(list, IBindingList)
                If watched IsNot Nothing Then AddHandler watched.ListChanged, AddressOf SourceChanged
            End If
            SourceChanged(Nothing, Nothing)
        End Sub

        Private Sub SourceChanged(sender As Object, e As ListChangedEventArgs)
            rows = Properties.GetRows()
            Showing = True
            Combo.Items.Clear()
            For Each r In rows
                Combo.Items.Add(Properties.GetRowText(r))
            Next
            Showing = False
            ShowValue()
        End Sub

        Public Property ItemIndex As Integer
            Get
                For i = 0 To rows.Count - 1
                    If RepositoryItem.SameValue(Properties.GetKeyValue(rows(i)), EditValue) Then Return i
                Next
                Return -1
            End Get
            Set(value As Integer)
                EditValue = If(value >= 0 AndAlso value < rows.Count, Properties.GetKeyValue(rows(value)), Nothing)
            End Set
        End Property

        Protected Overrides Sub ShowValue()
            Showing = True
            Try
                Dim i = ItemIndex
                If i < Combo.Items.Count AndAlso Combo.SelectedIndex <> i Then Combo.SelectedIndex = i
            Finally
                Showing = False
            End Try
        End Sub

        Protected Overrides Sub OnInnerTextChanged()
        End Sub

        Public Overrides Property Text As String
            Get
                Return Properties.GetDisplayText(EditValue)
            End Get
            Set(value As String)
                For Each r In rows
                    If Properties.GetRowText(r) = value Then EditValue = Properties.GetKeyValue(r)
                Next
            End Set
        End Property

        Public Function GetSelectedDataRow() As Object
            Return Properties.GetDataSourceRowByKeyValue(EditValue)
        End Function

        Public Function GetColumnValue(fieldName As String) As Object
            Return RepositoryItemLookUpEdit.GetMember(GetSelectedDataRow(), fieldName)
        End Function
    End Class

    ''' <summary>A date typed as text or picked from a calendar; EditValue is a Date or Nothing.</summary>
    Public Class DateEdit
        Inherits PopupBaseEdit
        Public Event DateTimeChanged As EventHandler

        Public Sub New()
            AddHandler Inner.Leave, Sub(s, e) ParseTyped(True)
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemDateEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemDateEdit)
            End Get
        End Property

        Protected Overrides Sub OnInnerTextChanged()
            ParseTyped(False)
        End Sub

        ''' <summary>Takes the typed text as the date: while typing only a complete date in the display format, on leaving any date.</summary>
        Private Sub ParseTyped(leaving As Boolean)
            Dim t = Inner.Text.Trim(), d As Date
            If t = "" Then
                SetEditValue(Nothing, False)
            ElseIf t <> Properties.GetDisplayText(EditValue) AndAlso (Date.TryParseExact(t, DisplayPattern(), Nothing, Globalization.DateTimeStyles.None, d) OrElse (leaving AndAlso Date.TryParse(t, d))) Then
                SetEditValue(d, False)
            End If
            If leaving Then ShowValue()
        End Sub

        Private Function DisplayPattern() As String
            If Properties.DisplayFormat.FormatString <> "" Then Return Properties.DisplayFormat.FormatString
            If Properties.Mask.EditMask <> "" Then Return Properties.Mask.EditMask
            Return Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern
        End Function

        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            RaiseEvent DateTimeChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Function CreatePopupControl() As Control
            Dim cal As New MonthCalendar With {.MaxSelectionCount = 1}
            If TypeOf EditValue Is Date Then cal.SelectionStart = CDate(EditValue)
            AddHandler cal.DateSelected, Sub(s, e)
                                             EditValue = e.Start
                                             ClosePopup()
                                         End Sub
            Return cal
        End Function

        Public Property DateTime As Date
            Get
                Return If(TypeOf EditValue Is Date, CDate(EditValue), Date.MinValue)
            End Get
            Set(value As Date)
                EditValue = value
            End Set
        End Property
    End Class

    ''' <summary>A time typed as text; EditValue is a Date.</summary>
    Public Class TimeEdit
        Inherits ButtonEdit

        Public Sub New()
            InitEditValue(Date.Today)
            AddHandler Inner.Leave, Sub(s, e) ShowValue()
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemTimeEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemTimeEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemTimeEdit)
            End Get
        End Property

        Protected Overrides Sub OnInnerTextChanged()
            Dim d As Date
            If Date.TryParse(Inner.Text, d) Then SetEditValue(d, False)
        End Sub

        Public Property Time As Date
            Get
                Return If(TypeOf EditValue Is Date, CDate(EditValue), Date.MinValue)
            End Get
            Set(value As Date)
                EditValue = value
            End Set
        End Property
    End Class

    ''' <summary>A number typed as text or stepped with the Up/Down keys; EditValue is a Decimal.</summary>
    Public Class SpinEdit
        Inherits ButtonEdit

        Public Sub New()
            InitEditValue(0D)
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemSpinEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemSpinEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemSpinEdit)
            End Get
        End Property

        Protected Overrides Sub OnInnerTextChanged()
            Dim d As Decimal
            If Decimal.TryParse(Inner.Text, d) Then SetEditValue(d, False)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled OrElse Properties.ReadOnly Then Return
            If e.KeyCode = Keys.Up Then Value += Properties.Increment : e.Handled = True
            If e.KeyCode = Keys.Down Then Value -= Properties.Increment : e.Handled = True
        End Sub

        Public Property Value As Decimal
            Get
                Return If(EditValue Is Nothing OrElse IsDBNull(EditValue), 0D, Convert.ToDecimal(EditValue))
            End Get
            Set(value As Decimal)
                If Properties.MaxValue > Properties.MinValue Then value = Math.Min(Math.Max(value, Properties.MinValue), Properties.MaxValue)
                EditValue = value
            End Set
        End Property
    End Class

    Public Class MemoEdit
        Inherits TextEdit

        Protected Overrides Function CreateInner() As Control
            Return New TextBox With {.Multiline = True, .AcceptsReturn = True, .ScrollBars = ScrollBars.Vertical, .BorderStyle = BorderStyle.Fixed3D}
        End Function

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemMemoEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemMemoEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemMemoEdit)
            End Get
        End Property

        Public Property UseOptimizedRendering As Boolean

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Inner.Bounds = ClientRectangle ' Mono's dock layout keeps a text box at one line
        End Sub

        Friend Overrides Sub PropertiesChanged()
            MyBase.PropertiesChanged()
            Dim t = DirectCast(Inner, TextBox)
            t.ScrollBars = Properties.ScrollBars
            t.WordWrap = Properties.WordWrap
            t.AcceptsReturn = Properties.AcceptsReturn
            t.AcceptsTab = Properties.AcceptsTab
        End Sub
    End Class

    ''' <summary>A check box: EditValue is ValueChecked, ValueUnchecked or ValueGrayed of its Properties.</summary>
    Public Class CheckEdit
        Inherits BaseEdit
        Public Event CheckedChanged As EventHandler
        Public Event CheckStateChanged As EventHandler

        Public Sub New()
            InitEditValue(False)
            AddHandler Box.CheckStateChanged, AddressOf BoxChanged
        End Sub

        Protected Overrides Function CreateInner() As Control
            Return New CheckBox With {.Text = "Check"}
        End Function

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemCheckEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemCheckEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemCheckEdit)
            End Get
        End Property

        Private ReadOnly Property Box As CheckBox
            Get
                Return DirectCast(Inner, CheckBox)
            End Get
        End Property

        Friend Overrides Sub PropertiesChanged()
            MyBase.PropertiesChanged()
            Box.Text = Properties.Caption
            Box.AutoCheck = Not Properties.ReadOnly
            Box.ThreeState = Properties.AllowGrayed
        End Sub

        Protected Overrides Sub ShowValue()
            Showing = True
            Box.CheckState = Properties.GetCheckState(EditValue)
            Showing = False
        End Sub

        Private Sub BoxChanged(sender As Object, e As EventArgs)
            If Not Showing Then SetEditValue(Properties.GetValue(Box.CheckState), False)
            If Loading Then Return
            RaiseEvent CheckedChanged(Me, EventArgs.Empty)
            Properties.RaiseCheckedChanged(Me)
            RaiseEvent CheckStateChanged(Me, EventArgs.Empty)
        End Sub

        Public Property Checked As Boolean
            Get
                Return Box.CheckState = CheckState.Checked
            End Get
            Set(value As Boolean)
                CheckState = If(value, CheckState.Checked, CheckState.Unchecked)
            End Set
        End Property

        Public Property CheckState As CheckState
            Get
                Return Box.CheckState
            End Get
            Set(value As CheckState)
                EditValue = Properties.GetValue(value)
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return Properties.Caption
            End Get
            Set(value As String)
                Properties.Caption = value
            End Set
        End Property
    End Class

    ''' <summary>Radio buttons, one per Properties.Items entry; EditValue is the chosen item's Value.</summary>
    Public Class RadioGroup
        Inherits BaseEdit
        Private index As Integer = -1
        Private buttons As New List(Of RadioButton)
        Public Event SelectedIndexChanged As EventHandler

        Protected Overrides Function CreateInner() As Control
            Dim p As New Panel
            AddHandler p.Resize, Sub(s, e) Arrange()
            Return p
        End Function

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemRadioGroup
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemRadioGroup
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemRadioGroup)
            End Get
        End Property

        Friend Overrides Sub PropertiesChanged()
            MyBase.PropertiesChanged()
            If buttons.Select(Function(b) b.Tag).SequenceEqual(Properties.Items) Then Return
            For Each b In buttons
                b.Dispose()
            Next
            buttons.Clear()
            For Each it In Properties.Items
                Dim b As New RadioButton With {.Text = it.Description, .Tag = it, .Enabled = it.Enabled, .AutoCheck = False}
                AddHandler b.Click, Sub(s, e) If Not Properties.ReadOnly Then Pick(buttons.IndexOf(DirectCast(s, RadioButton)))
                buttons.Add(b)
                Inner.Controls.Add(b)
            Next
            Arrange()
            ShowValue()
        End Sub

        ''' <summary>Lays the buttons out in Columns columns (all in a row, or all in a column when the group is tall).</summary>
        Private Sub Arrange()
            If buttons Is Nothing OrElse buttons.Count = 0 Then Return
            Dim n = buttons.Count
            Dim cols = If(Properties.Columns > 0, Properties.Columns, If(Inner.Height >= n * 20 AndAlso Inner.Height > Inner.Width \ 2, 1, n))
            Dim rowsCount = (n + cols - 1) \ cols
            Dim w = Inner.ClientSize.Width \ cols, h = Inner.ClientSize.Height \ rowsCount
            For i = 0 To n - 1
                buttons(i).SetBounds((i Mod cols) * w + 2, (i \ cols) * h, w - 2, h)
            Next
        End Sub

        Private Sub Pick(i As Integer)
            Dim changed = i <> index
            index = i
            SetEditValue(If(i >= 0, Properties.Items(i).Value, Nothing), True)
            ShowValue()
            If changed AndAlso Not Loading Then RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub ShowValue()
            If index < 0 OrElse index >= Properties.Items.Count OrElse Not RepositoryItem.SameValue(Properties.Items(index).Value, EditValue) Then
                index = -1
                For i = 0 To Properties.Items.Count - 1
                    If RepositoryItem.SameValue(Properties.Items(i).Value, EditValue) Then index = i : Exit For
                Next
            End If
            For i = 0 To buttons.Count - 1
                buttons(i).Checked = i = index
            Next
        End Sub

        Public Property SelectedIndex As Integer
            Get
                Return index
            End Get
            Set(value As Integer)
                Pick(value)
            End Set
        End Property
    End Class

    ''' <summary>Shows an image; EditValue is an Image or the bytes of one.</summary>
    Public Class PictureEdit
        Inherits BaseEdit

        Protected Overrides Function CreateInner() As Control
            Return New PictureBox
        End Function

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemPictureEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemPictureEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemPictureEdit)
            End Get
        End Property

        Private ReadOnly Property Box As PictureBox
            Get
                Return DirectCast(Inner, PictureBox)
            End Get
        End Property

        Friend Overrides Sub PropertiesChanged()
            MyBase.PropertiesChanged()
            Select Case Properties.SizeMode
                Case PictureSizeMode.Clip : Box.SizeMode = PictureBoxSizeMode.Normal
                Case PictureSizeMode.Zoom, PictureSizeMode.Squeeze : Box.SizeMode = PictureBoxSizeMode.Zoom
                Case Else : Box.SizeMode = PictureBoxSizeMode.StretchImage
            End Select
        End Sub

        Protected Overrides Sub ShowValue()
            Dim v = EditValue
            If TypeOf v Is Byte() Then
                Try
                    v = Image.FromStream(New IO.MemoryStream(DirectCast(v, Byte())))
                Catch ex As ArgumentException
                    v = Nothing
                End Try
            End If
            Box.Image = TryCast(v, Image)
        End Sub

        Public Property Image As Image
            Get
                Return Box.Image
            End Get
            Set(value As Image)
                EditValue = value
            End Set
        End Property

        ''' <summary>Loads the image of a file or address in the background; it becomes EditValue when loaded.</summary>
        Public Sub LoadAsync(url As String)
            Dim pb As New PictureBox
            AddHandler pb.LoadCompleted, Sub(s, e) If e.Error Is Nothing AndAlso Not e.Cancelled Then EditValue = pb.Image
            pb.LoadAsync(url)
        End Sub
    End Class

    ''' <summary>A progress bar; EditValue is its Position.</summary>
    Public Class ProgressBarControl
        Inherits BaseEdit

        Public Sub New()
            InitEditValue(0)
        End Sub

        Protected Overrides Function CreateInner() As Control
            Return New ProgressBar
        End Function

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemProgressBar
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemProgressBar
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemProgressBar)
            End Get
        End Property

        Public Property ShowProgressInTaskBar As Boolean

        Private ReadOnly Property Bar As ProgressBar
            Get
                Return DirectCast(Inner, ProgressBar)
            End Get
        End Property

        Friend Overrides Sub PropertiesChanged()
            MyBase.PropertiesChanged()
            Bar.Minimum = Properties.Minimum
            Bar.Maximum = Math.Max(Properties.Minimum, Properties.Maximum)
            ShowValue()
        End Sub

        Protected Overrides Sub ShowValue()
            Bar.Value = Math.Min(Math.Max(Position, Bar.Minimum), Bar.Maximum)
        End Sub

        Public Property Position As Integer
            Get
                Return If(EditValue Is Nothing OrElse IsDBNull(EditValue), 0, Convert.ToInt32(EditValue))
            End Get
            Set(value As Integer)
                EditValue = value
            End Set
        End Property

        Public Sub Increment(value As Integer)
            Position += value
        End Sub

        Public Sub PerformStep()
            Position += Properties.Step
        End Sub
    End Class

    ''' <summary>A moving progress bar; EditValue is its caption.</summary>
    Public Class MarqueeProgressBarControl
        Inherits BaseEdit

        Protected Overrides Function CreateInner() As Control
            Return New ProgressBar With {.Style = ProgressBarStyle.Marquee}
        End Function

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemMarqueeProgressBar
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemMarqueeProgressBar
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemMarqueeProgressBar)
            End Get
        End Property

        Friend Overrides Sub PropertiesChanged()
            MyBase.PropertiesChanged()
            Dim b = DirectCast(Inner, ProgressBar)
            b.Style = If(Properties.Stopped, ProgressBarStyle.Blocks, ProgressBarStyle.Marquee)
            b.MarqueeAnimationSpeed = Properties.MarqueeAnimationSpeed
        End Sub

        Protected Overrides Sub ShowValue()
        End Sub
    End Class

    ''' <summary>A button that stays pressed: Checked toggles on click; buttons of one GroupIndex exclude each other.</summary>
    Public Class CheckButton
        Inherits SimpleButton
        Private _checked As Boolean
        Public Event CheckedChanged As EventHandler
        Public Property GroupIndex As Integer = -1
        Public Property AllowAllUnchecked As Boolean

        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                If value = _checked Then Return
                _checked = value
                BackColor = If(value, SystemColors.ControlDark, SystemColors.Control)
                If value AndAlso GroupIndex >= 0 AndAlso Parent IsNot Nothing Then
                    For Each b In Parent.Controls.OfType(Of CheckButton)()
                        If b IsNot Me AndAlso b.GroupIndex = GroupIndex Then b.Checked = False
                    Next
                End If
                RaiseEvent CheckedChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            If Not (_checked AndAlso GroupIndex >= 0 AndAlso Not AllowAllUnchecked) Then Checked = Not _checked
            MyBase.OnClick(e)
        End Sub
    End Class

    ''' <summary>Two panels side by side (Horizontal) or one above the other.</summary>
    Public Class SplitContainerControl
        Inherits SplitContainer
        Public Shadows Property BorderStyle As BorderStyles
        Public ReadOnly Property LookAndFeel As New LookAndFeel.UserLookAndFeel

        Public Property Horizontal As Boolean
            Get
                Return Orientation = Orientation.Vertical
            End Get
            Set(value As Boolean)
                Orientation = If(value, Orientation.Vertical, Orientation.Horizontal)
            End Set
        End Property

        Public Property SplitterPosition As Integer
            Get
                Return SplitterDistance
            End Get
            Set(value As Integer)
                Try
                    SplitterDistance = value
                Catch ex As ArgumentException
                    ' the size is not set yet: keeps the distance it has
                End Try
            End Set
        End Property
    End Class

End Namespace
