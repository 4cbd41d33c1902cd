Partial Class DAYCASH
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DAYCASH))
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.btnadvance = New DevExpress.XtraEditors.SimpleButton()
        Me.OK_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.Cancel_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.btn_print = New DevExpress.XtraEditors.SimpleButton()
        Me.Button1 = New DevExpress.XtraEditors.SimpleButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.goPEN = New System.Windows.Forms.GroupBox()
        Me.odgv = New System.Windows.Forms.DataGridView()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ddate = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.txtuser = New System.Windows.Forms.ComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Panel34 = New System.Windows.Forms.Panel()
        Me.cpayment = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel35 = New System.Windows.Forms.Panel()
        Me.creceipt = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.cbillpayment = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.cbillreceipt = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.ccashpayment = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.ccashreceipt = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.cpurchasereturn = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.cpurchase = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.csalesreturn = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.csales = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.tdgv = New System.Windows.Forms.DataGridView()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.tcomments = New System.Windows.Forms.TextBox()
        Me.GCLOSE = New System.Windows.Forms.GroupBox()
        Me.cdgv = New System.Windows.Forms.DataGridView()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.vno = New System.Windows.Forms.Label()
        Me.cms = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.camount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ccount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cbalance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GParticular = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GBalance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.oamount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ocount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.obalance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.LAdvanceRec = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.LAdvancePay = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Panel36 = New System.Windows.Forms.Panel()
        Me.cbbalance = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.copeningcash = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ctodayvoucher = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ctodaycredit = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ctodaycard = New System.Windows.Forms.Label()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ctodaycash = New System.Windows.Forms.Label()
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.cshortage = New System.Windows.Forms.Label()
        Me.Panel37 = New System.Windows.Forms.Panel()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.cexcess = New System.Windows.Forms.Label()
        Me.Panel33 = New System.Windows.Forms.Panel()
        Me.cclosingcash = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.lactuatlcash = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.goPEN.SuspendLayout()
        CType(Me.odgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel34.SuspendLayout()
        Me.Panel35.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.tdgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel22.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GCLOSE.SuspendLayout()
        CType(Me.cdgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel36.SuspendLayout()
        Me.Panel32.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.Panel31.SuspendLayout()
        Me.Panel37.SuspendLayout()
        Me.Panel33.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel5.Controls.Add(Me.btnadvance)
        Me.Panel5.Controls.Add(Me.OK_Button)
        Me.Panel5.Controls.Add(Me.Cancel_Button)
        Me.Panel5.Controls.Add(Me.btn_print)
        Me.Panel5.Controls.Add(Me.Button1)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.Location = New System.Drawing.Point(0, 605)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(897, 45)
        Me.Panel5.TabIndex = 34
        '
        'btnadvance
        '
        Me.btnadvance.Image = CType(resources.GetObject("btnadvance.Image"), System.Drawing.Image)
        Me.btnadvance.Location = New System.Drawing.Point(3, 3)
        Me.btnadvance.Name = "btnadvance"
        Me.btnadvance.Size = New System.Drawing.Size(128, 38)
        Me.btnadvance.TabIndex = 5
        Me.btnadvance.Text = "Advance"
        '
        'OK_Button
        '
        Me.OK_Button.Image = CType(resources.GetObject("OK_Button.Image"), System.Drawing.Image)
        Me.OK_Button.Location = New System.Drawing.Point(357, 5)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(128, 38)
        Me.OK_Button.TabIndex = 4
        Me.OK_Button.Text = "Save"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Image = CType(resources.GetObject("Cancel_Button.Image"), System.Drawing.Image)
        Me.Cancel_Button.Location = New System.Drawing.Point(496, 5)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(128, 38)
        Me.Cancel_Button.TabIndex = 3
        Me.Cancel_Button.Text = "Search"
        '
        'btn_print
        '
        Me.btn_print.Image = CType(resources.GetObject("btn_print.Image"), System.Drawing.Image)
        Me.btn_print.Location = New System.Drawing.Point(632, 4)
        Me.btn_print.Name = "btn_print"
        Me.btn_print.Size = New System.Drawing.Size(128, 39)
        Me.btn_print.TabIndex = 2
        Me.btn_print.Text = "Print"
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(767, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(128, 39)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Cancel"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(12, 87)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(0, 16)
        Me.Label3.TabIndex = 32
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(12, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(0, 16)
        Me.Label2.TabIndex = 31
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.goPEN)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.GroupBox9)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(230, 605)
        Me.Panel1.TabIndex = 37
        '
        'goPEN
        '
        Me.goPEN.Controls.Add(Me.odgv)
        Me.goPEN.Dock = System.Windows.Forms.DockStyle.Top
        Me.goPEN.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.goPEN.Location = New System.Drawing.Point(0, 93)
        Me.goPEN.Name = "goPEN"
        Me.goPEN.Size = New System.Drawing.Size(230, 459)
        Me.goPEN.TabIndex = 46
        Me.goPEN.TabStop = False
        Me.goPEN.Text = "Opening Cash"
        '
        'odgv
        '
        Me.odgv.AllowUserToAddRows = False
        Me.odgv.AllowUserToDeleteRows = False
        Me.odgv.AllowUserToResizeColumns = False
        Me.odgv.AllowUserToResizeRows = False
        Me.odgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.odgv.BackgroundColor = System.Drawing.Color.White
        Me.odgv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.odgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.odgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.oamount, Me.ocount, Me.obalance})
        Me.odgv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.odgv.GridColor = System.Drawing.Color.Orange
        Me.odgv.Location = New System.Drawing.Point(3, 18)
        Me.odgv.Name = "odgv"
        Me.odgv.RowHeadersVisible = False
        Me.odgv.Size = New System.Drawing.Size(224, 438)
        Me.odgv.TabIndex = 38
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ddate)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 48)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(230, 45)
        Me.GroupBox1.TabIndex = 40
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Date"
        '
        'ddate
        '
        Me.ddate.CustomFormat = "dddd,dd,MMM,yyyy"
        Me.ddate.Dock = System.Windows.Forms.DockStyle.Top
        Me.ddate.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ddate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.ddate.Location = New System.Drawing.Point(3, 19)
        Me.ddate.Name = "ddate"
        Me.ddate.Size = New System.Drawing.Size(224, 22)
        Me.ddate.TabIndex = 37
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.txtuser)
        Me.GroupBox9.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox9.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox9.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(230, 48)
        Me.GroupBox9.TabIndex = 39
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "User"
        '
        'txtuser
        '
        Me.txtuser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtuser.FormattingEnabled = True
        Me.txtuser.Location = New System.Drawing.Point(3, 19)
        Me.txtuser.Name = "txtuser"
        Me.txtuser.Size = New System.Drawing.Size(224, 24)
        Me.txtuser.TabIndex = 37
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Panel15)
        Me.GroupBox3.Controls.Add(Me.Panel14)
        Me.GroupBox3.Controls.Add(Me.Panel13)
        Me.GroupBox3.Controls.Add(Me.Panel30)
        Me.GroupBox3.Controls.Add(Me.Panel31)
        Me.GroupBox3.Controls.Add(Me.Panel37)
        Me.GroupBox3.Controls.Add(Me.Panel33)
        Me.GroupBox3.Controls.Add(Me.Panel12)
        Me.GroupBox3.Controls.Add(Me.Panel32)
        Me.GroupBox3.Controls.Add(Me.Panel36)
        Me.GroupBox3.Controls.Add(Me.Panel4)
        Me.GroupBox3.Controls.Add(Me.Panel34)
        Me.GroupBox3.Controls.Add(Me.Panel35)
        Me.GroupBox3.Controls.Add(Me.Panel28)
        Me.GroupBox3.Controls.Add(Me.Panel29)
        Me.GroupBox3.Controls.Add(Me.Panel10)
        Me.GroupBox3.Controls.Add(Me.Panel9)
        Me.GroupBox3.Controls.Add(Me.Panel8)
        Me.GroupBox3.Controls.Add(Me.Panel7)
        Me.GroupBox3.Controls.Add(Me.Panel6)
        Me.GroupBox3.Controls.Add(Me.Panel3)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox3.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(217, 605)
        Me.GroupBox3.TabIndex = 39
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Cash Information"
        '
        'Panel34
        '
        Me.Panel34.Controls.Add(Me.cpayment)
        Me.Panel34.Controls.Add(Me.Label5)
        Me.Panel34.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel34.Location = New System.Drawing.Point(3, 252)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(211, 26)
        Me.Panel34.TabIndex = 42
        '
        'cpayment
        '
        Me.cpayment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cpayment.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cpayment.ForeColor = System.Drawing.Color.Red
        Me.cpayment.Location = New System.Drawing.Point(111, 0)
        Me.cpayment.Name = "cpayment"
        Me.cpayment.Size = New System.Drawing.Size(100, 26)
        Me.cpayment.TabIndex = 52
        Me.cpayment.Text = "0.00"
        Me.cpayment.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(111, 26)
        Me.Label5.TabIndex = 51
        Me.Label5.Text = "total payment"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel35
        '
        Me.Panel35.Controls.Add(Me.creceipt)
        Me.Panel35.Controls.Add(Me.Label9)
        Me.Panel35.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel35.Location = New System.Drawing.Point(3, 226)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(211, 26)
        Me.Panel35.TabIndex = 41
        '
        'creceipt
        '
        Me.creceipt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.creceipt.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.creceipt.ForeColor = System.Drawing.Color.Red
        Me.creceipt.Location = New System.Drawing.Point(111, 0)
        Me.creceipt.Name = "creceipt"
        Me.creceipt.Size = New System.Drawing.Size(100, 26)
        Me.creceipt.TabIndex = 52
        Me.creceipt.Text = "0.00"
        Me.creceipt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Location = New System.Drawing.Point(0, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(111, 26)
        Me.Label9.TabIndex = 51
        Me.Label9.Text = "total receipt"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel28
        '
        Me.Panel28.Controls.Add(Me.cbillpayment)
        Me.Panel28.Controls.Add(Me.Label48)
        Me.Panel28.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel28.Location = New System.Drawing.Point(3, 200)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(211, 26)
        Me.Panel28.TabIndex = 40
        '
        'cbillpayment
        '
        Me.cbillpayment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbillpayment.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.cbillpayment.ForeColor = System.Drawing.Color.Red
        Me.cbillpayment.Location = New System.Drawing.Point(111, 0)
        Me.cbillpayment.Name = "cbillpayment"
        Me.cbillpayment.Size = New System.Drawing.Size(100, 26)
        Me.cbillpayment.TabIndex = 52
        Me.cbillpayment.Text = "0.00"
        Me.cbillpayment.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label48
        '
        Me.Label48.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label48.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label48.ForeColor = System.Drawing.Color.Blue
        Me.Label48.Location = New System.Drawing.Point(0, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(111, 26)
        Me.Label48.TabIndex = 51
        Me.Label48.Text = "billpayment"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel29
        '
        Me.Panel29.Controls.Add(Me.cbillreceipt)
        Me.Panel29.Controls.Add(Me.Label50)
        Me.Panel29.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel29.Location = New System.Drawing.Point(3, 174)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(211, 26)
        Me.Panel29.TabIndex = 39
        '
        'cbillreceipt
        '
        Me.cbillreceipt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbillreceipt.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.cbillreceipt.ForeColor = System.Drawing.Color.Red
        Me.cbillreceipt.Location = New System.Drawing.Point(111, 0)
        Me.cbillreceipt.Name = "cbillreceipt"
        Me.cbillreceipt.Size = New System.Drawing.Size(100, 26)
        Me.cbillreceipt.TabIndex = 52
        Me.cbillreceipt.Text = "0.00"
        Me.cbillreceipt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label50
        '
        Me.Label50.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label50.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label50.ForeColor = System.Drawing.Color.Blue
        Me.Label50.Location = New System.Drawing.Point(0, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(111, 26)
        Me.Label50.TabIndex = 51
        Me.Label50.Text = "billreceipt"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.ccashpayment)
        Me.Panel10.Controls.Add(Me.Label14)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Location = New System.Drawing.Point(3, 148)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(211, 26)
        Me.Panel10.TabIndex = 38
        '
        'ccashpayment
        '
        Me.ccashpayment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ccashpayment.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.ccashpayment.ForeColor = System.Drawing.Color.Red
        Me.ccashpayment.Location = New System.Drawing.Point(111, 0)
        Me.ccashpayment.Name = "ccashpayment"
        Me.ccashpayment.Size = New System.Drawing.Size(100, 26)
        Me.ccashpayment.TabIndex = 52
        Me.ccashpayment.Text = "0.00"
        Me.ccashpayment.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label14.ForeColor = System.Drawing.Color.Blue
        Me.Label14.Location = New System.Drawing.Point(0, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(111, 26)
        Me.Label14.TabIndex = 51
        Me.Label14.Text = "Cashpayment"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.ccashreceipt)
        Me.Panel9.Controls.Add(Me.Label12)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(3, 122)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(211, 26)
        Me.Panel9.TabIndex = 37
        '
        'ccashreceipt
        '
        Me.ccashreceipt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ccashreceipt.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.ccashreceipt.ForeColor = System.Drawing.Color.Red
        Me.ccashreceipt.Location = New System.Drawing.Point(111, 0)
        Me.ccashreceipt.Name = "ccashreceipt"
        Me.ccashreceipt.Size = New System.Drawing.Size(100, 26)
        Me.ccashreceipt.TabIndex = 52
        Me.ccashreceipt.Text = "0.00"
        Me.ccashreceipt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label12.ForeColor = System.Drawing.Color.Blue
        Me.Label12.Location = New System.Drawing.Point(0, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(111, 26)
        Me.Label12.TabIndex = 51
        Me.Label12.Text = "Cashreceipt"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.cpurchasereturn)
        Me.Panel8.Controls.Add(Me.Label10)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(3, 96)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(211, 26)
        Me.Panel8.TabIndex = 36
        '
        'cpurchasereturn
        '
        Me.cpurchasereturn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cpurchasereturn.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.cpurchasereturn.ForeColor = System.Drawing.Color.Red
        Me.cpurchasereturn.Location = New System.Drawing.Point(111, 0)
        Me.cpurchasereturn.Name = "cpurchasereturn"
        Me.cpurchasereturn.Size = New System.Drawing.Size(100, 26)
        Me.cpurchasereturn.TabIndex = 52
        Me.cpurchasereturn.Text = "0.00"
        Me.cpurchasereturn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label10.ForeColor = System.Drawing.Color.Blue
        Me.Label10.Location = New System.Drawing.Point(0, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(111, 26)
        Me.Label10.TabIndex = 51
        Me.Label10.Text = "Purchasereturn"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.cpurchase)
        Me.Panel7.Controls.Add(Me.Label8)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(3, 70)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(211, 26)
        Me.Panel7.TabIndex = 35
        '
        'cpurchase
        '
        Me.cpurchase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cpurchase.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.cpurchase.ForeColor = System.Drawing.Color.Red
        Me.cpurchase.Location = New System.Drawing.Point(111, 0)
        Me.cpurchase.Name = "cpurchase"
        Me.cpurchase.Size = New System.Drawing.Size(100, 26)
        Me.cpurchase.TabIndex = 52
        Me.cpurchase.Text = "0.00"
        Me.cpurchase.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.Location = New System.Drawing.Point(0, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(111, 26)
        Me.Label8.TabIndex = 51
        Me.Label8.Text = "Purchase"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.csalesreturn)
        Me.Panel6.Controls.Add(Me.Label6)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(3, 44)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(211, 26)
        Me.Panel6.TabIndex = 34
        '
        'csalesreturn
        '
        Me.csalesreturn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.csalesreturn.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.csalesreturn.ForeColor = System.Drawing.Color.Red
        Me.csalesreturn.Location = New System.Drawing.Point(111, 0)
        Me.csalesreturn.Name = "csalesreturn"
        Me.csalesreturn.Size = New System.Drawing.Size(100, 26)
        Me.csalesreturn.TabIndex = 52
        Me.csalesreturn.Text = "0.00"
        Me.csalesreturn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(111, 26)
        Me.Label6.TabIndex = 51
        Me.Label6.Text = "Salesreturn"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.csales)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(3, 18)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(211, 26)
        Me.Panel3.TabIndex = 33
        '
        'csales
        '
        Me.csales.Dock = System.Windows.Forms.DockStyle.Fill
        Me.csales.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.csales.ForeColor = System.Drawing.Color.Red
        Me.csales.Location = New System.Drawing.Point(111, 0)
        Me.csales.Name = "csales"
        Me.csales.Size = New System.Drawing.Size(100, 26)
        Me.csales.TabIndex = 52
        Me.csales.Text = "0.00"
        Me.csales.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(111, 26)
        Me.Label1.TabIndex = 51
        Me.Label1.Text = "Sales"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.tdgv)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupBox4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox4.Location = New System.Drawing.Point(450, 0)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(217, 605)
        Me.GroupBox4.TabIndex = 40
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Transaction Information"
        '
        'tdgv
        '
        Me.tdgv.AllowUserToAddRows = False
        Me.tdgv.AllowUserToDeleteRows = False
        Me.tdgv.AllowUserToResizeColumns = False
        Me.tdgv.AllowUserToResizeRows = False
        Me.tdgv.BackgroundColor = System.Drawing.Color.White
        Me.tdgv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tdgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.tdgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GParticular, Me.GBalance})
        Me.tdgv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tdgv.GridColor = System.Drawing.Color.Orange
        Me.tdgv.Location = New System.Drawing.Point(3, 18)
        Me.tdgv.Name = "tdgv"
        Me.tdgv.RowHeadersVisible = False
        Me.tdgv.Size = New System.Drawing.Size(211, 584)
        Me.tdgv.TabIndex = 37
        '
        'Panel22
        '
        Me.Panel22.Controls.Add(Me.Panel2)
        Me.Panel22.Controls.Add(Me.GroupBox3)
        Me.Panel22.Controls.Add(Me.GroupBox4)
        Me.Panel22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel22.Location = New System.Drawing.Point(230, 0)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(667, 605)
        Me.Panel22.TabIndex = 15
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.GroupBox7)
        Me.Panel2.Controls.Add(Me.GCLOSE)
        Me.Panel2.Controls.Add(Me.GroupBox6)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(220, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(230, 605)
        Me.Panel2.TabIndex = 41
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.tcomments)
        Me.GroupBox7.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox7.Location = New System.Drawing.Point(0, 428)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(230, 118)
        Me.GroupBox7.TabIndex = 39
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Comments"
        '
        'tcomments
        '
        Me.tcomments.BackColor = System.Drawing.Color.White
        Me.tcomments.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tcomments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcomments.Location = New System.Drawing.Point(3, 19)
        Me.tcomments.Multiline = True
        Me.tcomments.Name = "tcomments"
        Me.tcomments.Size = New System.Drawing.Size(224, 96)
        Me.tcomments.TabIndex = 0
        '
        'GCLOSE
        '
        Me.GCLOSE.Controls.Add(Me.cdgv)
        Me.GCLOSE.Dock = System.Windows.Forms.DockStyle.Top
        Me.GCLOSE.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GCLOSE.Location = New System.Drawing.Point(0, 48)
        Me.GCLOSE.Name = "GCLOSE"
        Me.GCLOSE.Size = New System.Drawing.Size(230, 380)
        Me.GCLOSE.TabIndex = 38
        Me.GCLOSE.TabStop = False
        Me.GCLOSE.Text = "Closing Cash"
        '
        'cdgv
        '
        Me.cdgv.AllowUserToAddRows = False
        Me.cdgv.AllowUserToDeleteRows = False
        Me.cdgv.AllowUserToResizeColumns = False
        Me.cdgv.AllowUserToResizeRows = False
        Me.cdgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.cdgv.BackgroundColor = System.Drawing.Color.White
        Me.cdgv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cdgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.cdgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.camount, Me.ccount, Me.cbalance})
        Me.cdgv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cdgv.GridColor = System.Drawing.Color.Orange
        Me.cdgv.Location = New System.Drawing.Point(3, 18)
        Me.cdgv.Name = "cdgv"
        Me.cdgv.RowHeadersVisible = False
        Me.cdgv.Size = New System.Drawing.Size(224, 359)
        Me.cdgv.TabIndex = 36
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.vno)
        Me.GroupBox6.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(230, 48)
        Me.GroupBox6.TabIndex = 37
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "VNo"
        '
        'vno
        '
        Me.vno.Dock = System.Windows.Forms.DockStyle.Fill
        Me.vno.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vno.ForeColor = System.Drawing.Color.Red
        Me.vno.Location = New System.Drawing.Point(3, 19)
        Me.vno.Name = "vno"
        Me.vno.Size = New System.Drawing.Size(224, 26)
        Me.vno.TabIndex = 52
        Me.vno.Text = "vno"
        Me.vno.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cms
        '
        Me.cms.Name = "cms"
        Me.cms.Size = New System.Drawing.Size(61, 4)
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn1.FillWeight = 35.0!
        Me.DataGridViewTextBoxColumn1.HeaderText = "amount"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 120
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn2.FillWeight = 30.0!
        Me.DataGridViewTextBoxColumn2.HeaderText = "count"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 45
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn3.FillWeight = 45.0!
        Me.DataGridViewTextBoxColumn3.HeaderText = "amount"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 120
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn4.FillWeight = 35.0!
        Me.DataGridViewTextBoxColumn4.HeaderText = "count"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 60
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn5.FillWeight = 25.0!
        Me.DataGridViewTextBoxColumn5.HeaderText = "count"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 45
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn6.FillWeight = 45.0!
        Me.DataGridViewTextBoxColumn6.HeaderText = "balance"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn6.Width = 117
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn7.FillWeight = 150.0!
        Me.DataGridViewTextBoxColumn7.HeaderText = "Particular"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 110
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn8.HeaderText = "Amount"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'camount
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        Me.camount.DefaultCellStyle = DataGridViewCellStyle14
        Me.camount.FillWeight = 35.0!
        Me.camount.HeaderText = "Amount"
        Me.camount.Name = "camount"
        Me.camount.ReadOnly = True
        '
        'ccount
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        Me.ccount.DefaultCellStyle = DataGridViewCellStyle15
        Me.ccount.FillWeight = 25.0!
        Me.ccount.HeaderText = "Count"
        Me.ccount.Name = "ccount"
        '
        'cbalance
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.cbalance.DefaultCellStyle = DataGridViewCellStyle16
        Me.cbalance.FillWeight = 45.0!
        Me.cbalance.HeaderText = "Balance"
        Me.cbalance.Name = "cbalance"
        Me.cbalance.ReadOnly = True
        Me.cbalance.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'GParticular
        '
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        Me.GParticular.DefaultCellStyle = DataGridViewCellStyle28
        Me.GParticular.FillWeight = 150.0!
        Me.GParticular.HeaderText = "Particular"
        Me.GParticular.Name = "GParticular"
        Me.GParticular.ReadOnly = True
        Me.GParticular.Width = 110
        '
        'GBalance
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GBalance.DefaultCellStyle = DataGridViewCellStyle22
        Me.GBalance.HeaderText = "Amount"
        Me.GBalance.Name = "GBalance"
        Me.GBalance.ReadOnly = True
        Me.GBalance.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'oamount
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        Me.oamount.DefaultCellStyle = DataGridViewCellStyle21
        Me.oamount.FillWeight = 35.0!
        Me.oamount.HeaderText = "Amount"
        Me.oamount.Name = "oamount"
        Me.oamount.ReadOnly = True
        '
        'ocount
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        Me.ocount.DefaultCellStyle = DataGridViewCellStyle23
        Me.ocount.FillWeight = 30.0!
        Me.ocount.HeaderText = "Count"
        Me.ocount.Name = "ocount"
        '
        'obalance
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        Me.obalance.DefaultCellStyle = DataGridViewCellStyle10
        Me.obalance.FillWeight = 45.0!
        Me.obalance.HeaderText = "Balance"
        Me.obalance.Name = "obalance"
        Me.obalance.ReadOnly = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Panel16)
        Me.Panel4.Controls.Add(Me.Panel17)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(3, 278)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(211, 53)
        Me.Panel4.TabIndex = 99
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.LAdvanceRec)
        Me.Panel16.Controls.Add(Me.Label18)
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel16.Location = New System.Drawing.Point(0, 26)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(211, 27)
        Me.Panel16.TabIndex = 1
        '
        'LAdvanceRec
        '
        Me.LAdvanceRec.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LAdvanceRec.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LAdvanceRec.ForeColor = System.Drawing.Color.Red
        Me.LAdvanceRec.Location = New System.Drawing.Point(111, 0)
        Me.LAdvanceRec.Name = "LAdvanceRec"
        Me.LAdvanceRec.Size = New System.Drawing.Size(100, 27)
        Me.LAdvanceRec.TabIndex = 54
        Me.LAdvanceRec.Text = "0.00"
        Me.LAdvanceRec.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label18.ForeColor = System.Drawing.Color.Blue
        Me.Label18.Location = New System.Drawing.Point(0, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(111, 27)
        Me.Label18.TabIndex = 53
        Me.Label18.Text = "Adv.Receipt"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.LAdvancePay)
        Me.Panel17.Controls.Add(Me.Label20)
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel17.Location = New System.Drawing.Point(0, 0)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(211, 26)
        Me.Panel17.TabIndex = 0
        '
        'LAdvancePay
        '
        Me.LAdvancePay.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LAdvancePay.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LAdvancePay.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LAdvancePay.Location = New System.Drawing.Point(111, 0)
        Me.LAdvancePay.Name = "LAdvancePay"
        Me.LAdvancePay.Size = New System.Drawing.Size(100, 26)
        Me.LAdvancePay.TabIndex = 54
        Me.LAdvancePay.Text = "0.00"
        Me.LAdvancePay.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label20.ForeColor = System.Drawing.Color.Blue
        Me.Label20.Location = New System.Drawing.Point(0, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(111, 26)
        Me.Label20.TabIndex = 53
        Me.Label20.Text = "Adv. Payment"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel36
        '
        Me.Panel36.Controls.Add(Me.cbbalance)
        Me.Panel36.Controls.Add(Me.Label7)
        Me.Panel36.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel36.Location = New System.Drawing.Point(3, 331)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(211, 26)
        Me.Panel36.TabIndex = 100
        '
        'cbbalance
        '
        Me.cbbalance.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbbalance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbbalance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cbbalance.Location = New System.Drawing.Point(111, 0)
        Me.cbbalance.Name = "cbbalance"
        Me.cbbalance.Size = New System.Drawing.Size(100, 26)
        Me.cbbalance.TabIndex = 52
        Me.cbbalance.Text = "0.00"
        Me.cbbalance.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.Location = New System.Drawing.Point(0, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(111, 26)
        Me.Label7.TabIndex = 51
        Me.Label7.Text = "balance"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel32
        '
        Me.Panel32.Controls.Add(Me.Panel11)
        Me.Panel32.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel32.Location = New System.Drawing.Point(3, 357)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(211, 26)
        Me.Panel32.TabIndex = 101
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.copeningcash)
        Me.Panel11.Controls.Add(Me.Label57)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel11.Location = New System.Drawing.Point(0, 0)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(211, 26)
        Me.Panel11.TabIndex = 0
        '
        'copeningcash
        '
        Me.copeningcash.Dock = System.Windows.Forms.DockStyle.Fill
        Me.copeningcash.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.copeningcash.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.copeningcash.Location = New System.Drawing.Point(111, 0)
        Me.copeningcash.Name = "copeningcash"
        Me.copeningcash.Size = New System.Drawing.Size(100, 26)
        Me.copeningcash.TabIndex = 54
        Me.copeningcash.Text = "0.00"
        Me.copeningcash.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label57
        '
        Me.Label57.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label57.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label57.ForeColor = System.Drawing.Color.Blue
        Me.Label57.Location = New System.Drawing.Point(0, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(111, 26)
        Me.Label57.TabIndex = 53
        Me.Label57.Text = "opening cash"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.Panel15.Controls.Add(Me.Label16)
        Me.Panel15.Controls.Add(Me.ctodayvoucher)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel15.Location = New System.Drawing.Point(3, 561)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(211, 26)
        Me.Panel15.TabIndex = 109
        '
        'Label16
        '
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label16.ForeColor = System.Drawing.Color.Blue
        Me.Label16.Location = New System.Drawing.Point(0, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(111, 26)
        Me.Label16.TabIndex = 54
        Me.Label16.Text = "today voucher"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ctodayvoucher
        '
        Me.ctodayvoucher.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ctodayvoucher.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctodayvoucher.ForeColor = System.Drawing.Color.Red
        Me.ctodayvoucher.Location = New System.Drawing.Point(0, 0)
        Me.ctodayvoucher.Name = "ctodayvoucher"
        Me.ctodayvoucher.Size = New System.Drawing.Size(211, 26)
        Me.ctodayvoucher.TabIndex = 53
        Me.ctodayvoucher.Text = "0.00"
        Me.ctodayvoucher.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.OldLace
        Me.Panel14.Controls.Add(Me.Label15)
        Me.Panel14.Controls.Add(Me.ctodaycredit)
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel14.Location = New System.Drawing.Point(3, 535)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(211, 26)
        Me.Panel14.TabIndex = 108
        '
        'Label15
        '
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label15.ForeColor = System.Drawing.Color.Blue
        Me.Label15.Location = New System.Drawing.Point(0, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(111, 26)
        Me.Label15.TabIndex = 54
        Me.Label15.Text = "today credit"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ctodaycredit
        '
        Me.ctodaycredit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ctodaycredit.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctodaycredit.ForeColor = System.Drawing.Color.Red
        Me.ctodaycredit.Location = New System.Drawing.Point(0, 0)
        Me.ctodaycredit.Name = "ctodaycredit"
        Me.ctodaycredit.Size = New System.Drawing.Size(211, 26)
        Me.ctodaycredit.TabIndex = 53
        Me.ctodaycredit.Text = "0.00"
        Me.ctodaycredit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.MistyRose
        Me.Panel13.Controls.Add(Me.Label4)
        Me.Panel13.Controls.Add(Me.ctodaycard)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel13.Location = New System.Drawing.Point(3, 509)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(211, 26)
        Me.Panel13.TabIndex = 107
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(111, 26)
        Me.Label4.TabIndex = 54
        Me.Label4.Text = "today card"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ctodaycard
        '
        Me.ctodaycard.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ctodaycard.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctodaycard.ForeColor = System.Drawing.Color.Red
        Me.ctodaycard.Location = New System.Drawing.Point(0, 0)
        Me.ctodaycard.Name = "ctodaycard"
        Me.ctodaycard.Size = New System.Drawing.Size(211, 26)
        Me.ctodaycard.TabIndex = 53
        Me.ctodaycard.Text = "0.00"
        Me.ctodaycard.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel30
        '
        Me.Panel30.BackColor = System.Drawing.Color.LightYellow
        Me.Panel30.Controls.Add(Me.Label11)
        Me.Panel30.Controls.Add(Me.ctodaycash)
        Me.Panel30.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel30.Location = New System.Drawing.Point(3, 483)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(211, 26)
        Me.Panel30.TabIndex = 106
        '
        'Label11
        '
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label11.ForeColor = System.Drawing.Color.Blue
        Me.Label11.Location = New System.Drawing.Point(0, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(111, 26)
        Me.Label11.TabIndex = 54
        Me.Label11.Text = "today cash"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ctodaycash
        '
        Me.ctodaycash.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ctodaycash.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctodaycash.ForeColor = System.Drawing.Color.Red
        Me.ctodaycash.Location = New System.Drawing.Point(0, 0)
        Me.ctodaycash.Name = "ctodaycash"
        Me.ctodaycash.Size = New System.Drawing.Size(211, 26)
        Me.ctodaycash.TabIndex = 53
        Me.ctodaycash.Text = "0.00"
        Me.ctodaycash.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel31
        '
        Me.Panel31.Controls.Add(Me.Label52)
        Me.Panel31.Controls.Add(Me.cshortage)
        Me.Panel31.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel31.Location = New System.Drawing.Point(3, 457)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(211, 26)
        Me.Panel31.TabIndex = 105
        '
        'Label52
        '
        Me.Label52.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label52.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label52.ForeColor = System.Drawing.Color.Blue
        Me.Label52.Location = New System.Drawing.Point(0, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(111, 26)
        Me.Label52.TabIndex = 54
        Me.Label52.Text = "shortage"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cshortage
        '
        Me.cshortage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cshortage.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.cshortage.ForeColor = System.Drawing.Color.Brown
        Me.cshortage.Location = New System.Drawing.Point(0, 0)
        Me.cshortage.Name = "cshortage"
        Me.cshortage.Size = New System.Drawing.Size(211, 26)
        Me.cshortage.TabIndex = 53
        Me.cshortage.Text = "0.00"
        Me.cshortage.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel37
        '
        Me.Panel37.Controls.Add(Me.Label54)
        Me.Panel37.Controls.Add(Me.cexcess)
        Me.Panel37.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel37.Location = New System.Drawing.Point(3, 434)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(211, 23)
        Me.Panel37.TabIndex = 104
        '
        'Label54
        '
        Me.Label54.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label54.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label54.ForeColor = System.Drawing.Color.Blue
        Me.Label54.Location = New System.Drawing.Point(0, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(111, 23)
        Me.Label54.TabIndex = 55
        Me.Label54.Text = "excess"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cexcess
        '
        Me.cexcess.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cexcess.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.cexcess.ForeColor = System.Drawing.Color.Green
        Me.cexcess.Location = New System.Drawing.Point(0, 0)
        Me.cexcess.Name = "cexcess"
        Me.cexcess.Size = New System.Drawing.Size(211, 23)
        Me.cexcess.TabIndex = 54
        Me.cexcess.Text = "0.00"
        Me.cexcess.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel33
        '
        Me.Panel33.Controls.Add(Me.cclosingcash)
        Me.Panel33.Controls.Add(Me.Label59)
        Me.Panel33.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel33.Location = New System.Drawing.Point(3, 408)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(211, 26)
        Me.Panel33.TabIndex = 103
        '
        'cclosingcash
        '
        Me.cclosingcash.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cclosingcash.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.cclosingcash.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cclosingcash.Location = New System.Drawing.Point(111, 0)
        Me.cclosingcash.Name = "cclosingcash"
        Me.cclosingcash.Size = New System.Drawing.Size(100, 26)
        Me.cclosingcash.TabIndex = 52
        Me.cclosingcash.Text = "0.00"
        Me.cclosingcash.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label59
        '
        Me.Label59.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label59.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label59.ForeColor = System.Drawing.Color.Blue
        Me.Label59.Location = New System.Drawing.Point(0, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(111, 26)
        Me.Label59.TabIndex = 51
        Me.Label59.Text = "closing cash"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.Panel18)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel12.Location = New System.Drawing.Point(3, 383)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(211, 25)
        Me.Panel12.TabIndex = 102
        '
        'Panel18
        '
        Me.Panel18.Controls.Add(Me.lactuatlcash)
        Me.Panel18.Controls.Add(Me.Label13)
        Me.Panel18.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel18.Location = New System.Drawing.Point(0, 0)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(211, 27)
        Me.Panel18.TabIndex = 2
        '
        'lactuatlcash
        '
        Me.lactuatlcash.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lactuatlcash.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lactuatlcash.ForeColor = System.Drawing.Color.Red
        Me.lactuatlcash.Location = New System.Drawing.Point(111, 0)
        Me.lactuatlcash.Name = "lactuatlcash"
        Me.lactuatlcash.Size = New System.Drawing.Size(100, 27)
        Me.lactuatlcash.TabIndex = 54
        Me.lactuatlcash.Text = "0.00"
        Me.lactuatlcash.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label13.ForeColor = System.Drawing.Color.Blue
        Me.Label13.Location = New System.Drawing.Point(0, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(111, 27)
        Me.Label13.TabIndex = 53
        Me.Label13.Text = "actual cash"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DAYCASH
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(897, 650)
        Me.Controls.Add(Me.Panel22)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DAYCASH"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Panel5.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.goPEN.ResumeLayout(False)
        CType(Me.odgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.Panel34.ResumeLayout(False)
        Me.Panel35.ResumeLayout(False)
        Me.Panel28.ResumeLayout(False)
        Me.Panel29.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.tdgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel22.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GCLOSE.ResumeLayout(False)
        CType(Me.cdgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.Panel17.ResumeLayout(False)
        Me.Panel36.ResumeLayout(False)
        Me.Panel32.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel30.ResumeLayout(False)
        Me.Panel31.ResumeLayout(False)
        Me.Panel37.ResumeLayout(False)
        Me.Panel33.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel18.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
