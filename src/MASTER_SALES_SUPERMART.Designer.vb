Partial Class MASTER_SALES_SUPERMART
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.BTNSaveTemplate = New System.Windows.Forms.ToolStripMenuItem()
        Me.BTNFill = New System.Windows.Forms.ToolStripMenuItem()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.RPnl = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel44 = New System.Windows.Forms.Panel()
        Me.TabPane1 = New DevExpress.XtraBars.Navigation.TabPane()
        Me.TabNavigationPage1 = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.LAcccountinformation = New System.Windows.Forms.Label()
        Me.Panel36 = New System.Windows.Forms.Panel()
        Me.TAccount = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.TabNavigationPage2 = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.PNL_1_CASH = New System.Windows.Forms.Panel()
        Me.LAddress = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.PNL_2_CASH = New System.Windows.Forms.Panel()
        Me.LName = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.BTN_Cashcustomer = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.TabNavigationPage3 = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.LPointscustomerdetails = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.LPointsCustomer = New System.Windows.Forms.Label()
        Me.LPoint1 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TabNavigationPage4 = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.Panel34 = New System.Windows.Forms.Panel()
        Me.LPointsvalue = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.LBalancepoint = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Panel33 = New System.Windows.Forms.Panel()
        Me.LIssuedpoints = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.LCurrentpoints = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.LEditpoints = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.LOldpoints = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.TabNavigationPage5 = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.PDeliveryboy = New System.Windows.Forms.Panel()
        Me.LDeliveryBoy = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Panel47 = New System.Windows.Forms.Panel()
        Me.TPricelist = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel35 = New System.Windows.Forms.Panel()
        Me.Salestype = New System.Windows.Forms.Label()
        Me.Panel46 = New System.Windows.Forms.Panel()
        Me.CoupenValue = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.CoupenQty = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.hold11 = New System.Windows.Forms.Label()
        Me.hold10 = New System.Windows.Forms.Label()
        Me.hold9 = New System.Windows.Forms.Label()
        Me.hold8 = New System.Windows.Forms.Label()
        Me.hold7 = New System.Windows.Forms.Label()
        Me.hold6 = New System.Windows.Forms.Label()
        Me.hold5 = New System.Windows.Forms.Label()
        Me.hold4 = New System.Windows.Forms.Label()
        Me.hold3 = New System.Windows.Forms.Label()
        Me.hold2 = New System.Windows.Forms.Label()
        Me.hold1 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Panel45 = New System.Windows.Forms.Panel()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.LRFund = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.LLastInvoice = New System.Windows.Forms.Label()
        Me.LLastBill = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.TDate = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.LBalance = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.LRefund = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.TCashreceipt = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Panel48 = New System.Windows.Forms.Panel()
        Me.LCInvoicevalue = New System.Windows.Forms.Label()
        Me.PP1 = New System.Windows.Forms.Panel()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.LCard = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.LVoucher = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.LInvoiceamount = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.LInvoicevalue = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LNetamount = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.LDiscount_II = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.LMrpValue = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.LTax = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.LFreeQty = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.LDiscount = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.LUnitQty = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.LQty = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.P1 = New System.Windows.Forms.Panel()
        Me.TInvoice = New System.Windows.Forms.Label()
        Me.TopPanel = New System.Windows.Forms.Panel()
        Me.Panel38 = New System.Windows.Forms.Panel()
        Me.TBatchNo = New System.Windows.Forms.TextBox()
        Me.TLQty = New System.Windows.Forms.Label()
        Me.TQuantity = New System.Windows.Forms.TextBox()
        Me.TLRate = New System.Windows.Forms.Label()
        Me.TRate = New System.Windows.Forms.TextBox()
        Me.TLDisc = New System.Windows.Forms.Label()
        Me.TDiscount = New System.Windows.Forms.TextBox()
        Me.TLMRP = New System.Windows.Forms.Label()
        Me.TMrp = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.LStatus = New System.Windows.Forms.Label()
        Me.ErrorLable = New System.Windows.Forms.Label()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.BTN_WeightSticker = New System.Windows.Forms.Label()
        Me.BTN_Refresh = New DevExpress.XtraEditors.LabelControl()
        Me.BTNCancel = New DevExpress.XtraEditors.LabelControl()
        Me.BTNReprint = New DevExpress.XtraEditors.LabelControl()
        Me.BTNPrint = New DevExpress.XtraEditors.LabelControl()
        Me.BTNDELETE = New DevExpress.XtraEditors.LabelControl()
        Me.BTNSave = New DevExpress.XtraEditors.LabelControl()
        Me.BTNNew = New DevExpress.XtraEditors.LabelControl()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.BTNSearch = New DevExpress.XtraEditors.LabelControl()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.CenterPanel = New System.Windows.Forms.Panel()
        Me.CGrid = New System.Windows.Forms.DataGridView()
        Me.PGrid = New System.Windows.Forms.DataGridView()
        Me.CID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cess = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cessamount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SP_Rate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Company = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Barcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BENEFIT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Product = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BatchNO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Quantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PRICELIST = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PurchaseRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LOCATION = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BALANCEQTY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CODE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SalesRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Inclrate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MRPRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Package = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FreeProduct = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FreeProductQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DiscountRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DiscountAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Weight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Weightscale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Description = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExDuty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExDutyAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Variance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OrderDeliveryVNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Gross = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Othercostrate1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.othercostrate2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Othercostamount1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.othercostamount2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TAX = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TAXAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NetAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Salesman = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BSize = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BColor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BStyle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BPattern = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Remarks1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BWeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SPLInclrate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DeliveryItem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OwnDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.DataGridViewTextBoxColumn50 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn51 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn52 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.RPnl.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel44.SuspendLayout()
        Me.TabPane1.SuspendLayout()
        Me.TabNavigationPage1.SuspendLayout()
        Me.Panel36.SuspendLayout()
        Me.TabNavigationPage2.SuspendLayout()
        Me.PNL_1_CASH.SuspendLayout()
        Me.PNL_2_CASH.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.TabNavigationPage3.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.TabNavigationPage4.SuspendLayout()
        Me.Panel34.SuspendLayout()
        Me.Panel33.SuspendLayout()
        Me.Panel32.SuspendLayout()
        Me.TabNavigationPage5.SuspendLayout()
        Me.PDeliveryboy.SuspendLayout()
        Me.Panel47.SuspendLayout()
        Me.Panel35.SuspendLayout()
        Me.Panel46.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.Panel45.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel48.SuspendLayout()
        Me.PP1.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.P1.SuspendLayout()
        Me.TopPanel.SuspendLayout()
        Me.Panel38.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.CenterPanel.SuspendLayout()
        CType(Me.CGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BTNSaveTemplate, Me.BTNFill})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(124, 48)
        '
        'BTNSaveTemplate
        '
        Me.BTNSaveTemplate.Name = "BTNSaveTemplate"
        Me.BTNSaveTemplate.Size = New System.Drawing.Size(123, 22)
        Me.BTNSaveTemplate.Text = "Template"
        '
        'BTNFill
        '
        Me.BTNFill.Name = "BTNFill"
        Me.BTNFill.Size = New System.Drawing.Size(123, 22)
        Me.BTNFill.Text = "Fill"
        '
        'RPnl
        '
        Me.RPnl.BackColor = System.Drawing.Color.Transparent
        Me.RPnl.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RPnl.Controls.Add(Me.Panel2)
        Me.RPnl.Dock = System.Windows.Forms.DockStyle.Right
        Me.RPnl.Location = New System.Drawing.Point(863, 0)
        Me.RPnl.Name = "RPnl"
        Me.RPnl.Padding = New System.Windows.Forms.Padding(4, 5, 5, 5)
        Me.RPnl.Size = New System.Drawing.Size(331, 742)
        Me.RPnl.TabIndex = 41
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel44)
        Me.Panel2.Controls.Add(Me.Panel35)
        Me.Panel2.Controls.Add(Me.Panel21)
        Me.Panel2.Controls.Add(Me.Panel22)
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Controls.Add(Me.PP1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(4, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(322, 732)
        Me.Panel2.TabIndex = 132
        '
        'Panel44
        '
        Me.Panel44.BackColor = System.Drawing.Color.White
        Me.Panel44.Controls.Add(Me.TabPane1)
        Me.Panel44.Controls.Add(Me.Panel47)
        Me.Panel44.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel44.Location = New System.Drawing.Point(0, 426)
        Me.Panel44.Name = "Panel44"
        Me.Panel44.Size = New System.Drawing.Size(322, 306)
        Me.Panel44.TabIndex = 6
        '
        'TabPane1
        '
        Me.TabPane1.Controls.Add(Me.TabNavigationPage1)
        Me.TabPane1.Controls.Add(Me.TabNavigationPage2)
        Me.TabPane1.Controls.Add(Me.TabNavigationPage3)
        Me.TabPane1.Controls.Add(Me.TabNavigationPage4)
        Me.TabPane1.Controls.Add(Me.TabNavigationPage5)
        Me.TabPane1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPane1.Location = New System.Drawing.Point(0, 24)
        Me.TabPane1.Name = "TabPane1"
        Me.TabPane1.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.TabNavigationPage1, Me.TabNavigationPage2, Me.TabNavigationPage3, Me.TabNavigationPage4, Me.TabNavigationPage5})
        Me.TabPane1.RegularSize = New System.Drawing.Size(322, 282)
        Me.TabPane1.SelectedPage = Me.TabNavigationPage1
        Me.TabPane1.SelectedPageIndex = 2
        Me.TabPane1.Size = New System.Drawing.Size(322, 282)
        Me.TabPane1.TabIndex = 132
        Me.TabPane1.Text = "TabPane1"
        '
        'TabNavigationPage1
        '
        Me.TabNavigationPage1.Caption = "Customer"
        Me.TabNavigationPage1.Controls.Add(Me.LAcccountinformation)
        Me.TabNavigationPage1.Controls.Add(Me.Panel36)
        Me.TabNavigationPage1.Name = "TabNavigationPage1"
        Me.TabNavigationPage1.Size = New System.Drawing.Size(304, 237)
        '
        'LAcccountinformation
        '
        Me.LAcccountinformation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LAcccountinformation.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LAcccountinformation.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.LAcccountinformation.ForeColor = System.Drawing.Color.Black
        Me.LAcccountinformation.Location = New System.Drawing.Point(0, 20)
        Me.LAcccountinformation.Name = "LAcccountinformation"
        Me.LAcccountinformation.Size = New System.Drawing.Size(304, 217)
        Me.LAcccountinformation.TabIndex = 120
        Me.LAcccountinformation.Text = "Lacc"
        Me.LAcccountinformation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel36
        '
        Me.Panel36.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.Panel36.Controls.Add(Me.TAccount)
        Me.Panel36.Controls.Add(Me.Label78)
        Me.Panel36.Controls.Add(Me.Label77)
        Me.Panel36.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel36.Location = New System.Drawing.Point(0, 0)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(304, 20)
        Me.Panel36.TabIndex = 119
        '
        'TAccount
        '
        Me.TAccount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TAccount.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TAccount.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TAccount.ForeColor = System.Drawing.Color.White
        Me.TAccount.Location = New System.Drawing.Point(104, 0)
        Me.TAccount.Name = "TAccount"
        Me.TAccount.Size = New System.Drawing.Size(200, 20)
        Me.TAccount.TabIndex = 72
        Me.TAccount.Text = "CASH IN HAND"
        Me.TAccount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label78
        '
        Me.Label78.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label78.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label78.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label78.ForeColor = System.Drawing.Color.White
        Me.Label78.Location = New System.Drawing.Point(0, 0)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(104, 20)
        Me.Label78.TabIndex = 71
        Me.Label78.Text = "(F7) Customer:"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label77.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label77.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label77.ForeColor = System.Drawing.Color.White
        Me.Label77.Location = New System.Drawing.Point(0, 0)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(0, 15)
        Me.Label77.TabIndex = 56
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabNavigationPage2
        '
        Me.TabNavigationPage2.Caption = "Cash Customer"
        Me.TabNavigationPage2.Controls.Add(Me.PNL_1_CASH)
        Me.TabNavigationPage2.Controls.Add(Me.PNL_2_CASH)
        Me.TabNavigationPage2.Name = "TabNavigationPage2"
        Me.TabNavigationPage2.Size = New System.Drawing.Size(304, 237)
        '
        'PNL_1_CASH
        '
        Me.PNL_1_CASH.BackColor = System.Drawing.Color.Transparent
        Me.PNL_1_CASH.Controls.Add(Me.LAddress)
        Me.PNL_1_CASH.Controls.Add(Me.Label15)
        Me.PNL_1_CASH.Dock = System.Windows.Forms.DockStyle.Top
        Me.PNL_1_CASH.Location = New System.Drawing.Point(0, 37)
        Me.PNL_1_CASH.Name = "PNL_1_CASH"
        Me.PNL_1_CASH.Size = New System.Drawing.Size(304, 20)
        Me.PNL_1_CASH.TabIndex = 117
        '
        'LAddress
        '
        Me.LAddress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LAddress.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LAddress.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LAddress.ForeColor = System.Drawing.Color.Black
        Me.LAddress.Location = New System.Drawing.Point(0, 0)
        Me.LAddress.Name = "LAddress"
        Me.LAddress.Size = New System.Drawing.Size(304, 20)
        Me.LAddress.TabIndex = 111
        Me.LAddress.Text = "Address"
        Me.LAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label15.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(0, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(0, 15)
        Me.Label15.TabIndex = 56
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PNL_2_CASH
        '
        Me.PNL_2_CASH.BackColor = System.Drawing.Color.Transparent
        Me.PNL_2_CASH.Controls.Add(Me.LName)
        Me.PNL_2_CASH.Controls.Add(Me.Panel9)
        Me.PNL_2_CASH.Controls.Add(Me.Label75)
        Me.PNL_2_CASH.Dock = System.Windows.Forms.DockStyle.Top
        Me.PNL_2_CASH.Location = New System.Drawing.Point(0, 0)
        Me.PNL_2_CASH.Name = "PNL_2_CASH"
        Me.PNL_2_CASH.Size = New System.Drawing.Size(304, 37)
        Me.PNL_2_CASH.TabIndex = 113
        '
        'LName
        '
        Me.LName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LName.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LName.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LName.ForeColor = System.Drawing.Color.Black
        Me.LName.Location = New System.Drawing.Point(0, 17)
        Me.LName.Name = "LName"
        Me.LName.Size = New System.Drawing.Size(304, 20)
        Me.LName.TabIndex = 110
        Me.LName.Text = "Name"
        Me.LName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.Panel9.Controls.Add(Me.Label14)
        Me.Panel9.Controls.Add(Me.BTN_Cashcustomer)
        Me.Panel9.Controls.Add(Me.Label21)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(0, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(304, 17)
        Me.Panel9.TabIndex = 109
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label14.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(41, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(263, 17)
        Me.Label14.TabIndex = 73
        Me.Label14.Text = "Cash Customer"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Cashcustomer
        '
        Me.BTN_Cashcustomer.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTN_Cashcustomer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Cashcustomer.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.BTN_Cashcustomer.ForeColor = System.Drawing.Color.White
        Me.BTN_Cashcustomer.Location = New System.Drawing.Point(0, 0)
        Me.BTN_Cashcustomer.Name = "BTN_Cashcustomer"
        Me.BTN_Cashcustomer.Size = New System.Drawing.Size(41, 17)
        Me.BTN_Cashcustomer.TabIndex = 72
        Me.BTN_Cashcustomer.Text = "(F10)"
        Me.BTN_Cashcustomer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label21.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(0, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(0, 15)
        Me.Label21.TabIndex = 56
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label75.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label75.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label75.ForeColor = System.Drawing.Color.White
        Me.Label75.Location = New System.Drawing.Point(0, 0)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(0, 15)
        Me.Label75.TabIndex = 56
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabNavigationPage3
        '
        Me.TabNavigationPage3.Caption = "PC"
        Me.TabNavigationPage3.Controls.Add(Me.Panel11)
        Me.TabNavigationPage3.Name = "TabNavigationPage3"
        Me.TabNavigationPage3.Size = New System.Drawing.Size(304, 237)
        '
        'Panel11
        '
        Me.Panel11.BackgroundImage = My.Resources.Resources.mnu_back_2
        Me.Panel11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel11.Controls.Add(Me.LPointscustomerdetails)
        Me.Panel11.Controls.Add(Me.Panel8)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel11.Location = New System.Drawing.Point(0, 0)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(304, 237)
        Me.Panel11.TabIndex = 48
        '
        'LPointscustomerdetails
        '
        Me.LPointscustomerdetails.BackColor = System.Drawing.Color.Transparent
        Me.LPointscustomerdetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LPointscustomerdetails.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LPointscustomerdetails.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.LPointscustomerdetails.ForeColor = System.Drawing.Color.Black
        Me.LPointscustomerdetails.Location = New System.Drawing.Point(0, 21)
        Me.LPointscustomerdetails.Name = "LPointscustomerdetails"
        Me.LPointscustomerdetails.Size = New System.Drawing.Size(304, 216)
        Me.LPointscustomerdetails.TabIndex = 70
        Me.LPointscustomerdetails.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.Panel8.Controls.Add(Me.LPointsCustomer)
        Me.Panel8.Controls.Add(Me.LPoint1)
        Me.Panel8.Controls.Add(Me.Label9)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(304, 21)
        Me.Panel8.TabIndex = 50
        '
        'LPointsCustomer
        '
        Me.LPointsCustomer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LPointsCustomer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LPointsCustomer.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LPointsCustomer.ForeColor = System.Drawing.Color.White
        Me.LPointsCustomer.Location = New System.Drawing.Point(82, 0)
        Me.LPointsCustomer.Name = "LPointsCustomer"
        Me.LPointsCustomer.Size = New System.Drawing.Size(222, 21)
        Me.LPointsCustomer.TabIndex = 70
        Me.LPointsCustomer.Text = "Points Customer"
        Me.LPointsCustomer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LPoint1
        '
        Me.LPoint1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LPoint1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LPoint1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.LPoint1.ForeColor = System.Drawing.Color.White
        Me.LPoint1.Location = New System.Drawing.Point(0, 0)
        Me.LPoint1.Name = "LPoint1"
        Me.LPoint1.Size = New System.Drawing.Size(82, 21)
        Me.LPoint1.TabIndex = 69
        Me.LPoint1.Text = "(F1):Points:"
        Me.LPoint1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label9.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(0, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(0, 15)
        Me.Label9.TabIndex = 56
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabNavigationPage4
        '
        Me.TabNavigationPage4.Caption = "Points"
        Me.TabNavigationPage4.Controls.Add(Me.Panel34)
        Me.TabNavigationPage4.Controls.Add(Me.Panel33)
        Me.TabNavigationPage4.Controls.Add(Me.Panel32)
        Me.TabNavigationPage4.Name = "TabNavigationPage4"
        Me.TabNavigationPage4.Size = New System.Drawing.Size(304, 237)
        '
        'Panel34
        '
        Me.Panel34.BackColor = System.Drawing.Color.Transparent
        Me.Panel34.Controls.Add(Me.LPointsvalue)
        Me.Panel34.Controls.Add(Me.Label18)
        Me.Panel34.Controls.Add(Me.LBalancepoint)
        Me.Panel34.Controls.Add(Me.Label13)
        Me.Panel34.Controls.Add(Me.Label72)
        Me.Panel34.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel34.Location = New System.Drawing.Point(0, 40)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(304, 20)
        Me.Panel34.TabIndex = 112
        '
        'LPointsvalue
        '
        Me.LPointsvalue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LPointsvalue.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LPointsvalue.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LPointsvalue.ForeColor = System.Drawing.Color.Black
        Me.LPointsvalue.Location = New System.Drawing.Point(246, 0)
        Me.LPointsvalue.Name = "LPointsvalue"
        Me.LPointsvalue.Size = New System.Drawing.Size(58, 20)
        Me.LPointsvalue.TabIndex = 75
        Me.LPointsvalue.Text = "0.00"
        Me.LPointsvalue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label18.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(164, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(82, 20)
        Me.Label18.TabIndex = 74
        Me.Label18.Text = "Value:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LBalancepoint
        '
        Me.LBalancepoint.Dock = System.Windows.Forms.DockStyle.Left
        Me.LBalancepoint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LBalancepoint.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBalancepoint.ForeColor = System.Drawing.Color.Black
        Me.LBalancepoint.Location = New System.Drawing.Point(76, 0)
        Me.LBalancepoint.Name = "LBalancepoint"
        Me.LBalancepoint.Size = New System.Drawing.Size(88, 20)
        Me.LBalancepoint.TabIndex = 73
        Me.LBalancepoint.Text = "0.00"
        Me.LBalancepoint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label13.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(0, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(76, 20)
        Me.Label13.TabIndex = 72
        Me.Label13.Text = "Balance:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label72.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label72.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label72.ForeColor = System.Drawing.Color.White
        Me.Label72.Location = New System.Drawing.Point(0, 0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(0, 15)
        Me.Label72.TabIndex = 56
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel33
        '
        Me.Panel33.BackColor = System.Drawing.Color.Transparent
        Me.Panel33.Controls.Add(Me.LIssuedpoints)
        Me.Panel33.Controls.Add(Me.Label74)
        Me.Panel33.Controls.Add(Me.LCurrentpoints)
        Me.Panel33.Controls.Add(Me.Label71)
        Me.Panel33.Controls.Add(Me.Label69)
        Me.Panel33.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel33.Location = New System.Drawing.Point(0, 20)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(304, 20)
        Me.Panel33.TabIndex = 111
        '
        'LIssuedpoints
        '
        Me.LIssuedpoints.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LIssuedpoints.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LIssuedpoints.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LIssuedpoints.ForeColor = System.Drawing.Color.Black
        Me.LIssuedpoints.Location = New System.Drawing.Point(246, 0)
        Me.LIssuedpoints.Name = "LIssuedpoints"
        Me.LIssuedpoints.Size = New System.Drawing.Size(58, 20)
        Me.LIssuedpoints.TabIndex = 73
        Me.LIssuedpoints.Text = "0.00"
        Me.LIssuedpoints.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label74
        '
        Me.Label74.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label74.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label74.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label74.ForeColor = System.Drawing.Color.Black
        Me.Label74.Location = New System.Drawing.Point(164, 0)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(82, 20)
        Me.Label74.TabIndex = 72
        Me.Label74.Text = "Paid Point:"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LCurrentpoints
        '
        Me.LCurrentpoints.Dock = System.Windows.Forms.DockStyle.Left
        Me.LCurrentpoints.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LCurrentpoints.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LCurrentpoints.ForeColor = System.Drawing.Color.Black
        Me.LCurrentpoints.Location = New System.Drawing.Point(76, 0)
        Me.LCurrentpoints.Name = "LCurrentpoints"
        Me.LCurrentpoints.Size = New System.Drawing.Size(88, 20)
        Me.LCurrentpoints.TabIndex = 71
        Me.LCurrentpoints.Text = "0.00"
        Me.LCurrentpoints.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label71
        '
        Me.Label71.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label71.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label71.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label71.ForeColor = System.Drawing.Color.Black
        Me.Label71.Location = New System.Drawing.Point(0, 0)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(76, 20)
        Me.Label71.TabIndex = 70
        Me.Label71.Text = "Cur Point:"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label69.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label69.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label69.ForeColor = System.Drawing.Color.White
        Me.Label69.Location = New System.Drawing.Point(0, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(0, 15)
        Me.Label69.TabIndex = 56
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel32
        '
        Me.Panel32.BackColor = System.Drawing.Color.Transparent
        Me.Panel32.Controls.Add(Me.LEditpoints)
        Me.Panel32.Controls.Add(Me.Label68)
        Me.Panel32.Controls.Add(Me.LOldpoints)
        Me.Panel32.Controls.Add(Me.Label65)
        Me.Panel32.Controls.Add(Me.Label66)
        Me.Panel32.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel32.Location = New System.Drawing.Point(0, 0)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(304, 20)
        Me.Panel32.TabIndex = 110
        '
        'LEditpoints
        '
        Me.LEditpoints.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LEditpoints.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LEditpoints.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LEditpoints.ForeColor = System.Drawing.Color.Black
        Me.LEditpoints.Location = New System.Drawing.Point(246, 0)
        Me.LEditpoints.Name = "LEditpoints"
        Me.LEditpoints.Size = New System.Drawing.Size(58, 20)
        Me.LEditpoints.TabIndex = 72
        Me.LEditpoints.Text = "0.00"
        Me.LEditpoints.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label68
        '
        Me.Label68.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label68.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label68.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label68.ForeColor = System.Drawing.Color.Black
        Me.Label68.Location = New System.Drawing.Point(164, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(82, 20)
        Me.Label68.TabIndex = 71
        Me.Label68.Text = "Edit Point:"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LOldpoints
        '
        Me.LOldpoints.Dock = System.Windows.Forms.DockStyle.Left
        Me.LOldpoints.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LOldpoints.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LOldpoints.ForeColor = System.Drawing.Color.Black
        Me.LOldpoints.Location = New System.Drawing.Point(76, 0)
        Me.LOldpoints.Name = "LOldpoints"
        Me.LOldpoints.Size = New System.Drawing.Size(88, 20)
        Me.LOldpoints.TabIndex = 70
        Me.LOldpoints.Text = "0.00"
        Me.LOldpoints.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label65
        '
        Me.Label65.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label65.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label65.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label65.ForeColor = System.Drawing.Color.Black
        Me.Label65.Location = New System.Drawing.Point(0, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(76, 20)
        Me.Label65.TabIndex = 69
        Me.Label65.Text = "Old Point:"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label66.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label66.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label66.ForeColor = System.Drawing.Color.White
        Me.Label66.Location = New System.Drawing.Point(0, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(0, 15)
        Me.Label66.TabIndex = 56
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabNavigationPage5
        '
        Me.TabNavigationPage5.Caption = "Delivery"
        Me.TabNavigationPage5.Controls.Add(Me.PDeliveryboy)
        Me.TabNavigationPage5.Name = "TabNavigationPage5"
        Me.TabNavigationPage5.Size = New System.Drawing.Size(304, 237)
        '
        'PDeliveryboy
        '
        Me.PDeliveryboy.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.PDeliveryboy.Controls.Add(Me.LDeliveryBoy)
        Me.PDeliveryboy.Controls.Add(Me.Label24)
        Me.PDeliveryboy.Controls.Add(Me.Label27)
        Me.PDeliveryboy.Dock = System.Windows.Forms.DockStyle.Top
        Me.PDeliveryboy.Location = New System.Drawing.Point(0, 0)
        Me.PDeliveryboy.Name = "PDeliveryboy"
        Me.PDeliveryboy.Size = New System.Drawing.Size(304, 17)
        Me.PDeliveryboy.TabIndex = 121
        '
        'LDeliveryBoy
        '
        Me.LDeliveryBoy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LDeliveryBoy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LDeliveryBoy.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LDeliveryBoy.ForeColor = System.Drawing.Color.White
        Me.LDeliveryBoy.Location = New System.Drawing.Point(132, 0)
        Me.LDeliveryBoy.Name = "LDeliveryBoy"
        Me.LDeliveryBoy.Size = New System.Drawing.Size(172, 17)
        Me.LDeliveryBoy.TabIndex = 72
        Me.LDeliveryBoy.Text = "DELIVERY BOY"
        Me.LDeliveryBoy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label24.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
End Class
