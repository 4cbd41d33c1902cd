' Stand-in for DevExpress (XtraGrid GridControl: a control hosting a DataGridView that shows its main view), written for this program.
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting.Native

Namespace DevExpress.XtraGrid

    ' What a grid or pivot grid shows, as a table for printing and exporting (all groups expanded,
    ' group rows, group footers and totals included).
    Friend Interface IPrintTableSource
        Function BuildTable() As PrintTable
    End Interface

    Public Class ViewRepositoryCollection
        Inherits CollectionBase

        Friend Grid As GridControl

        Default Public ReadOnly Property Item(index As Integer) As BaseView
            Get
                Return CType(List(index), BaseView)
            End Get
        End Property

        Public Function Add(view As BaseView) As Integer
            If List.Contains(view) Then Return List.IndexOf(view)
            Return List.Add(view)
        End Function

        Public Sub AddRange(views As BaseView())
            For Each v In views
                Add(v)
            Next
        End Sub

        Public Function Contains(view As BaseView) As Boolean
            Return List.Contains(view)
        End Function

        Protected Overrides Sub OnInsertComplete(index As Integer, value As Object)
            Dim v = CType(value, BaseView)
            If v.GridControl IsNot Grid Then v.GridControl = Grid
        End Sub
    End Class

    Friend Class GridInnerView
        Inherits DataGridView
        Public Sub New()
            DoubleBuffered = True
            VirtualMode = True
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            AllowUserToResizeRows = False
            AutoGenerateColumns = False
            SelectionMode = DataGridViewSelectionMode.FullRowSelect
            BackgroundColor = Color.White
            BorderStyle = BorderStyle.None
            RowHeadersWidth = 24
            RowTemplate.Height = 22
            ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
            EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2
            Dock = DockStyle.Fill
        End Sub
    End Class

    Friend Class GridFooterPanel
        Inherits Panel
        Public Sub New()
            DoubleBuffered = True
            Dock = DockStyle.Bottom
            Height = 24
            Visible = False
        End Sub
    End Class

    <ToolboxItem(True)>
    Public Class GridControl
        Inherits UserControl
        Implements ISupportInitialize, IPrintTableSource

        Public Const InvalidRowHandle As Integer = Integer.MinValue

        Friend ReadOnly Grid As New GridInnerView()
        Friend ReadOnly Footer As New GridFooterPanel()
        Private ReadOnly _views As New ViewRepositoryCollection()
        Private _mainView As BaseView
        Private _dataSource As Object
        Private _dataMember As String = ""
        Private _bindingSource As BindingSource
        Private _syncPending As Boolean
        Private _initCount As Integer

        Public Sub New()
            _views.Grid = Me
            Controls.Add(Grid)
            Controls.Add(Footer)
            BackColor = Color.White
            AddHandler Grid.Scroll, Sub() Footer.Invalidate()
            AddHandler Grid.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler Grid.KeyDown, Sub(s, e) OnKeyDown(e)
        End Sub

        Public ReadOnly Property ViewCollection As ViewRepositoryCollection
            Get
                Return _views
            End Get
        End Property

        Public Property MainView As BaseView
            Get
                Return _mainView
            End Get
            Set(value As BaseView)
                If value Is _mainView Then Return
                If _mainView IsNot Nothing Then _mainView.DetachFrom(Me)
                _mainView = value
                If value IsNot Nothing Then
                    _views.Add(value)
                    If value.GridControl IsNot Me Then value.GridControl = Me
                    value.AttachTo(Me)
                    value.SetDataSource(ResolveList())
                End If
                ScheduleSync()
            End Set
        End Property

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                If _bindingSource IsNot Nothing Then RemoveHandler _bindingSource.DataSourceChanged, AddressOf OnBindingSourceChanged
                _dataSource = value
                _bindingSource = TryCast(value, BindingSource)
                If _bindingSource IsNot Nothing Then AddHandler _bindingSource.DataSourceChanged, AddressOf OnBindingSourceChanged
                BindView()
            End Set
        End Property

        Public Property DataMember As String
            Get
                Return _dataMember
            End Get
            Set(value As String)
                _dataMember = If(value, "")
                BindView()
            End Set
        End Property

        Private Sub OnBindingSourceChanged(sender As Object, e As EventArgs)
            BindView()
        End Sub

        Private Function ResolveList() As IList
            If _dataSource Is Nothing Then Return Nothing
            Try
                Return TryCast(ListBindingHelper.GetList(_dataSource, _dataMember), IList)
            Catch
                Return Nothing
            End Try
        End Function

        Private Sub BindView()
            If _initCount > 0 Then Return
            If _mainView Is Nothing AndAlso _dataSource IsNot Nothing Then
                MainView = New GridView(Me)
                Return
            End If
            If _mainView IsNot Nothing Then _mainView.SetDataSource(ResolveList())
            ScheduleSync()
        End Sub

        Public Sub RefreshDataSource()
            Dim v = TryCast(_mainView, ColumnView)
            If v IsNot Nothing Then v.RefreshData()
        End Sub

        Friend Sub ScheduleSync()
            If _syncPending Then Return
            If IsHandleCreated AndAlso Not IsDisposed Then
                _syncPending = True
                Try
                    BeginInvoke(New MethodInvoker(AddressOf DoSync))
                Catch
                    _syncPending = False
                End Try
            End If
        End Sub

        Private Sub DoSync()
            _syncPending = False
            Dim gv = TryCast(_mainView, GridView)
            If gv IsNot Nothing Then gv.SyncDisplay()
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            ScheduleSync()
        End Sub

        Protected Overrides Sub OnContextMenuStripChanged(e As EventArgs)
            MyBase.OnContextMenuStripChanged(e)
            Grid.ContextMenuStrip = ContextMenuStrip
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initCount += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initCount = Math.Max(0, _initCount - 1)
            If _initCount = 0 Then BindView()
        End Sub

        ' ---------- printing and export ----------

        Friend Function BuildTable() As PrintTable Implements IPrintTableSource.BuildTable
            If _mainView Is Nothing Then Return New PrintTable()
            Return _mainView.BuildTable()
        End Function

        Private Function MakeDocument() As PageDocument
            Dim hf As New DevExpress.XtraPrinting.PageHeaderFooter()
            Dim gv = TryCast(_mainView, GridView)
            If gv IsNot Nothing AndAlso gv.OptionsPrint.RtfPageHeader <> "" Then hf.Header.Content.AddRange(New String() {"", gv.OptionsPrint.RtfPageHeader, ""})
            Dim ps As New DevExpress.XtraPrinting.PrintingSystem()
            ' Of the printing system's page settings, whether set here or by a PrintInitialize
            ' handler, only paper kind and orientation reach the document built below, and the
            ' handler gets Nothing as its Link. In DevExpress the handler receives the printable
            ' link, and the settings it makes on the printing system apply to the printed pages.
            ps.PageSettings.Landscape = AccessibleDescription = "Landscape"
            If _mainView IsNot Nothing Then _mainView.RaisePrintInitialize(New PrintInitializeEventArgs(ps, Nothing))
            Return New PageDocument(BuildTable(), hf, ps.PageSettings.PaperKind, ps.PageSettings.Landscape)
        End Function

        Public Sub ShowPrintPreview()
            Dim f As New PreviewForm(MakeDocument())
            Dim owner = FindForm()
            If owner IsNot Nothing Then f.Show(owner) Else f.Show()
        End Sub

        Public Sub Print()
            Using pd = MakeDocument().CreatePrintDocument()
                pd.Print()
            End Using
        End Sub

        Public Sub ExportToPdf(filePath As String)
            MakeDocument().SavePdf(filePath)
        End Sub

        Public Sub ExportToXls(filePath As String)
            GridExport.WriteXls(BuildTable(), filePath)
        End Sub

        Public Sub ExportToXlsx(filePath As String)
            GridExport.WriteXlsx(BuildTable(), filePath)
        End Sub

        Public Sub ExportToText(filePath As String)
            GridExport.WriteText(BuildTable(), filePath, vbTab)
        End Sub

        Public Sub ExportToCsv(filePath As String)
            GridExport.WriteText(BuildTable(), filePath, ",")
        End Sub

        Public Sub ExportToHtml(filePath As String)
            GridExport.WriteHtml(BuildTable(), filePath)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso _bindingSource IsNot Nothing Then RemoveHandler _bindingSource.DataSourceChanged, AddressOf OnBindingSourceChanged
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
