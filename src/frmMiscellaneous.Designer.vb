<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMiscellaneous
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TAddress = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TCity = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TRemarks = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.TCustomer = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TMobile = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TEvent = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.PR_Search = New System.Windows.Forms.Label()
        Me.LVNo = New System.Windows.Forms.Label()
        Me.TDate = New System.Windows.Forms.Label()
        Me.LDate = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.DGV = New MyDataGridView()
        Me.Particular = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Rate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TaxAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Amount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Re_Print = New System.Windows.Forms.Label()
        Me.BTN_Delete = New System.Windows.Forms.Label()
        Me.Print_BTN = New System.Windows.Forms.Label()
        Me.Save_BTN = New System.Windows.Forms.Label()
        Me.New_BTN = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TAmount = New System.Windows.Forms.Label()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Green
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Controls.Add(Me.Panel9)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(899, 82)
        Me.Panel2.TabIndex = 5
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.TAddress)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.TCity)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.TRemarks)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 56)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(899, 26)
        Me.Panel1.TabIndex = 144
        '
        'TAddress
        '
        Me.TAddress.BackColor = System.Drawing.Color.AliceBlue
        Me.TAddress.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TAddress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TAddress.Font = New System.Drawing.Font("Times New Roman", 17.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TAddress.ForeColor = System.Drawing.Color.Black
        Me.TAddress.Location = New System.Drawing.Point(96, 0)
        Me.TAddress.Name = "TAddress"
        Me.TAddress.Size = New System.Drawing.Size(270, 27)
        Me.TAddress.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Peru
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Yellow
        Me.Label4.Location = New System.Drawing.Point(366, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 26)
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "City"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TCity
        '
        Me.TCity.BackColor = System.Drawing.Color.AliceBlue
        Me.TCity.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TCity.Dock = System.Windows.Forms.DockStyle.Right
        Me.TCity.Font = New System.Drawing.Font("Times New Roman", 17.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TCity.ForeColor = System.Drawing.Color.Black
        Me.TCity.Location = New System.Drawing.Point(436, 0)
        Me.TCity.Name = "TCity"
        Me.TCity.Size = New System.Drawing.Size(146, 27)
        Me.TCity.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Peru
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Yellow
        Me.Label6.Location = New System.Drawing.Point(582, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(76, 26)
        Me.Label6.TabIndex = 27
        Me.Label6.Text = "Remarks"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TRemarks
        '
        Me.TRemarks.BackColor = System.Drawing.Color.AliceBlue
        Me.TRemarks.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TRemarks.Dock = System.Windows.Forms.DockStyle.Right
        Me.TRemarks.Font = New System.Drawing.Font("Times New Roman", 17.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRemarks.ForeColor = System.Drawing.Color.Black
        Me.TRemarks.Location = New System.Drawing.Point(658, 0)
        Me.TRemarks.Name = "TRemarks"
        Me.TRemarks.Size = New System.Drawing.Size(241, 27)
        Me.TRemarks.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Peru
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Yellow
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 26)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "Address"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Controls.Add(Me.TCustomer)
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Controls.Add(Me.TMobile)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.TEvent)
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 29)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(899, 27)
        Me.Panel4.TabIndex = 143
        '
        'TCustomer
        '
        Me.TCustomer.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TCustomer.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TCustomer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TCustomer.Font = New System.Drawing.Font("Times New Roman", 17.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TCustomer.ForeColor = System.Drawing.Color.Black
        Me.TCustomer.Location = New System.Drawing.Point(96, 0)
        Me.TCustomer.Name = "TCustomer"
        Me.TCustomer.Size = New System.Drawing.Size(270, 27)
        Me.TCustomer.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Peru
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Yellow
        Me.Label1.Location = New System.Drawing.Point(366, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 27)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "Mobile No"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TMobile
        '
        Me.TMobile.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TMobile.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TMobile.Dock = System.Windows.Forms.DockStyle.Right
        Me.TMobile.Font = New System.Drawing.Font("Times New Roman", 17.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TMobile.ForeColor = System.Drawing.Color.Black
        Me.TMobile.Location = New System.Drawing.Point(436, 0)
        Me.TMobile.Name = "TMobile"
        Me.TMobile.Size = New System.Drawing.Size(146, 27)
        Me.TMobile.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Peru
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Yellow
        Me.Label2.Location = New System.Drawing.Point(582, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 27)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "Event"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TEvent
        '
        Me.TEvent.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TEvent.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TEvent.Dock = System.Windows.Forms.DockStyle.Right
        Me.TEvent.Font = New System.Drawing.Font("Times New Roman", 17.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TEvent.ForeColor = System.Drawing.Color.Black
        Me.TEvent.Location = New System.Drawing.Point(658, 0)
        Me.TEvent.Name = "TEvent"
        Me.TEvent.Size = New System.Drawing.Size(241, 27)
        Me.TEvent.TabIndex = 2
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Peru
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Yellow
        Me.Label9.Location = New System.Drawing.Point(0, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 27)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Customer"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Transparent
        Me.Panel9.Controls.Add(Me.PR_Search)
        Me.Panel9.Controls.Add(Me.LVNo)
        Me.Panel9.Controls.Add(Me.TDate)
        Me.Panel9.Controls.Add(Me.LDate)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(0, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(899, 29)
        Me.Panel9.TabIndex = 142
        '
        'PR_Search
        '
        Me.PR_Search.BackColor = System.Drawing.Color.Peru
        Me.PR_Search.Dock = System.Windows.Forms.DockStyle.Right
        Me.PR_Search.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PR_Search.Font = New System.Drawing.Font("Tahoma", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PR_Search.ForeColor = System.Drawing.Color.Yellow
        Me.PR_Search.Location = New System.Drawing.Point(581, 0)
        Me.PR_Search.Name = "PR_Search"
        Me.PR_Search.Size = New System.Drawing.Size(76, 29)
        Me.PR_Search.TabIndex = 79
        Me.PR_Search.Text = "(H) Search"
        Me.PR_Search.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LVNo
        '
        Me.LVNo.BackColor = System.Drawing.Color.MediumOrchid
        Me.LVNo.Dock = System.Windows.Forms.DockStyle.Right
        Me.LVNo.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LVNo.ForeColor = System.Drawing.Color.White
        Me.LVNo.Location = New System.Drawing.Point(657, 0)
        Me.LVNo.Name = "LVNo"
        Me.LVNo.Size = New System.Drawing.Size(242, 29)
        Me.LVNo.TabIndex = 78
        Me.LVNo.Text = "VNO"
        Me.LVNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TDate
        '
        Me.TDate.BackColor = System.Drawing.Color.MediumOrchid
        Me.TDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TDate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TDate.ForeColor = System.Drawing.Color.White
        Me.TDate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TDate.Location = New System.Drawing.Point(96, 0)
        Me.TDate.Name = "TDate"
        Me.TDate.Size = New System.Drawing.Size(803, 29)
        Me.TDate.TabIndex = 77
        Me.TDate.Text = "Date"
        Me.TDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LDate
        '
        Me.LDate.BackColor = System.Drawing.Color.Peru
        Me.LDate.Dock = System.Windows.Forms.DockStyle.Left
        Me.LDate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LDate.Font = New System.Drawing.Font("Tahoma", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LDate.ForeColor = System.Drawing.Color.Yellow
        Me.LDate.Location = New System.Drawing.Point(0, 0)
        Me.LDate.Name = "LDate"
        Me.LDate.Size = New System.Drawing.Size(96, 29)
        Me.LDate.TabIndex = 76
        Me.LDate.Text = "Date (T):"
        Me.LDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.DGV)
        Me.Panel3.Controls.Add(Me.Panel5)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel3.Location = New System.Drawing.Point(0, 82)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(899, 397)
        Me.Panel3.TabIndex = 6
        '
        'DGV
        '
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV.BackgroundColor = System.Drawing.Color.AntiqueWhite
        Me.DGV.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.DarkRed
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DGV.ColumnHeadersHeight = 30
        Me.DGV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Particular, Me.Qty, Me.Rate, Me.Tax, Me.TaxAmount, Me.Amount})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV.DefaultCellStyle = DataGridViewCellStyle5
        Me.DGV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV.Location = New System.Drawing.Point(0, 0)
        Me.DGV.Name = "DGV"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.DGV.RowTemplate.Height = 25
        Me.DGV.Size = New System.Drawing.Size(899, 368)
        Me.DGV.TabIndex = 0
        '
        'Particular
        '
        Me.Particular.FillWeight = 20.0!
        Me.Particular.HeaderText = "Particular"
        Me.Particular.Name = "Particular"
        '
        'Qty
        '
        Me.Qty.FillWeight = 8.0!
        Me.Qty.HeaderText = "Qty"
        Me.Qty.Name = "Qty"
        Me.Qty.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Qty.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Rate
        '
        Me.Rate.FillWeight = 8.0!
        Me.Rate.HeaderText = "Rate"
        Me.Rate.Name = "Rate"
        '
        'Tax
        '
        Me.Tax.FillWeight = 8.0!
        Me.Tax.HeaderText = "Tax%"
        Me.Tax.Name = "Tax"
        '
        'TaxAmount
        '
        Me.TaxAmount.FillWeight = 10.0!
        Me.TaxAmount.HeaderText = "TaxAmount"
        Me.TaxAmount.Name = "TaxAmount"
        '
        'Amount
        '
        Me.Amount.FillWeight = 10.0!
        Me.Amount.HeaderText = "Amount"
        Me.Amount.Name = "Amount"
        Me.Amount.ReadOnly = True
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Green
        Me.Panel5.Controls.Add(Me.Re_Print)
        Me.Panel5.Controls.Add(Me.BTN_Delete)
        Me.Panel5.Controls.Add(Me.Print_BTN)
        Me.Panel5.Controls.Add(Me.Save_BTN)
        Me.Panel5.Controls.Add(Me.New_BTN)
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Controls.Add(Me.TAmount)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.Location = New System.Drawing.Point(0, 368)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(899, 29)
        Me.Panel5.TabIndex = 143
        '
        'Re_Print
        '
        Me.Re_Print.BackColor = System.Drawing.Color.Purple
        Me.Re_Print.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Re_Print.Dock = System.Windows.Forms.DockStyle.Left
        Me.Re_Print.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Re_Print.ForeColor = System.Drawing.Color.White
        Me.Re_Print.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Re_Print.Location = New System.Drawing.Point(268, 0)
        Me.Re_Print.Name = "Re_Print"
        Me.Re_Print.Size = New System.Drawing.Size(87, 29)
        Me.Re_Print.TabIndex = 87
        Me.Re_Print.Text = "Re_Print"
        Me.Re_Print.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Delete
        '
        Me.BTN_Delete.BackColor = System.Drawing.Color.RoyalBlue
        Me.BTN_Delete.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Delete.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTN_Delete.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Delete.ForeColor = System.Drawing.Color.White
        Me.BTN_Delete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTN_Delete.Location = New System.Drawing.Point(201, 0)
        Me.BTN_Delete.Name = "BTN_Delete"
        Me.BTN_Delete.Size = New System.Drawing.Size(67, 29)
        Me.BTN_Delete.TabIndex = 86
        Me.BTN_Delete.Text = "Delete"
        Me.BTN_Delete.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Print_BTN
        '
        Me.Print_BTN.BackColor = System.Drawing.Color.Purple
        Me.Print_BTN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Print_BTN.Dock = System.Windows.Forms.DockStyle.Left
        Me.Print_BTN.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Print_BTN.ForeColor = System.Drawing.Color.White
        Me.Print_BTN.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Print_BTN.Location = New System.Drawing.Point(134, 0)
        Me.Print_BTN.Name = "Print_BTN"
        Me.Print_BTN.Size = New System.Drawing.Size(67, 29)
        Me.Print_BTN.TabIndex = 85
        Me.Print_BTN.Text = "Print"
        Me.Print_BTN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Save_BTN
        '
        Me.Save_BTN.BackColor = System.Drawing.Color.Red
        Me.Save_BTN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Save_BTN.Dock = System.Windows.Forms.DockStyle.Left
        Me.Save_BTN.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Save_BTN.ForeColor = System.Drawing.Color.White
        Me.Save_BTN.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Save_BTN.Location = New System.Drawing.Point(67, 0)
        Me.Save_BTN.Name = "Save_BTN"
        Me.Save_BTN.Size = New System.Drawing.Size(67, 29)
        Me.Save_BTN.TabIndex = 84
        Me.Save_BTN.Text = "Save"
        Me.Save_BTN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'New_BTN
        '
        Me.New_BTN.BackColor = System.Drawing.Color.Navy
        Me.New_BTN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.New_BTN.Dock = System.Windows.Forms.DockStyle.Left
        Me.New_BTN.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.New_BTN.ForeColor = System.Drawing.Color.White
        Me.New_BTN.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.New_BTN.Location = New System.Drawing.Point(0, 0)
        Me.New_BTN.Name = "New_BTN"
        Me.New_BTN.Size = New System.Drawing.Size(67, 29)
        Me.New_BTN.TabIndex = 83
        Me.New_BTN.Text = "New"
        Me.New_BTN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Peru
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Yellow
        Me.Label5.Location = New System.Drawing.Point(603, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 29)
        Me.Label5.TabIndex = 79
        Me.Label5.Text = "Amount"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TAmount
        '
        Me.TAmount.BackColor = System.Drawing.Color.MediumOrchid
        Me.TAmount.Dock = System.Windows.Forms.DockStyle.Right
        Me.TAmount.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TAmount.ForeColor = System.Drawing.Color.White
        Me.TAmount.Location = New System.Drawing.Point(699, 0)
        Me.TAmount.Name = "TAmount"
        Me.TAmount.Size = New System.Drawing.Size(200, 29)
        Me.TAmount.TabIndex = 78
        Me.TAmount.Text = "0.00"
        Me.TAmount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmMiscellaneous
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(899, 479)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmMiscellaneous"
        Me.Text = "Attendance"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents TDate As System.Windows.Forms.Label
    Private WithEvents LDate As System.Windows.Forms.Label
    Friend WithEvents PR_Search As System.Windows.Forms.Label
    Friend WithEvents LVNo As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DGV As MyDataGridView
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TAmount As System.Windows.Forms.Label
    Friend WithEvents Print_BTN As System.Windows.Forms.Label
    Friend WithEvents Save_BTN As System.Windows.Forms.Label
    Friend WithEvents New_BTN As System.Windows.Forms.Label
    Friend WithEvents BTN_Delete As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TCity As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TRemarks As System.Windows.Forms.TextBox
    Friend WithEvents TCustomer As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TMobile As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TEvent As System.Windows.Forms.TextBox
    Friend WithEvents TAddress As System.Windows.Forms.TextBox
    Friend WithEvents Re_Print As System.Windows.Forms.Label
    Friend WithEvents Particular As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Rate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TaxAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Amount As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
