' Stand-in for DevExpress (DevExpress.XtraBars.Docking2010: document manager and tabbed view over MDI children), written for this program.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports DevExpress.XtraBars.Docking2010.Views

Namespace DevExpress.XtraBars.Docking2010

    ' Watches the MDI children of its form: each child shown there becomes a document of the view, until it closes.
    <DesignTimeVisible(False), ToolboxItem(False)>
    Public Class DocumentManager
        Inherits Component
        Implements ISupportInitialize
        Private _mdiParent As Form
        Private _view As BaseView
        Private _client As MdiClient
        Private _init As Integer
        Private ReadOnly _views As New ViewCollection

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property MenuManager As Object

        Public ReadOnly Property ViewCollection As ViewCollection
            Get
                Return _views
            End Get
        End Property

        Public Property MdiParent As Form
            Get
                Return _mdiParent
            End Get
            Set(value As Form)
                If value Is _mdiParent Then Return
                Detach()
                _mdiParent = value
                TryAttach()
            End Set
        End Property

        Public Property View As BaseView
            Get
                Return _view
            End Get
            Set(value As BaseView)
                If value Is _view Then Return
                If _view IsNot Nothing Then _view.Detach()
                _view = value
                If _view IsNot Nothing Then
                    _view.Manager = Me
                    If _client IsNot Nothing Then
                        _view.Attach(_mdiParent)
                        For Each f In _client.Controls.OfType(Of Form)()
                            _view.AddDocument(f)
                        Next
                    End If
                End If
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _init += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If _init > 0 Then _init -= 1
            TryAttach()
        End Sub

        Private Sub TryAttach()
            If _init > 0 OrElse _mdiParent Is Nothing OrElse _client IsNot Nothing Then Return
            Dim client = _mdiParent.Controls.OfType(Of MdiClient)().FirstOrDefault()
            If client Is Nothing Then
                RemoveHandler _mdiParent.HandleCreated, AddressOf OnParentHandleCreated
                AddHandler _mdiParent.HandleCreated, AddressOf OnParentHandleCreated
                Return
            End If
            _client = client
            AddHandler _client.ControlAdded, AddressOf OnClientControlAdded
            AddHandler _client.ControlRemoved, AddressOf OnClientControlRemoved
            AddHandler _mdiParent.MdiChildActivate, AddressOf OnMdiChildActivate
            If _view IsNot Nothing Then
                _view.Attach(_mdiParent)
                For Each f In _client.Controls.OfType(Of Form)()
                    _view.AddDocument(f)
                Next
            End If
        End Sub

        Private Sub Detach()
            If _mdiParent IsNot Nothing Then
                RemoveHandler _mdiParent.HandleCreated, AddressOf OnParentHandleCreated
                RemoveHandler _mdiParent.MdiChildActivate, AddressOf OnMdiChildActivate
            End If
            If _client IsNot Nothing Then
                RemoveHandler _client.ControlAdded, AddressOf OnClientControlAdded
                RemoveHandler _client.ControlRemoved, AddressOf OnClientControlRemoved
                _client = Nothing
            End If
            If _view IsNot Nothing Then _view.Detach()
        End Sub

        Private Sub OnParentHandleCreated(sender As Object, e As EventArgs)
            TryAttach()
        End Sub

        Private Sub OnClientControlAdded(sender As Object, e As ControlEventArgs)
            Dim f = TryCast(e.Control, Form)
            If f IsNot Nothing AndAlso _view IsNot Nothing Then _view.AddDocument(f)
        End Sub

        Private Sub OnClientControlRemoved(sender As Object, e As ControlEventArgs)
            Dim f = TryCast(e.Control, Form)
            If f IsNot Nothing AndAlso _view IsNot Nothing Then _view.RemoveDocument(f)
        End Sub

        Private Sub OnMdiChildActivate(sender As Object, e As EventArgs)
            If _view IsNot Nothing AndAlso _mdiParent IsNot Nothing Then _view.OnActivated(_mdiParent.ActiveMdiChild)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Detach()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public Class ViewCollection
        Inherits Collection(Of BaseView)
        Public Sub AddRange(views As BaseView())
            For Each v In views
                Add(v)
            Next
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraBars.Docking2010.Views

    ' One MDI child shown by a view; its caption is the form's text.
    Public Class BaseDocument
        Friend Sub New(form As Form)
            Me.Form = form
        End Sub

        Public ReadOnly Property Form As Form

        ''' <summary>
        ''' Caption is read-only here and always follows the form's text, whereas a DevExpress
        ''' document's caption can be set on its own.
        ''' </summary>
        Public ReadOnly Property Caption As String
            Get
                Return If(Form Is Nothing, "", Form.Text)
            End Get
        End Property

        Public Overrides Function ToString() As String
            Return Caption
        End Function
    End Class

    ' The documents of a view. Clearing it closes their forms.
    Public Class DocumentCollection
        Inherits Collection(Of BaseDocument)
        Private ReadOnly _owner As BaseView

        Friend Sub New(owner As BaseView)
            _owner = owner
        End Sub

        Protected Overrides Sub ClearItems()
            Dim forms = Me.Select(Function(d) d.Form).ToList()
            MyBase.ClearItems()
            _owner.OnDocumentsChanged()
            For Each f In forms
                If f IsNot Nothing AndAlso Not f.IsDisposed Then f.Close()
            Next
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            _owner.OnDocumentsChanged()
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As BaseDocument)
            MyBase.InsertItem(index, item)
            _owner.OnDocumentsChanged()
        End Sub
    End Class

    <DesignTimeVisible(False), ToolboxItem(False)>
    Public MustInherit Class BaseView
        Inherits Component
        Implements ISupportInitialize
        Private ReadOnly _documents As DocumentCollection
        Friend Manager As DocumentManager

        Protected Sub New()
            _documents = New DocumentCollection(Me)
        End Sub

        Public ReadOnly Property Documents As DocumentCollection
            Get
                Return _documents
            End Get
        End Property

        Friend Sub AddDocument(f As Form)
            If _documents.Any(Function(d) d.Form Is f) Then Return
            AddHandler f.FormClosed, AddressOf OnFormClosed
            _documents.Add(New BaseDocument(f))
        End Sub

        Friend Sub RemoveDocument(f As Form)
            RemoveHandler f.FormClosed, AddressOf OnFormClosed
            Dim doc = _documents.FirstOrDefault(Function(d) d.Form Is f)
            If doc IsNot Nothing Then _documents.Remove(doc)
        End Sub

        Private Sub OnFormClosed(sender As Object, e As FormClosedEventArgs)
            RemoveDocument(CType(sender, Form))
        End Sub

        Friend Overridable Sub Attach(parent As Form)
        End Sub

        Friend Overridable Sub Detach()
        End Sub

        Friend Overridable Sub OnDocumentsChanged()
        End Sub

        Friend Overridable Sub OnActivated(child As Form)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraBars.Docking2010.Views.Tabbed

    Public Class DocumentGroupProperties
        Public Property HeaderLocation As DevExpress.XtraTab.TabHeaderLocation = DevExpress.XtraTab.TabHeaderLocation.Top
    End Class

    Public Class DocumentProperties
        ''' <summary>
        ''' AllowFloat and AllowFloatOnDoubleClick are only stored: documents here never float,
        ''' unlike DevExpress tabbed documents.
        ''' </summary>
        Public Property AllowFloat As Boolean = True
        Public Property AllowFloatOnDoubleClick As Boolean = True
    End Class

    ' Shows the documents as a strip of tabs at the edge of the MDI area; a tab activates its form, and the
    ' children fill the area.
    Public Class TabbedView
        Inherits BaseView
        Private ReadOnly _groupProps As New DocumentGroupProperties
        Private ReadOnly _docProps As New DocumentProperties
        Private _strip As ToolStrip
        Private _parent As Form
        Private ReadOnly _sized As New HashSet(Of Form)
        Private ReadOnly _focused As New Dictionary(Of Form, Control)

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property DocumentGroupProperties As DocumentGroupProperties
            Get
                Return _groupProps
            End Get
        End Property

        Public ReadOnly Property DocumentProperties As DocumentProperties
            Get
                Return _docProps
            End Get
        End Property

        Friend Overrides Sub Attach(parent As Form)
            Detach()
            _parent = parent
            _strip = New ToolStrip
            _strip.GripStyle = ToolStripGripStyle.Hidden
            ' HeaderLocation is read once, when the view attaches, and only Bottom moves the
            ' strip, so Left and Right also give a top strip and later changes wait for the next
            ' Attach; DevExpress also places headers on the left or right and moves them when the
            ' property changes.
            _strip.Dock = If(_groupProps.HeaderLocation = DevExpress.XtraTab.TabHeaderLocation.Bottom, DockStyle.Bottom, DockStyle.Top)
            _strip.Visible = False
            parent.Controls.Add(_strip)
            ' Dock the strip inside the ribbon and status bar but outside any filling panel: just behind the
            ' frontmost filling control.
            Dim k = -1
            For i = 0 To parent.Controls.Count - 1
                Dim c = parent.Controls(i)
                If c IsNot _strip AndAlso c.Dock = DockStyle.Fill AndAlso Not TypeOf c Is MdiClient Then k = i
            Next
            parent.Controls.SetChildIndex(_strip, k + 1)
            OnDocumentsChanged()
        End Sub

        Friend Overrides Sub Detach()
            If _strip IsNot Nothing Then
                If _parent IsNot Nothing AndAlso Not _parent.IsDisposed Then _parent.Controls.Remove(_strip)
                _strip.Dispose()
                _strip = Nothing
            End If
            _parent = Nothing
        End Sub

        Friend Overrides Sub OnDocumentsChanged()
            If _strip Is Nothing Then Return
            _strip.SuspendLayout()
            For Each t As ToolStripItem In _strip.Items
                Dim f = TryCast(t.Tag, Form)
                If f IsNot Nothing Then RemoveHandler f.TextChanged, AddressOf OnFormTextChanged
                If f IsNot Nothing Then RemoveHandler f.Deactivate, AddressOf OnFormDeactivate
            Next
            _strip.Items.Clear()
            _sized.RemoveWhere(Function(f) Not Documents.Any(Function(d) d.Form Is f))
            For Each f In _focused.Keys.Where(Function(k) Not Documents.Any(Function(d) d.Form Is k)).ToList()
                _focused.Remove(f)
            Next
            For Each d In Documents
                Dim f = d.Form
                ' Tabs are plain tool strip buttons, so they cannot be dragged to reorder or to
                ' undock a document as DevExpress tabs can.
                Dim tab As New ToolStripButton(TabText(f))
                tab.Tag = f
                AddHandler tab.Click, Sub() ActivateForm(f)
                AddHandler f.TextChanged, AddressOf OnFormTextChanged
                AddHandler f.Deactivate, AddressOf OnFormDeactivate
                _strip.Items.Add(tab)
                ' A document has no window menu: without a MainMenuStrip Mono puts a maximized child's caption buttons in
                ' a menu bar over the parent, which moves the parent's client area and leaves the old status bar drawn.
                If f.MainMenuStrip Is Nothing Then f.MainMenuStrip = New MenuStrip
                If f.MdiParent IsNot Nothing AndAlso f.WindowState <> FormWindowState.Maximized Then
                    Try
                        ' Documents stay ordinary MDI child windows, maximized to fill the MDI
                        ' area, where DevExpress hosts them in its own tabbed document container.
                        f.WindowState = FormWindowState.Maximized
                    Catch
                    End Try
                End If
            Next
            If Documents.Count > 0 Then
                Dim closeButton As New ToolStripButton(ChrW(&H2715))
                closeButton.Alignment = ToolStripItemAlignment.Right
                closeButton.ToolTipText = "Close"
                AddHandler closeButton.Click, AddressOf OnCloseClick
                _strip.Items.Add(closeButton)
            End If
            _strip.Visible = Documents.Count > 0
            _strip.ResumeLayout()
            If _parent IsNot Nothing Then OnActivated(_parent.ActiveMdiChild)
        End Sub

        ' A document's restore size is the document area itself: a document left for another tab keeps its size and
        ' its layout, and shows as it was left when its tab is chosen again.
        Private Sub KeepSize(f As Form)
            If f.IsDisposed OrElse f.WindowState <> FormWindowState.Maximized Then Return
            Dim area = f.Bounds
            f.SuspendLayout()
            f.WindowState = FormWindowState.Normal
            f.Bounds = area
            f.WindowState = FormWindowState.Maximized
            f.ResumeLayout()
        End Sub

        ' The control a document's focus is in when the user leaves the document; it has the focus again when the
        ' document is shown again.
        Private Sub OnFormDeactivate(sender As Object, e As EventArgs)
            Dim f = CType(sender, Form)
            If f.ActiveControl IsNot Nothing Then _focused(f) = f.ActiveControl
        End Sub

        Private Shared Function TabText(f As Form) As String
            Return f.Text.Replace(vbCrLf, " ").Replace(vbLf, " ")
        End Function

        Private Sub ActivateForm(f As Form)
            If f.IsDisposed Then Return
            f.Activate()
            OnActivated(f)
        End Sub

        Private Sub OnCloseClick(sender As Object, e As EventArgs)
            Dim active = If(_parent Is Nothing, Nothing, _parent.ActiveMdiChild)
            If active IsNot Nothing Then active.Close()
        End Sub

        Private Sub OnFormTextChanged(sender As Object, e As EventArgs)
            If _strip Is Nothing Then Return
            For Each t As ToolStripItem In _strip.Items
                If t.Tag Is sender Then t.Text = TabText(CType(sender, Form))
            Next
        End Sub

        Friend Overrides Sub OnActivated(child As Form)
            If _strip Is Nothing Then Return
            If child IsNot Nothing AndAlso child.IsHandleCreated AndAlso Documents.Any(Function(d) d.Form Is child) Then
                If _sized.Add(child) Then child.BeginInvoke(New MethodInvoker(Sub() KeepSize(child)))
                Dim c As Control = Nothing
                If _focused.TryGetValue(child, c) Then
                    _focused.Remove(child)
                    If Not c.IsDisposed AndAlso c.Visible AndAlso c.Enabled Then child.ActiveControl = c
                End If
            End If
            For Each t As ToolStripItem In _strip.Items
                Dim b = TryCast(t, ToolStripButton)
                If b IsNot Nothing AndAlso b.Tag IsNot Nothing Then b.Checked = b.Tag Is child
            Next
        End Sub
    End Class

End Namespace
