' Stand-in for DevExpress (DevExpress.XtraEditors.Repository and .Mask: editor settings objects), written for this program.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Mask

    Public Class MaskProperties
        Private _mask As String = ""
        Friend Event Changed As EventHandler
        Public Property EditMask As String
            Get
                Return _mask
            End Get
            Set(value As String)
                _mask = If(value, "")
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Repository

    ' Settings of an editor (its Properties); a change is passed on to the editor that owns it.
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize
        Private ReadOnly _appearance As New AppearanceObject
        Private ReadOnly _focused As New AppearanceObject
        Private ReadOnly _display As New FormatInfo
        Private ReadOnly _edit As New FormatInfo
        Private _ro As Boolean
        Private _border As BorderStyles = BorderStyles.Default
        Private _lock As Integer

        Friend Event PropertiesChanged As EventHandler

        Public Sub New()
            AddHandler _appearance.Changed, AddressOf OnChanged
            AddHandler _focused.Changed, AddressOf OnChanged
            AddHandler _display.Changed, AddressOf OnChanged
            AddHandler _edit.Changed, AddressOf OnChanged
        End Sub

        Protected Sub OnChanged(sender As Object, e As EventArgs)
            OnPropertiesChanged()
        End Sub
        Protected Sub OnPropertiesChanged()
            If _lock = 0 Then RaiseEvent PropertiesChanged(Me, EventArgs.Empty)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _lock += 1
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _lock -= 1
            OnPropertiesChanged()
        End Sub

        Public Property Name As String
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return _appearance
            End Get
        End Property
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property AppearanceFocused As AppearanceObject
            Get
                Return _focused
            End Get
        End Property
        Public ReadOnly Property DisplayFormat As FormatInfo
            Get
                Return _display
            End Get
        End Property
        Public ReadOnly Property EditFormat As FormatInfo
            Get
                Return _edit
            End Get
        End Property
        Public Property [ReadOnly] As Boolean
            Get
                Return _ro
            End Get
            Set(value As Boolean)
                _ro = value
                OnPropertiesChanged()
            End Set
        End Property
        Public Property BorderStyle As BorderStyles
            Get
                Return _border
            End Get
            Set(value As BorderStyles)
                _border = value
                OnPropertiesChanged()
            End Set
        End Property
        Public Property AccessibleName As String
        Public Property EditValueChangedFiringMode As EditValueChangedFiringMode

        ' Text shown for a value, by DisplayFormat.
        Friend Overridable Function GetDisplayText(editValue As Object) As String
            If editValue Is Nothing OrElse IsDBNull(editValue) Then Return ""
            Return _display.GetDisplayText(editValue)
        End Function
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Private ReadOnly _mask As New DevExpress.XtraEditors.Mask.MaskProperties
        Private _pwd As Char = ChrW(0)
        Public Sub New()
            AddHandler _mask.Changed, AddressOf OnChanged
        End Sub
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Mask As DevExpress.XtraEditors.Mask.MaskProperties
            Get
                Return _mask
            End Get
        End Property
        Public Property PasswordChar As Char
            Get
                Return _pwd
            End Get
            Set(value As Char)
                _pwd = value
                OnPropertiesChanged()
            End Set
        End Property
        Public Property AllowNullInput As DefaultBoolean = DefaultBoolean.Default
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit
        Private ReadOnly _buttons As New EditorButtonCollection
        Private _style As TextEditStyles = TextEditStyles.Standard
        Public Sub New()
            AddHandler _buttons.CollectionChanged, AddressOf OnChanged
        End Sub
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Buttons As EditorButtonCollection
            Get
                Return _buttons
            End Get
        End Property
        Public Property TextEditStyle As TextEditStyles
            Get
                Return _style
            End Get
            Set(value As TextEditStyles)
                _style = value
                OnPropertiesChanged()
            End Set
        End Property
    End Class

    Public Class RepositoryItemPopupBase
        Inherits RepositoryItemButtonEdit
        Public Property AllowDropDownWhenReadOnly As DefaultBoolean = DefaultBoolean.Default
        Public Property PopupResizeMode As ResizeMode
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemPopupBase
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Items As New ComboBoxItemCollection
    End Class

    Public Enum CalendarView
        [Default] = 0
        Classic = 1
        Vista = 2
        TouchUI = 3
        Fluent = 4
    End Enum

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemPopupBase
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property CalendarTimeProperties As New RepositoryItemTimeEdit
        Public Property CalendarView As CalendarView
        Public Property VistaDisplayMode As DefaultBoolean = DefaultBoolean.Default

        ' The date format shown: DisplayFormat, then the mask, then the culture's short date.
        Friend Function GetDateFormat() As String
            If DisplayFormat.FormatString <> "" Then Return DisplayFormat.FormatString
            ' The edit mask becomes the display format whenever DisplayFormat has no format
            ' string, and a failed format falls back to the base text. In DevExpress the mask
            ' shapes the text shown outside editing only when Mask.UseMaskAsDisplayFormat is on,
            ' and this stub has no such switch.
            If Mask.EditMask <> "" Then Return Mask.EditMask
            Return "d"
        End Function
        Friend Overrides Function GetDisplayText(editValue As Object) As String
            If TypeOf editValue Is DateTime Then
                Try
                    Return CDate(editValue).ToString(GetDateFormat())
                Catch
                End Try
            End If
            Return MyBase.GetDisplayText(editValue)
        End Function
    End Class

    Public Class RepositoryItemTimeEdit
        Inherits RepositoryItemPopupBase
        Friend Function GetTimeFormat() As String
            If DisplayFormat.FormatString <> "" Then Return DisplayFormat.FormatString
            ' Same order as the date format: a non-empty EditMask drives the shown time text here,
            ' where DevExpress would need UseMaskAsDisplayFormat for that.
            If Mask.EditMask <> "" Then Return Mask.EditMask
            Return "T"
        End Function
        Friend Overrides Function GetDisplayText(editValue As Object) As String
            If TypeOf editValue Is DateTime Then
                Try
                    Return CDate(editValue).ToString(GetTimeFormat())
                Catch
                End Try
            End If
            Return MyBase.GetDisplayText(editValue)
        End Function
    End Class

    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
        Private _caption As String = "Check"
        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value
                OnPropertiesChanged()
            End Set
        End Property
    End Class

    Public Class RepositoryItemToggleSwitch
        Inherits RepositoryItemCheckEdit
        Private _on As String = "On", _off As String = "Off"
        Public Property OnText As String
            Get
                Return _on
            End Get
            Set(value As String)
                _on = value
                OnPropertiesChanged()
            End Set
        End Property
        Public Property OffText As String
            Get
                Return _off
            End Get
            Set(value As String)
                _off = value
                OnPropertiesChanged()
            End Set
        End Property
    End Class

    Public Class RepositoryItemProgressBar
        Inherits RepositoryItem
        Private _min As Integer, _max As Integer = 100
        Public Property Minimum As Integer
            Get
                Return _min
            End Get
            Set(value As Integer)
                _min = value
                OnPropertiesChanged()
            End Set
        End Property
        Public Property Maximum As Integer
            Get
                Return _max
            End Get
            Set(value As Integer)
                _max = value
                OnPropertiesChanged()
            End Set
        End Property
        Public Property PercentView As Boolean = True
        Public Property ShowTitle As Boolean
    End Class

End Namespace
