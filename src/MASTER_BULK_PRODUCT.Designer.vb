<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MASTER_BULK_PRODUCT
    Inherits System.Windows.Forms.Form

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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.BTN_Change = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.LPRODUCTNAME = New System.Windows.Forms.Button()
        Me.BTN_TYPE = New System.Windows.Forms.Button()
        Me.BTN_TEMPLATE = New System.Windows.Forms.Button()
        Me.BTN_SAVE = New System.Windows.Forms.Button()
        Me.BTN_SEARCH = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.PGrid = New LanvaTec.MyDataGridView()
        Me.CheckThis = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveThis = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LineSNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Product_Name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Description = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DefaultUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BatchPrefix = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ShortName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DefaultQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BenefitName = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Location = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Tax = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Package = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Batch = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.AutoBatch = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Panel6.SuspendLayout
        Me.Panel3.SuspendLayout
        CType(Me.PGrid,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'BTN_Change
        '
        Me.BTN_Change.Name = "BTN_Change"
        Me.BTN_Change.Size = New System.Drawing.Size(115, 22)
        Me.BTN_Change.Text = "Change"
        '
        'ComboBox1
        '
        Me.ComboBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.ComboBox1.FormattingEnabled = true
        Me.ComboBox1.Location = New System.Drawing.Point(108, 3)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(208, 24)
        Me.ComboBox1.TabIndex = 16
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label1.Location = New System.Drawing.Point(2, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 16)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Benefit Name"
        '
        'ComboBox2
        '
        Me.ComboBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.ComboBox2.FormattingEnabled = true
        Me.ComboBox2.Location = New System.Drawing.Point(108, 3)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(208, 24)
        Me.ComboBox2.TabIndex = 16
        '
        'Label2
        '
        Me.Label2.AutoSize = true
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label2.Location = New System.Drawing.Point(2, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 16)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "Location"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.BackgroundImage = My.Resources.Resources.mnu_back
        Me.Panel6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.LPRODUCTNAME)
        Me.Panel6.Controls.Add(Me.BTN_TYPE)
        Me.Panel6.Controls.Add(Me.BTN_TEMPLATE)
        Me.Panel6.Controls.Add(Me.BTN_SAVE)
        Me.Panel6.Controls.Add(Me.BTN_SEARCH)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.ForeColor = System.Drawing.Color.Blue
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1062, 50)
        Me.Panel6.TabIndex = 39
        '
        'LPRODUCTNAME
        '
        Me.LPRODUCTNAME.AutoSize = true
        Me.LPRODUCTNAME.BackColor = System.Drawing.Color.Transparent
        Me.LPRODUCTNAME.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LPRODUCTNAME.FlatAppearance.BorderColor = System.Drawing.Color.SeaShell
        Me.LPRODUCTNAME.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LPRODUCTNAME.Font = New System.Drawing.Font("Californian FB", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LPRODUCTNAME.ForeColor = System.Drawing.Color.Black
        Me.LPRODUCTNAME.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LPRODUCTNAME.Location = New System.Drawing.Point(96, 0)
        Me.LPRODUCTNAME.Name = "LPRODUCTNAME"
        Me.LPRODUCTNAME.Size = New System.Drawing.Size(718, 48)
        Me.LPRODUCTNAME.TabIndex = 16
        Me.LPRODUCTNAME.Text = "Productname"
        Me.LPRODUCTNAME.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.LPRODUCTNAME.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.LPRODUCTNAME.UseVisualStyleBackColor = false
        '
        'BTN_TYPE
        '
        Me.BTN_TYPE.AutoSize = true
        Me.BTN_TYPE.BackColor = System.Drawing.Color.Transparent
        Me.BTN_TYPE.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_TYPE.FlatAppearance.BorderColor = System.Drawing.Color.SeaShell
        Me.BTN_TYPE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_TYPE.Font = New System.Drawing.Font("Californian FB", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.BTN_TYPE.ForeColor = System.Drawing.Color.Black
        Me.BTN_TYPE.Image = My.Resources.Resources.success
        Me.BTN_TYPE.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTN_TYPE.Location = New System.Drawing.Point(814, 0)
        Me.BTN_TYPE.Name = "BTN_TYPE"
        Me.BTN_TYPE.Size = New System.Drawing.Size(70, 48)
        Me.BTN_TYPE.TabIndex = 15
        Me.BTN_TYPE.Text = "Type"
        Me.BTN_TYPE.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BTN_TYPE.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BTN_TYPE.UseVisualStyleBackColor = false
        '
        'BTN_TEMPLATE
        '
        Me.BTN_TEMPLATE.BackColor = System.Drawing.Color.Transparent
        Me.BTN_TEMPLATE.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTN_TEMPLATE.FlatAppearance.BorderColor = System.Drawing.Color.SeaShell
        Me.BTN_TEMPLATE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_TEMPLATE.Font = New System.Drawing.Font("Californian FB", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.BTN_TEMPLATE.ForeColor = System.Drawing.Color.Black
        Me.BTN_TEMPLATE.Image = My.Resources.Resources.success
        Me.BTN_TEMPLATE.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTN_TEMPLATE.Location = New System.Drawing.Point(0, 0)
        Me.BTN_TEMPLATE.Name = "BTN_TEMPLATE"
        Me.BTN_TEMPLATE.Size = New System.Drawing.Size(96, 48)
        Me.BTN_TEMPLATE.TabIndex = 12
        Me.BTN_TEMPLATE.Text = "Template (T)"
        Me.BTN_TEMPLATE.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BTN_TEMPLATE.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BTN_TEMPLATE.UseVisualStyleBackColor = false
        '
        'BTN_SAVE
        '
        Me.BTN_SAVE.BackColor = System.Drawing.Color.Transparent
        Me.BTN_SAVE.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_SAVE.FlatAppearance.BorderColor = System.Drawing.Color.SeaShell
        Me.BTN_SAVE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_SAVE.Font = New System.Drawing.Font("Californian FB", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.BTN_SAVE.ForeColor = System.Drawing.Color.Black
        Me.BTN_SAVE.Image = My.Resources.Resources.success
        Me.BTN_SAVE.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTN_SAVE.Location = New System.Drawing.Point(884, 0)
        Me.BTN_SAVE.Name = "BTN_SAVE"
        Me.BTN_SAVE.Size = New System.Drawing.Size(90, 48)
        Me.BTN_SAVE.TabIndex = 10
        Me.BTN_SAVE.Text = "Save (S)"
        Me.BTN_SAVE.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BTN_SAVE.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BTN_SAVE.UseVisualStyleBackColor = false
        '
        'BTN_SEARCH
        '
        Me.BTN_SEARCH.BackColor = System.Drawing.Color.Transparent
        Me.BTN_SEARCH.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_SEARCH.FlatAppearance.BorderColor = System.Drawing.Color.SeaShell
        Me.BTN_SEARCH.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_SEARCH.Font = New System.Drawing.Font("Californian FB", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.BTN_SEARCH.ForeColor = System.Drawing.Color.Black
        Me.BTN_SEARCH.Image = My.Resources.Resources.success
        Me.BTN_SEARCH.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTN_SEARCH.Location = New System.Drawing.Point(974, 0)
        Me.BTN_SEARCH.Name = "BTN_SEARCH"
        Me.BTN_SEARCH.Size = New System.Drawing.Size(86, 48)
        Me.BTN_SEARCH.TabIndex = 9
        Me.BTN_SEARCH.Text = "Search (H)"
        Me.BTN_SEARCH.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BTN_SEARCH.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BTN_SEARCH.UseVisualStyleBackColor = false
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.PGrid)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Font = New System.Drawing.Font("Californian FB", 12.75!)
        Me.Panel3.Location = New System.Drawing.Point(0, 50)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1062, 542)
        Me.Panel3.TabIndex = 40
        '
        'PGrid
        '
        Me.PGrid.AllowUserToAddRows = false
        Me.PGrid.AllowUserToDeleteRows = false
        Me.PGrid.AllowUserToResizeRows = false
        Me.PGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.PGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Californian FB", 12.75!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.SteelBlue
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.SteelBlue
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.PGrid.ColumnHeadersHeight = 35
        Me.PGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID, Me.LineSNo, Me.Product_Name, Me.Description, Me.DefaultUnit, Me.BatchPrefix, Me.ShortName, Me.DefaultQty, Me.BenefitName, Me.Location, Me.Tax, Me.Package, Me.FQty, Me.Batch, Me.AutoBatch})
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Californian FB", 12.75!)
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.NullValue = Nothing
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.PGrid.DefaultCellStyle = DataGridViewCellStyle4
        Me.PGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnKeystroke
        Me.PGrid.Location = New System.Drawing.Point(0, 0)
        Me.PGrid.Name = "PGrid"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Californian FB", 12.75!)
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.SteelBlue
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.SteelBlue
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.PGrid.RowHeadersWidth = 35
        Me.PGrid.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Californian FB", 12.75!)
        Me.PGrid.RowTemplate.Height = 35
        Me.PGrid.Size = New System.Drawing.Size(1062, 542)
        Me.PGrid.TabIndex = 2
        '
        'CheckThis
        '
        Me.CheckThis.Name = "CheckThis"
        Me.CheckThis.Size = New System.Drawing.Size(157, 22)
        Me.CheckThis.Text = "CHECK THIS"
        '
        'CheckAll
        '
        Me.CheckAll.Name = "CheckAll"
        Me.CheckAll.Size = New System.Drawing.Size(157, 22)
        Me.CheckAll.Text = "CHECK ALL"
        '
        'RemoveThis
        '
        Me.RemoveThis.Name = "RemoveThis"
        Me.RemoveThis.Size = New System.Drawing.Size(157, 22)
        Me.RemoveThis.Text = "UNCHECK THIS"
        '
        'RemoveAll
        '
        Me.RemoveAll.Name = "RemoveAll"
        Me.RemoveAll.Size = New System.Drawing.Size(157, 22)
        Me.RemoveAll.Text = "UNCHECK ALL"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(148, 22)
        Me.ToolStripMenuItem1.Text = "UNIT"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(148, 22)
        Me.ToolStripMenuItem2.Text = "BATCH"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(148, 22)
        Me.ToolStripMenuItem3.Text = "PRODUCT"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(148, 22)
        Me.ToolStripMenuItem5.Text = "UNITALL"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(148, 22)
        Me.ToolStripMenuItem4.Text = "BATCHALL"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(148, 22)
        Me.ToolStripMenuItem6.Text = "PRODUCTALL"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "UNIT"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "QTY"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 50
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "BASEUNIT"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "UNITQTY"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 60
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "PRATE"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 50
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "MAR%"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 50
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "MAR(RS)"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 50
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "DISC"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Width = 50
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "SRATE"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Width = 50
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "MRP"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Width = 50
        '
        'ID
        '
        Me.ID.FillWeight = 203.8043!
        Me.ID.HeaderText = "ID"
        Me.ID.Name = "ID"
        Me.ID.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'LineSNo
        '
        Me.LineSNo.FillWeight = 178.8073!
        Me.LineSNo.HeaderText = "SNo"
        Me.LineSNo.Name = "LineSNo"
        '
        'Product_Name
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        Me.Product_Name.DefaultCellStyle = DataGridViewCellStyle6
        Me.Product_Name.FillWeight = 157.2066!
        Me.Product_Name.HeaderText = "Name"
        Me.Product_Name.Name = "Product_Name"
        Me.Product_Name.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Description
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        Me.Description.DefaultCellStyle = DataGridViewCellStyle7
        Me.Description.FillWeight = 138.5408!
        Me.Description.HeaderText = "Description"
        Me.Description.Name = "Description"
        Me.Description.ReadOnly = true
        Me.Description.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DefaultUnit
        '
        Me.DefaultUnit.FillWeight = 122.4111!
        Me.DefaultUnit.HeaderText = "DefaultUnit"
        Me.DefaultUnit.Name = "DefaultUnit"
        Me.DefaultUnit.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DefaultUnit.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'BatchPrefix
        '
        DataGridViewCellStyle2.NullValue = Nothing
        Me.BatchPrefix.DefaultCellStyle = DataGridViewCellStyle2
        Me.BatchPrefix.FillWeight = 108.473!
        Me.BatchPrefix.HeaderText = "BatchPrefix"
        Me.BatchPrefix.Name = "BatchPrefix"
        Me.BatchPrefix.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ShortName
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        Me.ShortName.DefaultCellStyle = DataGridViewCellStyle3
        Me.ShortName.FillWeight = 96.42857!
        Me.ShortName.HeaderText = "ShortName"
        Me.ShortName.Name = "ShortName"
        Me.ShortName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DefaultQty
        '
        Me.DefaultQty.FillWeight = 86.02063!
        Me.DefaultQty.HeaderText = "DefaultQty"
        Me.DefaultQty.Name = "DefaultQty"
        Me.DefaultQty.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'BenefitName
        '
        Me.BenefitName.FillWeight = 77.02683!
        Me.BenefitName.HeaderText = "Benefit"
        Me.BenefitName.Name = "BenefitName"
        Me.BenefitName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'Location
        '
        Me.Location.FillWeight = 69.25501!
        Me.Location.HeaderText = "Location"
        Me.Location.Name = "Location"
        '
        'Tax
        '
        Me.Tax.FillWeight = 62.53915!
        Me.Tax.HeaderText = "Tax"
        Me.Tax.Name = "Tax"
        Me.Tax.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'Package
        '
        Me.Package.FillWeight = 56.73576!
        Me.Package.HeaderText = "Pack"
        Me.Package.Name = "Package"
        Me.Package.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'FQty
        '
        Me.FQty.FillWeight = 51.72088!
        Me.FQty.HeaderText = "FQty"
        Me.FQty.Name = "FQty"
        '
        'Batch
        '
        Me.Batch.FillWeight = 47.38737!
        Me.Batch.HeaderText = "Batch"
        Me.Batch.Name = "Batch"
        Me.Batch.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'AutoBatch
        '
        Me.AutoBatch.FillWeight = 43.64264!
        Me.AutoBatch.HeaderText = "AutoBatch"
        Me.AutoBatch.Name = "AutoBatch"
        Me.AutoBatch.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'MASTER_BULK_PRODUCT
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1062, 592)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel6)
        Me.DoubleBuffered = true
        Me.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = true
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "MASTER_BULK_PRODUCT"
        Me.RightToLeftLayout = true
        Me.ShowIcon = false
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Panel6.ResumeLayout(false)
        Me.Panel6.PerformLayout
        Me.Panel3.ResumeLayout(false)
        CType(Me.PGrid,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents BTN_Change As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents LPRODUCTNAME As System.Windows.Forms.Button
    Friend WithEvents BTN_TYPE As System.Windows.Forms.Button
    Friend WithEvents BTN_TEMPLATE As System.Windows.Forms.Button
    Friend WithEvents BTN_SAVE As System.Windows.Forms.Button
    Friend WithEvents BTN_SEARCH As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents PGrid As LanvaTec.MyDataGridView
    Friend WithEvents Cms1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CheckThis As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveThis As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMS2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LineSNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Product_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DefaultUnit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BatchPrefix As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ShortName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DefaultQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BenefitName As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents Location As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents Tax As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents Package As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Batch As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents AutoBatch As System.Windows.Forms.DataGridViewCheckBoxColumn
End Class
