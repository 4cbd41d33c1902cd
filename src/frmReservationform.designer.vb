Partial Class frmReservationform
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReservationform))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle58 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle60 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle61 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle62 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle63 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle64 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle65 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle66 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle67 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle68 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.LBookingVNo = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LStatus = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.VNo = New System.Windows.Forms.Label()
        Me.BODYPANEL = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.PRemarks = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.FormPNL = New System.Windows.Forms.Panel()
        Me.subPNL = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.PChild = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.PAdult = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.LBookNo = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.LBookingType = New System.Windows.Forms.Label()
        Me.BTNBookType = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.LBookingReferrence = New System.Windows.Forms.Label()
        Me.BTNBookRef = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Panel41 = New System.Windows.Forms.Panel()
        Me.Plantxt = New System.Windows.Forms.Label()
        Me.BTN_Plan = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Panel34 = New System.Windows.Forms.Panel()
        Me.PStaff = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Panel36 = New System.Windows.Forms.Panel()
        Me.PCheckoutDate = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.LGraceHrs = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Panel42 = New System.Windows.Forms.Panel()
        Me.PActualoutDate = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Panel35 = New System.Windows.Forms.Panel()
        Me.PCheckInDate = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Panel33 = New System.Windows.Forms.Panel()
        Me.BTN_EditAccount = New System.Windows.Forms.Label()
        Me.PPlace = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.LFullName = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.PPhone = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.PGender = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.PAge = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TImage = New System.Windows.Forms.PictureBox()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.PName = New System.Windows.Forms.Label()
        Me.BTNSearchpatient = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.PMembers = New System.Windows.Forms.CheckedListBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel24 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.HDGV = New System.Windows.Forms.DataGridView()
        Me.HBVNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HVNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HArivaldate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HRoomNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HDays = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.BTNIncludeBoth = New System.Windows.Forms.ToolStripMenuItem()
        Me.BTNBasicRoom = New System.Windows.Forms.ToolStripMenuItem()
        Me.BTN_Delete_ROOM = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangeOringinalRoomToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel20 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.BTN_UPDATE = New System.Windows.Forms.Button()
        Me.BTN_Print = New System.Windows.Forms.Button()
        Me.BTNCancel = New System.Windows.Forms.Button()
        Me.BTNSave = New System.Windows.Forms.Button()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.RGrid = New System.Windows.Forms.DataGridView()
        Me.RoomNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RoomQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TDays = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExPer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Disc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Gross = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GST = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GstAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RM_Delete_BTN = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.EGrid = New System.Windows.Forms.DataGridView()
        Me.esno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.etime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ERoomNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.eparticular = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.eamount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Receipt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BTN_Expenses = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.RDGV = New System.Windows.Forms.DataGridView()
        Me.RBillNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RParticular = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RRoomNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.RTGrid = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RTRoomNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RTParticular = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RTReceipt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SettlementType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PaymentMode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CardType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BankName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RDelete_BTN = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.BTN_AddReceipt = New System.Windows.Forms.Label()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.SGrid = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SRoomNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SRoomQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SParticular = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel37 = New System.Windows.Forms.Panel()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.LBalanceType = New System.Windows.Forms.Label()
        Me.LBalance = New System.Windows.Forms.Label()
        Me.LComission = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.LOnlineCost = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.LCash = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.LCard = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.LAdvance = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.LCredit = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.LNetamount = New System.Windows.Forms.Label()
        Me.LShiftingVNo = New System.Windows.Forms.Label()
        Me.L_Shift_VNo = New System.Windows.Forms.Label()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.LShiftpayment = New System.Windows.Forms.Label()
        Me.LStayedHours = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Panel38 = New System.Windows.Forms.Panel()
        Me.LExtraPerson = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.LAmount = New System.Windows.Forms.Label()
        Me.Panel39 = New System.Windows.Forms.Panel()
        Me.LAllowedPerson = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.LExpense = New System.Windows.Forms.Label()
        Me.Panel40 = New System.Windows.Forms.Panel()
        Me.BTN_GST_Bill_Issued = New System.Windows.Forms.CheckBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.LRestaurent = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.TableLayoutPanel13 = New System.Windows.Forms.TableLayoutPanel()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel14 = New System.Windows.Forms.TableLayoutPanel()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel16 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel18 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel22 = New System.Windows.Forms.TableLayoutPanel()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel23 = New System.Windows.Forms.TableLayoutPanel()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.PFullName = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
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
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.RTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NoEnterColumn1 = New LanvaTec.NoEnterColumn()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.BODYPANEL.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.FormPNL.SuspendLayout()
        Me.subPNL.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel41.SuspendLayout()
        Me.Panel34.SuspendLayout()
        Me.Panel36.SuspendLayout()
        Me.Panel42.SuspendLayout()
        Me.Panel35.SuspendLayout()
        Me.Panel33.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel32.SuspendLayout()
        Me.Panel31.SuspendLayout()
        Me.Panel11.SuspendLayout()
        CType(Me.TImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel21.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.TableLayoutPanel24.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        CType(Me.HDGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.TableLayoutPanel20.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.RGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.EGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        CType(Me.RDGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        CType(Me.RTGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        CType(Me.SGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel37.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.Panel38.SuspendLayout()
        Me.Panel39.SuspendLayout()
        Me.Panel40.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel13.SuspendLayout()
        Me.TableLayoutPanel14.SuspendLayout()
        Me.TableLayoutPanel16.SuspendLayout()
        Me.TableLayoutPanel18.SuspendLayout()
        Me.TableLayoutPanel22.SuspendLayout()
        Me.TableLayoutPanel23.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 44.4!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 55.6!))
        Me.TableLayoutPanel5.Controls.Add(Me.TextBox1, 1, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel5.TabIndex = 0
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(91, 3)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(106, 22)
        Me.TextBox1.TabIndex = 22
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(3, 3)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(107, 22)
        Me.TextBox2.TabIndex = 21
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.ColumnCount = 2
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 44.4!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 1
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel8.TabIndex = 0
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.ColumnCount = 2
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 44.4!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RowCount = 1
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel9.TabIndex = 0
        '
        'Panel17
        '
        Me.Panel17.Location = New System.Drawing.Point(0, 0)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(200, 100)
        Me.Panel17.TabIndex = 0
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 65.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.Label16, 0, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'Label16
        '
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label16.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(3, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(64, 100)
        Me.Label16.TabIndex = 38
        Me.Label16.Text = "F_Qty"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(71, 3)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(121, 22)
        Me.TextBox3.TabIndex = 10
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label12.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(0, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(0, 15)
        Me.Label12.TabIndex = 56
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel9.Location = New System.Drawing.Point(0, -2)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(1053, 5)
        Me.Panel9.TabIndex = 340
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.MintCream
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Panel9)
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 682)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1055, 5)
        Me.Panel3.TabIndex = 44
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Green
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label50)
        Me.Panel1.Controls.Add(Me.LBookingVNo)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.LStatus)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.VNo)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1055, 30)
        Me.Panel1.TabIndex = 45
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Red
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label6.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(608, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(111, 30)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Close"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.Color.LimeGreen
        Me.Label50.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label50.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.White
        Me.Label50.Location = New System.Drawing.Point(719, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(74, 30)
        Me.Label50.TabIndex = 61
        Me.Label50.Text = "Booking No:"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBookingVNo
        '
        Me.LBookingVNo.BackColor = System.Drawing.Color.Green
        Me.LBookingVNo.Dock = System.Windows.Forms.DockStyle.Right
        Me.LBookingVNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LBookingVNo.ForeColor = System.Drawing.Color.White
        Me.LBookingVNo.Location = New System.Drawing.Point(793, 0)
        Me.LBookingVNo.Name = "LBookingVNo"
        Me.LBookingVNo.Size = New System.Drawing.Size(75, 30)
        Me.LBookingVNo.TabIndex = 60
        Me.LBookingVNo.Text = "NO"
        Me.LBookingVNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Green
        Me.Label1.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(195, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(407, 30)
        Me.Label1.TabIndex = 59
        Me.Label1.Text = "HOTEL RESERVE PARTICULARS"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LStatus
        '
        Me.LStatus.BackColor = System.Drawing.Color.LimeGreen
        Me.LStatus.Dock = System.Windows.Forms.DockStyle.Left
        Me.LStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LStatus.ForeColor = System.Drawing.Color.White
        Me.LStatus.Location = New System.Drawing.Point(61, 0)
        Me.LStatus.Name = "LStatus"
        Me.LStatus.Size = New System.Drawing.Size(134, 30)
        Me.LStatus.TabIndex = 58
        Me.LStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Green
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label13.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(0, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(61, 30)
        Me.Label13.TabIndex = 56
        Me.Label13.Text = "Status"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.LimeGreen
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label11.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(868, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 30)
        Me.Label11.TabIndex = 55
        Me.Label11.Text = "Invoice No"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VNo
        '
        Me.VNo.BackColor = System.Drawing.Color.Green
        Me.VNo.Dock = System.Windows.Forms.DockStyle.Right
        Me.VNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.VNo.ForeColor = System.Drawing.Color.White
        Me.VNo.Location = New System.Drawing.Point(933, 0)
        Me.VNo.Name = "VNo"
        Me.VNo.Size = New System.Drawing.Size(122, 30)
        Me.VNo.TabIndex = 54
        Me.VNo.Text = "NO"
        Me.VNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BODYPANEL
        '
        Me.BODYPANEL.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BODYPANEL.BackColor = System.Drawing.Color.Transparent
        Me.BODYPANEL.Controls.Add(Me.TabControl1)
        Me.BODYPANEL.Controls.Add(Me.Panel20)
        Me.BODYPANEL.Controls.Add(Me.Panel16)
        Me.BODYPANEL.Controls.Add(Me.Panel2)
        Me.BODYPANEL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BODYPANEL.Location = New System.Drawing.Point(0, 30)
        Me.BODYPANEL.Name = "BODYPANEL"
        Me.BODYPANEL.Size = New System.Drawing.Size(1055, 652)
        Me.BODYPANEL.TabIndex = 46
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(606, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(449, 621)
        Me.TabControl1.TabIndex = 92
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Panel15)
        Me.TabPage1.Controls.Add(Me.FormPNL)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(441, 595)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Main"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.PRemarks)
        Me.Panel15.Controls.Add(Me.Label5)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel15.Location = New System.Drawing.Point(3, 453)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(435, 53)
        Me.Panel15.TabIndex = 93
        '
        'PRemarks
        '
        Me.PRemarks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PRemarks.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PRemarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.PRemarks.Location = New System.Drawing.Point(108, 0)
        Me.PRemarks.Multiline = True
        Me.PRemarks.Name = "PRemarks"
        Me.PRemarks.Size = New System.Drawing.Size(327, 53)
        Me.PRemarks.TabIndex = 69
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.LightGreen
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label5.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(108, 53)
        Me.Label5.TabIndex = 68
        Me.Label5.Text = "Remarks"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FormPNL
        '
        Me.FormPNL.Controls.Add(Me.subPNL)
        Me.FormPNL.Dock = System.Windows.Forms.DockStyle.Top
        Me.FormPNL.Location = New System.Drawing.Point(3, 3)
        Me.FormPNL.Name = "FormPNL"
        Me.FormPNL.Size = New System.Drawing.Size(435, 450)
        Me.FormPNL.TabIndex = 2
        '
        'subPNL
        '
        Me.subPNL.BackColor = System.Drawing.Color.White
        Me.subPNL.Controls.Add(Me.Panel10)
        Me.subPNL.Controls.Add(Me.Panel8)
        Me.subPNL.Controls.Add(Me.Panel5)
        Me.subPNL.Controls.Add(Me.Panel7)
        Me.subPNL.Controls.Add(Me.Panel41)
        Me.subPNL.Controls.Add(Me.Panel34)
        Me.subPNL.Controls.Add(Me.Panel36)
        Me.subPNL.Controls.Add(Me.Panel42)
        Me.subPNL.Controls.Add(Me.Panel35)
        Me.subPNL.Controls.Add(Me.Panel33)
        Me.subPNL.Controls.Add(Me.Panel30)
        Me.subPNL.Controls.Add(Me.Panel21)
        Me.subPNL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.subPNL.Location = New System.Drawing.Point(0, 0)
        Me.subPNL.Name = "subPNL"
        Me.subPNL.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.subPNL.Size = New System.Drawing.Size(435, 450)
        Me.subPNL.TabIndex = 30
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.PChild)
        Me.Panel10.Controls.Add(Me.Label27)
        Me.Panel10.Controls.Add(Me.PAdult)
        Me.Panel10.Controls.Add(Me.Label43)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Location = New System.Drawing.Point(5, 421)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(430, 29)
        Me.Panel10.TabIndex = 104
        '
        'PChild
        '
        Me.PChild.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PChild.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PChild.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold)
        Me.PChild.Location = New System.Drawing.Point(281, 0)
        Me.PChild.Name = "PChild"
        Me.PChild.Size = New System.Drawing.Size(149, 29)
        Me.PChild.TabIndex = 76
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.LightGreen
        Me.Label27.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label27.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(247, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(34, 29)
        Me.Label27.TabIndex = 74
        Me.Label27.Text = "Child"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PAdult
        '
        Me.PAdult.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PAdult.Dock = System.Windows.Forms.DockStyle.Left
        Me.PAdult.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold)
        Me.PAdult.Location = New System.Drawing.Point(103, 0)
        Me.PAdult.Name = "PAdult"
        Me.PAdult.Size = New System.Drawing.Size(144, 29)
        Me.PAdult.TabIndex = 71
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.LightGreen
        Me.Label43.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label43.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(0, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(103, 29)
        Me.Label43.TabIndex = 4
        Me.Label43.Text = "Adult"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.LBookNo)
        Me.Panel8.Controls.Add(Me.Label42)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(5, 391)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(430, 30)
        Me.Panel8.TabIndex = 103
        '
        'LBookNo
        '
        Me.LBookNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LBookNo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LBookNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBookNo.Location = New System.Drawing.Point(103, 0)
        Me.LBookNo.Name = "LBookNo"
        Me.LBookNo.Size = New System.Drawing.Size(327, 29)
        Me.LBookNo.TabIndex = 71
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.LightGreen
        Me.Label42.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label42.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(0, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(103, 30)
        Me.Label42.TabIndex = 4
        Me.Label42.Text = "Booking No"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.LBookingType)
        Me.Panel5.Controls.Add(Me.BTNBookType)
        Me.Panel5.Controls.Add(Me.Label17)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(5, 361)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(430, 30)
        Me.Panel5.TabIndex = 102
        '
        'LBookingType
        '
        Me.LBookingType.BackColor = System.Drawing.Color.Transparent
        Me.LBookingType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LBookingType.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBookingType.ForeColor = System.Drawing.Color.Green
        Me.LBookingType.Location = New System.Drawing.Point(103, 0)
        Me.LBookingType.Name = "LBookingType"
        Me.LBookingType.Size = New System.Drawing.Size(216, 30)
        Me.LBookingType.TabIndex = 57
        Me.LBookingType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTNBookType
        '
        Me.BTNBookType.BackColor = System.Drawing.Color.LimeGreen
        Me.BTNBookType.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTNBookType.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNBookType.ForeColor = System.Drawing.Color.White
        Me.BTNBookType.Location = New System.Drawing.Point(319, 0)
        Me.BTNBookType.Name = "BTNBookType"
        Me.BTNBookType.Size = New System.Drawing.Size(111, 30)
        Me.BTNBookType.TabIndex = 56
        Me.BTNBookType.Text = "Search"
        Me.BTNBookType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.LightGreen
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label17.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(0, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(103, 30)
        Me.Label17.TabIndex = 4
        Me.Label17.Text = "Booking Type"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.LBookingReferrence)
        Me.Panel7.Controls.Add(Me.BTNBookRef)
        Me.Panel7.Controls.Add(Me.Label26)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(5, 331)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(430, 30)
        Me.Panel7.TabIndex = 101
        '
        'LBookingReferrence
        '
        Me.LBookingReferrence.BackColor = System.Drawing.Color.Transparent
        Me.LBookingReferrence.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LBookingReferrence.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBookingReferrence.ForeColor = System.Drawing.Color.Green
        Me.LBookingReferrence.Location = New System.Drawing.Point(103, 0)
        Me.LBookingReferrence.Name = "LBookingReferrence"
        Me.LBookingReferrence.Size = New System.Drawing.Size(216, 30)
        Me.LBookingReferrence.TabIndex = 57
        Me.LBookingReferrence.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTNBookRef
        '
        Me.BTNBookRef.BackColor = System.Drawing.Color.LimeGreen
        Me.BTNBookRef.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTNBookRef.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNBookRef.ForeColor = System.Drawing.Color.White
        Me.BTNBookRef.Location = New System.Drawing.Point(319, 0)
        Me.BTNBookRef.Name = "BTNBookRef"
        Me.BTNBookRef.Size = New System.Drawing.Size(111, 30)
        Me.BTNBookRef.TabIndex = 56
        Me.BTNBookRef.Text = "Search"
        Me.BTNBookRef.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.LightGreen
        Me.Label26.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label26.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(0, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(103, 30)
        Me.Label26.TabIndex = 4
        Me.Label26.Text = "Booking Ref"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel41
        '
        Me.Panel41.Controls.Add(Me.Plantxt)
        Me.Panel41.Controls.Add(Me.BTN_Plan)
        Me.Panel41.Controls.Add(Me.Label52)
        Me.Panel41.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel41.Location = New System.Drawing.Point(5, 300)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(430, 31)
        Me.Panel41.TabIndex = 100
        '
        'Plantxt
        '
        Me.Plantxt.BackColor = System.Drawing.Color.Transparent
        Me.Plantxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Plantxt.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Plantxt.ForeColor = System.Drawing.Color.Green
        Me.Plantxt.Location = New System.Drawing.Point(103, 0)
        Me.Plantxt.Name = "Plantxt"
        Me.Plantxt.Size = New System.Drawing.Size(216, 31)
        Me.Plantxt.TabIndex = 57
        Me.Plantxt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_Plan
        '
        Me.BTN_Plan.BackColor = System.Drawing.Color.LimeGreen
        Me.BTN_Plan.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_Plan.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Plan.ForeColor = System.Drawing.Color.White
        Me.BTN_Plan.Location = New System.Drawing.Point(319, 0)
        Me.BTN_Plan.Name = "BTN_Plan"
        Me.BTN_Plan.Size = New System.Drawing.Size(111, 31)
        Me.BTN_Plan.TabIndex = 56
        Me.BTN_Plan.Text = "Search"
        Me.BTN_Plan.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label52
        '
        Me.Label52.BackColor = System.Drawing.Color.LightGreen
        Me.Label52.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label52.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Black
        Me.Label52.Location = New System.Drawing.Point(0, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(103, 31)
        Me.Label52.TabIndex = 4
        Me.Label52.Text = "Plan"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel34
        '
        Me.Panel34.Controls.Add(Me.PStaff)
        Me.Panel34.Controls.Add(Me.Label30)
        Me.Panel34.Controls.Add(Me.Label39)
        Me.Panel34.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel34.Location = New System.Drawing.Point(5, 270)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(430, 30)
        Me.Panel34.TabIndex = 99
        '
        'PStaff
        '
        Me.PStaff.BackColor = System.Drawing.Color.Transparent
        Me.PStaff.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PStaff.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PStaff.ForeColor = System.Drawing.Color.Green
        Me.PStaff.Location = New System.Drawing.Point(103, 0)
        Me.PStaff.Name = "PStaff"
        Me.PStaff.Size = New System.Drawing.Size(216, 30)
        Me.PStaff.TabIndex = 54
        Me.PStaff.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.LimeGreen
        Me.Label30.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label30.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.White
        Me.Label30.Location = New System.Drawing.Point(319, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(111, 30)
        Me.Label30.TabIndex = 5
        Me.Label30.Text = "Search"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.LightGreen
        Me.Label39.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label39.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(0, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(103, 30)
        Me.Label39.TabIndex = 3
        Me.Label39.Text = "Service Man"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel36
        '
        Me.Panel36.Controls.Add(Me.PCheckoutDate)
        Me.Panel36.Controls.Add(Me.Label22)
        Me.Panel36.Controls.Add(Me.LGraceHrs)
        Me.Panel36.Controls.Add(Me.Label40)
        Me.Panel36.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel36.Location = New System.Drawing.Point(5, 240)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(430, 30)
        Me.Panel36.TabIndex = 98
        '
        'PCheckoutDate
        '
        Me.PCheckoutDate.BackColor = System.Drawing.Color.Transparent
        Me.PCheckoutDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PCheckoutDate.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PCheckoutDate.ForeColor = System.Drawing.Color.Blue
        Me.PCheckoutDate.Location = New System.Drawing.Point(103, 0)
        Me.PCheckoutDate.Name = "PCheckoutDate"
        Me.PCheckoutDate.Size = New System.Drawing.Size(216, 30)
        Me.PCheckoutDate.TabIndex = 59
        Me.PCheckoutDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.LightGreen
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label22.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(319, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(60, 30)
        Me.Label22.TabIndex = 58
        Me.Label22.Text = "Grace Hrs"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LGraceHrs
        '
        Me.LGraceHrs.BackColor = System.Drawing.Color.White
        Me.LGraceHrs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LGraceHrs.Dock = System.Windows.Forms.DockStyle.Right
        Me.LGraceHrs.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LGraceHrs.ForeColor = System.Drawing.Color.Green
        Me.LGraceHrs.Location = New System.Drawing.Point(379, 0)
        Me.LGraceHrs.Name = "LGraceHrs"
        Me.LGraceHrs.Size = New System.Drawing.Size(51, 30)
        Me.LGraceHrs.TabIndex = 56
        Me.LGraceHrs.Tag = "5"
        Me.LGraceHrs.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.LightGreen
        Me.Label40.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label40.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(0, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(103, 30)
        Me.Label40.TabIndex = 4
        Me.Label40.Text = "Actual OUT Time"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel42
        '
        Me.Panel42.Controls.Add(Me.PActualoutDate)
        Me.Panel42.Controls.Add(Me.Label54)
        Me.Panel42.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel42.Location = New System.Drawing.Point(5, 210)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(430, 30)
        Me.Panel42.TabIndex = 97
        '
        'PActualoutDate
        '
        Me.PActualoutDate.BackColor = System.Drawing.Color.Transparent
        Me.PActualoutDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PActualoutDate.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PActualoutDate.ForeColor = System.Drawing.Color.Green
        Me.PActualoutDate.Location = New System.Drawing.Point(103, 0)
        Me.PActualoutDate.Name = "PActualoutDate"
        Me.PActualoutDate.Size = New System.Drawing.Size(327, 30)
        Me.PActualoutDate.TabIndex = 59
        Me.PActualoutDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.Color.LightGreen
        Me.Label54.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label54.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.Black
        Me.Label54.Location = New System.Drawing.Point(0, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(103, 30)
        Me.Label54.TabIndex = 4
        Me.Label54.Text = "Checkout Time"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel35
        '
        Me.Panel35.Controls.Add(Me.PCheckInDate)
        Me.Panel35.Controls.Add(Me.Label38)
        Me.Panel35.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel35.Location = New System.Drawing.Point(5, 180)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(430, 30)
        Me.Panel35.TabIndex = 60
        '
        'PCheckInDate
        '
        Me.PCheckInDate.BackColor = System.Drawing.Color.Transparent
        Me.PCheckInDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PCheckInDate.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PCheckInDate.ForeColor = System.Drawing.Color.Green
        Me.PCheckInDate.Location = New System.Drawing.Point(103, 0)
        Me.PCheckInDate.Name = "PCheckInDate"
        Me.PCheckInDate.Size = New System.Drawing.Size(327, 30)
        Me.PCheckInDate.TabIndex = 58
        Me.PCheckInDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.LightGreen
        Me.Label38.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label38.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(0, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(103, 30)
        Me.Label38.TabIndex = 4
        Me.Label38.Text = "CheckIn Time"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel33
        '
        Me.Panel33.Controls.Add(Me.BTN_EditAccount)
        Me.Panel33.Controls.Add(Me.PPlace)
        Me.Panel33.Controls.Add(Me.Label37)
        Me.Panel33.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel33.Location = New System.Drawing.Point(5, 150)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(430, 30)
        Me.Panel33.TabIndex = 58
        '
        'BTN_EditAccount
        '
        Me.BTN_EditAccount.BackColor = System.Drawing.Color.LimeGreen
        Me.BTN_EditAccount.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_EditAccount.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_EditAccount.ForeColor = System.Drawing.Color.White
        Me.BTN_EditAccount.Location = New System.Drawing.Point(319, 0)
        Me.BTN_EditAccount.Name = "BTN_EditAccount"
        Me.BTN_EditAccount.Size = New System.Drawing.Size(111, 30)
        Me.BTN_EditAccount.TabIndex = 6
        Me.BTN_EditAccount.Text = "Edit"
        Me.BTN_EditAccount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PPlace
        '
        Me.PPlace.BackColor = System.Drawing.Color.Transparent
        Me.PPlace.Dock = System.Windows.Forms.DockStyle.Left
        Me.PPlace.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PPlace.ForeColor = System.Drawing.Color.Green
        Me.PPlace.Location = New System.Drawing.Point(103, 0)
        Me.PPlace.Name = "PPlace"
        Me.PPlace.Size = New System.Drawing.Size(216, 30)
        Me.PPlace.TabIndex = 5
        Me.PPlace.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.LightGreen
        Me.Label37.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label37.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(0, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(103, 30)
        Me.Label37.TabIndex = 4
        Me.Label37.Text = "Place"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel30
        '
        Me.Panel30.Controls.Add(Me.Panel6)
        Me.Panel30.Controls.Add(Me.Panel32)
        Me.Panel30.Controls.Add(Me.Panel31)
        Me.Panel30.Controls.Add(Me.Panel11)
        Me.Panel30.Controls.Add(Me.TImage)
        Me.Panel30.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel30.Location = New System.Drawing.Point(5, 30)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(430, 120)
        Me.Panel30.TabIndex = 54
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.LFullName)
        Me.Panel6.Controls.Add(Me.Label33)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 90)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(319, 30)
        Me.Panel6.TabIndex = 57
        '
        'LFullName
        '
        Me.LFullName.BackColor = System.Drawing.Color.Transparent
        Me.LFullName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LFullName.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LFullName.ForeColor = System.Drawing.Color.Green
        Me.LFullName.Location = New System.Drawing.Point(103, 0)
        Me.LFullName.Name = "LFullName"
        Me.LFullName.Size = New System.Drawing.Size(216, 30)
        Me.LFullName.TabIndex = 7
        Me.LFullName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.LightGreen
        Me.Label33.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label33.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(0, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(103, 30)
        Me.Label33.TabIndex = 4
        Me.Label33.Text = "Full Name"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel32
        '
        Me.Panel32.Controls.Add(Me.PPhone)
        Me.Panel32.Controls.Add(Me.Label36)
        Me.Panel32.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel32.Location = New System.Drawing.Point(0, 60)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(319, 30)
        Me.Panel32.TabIndex = 56
        '
        'PPhone
        '
        Me.PPhone.BackColor = System.Drawing.Color.Transparent
        Me.PPhone.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PPhone.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PPhone.ForeColor = System.Drawing.Color.Green
        Me.PPhone.Location = New System.Drawing.Point(103, 0)
        Me.PPhone.Name = "PPhone"
        Me.PPhone.Size = New System.Drawing.Size(216, 30)
        Me.PPhone.TabIndex = 4
        Me.PPhone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.LightGreen
        Me.Label36.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label36.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(0, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(103, 30)
        Me.Label36.TabIndex = 2
        Me.Label36.Text = "Phone"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel31
        '
        Me.Panel31.Controls.Add(Me.PGender)
        Me.Panel31.Controls.Add(Me.Label35)
        Me.Panel31.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel31.Location = New System.Drawing.Point(0, 30)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(319, 30)
        Me.Panel31.TabIndex = 55
        '
        'PGender
        '
        Me.PGender.BackColor = System.Drawing.Color.Transparent
        Me.PGender.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PGender.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PGender.ForeColor = System.Drawing.Color.Green
        Me.PGender.Location = New System.Drawing.Point(103, 0)
        Me.PGender.Name = "PGender"
        Me.PGender.Size = New System.Drawing.Size(216, 30)
        Me.PGender.TabIndex = 4
        Me.PGender.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.LightGreen
        Me.Label35.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label35.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(0, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(103, 30)
        Me.Label35.TabIndex = 2
        Me.Label35.Text = "Gender"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.PAge)
        Me.Panel11.Controls.Add(Me.Label10)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel11.Location = New System.Drawing.Point(0, 0)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(319, 30)
        Me.Panel11.TabIndex = 54
        '
        'PAge
        '
        Me.PAge.BackColor = System.Drawing.Color.Transparent
        Me.PAge.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PAge.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PAge.ForeColor = System.Drawing.Color.Green
        Me.PAge.Location = New System.Drawing.Point(103, 0)
        Me.PAge.Name = "PAge"
        Me.PAge.Size = New System.Drawing.Size(216, 30)
        Me.PAge.TabIndex = 3
        Me.PAge.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.LightGreen
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label10.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(0, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(103, 30)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Age"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TImage
        '
        Me.TImage.BackColor = System.Drawing.Color.Transparent
        Me.TImage.BackgroundImage = CType(resources.GetObject("TImage.BackgroundImage"), System.Drawing.Image)
        Me.TImage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.TImage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TImage.Dock = System.Windows.Forms.DockStyle.Right
        Me.TImage.Location = New System.Drawing.Point(319, 0)
        Me.TImage.Name = "TImage"
        Me.TImage.Size = New System.Drawing.Size(111, 120)
        Me.TImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.TImage.TabIndex = 3
        Me.TImage.TabStop = False
        '
        'Panel21
        '
        Me.Panel21.Controls.Add(Me.PName)
        Me.Panel21.Controls.Add(Me.BTNSearchpatient)
        Me.Panel21.Controls.Add(Me.Label2)
        Me.Panel21.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel21.Location = New System.Drawing.Point(5, 0)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(430, 30)
        Me.Panel21.TabIndex = 4
        '
        'PName
        '
        Me.PName.BackColor = System.Drawing.Color.Transparent
        Me.PName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PName.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PName.ForeColor = System.Drawing.Color.Green
        Me.PName.Location = New System.Drawing.Point(103, 0)
        Me.PName.Name = "PName"
        Me.PName.Size = New System.Drawing.Size(216, 30)
        Me.PName.TabIndex = 6
        Me.PName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTNSearchpatient
        '
        Me.BTNSearchpatient.BackColor = System.Drawing.Color.LimeGreen
        Me.BTNSearchpatient.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTNSearchpatient.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNSearchpatient.ForeColor = System.Drawing.Color.White
        Me.BTNSearchpatient.Location = New System.Drawing.Point(319, 0)
        Me.BTNSearchpatient.Name = "BTNSearchpatient"
        Me.BTNSearchpatient.Size = New System.Drawing.Size(111, 30)
        Me.BTNSearchpatient.TabIndex = 5
        Me.BTNSearchpatient.Text = "Search"
        Me.BTNSearchpatient.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.LightGreen
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(103, 30)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Name"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.Controls.Add(Me.Panel19)
        Me.TabPage2.Controls.Add(Me.Panel25)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(441, 595)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Members"
        '
        'Panel19
        '
        Me.Panel19.Controls.Add(Me.PMembers)
        Me.Panel19.Controls.Add(Me.Label14)
        Me.Panel19.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel19.Location = New System.Drawing.Point(3, 31)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(435, 179)
        Me.Panel19.TabIndex = 85
        '
        'PMembers
        '
        Me.PMembers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PMembers.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.PMembers.FormattingEnabled = True
        Me.PMembers.HorizontalScrollbar = True
        Me.PMembers.Location = New System.Drawing.Point(85, 0)
        Me.PMembers.Name = "PMembers"
        Me.PMembers.Size = New System.Drawing.Size(350, 179)
        Me.PMembers.TabIndex = 69
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label14.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Green
        Me.Label14.Location = New System.Drawing.Point(0, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(85, 179)
        Me.Label14.TabIndex = 68
        Me.Label14.Text = vbCrLf & "Members"
        '
        'Panel25
        '
        Me.Panel25.Controls.Add(Me.TableLayoutPanel24)
        Me.Panel25.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel25.Location = New System.Drawing.Point(3, 3)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(435, 28)
        Me.Panel25.TabIndex = 84
        '
        'TableLayoutPanel24
        '
        Me.TableLayoutPanel24.ColumnCount = 2
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 19.86143!))
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 80.13857!))
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel24.Controls.Add(Me.Panel28, 1, 0)
        Me.TableLayoutPanel24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel24.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel24.Name = "TableLayoutPanel24"
        Me.TableLayoutPanel24.RowCount = 1
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel24.Size = New System.Drawing.Size(435, 28)
        Me.TableLayoutPanel24.TabIndex = 0
        '
        'Panel28
        '
        Me.Panel28.Controls.Add(Me.Label9)
        Me.Panel28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel28.Location = New System.Drawing.Point(89, 3)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(343, 22)
        Me.Panel28.TabIndex = 26
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.LimeGreen
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(0, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(343, 22)
        Me.Label9.TabIndex = 72
        Me.Label9.Text = "Add Members"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.HDGV)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(441, 595)
        Me.TabPage8.TabIndex = 2
        Me.TabPage8.Text = "History"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'HDGV
        '
        Me.HDGV.AllowUserToAddRows = False
        Me.HDGV.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.HDGV.BackgroundColor = System.Drawing.Color.Honeydew
        Me.HDGV.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LightGreen
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.HDGV.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.HDGV.ColumnHeadersHeight = 30
        Me.HDGV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.HBVNo, Me.HVNo, Me.HArivaldate, Me.HRoomNo, Me.HDays, Me.HAmount})
        Me.HDGV.ContextMenuStrip = Me.ContextMenuStrip2
        Me.HDGV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HDGV.Location = New System.Drawing.Point(3, 3)
        Me.HDGV.Margin = New System.Windows.Forms.Padding(4)
        Me.HDGV.Name = "HDGV"
        Me.HDGV.ReadOnly = True
        Me.HDGV.RowHeadersVisible = False
        Me.HDGV.RowTemplate.Height = 30
        Me.HDGV.Size = New System.Drawing.Size(435, 589)
        Me.HDGV.TabIndex = 30
        '
        'HBVNo
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.HBVNo.DefaultCellStyle = DataGridViewCellStyle2
        Me.HBVNo.FillWeight = 15.0!
        Me.HBVNo.HeaderText = "B VNo"
        Me.HBVNo.Name = "HBVNo"
        Me.HBVNo.ReadOnly = True
        '
        'HVNo
        '
        Me.HVNo.FillWeight = 10.0!
        Me.HVNo.HeaderText = "VNo"
        Me.HVNo.Name = "HVNo"
        Me.HVNo.ReadOnly = True
        '
        'HArivaldate
        '
        Me.HArivaldate.FillWeight = 20.0!
        Me.HArivaldate.HeaderText = "Date"
        Me.HArivaldate.Name = "HArivaldate"
        Me.HArivaldate.ReadOnly = True
        '
        'HRoomNo
        '
        Me.HRoomNo.FillWeight = 15.0!
        Me.HRoomNo.HeaderText = "Room No"
        Me.HRoomNo.Name = "HRoomNo"
        Me.HRoomNo.ReadOnly = True
        '
        'HDays
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.HDays.DefaultCellStyle = DataGridViewCellStyle3
        Me.HDays.FillWeight = 10.0!
        Me.HDays.HeaderText = "Days"
        Me.HDays.Name = "HDays"
        Me.HDays.ReadOnly = True
        '
        'HAmount
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.HAmount.DefaultCellStyle = DataGridViewCellStyle4
        Me.HAmount.FillWeight = 20.0!
        Me.HAmount.HeaderText = "Amount"
        Me.HAmount.Name = "HAmount"
        Me.HAmount.ReadOnly = True
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BTNIncludeBoth, Me.BTNBasicRoom, Me.BTN_Delete_ROOM, Me.ChangeOringinalRoomToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "BTNAddcomplaints"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(204, 92)
        '
        'BTNIncludeBoth
        '
        Me.BTNIncludeBoth.Name = "BTNIncludeBoth"
        Me.BTNIncludeBoth.Size = New System.Drawing.Size(203, 22)
        Me.BTNIncludeBoth.Text = "Include GST Amount"
        '
        'BTNBasicRoom
        '
        Me.BTNBasicRoom.Name = "BTNBasicRoom"
        Me.BTNBasicRoom.Size = New System.Drawing.Size(203, 22)
        Me.BTNBasicRoom.Text = "Basic Room"
        '
        'BTN_Delete_ROOM
        '
        Me.BTN_Delete_ROOM.Name = "BTN_Delete_ROOM"
        Me.BTN_Delete_ROOM.Size = New System.Drawing.Size(203, 22)
        Me.BTN_Delete_ROOM.Text = "Delete ROOM (Advance)"
        '
        'ChangeOringinalRoomToolStripMenuItem
        '
        Me.ChangeOringinalRoomToolStripMenuItem.Name = "ChangeOringinalRoomToolStripMenuItem"
        Me.ChangeOringinalRoomToolStripMenuItem.Size = New System.Drawing.Size(203, 22)
        Me.ChangeOringinalRoomToolStripMenuItem.Text = "Change Oringinal Room"
        '
        'Panel20
        '
        Me.Panel20.Controls.Add(Me.TableLayoutPanel20)
        Me.Panel20.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel20.Location = New System.Drawing.Point(606, 621)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(449, 31)
        Me.Panel20.TabIndex = 89
        '
        'TableLayoutPanel20
        '
        Me.TableLayoutPanel20.ColumnCount = 1
        Me.TableLayoutPanel20.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel20.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel20.Controls.Add(Me.Panel22, 0, 0)
        Me.TableLayoutPanel20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel20.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel20.Name = "TableLayoutPanel20"
        Me.TableLayoutPanel20.RowCount = 1
        Me.TableLayoutPanel20.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel20.Size = New System.Drawing.Size(449, 31)
        Me.TableLayoutPanel20.TabIndex = 0
        '
        'Panel22
        '
        Me.Panel22.BackColor = System.Drawing.Color.Transparent
        Me.Panel22.Controls.Add(Me.BTN_UPDATE)
        Me.Panel22.Controls.Add(Me.BTN_Print)
        Me.Panel22.Controls.Add(Me.BTNCancel)
        Me.Panel22.Controls.Add(Me.BTNSave)
        Me.Panel22.Controls.Add(Me.Label32)
        Me.Panel22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel22.Location = New System.Drawing.Point(3, 3)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(443, 25)
        Me.Panel22.TabIndex = 62
        '
        'BTN_UPDATE
        '
        Me.BTN_UPDATE.BackColor = System.Drawing.Color.DarkGreen
        Me.BTN_UPDATE.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BTN_UPDATE.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold)
        Me.BTN_UPDATE.ForeColor = System.Drawing.Color.White
        Me.BTN_UPDATE.Location = New System.Drawing.Point(301, 0)
        Me.BTN_UPDATE.Name = "BTN_UPDATE"
        Me.BTN_UPDATE.Size = New System.Drawing.Size(142, 25)
        Me.BTN_UPDATE.TabIndex = 5
        Me.BTN_UPDATE.Text = "UPDATE"
        Me.BTN_UPDATE.UseVisualStyleBackColor = False
        '
        'BTN_Print
        '
        Me.BTN_Print.BackColor = System.Drawing.Color.DarkGreen
        Me.BTN_Print.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTN_Print.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold)
        Me.BTN_Print.ForeColor = System.Drawing.Color.White
        Me.BTN_Print.Location = New System.Drawing.Point(207, 0)
        Me.BTN_Print.Name = "BTN_Print"
        Me.BTN_Print.Size = New System.Drawing.Size(94, 25)
        Me.BTN_Print.TabIndex = 4
        Me.BTN_Print.Text = "PRINT"
        Me.BTN_Print.UseVisualStyleBackColor = False
        '
        'BTNCancel
        '
        Me.BTNCancel.BackColor = System.Drawing.Color.Green
        Me.BTNCancel.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTNCancel.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold)
        Me.BTNCancel.ForeColor = System.Drawing.Color.White
        Me.BTNCancel.Location = New System.Drawing.Point(111, 0)
        Me.BTNCancel.Name = "BTNCancel"
        Me.BTNCancel.Size = New System.Drawing.Size(96, 25)
        Me.BTNCancel.TabIndex = 3
        Me.BTNCancel.Text = "CANCEL"
        Me.BTNCancel.UseVisualStyleBackColor = False
        '
        'BTNSave
        '
        Me.BTNSave.AutoSize = True
        Me.BTNSave.BackColor = System.Drawing.Color.DarkGreen
        Me.BTNSave.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTNSave.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold)
        Me.BTNSave.ForeColor = System.Drawing.Color.White
        Me.BTNSave.Location = New System.Drawing.Point(0, 0)
        Me.BTNSave.Name = "BTNSave"
        Me.BTNSave.Size = New System.Drawing.Size(111, 25)
        Me.BTNSave.TabIndex = 2
        Me.BTNSave.Text = "DONE"
        Me.BTNSave.UseVisualStyleBackColor = False
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Green
        Me.Label32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label32.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label32.ForeColor = System.Drawing.Color.Tomato
        Me.Label32.Location = New System.Drawing.Point(0, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(443, 25)
        Me.Label32.TabIndex = 1
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.Green
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel16.ForeColor = System.Drawing.Color.White
        Me.Panel16.Location = New System.Drawing.Point(606, 0)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(449, 652)
        Me.Panel16.TabIndex = 56
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel27)
        Me.Panel2.Controls.Add(Me.Panel37)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(606, 652)
        Me.Panel2.TabIndex = 0
        '
        'Panel27
        '
        Me.Panel27.Controls.Add(Me.TabControl2)
        Me.Panel27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel27.Location = New System.Drawing.Point(0, 0)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(606, 394)
        Me.Panel27.TabIndex = 37
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage3)
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Controls.Add(Me.TabPage5)
        Me.TabControl2.Controls.Add(Me.TabPage6)
        Me.TabControl2.Controls.Add(Me.TabPage7)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(0, 0)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(606, 394)
        Me.TabControl2.TabIndex = 38
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.RGrid)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(598, 368)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "Rooms Bill"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'RGrid
        '
        Me.RGrid.AllowUserToAddRows = False
        Me.RGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.RGrid.BackgroundColor = System.Drawing.Color.Honeydew
        Me.RGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.LightGreen
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.RGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.RGrid.ColumnHeadersHeight = 30
        Me.RGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RoomNo, Me.RoomQty, Me.TDays, Me.GRate, Me.TRate, Me.ExPer, Me.ExpRate, Me.ExAmt, Me.Disc, Me.Gross, Me.GST, Me.GstAmount, Me.TAmount, Me.RM_Delete_BTN})
        Me.RGrid.ContextMenuStrip = Me.ContextMenuStrip2
        Me.RGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RGrid.Location = New System.Drawing.Point(3, 3)
        Me.RGrid.Margin = New System.Windows.Forms.Padding(4)
        Me.RGrid.Name = "RGrid"
        Me.RGrid.RowHeadersVisible = False
        Me.RGrid.RowTemplate.Height = 30
        Me.RGrid.Size = New System.Drawing.Size(592, 362)
        Me.RGrid.TabIndex = 27
        '
        'RoomNo
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.RoomNo.DefaultCellStyle = DataGridViewCellStyle6
        Me.RoomNo.FillWeight = 24.0!
        Me.RoomNo.HeaderText = "RoomNo"
        Me.RoomNo.Name = "RoomNo"
        Me.RoomNo.ReadOnly = True
        '
        'RoomQty
        '
        Me.RoomQty.FillWeight = 10.0!
        Me.RoomQty.HeaderText = "Room Qty"
        Me.RoomQty.Name = "RoomQty"
        '
        'TDays
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TDays.DefaultCellStyle = DataGridViewCellStyle7
        Me.TDays.FillWeight = 10.0!
        Me.TDays.HeaderText = "Days"
        Me.TDays.Name = "TDays"
        Me.TDays.ReadOnly = True
        '
        'GRate
        '
        Me.GRate.FillWeight = 15.0!
        Me.GRate.HeaderText = "GRate"
        Me.GRate.Name = "GRate"
        '
        'TRate
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TRate.DefaultCellStyle = DataGridViewCellStyle8
        Me.TRate.FillWeight = 15.0!
        Me.TRate.HeaderText = "Rate"
        Me.TRate.Name = "TRate"
        '
        'ExPer
        '
        Me.ExPer.FillWeight = 10.0!
        Me.ExPer.HeaderText = "ExPer"
        Me.ExPer.Name = "ExPer"
        '
        'ExpRate
        '
        Me.ExpRate.FillWeight = 10.0!
        Me.ExpRate.HeaderText = "ExpRate"
        Me.ExpRate.Name = "ExpRate"
        '
        'ExAmt
        '
        Me.ExAmt.FillWeight = 10.0!
        Me.ExAmt.HeaderText = "ExAmt"
        Me.ExAmt.Name = "ExAmt"
        Me.ExAmt.ReadOnly = True
        '
        'Disc
        '
        Me.Disc.FillWeight = 10.0!
        Me.Disc.HeaderText = "Disc"
        Me.Disc.Name = "Disc"
        '
        'Gross
        '
        Me.Gross.FillWeight = 13.0!
        Me.Gross.HeaderText = "Gross"
        Me.Gross.Name = "Gross"
        '
        'GST
        '
        Me.GST.FillWeight = 10.0!
        Me.GST.HeaderText = "GST%"
        Me.GST.Name = "GST"
        Me.GST.ReadOnly = True
        '
        'GstAmount
        '
        Me.GstAmount.HeaderText = "GstAmount"
        Me.GstAmount.Name = "GstAmount"
        Me.GstAmount.Visible = False
        '
        'TAmount
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TAmount.DefaultCellStyle = DataGridViewCellStyle9
        Me.TAmount.FillWeight = 22.0!
        Me.TAmount.HeaderText = "Amount"
        Me.TAmount.Name = "TAmount"
        Me.TAmount.ReadOnly = True
        '
        'RM_Delete_BTN
        '
        Me.RM_Delete_BTN.FillWeight = 15.0!
        Me.RM_Delete_BTN.HeaderText = "Delete"
        Me.RM_Delete_BTN.Name = "RM_Delete_BTN"
        Me.RM_Delete_BTN.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.RM_Delete_BTN.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.EGrid)
        Me.TabPage4.Controls.Add(Me.BTN_Expenses)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(598, 368)
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.Text = "Expense Bill"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'EGrid
        '
        Me.EGrid.AllowUserToAddRows = False
        Me.EGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.EGrid.BackgroundColor = System.Drawing.Color.Honeydew
        Me.EGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.LightGreen
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.EGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.EGrid.ColumnHeadersHeight = 30
        Me.EGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.esno, Me.etime, Me.ERoomNo, Me.eparticular, Me.EType, Me.eamount, Me.Receipt})
        Me.EGrid.ContextMenuStrip = Me.ContextMenuStrip2
        Me.EGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EGrid.Location = New System.Drawing.Point(3, 33)
        Me.EGrid.Margin = New System.Windows.Forms.Padding(4)
        Me.EGrid.Name = "EGrid"
        Me.EGrid.ReadOnly = True
        Me.EGrid.RowHeadersVisible = False
        Me.EGrid.RowTemplate.Height = 30
        Me.EGrid.Size = New System.Drawing.Size(592, 332)
        Me.EGrid.TabIndex = 29
        '
        'esno
        '
        Me.esno.FillWeight = 15.0!
        Me.esno.HeaderText = "SNo"
        Me.esno.Name = "esno"
        Me.esno.ReadOnly = True
        Me.esno.Visible = False
        '
        'etime
        '
        Me.etime.FillWeight = 15.0!
        Me.etime.HeaderText = "Time"
        Me.etime.Name = "etime"
        Me.etime.ReadOnly = True
        Me.etime.Visible = False
        '
        'ERoomNo
        '
        Me.ERoomNo.FillWeight = 20.0!
        Me.ERoomNo.HeaderText = "RoomNo"
        Me.ERoomNo.Name = "ERoomNo"
        Me.ERoomNo.ReadOnly = True
        '
        'eparticular
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.eparticular.DefaultCellStyle = DataGridViewCellStyle11
        Me.eparticular.FillWeight = 50.0!
        Me.eparticular.HeaderText = "Particular"
        Me.eparticular.Name = "eparticular"
        Me.eparticular.ReadOnly = True
        '
        'EType
        '
        Me.EType.FillWeight = 10.0!
        Me.EType.HeaderText = "Type"
        Me.EType.Name = "EType"
        Me.EType.ReadOnly = True
        Me.EType.Visible = False
        '
        'eamount
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.eamount.DefaultCellStyle = DataGridViewCellStyle12
        Me.eamount.FillWeight = 20.0!
        Me.eamount.HeaderText = "Expense"
        Me.eamount.Name = "eamount"
        Me.eamount.ReadOnly = True
        '
        'Receipt
        '
        Me.Receipt.FillWeight = 15.0!
        Me.Receipt.HeaderText = "Receipt"
        Me.Receipt.Name = "Receipt"
        Me.Receipt.ReadOnly = True
        Me.Receipt.Visible = False
        '
        'BTN_Expenses
        '
        Me.BTN_Expenses.BackColor = System.Drawing.Color.LimeGreen
        Me.BTN_Expenses.Dock = System.Windows.Forms.DockStyle.Top
        Me.BTN_Expenses.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Expenses.ForeColor = System.Drawing.Color.White
        Me.BTN_Expenses.Location = New System.Drawing.Point(3, 3)
        Me.BTN_Expenses.Name = "BTN_Expenses"
        Me.BTN_Expenses.Size = New System.Drawing.Size(592, 30)
        Me.BTN_Expenses.TabIndex = 28
        Me.BTN_Expenses.Text = "Add Expenses"
        Me.BTN_Expenses.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.RDGV)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(598, 368)
        Me.TabPage5.TabIndex = 2
        Me.TabPage5.Text = "Restaurent Bill"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'RDGV
        '
        Me.RDGV.AllowUserToAddRows = False
        Me.RDGV.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.RDGV.BackgroundColor = System.Drawing.Color.Honeydew
        Me.RDGV.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.LightGreen
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.RDGV.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.RDGV.ColumnHeadersHeight = 30
        Me.RDGV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RBillNo, Me.RParticular, Me.RRoomNo, Me.RQty, Me.RAmount})
        Me.RDGV.ContextMenuStrip = Me.ContextMenuStrip2
        Me.RDGV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RDGV.Location = New System.Drawing.Point(3, 3)
        Me.RDGV.Margin = New System.Windows.Forms.Padding(4)
        Me.RDGV.Name = "RDGV"
        Me.RDGV.ReadOnly = True
        Me.RDGV.RowHeadersVisible = False
        Me.RDGV.RowTemplate.Height = 30
        Me.RDGV.Size = New System.Drawing.Size(592, 362)
        Me.RDGV.TabIndex = 26
        '
        'RBillNo
        '
        Me.RBillNo.FillWeight = 15.0!
        Me.RBillNo.HeaderText = "BillNo"
        Me.RBillNo.Name = "RBillNo"
        Me.RBillNo.ReadOnly = True
        '
        'RParticular
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.RParticular.DefaultCellStyle = DataGridViewCellStyle14
        Me.RParticular.FillWeight = 50.0!
        Me.RParticular.HeaderText = "Particular"
        Me.RParticular.Name = "RParticular"
        Me.RParticular.ReadOnly = True
        '
        'RRoomNo
        '
        Me.RRoomNo.FillWeight = 20.0!
        Me.RRoomNo.HeaderText = "RoomNo"
        Me.RRoomNo.Name = "RRoomNo"
        Me.RRoomNo.ReadOnly = True
        '
        'RQty
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.RQty.DefaultCellStyle = DataGridViewCellStyle15
        Me.RQty.FillWeight = 20.0!
        Me.RQty.HeaderText = "Qty"
        Me.RQty.Name = "RQty"
        Me.RQty.ReadOnly = True
        '
        'RAmount
        '
        Me.RAmount.FillWeight = 15.0!
        Me.RAmount.HeaderText = "Amount"
        Me.RAmount.Name = "RAmount"
        Me.RAmount.ReadOnly = True
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.RTGrid)
        Me.TabPage6.Controls.Add(Me.BTN_AddReceipt)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(598, 368)
        Me.TabPage6.TabIndex = 3
        Me.TabPage6.Text = "Receipts"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'RTGrid
        '
        Me.RTGrid.AllowUserToAddRows = False
        Me.RTGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.RTGrid.BackgroundColor = System.Drawing.Color.Honeydew
        Me.RTGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.LightGreen
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.RTGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.RTGrid.ColumnHeadersHeight = 30
        Me.RTGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn29, Me.DataGridViewTextBoxColumn30, Me.RTRoomNo, Me.RTParticular, Me.DataGridViewTextBoxColumn33, Me.RTReceipt, Me.SettlementType, Me.PaymentMode, Me.CardType, Me.BankName, Me.RDelete_BTN})
        Me.RTGrid.ContextMenuStrip = Me.ContextMenuStrip2
        Me.RTGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RTGrid.Location = New System.Drawing.Point(3, 33)
        Me.RTGrid.Margin = New System.Windows.Forms.Padding(4)
        Me.RTGrid.Name = "RTGrid"
        Me.RTGrid.ReadOnly = True
        Me.RTGrid.RowHeadersVisible = False
        Me.RTGrid.RowTemplate.Height = 30
        Me.RTGrid.Size = New System.Drawing.Size(592, 332)
        Me.RTGrid.TabIndex = 31
        '
        'DataGridViewTextBoxColumn29
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn29.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn29.FillWeight = 15.0!
        Me.DataGridViewTextBoxColumn29.HeaderText = "SNo"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        Me.DataGridViewTextBoxColumn29.Visible = False
        '
        'DataGridViewTextBoxColumn30
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn30.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn30.FillWeight = 15.0!
        Me.DataGridViewTextBoxColumn30.HeaderText = "Time"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        Me.DataGridViewTextBoxColumn30.Visible = False
        '
        'RTRoomNo
        '
        Me.RTRoomNo.FillWeight = 20.0!
        Me.RTRoomNo.HeaderText = "RoomNo"
        Me.RTRoomNo.Name = "RTRoomNo"
        Me.RTRoomNo.ReadOnly = True
        '
        'RTParticular
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.RTParticular.DefaultCellStyle = DataGridViewCellStyle19
        Me.RTParticular.FillWeight = 50.0!
        Me.RTParticular.HeaderText = "Particular"
        Me.RTParticular.Name = "RTParticular"
        Me.RTParticular.ReadOnly = True
        '
        'DataGridViewTextBoxColumn33
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn33.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn33.FillWeight = 10.0!
        Me.DataGridViewTextBoxColumn33.HeaderText = "Type"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        Me.DataGridViewTextBoxColumn33.Visible = False
        '
        'RTReceipt
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.RTReceipt.DefaultCellStyle = DataGridViewCellStyle21
        Me.RTReceipt.FillWeight = 20.0!
        Me.RTReceipt.HeaderText = "Receipt"
        Me.RTReceipt.Name = "RTReceipt"
        Me.RTReceipt.ReadOnly = True
        '
        'SettlementType
        '
        Me.SettlementType.HeaderText = "SettlementType"
        Me.SettlementType.Name = "SettlementType"
        Me.SettlementType.ReadOnly = True
        Me.SettlementType.Visible = False
        '
        'PaymentMode
        '
        Me.PaymentMode.HeaderText = "PaymentMode"
        Me.PaymentMode.Name = "PaymentMode"
        Me.PaymentMode.ReadOnly = True
        Me.PaymentMode.Visible = False
        '
        'CardType
        '
        Me.CardType.HeaderText = "CardType"
        Me.CardType.Name = "CardType"
        Me.CardType.ReadOnly = True
        Me.CardType.Visible = False
        '
        'BankName
        '
        Me.BankName.HeaderText = "BankName"
        Me.BankName.Name = "BankName"
        Me.BankName.ReadOnly = True
        Me.BankName.Visible = False
        '
        'RDelete_BTN
        '
        Me.RDelete_BTN.FillWeight = 10.0!
        Me.RDelete_BTN.HeaderText = ""
        Me.RDelete_BTN.Name = "RDelete_BTN"
        Me.RDelete_BTN.ReadOnly = True
        '
        'BTN_AddReceipt
        '
        Me.BTN_AddReceipt.BackColor = System.Drawing.Color.LimeGreen
        Me.BTN_AddReceipt.Dock = System.Windows.Forms.DockStyle.Top
        Me.BTN_AddReceipt.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_AddReceipt.ForeColor = System.Drawing.Color.White
        Me.BTN_AddReceipt.Location = New System.Drawing.Point(3, 3)
        Me.BTN_AddReceipt.Name = "BTN_AddReceipt"
        Me.BTN_AddReceipt.Size = New System.Drawing.Size(592, 30)
        Me.BTN_AddReceipt.TabIndex = 30
        Me.BTN_AddReceipt.Text = "Add Receipt"
        Me.BTN_AddReceipt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.SGrid)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(598, 368)
        Me.TabPage7.TabIndex = 4
        Me.TabPage7.Text = "ShiftPayment"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'SGrid
        '
        Me.SGrid.AllowUserToAddRows = False
        Me.SGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.SGrid.BackgroundColor = System.Drawing.Color.Honeydew
        Me.SGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.LightGreen
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle22.ForeColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle22
        Me.SGrid.ColumnHeadersHeight = 30
        Me.SGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn32, Me.DataGridViewTextBoxColumn37, Me.SRoomNo, Me.SRoomQty, Me.SParticular, Me.SAmount})
        Me.SGrid.ContextMenuStrip = Me.ContextMenuStrip2
        Me.SGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SGrid.Location = New System.Drawing.Point(3, 3)
        Me.SGrid.Margin = New System.Windows.Forms.Padding(4)
        Me.SGrid.Name = "SGrid"
        Me.SGrid.ReadOnly = True
        Me.SGrid.RowHeadersVisible = False
        Me.SGrid.RowTemplate.Height = 30
        Me.SGrid.Size = New System.Drawing.Size(592, 362)
        Me.SGrid.TabIndex = 29
        '
        'DataGridViewTextBoxColumn32
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn32.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn32.FillWeight = 15.0!
        Me.DataGridViewTextBoxColumn32.HeaderText = "SNo"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        Me.DataGridViewTextBoxColumn32.Visible = False
        '
        'DataGridViewTextBoxColumn37
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn37.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn37.FillWeight = 10.0!
        Me.DataGridViewTextBoxColumn37.HeaderText = "VNo"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.ReadOnly = True
        Me.DataGridViewTextBoxColumn37.Visible = False
        '
        'SRoomNo
        '
        Me.SRoomNo.FillWeight = 20.0!
        Me.SRoomNo.HeaderText = "RoomNo"
        Me.SRoomNo.Name = "SRoomNo"
        Me.SRoomNo.ReadOnly = True
        '
        'SRoomQty
        '
        Me.SRoomQty.FillWeight = 15.0!
        Me.SRoomQty.HeaderText = "RoomQty"
        Me.SRoomQty.Name = "SRoomQty"
        Me.SRoomQty.ReadOnly = True
        '
        'SParticular
        '
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.SParticular.DefaultCellStyle = DataGridViewCellStyle25
        Me.SParticular.FillWeight = 50.0!
        Me.SParticular.HeaderText = "Particular"
        Me.SParticular.Name = "SParticular"
        Me.SParticular.ReadOnly = True
        '
        'SAmount
        '
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.SAmount.DefaultCellStyle = DataGridViewCellStyle26
        Me.SAmount.FillWeight = 20.0!
        Me.SAmount.HeaderText = "Amount"
        Me.SAmount.Name = "SAmount"
        Me.SAmount.ReadOnly = True
        '
        'Panel37
        '
        Me.Panel37.Controls.Add(Me.Panel26)
        Me.Panel37.Controls.Add(Me.Panel14)
        Me.Panel37.Controls.Add(Me.Panel4)
        Me.Panel37.Controls.Add(Me.Panel13)
        Me.Panel37.Controls.Add(Me.Panel12)
        Me.Panel37.Controls.Add(Me.Panel29)
        Me.Panel37.Controls.Add(Me.Panel38)
        Me.Panel37.Controls.Add(Me.Panel39)
        Me.Panel37.Controls.Add(Me.Panel40)
        Me.Panel37.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel37.Location = New System.Drawing.Point(0, 394)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(606, 258)
        Me.Panel37.TabIndex = 36
        '
        'Panel26
        '
        Me.Panel26.Controls.Add(Me.LBalanceType)
        Me.Panel26.Controls.Add(Me.LBalance)
        Me.Panel26.Controls.Add(Me.LComission)
        Me.Panel26.Controls.Add(Me.Label34)
        Me.Panel26.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel26.Location = New System.Drawing.Point(0, 224)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(606, 29)
        Me.Panel26.TabIndex = 65
        '
        'LBalanceType
        '
        Me.LBalanceType.BackColor = System.Drawing.Color.Transparent
        Me.LBalanceType.Dock = System.Windows.Forms.DockStyle.Right
        Me.LBalanceType.Font = New System.Drawing.Font("Nina", 9.75!)
        Me.LBalanceType.ForeColor = System.Drawing.Color.Green
        Me.LBalanceType.Location = New System.Drawing.Point(301, 0)
        Me.LBalanceType.Name = "LBalanceType"
        Me.LBalanceType.Size = New System.Drawing.Size(153, 29)
        Me.LBalanceType.TabIndex = 12
        Me.LBalanceType.Text = "Balance"
        Me.LBalanceType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LBalance
        '
        Me.LBalance.BackColor = System.Drawing.Color.Transparent
        Me.LBalance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LBalance.Dock = System.Windows.Forms.DockStyle.Right
        Me.LBalance.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LBalance.ForeColor = System.Drawing.Color.Green
        Me.LBalance.Location = New System.Drawing.Point(454, 0)
        Me.LBalance.Name = "LBalance"
        Me.LBalance.Size = New System.Drawing.Size(152, 29)
        Me.LBalance.TabIndex = 11
        Me.LBalance.Text = "0.00"
        Me.LBalance.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LComission
        '
        Me.LComission.BackColor = System.Drawing.Color.Transparent
        Me.LComission.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LComission.Dock = System.Windows.Forms.DockStyle.Left
        Me.LComission.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LComission.ForeColor = System.Drawing.Color.Green
        Me.LComission.Location = New System.Drawing.Point(119, 0)
        Me.LComission.Name = "LComission"
        Me.LComission.Size = New System.Drawing.Size(191, 29)
        Me.LComission.TabIndex = 5
        Me.LComission.Text = "0.00"
        Me.LComission.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label34.Font = New System.Drawing.Font("Nina", 9.75!)
        Me.Label34.ForeColor = System.Drawing.Color.Green
        Me.Label34.Location = New System.Drawing.Point(0, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(119, 29)
        Me.Label34.TabIndex = 6
        Me.Label34.Text = "Commissionable"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.LOnlineCost)
        Me.Panel14.Controls.Add(Me.Label46)
        Me.Panel14.Controls.Add(Me.Label24)
        Me.Panel14.Controls.Add(Me.LCash)
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel14.Location = New System.Drawing.Point(0, 195)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(606, 29)
        Me.Panel14.TabIndex = 64
        '
        'LOnlineCost
        '
        Me.LOnlineCost.BackColor = System.Drawing.Color.Transparent
        Me.LOnlineCost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LOnlineCost.Dock = System.Windows.Forms.DockStyle.Left
        Me.LOnlineCost.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LOnlineCost.ForeColor = System.Drawing.Color.Green
        Me.LOnlineCost.Location = New System.Drawing.Point(119, 0)
        Me.LOnlineCost.Name = "LOnlineCost"
        Me.LOnlineCost.Size = New System.Drawing.Size(191, 29)
        Me.LOnlineCost.TabIndex = 14
        Me.LOnlineCost.Text = "0.00"
        Me.LOnlineCost.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label46.Font = New System.Drawing.Font("Nina", 9.75!)
        Me.Label46.ForeColor = System.Drawing.Color.Green
        Me.Label46.Location = New System.Drawing.Point(0, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(119, 29)
        Me.Label46.TabIndex = 13
        Me.Label46.Text = "Online Booking Cost"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label24.Font = New System.Drawing.Font("Nina", 9.75!)
        Me.Label24.ForeColor = System.Drawing.Color.Green
        Me.Label24.Location = New System.Drawing.Point(298, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(156, 29)
        Me.Label24.TabIndex = 12
        Me.Label24.Text = "Cash"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LCash
        '
        Me.LCash.BackColor = System.Drawing.Color.Transparent
        Me.LCash.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LCash.Dock = System.Windows.Forms.DockStyle.Right
        Me.LCash.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LCash.ForeColor = System.Drawing.Color.Green
        Me.LCash.Location = New System.Drawing.Point(454, 0)
        Me.LCash.Name = "LCash"
        Me.LCash.Size = New System.Drawing.Size(152, 29)
        Me.LCash.TabIndex = 11
        Me.LCash.Text = "0.00"
        Me.LCash.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label44)
        Me.Panel4.Controls.Add(Me.LCard)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 166)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(606, 29)
        Me.Panel4.TabIndex = 63
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label44.Font = New System.Drawing.Font("Nina", 9.75!)
        Me.Label44.ForeColor = System.Drawing.Color.Green
        Me.Label44.Location = New System.Drawing.Point(298, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(156, 29)
        Me.Label44.TabIndex = 14
        Me.Label44.Text = "Card"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LCard
        '
        Me.LCard.BackColor = System.Drawing.Color.Transparent
        Me.LCard.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LCard.Dock = System.Windows.Forms.DockStyle.Right
        Me.LCard.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LCard.ForeColor = System.Drawing.Color.Green
        Me.LCard.Location = New System.Drawing.Point(454, 0)
        Me.LCard.Name = "LCard"
        Me.LCard.Size = New System.Drawing.Size(152, 29)
        Me.LCard.TabIndex = 13
        Me.LCard.Text = "0.00"
        Me.LCard.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.LAdvance)
        Me.Panel13.Controls.Add(Me.Label45)
        Me.Panel13.Controls.Add(Me.Label41)
        Me.Panel13.Controls.Add(Me.LCredit)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel13.Location = New System.Drawing.Point(0, 137)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(606, 29)
        Me.Panel13.TabIndex = 62
        '
        'LAdvance
        '
        Me.LAdvance.BackColor = System.Drawing.Color.Transparent
        Me.LAdvance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LAdvance.Dock = System.Windows.Forms.DockStyle.Left
        Me.LAdvance.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LAdvance.ForeColor = System.Drawing.Color.Green
        Me.LAdvance.Location = New System.Drawing.Point(119, 0)
        Me.LAdvance.Name = "LAdvance"
        Me.LAdvance.Size = New System.Drawing.Size(191, 29)
        Me.LAdvance.TabIndex = 16
        Me.LAdvance.Text = "0.00"
        Me.LAdvance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label45.Font = New System.Drawing.Font("Nina", 9.75!)
        Me.Label45.ForeColor = System.Drawing.Color.Green
        Me.Label45.Location = New System.Drawing.Point(0, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(119, 29)
        Me.Label45.TabIndex = 15
        Me.Label45.Text = "Advance"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label41.Font = New System.Drawing.Font("Nina", 9.75!)
        Me.Label41.ForeColor = System.Drawing.Color.Green
        Me.Label41.Location = New System.Drawing.Point(282, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(172, 29)
        Me.Label41.TabIndex = 13
        Me.Label41.Text = "Credit"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LCredit
        '
        Me.LCredit.BackColor = System.Drawing.Color.Transparent
        Me.LCredit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LCredit.Dock = System.Windows.Forms.DockStyle.Right
        Me.LCredit.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LCredit.ForeColor = System.Drawing.Color.Green
        Me.LCredit.Location = New System.Drawing.Point(454, 0)
        Me.LCredit.Name = "LCredit"
        Me.LCredit.Size = New System.Drawing.Size(152, 29)
        Me.LCredit.TabIndex = 12
        Me.LCredit.Text = "0.00"
        Me.LCredit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.Label31)
        Me.Panel12.Controls.Add(Me.LNetamount)
        Me.Panel12.Controls.Add(Me.LShiftingVNo)
        Me.Panel12.Controls.Add(Me.L_Shift_VNo)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel12.Location = New System.Drawing.Point(0, 108)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(606, 29)
        Me.Panel12.TabIndex = 61
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label31.Font = New System.Drawing.Font("Nina", 9.75!)
        Me.Label31.ForeColor = System.Drawing.Color.Green
        Me.Label31.Location = New System.Drawing.Point(304, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(150, 29)
        Me.Label31.TabIndex = 22
        Me.Label31.Text = "NET Amount"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LNetamount
        '
        Me.LNetamount.BackColor = System.Drawing.Color.Transparent
        Me.LNetamount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LNetamount.Dock = System.Windows.Forms.DockStyle.Right
        Me.LNetamount.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LNetamount.ForeColor = System.Drawing.Color.Green
        Me.LNetamount.Location = New System.Drawing.Point(454, 0)
        Me.LNetamount.Name = "LNetamount"
        Me.LNetamount.Size = New System.Drawing.Size(152, 29)
        Me.LNetamount.TabIndex = 21
        Me.LNetamount.Text = "0.00"
        Me.LNetamount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LShiftingVNo
        '
        Me.LShiftingVNo.BackColor = System.Drawing.Color.Transparent
        Me.LShiftingVNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LShiftingVNo.Dock = System.Windows.Forms.DockStyle.Left
        Me.LShiftingVNo.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LShiftingVNo.ForeColor = System.Drawing.Color.Green
        Me.LShiftingVNo.Location = New System.Drawing.Point(119, 0)
        Me.LShiftingVNo.Name = "LShiftingVNo"
        Me.LShiftingVNo.Size = New System.Drawing.Size(191, 29)
        Me.LShiftingVNo.TabIndex = 19
        Me.LShiftingVNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L_Shift_VNo
        '
        Me.L_Shift_VNo.BackColor = System.Drawing.Color.Transparent
        Me.L_Shift_VNo.Dock = System.Windows.Forms.DockStyle.Left
        Me.L_Shift_VNo.Font = New System.Drawing.Font("Nina", 9.75!)
        Me.L_Shift_VNo.ForeColor = System.Drawing.Color.Green
        Me.L_Shift_VNo.Location = New System.Drawing.Point(0, 0)
        Me.L_Shift_VNo.Name = "L_Shift_VNo"
        Me.L_Shift_VNo.Size = New System.Drawing.Size(119, 29)
        Me.L_Shift_VNo.TabIndex = 18
        Me.L_Shift_VNo.Text = "Shifting VNo"
        Me.L_Shift_VNo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel29
        '
        Me.Panel29.Controls.Add(Me.Label49)
        Me.Panel29.Controls.Add(Me.LShiftpayment)
        Me.Panel29.Controls.Add(Me.LStayedHours)
        Me.Panel29.Controls.Add(Me.Label19)
        Me.Panel29.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel29.Location = New System.Drawing.Point(0, 81)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(606, 27)
        Me.Panel29.TabIndex = 60
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label49.Font = New System.Drawing.Font("Nina", 9.75!)
        Me.Label49.ForeColor = System.Drawing.Color.Green
        Me.Label49.Location = New System.Drawing.Point(310, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(144, 27)
        Me.Label49.TabIndex = 20
        Me.Label49.Text = "Shift Payment"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LShiftpayment
        '
        Me.LShiftpayment.BackColor = System.Drawing.Color.Transparent
        Me.LShiftpayment.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LShiftpayment.Dock = System.Windows.Forms.DockStyle.Right
        Me.LShiftpayment.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LShiftpayment.ForeColor = System.Drawing.Color.Green
        Me.LShiftpayment.Location = New System.Drawing.Point(454, 0)
        Me.LShiftpayment.Name = "LShiftpayment"
        Me.LShiftpayment.Size = New System.Drawing.Size(152, 27)
        Me.LShiftpayment.TabIndex = 19
        Me.LShiftpayment.Text = "0.00"
        Me.LShiftpayment.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LStayedHours
        '
        Me.LStayedHours.BackColor = System.Drawing.Color.Transparent
        Me.LStayedHours.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LStayedHours.Dock = System.Windows.Forms.DockStyle.Left
        Me.LStayedHours.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LStayedHours.ForeColor = System.Drawing.Color.Green
        Me.LStayedHours.Location = New System.Drawing.Point(119, 0)
        Me.LStayedHours.Name = "LStayedHours"
        Me.LStayedHours.Size = New System.Drawing.Size(191, 27)
        Me.LStayedHours.TabIndex = 15
        Me.LStayedHours.Text = "0.00"
        Me.LStayedHours.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label19.Font = New System.Drawing.Font("Nina", 9.75!)
        Me.Label19.ForeColor = System.Drawing.Color.Green
        Me.Label19.Location = New System.Drawing.Point(0, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(119, 27)
        Me.Label19.TabIndex = 14
        Me.Label19.Text = "Stayed Hours "
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel38
        '
        Me.Panel38.Controls.Add(Me.LExtraPerson)
        Me.Panel38.Controls.Add(Me.Label18)
        Me.Panel38.Controls.Add(Me.Label29)
        Me.Panel38.Controls.Add(Me.LAmount)
        Me.Panel38.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel38.Location = New System.Drawing.Point(0, 52)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(606, 29)
        Me.Panel38.TabIndex = 59
        '
        'LExtraPerson
        '
        Me.LExtraPerson.BackColor = System.Drawing.Color.Transparent
        Me.LExtraPerson.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LExtraPerson.Dock = System.Windows.Forms.DockStyle.Left
        Me.LExtraPerson.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LExtraPerson.ForeColor = System.Drawing.Color.Green
        Me.LExtraPerson.Location = New System.Drawing.Point(119, 0)
        Me.LExtraPerson.Name = "LExtraPerson"
        Me.LExtraPerson.Size = New System.Drawing.Size(191, 29)
        Me.LExtraPerson.TabIndex = 14
        Me.LExtraPerson.Text = "0.00"
        Me.LExtraPerson.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label18.Font = New System.Drawing.Font("Nina", 9.75!)
        Me.Label18.ForeColor = System.Drawing.Color.Green
        Me.Label18.Location = New System.Drawing.Point(0, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(119, 29)
        Me.Label18.TabIndex = 13
        Me.Label18.Text = "Extra Person"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label29.Font = New System.Drawing.Font("Nina", 9.75!)
        Me.Label29.ForeColor = System.Drawing.Color.Green
        Me.Label29.Location = New System.Drawing.Point(256, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(198, 29)
        Me.Label29.TabIndex = 12
        Me.Label29.Text = "Rent"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LAmount
        '
        Me.LAmount.BackColor = System.Drawing.Color.Transparent
        Me.LAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LAmount.Dock = System.Windows.Forms.DockStyle.Right
        Me.LAmount.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LAmount.ForeColor = System.Drawing.Color.Green
        Me.LAmount.Location = New System.Drawing.Point(454, 0)
        Me.LAmount.Name = "LAmount"
        Me.LAmount.Size = New System.Drawing.Size(152, 29)
        Me.LAmount.TabIndex = 11
        Me.LAmount.Text = "0.00"
        Me.LAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel39
        '
        Me.Panel39.Controls.Add(Me.LAllowedPerson)
        Me.Panel39.Controls.Add(Me.Label3)
        Me.Panel39.Controls.Add(Me.Label28)
        Me.Panel39.Controls.Add(Me.LExpense)
        Me.Panel39.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel39.Location = New System.Drawing.Point(0, 25)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(606, 27)
        Me.Panel39.TabIndex = 58
        '
        'LAllowedPerson
        '
        Me.LAllowedPerson.BackColor = System.Drawing.Color.Transparent
        Me.LAllowedPerson.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LAllowedPerson.Dock = System.Windows.Forms.DockStyle.Left
        Me.LAllowedPerson.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LAllowedPerson.ForeColor = System.Drawing.Color.Green
        Me.LAllowedPerson.Location = New System.Drawing.Point(119, 0)
        Me.LAllowedPerson.Name = "LAllowedPerson"
        Me.LAllowedPerson.Size = New System.Drawing.Size(191, 27)
        Me.LAllowedPerson.TabIndex = 19
        Me.LAllowedPerson.Text = "0.00"
        Me.LAllowedPerson.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label3.Font = New System.Drawing.Font("Nina", 9.75!)
        Me.Label3.ForeColor = System.Drawing.Color.Green
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(119, 27)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Allowed Persons:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label28.Font = New System.Drawing.Font("Nina", 9.75!)
        Me.Label28.ForeColor = System.Drawing.Color.Green
        Me.Label28.Location = New System.Drawing.Point(295, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(159, 27)
        Me.Label28.TabIndex = 17
        Me.Label28.Text = "Expense Bill"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LExpense
        '
        Me.LExpense.BackColor = System.Drawing.Color.Transparent
        Me.LExpense.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LExpense.Dock = System.Windows.Forms.DockStyle.Right
        Me.LExpense.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LExpense.ForeColor = System.Drawing.Color.Green
        Me.LExpense.Location = New System.Drawing.Point(454, 0)
        Me.LExpense.Name = "LExpense"
        Me.LExpense.Size = New System.Drawing.Size(152, 27)
        Me.LExpense.TabIndex = 16
        Me.LExpense.Text = "0.00"
        Me.LExpense.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel40
        '
        Me.Panel40.Controls.Add(Me.BTN_GST_Bill_Issued)
        Me.Panel40.Controls.Add(Me.Label48)
        Me.Panel40.Controls.Add(Me.LRestaurent)
        Me.Panel40.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel40.Location = New System.Drawing.Point(0, 0)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(606, 25)
        Me.Panel40.TabIndex = 57
        '
        'BTN_GST_Bill_Issued
        '
        Me.BTN_GST_Bill_Issued.Checked = True
        Me.BTN_GST_Bill_Issued.CheckState = System.Windows.Forms.CheckState.Checked
        Me.BTN_GST_Bill_Issued.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTN_GST_Bill_Issued.Font = New System.Drawing.Font("Nina", 9.75!)
        Me.BTN_GST_Bill_Issued.ForeColor = System.Drawing.Color.Brown
        Me.BTN_GST_Bill_Issued.Location = New System.Drawing.Point(0, 0)
        Me.BTN_GST_Bill_Issued.Name = "BTN_GST_Bill_Issued"
        Me.BTN_GST_Bill_Issued.Size = New System.Drawing.Size(138, 25)
        Me.BTN_GST_Bill_Issued.TabIndex = 16
        Me.BTN_GST_Bill_Issued.Text = "GST_Bill_Issued"
        Me.BTN_GST_Bill_Issued.UseVisualStyleBackColor = True
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label48.Font = New System.Drawing.Font("Nina", 9.75!)
        Me.Label48.ForeColor = System.Drawing.Color.Green
        Me.Label48.Location = New System.Drawing.Point(295, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(159, 25)
        Me.Label48.TabIndex = 12
        Me.Label48.Text = "Restaurent Bill"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LRestaurent
        '
        Me.LRestaurent.BackColor = System.Drawing.Color.Transparent
        Me.LRestaurent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LRestaurent.Dock = System.Windows.Forms.DockStyle.Right
        Me.LRestaurent.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LRestaurent.ForeColor = System.Drawing.Color.Green
        Me.LRestaurent.Location = New System.Drawing.Point(454, 0)
        Me.LRestaurent.Name = "LRestaurent"
        Me.LRestaurent.Size = New System.Drawing.Size(152, 25)
        Me.LRestaurent.TabIndex = 11
        Me.LRestaurent.Text = "0.00"
        Me.LRestaurent.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.54054!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 59.45946!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Green
        Me.Label4.Location = New System.Drawing.Point(3, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 100)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Doctor Name"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox1
        '
        Me.ComboBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ComboBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox1.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"Dr.Meena", "Dr.Arun"})
        Me.ComboBox1.Location = New System.Drawing.Point(272, 3)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(391, 22)
        Me.ComboBox1.TabIndex = 3
        '
        'TableLayoutPanel13
        '
        Me.TableLayoutPanel13.ColumnCount = 2
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.42553!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 59.57447!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel13.Controls.Add(Me.ComboBox2, 0, 0)
        Me.TableLayoutPanel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel13.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel13.Name = "TableLayoutPanel13"
        Me.TableLayoutPanel13.RowCount = 1
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel13.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel13.TabIndex = 0
        '
        'ComboBox2
        '
        Me.ComboBox2.Dock = System.Windows.Forms.DockStyle.Left
        Me.ComboBox2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox2.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"T.Kannan", "P.Murali"})
        Me.ComboBox2.Location = New System.Drawing.Point(3, 3)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(74, 22)
        Me.ComboBox2.TabIndex = 53
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label20.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Green
        Me.Label20.Location = New System.Drawing.Point(3, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(263, 26)
        Me.Label20.TabIndex = 52
        Me.Label20.Text = "Appointment By"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel14
        '
        Me.TableLayoutPanel14.ColumnCount = 2
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.42553!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 59.57447!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel14.Controls.Add(Me.ComboBox4, 0, 0)
        Me.TableLayoutPanel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel14.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel14.Name = "TableLayoutPanel14"
        Me.TableLayoutPanel14.RowCount = 1
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel14.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel14.TabIndex = 0
        '
        'ComboBox4
        '
        Me.ComboBox4.Dock = System.Windows.Forms.DockStyle.Left
        Me.ComboBox4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox4.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"T.Kannan", "P.Murali"})
        Me.ComboBox4.Location = New System.Drawing.Point(3, 3)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(74, 22)
        Me.ComboBox4.TabIndex = 53
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label21.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Green
        Me.Label21.Location = New System.Drawing.Point(3, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(263, 26)
        Me.Label21.TabIndex = 52
        Me.Label21.Text = "Appointment By"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel16
        '
        Me.TableLayoutPanel16.ColumnCount = 2
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.42553!))
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 59.57447!))
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel16.Controls.Add(Me.Label23, 0, 0)
        Me.TableLayoutPanel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel16.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel16.Name = "TableLayoutPanel16"
        Me.TableLayoutPanel16.RowCount = 1
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel16.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel16.TabIndex = 0
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label23.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Green
        Me.Label23.Location = New System.Drawing.Point(3, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(74, 100)
        Me.Label23.TabIndex = 52
        Me.Label23.Text = "Appointment Date"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker2.Location = New System.Drawing.Point(272, 3)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(172, 20)
        Me.DateTimePicker2.TabIndex = 53
        '
        'Panel18
        '
        Me.Panel18.Location = New System.Drawing.Point(0, 0)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(200, 100)
        Me.Panel18.TabIndex = 0
        '
        'TableLayoutPanel18
        '
        Me.TableLayoutPanel18.ColumnCount = 2
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.42553!))
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 59.57447!))
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel18.Controls.Add(Me.Label25, 0, 0)
        Me.TableLayoutPanel18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel18.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel18.Name = "TableLayoutPanel18"
        Me.TableLayoutPanel18.RowCount = 1
        Me.TableLayoutPanel18.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel18.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel18.TabIndex = 0
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label25.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Green
        Me.Label25.Location = New System.Drawing.Point(3, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(74, 100)
        Me.Label25.TabIndex = 52
        Me.Label25.Text = "Appointment Time"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(109, 3)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(151, 20)
        Me.TextBox5.TabIndex = 53
        '
        'Panel23
        '
        Me.Panel23.Location = New System.Drawing.Point(0, 0)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(200, 100)
        Me.Panel23.TabIndex = 0
        '
        'TableLayoutPanel22
        '
        Me.TableLayoutPanel22.ColumnCount = 5
        Me.TableLayoutPanel22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.84084!))
        Me.TableLayoutPanel22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.41141!))
        Me.TableLayoutPanel22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 13.66366!))
        Me.TableLayoutPanel22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.36036!))
        Me.TableLayoutPanel22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 23.42342!))
        Me.TableLayoutPanel22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel22.Controls.Add(Me.TextBox7, 4, 0)
        Me.TableLayoutPanel22.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel22.Name = "TableLayoutPanel22"
        Me.TableLayoutPanel22.RowCount = 1
        Me.TableLayoutPanel22.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel22.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel22.TabIndex = 0
        '
        'TextBox7
        '
        Me.TextBox7.Dock = System.Windows.Forms.DockStyle.Left
        Me.TextBox7.Location = New System.Drawing.Point(153, 3)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(44, 20)
        Me.TextBox7.TabIndex = 66
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label15.ForeColor = System.Drawing.Color.Green
        Me.Label15.Location = New System.Drawing.Point(442, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(63, 26)
        Me.Label15.TabIndex = 65
        Me.Label15.Text = "Weight"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel24
        '
        Me.Panel24.Location = New System.Drawing.Point(0, 37)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(200, 100)
        Me.Panel24.TabIndex = 0
        '
        'TableLayoutPanel23
        '
        Me.TableLayoutPanel23.ColumnCount = 5
        Me.TableLayoutPanel23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.84084!))
        Me.TableLayoutPanel23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.41141!))
        Me.TableLayoutPanel23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 13.66366!))
        Me.TableLayoutPanel23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.36036!))
        Me.TableLayoutPanel23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 23.42342!))
        Me.TableLayoutPanel23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel23.Controls.Add(Me.TextBox6, 4, 0)
        Me.TableLayoutPanel23.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel23.Name = "TableLayoutPanel23"
        Me.TableLayoutPanel23.RowCount = 1
        Me.TableLayoutPanel23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel23.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel23.TabIndex = 0
        '
        'TextBox6
        '
        Me.TextBox6.Dock = System.Windows.Forms.DockStyle.Left
        Me.TextBox6.Location = New System.Drawing.Point(153, 3)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(44, 20)
        Me.TextBox6.TabIndex = 66
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.Color.Green
        Me.Label7.Location = New System.Drawing.Point(133, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(63, 26)
        Me.Label7.TabIndex = 65
        Me.Label7.Text = "Weight"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 2
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.32333!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 79.67667!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.PFullName, 0, 0)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 1
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel7.TabIndex = 0
        '
        'PFullName
        '
        Me.PFullName.BackColor = System.Drawing.Color.Transparent
        Me.PFullName.Dock = System.Windows.Forms.DockStyle.Left
        Me.PFullName.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PFullName.ForeColor = System.Drawing.Color.Green
        Me.PFullName.Location = New System.Drawing.Point(3, 0)
        Me.PFullName.Name = "PFullName"
        Me.PFullName.Size = New System.Drawing.Size(34, 100)
        Me.PFullName.TabIndex = 3
        Me.PFullName.Text = "Full Name"
        Me.PFullName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Green
        Me.Label8.Location = New System.Drawing.Point(3, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(82, 26)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Full Name"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn1.FillWeight = 8.0!
        Me.DataGridViewTextBoxColumn1.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 39
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridViewTextBoxColumn2.FillWeight = 12.0!
        Me.DataGridViewTextBoxColumn2.HeaderText = "Com"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 70
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewTextBoxColumn3.FillWeight = 30.0!
        Me.DataGridViewTextBoxColumn3.HeaderText = "Product"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 128
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle30
        Me.DataGridViewTextBoxColumn4.FillWeight = 20.0!
        Me.DataGridViewTextBoxColumn4.HeaderText = "Package"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 55
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle31
        Me.DataGridViewTextBoxColumn5.FillWeight = 20.0!
        Me.DataGridViewTextBoxColumn5.HeaderText = "Discount"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Visible = False
        Me.DataGridViewTextBoxColumn5.Width = 53
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle32
        Me.DataGridViewTextBoxColumn6.FillWeight = 15.0!
        Me.DataGridViewTextBoxColumn6.HeaderText = "Batch"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        Me.DataGridViewTextBoxColumn6.Width = 60
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle33
        Me.DataGridViewTextBoxColumn7.FillWeight = 35.0!
        Me.DataGridViewTextBoxColumn7.HeaderText = "Expiry"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 47
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle34
        Me.DataGridViewTextBoxColumn8.FillWeight = 25.0!
        Me.DataGridViewTextBoxColumn8.HeaderText = "MRP"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 60
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle35
        Me.DataGridViewTextBoxColumn9.FillWeight = 25.0!
        Me.DataGridViewTextBoxColumn9.HeaderText = "Rate"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Visible = False
        Me.DataGridViewTextBoxColumn9.Width = 60
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle36
        Me.DataGridViewTextBoxColumn10.FillWeight = 15.0!
        Me.DataGridViewTextBoxColumn10.HeaderText = "Qty"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Visible = False
        Me.DataGridViewTextBoxColumn10.Width = 50
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle37
        Me.DataGridViewTextBoxColumn11.FillWeight = 15.0!
        Me.DataGridViewTextBoxColumn11.HeaderText = "Free"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Visible = False
        Me.DataGridViewTextBoxColumn11.Width = 40
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle38
        Me.DataGridViewTextBoxColumn12.FillWeight = 50.0!
        Me.DataGridViewTextBoxColumn12.HeaderText = "Tax"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        Me.DataGridViewTextBoxColumn12.Width = 45
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle39
        Me.DataGridViewTextBoxColumn13.FillWeight = 35.0!
        Me.DataGridViewTextBoxColumn13.HeaderText = "NetAmount"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Visible = False
        Me.DataGridViewTextBoxColumn13.Width = 75
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle40
        Me.DataGridViewTextBoxColumn14.FillWeight = 35.0!
        Me.DataGridViewTextBoxColumn14.HeaderText = "NetAmount"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Visible = False
        Me.DataGridViewTextBoxColumn14.Width = 120
        '
        'DataGridViewTextBoxColumn15
        '
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle41
        Me.DataGridViewTextBoxColumn15.FillWeight = 35.0!
        Me.DataGridViewTextBoxColumn15.HeaderText = "NetAmount"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Width = 120
        '
        'DataGridViewTextBoxColumn16
        '
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle42
        Me.DataGridViewTextBoxColumn16.FillWeight = 10.0!
        Me.DataGridViewTextBoxColumn16.HeaderText = "NETAMOUNT"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Visible = False
        Me.DataGridViewTextBoxColumn16.Width = 120
        '
        'DataGridViewTextBoxColumn17
        '
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle43
        Me.DataGridViewTextBoxColumn17.FillWeight = 20.0!
        Me.DataGridViewTextBoxColumn17.HeaderText = "Received Amount"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Visible = False
        Me.DataGridViewTextBoxColumn17.Width = 150
        '
        'DataGridViewTextBoxColumn18
        '
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle44
        Me.DataGridViewTextBoxColumn18.FillWeight = 15.0!
        Me.DataGridViewTextBoxColumn18.HeaderText = "Status"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Visible = False
        Me.DataGridViewTextBoxColumn18.Width = 113
        '
        'DataGridViewTextBoxColumn19
        '
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle45
        Me.DataGridViewTextBoxColumn19.FillWeight = 15.0!
        Me.DataGridViewTextBoxColumn19.HeaderText = "ChequeNo"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Visible = False
        Me.DataGridViewTextBoxColumn19.Width = 112
        '
        'DataGridViewTextBoxColumn20
        '
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle46
        Me.DataGridViewTextBoxColumn20.FillWeight = 20.0!
        Me.DataGridViewTextBoxColumn20.HeaderText = "BankName"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Visible = False
        Me.DataGridViewTextBoxColumn20.Width = 113
        '
        'DataGridViewTextBoxColumn21
        '
        DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle47
        Me.DataGridViewTextBoxColumn21.FillWeight = 20.0!
        Me.DataGridViewTextBoxColumn21.HeaderText = "Pending Amount"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Visible = False
        Me.DataGridViewTextBoxColumn21.Width = 150
        '
        'DataGridViewTextBoxColumn22
        '
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle48
        Me.DataGridViewTextBoxColumn22.FillWeight = 50.0!
        Me.DataGridViewTextBoxColumn22.HeaderText = "Description"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Width = 250
        '
        'DataGridViewTextBoxColumn23
        '
        DataGridViewCellStyle49.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle49
        Me.DataGridViewTextBoxColumn23.FillWeight = 20.0!
        Me.DataGridViewTextBoxColumn23.HeaderText = "TowardVNO"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn23.Visible = False
        Me.DataGridViewTextBoxColumn23.Width = 150
        '
        'DataGridViewTextBoxColumn24
        '
        DataGridViewCellStyle50.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle50
        Me.DataGridViewTextBoxColumn24.FillWeight = 15.0!
        Me.DataGridViewTextBoxColumn24.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Visible = False
        Me.DataGridViewTextBoxColumn24.Width = 70
        '
        'DataGridViewTextBoxColumn25
        '
        DataGridViewCellStyle51.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle51
        Me.DataGridViewTextBoxColumn25.FillWeight = 15.0!
        Me.DataGridViewTextBoxColumn25.HeaderText = "CID"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn25.Visible = False
        Me.DataGridViewTextBoxColumn25.Width = 113
        '
        'DataGridViewTextBoxColumn26
        '
        DataGridViewCellStyle52.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        Me.DataGridViewTextBoxColumn26.DefaultCellStyle = DataGridViewCellStyle52
        Me.DataGridViewTextBoxColumn26.FillWeight = 15.0!
        Me.DataGridViewTextBoxColumn26.HeaderText = "PID"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.Visible = False
        Me.DataGridViewTextBoxColumn26.Width = 112
        '
        'DataGridViewTextBoxColumn27
        '
        DataGridViewCellStyle53.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn27.DefaultCellStyle = DataGridViewCellStyle53
        Me.DataGridViewTextBoxColumn27.FillWeight = 15.0!
        Me.DataGridViewTextBoxColumn27.HeaderText = "CollectionDate"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn27.Visible = False
        Me.DataGridViewTextBoxColumn27.Width = 112
        '
        'DataGridViewTextBoxColumn28
        '
        DataGridViewCellStyle54.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn28.DefaultCellStyle = DataGridViewCellStyle54
        Me.DataGridViewTextBoxColumn28.FillWeight = 15.0!
        Me.DataGridViewTextBoxColumn28.HeaderText = "SNo"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        Me.DataGridViewTextBoxColumn28.Visible = False
        Me.DataGridViewTextBoxColumn28.Width = 87
        '
        'DataGridViewTextBoxColumn31
        '
        DataGridViewCellStyle55.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn31.DefaultCellStyle = DataGridViewCellStyle55
        Me.DataGridViewTextBoxColumn31.FillWeight = 20.0!
        Me.DataGridViewTextBoxColumn31.HeaderText = "Receipt"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        Me.DataGridViewTextBoxColumn31.Visible = False
        Me.DataGridViewTextBoxColumn31.Width = 140
        '
        'DataGridViewTextBoxColumn34
        '
        DataGridViewCellStyle56.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn34.DefaultCellStyle = DataGridViewCellStyle56
        Me.DataGridViewTextBoxColumn34.FillWeight = 15.0!
        Me.DataGridViewTextBoxColumn34.HeaderText = "SNo"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.ReadOnly = True
        Me.DataGridViewTextBoxColumn34.Visible = False
        Me.DataGridViewTextBoxColumn34.Width = 334
        '
        'DataGridViewTextBoxColumn35
        '
        DataGridViewCellStyle57.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn35.DefaultCellStyle = DataGridViewCellStyle57
        Me.DataGridViewTextBoxColumn35.FillWeight = 10.0!
        Me.DataGridViewTextBoxColumn35.HeaderText = "VNo"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.ReadOnly = True
        Me.DataGridViewTextBoxColumn35.Visible = False
        Me.DataGridViewTextBoxColumn35.Width = 43
        '
        'DataGridViewTextBoxColumn36
        '
        DataGridViewCellStyle58.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn36.DefaultCellStyle = DataGridViewCellStyle58
        Me.DataGridViewTextBoxColumn36.FillWeight = 20.0!
        Me.DataGridViewTextBoxColumn36.HeaderText = "RoomNo"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.ReadOnly = True
        Me.DataGridViewTextBoxColumn36.Visible = False
        Me.DataGridViewTextBoxColumn36.Width = 85
        '
        'DataGridViewTextBoxColumn38
        '
        DataGridViewCellStyle59.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn38.DefaultCellStyle = DataGridViewCellStyle59
        Me.DataGridViewTextBoxColumn38.FillWeight = 50.0!
        Me.DataGridViewTextBoxColumn38.HeaderText = "Particular"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.ReadOnly = True
        Me.DataGridViewTextBoxColumn38.Visible = False
        Me.DataGridViewTextBoxColumn38.Width = 213
        '
        'DataGridViewTextBoxColumn39
        '
        DataGridViewCellStyle60.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn39.DefaultCellStyle = DataGridViewCellStyle60
        Me.DataGridViewTextBoxColumn39.FillWeight = 20.0!
        Me.DataGridViewTextBoxColumn39.HeaderText = "Amount"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.ReadOnly = True
        Me.DataGridViewTextBoxColumn39.Visible = False
        Me.DataGridViewTextBoxColumn39.Width = 86
        '
        'DataGridViewTextBoxColumn40
        '
        DataGridViewCellStyle61.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn40.DefaultCellStyle = DataGridViewCellStyle61
        Me.DataGridViewTextBoxColumn40.FillWeight = 15.0!
        Me.DataGridViewTextBoxColumn40.HeaderText = "SNo"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.ReadOnly = True
        Me.DataGridViewTextBoxColumn40.Visible = False
        Me.DataGridViewTextBoxColumn40.Width = 134
        '
        'DataGridViewTextBoxColumn41
        '
        DataGridViewCellStyle62.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn41.DefaultCellStyle = DataGridViewCellStyle62
        Me.DataGridViewTextBoxColumn41.FillWeight = 10.0!
        Me.DataGridViewTextBoxColumn41.HeaderText = "VNo"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.ReadOnly = True
        Me.DataGridViewTextBoxColumn41.Visible = False
        Me.DataGridViewTextBoxColumn41.Width = 52
        '
        'DataGridViewTextBoxColumn42
        '
        DataGridViewCellStyle63.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn42.DefaultCellStyle = DataGridViewCellStyle63
        Me.DataGridViewTextBoxColumn42.FillWeight = 20.0!
        Me.DataGridViewTextBoxColumn42.HeaderText = "RoomNo"
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.ReadOnly = True
        Me.DataGridViewTextBoxColumn42.Visible = False
        Me.DataGridViewTextBoxColumn42.Width = 105
        '
        'DataGridViewTextBoxColumn43
        '
        DataGridViewCellStyle64.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn43.DefaultCellStyle = DataGridViewCellStyle64
        Me.DataGridViewTextBoxColumn43.FillWeight = 15.0!
        Me.DataGridViewTextBoxColumn43.HeaderText = "RoomQty"
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.ReadOnly = True
        Me.DataGridViewTextBoxColumn43.Visible = False
        Me.DataGridViewTextBoxColumn43.Width = 79
        '
        'DataGridViewTextBoxColumn44
        '
        DataGridViewCellStyle65.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn44.DefaultCellStyle = DataGridViewCellStyle65
        Me.DataGridViewTextBoxColumn44.FillWeight = 50.0!
        Me.DataGridViewTextBoxColumn44.HeaderText = "Particular"
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.ReadOnly = True
        Me.DataGridViewTextBoxColumn44.Width = 261
        '
        'DataGridViewTextBoxColumn45
        '
        DataGridViewCellStyle66.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn45.DefaultCellStyle = DataGridViewCellStyle66
        Me.DataGridViewTextBoxColumn45.FillWeight = 20.0!
        Me.DataGridViewTextBoxColumn45.HeaderText = "Amount"
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.ReadOnly = True
        Me.DataGridViewTextBoxColumn45.Width = 105
        '
        'DataGridViewTextBoxColumn46
        '
        DataGridViewCellStyle67.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn46.DefaultCellStyle = DataGridViewCellStyle67
        Me.DataGridViewTextBoxColumn46.FillWeight = 20.0!
        Me.DataGridViewTextBoxColumn46.HeaderText = "Amount"
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn46.ReadOnly = True
        Me.DataGridViewTextBoxColumn46.Width = 115
        '
        'DataGridViewTextBoxColumn47
        '
        DataGridViewCellStyle68.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn47.DefaultCellStyle = DataGridViewCellStyle68
        Me.DataGridViewTextBoxColumn47.FillWeight = 20.0!
        Me.DataGridViewTextBoxColumn47.HeaderText = "Amount"
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        Me.DataGridViewTextBoxColumn47.ReadOnly = True
        Me.DataGridViewTextBoxColumn47.Width = 115
        '
        'RTime
        '
        Me.RTime.FillWeight = 20.0!
        Me.RTime.HeaderText = "Time"
        Me.RTime.Name = "RTime"
        Me.RTime.ReadOnly = True
        Me.RTime.Visible = False
        '
        'NoEnterColumn1
        '
        Me.NoEnterColumn1.HeaderText = "Product"
        Me.NoEnterColumn1.Name = "NoEnterColumn1"
        Me.NoEnterColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.NoEnterColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.NoEnterColumn1.Width = 160
        '
        'frmReservationform
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1055, 687)
        Me.Controls.Add(Me.BODYPANEL)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmReservationform"
        Me.RightToLeftLayout = True
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.BODYPANEL.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.FormPNL.ResumeLayout(False)
        Me.subPNL.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel41.ResumeLayout(False)
        Me.Panel34.ResumeLayout(False)
        Me.Panel36.ResumeLayout(False)
        Me.Panel42.ResumeLayout(False)
        Me.Panel35.ResumeLayout(False)
        Me.Panel33.ResumeLayout(False)
        Me.Panel30.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel32.ResumeLayout(False)
        Me.Panel31.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        CType(Me.TImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel21.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.Panel19.ResumeLayout(False)
        Me.Panel25.ResumeLayout(False)
        Me.TableLayoutPanel24.ResumeLayout(False)
        Me.Panel28.ResumeLayout(False)
        Me.TabPage8.ResumeLayout(False)
        CType(Me.HDGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.Panel20.ResumeLayout(False)
        Me.TableLayoutPanel20.ResumeLayout(False)
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel27.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        CType(Me.RGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        CType(Me.EGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        CType(Me.RDGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        CType(Me.RTGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        CType(Me.SGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel37.ResumeLayout(False)
        Me.Panel26.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel29.ResumeLayout(False)
        Me.Panel38.ResumeLayout(False)
        Me.Panel39.ResumeLayout(False)
        Me.Panel40.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel13.ResumeLayout(False)
        Me.TableLayoutPanel14.ResumeLayout(False)
        Me.TableLayoutPanel16.ResumeLayout(False)
        Me.TableLayoutPanel18.ResumeLayout(False)
        Me.TableLayoutPanel22.ResumeLayout(False)
        Me.TableLayoutPanel22.PerformLayout()
        Me.TableLayoutPanel23.ResumeLayout(False)
        Me.TableLayoutPanel23.PerformLayout()
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
