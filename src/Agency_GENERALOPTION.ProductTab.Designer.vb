Partial Class Agency_GENERALOPTION
    Inherits DevExpress.XtraEditors.XtraForm

    ' The Product page: the controls that InitializeComponent creates there up to Part4.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'PRODUCTTAB
        '
        Me.PRODUCTTAB.Controls.Add(Me.GroupBox7)
        Me.PRODUCTTAB.Location = New System.Drawing.Point(4, 24)
        Me.PRODUCTTAB.Name = "PRODUCTTAB"
        Me.PRODUCTTAB.Padding = New System.Windows.Forms.Padding(3)
        Me.PRODUCTTAB.Size = New System.Drawing.Size(1140, 721)
        Me.PRODUCTTAB.TabIndex = 2
        Me.PRODUCTTAB.Text = "Product"
        Me.PRODUCTTAB.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Panel187)
        Me.GroupBox7.Controls.Add(Me.Panel186)
        Me.GroupBox7.Controls.Add(Me.Panel181)
        Me.GroupBox7.Controls.Add(Me.Panel179)
        Me.GroupBox7.Controls.Add(Me.Panel177)
        Me.GroupBox7.Controls.Add(Me.Panel175)
        Me.GroupBox7.Controls.Add(Me.Panel174)
        Me.GroupBox7.Controls.Add(Me.Panel128)
        Me.GroupBox7.Controls.Add(Me.Panel56)
        Me.GroupBox7.Controls.Add(Me.Panel104)
        Me.GroupBox7.Controls.Add(Me.Panel95)
        Me.GroupBox7.Controls.Add(Me.Panel87)
        Me.GroupBox7.Controls.Add(Me.Panel86)
        Me.GroupBox7.Controls.Add(Me.Panel41)
        Me.GroupBox7.Controls.Add(Me.Panel37)
        Me.GroupBox7.Controls.Add(Me.Panel36)
        Me.GroupBox7.Controls.Add(Me.Panel23)
        Me.GroupBox7.Controls.Add(Me.Panel14)
        Me.GroupBox7.Controls.Add(Me.Panel11)
        Me.GroupBox7.Controls.Add(Me.Panel1)
        Me.GroupBox7.Controls.Add(Me.P_PNL1)
        Me.GroupBox7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox7.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(1134, 715)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        '
        'Panel187
        '
        Me.Panel187.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel187.Controls.Add(Me.CMB_SHORTCUT_MENU1)
        Me.Panel187.Controls.Add(Me.CMB_SHORTCUT_MENU2)
        Me.Panel187.Controls.Add(Me.BTN_SHORTCUT_MENU)
        Me.Panel187.Controls.Add(Me.CHK_SHORTCUT_MENU)
        Me.Panel187.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel187.Location = New System.Drawing.Point(3, 534)
        Me.Panel187.Name = "Panel187"
        Me.Panel187.Size = New System.Drawing.Size(1128, 24)
        Me.Panel187.TabIndex = 21
        '
        'CMB_SHORTCUT_MENU1
        '
        Me.CMB_SHORTCUT_MENU1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CMB_SHORTCUT_MENU1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CMB_SHORTCUT_MENU1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMB_SHORTCUT_MENU1.FormattingEnabled = True
        Me.CMB_SHORTCUT_MENU1.Items.AddRange(New Object() {"ADMIN", "MANAGER", "CASHIER"})
        Me.CMB_SHORTCUT_MENU1.Location = New System.Drawing.Point(355, 0)
        Me.CMB_SHORTCUT_MENU1.Name = "CMB_SHORTCUT_MENU1"
        Me.CMB_SHORTCUT_MENU1.Size = New System.Drawing.Size(300, 24)
        Me.CMB_SHORTCUT_MENU1.TabIndex = 10
        '
        'CMB_SHORTCUT_MENU2
        '
        Me.CMB_SHORTCUT_MENU2.Dock = System.Windows.Forms.DockStyle.Left
        Me.CMB_SHORTCUT_MENU2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CMB_SHORTCUT_MENU2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMB_SHORTCUT_MENU2.FormattingEnabled = True
        Me.CMB_SHORTCUT_MENU2.Location = New System.Drawing.Point(355, 0)
        Me.CMB_SHORTCUT_MENU2.Name = "CMB_SHORTCUT_MENU2"
        Me.CMB_SHORTCUT_MENU2.Size = New System.Drawing.Size(300, 24)
        Me.CMB_SHORTCUT_MENU2.TabIndex = 10
        '
        'BTN_SHORTCUT_MENU
        '
        Me.BTN_SHORTCUT_MENU.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_SHORTCUT_MENU.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_SHORTCUT_MENU.FlatAppearance.BorderSize = 0
        Me.BTN_SHORTCUT_MENU.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_SHORTCUT_MENU.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_SHORTCUT_MENU.ForeColor = System.Drawing.Color.Navy
        Me.BTN_SHORTCUT_MENU.Location = New System.Drawing.Point(1069, 0)
        Me.BTN_SHORTCUT_MENU.Name = "BTN_SHORTCUT_MENU"
        Me.BTN_SHORTCUT_MENU.Size = New System.Drawing.Size(57, 22)
        Me.BTN_SHORTCUT_MENU.TabIndex = 11
        Me.BTN_SHORTCUT_MENU.Text = "OK"
        Me.BTN_SHORTCUT_MENU.UseVisualStyleBackColor = False
        '
        'CHK_SHORTCUT_MENU
        '
        Me.CHK_SHORTCUT_MENU.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_SHORTCUT_MENU.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_SHORTCUT_MENU.Location = New System.Drawing.Point(0, 0)
        Me.CHK_SHORTCUT_MENU.Name = "CHK_SHORTCUT_MENU"
        Me.CHK_SHORTCUT_MENU.Size = New System.Drawing.Size(355, 22)
        Me.CHK_SHORTCUT_MENU.TabIndex = 9
        Me.CHK_SHORTCUT_MENU.Text = "SHORTCUT_MENU"
        Me.CHK_SHORTCUT_MENU.UseVisualStyleBackColor = True
        '
        'Panel186
        '
        Me.Panel186.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel186.Controls.Add(Me.BTN_CONTINUOUS_ACCOUNTS_ENTRY)
        Me.Panel186.Controls.Add(Me.CHK_CONTINUOUS_ACCOUNTS_ENTRY)
        Me.Panel186.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel186.Location = New System.Drawing.Point(3, 510)
        Me.Panel186.Name = "Panel186"
        Me.Panel186.Size = New System.Drawing.Size(1128, 24)
        Me.Panel186.TabIndex = 20
        '
        'BTN_CONTINUOUS_ACCOUNTS_ENTRY
        '
        Me.BTN_CONTINUOUS_ACCOUNTS_ENTRY.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_CONTINUOUS_ACCOUNTS_ENTRY.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_CONTINUOUS_ACCOUNTS_ENTRY.FlatAppearance.BorderSize = 0
        Me.BTN_CONTINUOUS_ACCOUNTS_ENTRY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_CONTINUOUS_ACCOUNTS_ENTRY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_CONTINUOUS_ACCOUNTS_ENTRY.ForeColor = System.Drawing.Color.Navy
        Me.BTN_CONTINUOUS_ACCOUNTS_ENTRY.Location = New System.Drawing.Point(1069, 0)
        Me.BTN_CONTINUOUS_ACCOUNTS_ENTRY.Name = "BTN_CONTINUOUS_ACCOUNTS_ENTRY"
        Me.BTN_CONTINUOUS_ACCOUNTS_ENTRY.Size = New System.Drawing.Size(57, 22)
        Me.BTN_CONTINUOUS_ACCOUNTS_ENTRY.TabIndex = 11
        Me.BTN_CONTINUOUS_ACCOUNTS_ENTRY.Text = "OK"
        Me.BTN_CONTINUOUS_ACCOUNTS_ENTRY.UseVisualStyleBackColor = False
        '
        'CHK_CONTINUOUS_ACCOUNTS_ENTRY
        '
        Me.CHK_CONTINUOUS_ACCOUNTS_ENTRY.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_CONTINUOUS_ACCOUNTS_ENTRY.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_CONTINUOUS_ACCOUNTS_ENTRY.Location = New System.Drawing.Point(0, 0)
        Me.CHK_CONTINUOUS_ACCOUNTS_ENTRY.Name = "CHK_CONTINUOUS_ACCOUNTS_ENTRY"
        Me.CHK_CONTINUOUS_ACCOUNTS_ENTRY.Size = New System.Drawing.Size(355, 22)
        Me.CHK_CONTINUOUS_ACCOUNTS_ENTRY.TabIndex = 9
        Me.CHK_CONTINUOUS_ACCOUNTS_ENTRY.Text = "CONTINUOUS_ACCOUNTS_ENTRY"
        Me.CHK_CONTINUOUS_ACCOUNTS_ENTRY.UseVisualStyleBackColor = True
        '
        'Panel181
        '
        Me.Panel181.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel181.Controls.Add(Me.BTN_LOCATION_WISE_ACCOUNT_MAINTAIN)
        Me.Panel181.Controls.Add(Me.CHK_LOCATION_WISE_ACCOUNT_MAINTAIN)
        Me.Panel181.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel181.Location = New System.Drawing.Point(3, 486)
        Me.Panel181.Name = "Panel181"
        Me.Panel181.Size = New System.Drawing.Size(1128, 24)
        Me.Panel181.TabIndex = 19
        '
        'BTN_LOCATION_WISE_ACCOUNT_MAINTAIN
        '
        Me.BTN_LOCATION_WISE_ACCOUNT_MAINTAIN.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_LOCATION_WISE_ACCOUNT_MAINTAIN.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_LOCATION_WISE_ACCOUNT_MAINTAIN.FlatAppearance.BorderSize = 0
        Me.BTN_LOCATION_WISE_ACCOUNT_MAINTAIN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_LOCATION_WISE_ACCOUNT_MAINTAIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_LOCATION_WISE_ACCOUNT_MAINTAIN.ForeColor = System.Drawing.Color.Navy
        Me.BTN_LOCATION_WISE_ACCOUNT_MAINTAIN.Location = New System.Drawing.Point(1069, 0)
        Me.BTN_LOCATION_WISE_ACCOUNT_MAINTAIN.Name = "BTN_LOCATION_WISE_ACCOUNT_MAINTAIN"
        Me.BTN_LOCATION_WISE_ACCOUNT_MAINTAIN.Size = New System.Drawing.Size(57, 22)
        Me.BTN_LOCATION_WISE_ACCOUNT_MAINTAIN.TabIndex = 11
        Me.BTN_LOCATION_WISE_ACCOUNT_MAINTAIN.Text = "OK"
        Me.BTN_LOCATION_WISE_ACCOUNT_MAINTAIN.UseVisualStyleBackColor = False
        '
        'CHK_LOCATION_WISE_ACCOUNT_MAINTAIN
        '
        Me.CHK_LOCATION_WISE_ACCOUNT_MAINTAIN.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_LOCATION_WISE_ACCOUNT_MAINTAIN.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_LOCATION_WISE_ACCOUNT_MAINTAIN.Location = New System.Drawing.Point(0, 0)
        Me.CHK_LOCATION_WISE_ACCOUNT_MAINTAIN.Name = "CHK_LOCATION_WISE_ACCOUNT_MAINTAIN"
        Me.CHK_LOCATION_WISE_ACCOUNT_MAINTAIN.Size = New System.Drawing.Size(355, 22)
        Me.CHK_LOCATION_WISE_ACCOUNT_MAINTAIN.TabIndex = 9
        Me.CHK_LOCATION_WISE_ACCOUNT_MAINTAIN.Text = "LOCATION_WISE_ACCOUNT_MAINTAIN"
        Me.CHK_LOCATION_WISE_ACCOUNT_MAINTAIN.UseVisualStyleBackColor = True
        '
        'Panel179
        '
        Me.Panel179.Controls.Add(Me.Panel180)
        Me.Panel179.Controls.Add(Me.BTN_PRODUCT_RATE_VALIDATION)
        Me.Panel179.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel179.Location = New System.Drawing.Point(3, 458)
        Me.Panel179.Name = "Panel179"
        Me.Panel179.Size = New System.Drawing.Size(1128, 28)
        Me.Panel179.TabIndex = 18
        '
        'Panel180
        '
        Me.Panel180.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel180.Controls.Add(Me.CHK_PRODUCT_RATE_VALIDATION)
        Me.Panel180.Controls.Add(Me.TXT_PRODUCT_RATE_VALIDATION)
        Me.Panel180.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel180.Location = New System.Drawing.Point(0, 0)
        Me.Panel180.Name = "Panel180"
        Me.Panel180.Size = New System.Drawing.Size(1069, 24)
        Me.Panel180.TabIndex = 6
        '
        'CHK_PRODUCT_RATE_VALIDATION
        '
        Me.CHK_PRODUCT_RATE_VALIDATION.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_PRODUCT_RATE_VALIDATION.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_PRODUCT_RATE_VALIDATION.Location = New System.Drawing.Point(0, 0)
        Me.CHK_PRODUCT_RATE_VALIDATION.Name = "CHK_PRODUCT_RATE_VALIDATION"
        Me.CHK_PRODUCT_RATE_VALIDATION.Size = New System.Drawing.Size(355, 22)
        Me.CHK_PRODUCT_RATE_VALIDATION.TabIndex = 9
        Me.CHK_PRODUCT_RATE_VALIDATION.Text = "PRODUCT_RATE_VALIDATION"
        Me.CHK_PRODUCT_RATE_VALIDATION.UseVisualStyleBackColor = True
        '
        'TXT_PRODUCT_RATE_VALIDATION
        '
        Me.TXT_PRODUCT_RATE_VALIDATION.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TXT_PRODUCT_RATE_VALIDATION.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TXT_PRODUCT_RATE_VALIDATION.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_PRODUCT_RATE_VALIDATION.FormattingEnabled = True
        Me.TXT_PRODUCT_RATE_VALIDATION.Location = New System.Drawing.Point(355, 0)
        Me.TXT_PRODUCT_RATE_VALIDATION.Name = "TXT_PRODUCT_RATE_VALIDATION"
        Me.TXT_PRODUCT_RATE_VALIDATION.Size = New System.Drawing.Size(300, 24)
        Me.TXT_PRODUCT_RATE_VALIDATION.TabIndex = 10
        '
        'BTN_PRODUCT_RATE_VALIDATION
        '
        Me.BTN_PRODUCT_RATE_VALIDATION.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_PRODUCT_RATE_VALIDATION.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_PRODUCT_RATE_VALIDATION.FlatAppearance.BorderSize = 0
        Me.BTN_PRODUCT_RATE_VALIDATION.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_PRODUCT_RATE_VALIDATION.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_PRODUCT_RATE_VALIDATION.ForeColor = System.Drawing.Color.Navy
        Me.BTN_PRODUCT_RATE_VALIDATION.Location = New System.Drawing.Point(1069, 0)
        Me.BTN_PRODUCT_RATE_VALIDATION.Name = "BTN_PRODUCT_RATE_VALIDATION"
        Me.BTN_PRODUCT_RATE_VALIDATION.Size = New System.Drawing.Size(57, 22)
        Me.BTN_PRODUCT_RATE_VALIDATION.TabIndex = 11
        Me.BTN_PRODUCT_RATE_VALIDATION.Text = "OK"
        Me.BTN_PRODUCT_RATE_VALIDATION.UseVisualStyleBackColor = False
        '
        'Panel177
        '
        Me.Panel177.Controls.Add(Me.Panel178)
        Me.Panel177.Controls.Add(Me.BTN_PRODUCT_RATE_CALCULATION)
        Me.Panel177.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel177.Location = New System.Drawing.Point(3, 430)
        Me.Panel177.Name = "Panel177"
        Me.Panel177.Size = New System.Drawing.Size(1128, 28)
        Me.Panel177.TabIndex = 17
        '
        'Panel178
        '
        Me.Panel178.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel178.Controls.Add(Me.CMB_PRODUCT_RATE_CALCULATION)
        Me.Panel178.Controls.Add(Me.Label39)
        Me.Panel178.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel178.Location = New System.Drawing.Point(0, 0)
        Me.Panel178.Name = "Panel178"
        Me.Panel178.Size = New System.Drawing.Size(1069, 24)
        Me.Panel178.TabIndex = 6
        '
        'CMB_PRODUCT_RATE_CALCULATION
        '
        Me.CMB_PRODUCT_RATE_CALCULATION.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CMB_PRODUCT_RATE_CALCULATION.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CMB_PRODUCT_RATE_CALCULATION.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMB_PRODUCT_RATE_CALCULATION.FormattingEnabled = True
        Me.CMB_PRODUCT_RATE_CALCULATION.Items.AddRange(New Object() {"BY PERCENT"})
        Me.CMB_PRODUCT_RATE_CALCULATION.Location = New System.Drawing.Point(355, 0)
        Me.CMB_PRODUCT_RATE_CALCULATION.Name = "CMB_PRODUCT_RATE_CALCULATION"
        Me.CMB_PRODUCT_RATE_CALCULATION.Size = New System.Drawing.Size(300, 24)
        Me.CMB_PRODUCT_RATE_CALCULATION.TabIndex = 10
        '
        'Label39
        '
        Me.Label39.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label39.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(0, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(180, 22)
        Me.Label39.TabIndex = 6
        Me.Label39.Text = "PRODUCT_RATE_CALCULATION"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_PRODUCT_RATE_CALCULATION
        '
        Me.BTN_PRODUCT_RATE_CALCULATION.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_PRODUCT_RATE_CALCULATION.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_PRODUCT_RATE_CALCULATION.FlatAppearance.BorderSize = 0
        Me.BTN_PRODUCT_RATE_CALCULATION.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_PRODUCT_RATE_CALCULATION.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_PRODUCT_RATE_CALCULATION.ForeColor = System.Drawing.Color.Navy
        Me.BTN_PRODUCT_RATE_CALCULATION.Location = New System.Drawing.Point(1069, 0)
        Me.BTN_PRODUCT_RATE_CALCULATION.Name = "BTN_PRODUCT_RATE_CALCULATION"
        Me.BTN_PRODUCT_RATE_CALCULATION.Size = New System.Drawing.Size(57, 22)
        Me.BTN_PRODUCT_RATE_CALCULATION.TabIndex = 11
        Me.BTN_PRODUCT_RATE_CALCULATION.Text = "OK"
        Me.BTN_PRODUCT_RATE_CALCULATION.UseVisualStyleBackColor = False
        '
        'Panel175
        '
        Me.Panel175.Controls.Add(Me.Panel176)
        Me.Panel175.Controls.Add(Me.BTN_COMPANY_WISE_ACCOUNT_TYPE)
        Me.Panel175.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel175.Location = New System.Drawing.Point(3, 402)
        Me.Panel175.Name = "Panel175"
        Me.Panel175.Size = New System.Drawing.Size(1128, 28)
        Me.Panel175.TabIndex = 16
        '
        'Panel176
        '
        Me.Panel176.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel176.Controls.Add(Me.CMB_COMPANY_WISE_ACCOUNT_TYPE)
        Me.Panel176.Controls.Add(Me.Label38)
        Me.Panel176.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel176.Location = New System.Drawing.Point(0, 0)
        Me.Panel176.Name = "Panel176"
        Me.Panel176.Size = New System.Drawing.Size(1069, 24)
        Me.Panel176.TabIndex = 6
        '
        'CMB_COMPANY_WISE_ACCOUNT_TYPE
        '
        Me.CMB_COMPANY_WISE_ACCOUNT_TYPE.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CMB_COMPANY_WISE_ACCOUNT_TYPE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CMB_COMPANY_WISE_ACCOUNT_TYPE.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMB_COMPANY_WISE_ACCOUNT_TYPE.FormattingEnabled = True
        Me.CMB_COMPANY_WISE_ACCOUNT_TYPE.Location = New System.Drawing.Point(355, 0)
        Me.CMB_COMPANY_WISE_ACCOUNT_TYPE.Name = "CMB_COMPANY_WISE_ACCOUNT_TYPE"
        Me.CMB_COMPANY_WISE_ACCOUNT_TYPE.Size = New System.Drawing.Size(300, 24)
        Me.CMB_COMPANY_WISE_ACCOUNT_TYPE.TabIndex = 10
        '
        'Label38
        '
        Me.Label38.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label38.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(0, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(180, 22)
        Me.Label38.TabIndex = 6
        Me.Label38.Text = "COMPANY_WISE_ACCOUNT_TYPE"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_COMPANY_WISE_ACCOUNT_TYPE
        '
        Me.BTN_COMPANY_WISE_ACCOUNT_TYPE.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_COMPANY_WISE_ACCOUNT_TYPE.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_COMPANY_WISE_ACCOUNT_TYPE.FlatAppearance.BorderSize = 0
        Me.BTN_COMPANY_WISE_ACCOUNT_TYPE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_COMPANY_WISE_ACCOUNT_TYPE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_COMPANY_WISE_ACCOUNT_TYPE.ForeColor = System.Drawing.Color.Navy
        Me.BTN_COMPANY_WISE_ACCOUNT_TYPE.Location = New System.Drawing.Point(1069, 0)
        Me.BTN_COMPANY_WISE_ACCOUNT_TYPE.Name = "BTN_COMPANY_WISE_ACCOUNT_TYPE"
        Me.BTN_COMPANY_WISE_ACCOUNT_TYPE.Size = New System.Drawing.Size(57, 22)
        Me.BTN_COMPANY_WISE_ACCOUNT_TYPE.TabIndex = 11
        Me.BTN_COMPANY_WISE_ACCOUNT_TYPE.Text = "OK"
        Me.BTN_COMPANY_WISE_ACCOUNT_TYPE.UseVisualStyleBackColor = False
        '
        'Panel174
        '
        Me.Panel174.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel174.Controls.Add(Me.CHK_COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH2)
        Me.Panel174.Controls.Add(Me.BTN_COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH)
        Me.Panel174.Controls.Add(Me.CHK_COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH)
        Me.Panel174.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel174.Location = New System.Drawing.Point(3, 378)
        Me.Panel174.Name = "Panel174"
        Me.Panel174.Size = New System.Drawing.Size(1128, 24)
        Me.Panel174.TabIndex = 15
        '
        'CHK_COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH2
        '
        Me.CHK_COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CHK_COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CHK_COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHK_COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH2.FormattingEnabled = True
        Me.CHK_COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH2.Location = New System.Drawing.Point(355, 0)
        Me.CHK_COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH2.Name = "CHK_COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH2"
        Me.CHK_COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH2.Size = New System.Drawing.Size(300, 24)
        Me.CHK_COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH2.TabIndex = 10
        '
        'BTN_COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH
        '
        Me.BTN_COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH.FlatAppearance.BorderSize = 0
        Me.BTN_COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH.ForeColor = System.Drawing.Color.Navy
        Me.BTN_COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH.Location = New System.Drawing.Point(1069, 0)
        Me.BTN_COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH.Name = "BTN_COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH"
        Me.BTN_COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH.Size = New System.Drawing.Size(57, 22)
        Me.BTN_COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH.TabIndex = 11
        Me.BTN_COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH.Text = "OK"
        Me.BTN_COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH.UseVisualStyleBackColor = False
        '
        'CHK_COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH
        '
        Me.CHK_COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH.Location = New System.Drawing.Point(0, 0)
        Me.CHK_COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH.Name = "CHK_COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH"
        Me.CHK_COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH.Size = New System.Drawing.Size(355, 22)
        Me.CHK_COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH.TabIndex = 9
        Me.CHK_COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH.Text = "COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH"
        Me.CHK_COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH.UseVisualStyleBackColor = True
        '
        'Panel128
        '
        Me.Panel128.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel128.Controls.Add(Me.BTN_GST_E_INVOICE_SHOW_ALL_COMPANY)
        Me.Panel128.Controls.Add(Me.CMB_GST_E_INVOICE_SHOW_ALL_COMPANY)
        Me.Panel128.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel128.Location = New System.Drawing.Point(3, 354)
        Me.Panel128.Name = "Panel128"
        Me.Panel128.Size = New System.Drawing.Size(1128, 24)
        Me.Panel128.TabIndex = 14
        '
        'BTN_GST_E_INVOICE_SHOW_ALL_COMPANY
        '
        Me.BTN_GST_E_INVOICE_SHOW_ALL_COMPANY.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_GST_E_INVOICE_SHOW_ALL_COMPANY.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_GST_E_INVOICE_SHOW_ALL_COMPANY.FlatAppearance.BorderSize = 0
        Me.BTN_GST_E_INVOICE_SHOW_ALL_COMPANY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_GST_E_INVOICE_SHOW_ALL_COMPANY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_GST_E_INVOICE_SHOW_ALL_COMPANY.ForeColor = System.Drawing.Color.Navy
        Me.BTN_GST_E_INVOICE_SHOW_ALL_COMPANY.Location = New System.Drawing.Point(1069, 0)
        Me.BTN_GST_E_INVOICE_SHOW_ALL_COMPANY.Name = "BTN_GST_E_INVOICE_SHOW_ALL_COMPANY"
        Me.BTN_GST_E_INVOICE_SHOW_ALL_COMPANY.Size = New System.Drawing.Size(57, 22)
        Me.BTN_GST_E_INVOICE_SHOW_ALL_COMPANY.TabIndex = 11
        Me.BTN_GST_E_INVOICE_SHOW_ALL_COMPANY.Text = "OK"
        Me.BTN_GST_E_INVOICE_SHOW_ALL_COMPANY.UseVisualStyleBackColor = False
        '
        'CMB_GST_E_INVOICE_SHOW_ALL_COMPANY
        '
        Me.CMB_GST_E_INVOICE_SHOW_ALL_COMPANY.Dock = System.Windows.Forms.DockStyle.Left
        Me.CMB_GST_E_INVOICE_SHOW_ALL_COMPANY.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CMB_GST_E_INVOICE_SHOW_ALL_COMPANY.Location = New System.Drawing.Point(0, 0)
        Me.CMB_GST_E_INVOICE_SHOW_ALL_COMPANY.Name = "CMB_GST_E_INVOICE_SHOW_ALL_COMPANY"
        Me.CMB_GST_E_INVOICE_SHOW_ALL_COMPANY.Size = New System.Drawing.Size(355, 22)
        Me.CMB_GST_E_INVOICE_SHOW_ALL_COMPANY.TabIndex = 9
        Me.CMB_GST_E_INVOICE_SHOW_ALL_COMPANY.Text = "GST_E_INVOICE_SHOW_ALL_COMPANY"
        Me.CMB_GST_E_INVOICE_SHOW_ALL_COMPANY.UseVisualStyleBackColor = True
        '
        'Panel56
        '
        Me.Panel56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel56.Controls.Add(Me.TXT_LOCATION_WISE_STOCK_MAINTAIN_OPTIONS)
        Me.Panel56.Controls.Add(Me.BTN_LOCATION_WISE_STOCK_MAINTAIN)
        Me.Panel56.Controls.Add(Me.CHK_LOCATION_WISE_STOCK_MAINTAIN)
        Me.Panel56.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel56.Location = New System.Drawing.Point(3, 330)
        Me.Panel56.Name = "Panel56"
        Me.Panel56.Size = New System.Drawing.Size(1128, 24)
        Me.Panel56.TabIndex = 13
        '
        'TXT_LOCATION_WISE_STOCK_MAINTAIN_OPTIONS
        '
        Me.TXT_LOCATION_WISE_STOCK_MAINTAIN_OPTIONS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TXT_LOCATION_WISE_STOCK_MAINTAIN_OPTIONS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TXT_LOCATION_WISE_STOCK_MAINTAIN_OPTIONS.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_LOCATION_WISE_STOCK_MAINTAIN_OPTIONS.FormattingEnabled = True
        Me.TXT_LOCATION_WISE_STOCK_MAINTAIN_OPTIONS.Items.AddRange(New Object() {"ONLY CURRENT COMPANY LOCATION TRANSFER"})
        Me.TXT_LOCATION_WISE_STOCK_MAINTAIN_OPTIONS.Location = New System.Drawing.Point(355, 0)
        Me.TXT_LOCATION_WISE_STOCK_MAINTAIN_OPTIONS.Name = "TXT_LOCATION_WISE_STOCK_MAINTAIN_OPTIONS"
        Me.TXT_LOCATION_WISE_STOCK_MAINTAIN_OPTIONS.Size = New System.Drawing.Size(300, 24)
        Me.TXT_LOCATION_WISE_STOCK_MAINTAIN_OPTIONS.TabIndex = 10
    End Sub

End Class
