' Stand-in for DevExpress (DevExpress.XtraEditors editors: BaseEdit, TextEdit, ButtonEdit, ComboBoxEdit, DateEdit, TimeEdit, MemoEdit), written for this program.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    ' Base of the editors: a Control holding an inner WinForms control, with EditValue and a Properties object.
    Public Class BaseEdit
        Inherits BaseControl
        Private _props As RepositoryItem
        Private _value As Object
        Private _fromInner As Boolean
        Protected Inner As Control
        Public Event EditValueChanged As EventHandler

        Public Sub New()
            SetStyle(ControlStyles.Selectable, True)
            TabStop = True
        End Sub

        Protected Overridable Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItem
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Properties As RepositoryItem
            Get
                If _props Is Nothing Then
                    _props = CreateRepositoryItem()
                    AddHandler _props.PropertiesChanged, Sub() OnPropertiesChanged()
                End If
                Return _props
            End Get
        End Property

        Public Property MenuManager As Object

        Public Property BorderStyle As BorderStyles
            Get
                Return Properties.BorderStyle
            End Get
            Set(value As BorderStyles)
                Properties.BorderStyle = value
            End Set
        End Property

        <Bindable(True), DefaultValue(CStr(Nothing))>
        Public Overridable Property EditValue As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                SetEditValue(value, False)
            End Set
        End Property

        ' Keeps the value; a value typed by the user is not written back to the inner control.
        Protected Sub SetEditValue(value As Object, fromUser As Boolean)
            If Object.Equals(value, _value) Then
                If Not fromUser Then UpdateDisplay()
                Return
            End If
            _value = value
            If Not fromUser Then UpdateDisplay()
            OnEditValueChanged()
        End Sub

        Protected Overridable Sub OnEditValueChanged()
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
        End Sub

        ' Shows EditValue in the inner control.
        Protected Overridable Sub UpdateDisplay()
        End Sub

        Protected Overridable Sub OnPropertiesChanged()
            ApplyProperties()
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            ApplyProperties()
        End Sub

        Protected Overridable Sub ApplyProperties()
            Dim ap = Properties.Appearance
            If ap.Options.UseFont AndAlso ap.Font IsNot Nothing OrElse ap.FontStyleDelta <> FontStyle.Regular Then
                Dim f = ap.GetFont(Font)
                If f IsNot Nothing Then Font = f
            End If
            If ap.Options.UseForeColor AndAlso Not ap.ForeColor.IsEmpty Then ForeColor = ap.ForeColor
            If ap.Options.UseBackColor AndAlso Not ap.BackColor.IsEmpty Then BackColor = ap.BackColor
        End Sub

        Private _normalBack As Color, _normalFore As Color, _normalFont As Font
        Private _focusApplied As Boolean

        ' Properties.AppearanceFocused is shown while the inner control has focus.
        Protected Sub ApplyFocusedAppearance(focused As Boolean)
            Dim af = Properties.AppearanceFocused
            Dim target As Control = If(Inner, CType(Me, Control))
            If focused Then
                If _focusApplied Then Return
                _normalBack = target.BackColor : _normalFore = target.ForeColor : _normalFont = target.Font
                _focusApplied = True
                If af.Options.UseBackColor AndAlso Not af.BackColor.IsEmpty Then SetColor(target, af.BackColor, True)
                If af.Options.UseForeColor AndAlso Not af.ForeColor.IsEmpty Then target.ForeColor = af.ForeColor
                If af.Options.UseFont AndAlso af.Font IsNot Nothing Then target.Font = af.Font
            ElseIf _focusApplied Then
                _focusApplied = False
                If af.Options.UseBackColor Then SetColor(target, _normalBack, True)
                If af.Options.UseForeColor Then target.ForeColor = _normalFore
                If af.Options.UseFont AndAlso _normalFont IsNot Nothing Then target.Font = _normalFont
            End If
        End Sub

        Private Shared Sub SetColor(c As Control, col As Color, back As Boolean)
            Try
                If back Then c.BackColor = col Else c.ForeColor = col
            Catch
                If back Then c.BackColor = Color.FromArgb(255, col)
            End Try
        End Sub

        ' Colors set on the editor go to the inner control; colors inherited from the parent do not.
        Public Overrides Property BackColor As Color
            Get
                Return MyBase.BackColor
            End Get
            Set(value As Color)
                Try
                    MyBase.BackColor = value
                Catch
                    MyBase.BackColor = Color.FromArgb(255, value)
                End Try
                If Inner IsNot Nothing Then SetColor(Inner, MyBase.BackColor, True)
            End Set
        End Property

        Public Overrides Property ForeColor As Color
            Get
                Return MyBase.ForeColor
            End Get
            Set(value As Color)
                MyBase.ForeColor = value
                If Inner IsNot Nothing Then Inner.ForeColor = value
            End Set
        End Property

        Protected Overrides Sub OnAppearanceChanged()
            Dim ap = Appearance
            If ap.Options.UseFont AndAlso ap.Font IsNot Nothing Then Font = ap.GetFont(Font)
            If ap.Options.UseForeColor AndAlso Not ap.ForeColor.IsEmpty Then ForeColor = ap.ForeColor
            If ap.Options.UseBackColor AndAlso Not ap.BackColor.IsEmpty Then BackColor = ap.BackColor
        End Sub

        ' Hooks the inner control so its input events come out of this control. The inner control is no tab
        ' stop of its own: the editor is one stop, and focus given to it passes to the inner control.
        Protected Sub AttachInner(c As Control)
            Inner = c
            c.Dock = DockStyle.Fill
            c.TabStop = False
            AddHandler c.KeyDown, Sub(s, e) OnKeyDown(e)
            AddHandler c.KeyUp, Sub(s, e) OnKeyUp(e)
            AddHandler c.KeyPress, Sub(s, e) OnKeyPress(e)
            AddHandler c.PreviewKeyDown, Sub(s, e) OnPreviewKeyDown(e)
            AddHandler c.Click, Sub(s, e) OnClick(e)
            AddHandler c.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler c.MouseDown, Sub(s, e) OnMouseDown(Translate(c, e))
            AddHandler c.MouseUp, Sub(s, e) OnMouseUp(Translate(c, e))
            AddHandler c.MouseClick, Sub(s, e) OnMouseClick(Translate(c, e))
            AddHandler c.MouseDoubleClick, Sub(s, e) OnMouseDoubleClick(Translate(c, e))
            AddHandler c.MouseMove, Sub(s, e) OnMouseMove(Translate(c, e))
            AddHandler c.MouseEnter, Sub(s, e) OnMouseEnter(e)
            AddHandler c.MouseLeave, Sub(s, e) OnMouseLeave(e)
            AddHandler c.MouseHover, Sub(s, e) OnMouseHover(e)
            AddHandler c.MouseWheel, Sub(s, e) OnMouseWheel(Translate(c, e))
            AddHandler c.GotFocus, Sub(s, e)
                                       ApplyFocusedAppearance(True)
                                       _fromInner = True
                                       Try
                                           OnGotFocus(e)
                                       Finally
                                           _fromInner = False
                                       End Try
                                   End Sub
            AddHandler c.LostFocus, Sub(s, e)
                                        ApplyFocusedAppearance(False)
                                        _fromInner = True
                                        Try
                                            OnLostFocus(e)
                                        Finally
                                            _fromInner = False
                                        End Try
                                    End Sub
            Controls.Add(c)
        End Sub

        Private Function Translate(c As Control, e As MouseEventArgs) As MouseEventArgs
            Return New MouseEventArgs(e.Button, e.Clicks, e.X + c.Left, e.Y + c.Top, e.Delta)
        End Function

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            If Not _fromInner AndAlso Inner IsNot Nothing AndAlso Inner.CanFocus Then
                Inner.Focus()
                Return
            End If
            MyBase.OnGotFocus(e)
        End Sub

        Private _entered As Boolean

        Protected Overrides Sub OnEnter(e As EventArgs)
            If _entered Then Return
            _entered = True
            MyBase.OnEnter(e)
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            If Not _entered Then Return
            _entered = False
            MyBase.OnLeave(e)
        End Sub

        Protected Overrides Sub OnLostFocus(e As EventArgs)
            If Not _fromInner AndAlso Inner IsNot Nothing Then Return
            MyBase.OnLostFocus(e)
        End Sub

        Public Overridable Property [ReadOnly] As Boolean
            Get
                Return Properties.ReadOnly
            End Get
            Set(value As Boolean)
                Properties.ReadOnly = value
            End Set
        End Property
    End Class

    ' The TextBox inside a TextEdit.
    Public Class TextBoxMaskBox
        Inherits TextBox
    End Class

    Public Class TextEdit
        Inherits BaseEdit
        Private ReadOnly _box As TextBoxMaskBox
        Private _updating As Integer

        Public Sub New()
            _box = New TextBoxMaskBox With {.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle, .ForeColor = SystemColors.WindowText, .BackColor = SystemColors.Window}
            ConfigureBox(_box)
            AttachInner(_box)
            AddHandler _box.TextChanged, AddressOf BoxTextChanged
            AddHandler _box.Leave, Sub() OnBoxLeave()
            Size = New Size(100, 20)
        End Sub

        Protected Overridable Sub ConfigureBox(box As TextBox)
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemTextEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemTextEdit)
            End Get
        End Property

        Public ReadOnly Property MaskBox As TextBoxMaskBox
            Get
                Return _box
            End Get
        End Property

        ''' <summary>
        ''' Besides the appearance applied by BaseEdit, this passes on only the read-only state,
        ''' password character, border and horizontal alignment; typing is not limited by any edit
        ''' mask, unlike DevExpress TextEdit, which restricts input according to Properties.Mask.
        ''' </summary>
        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            Dim p = Properties
            _box.ReadOnly = p.ReadOnly OrElse IsTextReadOnly()
            _box.PasswordChar = p.PasswordChar
            _box.BorderStyle = If(p.BorderStyle = BorderStyles.NoBorder, System.Windows.Forms.BorderStyle.None, System.Windows.Forms.BorderStyle.FixedSingle)
            Dim h = p.Appearance.TextOptions.HAlignment
            _box.TextAlign = If(h = HorzAlignment.Center, HorizontalAlignment.Center, If(h = HorzAlignment.Far, HorizontalAlignment.Right, HorizontalAlignment.Left))
            If Not _box.Focused Then UpdateDisplay()
        End Sub

        Protected Overridable Function IsTextReadOnly() As Boolean
            Return False
        End Function

        Public Overrides Property [ReadOnly] As Boolean
            Get
                Return Properties.ReadOnly
            End Get
            Set(value As Boolean)
                Properties.ReadOnly = value
            End Set
        End Property

        ' Text typed by the user becomes EditValue.
        Private Sub BoxTextChanged(sender As Object, e As EventArgs)
            If _updating = 0 Then
                _updating += 1
                Try
                    SetEditValue(ParseText(_box.Text), True)
                Finally
                    _updating -= 1
                End Try
            End If
            OnTextChanged(EventArgs.Empty)
        End Sub

        Protected Overridable Function ParseText(text As String) As Object
            Return text
        End Function

        Protected Overridable Sub OnBoxLeave()
        End Sub

        Protected Overrides Sub UpdateDisplay()
            Dim s = Properties.GetDisplayText(EditValue)
            If _box.Text <> s Then
                _updating += 1
                Try
                    _box.Text = s
                Finally
                    _updating -= 1
                End Try
            End If
        End Sub

        <Browsable(True), EditorBrowsable(EditorBrowsableState.Always), DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)>
        Public Overrides Property Text As String
            Get
                Return _box.Text
            End Get
            Set(value As String)
                If value Is Nothing Then value = ""
                _updating += 1
                Try
                    _box.Text = value
                Finally
                    _updating -= 1
                End Try
                SetEditValue(ParseText(value), True)
            End Set
        End Property

        Public Property SelectionStart As Integer
            Get
                Return _box.SelectionStart
            End Get
            Set(value As Integer)
                _box.SelectionStart = value
            End Set
        End Property
        Public Property SelectionLength As Integer
            Get
                Return _box.SelectionLength
            End Get
            Set(value As Integer)
                _box.SelectionLength = value
            End Set
        End Property
        Public Property SelectedText As String
            Get
                Return _box.SelectedText
            End Get
            Set(value As String)
                _box.SelectedText = value
            End Set
        End Property
        Public Sub SelectAll()
            _box.SelectAll()
        End Sub
        Public Overloads Sub [Select](start As Integer, length As Integer)
            _box.Select(start, length)
        End Sub
        Public Sub Clear()
            Text = ""
        End Sub
    End Class

    Public Class ButtonEdit
        Inherits TextEdit
        Private ReadOnly _panel As New FlowLayoutPanel With {.Dock = DockStyle.Right, .AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink, .WrapContents = False, .Margin = Padding.Empty, .Padding = Padding.Empty}
        Public Event ButtonClick As ButtonPressedEventHandler

        Private ReadOnly _defaults As New List(Of EditorButton)

        Public Sub New()
            Controls.Add(_panel)
            _panel.BringToFront()
            MaskBox.BringToFront()
            For Each b In CreateDefaultButtons()
                _defaults.Add(b)
                Properties.Buttons.Add(b)
            Next
        End Sub

        ' Buttons a new editor has; dropped once other buttons are added (as designer code does).
        Protected Overridable Function CreateDefaultButtons() As EditorButton()
            Return {New EditorButton(ButtonPredefines.Ellipsis)}
        End Function

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemButtonEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemButtonEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemButtonEdit)
            End Get
        End Property

        Protected Overrides Function IsTextReadOnly() As Boolean
            Return Properties.TextEditStyle <> TextEditStyles.Standard
        End Function

        Protected Overrides Sub ApplyProperties()
            If _panel Is Nothing Then
                MyBase.ApplyProperties()
                Return
            End If
            If _defaults.Count > 0 AndAlso Properties.Buttons.Any(Function(b) Not _defaults.Contains(b)) Then
                Dim old = _defaults.ToList()
                _defaults.Clear()
                For Each b In old
                    Properties.Buttons.Remove(b)
                Next
            End If
            MyBase.ApplyProperties()
            MaskBox.Visible = Properties.TextEditStyle <> TextEditStyles.HideTextEditor
            BuildButtons()
        End Sub

        Private _shownButtons As String

        ' Rebuilds the button strip when the button list differs from what is shown.
        Private Sub BuildButtons()
            Dim sig = String.Join("|", Properties.Buttons.Select(Function(b) b.GetHashCode() & ":" & b.GetDisplayText()))
            If sig = _shownButtons Then Return
            _shownButtons = sig
            _panel.SuspendLayout()
            For Each c As Control In _panel.Controls.Cast(Of Control).ToList()
                c.Dispose()
            Next
            _panel.Controls.Clear()
            For Each eb In Properties.Buttons
                Dim b As New Button With {.Text = eb.GetDisplayText(), .Tag = eb, .TabStop = False, .Margin = Padding.Empty,
                                          .FlatStyle = FlatStyle.Flat, .Width = 20, .Height = Math.Max(16, Height - 2)}
                b.FlatAppearance.BorderSize = 0
                AddHandler b.Click, Sub(s, e) PerformClick(CType(CType(s, Control).Tag, EditorButton))
                _panel.Controls.Add(b)
            Next
            _panel.ResumeLayout()
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            If _panel Is Nothing Then Return
            For Each c As Control In _panel.Controls
                c.Height = Math.Max(16, Height - 2)
            Next
        End Sub

        Private Sub PerformClick(button As EditorButton)
            If button Is Nothing OrElse Not Enabled Then Return
            OnClickButton(button)
        End Sub

        Protected Overridable Sub OnClickButton(button As EditorButton)
            RaiseEvent ButtonClick(Me, New ButtonPressedEventArgs(button))
        End Sub
    End Class

    Public Class PopupBaseEdit
        Inherits ButtonEdit
        Private _popup As ToolStripDropDown

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemPopupBase
        End Function

        Protected Overrides Function CreateDefaultButtons() As EditorButton()
            Return {New EditorButton(ButtonPredefines.Combo)}
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemPopupBase
            Get
                Return CType(MyBase.Properties, RepositoryItemPopupBase)
            End Get
        End Property

        Protected ReadOnly Property IsPopupOpen As Boolean
            Get
                Return _popup IsNot Nothing AndAlso _popup.Visible
            End Get
        End Property

        Protected Overridable Function CreatePopupControl() As Control
            Return Nothing
        End Function

        Protected Sub ShowPopup()
            If IsPopupOpen Then Return
            If Properties.ReadOnly AndAlso Properties.AllowDropDownWhenReadOnly <> DefaultBoolean.True Then Return
            Dim c = CreatePopupControl()
            If c Is Nothing Then Return
            If _popup IsNot Nothing Then _popup.Dispose()
            _popup = New PopupDropDown With {.AutoSize = True, .Padding = Padding.Empty}
            AddHandler _popup.Closed, Sub() If MaskBox.CanFocus Then MaskBox.Focus() Else Focus()
            Dim host As New ToolStripControlHost(c) With {.Margin = Padding.Empty, .Padding = Padding.Empty, .AutoSize = False, .Size = c.Size}
            _popup.Items.Add(host)
            _popup.Show(Me, New Point(0, Height))
            c.Focus()
        End Sub

        Protected Sub ClosePopup()
            If _popup IsNot Nothing AndAlso _popup.Visible Then _popup.Close()
        End Sub

        ' The drop-down holding the popup control. The keys go to that control (arrows move in the list, Enter and
        ' Escape reach its handlers) instead of to the drop-down's own item navigation, and once closed the
        ' drop-down gives up the keyboard (its Escape does that) and the editor takes it back, however it closed.
        Private Class PopupDropDown
            Inherits ToolStripDropDown

            Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
                Return False
            End Function

            Protected Overrides Sub OnClosed(e As ToolStripDropDownClosedEventArgs)
                MyBase.ProcessDialogKey(Keys.Escape)
                MyBase.OnClosed(e)
            End Sub
        End Class

        Protected Overrides Sub OnClickButton(button As EditorButton)
            MyBase.OnClickButton(button)
            If button.Kind = ButtonPredefines.Combo OrElse button.Kind = ButtonPredefines.DropDown Then ShowPopup()
        End Sub

        ' Alt+Down is a key of the editor (it opens the list), not a focus key of the inner text box.
        Protected Overrides Sub OnPreviewKeyDown(e As PreviewKeyDownEventArgs)
            MyBase.OnPreviewKeyDown(e)
            If e.Alt AndAlso e.KeyCode = Keys.Down Then e.IsInputKey = True
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled Then Return
            If e.KeyCode = Keys.F4 OrElse (e.Alt AndAlso e.KeyCode = Keys.Down) Then
                ShowPopup()
                e.Handled = True
            End If
        End Sub

        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            If Properties.TextEditStyle = TextEditStyles.DisableTextEditor AndAlso Properties.Buttons.Any(Function(b) b.Kind = ButtonPredefines.Combo) Then ShowPopup()
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso _popup IsNot Nothing Then _popup.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public Class ComboBoxEdit
        Inherits PopupBaseEdit
        Private _lastIndex As Integer = -1
        Public Event SelectedIndexChanged As EventHandler

        Private _acDirty As Boolean

        Public Sub New()
            AddHandler Properties.Items.CollectionChanged, Sub()
                                                               _acDirty = True
                                                               _lastIndex = IndexOfValue(EditValue)
                                                           End Sub
            AddHandler MaskBox.GotFocus, Sub() FillAutoComplete()
        End Sub

        ' Typing completes from the items; the list is refreshed when the editor gets focus.
        Private Sub FillAutoComplete()
            If Not _acDirty Then Return
            _acDirty = False
            Try
                Dim ac As New AutoCompleteStringCollection
                ac.AddRange(Properties.Items.Cast(Of Object).Select(Function(o) If(o Is Nothing, "", o.ToString())).Distinct().ToArray())
                MaskBox.AutoCompleteCustomSource = ac
                MaskBox.AutoCompleteMode = AutoCompleteMode.Append
                MaskBox.AutoCompleteSource = AutoCompleteSource.CustomSource
            Catch
            End Try
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemComboBox
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return CType(MyBase.Properties, RepositoryItemComboBox)
            End Get
        End Property

        Public Property SelectedIndex As Integer
            Get
                Return IndexOfValue(EditValue)
            End Get
            Set(value As Integer)
                If value < 0 OrElse value >= Properties.Items.Count Then
                    EditValue = Nothing
                Else
                    EditValue = Properties.Items(value)
                End If
            End Set
        End Property

        Public Property SelectedItem As Object
            Get
                Dim i = SelectedIndex
                Return If(i < 0, Nothing, Properties.Items(i))
            End Get
            Set(value As Object)
                EditValue = value
            End Set
        End Property

        Private Function IndexOfValue(v As Object) As Integer
            If v Is Nothing Then Return -1
            Dim i = Properties.Items.IndexOf(v)
            If i >= 0 Then Return i
            Dim s = v.ToString()
            For j = 0 To Properties.Items.Count - 1
                Dim it = Properties.Items(j)
                If it IsNot Nothing AndAlso it.ToString() = s Then Return j
            Next
            Return -1
        End Function

        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            CheckIndex()
        End Sub

        Private Sub CheckIndex()
            Dim i = IndexOfValue(EditValue)
            If i <> _lastIndex Then
                _lastIndex = i
                RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            End If
        End Sub

        Protected Overrides Function ParseText(text As String) As Object
            Dim i = IndexOfValue(text)
            If i >= 0 Then Return Properties.Items(i)
            Return text
        End Function

        Protected Overrides Function CreatePopupControl() As Control
            Dim lb As New ListBox With {.IntegralHeight = False, .BorderStyle = System.Windows.Forms.BorderStyle.None, .Font = Font}
            For Each it In Properties.Items
                lb.Items.Add(If(it, ""))
            Next
            lb.SelectedIndex = SelectedIndex
            ' The list is capped at seven visible rows whatever the settings say; DevExpress
            ' ComboBoxEdit takes this count from Properties.DropDownRows, whose default is seven.
            Dim rows = Math.Max(1, Math.Min(7, Properties.Items.Count))
            lb.Size = New Size(Math.Max(Width, 60), rows * lb.ItemHeight + 4)
            Dim pick = Sub()
                           If lb.SelectedIndex >= 0 Then
                               SelectedIndex = lb.SelectedIndex
                           End If
                           ClosePopup()
                       End Sub
            AddHandler lb.MouseClick, Sub() pick()
            AddHandler lb.KeyDown, Sub(s, e)
                                       If e.KeyCode = Keys.Enter Then
                                           pick()
                                           e.Handled = True
                                       ElseIf e.KeyCode = Keys.Escape Then
                                           ClosePopup()
                                           e.Handled = True
                                       ElseIf (e.KeyCode = Keys.Down OrElse e.KeyCode = Keys.Up) AndAlso lb.SelectedIndex < 0 AndAlso lb.Items.Count > 0 Then
                                           ' Down or Up with nothing picked yet takes the first item
                                           lb.SelectedIndex = 0
                                           e.Handled = True
                                       End If
                                   End Sub
            Return lb
        End Function

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled OrElse IsPopupOpen OrElse Properties.ReadOnly OrElse Properties.Items.Count = 0 OrElse e.Modifiers <> Keys.None Then Return
            If e.KeyCode = Keys.Down OrElse e.KeyCode = Keys.Up Then
                Dim i = SelectedIndex + If(e.KeyCode = Keys.Down, 1, -1)
                If i >= 0 AndAlso i < Properties.Items.Count Then
                    SelectedIndex = i
                    MaskBox.SelectAll()
                End If
                e.Handled = True
            End If
        End Sub
    End Class

    Public Class DateEdit
        Inherits PopupBaseEdit

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemDateEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemDateEdit)
            End Get
        End Property

        Public Property DateTime As DateTime
            Get
                If TypeOf EditValue Is DateTime Then Return CDate(EditValue)
                Return DateTime.MinValue
            End Get
            Set(value As DateTime)
                EditValue = value
            End Set
        End Property

        Public Overrides Property EditValue As Object
            Get
                Return MyBase.EditValue
            End Get
            Set(value As Object)
                If TypeOf value Is String Then
                    Dim d As DateTime
                    If DateTime.TryParse(CStr(value), d) Then value = d Else If CStr(value) = "" Then value = Nothing
                End If
                MyBase.EditValue = value
            End Set
        End Property

        Protected Overrides Function ParseText(text As String) As Object
            If String.IsNullOrWhiteSpace(text) Then Return Nothing
            Dim d As DateTime
            For Each f In {Properties.Mask.EditMask, Properties.EditFormat.FormatString, Properties.GetDateFormat()}
                If f <> "" AndAlso DateTime.TryParseExact(text, f, Globalization.CultureInfo.CurrentCulture, Globalization.DateTimeStyles.AllowWhiteSpaces, d) Then Return d
            Next
            If DateTime.TryParse(text, d) Then Return d
            Return EditValue
        End Function

        Protected Overrides Sub OnBoxLeave()
            UpdateDisplay()
        End Sub

        Protected Overrides Function CreatePopupControl() As Control
            ' In the drop-down's font (the menu font), which it is drawn with there, so that it is sized for it.
            Dim cal As New MonthCalendar With {.MaxSelectionCount = 1, .Font = SystemFonts.MenuFont}
            If TypeOf EditValue Is DateTime Then
                Try
                    cal.SetDate(CDate(EditValue))
                Catch
                End Try
            End If
            AddHandler cal.DateSelected, Sub(s, e)
                                             Dim old = If(TypeOf EditValue Is DateTime, CDate(EditValue), DateTime.Today)
                                             EditValue = e.Start.Date.Add(old.TimeOfDay)
                                             ClosePopup()
                                         End Sub
            AddHandler cal.KeyDown, Sub(s, e)
                                        If e.KeyCode = Keys.Enter Then
                                            EditValue = cal.SelectionStart.Date
                                            ClosePopup()
                                        ElseIf e.KeyCode = Keys.Escape Then
                                            ClosePopup()
                                        End If
                                    End Sub
            cal.Size = cal.PreferredSize
            Return cal
        End Function
    End Class

    Public Class TimeEdit
        Inherits PopupBaseEdit

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemTimeEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemTimeEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemTimeEdit)
            End Get
        End Property

        Public Overrides Property EditValue As Object
            Get
                Return MyBase.EditValue
            End Get
            Set(value As Object)
                If TypeOf value Is TimeSpan Then value = DateTime.Today.Add(CType(value, TimeSpan))
                If TypeOf value Is String Then
                    Dim d As DateTime
                    If DateTime.TryParse(CStr(value), d) Then value = d Else If CStr(value) = "" Then value = Nothing
                End If
                MyBase.EditValue = value
            End Set
        End Property

        Protected Overrides Function ParseText(text As String) As Object
            If String.IsNullOrWhiteSpace(text) Then Return Nothing
            Dim d As DateTime
            If DateTime.TryParseExact(text, Properties.GetTimeFormat(), Globalization.CultureInfo.CurrentCulture, Globalization.DateTimeStyles.AllowWhiteSpaces, d) OrElse DateTime.TryParse(text, d) Then
                Dim day = If(TypeOf EditValue Is DateTime, CDate(EditValue).Date, DateTime.Today)
                Return day.Add(d.TimeOfDay)
            End If
            Return EditValue
        End Function

        Protected Overrides Sub OnBoxLeave()
            UpdateDisplay()
        End Sub

        Protected Overrides Function CreatePopupControl() As Control
            Dim fmt = Properties.GetTimeFormat()
            Dim p As New DateTimePicker With {.Format = DateTimePickerFormat.Custom, .CustomFormat = If(fmt.Length > 1, fmt, "HH:mm:ss"), .ShowUpDown = True, .Width = Math.Max(Width, 110)}
            p.Value = If(TypeOf EditValue Is DateTime, CDate(EditValue), DateTime.Now)
            AddHandler p.KeyDown, Sub(s, e)
                                      If e.KeyCode = Keys.Enter Then
                                          EditValue = p.Value
                                          ClosePopup()
                                      ElseIf e.KeyCode = Keys.Escape Then
                                          ClosePopup()
                                      End If
                                  End Sub
            AddHandler p.ValueChanged, Sub()
                                           EditValue = p.Value
                                       End Sub
            Return p
        End Function

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled OrElse IsPopupOpen OrElse Properties.ReadOnly OrElse e.Modifiers <> Keys.None Then Return
            If e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Down Then
                Dim t = If(TypeOf EditValue Is DateTime, CDate(EditValue), DateTime.Today)
                ' Up and Down always move the time by one minute here, wherever the caret is;
                ' DevExpress TimeEdit steps the part of the time (hours, minutes or seconds) under
                ' the caret.
                EditValue = t.AddMinutes(If(e.KeyCode = Keys.Up, 1, -1))
                e.Handled = True
            End If
        End Sub
    End Class

    Public Class MemoEdit
        Inherits TextEdit

        Protected Overrides Sub ConfigureBox(box As TextBox)
            box.Multiline = True
            box.AcceptsReturn = True
            box.ScrollBars = ScrollBars.Vertical
            box.WordWrap = True
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemMemoEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemMemoEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemMemoEdit)
            End Get
        End Property

    End Class

End Namespace
