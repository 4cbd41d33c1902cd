Partial Class Agency_GENERALOPTION
    Inherits DevExpress.XtraEditors.XtraForm

    ' The rest of TABCONTROL and the General page: the controls that InitializeComponent creates there.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.TABCONTROL.Controls.Add(Me.PURCHASETAB)
        Me.TABCONTROL.Controls.Add(Me.TabPage4)
        Me.TABCONTROL.Controls.Add(Me.TabPage6)
        Me.TABCONTROL.Controls.Add(Me.TabPage1)
        Me.TABCONTROL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TABCONTROL.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TABCONTROL.Location = New System.Drawing.Point(0, 0)
        Me.TABCONTROL.Name = "TABCONTROL"
        Me.TABCONTROL.SelectedIndex = 0
        Me.TABCONTROL.Size = New System.Drawing.Size(1148, 749)
        Me.TABCONTROL.TabIndex = 0
        '
        'GENERALTAB
        '
        Me.GENERALTAB.Controls.Add(Me.GroupBox5)
        Me.GENERALTAB.Location = New System.Drawing.Point(4, 24)
        Me.GENERALTAB.Name = "GENERALTAB"
        Me.GENERALTAB.Padding = New System.Windows.Forms.Padding(3)
        Me.GENERALTAB.Size = New System.Drawing.Size(1140, 721)
        Me.GENERALTAB.TabIndex = 0
        Me.GENERALTAB.Text = "General"
        Me.GENERALTAB.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Panel201)
        Me.GroupBox5.Controls.Add(Me.Panel197)
        Me.GroupBox5.Controls.Add(Me.Panel166)
        Me.GroupBox5.Controls.Add(Me.Panel164)
        Me.GroupBox5.Controls.Add(Me.Panel124)
        Me.GroupBox5.Controls.Add(Me.Panel120)
        Me.GroupBox5.Controls.Add(Me.Panel81)
        Me.GroupBox5.Controls.Add(Me.Panel103)
        Me.GroupBox5.Controls.Add(Me.Panel119)
        Me.GroupBox5.Controls.Add(Me.Panel99)
        Me.GroupBox5.Controls.Add(Me.Panel88)
        Me.GroupBox5.Controls.Add(Me.Panel93)
        Me.GroupBox5.Controls.Add(Me.Panel102)
        Me.GroupBox5.Controls.Add(Me.Panel70)
        Me.GroupBox5.Controls.Add(Me.Panel61)
        Me.GroupBox5.Controls.Add(Me.Panel69)
        Me.GroupBox5.Controls.Add(Me.Panel50)
        Me.GroupBox5.Controls.Add(Me.Panel30)
        Me.GroupBox5.Controls.Add(Me.Panel49)
        Me.GroupBox5.Controls.Add(Me.Panel32)
        Me.GroupBox5.Controls.Add(Me.Panel43)
        Me.GroupBox5.Controls.Add(Me.Panel53)
        Me.GroupBox5.Controls.Add(Me.Panel7)
        Me.GroupBox5.Controls.Add(Me.Panel5)
        Me.GroupBox5.Controls.Add(Me.Panel47)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox5.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(1134, 715)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        '
        'Panel201
        '
        Me.Panel201.Controls.Add(Me.Panel202)
        Me.Panel201.Controls.Add(Me.BTN_MANUAL_BILL_WISE)
        Me.Panel201.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel201.Location = New System.Drawing.Point(3, 598)
        Me.Panel201.Name = "Panel201"
        Me.Panel201.Size = New System.Drawing.Size(1128, 28)
        Me.Panel201.TabIndex = 25
        '
        'Panel202
        '
        Me.Panel202.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel202.Controls.Add(Me.CHK_MANUAL_BILL_WISE)
        Me.Panel202.Controls.Add(Me.TXT_MANUAL_BILL_WISE)
        Me.Panel202.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel202.Location = New System.Drawing.Point(0, 0)
        Me.Panel202.Name = "Panel202"
        Me.Panel202.Size = New System.Drawing.Size(1069, 24)
        Me.Panel202.TabIndex = 6
        '
        'CHK_MANUAL_BILL_WISE
        '
        Me.CHK_MANUAL_BILL_WISE.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_MANUAL_BILL_WISE.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_MANUAL_BILL_WISE.Location = New System.Drawing.Point(0, 0)
        Me.CHK_MANUAL_BILL_WISE.Name = "CHK_MANUAL_BILL_WISE"
        Me.CHK_MANUAL_BILL_WISE.Size = New System.Drawing.Size(355, 22)
        Me.CHK_MANUAL_BILL_WISE.TabIndex = 9
        Me.CHK_MANUAL_BILL_WISE.Text = "MANUAL_BILL_WISE"
        Me.CHK_MANUAL_BILL_WISE.UseVisualStyleBackColor = True
        '
        'TXT_MANUAL_BILL_WISE
        '
        Me.TXT_MANUAL_BILL_WISE.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TXT_MANUAL_BILL_WISE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TXT_MANUAL_BILL_WISE.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_MANUAL_BILL_WISE.FormattingEnabled = True
        Me.TXT_MANUAL_BILL_WISE.Location = New System.Drawing.Point(355, 0)
        Me.TXT_MANUAL_BILL_WISE.Name = "TXT_MANUAL_BILL_WISE"
        Me.TXT_MANUAL_BILL_WISE.Size = New System.Drawing.Size(300, 24)
        Me.TXT_MANUAL_BILL_WISE.TabIndex = 10
        '
        'BTN_MANUAL_BILL_WISE
        '
        Me.BTN_MANUAL_BILL_WISE.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_MANUAL_BILL_WISE.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_MANUAL_BILL_WISE.FlatAppearance.BorderSize = 0
        Me.BTN_MANUAL_BILL_WISE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_MANUAL_BILL_WISE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_MANUAL_BILL_WISE.ForeColor = System.Drawing.Color.Navy
        Me.BTN_MANUAL_BILL_WISE.Location = New System.Drawing.Point(1069, 0)
        Me.BTN_MANUAL_BILL_WISE.Name = "BTN_MANUAL_BILL_WISE"
        Me.BTN_MANUAL_BILL_WISE.Size = New System.Drawing.Size(57, 22)
        Me.BTN_MANUAL_BILL_WISE.TabIndex = 11
        Me.BTN_MANUAL_BILL_WISE.Text = "OK"
        Me.BTN_MANUAL_BILL_WISE.UseVisualStyleBackColor = False
        '
        'Panel197
        '
        Me.Panel197.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel197.Controls.Add(Me.TXT_DEFAULT_CREDIT_DAYS)
        Me.Panel197.Controls.Add(Me.BTN_DEFAULT_CREDIT_DAYS)
        Me.Panel197.Controls.Add(Me.Label48)
        Me.Panel197.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel197.Location = New System.Drawing.Point(3, 574)
        Me.Panel197.Name = "Panel197"
        Me.Panel197.Size = New System.Drawing.Size(1128, 24)
        Me.Panel197.TabIndex = 24
        '
        'TXT_DEFAULT_CREDIT_DAYS
        '
        Me.TXT_DEFAULT_CREDIT_DAYS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_DEFAULT_CREDIT_DAYS.Dock = System.Windows.Forms.DockStyle.Left
        Me.TXT_DEFAULT_CREDIT_DAYS.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.TXT_DEFAULT_CREDIT_DAYS.Location = New System.Drawing.Point(180, 0)
        Me.TXT_DEFAULT_CREDIT_DAYS.Name = "TXT_DEFAULT_CREDIT_DAYS"
        Me.TXT_DEFAULT_CREDIT_DAYS.Size = New System.Drawing.Size(396, 23)
        Me.TXT_DEFAULT_CREDIT_DAYS.TabIndex = 10
        '
        'BTN_DEFAULT_CREDIT_DAYS
        '
        Me.BTN_DEFAULT_CREDIT_DAYS.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_DEFAULT_CREDIT_DAYS.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_DEFAULT_CREDIT_DAYS.FlatAppearance.BorderSize = 0
        Me.BTN_DEFAULT_CREDIT_DAYS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_DEFAULT_CREDIT_DAYS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_DEFAULT_CREDIT_DAYS.ForeColor = System.Drawing.Color.Navy
        Me.BTN_DEFAULT_CREDIT_DAYS.Location = New System.Drawing.Point(1069, 0)
        Me.BTN_DEFAULT_CREDIT_DAYS.Name = "BTN_DEFAULT_CREDIT_DAYS"
        Me.BTN_DEFAULT_CREDIT_DAYS.Size = New System.Drawing.Size(57, 22)
        Me.BTN_DEFAULT_CREDIT_DAYS.TabIndex = 11
        Me.BTN_DEFAULT_CREDIT_DAYS.Text = "OK"
        Me.BTN_DEFAULT_CREDIT_DAYS.UseVisualStyleBackColor = False
        '
        'Label48
        '
        Me.Label48.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label48.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(0, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(180, 22)
        Me.Label48.TabIndex = 6
        Me.Label48.Text = "DEFAULT_CREDIT_DAYS"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel166
        '
        Me.Panel166.Controls.Add(Me.Panel167)
        Me.Panel166.Controls.Add(Me.BTN_ACCOUNTSENTRY_VOUCHER)
        Me.Panel166.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel166.Location = New System.Drawing.Point(3, 546)
        Me.Panel166.Name = "Panel166"
        Me.Panel166.Size = New System.Drawing.Size(1128, 28)
        Me.Panel166.TabIndex = 23
        '
        'Panel167
        '
        Me.Panel167.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel167.Controls.Add(Me.TXT_ACCOUNTSENTRY_VOUCHER)
        Me.Panel167.Controls.Add(Me.Label28)
        Me.Panel167.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel167.Location = New System.Drawing.Point(0, 0)
        Me.Panel167.Name = "Panel167"
        Me.Panel167.Size = New System.Drawing.Size(1069, 24)
        Me.Panel167.TabIndex = 6
        '
        'TXT_ACCOUNTSENTRY_VOUCHER
        '
        Me.TXT_ACCOUNTSENTRY_VOUCHER.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TXT_ACCOUNTSENTRY_VOUCHER.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TXT_ACCOUNTSENTRY_VOUCHER.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_ACCOUNTSENTRY_VOUCHER.FormattingEnabled = True
        Me.TXT_ACCOUNTSENTRY_VOUCHER.Location = New System.Drawing.Point(355, 0)
        Me.TXT_ACCOUNTSENTRY_VOUCHER.Name = "TXT_ACCOUNTSENTRY_VOUCHER"
        Me.TXT_ACCOUNTSENTRY_VOUCHER.Size = New System.Drawing.Size(300, 24)
        Me.TXT_ACCOUNTSENTRY_VOUCHER.TabIndex = 10
        '
        'Label28
        '
        Me.Label28.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label28.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(0, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(180, 22)
        Me.Label28.TabIndex = 6
        Me.Label28.Text = "ACCOUNTSENTRY_VOUCHER"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_ACCOUNTSENTRY_VOUCHER
        '
        Me.BTN_ACCOUNTSENTRY_VOUCHER.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_ACCOUNTSENTRY_VOUCHER.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_ACCOUNTSENTRY_VOUCHER.FlatAppearance.BorderSize = 0
        Me.BTN_ACCOUNTSENTRY_VOUCHER.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_ACCOUNTSENTRY_VOUCHER.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_ACCOUNTSENTRY_VOUCHER.ForeColor = System.Drawing.Color.Navy
        Me.BTN_ACCOUNTSENTRY_VOUCHER.Location = New System.Drawing.Point(1069, 0)
        Me.BTN_ACCOUNTSENTRY_VOUCHER.Name = "BTN_ACCOUNTSENTRY_VOUCHER"
        Me.BTN_ACCOUNTSENTRY_VOUCHER.Size = New System.Drawing.Size(57, 22)
        Me.BTN_ACCOUNTSENTRY_VOUCHER.TabIndex = 11
        Me.BTN_ACCOUNTSENTRY_VOUCHER.Text = "OK"
        Me.BTN_ACCOUNTSENTRY_VOUCHER.UseVisualStyleBackColor = False
        '
        'Panel164
        '
        Me.Panel164.Controls.Add(Me.Panel165)
        Me.Panel164.Controls.Add(Me.BTN_FORM_MULTIPLEPAGES)
        Me.Panel164.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel164.Location = New System.Drawing.Point(3, 518)
        Me.Panel164.Name = "Panel164"
        Me.Panel164.Size = New System.Drawing.Size(1128, 28)
        Me.Panel164.TabIndex = 22
        '
        'Panel165
        '
        Me.Panel165.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel165.Controls.Add(Me.TXT_FORM_MULTIPLEPAGES)
        Me.Panel165.Controls.Add(Me.LS)
        Me.Panel165.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel165.Location = New System.Drawing.Point(0, 0)
        Me.Panel165.Name = "Panel165"
        Me.Panel165.Size = New System.Drawing.Size(1069, 24)
        Me.Panel165.TabIndex = 6
        '
        'TXT_FORM_MULTIPLEPAGES
        '
        Me.TXT_FORM_MULTIPLEPAGES.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TXT_FORM_MULTIPLEPAGES.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TXT_FORM_MULTIPLEPAGES.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_FORM_MULTIPLEPAGES.FormattingEnabled = True
        Me.TXT_FORM_MULTIPLEPAGES.Location = New System.Drawing.Point(355, 0)
        Me.TXT_FORM_MULTIPLEPAGES.Name = "TXT_FORM_MULTIPLEPAGES"
        Me.TXT_FORM_MULTIPLEPAGES.Size = New System.Drawing.Size(300, 24)
        Me.TXT_FORM_MULTIPLEPAGES.TabIndex = 10
        '
        'LS
        '
        Me.LS.Dock = System.Windows.Forms.DockStyle.Left
        Me.LS.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LS.Location = New System.Drawing.Point(0, 0)
        Me.LS.Name = "LS"
        Me.LS.Size = New System.Drawing.Size(180, 22)
        Me.LS.TabIndex = 6
        Me.LS.Text = "FORM_MULTIPLEPAGES"
        Me.LS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_FORM_MULTIPLEPAGES
        '
        Me.BTN_FORM_MULTIPLEPAGES.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_FORM_MULTIPLEPAGES.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_FORM_MULTIPLEPAGES.FlatAppearance.BorderSize = 0
        Me.BTN_FORM_MULTIPLEPAGES.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_FORM_MULTIPLEPAGES.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_FORM_MULTIPLEPAGES.ForeColor = System.Drawing.Color.Navy
        Me.BTN_FORM_MULTIPLEPAGES.Location = New System.Drawing.Point(1069, 0)
        Me.BTN_FORM_MULTIPLEPAGES.Name = "BTN_FORM_MULTIPLEPAGES"
        Me.BTN_FORM_MULTIPLEPAGES.Size = New System.Drawing.Size(57, 22)
        Me.BTN_FORM_MULTIPLEPAGES.TabIndex = 11
        Me.BTN_FORM_MULTIPLEPAGES.Text = "OK"
        Me.BTN_FORM_MULTIPLEPAGES.UseVisualStyleBackColor = False
        '
        'Panel124
        '
        Me.Panel124.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel124.Controls.Add(Me.BTN_START_MENU_OPTION_ADMIN_ONLY)
        Me.Panel124.Controls.Add(Me.CHK_START_MENU_OPTION_ADMIN_ONLY)
        Me.Panel124.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel124.Location = New System.Drawing.Point(3, 494)
        Me.Panel124.Name = "Panel124"
        Me.Panel124.Size = New System.Drawing.Size(1128, 24)
        Me.Panel124.TabIndex = 21
        '
        'BTN_START_MENU_OPTION_ADMIN_ONLY
        '
        Me.BTN_START_MENU_OPTION_ADMIN_ONLY.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_START_MENU_OPTION_ADMIN_ONLY.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_START_MENU_OPTION_ADMIN_ONLY.FlatAppearance.BorderSize = 0
        Me.BTN_START_MENU_OPTION_ADMIN_ONLY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_START_MENU_OPTION_ADMIN_ONLY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_START_MENU_OPTION_ADMIN_ONLY.ForeColor = System.Drawing.Color.Navy
        Me.BTN_START_MENU_OPTION_ADMIN_ONLY.Location = New System.Drawing.Point(1069, 0)
        Me.BTN_START_MENU_OPTION_ADMIN_ONLY.Name = "BTN_START_MENU_OPTION_ADMIN_ONLY"
        Me.BTN_START_MENU_OPTION_ADMIN_ONLY.Size = New System.Drawing.Size(57, 22)
        Me.BTN_START_MENU_OPTION_ADMIN_ONLY.TabIndex = 11
        Me.BTN_START_MENU_OPTION_ADMIN_ONLY.Text = "OK"
        Me.BTN_START_MENU_OPTION_ADMIN_ONLY.UseVisualStyleBackColor = False
        '
        'CHK_START_MENU_OPTION_ADMIN_ONLY
        '
        Me.CHK_START_MENU_OPTION_ADMIN_ONLY.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_START_MENU_OPTION_ADMIN_ONLY.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_START_MENU_OPTION_ADMIN_ONLY.Location = New System.Drawing.Point(0, 0)
        Me.CHK_START_MENU_OPTION_ADMIN_ONLY.Name = "CHK_START_MENU_OPTION_ADMIN_ONLY"
        Me.CHK_START_MENU_OPTION_ADMIN_ONLY.Size = New System.Drawing.Size(355, 22)
        Me.CHK_START_MENU_OPTION_ADMIN_ONLY.TabIndex = 9
        Me.CHK_START_MENU_OPTION_ADMIN_ONLY.Text = "START_MENU_OPTION_ADMIN_ONLY"
        Me.CHK_START_MENU_OPTION_ADMIN_ONLY.UseVisualStyleBackColor = True
        '
        'Panel120
        '
        Me.Panel120.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel120.Controls.Add(Me.BTN_SALES_BATCH_IN_BILL_SEARCH_DIALOG)
        Me.Panel120.Controls.Add(Me.CHK_SALES_BATCH_IN_BILL_SEARCH_DIALOG)
        Me.Panel120.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel120.Location = New System.Drawing.Point(3, 470)
        Me.Panel120.Name = "Panel120"
        Me.Panel120.Size = New System.Drawing.Size(1128, 24)
        Me.Panel120.TabIndex = 20
        '
        'BTN_SALES_BATCH_IN_BILL_SEARCH_DIALOG
        '
        Me.BTN_SALES_BATCH_IN_BILL_SEARCH_DIALOG.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_SALES_BATCH_IN_BILL_SEARCH_DIALOG.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_SALES_BATCH_IN_BILL_SEARCH_DIALOG.FlatAppearance.BorderSize = 0
        Me.BTN_SALES_BATCH_IN_BILL_SEARCH_DIALOG.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_SALES_BATCH_IN_BILL_SEARCH_DIALOG.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_SALES_BATCH_IN_BILL_SEARCH_DIALOG.ForeColor = System.Drawing.Color.Navy
        Me.BTN_SALES_BATCH_IN_BILL_SEARCH_DIALOG.Location = New System.Drawing.Point(1069, 0)
        Me.BTN_SALES_BATCH_IN_BILL_SEARCH_DIALOG.Name = "BTN_SALES_BATCH_IN_BILL_SEARCH_DIALOG"
        Me.BTN_SALES_BATCH_IN_BILL_SEARCH_DIALOG.Size = New System.Drawing.Size(57, 22)
        Me.BTN_SALES_BATCH_IN_BILL_SEARCH_DIALOG.TabIndex = 11
        Me.BTN_SALES_BATCH_IN_BILL_SEARCH_DIALOG.Text = "OK"
        Me.BTN_SALES_BATCH_IN_BILL_SEARCH_DIALOG.UseVisualStyleBackColor = False
        '
        'CHK_SALES_BATCH_IN_BILL_SEARCH_DIALOG
        '
        Me.CHK_SALES_BATCH_IN_BILL_SEARCH_DIALOG.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_SALES_BATCH_IN_BILL_SEARCH_DIALOG.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_SALES_BATCH_IN_BILL_SEARCH_DIALOG.Location = New System.Drawing.Point(0, 0)
        Me.CHK_SALES_BATCH_IN_BILL_SEARCH_DIALOG.Name = "CHK_SALES_BATCH_IN_BILL_SEARCH_DIALOG"
        Me.CHK_SALES_BATCH_IN_BILL_SEARCH_DIALOG.Size = New System.Drawing.Size(355, 22)
        Me.CHK_SALES_BATCH_IN_BILL_SEARCH_DIALOG.TabIndex = 9
        Me.CHK_SALES_BATCH_IN_BILL_SEARCH_DIALOG.Text = "SALES_BATCH_IN_BILL_SEARCH_DIALOG"
        Me.CHK_SALES_BATCH_IN_BILL_SEARCH_DIALOG.UseVisualStyleBackColor = True
        '
        'Panel81
        '
        Me.Panel81.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel81.Controls.Add(Me.BTN_MEDICAL)
        Me.Panel81.Controls.Add(Me.CHK_MEDICAL)
        Me.Panel81.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel81.Location = New System.Drawing.Point(3, 446)
        Me.Panel81.Name = "Panel81"
        Me.Panel81.Size = New System.Drawing.Size(1128, 24)
        Me.Panel81.TabIndex = 19
        '
        'BTN_MEDICAL
        '
        Me.BTN_MEDICAL.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_MEDICAL.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_MEDICAL.FlatAppearance.BorderSize = 0
        Me.BTN_MEDICAL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_MEDICAL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_MEDICAL.ForeColor = System.Drawing.Color.Navy
        Me.BTN_MEDICAL.Location = New System.Drawing.Point(1069, 0)
        Me.BTN_MEDICAL.Name = "BTN_MEDICAL"
        Me.BTN_MEDICAL.Size = New System.Drawing.Size(57, 22)
        Me.BTN_MEDICAL.TabIndex = 11
        Me.BTN_MEDICAL.Text = "OK"
        Me.BTN_MEDICAL.UseVisualStyleBackColor = False
        '
        'CHK_MEDICAL
        '
        Me.CHK_MEDICAL.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_MEDICAL.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_MEDICAL.Location = New System.Drawing.Point(0, 0)
        Me.CHK_MEDICAL.Name = "CHK_MEDICAL"
        Me.CHK_MEDICAL.Size = New System.Drawing.Size(355, 22)
        Me.CHK_MEDICAL.TabIndex = 9
        Me.CHK_MEDICAL.Text = "MEDICAL"
        Me.CHK_MEDICAL.UseVisualStyleBackColor = True
        '
        'Panel103
        '
        Me.Panel103.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel103.Controls.Add(Me.BTN_ALTERNATEBARCODE)
        Me.Panel103.Controls.Add(Me.CHK_ALTERNATEBARCODE)
        Me.Panel103.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel103.Location = New System.Drawing.Point(3, 422)
        Me.Panel103.Name = "Panel103"
        Me.Panel103.Size = New System.Drawing.Size(1128, 24)
        Me.Panel103.TabIndex = 18
        '
        'BTN_ALTERNATEBARCODE
        '
        Me.BTN_ALTERNATEBARCODE.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_ALTERNATEBARCODE.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_ALTERNATEBARCODE.FlatAppearance.BorderSize = 0
        Me.BTN_ALTERNATEBARCODE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_ALTERNATEBARCODE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_ALTERNATEBARCODE.ForeColor = System.Drawing.Color.Navy
        Me.BTN_ALTERNATEBARCODE.Location = New System.Drawing.Point(1069, 0)
        Me.BTN_ALTERNATEBARCODE.Name = "BTN_ALTERNATEBARCODE"
        Me.BTN_ALTERNATEBARCODE.Size = New System.Drawing.Size(57, 22)
        Me.BTN_ALTERNATEBARCODE.TabIndex = 11
        Me.BTN_ALTERNATEBARCODE.Text = "OK"
        Me.BTN_ALTERNATEBARCODE.UseVisualStyleBackColor = False
        '
        'CHK_ALTERNATEBARCODE
        '
        Me.CHK_ALTERNATEBARCODE.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_ALTERNATEBARCODE.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_ALTERNATEBARCODE.Location = New System.Drawing.Point(0, 0)
        Me.CHK_ALTERNATEBARCODE.Name = "CHK_ALTERNATEBARCODE"
        Me.CHK_ALTERNATEBARCODE.Size = New System.Drawing.Size(355, 22)
        Me.CHK_ALTERNATEBARCODE.TabIndex = 9
        Me.CHK_ALTERNATEBARCODE.Text = "ALTERNATEBARCODE"
        Me.CHK_ALTERNATEBARCODE.UseVisualStyleBackColor = True
        '
        'Panel119
        '
        Me.Panel119.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel119.Controls.Add(Me.BTN_DATESEARCH)
        Me.Panel119.Controls.Add(Me.CHKDATESEARCH)
        Me.Panel119.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel119.Location = New System.Drawing.Point(3, 398)
        Me.Panel119.Name = "Panel119"
        Me.Panel119.Size = New System.Drawing.Size(1128, 24)
        Me.Panel119.TabIndex = 17
        '
        'BTN_DATESEARCH
        '
        Me.BTN_DATESEARCH.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_DATESEARCH.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_DATESEARCH.FlatAppearance.BorderSize = 0
        Me.BTN_DATESEARCH.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_DATESEARCH.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_DATESEARCH.ForeColor = System.Drawing.Color.Navy
        Me.BTN_DATESEARCH.Location = New System.Drawing.Point(1069, 0)
        Me.BTN_DATESEARCH.Name = "BTN_DATESEARCH"
        Me.BTN_DATESEARCH.Size = New System.Drawing.Size(57, 22)
        Me.BTN_DATESEARCH.TabIndex = 11
        Me.BTN_DATESEARCH.Text = "OK"
        Me.BTN_DATESEARCH.UseVisualStyleBackColor = False
        '
        'CHKDATESEARCH
        '
        Me.CHKDATESEARCH.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHKDATESEARCH.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHKDATESEARCH.Location = New System.Drawing.Point(0, 0)
        Me.CHKDATESEARCH.Name = "CHKDATESEARCH"
        Me.CHKDATESEARCH.Size = New System.Drawing.Size(355, 22)
        Me.CHKDATESEARCH.TabIndex = 9
        Me.CHKDATESEARCH.Text = "DATESEARCH"
        Me.CHKDATESEARCH.UseVisualStyleBackColor = True
        '
        'Panel99
        '
        Me.Panel99.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel99.Controls.Add(Me.BTN_BARCODE_TO_QTY)
        Me.Panel99.Controls.Add(Me.CHK_BARCODE_TO_QTY)
        Me.Panel99.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel99.Location = New System.Drawing.Point(3, 374)
        Me.Panel99.Name = "Panel99"
        Me.Panel99.Size = New System.Drawing.Size(1128, 24)
        Me.Panel99.TabIndex = 16
        '
        'BTN_BARCODE_TO_QTY
        '
        Me.BTN_BARCODE_TO_QTY.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_BARCODE_TO_QTY.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_BARCODE_TO_QTY.FlatAppearance.BorderSize = 0
        Me.BTN_BARCODE_TO_QTY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_BARCODE_TO_QTY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_BARCODE_TO_QTY.ForeColor = System.Drawing.Color.Navy
        Me.BTN_BARCODE_TO_QTY.Location = New System.Drawing.Point(1069, 0)
        Me.BTN_BARCODE_TO_QTY.Name = "BTN_BARCODE_TO_QTY"
        Me.BTN_BARCODE_TO_QTY.Size = New System.Drawing.Size(57, 22)
        Me.BTN_BARCODE_TO_QTY.TabIndex = 11
        Me.BTN_BARCODE_TO_QTY.Text = "OK"
        Me.BTN_BARCODE_TO_QTY.UseVisualStyleBackColor = False
        '
        'CHK_BARCODE_TO_QTY
        '
        Me.CHK_BARCODE_TO_QTY.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_BARCODE_TO_QTY.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_BARCODE_TO_QTY.Location = New System.Drawing.Point(0, 0)
        Me.CHK_BARCODE_TO_QTY.Name = "CHK_BARCODE_TO_QTY"
        Me.CHK_BARCODE_TO_QTY.Size = New System.Drawing.Size(355, 22)
        Me.CHK_BARCODE_TO_QTY.TabIndex = 9
        Me.CHK_BARCODE_TO_QTY.Text = "BARCODE_TO_QTY"
        Me.CHK_BARCODE_TO_QTY.UseVisualStyleBackColor = True
        '
        'Panel88
        '
        Me.Panel88.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel88.Controls.Add(Me.TXT_BARCODEPRINT)
        Me.Panel88.Controls.Add(Me.BTN_BARCODEPRINT)
        Me.Panel88.Controls.Add(Me.Label14)
        Me.Panel88.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel88.Location = New System.Drawing.Point(3, 350)
        Me.Panel88.Name = "Panel88"
        Me.Panel88.Size = New System.Drawing.Size(1128, 24)
        Me.Panel88.TabIndex = 15
        '
        'TXT_BARCODEPRINT
        '
        Me.TXT_BARCODEPRINT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_BARCODEPRINT.Dock = System.Windows.Forms.DockStyle.Left
        Me.TXT_BARCODEPRINT.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.TXT_BARCODEPRINT.Location = New System.Drawing.Point(180, 0)
        Me.TXT_BARCODEPRINT.Name = "TXT_BARCODEPRINT"
        Me.TXT_BARCODEPRINT.Size = New System.Drawing.Size(396, 23)
        Me.TXT_BARCODEPRINT.TabIndex = 10
        '
        'BTN_BARCODEPRINT
        '
        Me.BTN_BARCODEPRINT.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_BARCODEPRINT.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_BARCODEPRINT.FlatAppearance.BorderSize = 0
        Me.BTN_BARCODEPRINT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_BARCODEPRINT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_BARCODEPRINT.ForeColor = System.Drawing.Color.Navy
        Me.BTN_BARCODEPRINT.Location = New System.Drawing.Point(1069, 0)
        Me.BTN_BARCODEPRINT.Name = "BTN_BARCODEPRINT"
        Me.BTN_BARCODEPRINT.Size = New System.Drawing.Size(57, 22)
        Me.BTN_BARCODEPRINT.TabIndex = 11
        Me.BTN_BARCODEPRINT.Text = "OK"
        Me.BTN_BARCODEPRINT.UseVisualStyleBackColor = False
        '
        'Label14
        '
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(0, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(180, 22)
        Me.Label14.TabIndex = 6
        Me.Label14.Text = "BARCODEPRINT"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel93
        '
        Me.Panel93.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel93.Controls.Add(Me.BTN_ALLOW_ALL_GO_TO_OPTION)
        Me.Panel93.Controls.Add(Me.CHK_ALLOW_ALL_GO_TO_OPTION)
        Me.Panel93.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel93.Location = New System.Drawing.Point(3, 326)
        Me.Panel93.Name = "Panel93"
        Me.Panel93.Size = New System.Drawing.Size(1128, 24)
        Me.Panel93.TabIndex = 14
        '
        'BTN_ALLOW_ALL_GO_TO_OPTION
        '
        Me.BTN_ALLOW_ALL_GO_TO_OPTION.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_ALLOW_ALL_GO_TO_OPTION.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_ALLOW_ALL_GO_TO_OPTION.FlatAppearance.BorderSize = 0
        Me.BTN_ALLOW_ALL_GO_TO_OPTION.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_ALLOW_ALL_GO_TO_OPTION.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_ALLOW_ALL_GO_TO_OPTION.ForeColor = System.Drawing.Color.Navy
        Me.BTN_ALLOW_ALL_GO_TO_OPTION.Location = New System.Drawing.Point(1069, 0)
        Me.BTN_ALLOW_ALL_GO_TO_OPTION.Name = "BTN_ALLOW_ALL_GO_TO_OPTION"
        Me.BTN_ALLOW_ALL_GO_TO_OPTION.Size = New System.Drawing.Size(57, 22)
        Me.BTN_ALLOW_ALL_GO_TO_OPTION.TabIndex = 11
        Me.BTN_ALLOW_ALL_GO_TO_OPTION.Text = "OK"
        Me.BTN_ALLOW_ALL_GO_TO_OPTION.UseVisualStyleBackColor = False
        '
        'CHK_ALLOW_ALL_GO_TO_OPTION
        '
        Me.CHK_ALLOW_ALL_GO_TO_OPTION.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_ALLOW_ALL_GO_TO_OPTION.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_ALLOW_ALL_GO_TO_OPTION.Location = New System.Drawing.Point(0, 0)
        Me.CHK_ALLOW_ALL_GO_TO_OPTION.Name = "CHK_ALLOW_ALL_GO_TO_OPTION"
        Me.CHK_ALLOW_ALL_GO_TO_OPTION.Size = New System.Drawing.Size(355, 22)
        Me.CHK_ALLOW_ALL_GO_TO_OPTION.TabIndex = 9
        Me.CHK_ALLOW_ALL_GO_TO_OPTION.Text = "ALLOW_ALL_GO_TO_OPTION"
        Me.CHK_ALLOW_ALL_GO_TO_OPTION.UseVisualStyleBackColor = True
        '
        'Panel102
        '
        Me.Panel102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel102.Controls.Add(Me.TXT_REPORTGRIDBODYFONT)
        Me.Panel102.Controls.Add(Me.BTN_REPORTGRIDBODYFONT)
        Me.Panel102.Controls.Add(Me.Label19)
        Me.Panel102.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel102.Location = New System.Drawing.Point(3, 302)
        Me.Panel102.Name = "Panel102"
        Me.Panel102.Size = New System.Drawing.Size(1128, 24)
        Me.Panel102.TabIndex = 13
        '
        'TXT_REPORTGRIDBODYFONT
        '
        Me.TXT_REPORTGRIDBODYFONT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_REPORTGRIDBODYFONT.Dock = System.Windows.Forms.DockStyle.Left
        Me.TXT_REPORTGRIDBODYFONT.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.TXT_REPORTGRIDBODYFONT.Location = New System.Drawing.Point(180, 0)
        Me.TXT_REPORTGRIDBODYFONT.Name = "TXT_REPORTGRIDBODYFONT"
        Me.TXT_REPORTGRIDBODYFONT.Size = New System.Drawing.Size(396, 23)
        Me.TXT_REPORTGRIDBODYFONT.TabIndex = 10
        '
        'BTN_REPORTGRIDBODYFONT
        '
        Me.BTN_REPORTGRIDBODYFONT.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_REPORTGRIDBODYFONT.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_REPORTGRIDBODYFONT.FlatAppearance.BorderSize = 0
        Me.BTN_REPORTGRIDBODYFONT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_REPORTGRIDBODYFONT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_REPORTGRIDBODYFONT.ForeColor = System.Drawing.Color.Navy
        Me.BTN_REPORTGRIDBODYFONT.Location = New System.Drawing.Point(1069, 0)
        Me.BTN_REPORTGRIDBODYFONT.Name = "BTN_REPORTGRIDBODYFONT"
        Me.BTN_REPORTGRIDBODYFONT.Size = New System.Drawing.Size(57, 22)
        Me.BTN_REPORTGRIDBODYFONT.TabIndex = 11
        Me.BTN_REPORTGRIDBODYFONT.Text = "OK"
        Me.BTN_REPORTGRIDBODYFONT.UseVisualStyleBackColor = False
        '
        'Label19
        '
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(0, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(180, 22)
        Me.Label19.TabIndex = 6
        Me.Label19.Text = "REPORTGRIDBODYFONT"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel70
        '
        Me.Panel70.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel70.Controls.Add(Me.BTN_EDITCOMPANYUSER)
        Me.Panel70.Controls.Add(Me.CHK_EDITCOMPANYUSER)
        Me.Panel70.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel70.Location = New System.Drawing.Point(3, 278)
        Me.Panel70.Name = "Panel70"
        Me.Panel70.Size = New System.Drawing.Size(1128, 24)
        Me.Panel70.TabIndex = 12
        '
        'BTN_EDITCOMPANYUSER
        '
        Me.BTN_EDITCOMPANYUSER.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_EDITCOMPANYUSER.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_EDITCOMPANYUSER.FlatAppearance.BorderSize = 0
        Me.BTN_EDITCOMPANYUSER.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_EDITCOMPANYUSER.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_EDITCOMPANYUSER.ForeColor = System.Drawing.Color.Navy
        Me.BTN_EDITCOMPANYUSER.Location = New System.Drawing.Point(1069, 0)
        Me.BTN_EDITCOMPANYUSER.Name = "BTN_EDITCOMPANYUSER"
        Me.BTN_EDITCOMPANYUSER.Size = New System.Drawing.Size(57, 22)
        Me.BTN_EDITCOMPANYUSER.TabIndex = 11
        Me.BTN_EDITCOMPANYUSER.Text = "OK"
        Me.BTN_EDITCOMPANYUSER.UseVisualStyleBackColor = False
        '
        'CHK_EDITCOMPANYUSER
        '
        Me.CHK_EDITCOMPANYUSER.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_EDITCOMPANYUSER.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_EDITCOMPANYUSER.Location = New System.Drawing.Point(0, 0)
        Me.CHK_EDITCOMPANYUSER.Name = "CHK_EDITCOMPANYUSER"
        Me.CHK_EDITCOMPANYUSER.Size = New System.Drawing.Size(355, 22)
        Me.CHK_EDITCOMPANYUSER.TabIndex = 9
        Me.CHK_EDITCOMPANYUSER.Text = "EDITCOMPANYUSER"
        Me.CHK_EDITCOMPANYUSER.UseVisualStyleBackColor = True
        '
        'Panel61
        '
        Me.Panel61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel61.Controls.Add(Me.BTN_ONEDAY_CASH)
        Me.Panel61.Controls.Add(Me.CHK_ONEDAY_CASH)
        Me.Panel61.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel61.Location = New System.Drawing.Point(3, 254)
        Me.Panel61.Name = "Panel61"
        Me.Panel61.Size = New System.Drawing.Size(1128, 24)
        Me.Panel61.TabIndex = 11
        '
        'BTN_ONEDAY_CASH
        '
        Me.BTN_ONEDAY_CASH.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_ONEDAY_CASH.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_ONEDAY_CASH.FlatAppearance.BorderSize = 0
        Me.BTN_ONEDAY_CASH.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_ONEDAY_CASH.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_ONEDAY_CASH.ForeColor = System.Drawing.Color.Navy
        Me.BTN_ONEDAY_CASH.Location = New System.Drawing.Point(1069, 0)
        Me.BTN_ONEDAY_CASH.Name = "BTN_ONEDAY_CASH"
        Me.BTN_ONEDAY_CASH.Size = New System.Drawing.Size(57, 22)
        Me.BTN_ONEDAY_CASH.TabIndex = 11
        Me.BTN_ONEDAY_CASH.Text = "OK"
        Me.BTN_ONEDAY_CASH.UseVisualStyleBackColor = False
        '
        'CHK_ONEDAY_CASH
        '
        Me.CHK_ONEDAY_CASH.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_ONEDAY_CASH.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_ONEDAY_CASH.Location = New System.Drawing.Point(0, 0)
        Me.CHK_ONEDAY_CASH.Name = "CHK_ONEDAY_CASH"
        Me.CHK_ONEDAY_CASH.Size = New System.Drawing.Size(355, 22)
        Me.CHK_ONEDAY_CASH.TabIndex = 9
        Me.CHK_ONEDAY_CASH.Text = "ONEDAY_CASH"
        Me.CHK_ONEDAY_CASH.UseVisualStyleBackColor = True
        '
        'Panel69
        '
        Me.Panel69.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel69.Controls.Add(Me.TXT_MBMax)
        Me.Panel69.Controls.Add(Me.TXT_MBMin)
        Me.Panel69.Controls.Add(Me.TXT_MANUALBARCODE)
        Me.Panel69.Controls.Add(Me.BTN_MANUALBARCODE)
        Me.Panel69.Controls.Add(Me.CHK_MANUALBARCODE)
        Me.Panel69.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel69.Location = New System.Drawing.Point(3, 230)
        Me.Panel69.Name = "Panel69"
        Me.Panel69.Size = New System.Drawing.Size(1128, 24)
        Me.Panel69.TabIndex = 10
        '
        'TXT_MBMax
        '
        Me.TXT_MBMax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_MBMax.Dock = System.Windows.Forms.DockStyle.Left
        Me.TXT_MBMax.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.TXT_MBMax.Location = New System.Drawing.Point(180, 0)
        Me.TXT_MBMax.Name = "TXT_MBMax"
        Me.TXT_MBMax.Size = New System.Drawing.Size(150, 23)
        Me.TXT_MBMax.TabIndex = 10
        '
        'TXT_MBMin
        '
        Me.TXT_MBMin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_MBMin.Dock = System.Windows.Forms.DockStyle.Left
        Me.TXT_MBMin.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.TXT_MBMin.Location = New System.Drawing.Point(180, 0)
        Me.TXT_MBMin.Name = "TXT_MBMin"
        Me.TXT_MBMin.Size = New System.Drawing.Size(150, 23)
        Me.TXT_MBMin.TabIndex = 10
        '
        'TXT_MANUALBARCODE
        '
        Me.TXT_MANUALBARCODE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_MANUALBARCODE.Dock = System.Windows.Forms.DockStyle.Left
        Me.TXT_MANUALBARCODE.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.TXT_MANUALBARCODE.Location = New System.Drawing.Point(180, 0)
        Me.TXT_MANUALBARCODE.Name = "TXT_MANUALBARCODE"
        Me.TXT_MANUALBARCODE.Size = New System.Drawing.Size(150, 23)
        Me.TXT_MANUALBARCODE.TabIndex = 10
        '
        'BTN_MANUALBARCODE
        '
        Me.BTN_MANUALBARCODE.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_MANUALBARCODE.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_MANUALBARCODE.FlatAppearance.BorderSize = 0
        Me.BTN_MANUALBARCODE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_MANUALBARCODE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_MANUALBARCODE.ForeColor = System.Drawing.Color.Navy
        Me.BTN_MANUALBARCODE.Location = New System.Drawing.Point(1069, 0)
        Me.BTN_MANUALBARCODE.Name = "BTN_MANUALBARCODE"
        Me.BTN_MANUALBARCODE.Size = New System.Drawing.Size(57, 22)
        Me.BTN_MANUALBARCODE.TabIndex = 11
        Me.BTN_MANUALBARCODE.Text = "OK"
        Me.BTN_MANUALBARCODE.UseVisualStyleBackColor = False
        '
        'CHK_MANUALBARCODE
        '
        Me.CHK_MANUALBARCODE.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_MANUALBARCODE.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_MANUALBARCODE.Location = New System.Drawing.Point(0, 0)
        Me.CHK_MANUALBARCODE.Name = "CHK_MANUALBARCODE"
        Me.CHK_MANUALBARCODE.Size = New System.Drawing.Size(355, 22)
        Me.CHK_MANUALBARCODE.TabIndex = 9
        Me.CHK_MANUALBARCODE.Text = "MANUALBARCODE"
        Me.CHK_MANUALBARCODE.UseVisualStyleBackColor = True
        '
        'Panel50
        '
        Me.Panel50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel50.Controls.Add(Me.BTN_Userwise)
        Me.Panel50.Controls.Add(Me.CHK_Userwise)
        Me.Panel50.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel50.Location = New System.Drawing.Point(3, 206)
        Me.Panel50.Name = "Panel50"
        Me.Panel50.Size = New System.Drawing.Size(1128, 24)
        Me.Panel50.TabIndex = 9
        '
        'BTN_Userwise
        '
        Me.BTN_Userwise.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_Userwise.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_Userwise.FlatAppearance.BorderSize = 0
        Me.BTN_Userwise.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Userwise.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Userwise.ForeColor = System.Drawing.Color.Navy
        Me.BTN_Userwise.Location = New System.Drawing.Point(1069, 0)
        Me.BTN_Userwise.Name = "BTN_Userwise"
        Me.BTN_Userwise.Size = New System.Drawing.Size(57, 22)
        Me.BTN_Userwise.TabIndex = 11
        Me.BTN_Userwise.Text = "OK"
        Me.BTN_Userwise.UseVisualStyleBackColor = False
        '
        'CHK_Userwise
        '
        Me.CHK_Userwise.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_Userwise.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_Userwise.Location = New System.Drawing.Point(0, 0)
        Me.CHK_Userwise.Name = "CHK_Userwise"
        Me.CHK_Userwise.Size = New System.Drawing.Size(355, 22)
        Me.CHK_Userwise.TabIndex = 9
        Me.CHK_Userwise.Text = "Userwise"
        Me.CHK_Userwise.UseVisualStyleBackColor = True
        '
        'Panel30
        '
        Me.Panel30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel30.Controls.Add(Me.BTN_WEIGHTSCALE)
        Me.Panel30.Controls.Add(Me.CHK_WEIGHTSCALE)
        Me.Panel30.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel30.Location = New System.Drawing.Point(3, 182)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(1128, 24)
        Me.Panel30.TabIndex = 8
        '
        'BTN_WEIGHTSCALE
        '
        Me.BTN_WEIGHTSCALE.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_WEIGHTSCALE.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_WEIGHTSCALE.FlatAppearance.BorderSize = 0
        Me.BTN_WEIGHTSCALE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_WEIGHTSCALE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_WEIGHTSCALE.ForeColor = System.Drawing.Color.Navy
        Me.BTN_WEIGHTSCALE.Location = New System.Drawing.Point(1069, 0)
        Me.BTN_WEIGHTSCALE.Name = "BTN_WEIGHTSCALE"
        Me.BTN_WEIGHTSCALE.Size = New System.Drawing.Size(57, 22)
        Me.BTN_WEIGHTSCALE.TabIndex = 11
        Me.BTN_WEIGHTSCALE.Text = "OK"
        Me.BTN_WEIGHTSCALE.UseVisualStyleBackColor = False
        '
        'CHK_WEIGHTSCALE
        '
        Me.CHK_WEIGHTSCALE.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_WEIGHTSCALE.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_WEIGHTSCALE.Location = New System.Drawing.Point(0, 0)
        Me.CHK_WEIGHTSCALE.Name = "CHK_WEIGHTSCALE"
        Me.CHK_WEIGHTSCALE.Size = New System.Drawing.Size(355, 22)
        Me.CHK_WEIGHTSCALE.TabIndex = 9
        Me.CHK_WEIGHTSCALE.Text = "WEIGHTSCALE"
        Me.CHK_WEIGHTSCALE.UseVisualStyleBackColor = True
        '
        'Panel49
        '
        Me.Panel49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel49.Controls.Add(Me.BTN_Companywise)
        Me.Panel49.Controls.Add(Me.CHK_Companywise)
        Me.Panel49.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel49.Location = New System.Drawing.Point(3, 158)
        Me.Panel49.Name = "Panel49"
        Me.Panel49.Size = New System.Drawing.Size(1128, 24)
        Me.Panel49.TabIndex = 7
        '
        'BTN_Companywise
        '
        Me.BTN_Companywise.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_Companywise.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_Companywise.FlatAppearance.BorderSize = 0
        Me.BTN_Companywise.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Companywise.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Companywise.ForeColor = System.Drawing.Color.Navy
        Me.BTN_Companywise.Location = New System.Drawing.Point(1069, 0)
        Me.BTN_Companywise.Name = "BTN_Companywise"
        Me.BTN_Companywise.Size = New System.Drawing.Size(57, 22)
        Me.BTN_Companywise.TabIndex = 11
        Me.BTN_Companywise.Text = "OK"
        Me.BTN_Companywise.UseVisualStyleBackColor = False
        '
        'CHK_Companywise
        '
        Me.CHK_Companywise.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_Companywise.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_Companywise.Location = New System.Drawing.Point(0, 0)
        Me.CHK_Companywise.Name = "CHK_Companywise"
        Me.CHK_Companywise.Size = New System.Drawing.Size(355, 22)
        Me.CHK_Companywise.TabIndex = 9
        Me.CHK_Companywise.Text = "Companywise"
        Me.CHK_Companywise.UseVisualStyleBackColor = True
        '
        'Panel32
        '
        Me.Panel32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel32.Controls.Add(Me.BTN_SMS)
        Me.Panel32.Controls.Add(Me.CHK_SMS)
        Me.Panel32.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel32.Location = New System.Drawing.Point(3, 134)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(1128, 24)
        Me.Panel32.TabIndex = 6
        '
        'BTN_SMS
        '
        Me.BTN_SMS.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_SMS.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_SMS.FlatAppearance.BorderSize = 0
        Me.BTN_SMS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_SMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_SMS.ForeColor = System.Drawing.Color.Navy
        Me.BTN_SMS.Location = New System.Drawing.Point(1069, 0)
        Me.BTN_SMS.Name = "BTN_SMS"
        Me.BTN_SMS.Size = New System.Drawing.Size(57, 22)
        Me.BTN_SMS.TabIndex = 11
        Me.BTN_SMS.Text = "OK"
        Me.BTN_SMS.UseVisualStyleBackColor = False
        '
        'CHK_SMS
        '
        Me.CHK_SMS.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_SMS.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_SMS.Location = New System.Drawing.Point(0, 0)
        Me.CHK_SMS.Name = "CHK_SMS"
        Me.CHK_SMS.Size = New System.Drawing.Size(355, 22)
        Me.CHK_SMS.TabIndex = 9
        Me.CHK_SMS.Text = "SMS"
        Me.CHK_SMS.UseVisualStyleBackColor = True
        '
        'Panel43
        '
        Me.Panel43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel43.Controls.Add(Me.BTN_Groupvisevno)
        Me.Panel43.Controls.Add(Me.CHK_Groupvisevno)
        Me.Panel43.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel43.Location = New System.Drawing.Point(3, 110)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(1128, 24)
        Me.Panel43.TabIndex = 5
        '
        'BTN_Groupvisevno
        '
        Me.BTN_Groupvisevno.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_Groupvisevno.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_Groupvisevno.FlatAppearance.BorderSize = 0
        Me.BTN_Groupvisevno.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Groupvisevno.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Groupvisevno.ForeColor = System.Drawing.Color.Navy
        Me.BTN_Groupvisevno.Location = New System.Drawing.Point(1069, 0)
        Me.BTN_Groupvisevno.Name = "BTN_Groupvisevno"
        Me.BTN_Groupvisevno.Size = New System.Drawing.Size(57, 22)
        Me.BTN_Groupvisevno.TabIndex = 11
        Me.BTN_Groupvisevno.Text = "OK"
        Me.BTN_Groupvisevno.UseVisualStyleBackColor = False
        '
        'CHK_Groupvisevno
        '
        Me.CHK_Groupvisevno.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_Groupvisevno.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_Groupvisevno.Location = New System.Drawing.Point(0, 0)
        Me.CHK_Groupvisevno.Name = "CHK_Groupvisevno"
        Me.CHK_Groupvisevno.Size = New System.Drawing.Size(355, 22)
        Me.CHK_Groupvisevno.TabIndex = 9
        Me.CHK_Groupvisevno.Text = "Groupvisevno"
        Me.CHK_Groupvisevno.UseVisualStyleBackColor = True
        '
        'Panel53
        '
        Me.Panel53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel53.Controls.Add(Me.BTN_Uservisevno_sales)
        Me.Panel53.Controls.Add(Me.CHK_Uservisevno_sales)
        Me.Panel53.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel53.Location = New System.Drawing.Point(3, 86)
        Me.Panel53.Name = "Panel53"
        Me.Panel53.Size = New System.Drawing.Size(1128, 24)
        Me.Panel53.TabIndex = 4
        '
        'BTN_Uservisevno_sales
        '
        Me.BTN_Uservisevno_sales.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_Uservisevno_sales.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_Uservisevno_sales.FlatAppearance.BorderSize = 0
        Me.BTN_Uservisevno_sales.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Uservisevno_sales.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Uservisevno_sales.ForeColor = System.Drawing.Color.Navy
        Me.BTN_Uservisevno_sales.Location = New System.Drawing.Point(1069, 0)
        Me.BTN_Uservisevno_sales.Name = "BTN_Uservisevno_sales"
        Me.BTN_Uservisevno_sales.Size = New System.Drawing.Size(57, 22)
        Me.BTN_Uservisevno_sales.TabIndex = 11
        Me.BTN_Uservisevno_sales.Text = "OK"
        Me.BTN_Uservisevno_sales.UseVisualStyleBackColor = False
        '
        'CHK_Uservisevno_sales
        '
        Me.CHK_Uservisevno_sales.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_Uservisevno_sales.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_Uservisevno_sales.Location = New System.Drawing.Point(0, 0)
        Me.CHK_Uservisevno_sales.Name = "CHK_Uservisevno_sales"
        Me.CHK_Uservisevno_sales.Size = New System.Drawing.Size(355, 22)
        Me.CHK_Uservisevno_sales.TabIndex = 9
        Me.CHK_Uservisevno_sales.Text = "Uservisevno_sales"
        Me.CHK_Uservisevno_sales.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.TXT_GRID_ROW_HEIGHT)
        Me.Panel7.Controls.Add(Me.BTN_GRID_ROW_HEIGHT)
        Me.Panel7.Controls.Add(Me.Label5)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(3, 62)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(1128, 24)
        Me.Panel7.TabIndex = 3
        '
        'TXT_GRID_ROW_HEIGHT
        '
        Me.TXT_GRID_ROW_HEIGHT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_GRID_ROW_HEIGHT.Dock = System.Windows.Forms.DockStyle.Left
        Me.TXT_GRID_ROW_HEIGHT.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.TXT_GRID_ROW_HEIGHT.Location = New System.Drawing.Point(180, 0)
        Me.TXT_GRID_ROW_HEIGHT.Name = "TXT_GRID_ROW_HEIGHT"
        Me.TXT_GRID_ROW_HEIGHT.Size = New System.Drawing.Size(396, 23)
        Me.TXT_GRID_ROW_HEIGHT.TabIndex = 10
        '
        'BTN_GRID_ROW_HEIGHT
        '
        Me.BTN_GRID_ROW_HEIGHT.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_GRID_ROW_HEIGHT.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_GRID_ROW_HEIGHT.FlatAppearance.BorderSize = 0
        Me.BTN_GRID_ROW_HEIGHT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_GRID_ROW_HEIGHT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_GRID_ROW_HEIGHT.ForeColor = System.Drawing.Color.Navy
        Me.BTN_GRID_ROW_HEIGHT.Location = New System.Drawing.Point(1069, 0)
        Me.BTN_GRID_ROW_HEIGHT.Name = "BTN_GRID_ROW_HEIGHT"
        Me.BTN_GRID_ROW_HEIGHT.Size = New System.Drawing.Size(57, 22)
        Me.BTN_GRID_ROW_HEIGHT.TabIndex = 11
        Me.BTN_GRID_ROW_HEIGHT.Text = "OK"
        Me.BTN_GRID_ROW_HEIGHT.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(180, 22)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "GRID_ROW_HEIGHT"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.TXT_TOPSEARCH)
        Me.Panel5.Controls.Add(Me.BTN_TOPSEARCH)
        Me.Panel5.Controls.Add(Me.PNL2)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(3, 38)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1128, 24)
        Me.Panel5.TabIndex = 2
        '
        'TXT_TOPSEARCH
        '
        Me.TXT_TOPSEARCH.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_TOPSEARCH.Dock = System.Windows.Forms.DockStyle.Left
        Me.TXT_TOPSEARCH.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.TXT_TOPSEARCH.Location = New System.Drawing.Point(180, 0)
        Me.TXT_TOPSEARCH.Name = "TXT_TOPSEARCH"
        Me.TXT_TOPSEARCH.Size = New System.Drawing.Size(396, 23)
        Me.TXT_TOPSEARCH.TabIndex = 10
        '
        'BTN_TOPSEARCH
        '
        Me.BTN_TOPSEARCH.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_TOPSEARCH.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_TOPSEARCH.FlatAppearance.BorderSize = 0
        Me.BTN_TOPSEARCH.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_TOPSEARCH.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_TOPSEARCH.ForeColor = System.Drawing.Color.Navy
        Me.BTN_TOPSEARCH.Location = New System.Drawing.Point(1069, 0)
        Me.BTN_TOPSEARCH.Name = "BTN_TOPSEARCH"
        Me.BTN_TOPSEARCH.Size = New System.Drawing.Size(57, 22)
        Me.BTN_TOPSEARCH.TabIndex = 11
        Me.BTN_TOPSEARCH.Text = "OK"
        Me.BTN_TOPSEARCH.UseVisualStyleBackColor = False
        '
        'PNL2
        '
        Me.PNL2.Dock = System.Windows.Forms.DockStyle.Left
        Me.PNL2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PNL2.Location = New System.Drawing.Point(0, 0)
        Me.PNL2.Name = "PNL2"
        Me.PNL2.Size = New System.Drawing.Size(180, 22)
        Me.PNL2.TabIndex = 6
        Me.PNL2.Text = "TOPSEARCH"
        Me.PNL2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel47
        '
        Me.Panel47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel47.Controls.Add(Me.TXT_GRIDBODYFONT)
        Me.Panel47.Controls.Add(Me.BTN_GRIDBODYFONT)
        Me.Panel47.Controls.Add(Me.Label12)
        Me.Panel47.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel47.Location = New System.Drawing.Point(3, 14)
        Me.Panel47.Name = "Panel47"
        Me.Panel47.Size = New System.Drawing.Size(1128, 24)
        Me.Panel47.TabIndex = 1
        '
        'TXT_GRIDBODYFONT
        '
        Me.TXT_GRIDBODYFONT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_GRIDBODYFONT.Dock = System.Windows.Forms.DockStyle.Left
        Me.TXT_GRIDBODYFONT.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.TXT_GRIDBODYFONT.Location = New System.Drawing.Point(180, 0)
        Me.TXT_GRIDBODYFONT.Name = "TXT_GRIDBODYFONT"
        Me.TXT_GRIDBODYFONT.Size = New System.Drawing.Size(396, 23)
        Me.TXT_GRIDBODYFONT.TabIndex = 10
        '
        'BTN_GRIDBODYFONT
        '
        Me.BTN_GRIDBODYFONT.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_GRIDBODYFONT.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_GRIDBODYFONT.FlatAppearance.BorderSize = 0
        Me.BTN_GRIDBODYFONT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_GRIDBODYFONT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_GRIDBODYFONT.ForeColor = System.Drawing.Color.Navy
        Me.BTN_GRIDBODYFONT.Location = New System.Drawing.Point(1069, 0)
        Me.BTN_GRIDBODYFONT.Name = "BTN_GRIDBODYFONT"
        Me.BTN_GRIDBODYFONT.Size = New System.Drawing.Size(57, 22)
        Me.BTN_GRIDBODYFONT.TabIndex = 11
        Me.BTN_GRIDBODYFONT.Text = "OK"
        Me.BTN_GRIDBODYFONT.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(0, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(180, 22)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "GRIDBODYFONT"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    End Sub

End Class
