Partial Class frmAddCustomer
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TabPane1 = New DevExpress.XtraBars.Navigation.TabPane()
        Me.Account = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.Panel3 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl10 = New DevExpress.XtraEditors.PanelControl()
        Me.LAcctype = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.Status = New DevExpress.XtraEditors.ToggleSwitch()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.TMarriagedate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.TBirthdate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.Panel13 = New DevExpress.XtraEditors.PanelControl()
        Me.Phone2txt = New DevExpress.XtraEditors.TextEdit()
        Me.Label12 = New DevExpress.XtraEditors.LabelControl()
        Me.Panel15 = New DevExpress.XtraEditors.PanelControl()
        Me.PanNotxt = New DevExpress.XtraEditors.TextEdit()
        Me.Label14 = New DevExpress.XtraEditors.LabelControl()
        Me.Panel14 = New DevExpress.XtraEditors.PanelControl()
        Me.AadharNotxt = New DevExpress.XtraEditors.TextEdit()
        Me.Label13 = New DevExpress.XtraEditors.LabelControl()
        Me.Panel12 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.TComPerson = New DevExpress.XtraEditors.TextEdit()
        Me.Emailidtxt = New DevExpress.XtraEditors.TextEdit()
        Me.Label11 = New DevExpress.XtraEditors.LabelControl()
        Me.Panel11 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.TCommission = New DevExpress.XtraEditors.TextEdit()
        Me.Banktxt = New DevExpress.XtraEditors.TextEdit()
        Me.Label10 = New DevExpress.XtraEditors.LabelControl()
        Me.Panel10 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.TPRICETYPE = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Registnotxt = New DevExpress.XtraEditors.TextEdit()
        Me.Label9 = New DevExpress.XtraEditors.LabelControl()
        Me.Panel9 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.TDueDays = New DevExpress.XtraEditors.TextEdit()
        Me.Creditlimittxt = New DevExpress.XtraEditors.TextEdit()
        Me.Label8 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl9 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.Countrytxt = New DevExpress.XtraEditors.TextEdit()
        Me.StateTxt = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.Panel8 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.PINTxt = New DevExpress.XtraEditors.TextEdit()
        Me.CityTxt = New Tamiltxt()
        Me.Label7 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl8 = New DevExpress.XtraEditors.PanelControl()
        Me.Address2Txt = New Tamiltxt()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.Panel7 = New DevExpress.XtraEditors.PanelControl()
        Me.Address1Txt = New Tamiltxt()
        Me.Label6 = New DevExpress.XtraEditors.LabelControl()
        Me.PDescription = New DevExpress.XtraEditors.PanelControl()
        Me.Description = New Tamiltxt()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.Panel6 = New DevExpress.XtraEditors.PanelControl()
        Me.Phone1txt = New DevExpress.XtraEditors.TextEdit()
        Me.Label5 = New DevExpress.XtraEditors.LabelControl()
        Me.Panel5 = New DevExpress.XtraEditors.PanelControl()
        Me.Parenttxt = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Label4 = New DevExpress.XtraEditors.LabelControl()
        Me.Panel2 = New DevExpress.XtraEditors.PanelControl()
        Me.TCategory = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.Shortnametxt = New DevExpress.XtraEditors.TextEdit()
        Me.Label2 = New DevExpress.XtraEditors.LabelControl()
        Me.Panel4 = New DevExpress.XtraEditors.PanelControl()
        Me.Fullnametxt = New DevExpress.XtraEditors.TextEdit()
        Me.Label3 = New DevExpress.XtraEditors.LabelControl()
        Me.Salary = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.PanelControl7 = New DevExpress.XtraEditors.PanelControl()
        Me.regularbata = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.basicsalary = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.releavedate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.job4 = New DevExpress.XtraEditors.TimeEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.job3 = New DevExpress.XtraEditors.TimeEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.job2 = New DevExpress.XtraEditors.TimeEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.job1 = New DevExpress.XtraEditors.TimeEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.joindate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.Cancel_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PCDescription = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabPane1.SuspendLayout()
        Me.Account.SuspendLayout()
        CType(Me.Panel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.PanelControl10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl10.SuspendLayout()
        CType(Me.Status.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.TMarriagedate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TMarriagedate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.TBirthdate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBirthdate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel13.SuspendLayout()
        CType(Me.Phone2txt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel15.SuspendLayout()
        CType(Me.PanNotxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel14.SuspendLayout()
        CType(Me.AadharNotxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel12.SuspendLayout()
        CType(Me.TComPerson.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Emailidtxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel11.SuspendLayout()
        CType(Me.TCommission.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Banktxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel10.SuspendLayout()
        CType(Me.TPRICETYPE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Registnotxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        CType(Me.TDueDays.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Creditlimittxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl9.SuspendLayout()
        CType(Me.Countrytxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StateTxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        CType(Me.PINTxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CityTxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl8.SuspendLayout()
        CType(Me.Address2Txt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        CType(Me.Address1Txt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PDescription.SuspendLayout()
        CType(Me.Description.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.Phone1txt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.Parenttxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.TCategory.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Shortnametxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.Fullnametxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Salary.SuspendLayout()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl7.SuspendLayout()
        CType(Me.regularbata.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.basicsalary.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.releavedate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.releavedate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.job4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.job3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.job2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.job1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.joindate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.joindate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabPane1
        '
        Me.TabPane1.Controls.Add(Me.Account)
        Me.TabPane1.Controls.Add(Me.Salary)
        Me.TabPane1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TabPane1.Location = New System.Drawing.Point(5, 5)
        Me.TabPane1.Name = "TabPane1"
        Me.TabPane1.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.Account, Me.Salary})
        Me.TabPane1.RegularSize = New System.Drawing.Size(533, 626)
        Me.TabPane1.SelectedPage = Me.Account
        Me.TabPane1.SelectedPageIndex = 0
        Me.TabPane1.Size = New System.Drawing.Size(533, 626)
        Me.TabPane1.TabIndex = 7
        Me.TabPane1.Text = "Staff"
        '
        'Account
        '
        Me.Account.Caption = "Account"
        Me.Account.Controls.Add(Me.Panel3)
        Me.Account.Name = "Account"
        Me.Account.Size = New System.Drawing.Size(515, 581)
        '
        'Panel3
        '
        Me.Panel3.Appearance.BackColor = System.Drawing.Color.White
        Me.Panel3.Appearance.Options.UseBackColor = True
        Me.Panel3.Controls.Add(Me.PanelControl10)
        Me.Panel3.Controls.Add(Me.PanelControl2)
        Me.Panel3.Controls.Add(Me.PanelControl1)
        Me.Panel3.Controls.Add(Me.Panel13)
        Me.Panel3.Controls.Add(Me.Panel15)
        Me.Panel3.Controls.Add(Me.Panel14)
        Me.Panel3.Controls.Add(Me.Panel12)
        Me.Panel3.Controls.Add(Me.Panel11)
        Me.Panel3.Controls.Add(Me.Panel10)
        Me.Panel3.Controls.Add(Me.Panel9)
        Me.Panel3.Controls.Add(Me.PanelControl9)
        Me.Panel3.Controls.Add(Me.Panel8)
        Me.Panel3.Controls.Add(Me.PanelControl8)
        Me.Panel3.Controls.Add(Me.Panel7)
        Me.Panel3.Controls.Add(Me.PDescription)
        Me.Panel3.Controls.Add(Me.Panel6)
        Me.Panel3.Controls.Add(Me.Panel5)
        Me.Panel3.Controls.Add(Me.Panel2)
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(515, 581)
        Me.Panel3.TabIndex = 7
        '
        'PanelControl10
        '
        Me.PanelControl10.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl10.Controls.Add(Me.LAcctype)
        Me.PanelControl10.Controls.Add(Me.LabelControl21)
        Me.PanelControl10.Controls.Add(Me.Status)
        Me.PanelControl10.Controls.Add(Me.LabelControl19)
        Me.PanelControl10.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl10.Location = New System.Drawing.Point(2, 542)
        Me.PanelControl10.Name = "PanelControl10"
        Me.PanelControl10.Padding = New System.Windows.Forms.Padding(2)
        Me.PanelControl10.Size = New System.Drawing.Size(511, 30)
        Me.PanelControl10.TabIndex = 103
        '
        'LAcctype
        '
        Me.LAcctype.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LAcctype.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LAcctype.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LAcctype.Dock = System.Windows.Forms.DockStyle.Left
        Me.LAcctype.Location = New System.Drawing.Point(102, 2)
        Me.LAcctype.Name = "LAcctype"
        Me.LAcctype.Size = New System.Drawing.Size(205, 26)
        Me.LAcctype.TabIndex = 9
        Me.LAcctype.Text = "Account Type"
        '
        'LabelControl21
        '
        Me.LabelControl21.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl21.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl21.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl21.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl21.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(100, 26)
        Me.LabelControl21.TabIndex = 8
        Me.LabelControl21.Text = "Account Type"
        '
        'Status
        '
        Me.Status.Dock = System.Windows.Forms.DockStyle.Right
        Me.Status.EditValue = True
        Me.Status.Location = New System.Drawing.Point(313, 2)
        Me.Status.Name = "Status"
        Me.Status.Properties.OffText = "Off"
        Me.Status.Properties.OnText = "On"
        Me.Status.Size = New System.Drawing.Size(96, 26)
        Me.Status.TabIndex = 7
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl19.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl19.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl19.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl19.Location = New System.Drawing.Point(409, 2)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(100, 26)
        Me.LabelControl19.TabIndex = 6
        Me.LabelControl19.Text = "Status"
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.TMarriagedate)
        Me.PanelControl2.Controls.Add(Me.LabelControl2)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(2, 512)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Padding = New System.Windows.Forms.Padding(2)
        Me.PanelControl2.Size = New System.Drawing.Size(511, 30)
        Me.PanelControl2.TabIndex = 102
        '
        'TMarriagedate
        '
        Me.TMarriagedate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TMarriagedate.EditValue = Nothing
        Me.TMarriagedate.Location = New System.Drawing.Point(102, 2)
        Me.TMarriagedate.Name = "TMarriagedate"
        Me.TMarriagedate.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.TMarriagedate.Properties.Appearance.Options.UseFont = True
        Me.TMarriagedate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TMarriagedate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TMarriagedate.Size = New System.Drawing.Size(407, 24)
        Me.TMarriagedate.TabIndex = 0
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl2.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(100, 26)
        Me.LabelControl2.TabIndex = 6
        Me.LabelControl2.Text = "Marriage Date"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.TBirthdate)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(2, 482)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Padding = New System.Windows.Forms.Padding(2)
        Me.PanelControl1.Size = New System.Drawing.Size(511, 30)
        Me.PanelControl1.TabIndex = 101
        '
        'TBirthdate
        '
        Me.TBirthdate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBirthdate.EditValue = Nothing
        Me.TBirthdate.Location = New System.Drawing.Point(102, 2)
        Me.TBirthdate.Name = "TBirthdate"
        Me.TBirthdate.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.TBirthdate.Properties.Appearance.Options.UseFont = True
        Me.TBirthdate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TBirthdate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TBirthdate.Size = New System.Drawing.Size(407, 24)
        Me.TBirthdate.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl1.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(100, 26)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Text = "Birth Date"
        '
        'Panel13
        '
        Me.Panel13.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel13.Controls.Add(Me.Phone2txt)
        Me.Panel13.Controls.Add(Me.Label12)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel13.Location = New System.Drawing.Point(2, 452)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel13.Size = New System.Drawing.Size(511, 30)
        Me.Panel13.TabIndex = 100
        '
        'Phone2txt
        '
        Me.Phone2txt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Phone2txt.Location = New System.Drawing.Point(102, 2)
        Me.Phone2txt.Name = "Phone2txt"
        Me.Phone2txt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Phone2txt.Properties.Appearance.Options.UseFont = True
        Me.Phone2txt.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.Phone2txt.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Phone2txt.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.Phone2txt.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.Phone2txt.Properties.AppearanceFocused.Options.UseFont = True
        Me.Phone2txt.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.Phone2txt.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.Phone2txt.Size = New System.Drawing.Size(407, 26)
        Me.Phone2txt.TabIndex = 0
        '
        'Label12
        '
        Me.Label12.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Label12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label12.Location = New System.Drawing.Point(2, 2)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(100, 26)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "Second Phone"
        '
        'Panel15
        '
        Me.Panel15.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel15.Controls.Add(Me.PanNotxt)
        Me.Panel15.Controls.Add(Me.Label14)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel15.Location = New System.Drawing.Point(2, 422)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel15.Size = New System.Drawing.Size(511, 30)
        Me.Panel15.TabIndex = 99
        '
        'PanNotxt
        '
        Me.PanNotxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanNotxt.Location = New System.Drawing.Point(102, 2)
        Me.PanNotxt.Name = "PanNotxt"
        Me.PanNotxt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanNotxt.Properties.Appearance.Options.UseFont = True
        Me.PanNotxt.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.PanNotxt.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanNotxt.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.PanNotxt.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.PanNotxt.Properties.AppearanceFocused.Options.UseFont = True
        Me.PanNotxt.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.PanNotxt.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.PanNotxt.Size = New System.Drawing.Size(407, 26)
        Me.PanNotxt.TabIndex = 0
        '
        'Label14
        '
        Me.Label14.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Label14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label14.Location = New System.Drawing.Point(2, 2)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(100, 26)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "PAN No"
        '
        'Panel14
        '
        Me.Panel14.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel14.Controls.Add(Me.AadharNotxt)
        Me.Panel14.Controls.Add(Me.Label13)
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel14.Location = New System.Drawing.Point(2, 392)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel14.Size = New System.Drawing.Size(511, 30)
        Me.Panel14.TabIndex = 98
        '
        'AadharNotxt
        '
        Me.AadharNotxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AadharNotxt.Location = New System.Drawing.Point(102, 2)
        Me.AadharNotxt.Name = "AadharNotxt"
        Me.AadharNotxt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AadharNotxt.Properties.Appearance.Options.UseFont = True
        Me.AadharNotxt.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.AadharNotxt.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AadharNotxt.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.AadharNotxt.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.AadharNotxt.Properties.AppearanceFocused.Options.UseFont = True
        Me.AadharNotxt.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.AadharNotxt.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.AadharNotxt.Size = New System.Drawing.Size(407, 26)
        Me.AadharNotxt.TabIndex = 0
        '
        'Label13
        '
        Me.Label13.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Label13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label13.Location = New System.Drawing.Point(2, 2)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(100, 26)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "Aadhar No"
        '
        'Panel12
        '
        Me.Panel12.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel12.Controls.Add(Me.LabelControl18)
        Me.Panel12.Controls.Add(Me.TComPerson)
        Me.Panel12.Controls.Add(Me.Emailidtxt)
        Me.Panel12.Controls.Add(Me.Label11)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel12.Location = New System.Drawing.Point(2, 362)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel12.Size = New System.Drawing.Size(511, 30)
        Me.Panel12.TabIndex = 97
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl18.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl18.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl18.Location = New System.Drawing.Point(310, 2)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(76, 26)
        Me.LabelControl18.TabIndex = 15
        Me.LabelControl18.Text = "Com Person:"
        '
        'TComPerson
        '
        Me.TComPerson.Dock = System.Windows.Forms.DockStyle.Right
        Me.TComPerson.Location = New System.Drawing.Point(386, 2)
        Me.TComPerson.Name = "TComPerson"
        Me.TComPerson.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TComPerson.Properties.Appearance.Options.UseFont = True
        Me.TComPerson.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.TComPerson.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TComPerson.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.TComPerson.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.TComPerson.Properties.AppearanceFocused.Options.UseFont = True
        Me.TComPerson.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.TComPerson.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.TComPerson.Size = New System.Drawing.Size(123, 26)
        Me.TComPerson.TabIndex = 14
        '
        'Emailidtxt
        '
        Me.Emailidtxt.Dock = System.Windows.Forms.DockStyle.Left
        Me.Emailidtxt.Location = New System.Drawing.Point(102, 2)
        Me.Emailidtxt.Name = "Emailidtxt"
        Me.Emailidtxt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Emailidtxt.Properties.Appearance.Options.UseFont = True
        Me.Emailidtxt.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.Emailidtxt.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Emailidtxt.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.Emailidtxt.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.Emailidtxt.Properties.AppearanceFocused.Options.UseFont = True
        Me.Emailidtxt.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.Emailidtxt.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.Emailidtxt.Size = New System.Drawing.Size(209, 26)
        Me.Emailidtxt.TabIndex = 0
        '
        'Label11
        '
        Me.Label11.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Label11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label11.Location = New System.Drawing.Point(2, 2)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 26)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "EMail ID"
        '
        'Panel11
        '
        Me.Panel11.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel11.Controls.Add(Me.LabelControl17)
        Me.Panel11.Controls.Add(Me.TCommission)
        Me.Panel11.Controls.Add(Me.Banktxt)
        Me.Panel11.Controls.Add(Me.Label10)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel11.Location = New System.Drawing.Point(2, 332)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel11.Size = New System.Drawing.Size(511, 30)
        Me.Panel11.TabIndex = 96
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl17.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl17.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl17.Location = New System.Drawing.Point(310, 2)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(76, 26)
        Me.LabelControl17.TabIndex = 13
        Me.LabelControl17.Text = "Commission:"
        '
        'TCommission
        '
        Me.TCommission.Dock = System.Windows.Forms.DockStyle.Right
        Me.TCommission.Location = New System.Drawing.Point(386, 2)
        Me.TCommission.Name = "TCommission"
        Me.TCommission.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TCommission.Properties.Appearance.Options.UseFont = True
        Me.TCommission.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.TCommission.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TCommission.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.TCommission.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.TCommission.Properties.AppearanceFocused.Options.UseFont = True
        Me.TCommission.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.TCommission.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.TCommission.Size = New System.Drawing.Size(123, 26)
        Me.TCommission.TabIndex = 12
        '
        'Banktxt
        '
        Me.Banktxt.Dock = System.Windows.Forms.DockStyle.Left
        Me.Banktxt.Location = New System.Drawing.Point(102, 2)
        Me.Banktxt.Name = "Banktxt"
        Me.Banktxt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Banktxt.Properties.Appearance.Options.UseFont = True
        Me.Banktxt.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.Banktxt.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Banktxt.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.Banktxt.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.Banktxt.Properties.AppearanceFocused.Options.UseFont = True
        Me.Banktxt.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.Banktxt.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.Banktxt.Size = New System.Drawing.Size(209, 26)
        Me.Banktxt.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Label10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label10.Location = New System.Drawing.Point(2, 2)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(100, 26)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Bank Account"
        '
        'Panel10
        '
        Me.Panel10.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel10.Controls.Add(Me.LabelControl16)
        Me.Panel10.Controls.Add(Me.TPRICETYPE)
        Me.Panel10.Controls.Add(Me.Registnotxt)
        Me.Panel10.Controls.Add(Me.Label9)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Location = New System.Drawing.Point(2, 302)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel10.Size = New System.Drawing.Size(511, 30)
        Me.Panel10.TabIndex = 95
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl16.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl16.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl16.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl16.Location = New System.Drawing.Point(318, 2)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(68, 26)
        Me.LabelControl16.TabIndex = 9
        Me.LabelControl16.Text = "Price List :"
        '
        'TPRICETYPE
        '
        Me.TPRICETYPE.Dock = System.Windows.Forms.DockStyle.Right
        Me.TPRICETYPE.EditValue = "STANDARD"
        Me.TPRICETYPE.Location = New System.Drawing.Point(386, 2)
        Me.TPRICETYPE.Name = "TPRICETYPE"
        Me.TPRICETYPE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.TPRICETYPE.Properties.Appearance.Options.UseFont = True
        Me.TPRICETYPE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TPRICETYPE.Properties.DisplayFormat.FormatString = "d"
        Me.TPRICETYPE.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.TPRICETYPE.Properties.EditFormat.FormatString = "d"
        Me.TPRICETYPE.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.TPRICETYPE.Properties.Items.AddRange(New Object() {"STANDARD", "PRICE1", "PRICE2", "PRICE3"})
        Me.TPRICETYPE.Size = New System.Drawing.Size(123, 24)
        Me.TPRICETYPE.TabIndex = 10
        '
        'Registnotxt
        '
        Me.Registnotxt.Dock = System.Windows.Forms.DockStyle.Left
        Me.Registnotxt.Location = New System.Drawing.Point(102, 2)
        Me.Registnotxt.Name = "Registnotxt"
        Me.Registnotxt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Registnotxt.Properties.Appearance.Options.UseFont = True
        Me.Registnotxt.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.Registnotxt.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Registnotxt.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.Registnotxt.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.Registnotxt.Properties.AppearanceFocused.Options.UseFont = True
        Me.Registnotxt.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.Registnotxt.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.Registnotxt.Size = New System.Drawing.Size(209, 26)
        Me.Registnotxt.TabIndex = 0
        '
        'Label9
        '
        Me.Label9.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Label9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label9.Location = New System.Drawing.Point(2, 2)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(100, 26)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "GST No"
        '
        'Panel9
        '
        Me.Panel9.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel9.Controls.Add(Me.LabelControl20)
        Me.Panel9.Controls.Add(Me.TDueDays)
        Me.Panel9.Controls.Add(Me.Creditlimittxt)
        Me.Panel9.Controls.Add(Me.Label8)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(2, 272)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel9.Size = New System.Drawing.Size(511, 30)
        Me.Panel9.TabIndex = 94
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl20.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl20.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl20.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl20.Location = New System.Drawing.Point(310, 2)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(76, 26)
        Me.LabelControl20.TabIndex = 17
        Me.LabelControl20.Text = "Credit Days:"
        '
        'TDueDays
        '
        Me.TDueDays.Dock = System.Windows.Forms.DockStyle.Right
        Me.TDueDays.Location = New System.Drawing.Point(386, 2)
        Me.TDueDays.Name = "TDueDays"
        Me.TDueDays.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TDueDays.Properties.Appearance.Options.UseFont = True
        Me.TDueDays.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.TDueDays.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TDueDays.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.TDueDays.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.TDueDays.Properties.AppearanceFocused.Options.UseFont = True
        Me.TDueDays.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.TDueDays.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.TDueDays.Size = New System.Drawing.Size(123, 26)
        Me.TDueDays.TabIndex = 16
        '
        'Creditlimittxt
        '
        Me.Creditlimittxt.Dock = System.Windows.Forms.DockStyle.Left
        Me.Creditlimittxt.Location = New System.Drawing.Point(102, 2)
        Me.Creditlimittxt.Name = "Creditlimittxt"
        Me.Creditlimittxt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Creditlimittxt.Properties.Appearance.Options.UseFont = True
        Me.Creditlimittxt.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.Creditlimittxt.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Creditlimittxt.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.Creditlimittxt.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.Creditlimittxt.Properties.AppearanceFocused.Options.UseFont = True
        Me.Creditlimittxt.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.Creditlimittxt.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.Creditlimittxt.Size = New System.Drawing.Size(209, 26)
        Me.Creditlimittxt.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Label8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label8.Location = New System.Drawing.Point(2, 2)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 26)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Credit Limit"
        '
        'PanelControl9
        '
        Me.PanelControl9.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl9.Controls.Add(Me.LabelControl13)
        Me.PanelControl9.Controls.Add(Me.Countrytxt)
        Me.PanelControl9.Controls.Add(Me.StateTxt)
        Me.PanelControl9.Controls.Add(Me.LabelControl14)
        Me.PanelControl9.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl9.Location = New System.Drawing.Point(2, 242)
        Me.PanelControl9.Name = "PanelControl9"
        Me.PanelControl9.Padding = New System.Windows.Forms.Padding(2)
        Me.PanelControl9.Size = New System.Drawing.Size(511, 30)
        Me.PanelControl9.TabIndex = 93
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl13.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl13.Location = New System.Drawing.Point(318, 2)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(68, 26)
        Me.LabelControl13.TabIndex = 8
        Me.LabelControl13.Text = "Country :"
        '
        'Countrytxt
        '
        Me.Countrytxt.Dock = System.Windows.Forms.DockStyle.Right
        Me.Countrytxt.EditValue = "India"
        Me.Countrytxt.Location = New System.Drawing.Point(386, 2)
        Me.Countrytxt.Name = "Countrytxt"
        Me.Countrytxt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Countrytxt.Properties.Appearance.Options.UseFont = True
        Me.Countrytxt.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.Countrytxt.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Countrytxt.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.Countrytxt.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.Countrytxt.Properties.AppearanceFocused.Options.UseFont = True
        Me.Countrytxt.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.Countrytxt.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.Countrytxt.Size = New System.Drawing.Size(123, 26)
        Me.Countrytxt.TabIndex = 7
        '
        'StateTxt
        '
        Me.StateTxt.Dock = System.Windows.Forms.DockStyle.Left
        Me.StateTxt.EditValue = "33.TAMIL NADU"
        Me.StateTxt.Location = New System.Drawing.Point(102, 2)
        Me.StateTxt.Name = "StateTxt"
        Me.StateTxt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StateTxt.Properties.Appearance.Options.UseFont = True
        Me.StateTxt.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.StateTxt.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StateTxt.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.StateTxt.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.StateTxt.Properties.AppearanceFocused.Options.UseFont = True
        Me.StateTxt.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.StateTxt.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.StateTxt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StateTxt.Properties.Items.AddRange(New Object() {"Andhra Pradesh", "Arunachal Pradesh", "Assam", "Bihar", "Chhattisgarh", "Goa", "Gujarat", "Haryana", "Himachal Pradesh", "Jharkhand", "Karnataka", "32.Kerala", "Madhya Pradesh", "Maharashtra", "Manipur", "Meghalaya", "Mizoram", "Nagaland", "Odisha", "Punjab", "Rajasthan", "Sikkim", "33.TAMIL NADU", "34.PUDUCHERRY", "Telangana", "Tripura", "Uttar Pradesh", "Uttarakhand", "West Bengal"})
        Me.StateTxt.Size = New System.Drawing.Size(209, 26)
        Me.StateTxt.TabIndex = 0
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl14.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl14.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl14.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(100, 26)
        Me.LabelControl14.TabIndex = 2
        Me.LabelControl14.Text = "State"
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel8.Controls.Add(Me.LabelControl12)
        Me.Panel8.Controls.Add(Me.PINTxt)
        Me.Panel8.Controls.Add(Me.CityTxt)
        Me.Panel8.Controls.Add(Me.Label7)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(2, 212)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel8.Size = New System.Drawing.Size(511, 30)
        Me.Panel8.TabIndex = 92
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl12.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl12.Location = New System.Drawing.Point(311, 2)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(75, 26)
        Me.LabelControl12.TabIndex = 4
        Me.LabelControl12.Text = "Pin :"
        '
        'PINTxt
        '
        Me.PINTxt.Dock = System.Windows.Forms.DockStyle.Right
        Me.PINTxt.Location = New System.Drawing.Point(386, 2)
        Me.PINTxt.Name = "PINTxt"
        Me.PINTxt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PINTxt.Properties.Appearance.Options.UseFont = True
        Me.PINTxt.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.PINTxt.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PINTxt.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.PINTxt.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.PINTxt.Properties.AppearanceFocused.Options.UseFont = True
        Me.PINTxt.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.PINTxt.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.PINTxt.Size = New System.Drawing.Size(123, 26)
        Me.PINTxt.TabIndex = 1
        '
        'CityTxt
        '
        Me.CityTxt.Dock = System.Windows.Forms.DockStyle.Left
        Me.CityTxt.Location = New System.Drawing.Point(102, 2)
        Me.CityTxt.Name = "CityTxt"
        Me.CityTxt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CityTxt.Properties.Appearance.Options.UseFont = True
        Me.CityTxt.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.CityTxt.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CityTxt.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.CityTxt.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.CityTxt.Properties.AppearanceFocused.Options.UseFont = True
        Me.CityTxt.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.CityTxt.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.CityTxt.Size = New System.Drawing.Size(209, 26)
        Me.CityTxt.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Label7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label7.Location = New System.Drawing.Point(2, 2)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 26)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "City"
        '
        'PanelControl8
        '
        Me.PanelControl8.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl8.Controls.Add(Me.Address2Txt)
        Me.PanelControl8.Controls.Add(Me.LabelControl11)
        Me.PanelControl8.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl8.Location = New System.Drawing.Point(2, 182)
        Me.PanelControl8.Name = "PanelControl8"
        Me.PanelControl8.Padding = New System.Windows.Forms.Padding(2)
        Me.PanelControl8.Size = New System.Drawing.Size(511, 30)
        Me.PanelControl8.TabIndex = 91
        '
        'Address2Txt
        '
        Me.Address2Txt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Address2Txt.Location = New System.Drawing.Point(102, 2)
        Me.Address2Txt.Name = "Address2Txt"
        Me.Address2Txt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Address2Txt.Properties.Appearance.Options.UseFont = True
        Me.Address2Txt.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.Address2Txt.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Address2Txt.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.Address2Txt.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.Address2Txt.Properties.AppearanceFocused.Options.UseFont = True
        Me.Address2Txt.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.Address2Txt.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.Address2Txt.Size = New System.Drawing.Size(407, 26)
        Me.Address2Txt.TabIndex = 0
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl11.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl11.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(100, 26)
        Me.LabelControl11.TabIndex = 2
        Me.LabelControl11.Text = "Address 2"
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel7.Controls.Add(Me.Address1Txt)
        Me.Panel7.Controls.Add(Me.Label6)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(2, 152)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel7.Size = New System.Drawing.Size(511, 30)
        Me.Panel7.TabIndex = 90
        '
        'Address1Txt
        '
        Me.Address1Txt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Address1Txt.Location = New System.Drawing.Point(102, 2)
        Me.Address1Txt.Name = "Address1Txt"
        Me.Address1Txt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Address1Txt.Properties.Appearance.Options.UseFont = True
        Me.Address1Txt.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.Address1Txt.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Address1Txt.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.Address1Txt.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.Address1Txt.Properties.AppearanceFocused.Options.UseFont = True
        Me.Address1Txt.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.Address1Txt.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.Address1Txt.Size = New System.Drawing.Size(407, 26)
        Me.Address1Txt.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Label6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label6.Location = New System.Drawing.Point(2, 2)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 26)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Address"
        '
        'PDescription
        '
        Me.PDescription.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PDescription.Controls.Add(Me.Description)
        Me.PDescription.Controls.Add(Me.LabelControl15)
        Me.PDescription.Dock = System.Windows.Forms.DockStyle.Top
        Me.PDescription.Location = New System.Drawing.Point(2, 122)
        Me.PDescription.Name = "PDescription"
        Me.PDescription.Padding = New System.Windows.Forms.Padding(2)
        Me.PDescription.Size = New System.Drawing.Size(511, 30)
        Me.PDescription.TabIndex = 89
        '
        'Description
        '
        Me.Description.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Description.Location = New System.Drawing.Point(102, 2)
        Me.Description.Name = "Description"
        Me.Description.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Description.Properties.Appearance.Options.UseFont = True
        Me.Description.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.Description.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Description.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.Description.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.Description.Properties.AppearanceFocused.Options.UseFont = True
        Me.Description.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.Description.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.Description.Size = New System.Drawing.Size(407, 26)
        Me.Description.TabIndex = 1
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl15.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl15.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl15.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl15.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(100, 26)
        Me.LabelControl15.TabIndex = 2
        Me.LabelControl15.Text = "Description"
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel6.Controls.Add(Me.Phone1txt)
        Me.Panel6.Controls.Add(Me.Label5)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(2, 92)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel6.Size = New System.Drawing.Size(511, 30)
        Me.Panel6.TabIndex = 50
        '
        'Phone1txt
        '
        Me.Phone1txt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Phone1txt.Location = New System.Drawing.Point(102, 2)
        Me.Phone1txt.Name = "Phone1txt"
        Me.Phone1txt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Phone1txt.Properties.Appearance.Options.UseFont = True
        Me.Phone1txt.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.Phone1txt.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Phone1txt.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.Phone1txt.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.Phone1txt.Properties.AppearanceFocused.Options.UseFont = True
        Me.Phone1txt.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.Phone1txt.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.Phone1txt.Size = New System.Drawing.Size(407, 26)
        Me.Phone1txt.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Label5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label5.Location = New System.Drawing.Point(2, 2)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 26)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Phone"
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel5.Controls.Add(Me.Parenttxt)
        Me.Panel5.Controls.Add(Me.Label4)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(2, 62)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel5.Size = New System.Drawing.Size(511, 30)
        Me.Panel5.TabIndex = 49
        '
        'Parenttxt
        '
        Me.Parenttxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Parenttxt.Location = New System.Drawing.Point(102, 2)
        Me.Parenttxt.Name = "Parenttxt"
        Me.Parenttxt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.Parenttxt.Properties.Appearance.Options.UseFont = True
        Me.Parenttxt.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.Parenttxt.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Parenttxt.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.Parenttxt.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.Parenttxt.Properties.AppearanceFocused.Options.UseFont = True
        Me.Parenttxt.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.Parenttxt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Parenttxt.Size = New System.Drawing.Size(407, 24)
        Me.Parenttxt.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Label4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label4.Location = New System.Drawing.Point(2, 2)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 26)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Group"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel2.Controls.Add(Me.TCategory)
        Me.Panel2.Controls.Add(Me.LabelControl22)
        Me.Panel2.Controls.Add(Me.Shortnametxt)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(2, 32)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel2.Size = New System.Drawing.Size(511, 30)
        Me.Panel2.TabIndex = 1
        '
        'TCategory
        '
        Me.TCategory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TCategory.Location = New System.Drawing.Point(336, 2)
        Me.TCategory.Name = "TCategory"
        Me.TCategory.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.TCategory.Properties.Appearance.Options.UseFont = True
        Me.TCategory.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.TCategory.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TCategory.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.TCategory.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.TCategory.Properties.AppearanceFocused.Options.UseFont = True
        Me.TCategory.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.TCategory.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TCategory.Size = New System.Drawing.Size(173, 24)
        Me.TCategory.TabIndex = 4
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl22.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl22.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl22.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl22.Location = New System.Drawing.Point(273, 2)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(63, 26)
        Me.LabelControl22.TabIndex = 3
        Me.LabelControl22.Text = "Category"
        '
        'Shortnametxt
        '
        Me.Shortnametxt.Dock = System.Windows.Forms.DockStyle.Left
        Me.Shortnametxt.Location = New System.Drawing.Point(102, 2)
        Me.Shortnametxt.Name = "Shortnametxt"
        Me.Shortnametxt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Shortnametxt.Properties.Appearance.Options.UseFont = True
        Me.Shortnametxt.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.Shortnametxt.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Shortnametxt.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.Shortnametxt.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.Shortnametxt.Properties.AppearanceFocused.Options.UseFont = True
        Me.Shortnametxt.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.Shortnametxt.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.Shortnametxt.Properties.ReadOnly = True
        Me.Shortnametxt.Size = New System.Drawing.Size(171, 26)
        Me.Shortnametxt.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Label2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.Location = New System.Drawing.Point(2, 2)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 26)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Code"
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel4.Controls.Add(Me.Fullnametxt)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(2, 2)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel4.Size = New System.Drawing.Size(511, 30)
        Me.Panel4.TabIndex = 0
        '
        'Fullnametxt
        '
        Me.Fullnametxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Fullnametxt.Location = New System.Drawing.Point(102, 2)
        Me.Fullnametxt.Name = "Fullnametxt"
        Me.Fullnametxt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Fullnametxt.Properties.Appearance.Options.UseFont = True
        Me.Fullnametxt.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.Fullnametxt.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Fullnametxt.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.Fullnametxt.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.Fullnametxt.Properties.AppearanceFocused.Options.UseFont = True
        Me.Fullnametxt.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.Fullnametxt.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.Fullnametxt.Size = New System.Drawing.Size(407, 26)
        Me.Fullnametxt.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Label3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label3.Location = New System.Drawing.Point(2, 2)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 26)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Name"
        '
        'Salary
        '
        Me.Salary.Caption = "Salary Info"
        Me.Salary.Controls.Add(Me.PanelControl7)
        Me.Salary.Controls.Add(Me.PanelControl6)
        Me.Salary.Controls.Add(Me.PanelControl5)
        Me.Salary.Controls.Add(Me.PanelControl4)
        Me.Salary.Controls.Add(Me.PanelControl3)
        Me.Salary.Name = "Salary"
        Me.Salary.Size = New System.Drawing.Size(515, 581)
        '
        'PanelControl7
        '
        Me.PanelControl7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl7.Controls.Add(Me.regularbata)
        Me.PanelControl7.Controls.Add(Me.LabelControl10)
        Me.PanelControl7.Controls.Add(Me.basicsalary)
        Me.PanelControl7.Controls.Add(Me.LabelControl9)
        Me.PanelControl7.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl7.Location = New System.Drawing.Point(0, 120)
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Padding = New System.Windows.Forms.Padding(2)
        Me.PanelControl7.Size = New System.Drawing.Size(515, 30)
        Me.PanelControl7.TabIndex = 65
        '
        'regularbata
        '
        Me.regularbata.Dock = System.Windows.Forms.DockStyle.Left
        Me.regularbata.Location = New System.Drawing.Point(370, 2)
        Me.regularbata.Name = "regularbata"
        Me.regularbata.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.regularbata.Properties.Appearance.Options.UseFont = True
        Me.regularbata.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.regularbata.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.regularbata.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.regularbata.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.regularbata.Properties.AppearanceFocused.Options.UseFont = True
        Me.regularbata.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.regularbata.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.regularbata.Size = New System.Drawing.Size(142, 26)
        Me.regularbata.TabIndex = 3
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl10.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl10.Location = New System.Drawing.Point(265, 2)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(105, 26)
        Me.LabelControl10.TabIndex = 4
        Me.LabelControl10.Text = "Regular Bata"
        '
        'basicsalary
        '
        Me.basicsalary.Dock = System.Windows.Forms.DockStyle.Left
        Me.basicsalary.Location = New System.Drawing.Point(122, 2)
        Me.basicsalary.Name = "basicsalary"
        Me.basicsalary.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.basicsalary.Properties.Appearance.Options.UseFont = True
        Me.basicsalary.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Green
        Me.basicsalary.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.basicsalary.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.White
        Me.basicsalary.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.basicsalary.Properties.AppearanceFocused.Options.UseFont = True
        Me.basicsalary.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.basicsalary.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.basicsalary.Size = New System.Drawing.Size(143, 26)
        Me.basicsalary.TabIndex = 0
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl9.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl9.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(120, 26)
        Me.LabelControl9.TabIndex = 2
        Me.LabelControl9.Text = "Basic Salary"
        '
        'PanelControl6
        '
        Me.PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl6.Controls.Add(Me.releavedate)
        Me.PanelControl6.Controls.Add(Me.LabelControl8)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl6.Location = New System.Drawing.Point(0, 90)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Padding = New System.Windows.Forms.Padding(2)
        Me.PanelControl6.Size = New System.Drawing.Size(515, 30)
        Me.PanelControl6.TabIndex = 64
        '
        'releavedate
        '
        Me.releavedate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.releavedate.EditValue = Nothing
        Me.releavedate.Location = New System.Drawing.Point(122, 2)
        Me.releavedate.Name = "releavedate"
        Me.releavedate.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.releavedate.Properties.Appearance.Options.UseFont = True
        Me.releavedate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.releavedate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.releavedate.Size = New System.Drawing.Size(391, 24)
        Me.releavedate.TabIndex = 3
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl8.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(120, 26)
        Me.LabelControl8.TabIndex = 2
        Me.LabelControl8.Text = "Releaved Date"
        '
        'PanelControl5
        '
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.job4)
        Me.PanelControl5.Controls.Add(Me.LabelControl6)
        Me.PanelControl5.Controls.Add(Me.job3)
        Me.PanelControl5.Controls.Add(Me.LabelControl7)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl5.Location = New System.Drawing.Point(0, 60)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Padding = New System.Windows.Forms.Padding(2)
        Me.PanelControl5.Size = New System.Drawing.Size(515, 30)
        Me.PanelControl5.TabIndex = 63
        '
        'job4
        '
        Me.job4.Dock = System.Windows.Forms.DockStyle.Left
        Me.job4.EditValue = Nothing
        Me.job4.Location = New System.Drawing.Point(370, 2)
        Me.job4.Name = "job4"
        Me.job4.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.job4.Properties.Appearance.Options.UseFont = True
        Me.job4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.job4.Properties.DisplayFormat.FormatString = "t"
        Me.job4.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.job4.Properties.EditFormat.FormatString = "t"
        Me.job4.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.job4.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.job4.Properties.Mask.EditMask = "t"
        Me.job4.Size = New System.Drawing.Size(142, 24)
        Me.job4.TabIndex = 6
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl6.Location = New System.Drawing.Point(265, 2)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(105, 26)
        Me.LabelControl6.TabIndex = 5
        Me.LabelControl6.Text = "Evening OUT"
        '
        'job3
        '
        Me.job3.Dock = System.Windows.Forms.DockStyle.Left
        Me.job3.EditValue = Nothing
        Me.job3.Location = New System.Drawing.Point(122, 2)
        Me.job3.Name = "job3"
        Me.job3.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.job3.Properties.Appearance.Options.UseFont = True
        Me.job3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.job3.Properties.DisplayFormat.FormatString = "t"
        Me.job3.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.job3.Properties.EditFormat.FormatString = "t"
        Me.job3.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.job3.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.job3.Properties.Mask.EditMask = "t"
        Me.job3.Size = New System.Drawing.Size(143, 24)
        Me.job3.TabIndex = 4
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl7.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(120, 26)
        Me.LabelControl7.TabIndex = 2
        Me.LabelControl7.Text = "Regular Evening IN"
        '
        'PanelControl4
        '
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.job2)
        Me.PanelControl4.Controls.Add(Me.LabelControl5)
        Me.PanelControl4.Controls.Add(Me.job1)
        Me.PanelControl4.Controls.Add(Me.LabelControl4)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl4.Location = New System.Drawing.Point(0, 30)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Padding = New System.Windows.Forms.Padding(2)
        Me.PanelControl4.Size = New System.Drawing.Size(515, 30)
        Me.PanelControl4.TabIndex = 62
        '
        'job2
        '
        Me.job2.Dock = System.Windows.Forms.DockStyle.Left
        Me.job2.EditValue = Nothing
        Me.job2.Location = New System.Drawing.Point(370, 2)
        Me.job2.Name = "job2"
        Me.job2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.job2.Properties.Appearance.Options.UseFont = True
        Me.job2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.job2.Properties.DisplayFormat.FormatString = "t"
        Me.job2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.job2.Properties.EditFormat.FormatString = "t"
        Me.job2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.job2.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.job2.Properties.Mask.EditMask = "t"
        Me.job2.Size = New System.Drawing.Size(142, 24)
        Me.job2.TabIndex = 6
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl5.Location = New System.Drawing.Point(265, 2)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(105, 26)
        Me.LabelControl5.TabIndex = 5
        Me.LabelControl5.Text = "Morning OUT"
        '
        'job1
        '
        Me.job1.Dock = System.Windows.Forms.DockStyle.Left
        Me.job1.EditValue = Nothing
        Me.job1.Location = New System.Drawing.Point(122, 2)
        Me.job1.Name = "job1"
        Me.job1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.job1.Properties.Appearance.Options.UseFont = True
        Me.job1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.job1.Properties.DisplayFormat.FormatString = "t"
        Me.job1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.job1.Properties.EditFormat.FormatString = "t"
        Me.job1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.job1.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.job1.Properties.Mask.EditMask = "t"
        Me.job1.Size = New System.Drawing.Size(143, 24)
        Me.job1.TabIndex = 4
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl4.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(120, 26)
        Me.LabelControl4.TabIndex = 2
        Me.LabelControl4.Text = "Regular Morning IN"
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.joindate)
        Me.PanelControl3.Controls.Add(Me.LabelControl3)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Padding = New System.Windows.Forms.Padding(2)
        Me.PanelControl3.Size = New System.Drawing.Size(515, 30)
        Me.PanelControl3.TabIndex = 61
        '
        'joindate
        '
        Me.joindate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.joindate.EditValue = Nothing
        Me.joindate.Location = New System.Drawing.Point(122, 2)
        Me.joindate.Name = "joindate"
        Me.joindate.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.joindate.Properties.Appearance.Options.UseFont = True
        Me.joindate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.joindate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.joindate.Size = New System.Drawing.Size(391, 24)
        Me.joindate.TabIndex = 3
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl3.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(120, 26)
        Me.LabelControl3.TabIndex = 2
        Me.LabelControl3.Text = "Join Date"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TableLayoutPanel1.ForeColor = System.Drawing.Color.Red
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(5, 609)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(533, 29)
        Me.TableLayoutPanel1.TabIndex = 47
        '
        'OK_Button
        '
        Me.OK_Button.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OK_Button.Appearance.ForeColor = System.Drawing.Color.Green
        Me.OK_Button.Appearance.Options.UseFont = True
        Me.OK_Button.Appearance.Options.UseForeColor = True
        Me.OK_Button.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(260, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "Save"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cancel_Button.Appearance.Options.UseFont = True
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Cancel_Button.Location = New System.Drawing.Point(269, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(261, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Delete"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PCDescription})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(135, 26)
        '
        'PCDescription
        '
        Me.PCDescription.Name = "PCDescription"
        Me.PCDescription.Size = New System.Drawing.Size(134, 22)
        Me.PCDescription.Text = "Description"
        '
        'frmAddCustomer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(543, 643)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.TabPane1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddCustomer"
        Me.Padding = New System.Windows.Forms.Padding(5)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Account Details"
        Me.TabPane1.ResumeLayout(False)
        Me.Account.ResumeLayout(False)
        CType(Me.Panel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.PanelControl10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl10.ResumeLayout(False)
        CType(Me.Status.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.TMarriagedate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TMarriagedate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.TBirthdate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBirthdate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel13.ResumeLayout(False)
        CType(Me.Phone2txt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel15.ResumeLayout(False)
        CType(Me.PanNotxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel14.ResumeLayout(False)
        CType(Me.AadharNotxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel12.ResumeLayout(False)
        CType(Me.TComPerson.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Emailidtxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel11.ResumeLayout(False)
        CType(Me.TCommission.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Banktxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel10.ResumeLayout(False)
        CType(Me.TPRICETYPE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Registnotxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        CType(Me.TDueDays.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Creditlimittxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl9.ResumeLayout(False)
        CType(Me.Countrytxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StateTxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        CType(Me.PINTxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CityTxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl8.ResumeLayout(False)
        CType(Me.Address2Txt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        CType(Me.Address1Txt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PDescription, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PDescription.ResumeLayout(False)
        CType(Me.Description.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        CType(Me.Phone1txt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        CType(Me.Parenttxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.TCategory.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Shortnametxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        CType(Me.Fullnametxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Salary.ResumeLayout(False)
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl7.ResumeLayout(False)
        CType(Me.regularbata.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.basicsalary.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        CType(Me.releavedate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.releavedate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.job4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.job3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.job2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.job1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.joindate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.joindate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
