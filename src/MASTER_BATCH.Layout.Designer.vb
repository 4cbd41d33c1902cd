' The layout of the batch dialog (its InitializeComponent, which Sub New calls): title, batch
' search box, batch grid with the columns its code names, buttons and the grid's context menu.
Partial Class MASTER_BATCH

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.cms = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PANEL_TITLE = New System.Windows.Forms.Panel()
        Me.PANEL_SEARCH = New System.Windows.Forms.Panel()
        Me.PANEL_GRID = New System.Windows.Forms.Panel()
        Me.PANEL_FOODER = New System.Windows.Forms.Panel()
        Me.BILLLBL = New System.Windows.Forms.Label()
        Me.BTN_INFO = New System.Windows.Forms.Label()
        Me.LID = New System.Windows.Forms.Label()
        Me.LPRODUCT = New System.Windows.Forms.Label()
        Me.LTop = New System.Windows.Forms.Label()
        Me.BATCHTXT = New System.Windows.Forms.TextBox()
        Me.DGV = New LanvaTec.MyDataGridView()
        Me.BTNCancel = New System.Windows.Forms.Button()
        Me.BTNNEXT = New System.Windows.Forms.Button()
        Me.BTNPREVIOUS = New System.Windows.Forms.Button()
        Me.BTN_CHANGE = New System.Windows.Forms.Button()
        Me.BTN_New = New System.Windows.Forms.Button()
        Me.BTN_Select = New System.Windows.Forms.Button()
        Me.AddBatchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BTNBatch_New_No = New System.Windows.Forms.ToolStripMenuItem()
        Me.BTNChangeAlternate = New System.Windows.Forms.ToolStripMenuItem()
        Me.BTNDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.BTNStartSales = New System.Windows.Forms.ToolStripMenuItem()
        Me.BTNStopsales = New System.Windows.Forms.ToolStripMenuItem()
        Me.BTN_ChangeAlternateBarcode = New System.Windows.Forms.ToolStripMenuItem()
        Me.BTN_ChangeBarcode = New System.Windows.Forms.ToolStripMenuItem()
        Me.BTN_Changeproduct = New System.Windows.Forms.ToolStripMenuItem()
        Me.Btn_updatetemplate = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangeInclRateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveAllFreeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReplicateBatchSpaceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.additional_Barcode = New System.Windows.Forms.ToolStripMenuItem()
        Me.Alternatebarcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BCOMMENT1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BCOMMENT2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BCOMMENT3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BColor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BComment4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BComment5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BComment6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BComment7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BComment8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BComment9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BDiscount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BExpiryDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BFREEPRODUCT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BFREEPRODUCTQTY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BFSIZE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BInclrate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BIssued = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BJUMP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BLSIZE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BLocation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BManufacturer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BMrp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BOpeningstock = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BPROFIT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BPTax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BPackage = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BPattern = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BPurchase = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BPurchaseValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BPurchaserate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BPurchasereturn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BQuantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BReceipt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BSCREATE = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.BSTax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BSales = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BSalesrate1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BSalesrate2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BSalesrate3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BSalesrate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BSalesreturn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BSize = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BSteprate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BStyle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BWeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BasicRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BatchNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cess = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Charges = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DMonth = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn46 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn47 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn48 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn49 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn50 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn51 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn52 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn53 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn54 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DiscountAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpenseRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FreeManualQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Freedescriptions = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GMonth = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InclPurchase = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IncludeMargin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MRPMargin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Margin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PackQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QtyDiscount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.S1Margin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SMonth = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SPLInclrate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.WSQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.WeightRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cms.SuspendLayout()
        Me.PANEL_TITLE.SuspendLayout()
        Me.PANEL_SEARCH.SuspendLayout()
        Me.PANEL_GRID.SuspendLayout()
        Me.PANEL_FOODER.SuspendLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cms
        '
        Me.cms.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddBatchToolStripMenuItem, Me.BTNBatch_New_No, Me.BTNChangeAlternate, Me.BTNDelete, Me.BTNStartSales, Me.BTNStopsales, Me.BTN_ChangeAlternateBarcode, Me.BTN_ChangeBarcode, Me.BTN_Changeproduct, Me.Btn_updatetemplate, Me.ChangeInclRateToolStripMenuItem, Me.GToolStripMenuItem, Me.RemoveAllFreeToolStripMenuItem, Me.ReplicateBatchSpaceToolStripMenuItem, Me.ToolStripSeparator1, Me.ToolStripSeparator2, Me.ToolStripSeparator3, Me.ToolStripSeparator4, Me.ToolStripSeparator5, Me.ToolStripSeparator6, Me.additional_Barcode})
        Me.cms.Name = "cms"
        Me.AddBatchToolStripMenuItem.Name = "AddBatchToolStripMenuItem"
        Me.AddBatchToolStripMenuItem.Text = "Add Batch"
        Me.BTNBatch_New_No.Name = "BTNBatch_New_No"
        Me.BTNBatch_New_No.Text = "Batch New No"
        Me.BTNChangeAlternate.Name = "BTNChangeAlternate"
        Me.BTNChangeAlternate.Text = "Change Alternate"
        Me.BTNDelete.Name = "BTNDelete"
        Me.BTNDelete.Text = "Delete"
        Me.BTNStartSales.Name = "BTNStartSales"
        Me.BTNStartSales.Text = "Start Sales"
        Me.BTNStopsales.Name = "BTNStopsales"
        Me.BTNStopsales.Text = "Stopsales"
        Me.BTN_ChangeAlternateBarcode.Name = "BTN_ChangeAlternateBarcode"
        Me.BTN_ChangeAlternateBarcode.Text = "Change Alternate Barcode"
        Me.BTN_ChangeBarcode.Name = "BTN_ChangeBarcode"
        Me.BTN_ChangeBarcode.Text = "Change Barcode"
        Me.BTN_Changeproduct.Name = "BTN_Changeproduct"
        Me.BTN_Changeproduct.Text = "Changeproduct"
        Me.Btn_updatetemplate.Name = "Btn_updatetemplate"
        Me.Btn_updatetemplate.Text = "updatetemplate"
        Me.ChangeInclRateToolStripMenuItem.Name = "ChangeInclRateToolStripMenuItem"
        Me.ChangeInclRateToolStripMenuItem.Text = "Change Incl Rate"
        Me.GToolStripMenuItem.Name = "GToolStripMenuItem"
        Me.GToolStripMenuItem.Text = "G"
        Me.RemoveAllFreeToolStripMenuItem.Name = "RemoveAllFreeToolStripMenuItem"
        Me.RemoveAllFreeToolStripMenuItem.Text = "Remove All Free"
        Me.ReplicateBatchSpaceToolStripMenuItem.Name = "ReplicateBatchSpaceToolStripMenuItem"
        Me.ReplicateBatchSpaceToolStripMenuItem.Text = "Replicate Batch Space"
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.additional_Barcode.Name = "additional_Barcode"
        Me.additional_Barcode.Text = "additional Barcode"
        '
        'PANEL_TITLE
        '
        Me.PANEL_TITLE.BackColor = System.Drawing.Color.SteelBlue
        Me.PANEL_TITLE.Dock = System.Windows.Forms.DockStyle.Top
        Me.PANEL_TITLE.Name = "PANEL_TITLE"
        Me.PANEL_TITLE.Size = New System.Drawing.Size(984, 40)
        Me.PANEL_TITLE.Controls.Add(Me.BILLLBL)
        Me.PANEL_TITLE.Controls.Add(Me.BTN_INFO)
        Me.PANEL_TITLE.Controls.Add(Me.LID)
        Me.PANEL_TITLE.Controls.Add(Me.LPRODUCT)
        Me.PANEL_TITLE.Controls.Add(Me.LTop)
        Me.BILLLBL.AutoSize = True
        Me.BILLLBL.ForeColor = System.Drawing.Color.White
        Me.BILLLBL.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.BILLLBL.Location = New System.Drawing.Point(8, 12)
        Me.BILLLBL.Name = "BILLLBL"
        Me.BILLLBL.Text = ""
        Me.BTN_INFO.AutoSize = True
        Me.BTN_INFO.ForeColor = System.Drawing.Color.White
        Me.BTN_INFO.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.BTN_INFO.Location = New System.Drawing.Point(198, 12)
        Me.BTN_INFO.Name = "BTN_INFO"
        Me.BTN_INFO.Text = ""
        Me.LID.AutoSize = True
        Me.LID.ForeColor = System.Drawing.Color.White
        Me.LID.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LID.Location = New System.Drawing.Point(388, 12)
        Me.LID.Name = "LID"
        Me.LID.Text = ""
        Me.LPRODUCT.AutoSize = True
        Me.LPRODUCT.ForeColor = System.Drawing.Color.White
        Me.LPRODUCT.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LPRODUCT.Location = New System.Drawing.Point(578, 12)
        Me.LPRODUCT.Name = "LPRODUCT"
        Me.LPRODUCT.Text = ""
        Me.LTop.AutoSize = True
        Me.LTop.ForeColor = System.Drawing.Color.White
        Me.LTop.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LTop.Location = New System.Drawing.Point(768, 12)
        Me.LTop.Name = "LTop"
        Me.LTop.Text = ""
        '
        'PANEL_SEARCH
        '
        Me.PANEL_SEARCH.Controls.Add(Me.BATCHTXT)
        Me.PANEL_SEARCH.Dock = System.Windows.Forms.DockStyle.Top
        Me.PANEL_SEARCH.Name = "PANEL_SEARCH"
        Me.PANEL_SEARCH.Padding = New System.Windows.Forms.Padding(4)
        Me.PANEL_SEARCH.Size = New System.Drawing.Size(984, 32)
        Me.BATCHTXT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BATCHTXT.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.BATCHTXT.Name = "BATCHTXT"
        Me.BATCHTXT.TabIndex = 0
        '
        'PANEL_GRID
        '
        Me.PANEL_GRID.Controls.Add(Me.DGV)
        Me.PANEL_GRID.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PANEL_GRID.Name = "PANEL_GRID"
        '
        'DGV
        '
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.BackgroundColor = System.Drawing.Color.White
        Me.DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.BatchNo, Me.Alternatebarcode, Me.Unit, Me.BQty, Me.BPurchaseValue, Me.BPackage, Me.BDescription, Me.BSalesrate, Me.BSalesrate1, Me.BSalesrate2, Me.BSalesrate3, Me.BPurchaserate, Me.BMrp, Me.BExpiryDate, Me.BSTax, Me.BPTax, Me.BDiscount, Me.DiscountAmount, Me.BOpeningstock, Me.BPurchase, Me.BPurchasereturn, Me.BSales, Me.BSalesreturn, Me.BReceipt, Me.BIssued, Me.BQuantity, Me.BManufacturer, Me.BSize, Me.BColor, Me.BPattern, Me.BStyle, Me.BFREEPRODUCT, Me.BFREEPRODUCTQTY, Me.BFSIZE, Me.BJUMP, Me.BLSIZE, Me.BPROFIT, Me.BWeight, Me.BSCREATE, Me.BCOMMENT1, Me.BCOMMENT2, Me.BCOMMENT3, Me.BInclrate, Me.Freedescriptions, Me.SPLInclrate, Me.FreeManualQty, Me.Margin, Me.InclPurchase, Me.IncludeMargin, Me.WSQty, Me.Cess, Me.BComment4, Me.BComment5, Me.BComment6, Me.BComment7, Me.BComment8, Me.BComment9, Me.BLocation, Me.BSteprate, Me.BasicRate, Me.Charges, Me.DMonth, Me.ExpenseRate, Me.GMonth, Me.MRPMargin, Me.PackQty, Me.QtyDiscount, Me.S1Margin, Me.SMonth, Me.Sno, Me.WeightRate})
        Me.DGV.ContextMenuStrip = Me.cms
        Me.DGV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV.Name = "DGV"
        Me.DGV.TabIndex = 1
        Me.BatchNo.HeaderText = "BatchNo"
        Me.BatchNo.Name = "BatchNo"
        Me.Alternatebarcode.HeaderText = "Alternatebarcode"
        Me.Alternatebarcode.Name = "Alternatebarcode"
        Me.Unit.HeaderText = "Unit"
        Me.Unit.Name = "Unit"
        Me.BQty.HeaderText = "BQty"
        Me.BQty.Name = "BQty"
        Me.BPurchaseValue.HeaderText = "BPurchaseValue"
        Me.BPurchaseValue.Name = "BPurchaseValue"
        Me.BPackage.HeaderText = "Package"
        Me.BPackage.Name = "BPackage"
        Me.BDescription.HeaderText = "BDescription"
        Me.BDescription.Name = "BDescription"
        Me.BSalesrate.HeaderText = "Salesrate"
        Me.BSalesrate.Name = "BSalesrate"
        Me.BSalesrate1.HeaderText = "Salesrate1"
        Me.BSalesrate1.Name = "BSalesrate1"
        Me.BSalesrate2.HeaderText = "Salesrate2"
        Me.BSalesrate2.Name = "BSalesrate2"
        Me.BSalesrate3.HeaderText = "Salesrate3"
        Me.BSalesrate3.Name = "BSalesrate3"
        Me.BPurchaserate.HeaderText = "Purchaserate"
        Me.BPurchaserate.Name = "BPurchaserate"
        Me.BMrp.HeaderText = "Mrp"
        Me.BMrp.Name = "BMrp"
        Me.BExpiryDate.HeaderText = "ExpiryDate"
        Me.BExpiryDate.Name = "BExpiryDate"
        Me.BSTax.HeaderText = "STax"
        Me.BSTax.Name = "BSTax"
        Me.BPTax.HeaderText = "BPTax"
        Me.BPTax.Name = "BPTax"
        Me.BDiscount.HeaderText = "Discount"
        Me.BDiscount.Name = "BDiscount"
        Me.DiscountAmount.HeaderText = "DiscountAmount"
        Me.DiscountAmount.Name = "DiscountAmount"
        Me.BOpeningstock.HeaderText = "Openingstock"
        Me.BOpeningstock.Name = "BOpeningstock"
        Me.BPurchase.HeaderText = "Purchase"
        Me.BPurchase.Name = "BPurchase"
        Me.BPurchasereturn.HeaderText = "Purchasereturn"
        Me.BPurchasereturn.Name = "BPurchasereturn"
        Me.BSales.HeaderText = "Sales"
        Me.BSales.Name = "BSales"
        Me.BSalesreturn.HeaderText = "Salesreturn"
        Me.BSalesreturn.Name = "BSalesreturn"
        Me.BReceipt.HeaderText = "Receipt"
        Me.BReceipt.Name = "BReceipt"
        Me.BIssued.HeaderText = "Issued"
        Me.BIssued.Name = "BIssued"
        Me.BQuantity.HeaderText = "Quantity"
        Me.BQuantity.Name = "BQuantity"
        Me.BManufacturer.HeaderText = "Manufacturer"
        Me.BManufacturer.Name = "BManufacturer"
        Me.BSize.HeaderText = "Size"
        Me.BSize.Name = "BSize"
        Me.BColor.HeaderText = "Color"
        Me.BColor.Name = "BColor"
        Me.BPattern.HeaderText = "Pattern"
        Me.BPattern.Name = "BPattern"
        Me.BStyle.HeaderText = "Style"
        Me.BStyle.Name = "BStyle"
        Me.BFREEPRODUCT.HeaderText = "FREEPRODUCT"
        Me.BFREEPRODUCT.Name = "BFREEPRODUCT"
        Me.BFREEPRODUCTQTY.HeaderText = "FREEPRODUCTQTY"
        Me.BFREEPRODUCTQTY.Name = "BFREEPRODUCTQTY"
        Me.BFSIZE.HeaderText = "FSIZE"
        Me.BFSIZE.Name = "BFSIZE"
        Me.BJUMP.HeaderText = "BJUMP"
        Me.BJUMP.Name = "BJUMP"
        Me.BLSIZE.HeaderText = "LSIZE"
        Me.BLSIZE.Name = "BLSIZE"
        Me.BPROFIT.HeaderText = "PROFIT"
        Me.BPROFIT.Name = "BPROFIT"
        Me.BWeight.HeaderText = "BWeight"
        Me.BWeight.Name = "BWeight"
        Me.BSCREATE.HeaderText = "CREATE"
        Me.BSCREATE.Name = "BSCREATE"
        Me.BCOMMENT1.HeaderText = "COMMENT1"
        Me.BCOMMENT1.Name = "BCOMMENT1"
        Me.BCOMMENT2.HeaderText = "COMMENT2"
        Me.BCOMMENT2.Name = "BCOMMENT2"
        Me.BCOMMENT3.HeaderText = "COMMENT3"
        Me.BCOMMENT3.Name = "BCOMMENT3"
        Me.BInclrate.HeaderText = "BInclrate"
        Me.BInclrate.Name = "BInclrate"
        Me.Freedescriptions.HeaderText = "Freedescriptions"
        Me.Freedescriptions.Name = "Freedescriptions"
        Me.SPLInclrate.HeaderText = "SPLInclrate"
        Me.SPLInclrate.Name = "SPLInclrate"
        Me.FreeManualQty.HeaderText = "FreeManualQty"
        Me.FreeManualQty.Name = "FreeManualQty"
        Me.Margin.HeaderText = "Margin"
        Me.Margin.Name = "Margin"
        Me.InclPurchase.HeaderText = "InclPurchase"
        Me.InclPurchase.Name = "InclPurchase"
        Me.IncludeMargin.HeaderText = "In_Margin"
        Me.IncludeMargin.Name = "IncludeMargin"
        Me.WSQty.HeaderText = "WSQty"
        Me.WSQty.Name = "WSQty"
        Me.Cess.HeaderText = "Cess"
        Me.Cess.Name = "Cess"
        Me.BComment4.HeaderText = "Comment4"
        Me.BComment4.Name = "BComment4"
        Me.BComment5.HeaderText = "Comment5"
        Me.BComment5.Name = "BComment5"
        Me.BComment6.HeaderText = "Comment6"
        Me.BComment6.Name = "BComment6"
        Me.BComment7.HeaderText = "Comment7"
        Me.BComment7.Name = "BComment7"
        Me.BComment8.HeaderText = "Comment8"
        Me.BComment8.Name = "BComment8"
        Me.BComment9.HeaderText = "Comment9"
        Me.BComment9.Name = "BComment9"
        Me.BLocation.HeaderText = "Location"
        Me.BLocation.Name = "BLocation"
        Me.BSteprate.HeaderText = "Steprate"
        Me.BSteprate.Name = "BSteprate"
        Me.BasicRate.HeaderText = "BasicRate"
        Me.BasicRate.Name = "BasicRate"
        Me.Charges.HeaderText = "Charges"
        Me.Charges.Name = "Charges"
        Me.DMonth.HeaderText = "DMonth"
        Me.DMonth.Name = "DMonth"
        Me.ExpenseRate.HeaderText = "ExpenseRate"
        Me.ExpenseRate.Name = "ExpenseRate"
        Me.GMonth.HeaderText = "GMonth"
        Me.GMonth.Name = "GMonth"
        Me.MRPMargin.HeaderText = "MRPMargin"
        Me.MRPMargin.Name = "MRPMargin"
        Me.PackQty.HeaderText = "PackQty"
        Me.PackQty.Name = "PackQty"
        Me.QtyDiscount.HeaderText = "QtyDiscount"
        Me.QtyDiscount.Name = "QtyDiscount"
        Me.S1Margin.HeaderText = "S1Margin"
        Me.S1Margin.Name = "S1Margin"
        Me.SMonth.HeaderText = "SMonth"
        Me.SMonth.Name = "SMonth"
        Me.Sno.HeaderText = "Sno"
        Me.Sno.Name = "Sno"
        Me.WeightRate.HeaderText = "WeightRate"
        Me.WeightRate.Name = "WeightRate"
        '
        'PANEL_FOODER
        '
        Me.PANEL_FOODER.Controls.Add(Me.BTNCancel)
        Me.PANEL_FOODER.Controls.Add(Me.BTNNEXT)
        Me.PANEL_FOODER.Controls.Add(Me.BTNPREVIOUS)
        Me.PANEL_FOODER.Controls.Add(Me.BTN_CHANGE)
        Me.PANEL_FOODER.Controls.Add(Me.BTN_New)
        Me.PANEL_FOODER.Controls.Add(Me.BTN_Select)
        Me.PANEL_FOODER.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PANEL_FOODER.Name = "PANEL_FOODER"
        Me.PANEL_FOODER.Size = New System.Drawing.Size(984, 44)
        Me.BTNCancel.Location = New System.Drawing.Point(8, 8)
        Me.BTNCancel.Name = "BTNCancel"
        Me.BTNCancel.Size = New System.Drawing.Size(100, 28)
        Me.BTNCancel.TabIndex = 2
        Me.BTNCancel.Text = "Cancel"
        Me.BTNCancel.UseVisualStyleBackColor = True
        Me.BTNNEXT.Location = New System.Drawing.Point(118, 8)
        Me.BTNNEXT.Name = "BTNNEXT"
        Me.BTNNEXT.Size = New System.Drawing.Size(100, 28)
        Me.BTNNEXT.TabIndex = 3
        Me.BTNNEXT.Text = "Next"
        Me.BTNNEXT.UseVisualStyleBackColor = True
        Me.BTNPREVIOUS.Location = New System.Drawing.Point(228, 8)
        Me.BTNPREVIOUS.Name = "BTNPREVIOUS"
        Me.BTNPREVIOUS.Size = New System.Drawing.Size(100, 28)
        Me.BTNPREVIOUS.TabIndex = 4
        Me.BTNPREVIOUS.Text = "Previous"
        Me.BTNPREVIOUS.UseVisualStyleBackColor = True
        Me.BTN_CHANGE.Location = New System.Drawing.Point(338, 8)
        Me.BTN_CHANGE.Name = "BTN_CHANGE"
        Me.BTN_CHANGE.Size = New System.Drawing.Size(100, 28)
        Me.BTN_CHANGE.TabIndex = 5
        Me.BTN_CHANGE.Text = "Change"
        Me.BTN_CHANGE.UseVisualStyleBackColor = True
        Me.BTN_New.Location = New System.Drawing.Point(448, 8)
        Me.BTN_New.Name = "BTN_New"
        Me.BTN_New.Size = New System.Drawing.Size(100, 28)
        Me.BTN_New.TabIndex = 6
        Me.BTN_New.Text = "New"
        Me.BTN_New.UseVisualStyleBackColor = True
        Me.BTN_Select.Location = New System.Drawing.Point(558, 8)
        Me.BTN_Select.Name = "BTN_Select"
        Me.BTN_Select.Size = New System.Drawing.Size(100, 28)
        Me.BTN_Select.TabIndex = 7
        Me.BTN_Select.Text = "Select"
        Me.BTN_Select.UseVisualStyleBackColor = True
        '
        'MASTER_BATCH
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BTNCancel
        Me.ClientSize = New System.Drawing.Size(984, 461)
        Me.Controls.Add(Me.PANEL_GRID)
        Me.Controls.Add(Me.PANEL_FOODER)
        Me.Controls.Add(Me.PANEL_SEARCH)
        Me.Controls.Add(Me.PANEL_TITLE)
        Me.KeyPreview = True
        Me.Name = "MASTER_BATCH"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BATCH"
        Me.cms.ResumeLayout(False)
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PANEL_TITLE.ResumeLayout(False)
        Me.PANEL_SEARCH.ResumeLayout(False)
        Me.PANEL_GRID.ResumeLayout(False)
        Me.PANEL_FOODER.ResumeLayout(False)
        Me.PANEL_TITLE.PerformLayout()
        Me.PANEL_SEARCH.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
