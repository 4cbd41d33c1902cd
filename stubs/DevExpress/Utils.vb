' Stand-in for DevExpress (DevExpress.Utils: appearance, alignment, formats, images, tooltips), written for this program.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace DevExpress.Utils

    Public Enum DefaultBoolean
        [True] = 0
        [False] = 1
        [Default] = 2
    End Enum

    Public Enum HorzAlignment
        [Default] = 0
        Near = 1
        Center = 2
        Far = 3
    End Enum

    Public Enum VertAlignment
        [Default] = 0
        Top = 1
        Center = 2
        Bottom = 3
    End Enum

    Public Enum WordWrap
        [Default] = 0
        Wrap = 1
        NoWrap = 2
    End Enum

    Public Enum Locations
        [Default] = 0
        Left = 1
        Top = 2
        Right = 3
        Bottom = 4
    End Enum

    Public Enum FormatType
        None = 0
        Numeric = 1
        DateTime = 2
        Custom = 3
    End Enum

    Public Class FormatInfo
        Private _type As FormatType = FormatType.None
        Private _fmtString As String = ""
        Public Event Changed As EventHandler
        Public Property FormatType As FormatType
            Get
                Return _type
            End Get
            Set(value As FormatType)
                _type = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property FormatString As String
            Get
                Return _fmtString
            End Get
            Set(value As String)
                _fmtString = If(value, "")
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        ''' <summary>
        ''' FormatType is never consulted here, so a non-empty FormatString is applied even when
        ''' FormatType is None, whereas DevExpress applies FormatString only when FormatType is not
        ''' None.
        ''' </summary>
        Public Function GetDisplayText(val As Object) As String
            If val Is Nothing OrElse IsDBNull(val) Then Return ""
            If _fmtString <> "" AndAlso TypeOf val Is IFormattable Then
                Try
                    If _fmtString.Contains("{") Then Return String.Format(_fmtString, val)
                    Return CType(val, IFormattable).ToString(_fmtString, Nothing)
                Catch
                End Try
            End If
            Return val.ToString()
        End Function
    End Class

    Public Class TextOptions
        Friend Owner As AppearanceObject
        Private _hAlignment As HorzAlignment, _vAlignment As VertAlignment, _wordWrap As WordWrap
        Public Property HAlignment As HorzAlignment
            Get
                Return _hAlignment
            End Get
            Set(value As HorzAlignment)
                _hAlignment = value : Notify()
            End Set
        End Property
        Public Property VAlignment As VertAlignment
            Get
                Return _vAlignment
            End Get
            Set(value As VertAlignment)
                _vAlignment = value : Notify()
            End Set
        End Property
        Public Property WordWrap As WordWrap
            Get
                Return _wordWrap
            End Get
            Set(value As WordWrap)
                _wordWrap = value : Notify()
            End Set
        End Property
        Private Sub Notify()
            If Owner IsNot Nothing Then Owner.Options.UseTextOptions = True : Owner.OnChanged()
        End Sub
    End Class

    Public Class AppearanceOptions
        Friend Owner As AppearanceObject
        Private _useFont, _useForeColor, _useBackColor, _useTextOptions, _useImage, _useBorderColor As Boolean
        Public Property UseFont As Boolean
            Get
                Return _useFont
            End Get
            Set(value As Boolean)
                _useFont = value : Notify()
            End Set
        End Property
        Public Property UseForeColor As Boolean
            Get
                Return _useForeColor
            End Get
            Set(value As Boolean)
                _useForeColor = value : Notify()
            End Set
        End Property
        Public Property UseBackColor As Boolean
            Get
                Return _useBackColor
            End Get
            Set(value As Boolean)
                _useBackColor = value : Notify()
            End Set
        End Property
        Public Property UseTextOptions As Boolean
            Get
                Return _useTextOptions
            End Get
            Set(value As Boolean)
                _useTextOptions = value : Notify()
            End Set
        End Property
        Public Property UseImage As Boolean
            Get
                Return _useImage
            End Get
            Set(value As Boolean)
                _useImage = value : Notify()
            End Set
        End Property
        Public Property UseBorderColor As Boolean
            Get
                Return _useBorderColor
            End Get
            Set(value As Boolean)
                _useBorderColor = value : Notify()
            End Set
        End Property
        Private Sub Notify()
            If Owner IsNot Nothing Then Owner.OnChanged()
        End Sub
    End Class

    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class AppearanceObject
        Private _font As Font, _fore As Color = Color.Empty, _back As Color = Color.Empty, _back2 As Color = Color.Empty
        Private _border As Color = Color.Empty, _image As Image, _imageAlign As ContentAlignment = ContentAlignment.MiddleCenter
        Private _styleDelta As FontStyle = FontStyle.Regular, _sizeDelta As Integer
        Private _grad As LinearGradientMode = LinearGradientMode.Horizontal
        Private ReadOnly _text As New TextOptions
        Private ReadOnly _opt As New AppearanceOptions
        Public Event Changed As EventHandler

        Public Sub New()
            _text.Owner = Me
            _opt.Owner = Me
        End Sub

        Friend Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Public Property Font As Font
            Get
                Return _font
            End Get
            Set(value As Font)
                _font = value
                If value IsNot Nothing Then _opt.UseFont = True Else OnChanged()
            End Set
        End Property
        Public Property ForeColor As Color
            Get
                Return _fore
            End Get
            Set(value As Color)
                _fore = value
                If Not value.IsEmpty Then _opt.UseForeColor = True Else OnChanged()
            End Set
        End Property
        Public Property BackColor As Color
            Get
                Return _back
            End Get
            Set(value As Color)
                _back = value
                If Not value.IsEmpty Then _opt.UseBackColor = True Else OnChanged()
            End Set
        End Property
        Public Property BackColor2 As Color
            Get
                Return _back2
            End Get
            Set(value As Color)
                _back2 = value : OnChanged()
            End Set
        End Property
        Public Property BorderColor As Color
            Get
                Return _border
            End Get
            Set(value As Color)
                _border = value
                If Not value.IsEmpty Then _opt.UseBorderColor = True Else OnChanged()
            End Set
        End Property
        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                If value IsNot Nothing Then _opt.UseImage = True Else OnChanged()
            End Set
        End Property
        Public Property ImageAlign As ContentAlignment
            Get
                Return _imageAlign
            End Get
            Set(value As ContentAlignment)
                _imageAlign = value : OnChanged()
            End Set
        End Property
        Public Property FontStyleDelta As FontStyle
            Get
                Return _styleDelta
            End Get
            Set(value As FontStyle)
                _styleDelta = value : OnChanged()
            End Set
        End Property
        Public Property FontSizeDelta As Integer
            Get
                Return _sizeDelta
            End Get
            Set(value As Integer)
                _sizeDelta = value : OnChanged()
            End Set
        End Property
        Public Property GradientMode As LinearGradientMode
            Get
                Return _grad
            End Get
            Set(value As LinearGradientMode)
                _grad = value : OnChanged()
            End Set
        End Property
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property TextOptions As TextOptions
            Get
                Return _text
            End Get
        End Property
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Options As AppearanceOptions
            Get
                Return _opt
            End Get
        End Property

        ' The font to show: Font (or the given default) with FontStyleDelta/FontSizeDelta applied.
        Public Function GetFont(defaultFont As Font) As Font
            Dim f As Font = If(_opt.UseFont AndAlso _font IsNot Nothing, _font, defaultFont)
            If f Is Nothing Then Return Nothing
            If _styleDelta <> FontStyle.Regular OrElse _sizeDelta <> 0 Then
                Try
                    f = New Font(f.FontFamily, Math.Max(1.0F, f.Size + _sizeDelta), f.Style Or _styleDelta, f.Unit)
                Catch
                End Try
            End If
            Return f
        End Function

        ' Copies the kept settings onto a WinForms control where it has a counterpart.
        Public Sub ApplyTo(c As Control)
            If c Is Nothing Then Return
            If _opt.UseFont AndAlso _font IsNot Nothing OrElse _styleDelta <> FontStyle.Regular OrElse _sizeDelta <> 0 Then
                Dim f = GetFont(c.Font)
                If f IsNot Nothing Then c.Font = f
            End If
            If _opt.UseForeColor AndAlso Not _fore.IsEmpty Then c.ForeColor = _fore
            If _opt.UseBackColor AndAlso Not _back.IsEmpty Then
                Try
                    c.BackColor = _back
                Catch
                    c.BackColor = Color.FromArgb(255, _back)
                End Try
            End If
        End Sub
    End Class

    Public Class AppearanceDefault
        Public Property ForeColor As Color
        Public Property BackColor As Color
        Public Property Font As Font
    End Class

    Public Class ImageCollectionStreamer
    End Class

    Public Class ImageCollectionImages
        Inherits List(Of Image)
        Private ReadOnly _keys As New Dictionary(Of Integer, String)
        ''' <summary>
        ''' Key names are stored but nothing here looks an image up by them, unlike DevExpress's
        ''' ImageCollection, whose images can be fetched by key name.
        ''' </summary>
        Public Sub SetKeyName(index As Integer, name As String)
            _keys(index) = name
        End Sub
    End Class

    Public Class ImageCollection
        Inherits Component
        Implements ISupportInitialize
        Private ReadOnly _images As New ImageCollectionImages
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
        Public Property ImageSize As Size = New Size(16, 16)
        ''' <summary>
        ''' The streamer is only held, and no images are loaded from it, whereas in DevExpress
        ''' assigning ImageStream fills Images from the serialized image data.
        ''' </summary>
        Public Property ImageStream As ImageCollectionStreamer
        ''' <summary>
        ''' Stored only: images are not made transparent by it, as they are in DevExpress's
        ''' ImageCollection.
        ''' </summary>
        Public Property TransparentColor As Color
        Public ReadOnly Property Images As ImageCollectionImages
            Get
                Return _images
            End Get
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class SuperToolTip
    End Class

    ''' <summary>
    ''' Has no members here and shows nothing, whereas DevExpress's ToolTipController shows tooltips
    ''' for the controls it is assigned to.
    ''' </summary>
    Public Class ToolTipController
        Inherits Component
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
    End Class

End Namespace
