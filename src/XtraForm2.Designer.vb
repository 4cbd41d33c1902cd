<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XtraForm2
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ColumnDefinition3 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition4 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition5 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition6 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition7 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition8 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition9 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition10 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition11 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition1 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition2 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition12 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim RowDefinition1 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.BTNReprint = New DevExpress.XtraEditors.LabelControl()
        Me.TDate = New DevExpress.XtraEditors.LabelControl()
        Me.BTN_Multiprint = New DevExpress.XtraEditors.LabelControl()
        Me.BTNDELETE = New DevExpress.XtraEditors.LabelControl()
        Me.BTN_Refresh = New DevExpress.XtraEditors.LabelControl()
        Me.BTNSearch = New DevExpress.XtraEditors.LabelControl()
        Me.LSalesreturn = New DevExpress.XtraEditors.LabelControl()
        Me.BTNEstimate = New DevExpress.XtraEditors.LabelControl()
        Me.BTNAdvance = New DevExpress.XtraEditors.LabelControl()
        Me.BTNPrint = New DevExpress.XtraEditors.LabelControl()
        Me.BTNSave = New DevExpress.XtraEditors.LabelControl()
        Me.BTNNew = New DevExpress.XtraEditors.LabelControl()
        Me.BCG = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.AccordionControl1 = New DevExpress.XtraBars.Navigation.AccordionControl()
        Me.AccordionControlElement1 = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.AccordionControlElement3 = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.AccordionControlElement4 = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.AccordionControlElement5 = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.AccordionControlElement2 = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.AccordionControlElement6 = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.AccordionControlElement7 = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.AccordionControlElement8 = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.BCG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccordionControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.LayoutControl1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 432)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(941, 59)
        Me.PanelControl1.TabIndex = 483
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.BTNReprint)
        Me.LayoutControl1.Controls.Add(Me.TDate)
        Me.LayoutControl1.Controls.Add(Me.BTN_Multiprint)
        Me.LayoutControl1.Controls.Add(Me.BTNDELETE)
        Me.LayoutControl1.Controls.Add(Me.BTN_Refresh)
        Me.LayoutControl1.Controls.Add(Me.BTNSearch)
        Me.LayoutControl1.Controls.Add(Me.LSalesreturn)
        Me.LayoutControl1.Controls.Add(Me.BTNEstimate)
        Me.LayoutControl1.Controls.Add(Me.BTNAdvance)
        Me.LayoutControl1.Controls.Add(Me.BTNPrint)
        Me.LayoutControl1.Controls.Add(Me.BTNSave)
        Me.LayoutControl1.Controls.Add(Me.BTNNew)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(2, 2)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.BCG
        Me.LayoutControl1.Size = New System.Drawing.Size(937, 55)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'BTNReprint
        '
        Me.BTNReprint.Appearance.BackColor = System.Drawing.Color.Green
        Me.BTNReprint.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNReprint.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BTNReprint.Appearance.ForeColor = System.Drawing.Color.White
        Me.BTNReprint.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTNReprint.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTNReprint.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.BTNReprint.AutoEllipsis = True
        Me.BTNReprint.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.BTNReprint.LineLocation = DevExpress.XtraEditors.LineLocation.Right
        Me.BTNReprint.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Horizontal
        Me.BTNReprint.LineStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.BTNReprint.LineVisible = True
        Me.BTNReprint.Location = New System.Drawing.Point(207, 12)
        Me.BTNReprint.Name = "BTNReprint"
        Me.BTNReprint.Size = New System.Drawing.Size(56, 31)
        Me.BTNReprint.StyleController = Me.LayoutControl1
        Me.BTNReprint.TabIndex = 485
        Me.BTNReprint.Text = "C+R" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "RePrint "
        '
        'TDate
        '
        Me.TDate.Appearance.BackColor = System.Drawing.Color.Green
        Me.TDate.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TDate.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.TDate.Appearance.ForeColor = System.Drawing.Color.White
        Me.TDate.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TDate.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TDate.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.TDate.AutoEllipsis = True
        Me.TDate.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TDate.LineLocation = DevExpress.XtraEditors.LineLocation.Right
        Me.TDate.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Horizontal
        Me.TDate.LineStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.TDate.LineVisible = True
        Me.TDate.Location = New System.Drawing.Point(779, 12)
        Me.TDate.Name = "TDate"
        Me.TDate.Size = New System.Drawing.Size(146, 31)
        Me.TDate.StyleController = Me.LayoutControl1
        Me.TDate.TabIndex = 489
        Me.TDate.Text = "F2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sunday , 17 , May , 2015"
        '
        'BTN_Multiprint
        '
        Me.BTN_Multiprint.Appearance.BackColor = System.Drawing.Color.Green
        Me.BTN_Multiprint.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Multiprint.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BTN_Multiprint.Appearance.ForeColor = System.Drawing.Color.White
        Me.BTN_Multiprint.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTN_Multiprint.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTN_Multiprint.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.BTN_Multiprint.AutoEllipsis = True
        Me.BTN_Multiprint.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.BTN_Multiprint.LineLocation = DevExpress.XtraEditors.LineLocation.Right
        Me.BTN_Multiprint.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Horizontal
        Me.BTN_Multiprint.LineStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.BTN_Multiprint.LineVisible = True
        Me.BTN_Multiprint.Location = New System.Drawing.Point(702, 12)
        Me.BTN_Multiprint.Name = "BTN_Multiprint"
        Me.BTN_Multiprint.Size = New System.Drawing.Size(73, 31)
        Me.BTN_Multiprint.StyleController = Me.LayoutControl1
        Me.BTN_Multiprint.TabIndex = 488
        Me.BTN_Multiprint.Text = "C+M" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Multi Bill"
        '
        'BTNDELETE
        '
        Me.BTNDELETE.Appearance.BackColor = System.Drawing.Color.Green
        Me.BTNDELETE.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNDELETE.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BTNDELETE.Appearance.ForeColor = System.Drawing.Color.White
        Me.BTNDELETE.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTNDELETE.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTNDELETE.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.BTNDELETE.AutoEllipsis = True
        Me.BTNDELETE.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.BTNDELETE.LineLocation = DevExpress.XtraEditors.LineLocation.Right
        Me.BTNDELETE.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Horizontal
        Me.BTNDELETE.LineStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.BTNDELETE.LineVisible = True
        Me.BTNDELETE.Location = New System.Drawing.Point(267, 12)
        Me.BTNDELETE.Name = "BTNDELETE"
        Me.BTNDELETE.Size = New System.Drawing.Size(56, 31)
        Me.BTNDELETE.StyleController = Me.LayoutControl1
        Me.BTNDELETE.TabIndex = 483
        Me.BTNDELETE.Text = "C+D" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Delete"
        '
        'BTN_Refresh
        '
        Me.BTN_Refresh.Appearance.BackColor = System.Drawing.Color.Green
        Me.BTN_Refresh.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Refresh.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BTN_Refresh.Appearance.ForeColor = System.Drawing.Color.White
        Me.BTN_Refresh.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTN_Refresh.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTN_Refresh.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.BTN_Refresh.AutoEllipsis = True
        Me.BTN_Refresh.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.BTN_Refresh.LineLocation = DevExpress.XtraEditors.LineLocation.Right
        Me.BTN_Refresh.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Horizontal
        Me.BTN_Refresh.LineStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.BTN_Refresh.LineVisible = True
        Me.BTN_Refresh.Location = New System.Drawing.Point(327, 12)
        Me.BTN_Refresh.Name = "BTN_Refresh"
        Me.BTN_Refresh.Size = New System.Drawing.Size(71, 31)
        Me.BTN_Refresh.StyleController = Me.LayoutControl1
        Me.BTN_Refresh.TabIndex = 483
        Me.BTN_Refresh.Text = "C+G" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Refresh"
        '
        'BTNSearch
        '
        Me.BTNSearch.Appearance.BackColor = System.Drawing.Color.Green
        Me.BTNSearch.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNSearch.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BTNSearch.Appearance.ForeColor = System.Drawing.Color.White
        Me.BTNSearch.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTNSearch.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTNSearch.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.BTNSearch.AutoEllipsis = True
        Me.BTNSearch.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.BTNSearch.LineLocation = DevExpress.XtraEditors.LineLocation.Right
        Me.BTNSearch.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Horizontal
        Me.BTNSearch.LineStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.BTNSearch.LineVisible = True
        Me.BTNSearch.Location = New System.Drawing.Point(402, 12)
        Me.BTNSearch.Name = "BTNSearch"
        Me.BTNSearch.Size = New System.Drawing.Size(71, 31)
        Me.BTNSearch.StyleController = Me.LayoutControl1
        Me.BTNSearch.TabIndex = 483
        Me.BTNSearch.Text = "C+H" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Search"
        '
        'LSalesreturn
        '
        Me.LSalesreturn.Appearance.BackColor = System.Drawing.Color.Green
        Me.LSalesreturn.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LSalesreturn.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.LSalesreturn.Appearance.ForeColor = System.Drawing.Color.White
        Me.LSalesreturn.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LSalesreturn.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LSalesreturn.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LSalesreturn.AutoEllipsis = True
        Me.LSalesreturn.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LSalesreturn.LineLocation = DevExpress.XtraEditors.LineLocation.Right
        Me.LSalesreturn.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Horizontal
        Me.LSalesreturn.LineStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.LSalesreturn.LineVisible = True
        Me.LSalesreturn.Location = New System.Drawing.Point(477, 12)
        Me.LSalesreturn.Name = "LSalesreturn"
        Me.LSalesreturn.Size = New System.Drawing.Size(71, 31)
        Me.LSalesreturn.StyleController = Me.LayoutControl1
        Me.LSalesreturn.TabIndex = 486
        Me.LSalesreturn.Text = "F6 Sales" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Return"
        '
        'BTNEstimate
        '
        Me.BTNEstimate.Appearance.BackColor = System.Drawing.Color.Green
        Me.BTNEstimate.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNEstimate.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BTNEstimate.Appearance.ForeColor = System.Drawing.Color.White
        Me.BTNEstimate.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTNEstimate.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTNEstimate.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.BTNEstimate.AutoEllipsis = True
        Me.BTNEstimate.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.BTNEstimate.LineLocation = DevExpress.XtraEditors.LineLocation.Right
        Me.BTNEstimate.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Horizontal
        Me.BTNEstimate.LineStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.BTNEstimate.LineVisible = True
        Me.BTNEstimate.Location = New System.Drawing.Point(552, 12)
        Me.BTNEstimate.Name = "BTNEstimate"
        Me.BTNEstimate.Size = New System.Drawing.Size(71, 31)
        Me.BTNEstimate.StyleController = Me.LayoutControl1
        Me.BTNEstimate.TabIndex = 486
        Me.BTNEstimate.Text = "F4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Estimate"
        '
        'BTNAdvance
        '
        Me.BTNAdvance.Appearance.BackColor = System.Drawing.Color.Green
        Me.BTNAdvance.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNAdvance.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BTNAdvance.Appearance.ForeColor = System.Drawing.Color.White
        Me.BTNAdvance.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTNAdvance.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTNAdvance.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.BTNAdvance.AutoEllipsis = True
        Me.BTNAdvance.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.BTNAdvance.LineLocation = DevExpress.XtraEditors.LineLocation.Right
        Me.BTNAdvance.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Horizontal
        Me.BTNAdvance.LineStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.BTNAdvance.LineVisible = True
        Me.BTNAdvance.Location = New System.Drawing.Point(627, 12)
        Me.BTNAdvance.Name = "BTNAdvance"
        Me.BTNAdvance.Size = New System.Drawing.Size(71, 31)
        Me.BTNAdvance.StyleController = Me.LayoutControl1
        Me.BTNAdvance.TabIndex = 487
        Me.BTNAdvance.Text = "   F8 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Order "
        '
        'BTNPrint
        '
        Me.BTNPrint.Appearance.BackColor = System.Drawing.Color.Green
        Me.BTNPrint.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNPrint.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BTNPrint.Appearance.ForeColor = System.Drawing.Color.White
        Me.BTNPrint.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTNPrint.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTNPrint.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.BTNPrint.AutoEllipsis = True
        Me.BTNPrint.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.BTNPrint.LineLocation = DevExpress.XtraEditors.LineLocation.Right
        Me.BTNPrint.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Horizontal
        Me.BTNPrint.LineStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.BTNPrint.LineVisible = True
        Me.BTNPrint.Location = New System.Drawing.Point(132, 12)
        Me.BTNPrint.Name = "BTNPrint"
        Me.BTNPrint.Size = New System.Drawing.Size(71, 31)
        Me.BTNPrint.StyleController = Me.LayoutControl1
        Me.BTNPrint.TabIndex = 482
        Me.BTNPrint.Text = "C+P" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Print "
        '
        'BTNSave
        '
        Me.BTNSave.Appearance.BackColor = System.Drawing.Color.Green
        Me.BTNSave.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNSave.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BTNSave.Appearance.ForeColor = System.Drawing.Color.White
        Me.BTNSave.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTNSave.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTNSave.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.BTNSave.AutoEllipsis = True
        Me.BTNSave.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.BTNSave.LineLocation = DevExpress.XtraEditors.LineLocation.Right
        Me.BTNSave.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Horizontal
        Me.BTNSave.LineStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.BTNSave.LineVisible = True
        Me.BTNSave.Location = New System.Drawing.Point(72, 12)
        Me.BTNSave.Name = "BTNSave"
        Me.BTNSave.Size = New System.Drawing.Size(56, 31)
        Me.BTNSave.StyleController = Me.LayoutControl1
        Me.BTNSave.TabIndex = 483
        Me.BTNSave.Text = "C+S" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Save    "
        '
        'BTNNew
        '
        Me.BTNNew.Appearance.BackColor = System.Drawing.Color.Green
        Me.BTNNew.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNNew.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BTNNew.Appearance.ForeColor = System.Drawing.Color.White
        Me.BTNNew.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTNNew.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTNNew.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.BTNNew.AutoEllipsis = True
        Me.BTNNew.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.BTNNew.LineLocation = DevExpress.XtraEditors.LineLocation.Right
        Me.BTNNew.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Horizontal
        Me.BTNNew.LineStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.BTNNew.LineVisible = True
        Me.BTNNew.Location = New System.Drawing.Point(12, 12)
        Me.BTNNew.Name = "BTNNew"
        Me.BTNNew.Size = New System.Drawing.Size(56, 31)
        Me.BTNNew.StyleController = Me.LayoutControl1
        Me.BTNNew.TabIndex = 483
        Me.BTNNew.Text = "c+N" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "New"
        '
        'BCG
        '
        Me.BCG.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BCG.GroupBordersVisible = False
        Me.BCG.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem6, Me.LayoutControlItem2, Me.LayoutControlItem1, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem11, Me.LayoutControlItem10, Me.LayoutControlItem9, Me.LayoutControlItem12})
        Me.BCG.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.BCG.Location = New System.Drawing.Point(0, 0)
        Me.BCG.Name = "Root"
        ColumnDefinition3.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition3.Width = 7.843137254901962R
        ColumnDefinition4.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition4.Width = 7.843137254901962R
        ColumnDefinition5.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition5.Width = 9.803921568627452R
        ColumnDefinition6.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition6.Width = 7.843137254901962R
        ColumnDefinition7.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition7.Width = 7.843137254901962R
        ColumnDefinition8.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition8.Width = 9.803921568627452R
        ColumnDefinition9.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition9.Width = 9.803921568627452R
        ColumnDefinition10.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition10.Width = 9.803921568627452R
        ColumnDefinition11.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition11.Width = 9.803921568627452R
        ColumnDefinition1.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition1.Width = 9.803921568627452R
        ColumnDefinition2.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition2.Width = 9.803921568627452R
        ColumnDefinition12.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition12.Width = 150.0R
        Me.BCG.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition3, ColumnDefinition4, ColumnDefinition5, ColumnDefinition6, ColumnDefinition7, ColumnDefinition8, ColumnDefinition9, ColumnDefinition10, ColumnDefinition11, ColumnDefinition1, ColumnDefinition2, ColumnDefinition12})
        RowDefinition1.Height = 100.0R
        RowDefinition1.SizeType = System.Windows.Forms.SizeType.Percent
        Me.BCG.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition1})
        Me.BCG.Size = New System.Drawing.Size(937, 55)
        Me.BCG.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BTNSave
        Me.LayoutControlItem7.Location = New System.Drawing.Point(60, 0)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(19, 17)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.OptionsTableLayoutItem.ColumnIndex = 1
        Me.LayoutControlItem7.Size = New System.Drawing.Size(60, 35)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BTNPrint
        Me.LayoutControlItem8.Location = New System.Drawing.Point(120, 0)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(19, 17)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.OptionsTableLayoutItem.ColumnIndex = 2
        Me.LayoutControlItem8.Size = New System.Drawing.Size(75, 35)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BTNNew
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(19, 17)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(60, 35)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.TDate
        Me.LayoutControlItem2.Location = New System.Drawing.Point(767, 0)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(18, 30)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.OptionsTableLayoutItem.ColumnIndex = 11
        Me.LayoutControlItem2.Size = New System.Drawing.Size(150, 35)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTN_Multiprint
        Me.LayoutControlItem1.Location = New System.Drawing.Point(690, 0)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(18, 30)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.OptionsTableLayoutItem.ColumnIndex = 10
        Me.LayoutControlItem1.Size = New System.Drawing.Size(77, 35)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTNAdvance
        Me.LayoutControlItem3.Location = New System.Drawing.Point(615, 0)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(18, 30)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.OptionsTableLayoutItem.ColumnIndex = 9
        Me.LayoutControlItem3.Size = New System.Drawing.Size(75, 35)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTNEstimate
        Me.LayoutControlItem4.Location = New System.Drawing.Point(540, 0)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(18, 30)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.OptionsTableLayoutItem.ColumnIndex = 8
        Me.LayoutControlItem4.Size = New System.Drawing.Size(75, 35)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.LSalesreturn
        Me.LayoutControlItem5.Location = New System.Drawing.Point(465, 0)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(18, 30)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.OptionsTableLayoutItem.ColumnIndex = 7
        Me.LayoutControlItem5.Size = New System.Drawing.Size(75, 35)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BTNSearch
        Me.LayoutControlItem11.Location = New System.Drawing.Point(390, 0)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(18, 30)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.OptionsTableLayoutItem.ColumnIndex = 6
        Me.LayoutControlItem11.Size = New System.Drawing.Size(75, 35)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BTN_Refresh
        Me.LayoutControlItem10.Location = New System.Drawing.Point(315, 0)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(18, 30)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.OptionsTableLayoutItem.ColumnIndex = 5
        Me.LayoutControlItem10.Size = New System.Drawing.Size(75, 35)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BTNDELETE
        Me.LayoutControlItem9.Location = New System.Drawing.Point(255, 0)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(18, 30)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.OptionsTableLayoutItem.ColumnIndex = 4
        Me.LayoutControlItem9.Size = New System.Drawing.Size(60, 35)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BTNReprint
        Me.LayoutControlItem12.Location = New System.Drawing.Point(195, 0)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(18, 30)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.OptionsTableLayoutItem.ColumnIndex = 3
        Me.LayoutControlItem12.Size = New System.Drawing.Size(60, 35)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'AccordionControl1
        '
        Me.AccordionControl1.Elements.AddRange(New DevExpress.XtraBars.Navigation.AccordionControlElement() {Me.AccordionControlElement1, Me.AccordionControlElement2})
        Me.AccordionControl1.Location = New System.Drawing.Point(340, 37)
        Me.AccordionControl1.Name = "AccordionControl1"
        Me.AccordionControl1.Size = New System.Drawing.Size(260, 300)
        Me.AccordionControl1.TabIndex = 484
        Me.AccordionControl1.Text = "AccordionControl1"
        '
        'AccordionControlElement1
        '
        Me.AccordionControlElement1.Elements.AddRange(New DevExpress.XtraBars.Navigation.AccordionControlElement() {Me.AccordionControlElement3, Me.AccordionControlElement4, Me.AccordionControlElement5})
        Me.AccordionControlElement1.Expanded = True
        Me.AccordionControlElement1.Name = "AccordionControlElement1"
        Me.AccordionControlElement1.Text = "AccordionControlElement1"
        '
        'AccordionControlElement3
        '
        Me.AccordionControlElement3.Name = "AccordionControlElement3"
        Me.AccordionControlElement3.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.AccordionControlElement3.Text = "AccordionControlElement3"
        '
        'AccordionControlElement4
        '
        Me.AccordionControlElement4.Name = "AccordionControlElement4"
        Me.AccordionControlElement4.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.AccordionControlElement4.Text = "AccordionControlElement4"
        '
        'AccordionControlElement5
        '
        Me.AccordionControlElement5.Name = "AccordionControlElement5"
        Me.AccordionControlElement5.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.AccordionControlElement5.Text = "AccordionControlElement5"
        '
        'AccordionControlElement2
        '
        Me.AccordionControlElement2.Elements.AddRange(New DevExpress.XtraBars.Navigation.AccordionControlElement() {Me.AccordionControlElement6, Me.AccordionControlElement7, Me.AccordionControlElement8})
        Me.AccordionControlElement2.Name = "AccordionControlElement2"
        Me.AccordionControlElement2.Text = "AccordionControlElement2"
        '
        'AccordionControlElement6
        '
        Me.AccordionControlElement6.Name = "AccordionControlElement6"
        Me.AccordionControlElement6.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.AccordionControlElement6.Text = "AccordionControlElement6"
        '
        'AccordionControlElement7
        '
        Me.AccordionControlElement7.Name = "AccordionControlElement7"
        Me.AccordionControlElement7.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.AccordionControlElement7.Text = "AccordionControlElement7"
        '
        'AccordionControlElement8
        '
        Me.AccordionControlElement8.Name = "AccordionControlElement8"
        Me.AccordionControlElement8.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.AccordionControlElement8.Text = "AccordionControlElement8"
        '
        'XtraForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(941, 491)
        Me.Controls.Add(Me.AccordionControl1)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "XtraForm2"
        Me.Text = "XtraForm2"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.BCG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccordionControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents BTNAdvance As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTNEstimate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LSalesreturn As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTNSearch As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTN_Refresh As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTNDELETE As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTNPrint As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTNSave As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTNNew As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BCG As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTN_Multiprint As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BTNReprint As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents AccordionControl1 As DevExpress.XtraBars.Navigation.AccordionControl
    Friend WithEvents AccordionControlElement1 As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents AccordionControlElement3 As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents AccordionControlElement4 As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents AccordionControlElement5 As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents AccordionControlElement2 As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents AccordionControlElement6 As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents AccordionControlElement7 As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents AccordionControlElement8 As DevExpress.XtraBars.Navigation.AccordionControlElement
End Class
