<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main_Salarypayment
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
        Me.components = New System.ComponentModel.Container()
        Dim ColumnDefinition1 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition2 As DevExpress.XtraLayout.ColumnDefinition
        Dim ColumnDefinition4 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition5 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition6 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition7 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition8 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition9 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition10 As DevExpress.XtraLayout.ColumnDefinition
        Dim RowDefinition1 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim DataGridViewCellStyle1 As New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As New System.Windows.Forms.DataGridViewCellStyle()
        Dim RowDefinition3 As DevExpress.XtraLayout.RowDefinition
        Dim RowDefinition4 As DevExpress.XtraLayout.RowDefinition
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.Paid = New DevExpress.XtraEditors.LabelControl()
        Me.LPaid = New DevExpress.XtraEditors.LabelControl()
        Me.LStatus = New DevExpress.XtraEditors.LabelControl()
        Me.BTNRefresh = New DevExpress.XtraEditors.LabelControl()
        Me.BTNSearch = New DevExpress.XtraEditors.LabelControl()
        Me.LDate = New DevExpress.XtraEditors.LabelControl()
        Me.Salary = New DevExpress.XtraEditors.LabelControl()
        Me.LAmount = New DevExpress.XtraEditors.LabelControl()
        Me.BTNNEw = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.BTN_Newpurchase = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.BTN_TYPE = New DevExpress.XtraEditors.LabelControl()
        Me.TLG = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.PanelControl7 = New DevExpress.XtraEditors.PanelControl()
        Me.GV = New MyDataGridView()
        Me.Editbutton = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.VNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Phone = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BasicSalary = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.WDays = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Duty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NetSalary = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Netpay = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrintButton = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.BTNBarcodePrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.BTN_SinglelineBarcode = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridAdjustmentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InsertLineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.CMSDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.EditBatch = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditProduct = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.BTNSaveTemplate = New System.Windows.Forms.ToolStripMenuItem()
        Me.BTNFill = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.GridAdjustToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BTG = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LC_PGrid = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.BTN_Newinvoice = New System.Windows.Forms.ToolStripMenuItem()
        Me.DiscountLB = New DevExpress.XtraEditors.LabelControl()
        Me.EstNetamountLBL = New System.Windows.Forms.Label()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.TLG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl7.SuspendLayout()
        CType(Me.GV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.BTG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LC_PGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.LayoutControl1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1010, 51)
        Me.PanelControl1.TabIndex = 0
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.LabelControl1)
        Me.LayoutControl1.Controls.Add(Me.PanelControl4)
        Me.LayoutControl1.Controls.Add(Me.BTNRefresh)
        Me.LayoutControl1.Controls.Add(Me.BTNSearch)
        Me.LayoutControl1.Controls.Add(Me.LDate)
        Me.LayoutControl1.Controls.Add(Me.Salary)
        Me.LayoutControl1.Controls.Add(Me.LAmount)
        Me.LayoutControl1.Controls.Add(Me.BTNNEw)
        Me.LayoutControl1.Controls.Add(Me.PanelControl3)
        Me.LayoutControl1.Controls.Add(Me.PanelControl2)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(54, 175, 250, 350)
        Me.LayoutControl1.Root = Me.TLG
        Me.LayoutControl1.Size = New System.Drawing.Size(1010, 51)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.Green
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl1.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.LineLocation = DevExpress.XtraEditors.LineLocation.Right
        Me.LabelControl1.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Vertical
        Me.LabelControl1.LineVisible = True
        Me.LabelControl1.Location = New System.Drawing.Point(579, 5)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(76, 41)
        Me.LabelControl1.StyleController = Me.LayoutControl1
        Me.LabelControl1.TabIndex = 173
        Me.LabelControl1.Tag = "m3*"
        Me.LabelControl1.Text = "Print All"
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.Paid)
        Me.PanelControl4.Controls.Add(Me.LPaid)
        Me.PanelControl4.Controls.Add(Me.LStatus)
        Me.PanelControl4.Location = New System.Drawing.Point(255, 5)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(320, 41)
        Me.PanelControl4.TabIndex = 176
        '
        'Paid
        '
        Me.Paid.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Paid.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.Paid.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Paid.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Paid.Appearance.Options.UseFont = True
        Me.Paid.Appearance.Options.UseForeColor = True
        Me.Paid.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Paid.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.Paid.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Paid.Dock = System.Windows.Forms.DockStyle.Right
        Me.Paid.LineLocation = DevExpress.XtraEditors.LineLocation.Right
        Me.Paid.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Vertical
        Me.Paid.LineVisible = True
        Me.Paid.Location = New System.Drawing.Point(146, 2)
        Me.Paid.Name = "Paid"
        Me.Paid.Size = New System.Drawing.Size(56, 37)
        Me.Paid.StyleController = Me.LayoutControl1
        Me.Paid.TabIndex = 177
        Me.Paid.Tag = "m3*"
        Me.Paid.Text = "Paid"
        '
        'LPaid
        '
        Me.LPaid.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LPaid.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.LPaid.Appearance.ForeColor = System.Drawing.Color.Brown
        Me.LPaid.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LPaid.Appearance.Options.UseFont = True
        Me.LPaid.Appearance.Options.UseForeColor = True
        Me.LPaid.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LPaid.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LPaid.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LPaid.Dock = System.Windows.Forms.DockStyle.Right
        Me.LPaid.LineLocation = DevExpress.XtraEditors.LineLocation.Right
        Me.LPaid.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Vertical
        Me.LPaid.LineVisible = True
        Me.LPaid.Location = New System.Drawing.Point(202, 2)
        Me.LPaid.Name = "LPaid"
        Me.LPaid.Size = New System.Drawing.Size(116, 37)
        Me.LPaid.StyleController = Me.LayoutControl1
        Me.LPaid.TabIndex = 176
        Me.LPaid.Tag = "m3*"
        Me.LPaid.Text = "0.00"
        '
        'LStatus
        '
        Me.LStatus.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LStatus.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.LStatus.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LStatus.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LStatus.Appearance.Options.UseFont = True
        Me.LStatus.Appearance.Options.UseForeColor = True
        Me.LStatus.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LStatus.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LStatus.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LStatus.Dock = System.Windows.Forms.DockStyle.Left
        Me.LStatus.LineLocation = DevExpress.XtraEditors.LineLocation.Right
        Me.LStatus.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Vertical
        Me.LStatus.LineVisible = True
        Me.LStatus.Location = New System.Drawing.Point(2, 2)
        Me.LStatus.Name = "LStatus"
        Me.LStatus.Size = New System.Drawing.Size(400, 37)
        Me.LStatus.TabIndex = 175
        Me.LStatus.Tag = ""
        '
        'BTNRefresh
        '
        Me.BTNRefresh.Appearance.BackColor = System.Drawing.Color.Purple
        Me.BTNRefresh.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNRefresh.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BTNRefresh.Appearance.ForeColor = System.Drawing.Color.White
        Me.BTNRefresh.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTNRefresh.Appearance.Options.UseBackColor = True
        Me.BTNRefresh.Appearance.Options.UseFont = True
        Me.BTNRefresh.Appearance.Options.UseForeColor = True
        Me.BTNRefresh.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTNRefresh.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.BTNRefresh.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.BTNRefresh.LineLocation = DevExpress.XtraEditors.LineLocation.Right
        Me.BTNRefresh.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Vertical
        Me.BTNRefresh.LineVisible = True
        Me.BTNRefresh.Location = New System.Drawing.Point(939, 5)
        Me.BTNRefresh.Name = "BTNRefresh"
        Me.BTNRefresh.Size = New System.Drawing.Size(66, 41)
        Me.BTNRefresh.StyleController = Me.LayoutControl1
        Me.BTNRefresh.TabIndex = 175
        Me.BTNRefresh.Tag = "m3*"
        Me.BTNRefresh.Text = "Refresh"
        '
        'BTNSearch
        '
        Me.BTNSearch.Appearance.BackColor = System.Drawing.Color.Purple
        Me.BTNSearch.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BTNSearch.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNSearch.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BTNSearch.Appearance.ForeColor = System.Drawing.Color.White
        Me.BTNSearch.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTNSearch.Appearance.Options.UseBackColor = True
        Me.BTNSearch.Appearance.Options.UseFont = True
        Me.BTNSearch.Appearance.Options.UseForeColor = True
        Me.BTNSearch.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTNSearch.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.BTNSearch.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.BTNSearch.LineLocation = DevExpress.XtraEditors.LineLocation.Right
        Me.BTNSearch.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Vertical
        Me.BTNSearch.Location = New System.Drawing.Point(939, 5)
        Me.BTNSearch.Name = "BTNSearch"
        Me.BTNSearch.Size = New System.Drawing.Size(66, 41)
        Me.BTNSearch.StyleController = Me.LayoutControl1
        Me.BTNSearch.TabIndex = 174
        Me.BTNSearch.Tag = "m3*"
        Me.BTNSearch.Text = "SEARCH"
        '
        'LDate
        '
        Me.LDate.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LDate.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LDate.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LDate.Location = New System.Drawing.Point(145, 5)
        Me.LDate.Name = "LDate"
        Me.LDate.Size = New System.Drawing.Size(106, 41)
        Me.LDate.StyleController = Me.LayoutControl1
        Me.LDate.TabIndex = 136
        Me.LDate.Text = "16/04/1989"
        '
        'Salary
        '
        Me.Salary.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Salary.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.Salary.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Salary.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Salary.Appearance.Options.UseFont = True
        Me.Salary.Appearance.Options.UseForeColor = True
        Me.Salary.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Salary.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.Salary.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Salary.LineLocation = DevExpress.XtraEditors.LineLocation.Right
        Me.Salary.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Vertical
        Me.Salary.LineVisible = True
        Me.Salary.Location = New System.Drawing.Point(659, 5)
        Me.Salary.Name = "Salary"
        Me.Salary.Size = New System.Drawing.Size(56, 41)
        Me.Salary.StyleController = Me.LayoutControl1
        Me.Salary.TabIndex = 174
        Me.Salary.Tag = "m3*"
        Me.Salary.Text = "Salary"
        '
        'LAmount
        '
        Me.LAmount.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LAmount.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.LAmount.Appearance.ForeColor = System.Drawing.Color.Brown
        Me.LAmount.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LAmount.Appearance.Options.UseFont = True
        Me.LAmount.Appearance.Options.UseForeColor = True
        Me.LAmount.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LAmount.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LAmount.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LAmount.LineLocation = DevExpress.XtraEditors.LineLocation.Right
        Me.LAmount.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Vertical
        Me.LAmount.LineVisible = True
        Me.LAmount.Location = New System.Drawing.Point(719, 5)
        Me.LAmount.Name = "LAmount"
        Me.LAmount.Size = New System.Drawing.Size(116, 41)
        Me.LAmount.StyleController = Me.LayoutControl1
        Me.LAmount.TabIndex = 173
        Me.LAmount.Tag = "m3*"
        Me.LAmount.Text = "0.00"
        '
        'BTNNEw
        '
        Me.BTNNEw.Appearance.BackColor = System.Drawing.Color.Green
        Me.BTNNEw.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNNEw.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BTNNEw.Appearance.ForeColor = System.Drawing.Color.White
        Me.BTNNEw.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTNNEw.Appearance.Options.UseBackColor = True
        Me.BTNNEw.Appearance.Options.UseFont = True
        Me.BTNNEw.Appearance.Options.UseForeColor = True
        Me.BTNNEw.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTNNEw.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.BTNNEw.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.BTNNEw.LineLocation = DevExpress.XtraEditors.LineLocation.Right
        Me.BTNNEw.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Vertical
        Me.BTNNEw.LineVisible = True
        Me.BTNNEw.Location = New System.Drawing.Point(839, 5)
        Me.BTNNEw.Name = "BTNNEw"
        Me.BTNNEw.Size = New System.Drawing.Size(96, 41)
        Me.BTNNEw.StyleController = Me.LayoutControl1
        Me.BTNNEw.TabIndex = 172
        Me.BTNNEw.Tag = "m3*"
        Me.BTNNEw.Text = "Pay Salary"
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.BTN_Newpurchase)
        Me.PanelControl3.Location = New System.Drawing.Point(839, 5)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(96, 41)
        Me.PanelControl3.TabIndex = 2
        '
        'BTN_Newpurchase
        '
        Me.BTN_Newpurchase.Appearance.BackColor = System.Drawing.Color.Purple
        Me.BTN_Newpurchase.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BTN_Newpurchase.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.BTN_Newpurchase.Appearance.ForeColor = System.Drawing.Color.Yellow
        Me.BTN_Newpurchase.Appearance.Options.UseBackColor = True
        Me.BTN_Newpurchase.Appearance.Options.UseFont = True
        Me.BTN_Newpurchase.Appearance.Options.UseForeColor = True
        Me.BTN_Newpurchase.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTN_Newpurchase.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.BTN_Newpurchase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BTN_Newpurchase.Location = New System.Drawing.Point(2, 2)
        Me.BTN_Newpurchase.Name = "BTN_Newpurchase"
        Me.BTN_Newpurchase.Size = New System.Drawing.Size(92, 37)
        Me.BTN_Newpurchase.TabIndex = 4
        Me.BTN_Newpurchase.Text = "LOT Entry"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.BTN_TYPE)
        Me.PanelControl2.Location = New System.Drawing.Point(5, 5)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(136, 41)
        Me.PanelControl2.TabIndex = 1
        '
        'BTN_TYPE
        '
        Me.BTN_TYPE.Appearance.BackColor = System.Drawing.Color.Purple
        Me.BTN_TYPE.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BTN_TYPE.Appearance.BorderColor = System.Drawing.Color.Red
        Me.BTN_TYPE.Appearance.Font = New System.Drawing.Font("Tahoma", 15.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_TYPE.Appearance.ForeColor = System.Drawing.Color.Yellow
        Me.BTN_TYPE.Appearance.Options.UseBackColor = True
        Me.BTN_TYPE.Appearance.Options.UseBorderColor = True
        Me.BTN_TYPE.Appearance.Options.UseFont = True
        Me.BTN_TYPE.Appearance.Options.UseForeColor = True
        Me.BTN_TYPE.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTN_TYPE.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.BTN_TYPE.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BTN_TYPE.Location = New System.Drawing.Point(2, 2)
        Me.BTN_TYPE.Name = "BTN_TYPE"
        Me.BTN_TYPE.Size = New System.Drawing.Size(132, 37)
        Me.BTN_TYPE.TabIndex = 4
        Me.BTN_TYPE.Text = "SALARY"
        '
        'TLG
        '
        Me.TLG.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.TLG.GroupBordersVisible = False
        Me.TLG.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem1, Me.LayoutControlItem6, Me.LayoutControlItem11, Me.LayoutControlItem10, Me.LayoutControlItem7, Me.LayoutControlItem8})
        Me.TLG.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.TLG.Location = New System.Drawing.Point(0, 0)
        Me.TLG.Name = "Root"
        ColumnDefinition1.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition1.Width = 140.0R
        ColumnDefinition2 = New DevExpress.XtraLayout.ColumnDefinition()
        ColumnDefinition2.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition2.Width = 110.0R
        ColumnDefinition4.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition4.Width = 100.0R
        ColumnDefinition5.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition5.Width = 80.0R
        ColumnDefinition6.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition6.Width = 60.0R
        ColumnDefinition7.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition7.Width = 120.0R
        ColumnDefinition8.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition8.Width = 100.0R
        ColumnDefinition9.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition9.Width = 70.0R
        Me.TLG.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition1, ColumnDefinition2, ColumnDefinition4, ColumnDefinition5, ColumnDefinition6, ColumnDefinition7, ColumnDefinition8, ColumnDefinition9})
        RowDefinition1.Height = 100.0R
        RowDefinition1.SizeType = System.Windows.Forms.SizeType.Percent
        Me.TLG.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition1})
        Me.TLG.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.TLG.Size = New System.Drawing.Size(1010, 51)
        Me.TLG.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.PanelControl3
        Me.LayoutControlItem2.Location = New System.Drawing.Point(834, 0)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(28, 31)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.OptionsTableLayoutItem.ColumnIndex = 6
        Me.LayoutControlItem2.Size = New System.Drawing.Size(100, 45)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTNNEw
        Me.LayoutControlItem3.Location = New System.Drawing.Point(834, 0)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(19, 17)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.OptionsTableLayoutItem.ColumnIndex = 6
        Me.LayoutControlItem3.Size = New System.Drawing.Size(100, 45)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.LAmount
        Me.LayoutControlItem4.Location = New System.Drawing.Point(714, 0)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(19, 17)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.OptionsTableLayoutItem.ColumnIndex = 5
        Me.LayoutControlItem4.Size = New System.Drawing.Size(120, 45)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.Salary
        Me.LayoutControlItem5.Location = New System.Drawing.Point(654, 0)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(19, 17)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.OptionsTableLayoutItem.ColumnIndex = 4
        Me.LayoutControlItem5.Size = New System.Drawing.Size(60, 45)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.PanelControl2
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(29, 32)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(140, 45)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.LDate
        Me.LayoutControlItem6.Location = New System.Drawing.Point(140, 0)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(20, 23)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.OptionsTableLayoutItem.ColumnIndex = 1
        Me.LayoutControlItem6.Size = New System.Drawing.Size(110, 45)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BTNSearch
        Me.LayoutControlItem11.Location = New System.Drawing.Point(934, 0)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(15, 17)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.OptionsTableLayoutItem.ColumnIndex = 7
        Me.LayoutControlItem11.Size = New System.Drawing.Size(70, 45)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BTNRefresh
        Me.LayoutControlItem10.Location = New System.Drawing.Point(934, 0)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(19, 17)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.OptionsTableLayoutItem.ColumnIndex = 7
        Me.LayoutControlItem10.Size = New System.Drawing.Size(70, 45)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.PanelControl4
        Me.LayoutControlItem7.Location = New System.Drawing.Point(250, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.OptionsTableLayoutItem.ColumnIndex = 2
        Me.LayoutControlItem7.Size = New System.Drawing.Size(324, 45)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.LabelControl1
        Me.LayoutControlItem8.Location = New System.Drawing.Point(574, 0)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(19, 17)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.OptionsTableLayoutItem.ColumnIndex = 3
        Me.LayoutControlItem8.Size = New System.Drawing.Size(80, 45)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'PanelControl6
        '
        Me.PanelControl6.Controls.Add(Me.LayoutControl2)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl6.Location = New System.Drawing.Point(0, 51)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(1010, 630)
        Me.PanelControl6.TabIndex = 1
        '
        'LayoutControl2
        '
        Me.LayoutControl2.Controls.Add(Me.PanelControl7)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(2, 2)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(360, 304, 250, 350)
        Me.LayoutControl2.Root = Me.BTG
        Me.LayoutControl2.Size = New System.Drawing.Size(1006, 626)
        Me.LayoutControl2.TabIndex = 0
        Me.LayoutControl2.Text = "LayoutControl2"
        '
        'PanelControl7
        '
        Me.PanelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelControl7.Appearance.Options.UseFont = True
        Me.PanelControl7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl7.Controls.Add(Me.GV)
        Me.PanelControl7.Location = New System.Drawing.Point(7, 7)
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Size = New System.Drawing.Size(992, 612)
        Me.PanelControl7.TabIndex = 4
        '
        'GV
        '
        Me.GV.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.GV.AllowUserToAddRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LightYellow
        Me.GV.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.GV.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.GV.BackgroundColor = System.Drawing.SystemColors.Control
        Me.GV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GV.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Green
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GV.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.GV.ColumnHeadersHeight = 33
        Me.GV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Editbutton, Me.VNo, Me.SName, Me.Phone, Me.BasicSalary, Me.WDays, Me.Duty, Me.NetSalary, Me.Netpay, Me.PrintButton})
        Me.GV.ContextMenuStrip = Me.ContextMenuStrip1
        Me.GV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GV.GridColor = System.Drawing.Color.SteelBlue
        Me.GV.Location = New System.Drawing.Point(0, 0)
        Me.GV.Name = "GV"
        Me.GV.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GV.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Azure
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.SteelBlue
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GV.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GV.RowHeadersWidth = 50
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.LightCyan
        Me.GV.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.GV.RowTemplate.Height = 20
        Me.GV.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.GV.Size = New System.Drawing.Size(992, 612)
        Me.GV.TabIndex = 135
        '
        'Editbutton
        '
        Me.Editbutton.FillWeight = 10.0!
        Me.Editbutton.HeaderText = "Edit"
        Me.Editbutton.Name = "Editbutton"
        Me.Editbutton.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Editbutton.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'VNo
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.VNo.DefaultCellStyle = DataGridViewCellStyle5
        Me.VNo.FillWeight = 15.0!
        Me.VNo.HeaderText = "B No"
        Me.VNo.Name = "VNo"
        '
        'SName
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.SName.DefaultCellStyle = DataGridViewCellStyle6
        Me.SName.FillWeight = 30.0!
        Me.SName.HeaderText = "Name"
        Me.SName.Name = "SName"
        '
        'Phone
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Phone.DefaultCellStyle = DataGridViewCellStyle7
        Me.Phone.FillWeight = 10.0!
        Me.Phone.HeaderText = "Phone"
        Me.Phone.Name = "Phone"
        '
        'BasicSalary
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.BasicSalary.DefaultCellStyle = DataGridViewCellStyle8
        Me.BasicSalary.FillWeight = 15.0!
        Me.BasicSalary.HeaderText = "Basic Salary"
        Me.BasicSalary.Name = "BasicSalary"
        '
        'WDays
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.WDays.DefaultCellStyle = DataGridViewCellStyle9
        Me.WDays.FillWeight = 10.0!
        Me.WDays.HeaderText = "W Days"
        Me.WDays.Name = "WDays"
        '
        'Duty
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Duty.DefaultCellStyle = DataGridViewCellStyle10
        Me.Duty.FillWeight = 10.0!
        Me.Duty.HeaderText = "Duty"
        Me.Duty.Name = "Duty"
        '
        'NetSalary
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.NetSalary.DefaultCellStyle = DataGridViewCellStyle11
        Me.NetSalary.FillWeight = 15.0!
        Me.NetSalary.HeaderText = "Amount"
        Me.NetSalary.Name = "NetSalary"
        '
        'Netpay
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Netpay.DefaultCellStyle = DataGridViewCellStyle12
        Me.Netpay.FillWeight = 15.0!
        Me.Netpay.HeaderText = "Netpay"
        Me.Netpay.Name = "Netpay"
        '
        'PrintButton
        '
        Me.PrintButton.FillWeight = 10.0!
        Me.PrintButton.HeaderText = "Print"
        Me.PrintButton.Name = "PrintButton"
        Me.PrintButton.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BTNBarcodePrint, Me.BTN_SinglelineBarcode, Me.GridAdjustmentToolStripMenuItem, Me.InsertLineToolStripMenuItem, Me.ToolStripSeparator3, Me.CMSDelete, Me.ToolStripSeparator2, Me.EditBatch, Me.EditProduct, Me.ToolStripSeparator4, Me.BTNSaveTemplate, Me.BTNFill, Me.ToolStripSeparator1, Me.GridAdjustToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(206, 248)
        '
        'BTNBarcodePrint
        '
        Me.BTNBarcodePrint.Name = "BTNBarcodePrint"
        Me.BTNBarcodePrint.Size = New System.Drawing.Size(205, 22)
        Me.BTNBarcodePrint.Text = "Barcode Print"
        '
        'BTN_SinglelineBarcode
        '
        Me.BTN_SinglelineBarcode.Name = "BTN_SinglelineBarcode"
        Me.BTN_SinglelineBarcode.Size = New System.Drawing.Size(205, 22)
        Me.BTN_SinglelineBarcode.Text = "Single Line Barcode Print"
        '
        'GridAdjustmentToolStripMenuItem
        '
        Me.GridAdjustmentToolStripMenuItem.Name = "GridAdjustmentToolStripMenuItem"
        Me.GridAdjustmentToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.GridAdjustmentToolStripMenuItem.Text = "Grid Adjustment"
        '
        'InsertLineToolStripMenuItem
        '
        Me.InsertLineToolStripMenuItem.Name = "InsertLineToolStripMenuItem"
        Me.InsertLineToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.InsertLineToolStripMenuItem.Text = "Insert Line"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(202, 6)
        '
        'CMSDelete
        '
        Me.CMSDelete.Name = "CMSDelete"
        Me.CMSDelete.Size = New System.Drawing.Size(205, 22)
        Me.CMSDelete.Text = "DELETE"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(202, 6)
        '
        'EditBatch
        '
        Me.EditBatch.Name = "EditBatch"
        Me.EditBatch.Size = New System.Drawing.Size(205, 22)
        Me.EditBatch.Text = "Edit Batch"
        '
        'EditProduct
        '
        Me.EditProduct.Name = "EditProduct"
        Me.EditProduct.Size = New System.Drawing.Size(205, 22)
        Me.EditProduct.Text = "Edit Product"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(202, 6)
        '
        'BTNSaveTemplate
        '
        Me.BTNSaveTemplate.Name = "BTNSaveTemplate"
        Me.BTNSaveTemplate.Size = New System.Drawing.Size(205, 22)
        Me.BTNSaveTemplate.Text = "Template"
        '
        'BTNFill
        '
        Me.BTNFill.Name = "BTNFill"
        Me.BTNFill.Size = New System.Drawing.Size(205, 22)
        Me.BTNFill.Text = "Fill"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(202, 6)
        '
        'GridAdjustToolStripMenuItem
        '
        Me.GridAdjustToolStripMenuItem.Name = "GridAdjustToolStripMenuItem"
        Me.GridAdjustToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.GridAdjustToolStripMenuItem.Text = "GridAdjust"
        '
        'BTG
        '
        Me.BTG.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BTG.GroupBordersVisible = False
        Me.BTG.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LC_PGrid})
        Me.BTG.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.BTG.Location = New System.Drawing.Point(0, 0)
        Me.BTG.Name = "Root"
        ColumnDefinition10 = New DevExpress.XtraLayout.ColumnDefinition()
        ColumnDefinition10.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition10.Width = 60.0R
        Dim ColumnDefinition11 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        ColumnDefinition11.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition11.Width = 40.0R
        Dim ColumnDefinition3 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        ColumnDefinition3.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition3.Width = 200.0R
        Me.BTG.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition10, ColumnDefinition11, ColumnDefinition3})
        RowDefinition3 = New DevExpress.XtraLayout.RowDefinition()
        RowDefinition3.Height = 60.0R
        RowDefinition3.SizeType = System.Windows.Forms.SizeType.Percent
        RowDefinition4 = New DevExpress.XtraLayout.RowDefinition()
        RowDefinition4.Height = 40.0R
        RowDefinition4.SizeType = System.Windows.Forms.SizeType.Percent
        Dim RowDefinition2 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        RowDefinition2.Height = 40.0R
        RowDefinition2.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.BTG.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition3, RowDefinition4, RowDefinition2})
        Me.BTG.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.BTG.Size = New System.Drawing.Size(1006, 626)
        Me.BTG.TextVisible = False
        '
        'LC_PGrid
        '
        Me.LC_PGrid.Control = Me.PanelControl7
        Me.LC_PGrid.Location = New System.Drawing.Point(0, 0)
        Me.LC_PGrid.Name = "LC_PGrid"
        Me.LC_PGrid.OptionsTableLayoutItem.ColumnSpan = 3
        Me.LC_PGrid.OptionsTableLayoutItem.RowSpan = 3
        Me.LC_PGrid.Size = New System.Drawing.Size(996, 616)
        Me.LC_PGrid.TextSize = New System.Drawing.Size(0, 0)
        Me.LC_PGrid.TextVisible = False
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BTN_Newinvoice})
        Me.ContextMenuStrip2.Name = "CMS"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(137, 26)
        '
        'BTN_Newinvoice
        '
        Me.BTN_Newinvoice.Name = "BTN_Newinvoice"
        Me.BTN_Newinvoice.Size = New System.Drawing.Size(136, 22)
        Me.BTN_Newinvoice.Text = "Newinvoice"
        '
        'DiscountLB
        '
        Me.DiscountLB.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.DiscountLB.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiscountLB.Appearance.ForeColor = System.Drawing.Color.Black
        Me.DiscountLB.Appearance.Options.UseBackColor = True
        Me.DiscountLB.Appearance.Options.UseFont = True
        Me.DiscountLB.Appearance.Options.UseForeColor = True
        Me.DiscountLB.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.DiscountLB.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.DiscountLB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DiscountLB.Location = New System.Drawing.Point(93, 0)
        Me.DiscountLB.Name = "DiscountLB"
        Me.DiscountLB.Size = New System.Drawing.Size(95, 19)
        Me.DiscountLB.TabIndex = 74
        Me.DiscountLB.Text = "0.00"
        '
        'EstNetamountLBL
        '
        Me.EstNetamountLBL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EstNetamountLBL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EstNetamountLBL.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EstNetamountLBL.ForeColor = System.Drawing.Color.Black
        Me.EstNetamountLBL.Location = New System.Drawing.Point(39, 0)
        Me.EstNetamountLBL.Name = "EstNetamountLBL"
        Me.EstNetamountLBL.Size = New System.Drawing.Size(149, 20)
        Me.EstNetamountLBL.TabIndex = 77
        Me.EstNetamountLBL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Main_Salarypayment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1010, 681)
        Me.Controls.Add(Me.PanelControl6)
        Me.Controls.Add(Me.PanelControl1)
        Me.KeyPreview = True
        Me.Name = "Main_Salarypayment"
        Me.Text = "Master_Sales_Jwellary"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.TLG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl7.ResumeLayout(False)
        CType(Me.GV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.BTG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LC_PGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents TLG As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BTN_TYPE As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LayoutControl2 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents BTG As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PanelControl7 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LC_PGrid As DevExpress.XtraLayout.LayoutControlItem
    Public WithEvents GV As MyDataGridView
    Public WithEvents BTN_Newpurchase As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents BTNSaveTemplate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BTNFill As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GridAdjustToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BTNBarcodePrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BTN_SinglelineBarcode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GridAdjustmentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InsertLineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CMSDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EditBatch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditProduct As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents DiscountLB As DevExpress.XtraEditors.LabelControl
    Private WithEvents EstNetamountLBL As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents BTN_Newinvoice As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents BTNNEw As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Private WithEvents Salary As DevExpress.XtraEditors.LabelControl
    Private WithEvents LAmount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LDate As DevExpress.XtraEditors.LabelControl
    Private WithEvents LStatus As DevExpress.XtraEditors.LabelControl
    Private WithEvents BTNSearch As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Private WithEvents BTNRefresh As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Private WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Private WithEvents Paid As DevExpress.XtraEditors.LabelControl
    Private WithEvents LPaid As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Editbutton As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents VNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Phone As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BasicSalary As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents WDays As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Duty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NetSalary As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Netpay As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrintButton As System.Windows.Forms.DataGridViewButtonColumn
End Class
