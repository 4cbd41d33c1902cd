' Stand-in for DevExpress (DevExpress.XtraEditors forms, containers, labels and buttons), written for this program.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel
Imports XC = DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors

    ''' <summary>
    ''' Imitates DevExpress editor types on top of plain Windows Forms forms, panels, labels and
    ''' buttons. Each control keeps an AppearanceObject and handles its Changed event by applying it
    ''' through ApplyTo and redrawing or resizing. LabelControl and GroupControl paint their own
    ''' text, colors, image, border and line, and LabelControl resizes itself to its text. XtraForm
    ''' also makes Application.Exit called from a modal dialog end the main message loop under Mono.
    ''' </summary>
    Public Enum FormBorderEffect
        [Default] = 0
        None = 1
        Shadow = 2
        Glow = 3
    End Enum

    Public Enum WaitAnimationOptions
        [Default] = 0
        Panel = 1
        Indicator = 2
    End Enum

    Public Class XtraForm
        Inherits Form
        Private ReadOnly _appearance As New AppearanceObject

        Public Sub New()
            AddHandler _appearance.Changed, Sub()
                                                _appearance.ApplyTo(Me)
                                                If _appearance.Options.UseImage AndAlso _appearance.Image IsNot Nothing AndAlso BackgroundImage IsNot _appearance.Image Then
                                                    BackgroundImage = _appearance.Image
                                                    BackgroundImageLayout = ImageLayout.Center
                                                End If
                                            End Sub
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return _appearance
            End Get
        End Property
        ''' <summary>
        ''' FormBorderEffect is only stored in this stub and no shadow or glow is drawn, unlike
        ''' DevExpress, where the setting changes the form's border effect.
        ''' </summary>
        Public Property FormBorderEffect As FormBorderEffect

        ' Application.Exit called while this form is a dialog (About > Update ends the program from its
        ' dialog) ends the main message loop too, as Windows Forms does: Mono's Exit ends the dialog's loop
        ' alone and posts the main loop's quit to the main window, which is gone by then. Once the dialog's
        ' loop is over, the main loop is sent its quit through a live window.
        Protected Overrides Sub OnFormClosing(e As FormClosingEventArgs)
            MyBase.OnFormClosing(e)
            If e.Cancel OrElse Not Modal OrElse e.CloseReason <> CloseReason.ApplicationExitCall Then Exit Sub
            Dim Ctx = Threading.SynchronizationContext.Current
            Ctx.Post(Sub(s) Ctx.Post(Sub(s2)
                                         Dim Flags = Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public
                                         Dim XplatUI = GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUI")
                                         Dim Msg = GetType(Form).Assembly.GetType("System.Windows.Forms.Msg")
                                         XplatUI.GetMethod("PostMessage", Flags, Nothing, {GetType(IntPtr), Msg, GetType(IntPtr), GetType(IntPtr)}, Nothing).Invoke(Nothing, {New Form().Handle, [Enum].ToObject(Msg, &H12), IntPtr.Zero, IntPtr.Zero})
                                     End Sub, Nothing), Nothing)
        End Sub
    End Class

    Public Class XtraDialogForm
        Inherits XtraForm
    End Class

    Public Class XtraUserControl
        Inherits UserControl
    End Class

    ' Common base of the stand-in controls: keeps Appearance and applies what WinForms can show.
    Public Class BaseControl
        Inherits Control
        Implements ISupportInitialize
        Private ReadOnly _appearance As New AppearanceObject
        Public Sub New()
            AddHandler _appearance.Changed, Sub() OnAppearanceChanged()
        End Sub
        Public Overridable Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return _appearance
            End Get
        End Property
        ''' <summary>
        ''' StyleController is stored and never read in this stub, whereas DevExpress applies the
        ''' assigned style controller's appearance to the control.
        ''' </summary>
        Public Property StyleController As Object
        Protected Overridable Sub OnAppearanceChanged()
            _appearance.ApplyTo(Me)
            Invalidate()
        End Sub
    End Class

    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize
        Private ReadOnly _appearance As New AppearanceObject
        Private _border As XC.BorderStyles = XC.BorderStyles.Default
        Public Sub New()
            AddHandler _appearance.Changed, Sub() _appearance.ApplyTo(Me)
            MyBase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return _appearance
            End Get
        End Property
        Public Shadows Property BorderStyle As XC.BorderStyles
            Get
                Return _border
            End Get
            Set(value As XC.BorderStyles)
                _border = value
                MyBase.BorderStyle = If(value = XC.BorderStyles.NoBorder, System.Windows.Forms.BorderStyle.None,
                                        If(value = XC.BorderStyles.Style3D, System.Windows.Forms.BorderStyle.Fixed3D, System.Windows.Forms.BorderStyle.FixedSingle))
            End Set
        End Property
    End Class

    ' A panel with a caption bar showing Text.
    Public Class GroupControl
        Inherits PanelControl
        Private ReadOnly _caption As New AppearanceObject
        ''' <summary>
        ''' The caption height is fixed at 22 pixels here, while DevExpress sizes the caption from
        ''' its font and skin.
        ''' </summary>
        Private Const CaptionHeight As Integer = 22
        Public Sub New()
            AddHandler _caption.Changed, Sub() Invalidate()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
            Padding = New Padding(2, CaptionHeight, 2, 2)
        End Sub
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property AppearanceCaption As AppearanceObject
            Get
                Return _caption
            End Get
        End Property
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
                Invalidate()
            End Set
        End Property
        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                Dim r = ClientRectangle
                Dim top = Math.Max(CaptionHeight, Padding.Top)
                Return New Rectangle(r.X + Padding.Left, r.Y + top, Math.Max(0, r.Width - Padding.Horizontal), Math.Max(0, r.Height - top - Padding.Bottom))
            End Get
        End Property
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim r As New Rectangle(0, 0, Width, CaptionHeight)
            Using b As New SolidBrush(If(_caption.Options.UseBackColor AndAlso Not _caption.BackColor.IsEmpty, _caption.BackColor, SystemColors.ControlLight))
                e.Graphics.FillRectangle(b, r)
            End Using
            Dim fc = If(_caption.Options.UseForeColor AndAlso Not _caption.ForeColor.IsEmpty, _caption.ForeColor, ForeColor)
            Dim flags = TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis
            If _caption.TextOptions.HAlignment = HorzAlignment.Center Then flags = flags Or TextFormatFlags.HorizontalCenter
            If _caption.TextOptions.HAlignment = HorzAlignment.Far Then flags = flags Or TextFormatFlags.Right
            r.Inflate(-4, 0)
            TextRenderer.DrawText(e.Graphics, Text, _caption.GetFont(Font), r, fc, flags)
        End Sub
    End Class

    Public Class XtraScrollableControl
        Inherits ScrollableControl
        Public Sub New()
            AutoScroll = True
        End Sub
        ''' <summary>
        ''' These touch and mouse-wheel options are kept as plain values with no effect in this
        ''' stub, unlike DevExpress, where they change how the control scrolls.
        ''' </summary>
        Public Property AllowTouchScroll As Boolean
        Public Property InvertTouchScroll As Boolean
        Public Property FireScrollEventOnMouseWheel As Boolean
    End Class

    Public Enum LabelAutoSizeMode
        [Default] = 0
        None = 1
        Horizontal = 2
        Vertical = 3
    End Enum

    Public Enum LabelLineOrientation
        [Default] = 0
        Horizontal = 1
        Vertical = 2
    End Enum

    Public Enum LineLocation
        [Default] = 0
        None = 1
        Left = 2
        Top = 3
        Right = 4
        Bottom = 5
        Center = 6
    End Enum

    ' A painted label: Appearance (font, colors, gradient, image, alignment), auto size, border and line.
    Public Class LabelControl
        Inherits BaseControl
        Private _autoSizeMode As LabelAutoSizeMode = LabelAutoSizeMode.Default
        Private _textSize As Size
        Private _border As XC.BorderStyles = XC.BorderStyles.Default

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint, True)
            SetStyle(ControlStyles.Selectable, False)
            BackColor = Color.Transparent
            TabStop = False
        End Sub

        Public Overloads Property AutoSizeMode As LabelAutoSizeMode
            Get
                Return _autoSizeMode
            End Get
            Set(value As LabelAutoSizeMode)
                _autoSizeMode = value
                AdjustSize()
            End Set
        End Property
        Public Property LineVisible As Boolean
        Public Property LineOrientation As LabelLineOrientation
        Public Property LineLocation As LineLocation
        Public Property LineColor As Color
        Public Property LineStyle As DashStyle
        Public Property AutoEllipsis As Boolean
        Public Property BorderStyle As XC.BorderStyles
            Get
                Return _border
            End Get
            Set(value As XC.BorderStyles)
                _border = value
                Invalidate()
            End Set
        End Property
        Public Property ImageAlign As ContentAlignment
            Get
                Return Appearance.ImageAlign
            End Get
            Set(value As ContentAlignment)
                Appearance.ImageAlign = value
            End Set
        End Property
        Public Property Image As Image
            Get
                Return Appearance.Image
            End Get
            Set(value As Image)
                Appearance.Image = value
            End Set
        End Property
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
                AdjustSize()
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e)
            AdjustSize()
        End Sub
        Protected Overrides Sub OnAppearanceChanged()
            MyBase.OnAppearanceChanged()
            AdjustSize()
        End Sub

        Private Sub AdjustSize()
            If _autoSizeMode = LabelAutoSizeMode.None Then Return
            Dim img = Appearance.Image
            Dim t = If(Text = "", " ", Text)
            If _autoSizeMode = LabelAutoSizeMode.Vertical Then
                Dim h = TextRenderer.MeasureText(t, Font, New Size(Math.Max(1, Width), 0), TextFormatFlags.WordBreak).Height
                Height = Math.Max(h, If(img Is Nothing, 0, img.Height))
            Else
                Dim sz = TextRenderer.MeasureText(t, Font)
                If img IsNot Nothing Then sz = New Size(Math.Max(sz.Width, img.Width), Math.Max(sz.Height, img.Height))
                _textSize = sz
                Size = sz
            End If
        End Sub

        ' A label left in the default size mode keeps its text's size when docked: docking only places it.
        Protected Overrides Sub SetBoundsCore(x As Integer, y As Integer, width As Integer, height As Integer, specified As BoundsSpecified)
            If Dock <> DockStyle.None AndAlso Not _textSize.IsEmpty AndAlso _autoSizeMode = LabelAutoSizeMode.Default Then
                width = _textSize.Width : height = _textSize.Height
            End If
            MyBase.SetBoundsCore(x, y, width, height, specified)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim ap = Appearance
            Dim r = ClientRectangle
            If ap.Options.UseBackColor AndAlso Not ap.BackColor.IsEmpty AndAlso ap.BackColor.A = 255 AndAlso r.Width > 0 AndAlso r.Height > 0 Then
                If Not ap.BackColor2.IsEmpty Then
                    Using b As New LinearGradientBrush(r, ap.BackColor, ap.BackColor2, ap.GradientMode)
                        e.Graphics.FillRectangle(b, r)
                    End Using
                Else
                    Using b As New SolidBrush(ap.BackColor)
                        e.Graphics.FillRectangle(b, r)
                    End Using
                End If
            End If
            If ap.Image IsNot Nothing Then
                Dim img = ap.Image
                Dim x = 0, y = 0
                Select Case ap.ImageAlign
                    Case ContentAlignment.TopCenter, ContentAlignment.MiddleCenter, ContentAlignment.BottomCenter : x = (Width - img.Width) \ 2
                    Case ContentAlignment.TopRight, ContentAlignment.MiddleRight, ContentAlignment.BottomRight : x = Width - img.Width
                End Select
                Select Case ap.ImageAlign
                    Case ContentAlignment.MiddleLeft, ContentAlignment.MiddleCenter, ContentAlignment.MiddleRight : y = (Height - img.Height) \ 2
                    Case ContentAlignment.BottomLeft, ContentAlignment.BottomCenter, ContentAlignment.BottomRight : y = Height - img.Height
                End Select
                Try
                    e.Graphics.DrawImage(img, x, y, img.Width, img.Height)
                Catch
                End Try
            End If
            Dim flags As TextFormatFlags = TextFormatFlags.Default
            Select Case ap.TextOptions.HAlignment
                Case HorzAlignment.Center : flags = flags Or TextFormatFlags.HorizontalCenter
                Case HorzAlignment.Far : flags = flags Or TextFormatFlags.Right
            End Select
            Select Case ap.TextOptions.VAlignment
                Case VertAlignment.Center : flags = flags Or TextFormatFlags.VerticalCenter
                Case VertAlignment.Bottom : flags = flags Or TextFormatFlags.Bottom
            End Select
            If ap.TextOptions.WordWrap = WordWrap.Wrap OrElse _autoSizeMode = LabelAutoSizeMode.Vertical Then flags = flags Or TextFormatFlags.WordBreak
            If AutoEllipsis Then flags = flags Or TextFormatFlags.EndEllipsis
            If _border <> XC.BorderStyles.Default AndAlso _border <> XC.BorderStyles.NoBorder Then
                ControlPaint.DrawBorder(e.Graphics, r, If(ap.Options.UseBorderColor AndAlso Not ap.BorderColor.IsEmpty, ap.BorderColor, SystemColors.ControlDark), ButtonBorderStyle.Solid)
            End If
            Dim fnt = ap.GetFont(Font)
            TextRenderer.DrawText(e.Graphics, Text, fnt, r, If(Enabled, ForeColor, SystemColors.GrayText), flags)
            If LineVisible Then DrawLine(e.Graphics, fnt, flags)
        End Sub

        ' The line runs through the space the text leaves free, on the side LineLocation names.
        Private Sub DrawLine(g As Graphics, fnt As Font, flags As TextFormatFlags)
            Dim ts = If(Text = "", Size.Empty, TextRenderer.MeasureText(g, Text, fnt, ClientSize, flags))
            Dim tx = 0, ty = 0
            If (flags And TextFormatFlags.HorizontalCenter) <> 0 Then tx = (Width - ts.Width) \ 2
            If (flags And TextFormatFlags.Right) <> 0 Then tx = Width - ts.Width
            If (flags And TextFormatFlags.VerticalCenter) <> 0 Then ty = (Height - ts.Height) \ 2
            If (flags And TextFormatFlags.Bottom) <> 0 Then ty = Height - ts.Height
            Dim first = LineLocation <> LineLocation.Right AndAlso LineLocation <> LineLocation.Bottom
            Dim second = LineLocation <> LineLocation.Left AndAlso LineLocation <> LineLocation.Top
            Using p As New Pen(If(LineColor.IsEmpty, SystemColors.ControlDark, LineColor))
                p.DashStyle = LineStyle
                If LineOrientation = LabelLineOrientation.Vertical Then
                    Dim x = Width \ 2
                    If first AndAlso ty > 4 Then g.DrawLine(p, x, 0, x, ty - 4)
                    If second AndAlso ty + ts.Height + 4 < Height Then g.DrawLine(p, x, ty + ts.Height + 4, x, Height)
                Else
                    Dim y = Height \ 2
                    If first AndAlso tx > 4 Then g.DrawLine(p, 0, y, tx - 4, y)
                    If second AndAlso tx + ts.Width + 4 < Width Then g.DrawLine(p, tx + ts.Width + 4, y, Width, y)
                End If
            End Using
        End Sub
    End Class

    Public Class SimpleButton
        Inherits Button
        Private ReadOnly _appearance As New AppearanceObject
        Private ReadOnly _laf As New UserLookAndFeel(Me)
        Public Sub New()
            AddHandler _appearance.Changed, Sub() ApplyAppearance()
            UseVisualStyleBackColor = True
        End Sub
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return _appearance
            End Get
        End Property
        Public ReadOnly Property LookAndFeel As UserLookAndFeel
            Get
                Return _laf
            End Get
        End Property
        ''' <summary>
        ''' ButtonStyle and StyleController are stored but never used for drawing in this stub,
        ''' whereas DevExpress draws the button border in that style and takes its look from the
        ''' style controller.
        ''' </summary>
        Public Property ButtonStyle As XC.BorderStyles
        Public Property StyleController As Object
        Private Sub ApplyAppearance()
            _appearance.ApplyTo(Me)
            If _appearance.Options.UseBackColor Then UseVisualStyleBackColor = False
            If _appearance.Image IsNot Nothing Then
                Image = _appearance.Image
                ImageAlign = _appearance.ImageAlign
                TextImageRelation = TextImageRelation.ImageBeforeText
            End If
            Select Case _appearance.TextOptions.HAlignment
                Case HorzAlignment.Near : TextAlign = ContentAlignment.MiddleLeft
                Case HorzAlignment.Far : TextAlign = ContentAlignment.MiddleRight
                Case HorzAlignment.Center : TextAlign = ContentAlignment.MiddleCenter
            End Select
        End Sub
    End Class

End Namespace
