Partial Class Agency_GENERALOPTION
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Windows Form Designer generated code"

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart12()
        '
        'CHK_SALESCASHDIALOG
        '
        Me.CHK_SALESCASHDIALOG.Location = New System.Drawing.Point(0, 0)
        Me.CHK_SALESCASHDIALOG.Name = "CHK_SALESCASHDIALOG"
        Me.CHK_SALESCASHDIALOG.Size = New System.Drawing.Size(355, 22)
        Me.CHK_SALESCASHDIALOG.TabIndex = 9
        Me.CHK_SALESCASHDIALOG.Text = "SALES CASH DIALOG"
        Me.CHK_SALESCASHDIALOG.UseVisualStyleBackColor = True
        '
        'Panel62
        '
        Me.Panel62.Controls.Add(Me.Panel63)
        Me.Panel62.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel62.Location = New System.Drawing.Point(3, 186)
        Me.Panel62.Name = "Panel62"
        Me.Panel62.Size = New System.Drawing.Size(321, 28)
        Me.Panel62.TabIndex = 77
        '
        'Panel63
        '
        Me.Panel63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel63.Controls.Add(Me.BTN_TEXTILES)
        Me.Panel63.Controls.Add(Me.CHK_TEXTILES)
        Me.Panel63.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel63.Location = New System.Drawing.Point(0, 0)
        Me.Panel63.Name = "Panel63"
        Me.Panel63.Size = New System.Drawing.Size(321, 24)
        Me.Panel63.TabIndex = 6
        '
        'BTN_TEXTILES
        '
        Me.BTN_TEXTILES.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_TEXTILES.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_TEXTILES.FlatAppearance.BorderSize = 0
        Me.BTN_TEXTILES.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_TEXTILES.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_TEXTILES.ForeColor = System.Drawing.Color.Navy
        Me.BTN_TEXTILES.Location = New System.Drawing.Point(262, 0)
        Me.BTN_TEXTILES.Name = "BTN_TEXTILES"
        Me.BTN_TEXTILES.Size = New System.Drawing.Size(57, 22)
        Me.BTN_TEXTILES.TabIndex = 11
        Me.BTN_TEXTILES.Text = "OK"
        Me.BTN_TEXTILES.UseVisualStyleBackColor = False
        '
        'CHK_TEXTILES
        '
        Me.CHK_TEXTILES.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_TEXTILES.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_TEXTILES.Location = New System.Drawing.Point(0, 0)
        Me.CHK_TEXTILES.Name = "CHK_TEXTILES"
        Me.CHK_TEXTILES.Size = New System.Drawing.Size(436, 22)
        Me.CHK_TEXTILES.TabIndex = 9
        Me.CHK_TEXTILES.Text = "TEXTILES"
        Me.CHK_TEXTILES.UseVisualStyleBackColor = True
        '
        'Panel44
        '
        Me.Panel44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel44.Controls.Add(Me.BTN_ACCOUNTINFO_DETAILED)
        Me.Panel44.Controls.Add(Me.CHK_ACCOUNTINFO_DETAILED)
        Me.Panel44.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel44.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Panel44.Location = New System.Drawing.Point(3, 162)
        Me.Panel44.Name = "Panel44"
        Me.Panel44.Size = New System.Drawing.Size(321, 24)
        Me.Panel44.TabIndex = 76
        '
        'BTN_ACCOUNTINFO_DETAILED
        '
        Me.BTN_ACCOUNTINFO_DETAILED.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_ACCOUNTINFO_DETAILED.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_ACCOUNTINFO_DETAILED.FlatAppearance.BorderSize = 0
        Me.BTN_ACCOUNTINFO_DETAILED.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_ACCOUNTINFO_DETAILED.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.BTN_ACCOUNTINFO_DETAILED.ForeColor = System.Drawing.Color.Navy
        Me.BTN_ACCOUNTINFO_DETAILED.Location = New System.Drawing.Point(262, 0)
        Me.BTN_ACCOUNTINFO_DETAILED.Name = "BTN_ACCOUNTINFO_DETAILED"
        Me.BTN_ACCOUNTINFO_DETAILED.Size = New System.Drawing.Size(57, 22)
        Me.BTN_ACCOUNTINFO_DETAILED.TabIndex = 11
        Me.BTN_ACCOUNTINFO_DETAILED.Text = "Ok"
        Me.BTN_ACCOUNTINFO_DETAILED.UseVisualStyleBackColor = False
        '
        'CHK_ACCOUNTINFO_DETAILED
        '
        Me.CHK_ACCOUNTINFO_DETAILED.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_ACCOUNTINFO_DETAILED.Font = New System.Drawing.Font("Californian FB", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHK_ACCOUNTINFO_DETAILED.Location = New System.Drawing.Point(0, 0)
        Me.CHK_ACCOUNTINFO_DETAILED.Name = "CHK_ACCOUNTINFO_DETAILED"
        Me.CHK_ACCOUNTINFO_DETAILED.Size = New System.Drawing.Size(355, 22)
        Me.CHK_ACCOUNTINFO_DETAILED.TabIndex = 9
        Me.CHK_ACCOUNTINFO_DETAILED.Text = "ACCOUNTINFO_DETAILED"
        Me.CHK_ACCOUNTINFO_DETAILED.UseVisualStyleBackColor = True
        '
        'Panel19
        '
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel19.Controls.Add(Me.BTN_BARCODE_FOCUS)
        Me.Panel19.Controls.Add(Me.CHK_BARCODE_FOCUS)
        Me.Panel19.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel19.Location = New System.Drawing.Point(3, 138)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(321, 24)
        Me.Panel19.TabIndex = 62
        '
        'BTN_BARCODE_FOCUS
        '
        Me.BTN_BARCODE_FOCUS.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_BARCODE_FOCUS.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_BARCODE_FOCUS.FlatAppearance.BorderSize = 0
        Me.BTN_BARCODE_FOCUS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_BARCODE_FOCUS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_BARCODE_FOCUS.ForeColor = System.Drawing.Color.Navy
        Me.BTN_BARCODE_FOCUS.Location = New System.Drawing.Point(262, 0)
        Me.BTN_BARCODE_FOCUS.Name = "BTN_BARCODE_FOCUS"
        Me.BTN_BARCODE_FOCUS.Size = New System.Drawing.Size(57, 22)
        Me.BTN_BARCODE_FOCUS.TabIndex = 11
        Me.BTN_BARCODE_FOCUS.Text = "OK"
        Me.BTN_BARCODE_FOCUS.UseVisualStyleBackColor = False
        '
        'CHK_BARCODE_FOCUS
        '
        Me.CHK_BARCODE_FOCUS.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_BARCODE_FOCUS.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_BARCODE_FOCUS.Location = New System.Drawing.Point(0, 0)
        Me.CHK_BARCODE_FOCUS.Name = "CHK_BARCODE_FOCUS"
        Me.CHK_BARCODE_FOCUS.Size = New System.Drawing.Size(355, 22)
        Me.CHK_BARCODE_FOCUS.TabIndex = 9
        Me.CHK_BARCODE_FOCUS.Text = "BARCODE_FOCUS"
        Me.CHK_BARCODE_FOCUS.UseVisualStyleBackColor = True
        '
        'Panel91
        '
        Me.Panel91.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel91.Controls.Add(Me.CMB_SM_DISCOUNT)
        Me.Panel91.Controls.Add(Me.Label15)
        Me.Panel91.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel91.Location = New System.Drawing.Point(3, 114)
        Me.Panel91.Name = "Panel91"
        Me.Panel91.Size = New System.Drawing.Size(321, 24)
        Me.Panel91.TabIndex = 80
        '
        'CMB_SM_DISCOUNT
        '
        Me.CMB_SM_DISCOUNT.Dock = System.Windows.Forms.DockStyle.Right
        Me.CMB_SM_DISCOUNT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_SM_DISCOUNT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CMB_SM_DISCOUNT.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMB_SM_DISCOUNT.FormattingEnabled = True
        Me.CMB_SM_DISCOUNT.Items.AddRange(New Object() {"NONE", "CUSTOMER", "POINTSCUSTOMER", "MANUALDISCOUNT"})
        Me.CMB_SM_DISCOUNT.Location = New System.Drawing.Point(111, 0)
        Me.CMB_SM_DISCOUNT.Name = "CMB_SM_DISCOUNT"
        Me.CMB_SM_DISCOUNT.Size = New System.Drawing.Size(208, 24)
        Me.CMB_SM_DISCOUNT.TabIndex = 7
        '
        'Label15
        '
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(0, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(180, 22)
        Me.Label15.TabIndex = 6
        Me.Label15.Text = "DISCOUNT"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel27
        '
        Me.Panel27.Controls.Add(Me.Panel38)
        Me.Panel27.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel27.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Panel27.Location = New System.Drawing.Point(3, 86)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(321, 28)
        Me.Panel27.TabIndex = 75
        '
        'Panel38
        '
        Me.Panel38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel38.Controls.Add(Me.Button2)
        Me.Panel38.Controls.Add(Me.ComboBox1)
        Me.Panel38.Controls.Add(Me.Label1)
        Me.Panel38.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel38.Location = New System.Drawing.Point(0, 0)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(321, 24)
        Me.Panel38.TabIndex = 6
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.YellowGreen
        Me.Button2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Button2.ForeColor = System.Drawing.Color.Navy
        Me.Button2.Location = New System.Drawing.Point(262, 0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(57, 22)
        Me.Button2.TabIndex = 8
        Me.Button2.Text = "Ok"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'ComboBox1
        '
        Me.ComboBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"GROSS", "GROSSLESSDISCOUNT"})
        Me.ComboBox1.Location = New System.Drawing.Point(180, 0)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(175, 24)
        Me.ComboBox1.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.Font = New System.Drawing.Font("Californian FB", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(180, 22)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "VAT TYPE"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel51
        '
        Me.Panel51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel51.Controls.Add(Me.BTN_Petrolbunk)
        Me.Panel51.Controls.Add(Me.CHK_Petrolbunk)
        Me.Panel51.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel51.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Panel51.Location = New System.Drawing.Point(3, 62)
        Me.Panel51.Name = "Panel51"
        Me.Panel51.Size = New System.Drawing.Size(321, 24)
        Me.Panel51.TabIndex = 74
        '
        'BTN_Petrolbunk
        '
        Me.BTN_Petrolbunk.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_Petrolbunk.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_Petrolbunk.FlatAppearance.BorderSize = 0
        Me.BTN_Petrolbunk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Petrolbunk.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.BTN_Petrolbunk.ForeColor = System.Drawing.Color.Navy
        Me.BTN_Petrolbunk.Location = New System.Drawing.Point(262, 0)
        Me.BTN_Petrolbunk.Name = "BTN_Petrolbunk"
        Me.BTN_Petrolbunk.Size = New System.Drawing.Size(57, 22)
        Me.BTN_Petrolbunk.TabIndex = 11
        Me.BTN_Petrolbunk.Text = "Ok"
        Me.BTN_Petrolbunk.UseVisualStyleBackColor = False
        '
        'CHK_Petrolbunk
        '
        Me.CHK_Petrolbunk.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_Petrolbunk.Font = New System.Drawing.Font("Californian FB", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHK_Petrolbunk.Location = New System.Drawing.Point(0, 0)
        Me.CHK_Petrolbunk.Name = "CHK_Petrolbunk"
        Me.CHK_Petrolbunk.Size = New System.Drawing.Size(350, 22)
        Me.CHK_Petrolbunk.TabIndex = 9
        Me.CHK_Petrolbunk.Text = "Petrolbunk (Salesman->Vehicle,Doctor->Nosil)"
        Me.CHK_Petrolbunk.UseVisualStyleBackColor = True
        '
        'Panel79
        '
        Me.Panel79.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel79.Controls.Add(Me.BTN_ALLOW_NEW_SALES_VOUCHER_EDIT_MODE)
        Me.Panel79.Controls.Add(Me.CHK_ALLOW_NEW_SALES_VOUCHER_EDIT_MODE)
        Me.Panel79.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel79.Location = New System.Drawing.Point(3, 38)
        Me.Panel79.Name = "Panel79"
        Me.Panel79.Size = New System.Drawing.Size(321, 24)
        Me.Panel79.TabIndex = 73
        '
        'BTN_ALLOW_NEW_SALES_VOUCHER_EDIT_MODE
        '
        Me.BTN_ALLOW_NEW_SALES_VOUCHER_EDIT_MODE.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_ALLOW_NEW_SALES_VOUCHER_EDIT_MODE.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_ALLOW_NEW_SALES_VOUCHER_EDIT_MODE.FlatAppearance.BorderSize = 0
        Me.BTN_ALLOW_NEW_SALES_VOUCHER_EDIT_MODE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_ALLOW_NEW_SALES_VOUCHER_EDIT_MODE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_ALLOW_NEW_SALES_VOUCHER_EDIT_MODE.ForeColor = System.Drawing.Color.Navy
        Me.BTN_ALLOW_NEW_SALES_VOUCHER_EDIT_MODE.Location = New System.Drawing.Point(262, 0)
        Me.BTN_ALLOW_NEW_SALES_VOUCHER_EDIT_MODE.Name = "BTN_ALLOW_NEW_SALES_VOUCHER_EDIT_MODE"
        Me.BTN_ALLOW_NEW_SALES_VOUCHER_EDIT_MODE.Size = New System.Drawing.Size(57, 22)
        Me.BTN_ALLOW_NEW_SALES_VOUCHER_EDIT_MODE.TabIndex = 11
        Me.BTN_ALLOW_NEW_SALES_VOUCHER_EDIT_MODE.Text = "OK"
        Me.BTN_ALLOW_NEW_SALES_VOUCHER_EDIT_MODE.UseVisualStyleBackColor = False
        '
        'CHK_ALLOW_NEW_SALES_VOUCHER_EDIT_MODE
        '
        Me.CHK_ALLOW_NEW_SALES_VOUCHER_EDIT_MODE.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_ALLOW_NEW_SALES_VOUCHER_EDIT_MODE.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_ALLOW_NEW_SALES_VOUCHER_EDIT_MODE.Location = New System.Drawing.Point(0, 0)
        Me.CHK_ALLOW_NEW_SALES_VOUCHER_EDIT_MODE.Name = "CHK_ALLOW_NEW_SALES_VOUCHER_EDIT_MODE"
        Me.CHK_ALLOW_NEW_SALES_VOUCHER_EDIT_MODE.Size = New System.Drawing.Size(355, 22)
        Me.CHK_ALLOW_NEW_SALES_VOUCHER_EDIT_MODE.TabIndex = 9
        Me.CHK_ALLOW_NEW_SALES_VOUCHER_EDIT_MODE.Text = "ALLOW_NEW_SALES_VOUCHER_EDIT_MODE"
        Me.CHK_ALLOW_NEW_SALES_VOUCHER_EDIT_MODE.UseVisualStyleBackColor = True
        '
        'Panel74
        '
        Me.Panel74.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel74.Controls.Add(Me.BTN_SALESALERT)
        Me.Panel74.Controls.Add(Me.CHK_SALESALERT)
        Me.Panel74.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel74.Location = New System.Drawing.Point(3, 14)
        Me.Panel74.Name = "Panel74"
        Me.Panel74.Size = New System.Drawing.Size(321, 24)
        Me.Panel74.TabIndex = 72
        '
        'BTN_SALESALERT
        '
        Me.BTN_SALESALERT.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_SALESALERT.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_SALESALERT.FlatAppearance.BorderSize = 0
        Me.BTN_SALESALERT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_SALESALERT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_SALESALERT.ForeColor = System.Drawing.Color.Navy
        Me.BTN_SALESALERT.Location = New System.Drawing.Point(262, 0)
        Me.BTN_SALESALERT.Name = "BTN_SALESALERT"
        Me.BTN_SALESALERT.Size = New System.Drawing.Size(57, 22)
        Me.BTN_SALESALERT.TabIndex = 11
        Me.BTN_SALESALERT.Text = "OK"
        Me.BTN_SALESALERT.UseVisualStyleBackColor = False
        '
        'CHK_SALESALERT
        '
        Me.CHK_SALESALERT.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_SALESALERT.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_SALESALERT.Location = New System.Drawing.Point(0, 0)
        Me.CHK_SALESALERT.Name = "CHK_SALESALERT"
        Me.CHK_SALESALERT.Size = New System.Drawing.Size(355, 22)
        Me.CHK_SALESALERT.TabIndex = 9
        Me.CHK_SALESALERT.Text = "SALESALERT"
        Me.CHK_SALESALERT.UseVisualStyleBackColor = True
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Panel45)
        Me.TabPage1.Controls.Add(Me.Panel143)
        Me.TabPage1.Controls.Add(Me.Panel33)
        Me.TabPage1.Controls.Add(Me.Panel31)
        Me.TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1140, 721)
        Me.TabPage1.TabIndex = 10
        Me.TabPage1.Text = "SM_SALES"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Panel45
        '
        Me.Panel45.Controls.Add(Me.TXT_SALESGRIDBODYFONT)
        Me.Panel45.Controls.Add(Me.BTN_SALESGRIDBODYFONT)
        Me.Panel45.Controls.Add(Me.Label23)
        Me.Panel45.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Panel45.Location = New System.Drawing.Point(3, 99)
        Me.Panel45.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel45.Name = "Panel45"
        Me.Panel45.Size = New System.Drawing.Size(416, 28)
        Me.Panel45.TabIndex = 85
        '
        'TXT_SALESGRIDBODYFONT
        '
        Me.TXT_SALESGRIDBODYFONT.BackColor = System.Drawing.Color.Cornsilk
        Me.TXT_SALESGRIDBODYFONT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TXT_SALESGRIDBODYFONT.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.TXT_SALESGRIDBODYFONT.Location = New System.Drawing.Point(114, 0)
        Me.TXT_SALESGRIDBODYFONT.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TXT_SALESGRIDBODYFONT.Name = "TXT_SALESGRIDBODYFONT"
        Me.TXT_SALESGRIDBODYFONT.Size = New System.Drawing.Size(239, 26)
        Me.TXT_SALESGRIDBODYFONT.TabIndex = 44
        '
        'BTN_SALESGRIDBODYFONT
        '
        Me.BTN_SALESGRIDBODYFONT.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_SALESGRIDBODYFONT.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_SALESGRIDBODYFONT.FlatAppearance.BorderSize = 0
        Me.BTN_SALESGRIDBODYFONT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_SALESGRIDBODYFONT.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_SALESGRIDBODYFONT.ForeColor = System.Drawing.Color.Blue
        Me.BTN_SALESGRIDBODYFONT.Location = New System.Drawing.Point(353, 0)
        Me.BTN_SALESGRIDBODYFONT.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BTN_SALESGRIDBODYFONT.Name = "BTN_SALESGRIDBODYFONT"
        Me.BTN_SALESGRIDBODYFONT.Size = New System.Drawing.Size(63, 28)
        Me.BTN_SALESGRIDBODYFONT.TabIndex = 43
        Me.BTN_SALESGRIDBODYFONT.Text = "OK"
        Me.BTN_SALESGRIDBODYFONT.UseVisualStyleBackColor = False
        '
        'Label23
        '
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label23.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(0, 0)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(114, 28)
        Me.Label23.TabIndex = 41
        Me.Label23.Text = "SGridBodyFont"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel143
        '
        Me.Panel143.BackColor = System.Drawing.SystemColors.Control
        Me.Panel143.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel143.Controls.Add(Me.BTN_Sales_Customer_Select_Must)
        Me.Panel143.Controls.Add(Me.CHK_Sales_Customer_Select_Must)
        Me.Panel143.ForeColor = System.Drawing.Color.Coral
        Me.Panel143.Location = New System.Drawing.Point(3, 67)
        Me.Panel143.Name = "Panel143"
        Me.Panel143.Size = New System.Drawing.Size(416, 24)
        Me.Panel143.TabIndex = 84
        '
        'BTN_Sales_Customer_Select_Must
        '
        Me.BTN_Sales_Customer_Select_Must.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_Sales_Customer_Select_Must.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_Sales_Customer_Select_Must.FlatAppearance.BorderSize = 0
        Me.BTN_Sales_Customer_Select_Must.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Sales_Customer_Select_Must.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Sales_Customer_Select_Must.ForeColor = System.Drawing.Color.Navy
        Me.BTN_Sales_Customer_Select_Must.Location = New System.Drawing.Point(357, 0)
        Me.BTN_Sales_Customer_Select_Must.Name = "BTN_Sales_Customer_Select_Must"
        Me.BTN_Sales_Customer_Select_Must.Size = New System.Drawing.Size(57, 22)
        Me.BTN_Sales_Customer_Select_Must.TabIndex = 11
        Me.BTN_Sales_Customer_Select_Must.Text = "OK"
        Me.BTN_Sales_Customer_Select_Must.UseVisualStyleBackColor = False
        '
        'CHK_Sales_Customer_Select_Must
        '
        Me.CHK_Sales_Customer_Select_Must.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_Sales_Customer_Select_Must.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_Sales_Customer_Select_Must.ForeColor = System.Drawing.Color.Crimson
        Me.CHK_Sales_Customer_Select_Must.Location = New System.Drawing.Point(0, 0)
        Me.CHK_Sales_Customer_Select_Must.Name = "CHK_Sales_Customer_Select_Must"
        Me.CHK_Sales_Customer_Select_Must.Size = New System.Drawing.Size(355, 22)
        Me.CHK_Sales_Customer_Select_Must.TabIndex = 9
        Me.CHK_Sales_Customer_Select_Must.Text = "Sales_Customer_Select_Must"
        Me.CHK_Sales_Customer_Select_Must.UseVisualStyleBackColor = True
        '
        'Panel33
        '
        Me.Panel33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel33.Controls.Add(Me.TXT_DISABLE_MRP_DISCOUNT)
        Me.Panel33.Controls.Add(Me.Label22)
        Me.Panel33.Controls.Add(Me.BTN_DISABLE_MRP_DISCOUNT)
        Me.Panel33.Location = New System.Drawing.Point(4, 36)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(415, 24)
        Me.Panel33.TabIndex = 83
        '
        'TXT_DISABLE_MRP_DISCOUNT
        '
        Me.TXT_DISABLE_MRP_DISCOUNT.Dock = System.Windows.Forms.DockStyle.Left
        Me.TXT_DISABLE_MRP_DISCOUNT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TXT_DISABLE_MRP_DISCOUNT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TXT_DISABLE_MRP_DISCOUNT.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_DISABLE_MRP_DISCOUNT.FormattingEnabled = True
        Me.TXT_DISABLE_MRP_DISCOUNT.Items.AddRange(New Object() {"USER", "USER AND MANAGER", "ALL"})
        Me.TXT_DISABLE_MRP_DISCOUNT.Location = New System.Drawing.Point(172, 0)
        Me.TXT_DISABLE_MRP_DISCOUNT.Name = "TXT_DISABLE_MRP_DISCOUNT"
        Me.TXT_DISABLE_MRP_DISCOUNT.Size = New System.Drawing.Size(182, 24)
        Me.TXT_DISABLE_MRP_DISCOUNT.TabIndex = 16
        '
        'Label22
        '
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label22.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(0, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(172, 22)
        Me.Label22.TabIndex = 15
        Me.Label22.Text = "DISABLE_MRP_DISCOUNT"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_DISABLE_MRP_DISCOUNT
        '
        Me.BTN_DISABLE_MRP_DISCOUNT.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_DISABLE_MRP_DISCOUNT.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_DISABLE_MRP_DISCOUNT.FlatAppearance.BorderSize = 0
        Me.BTN_DISABLE_MRP_DISCOUNT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_DISABLE_MRP_DISCOUNT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_DISABLE_MRP_DISCOUNT.ForeColor = System.Drawing.Color.Navy
        Me.BTN_DISABLE_MRP_DISCOUNT.Location = New System.Drawing.Point(356, 0)
        Me.BTN_DISABLE_MRP_DISCOUNT.Name = "BTN_DISABLE_MRP_DISCOUNT"
        Me.BTN_DISABLE_MRP_DISCOUNT.Size = New System.Drawing.Size(57, 22)
        Me.BTN_DISABLE_MRP_DISCOUNT.TabIndex = 11
        Me.BTN_DISABLE_MRP_DISCOUNT.Text = "OK"
        Me.BTN_DISABLE_MRP_DISCOUNT.UseVisualStyleBackColor = False
        '
        'Panel31
        '
        Me.Panel31.BackColor = System.Drawing.SystemColors.Control
        Me.Panel31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel31.Controls.Add(Me.BTN_SALES_SHIPPING_VISIBLITY)
        Me.Panel31.Controls.Add(Me.CHK_SALES_SHIPPING_VISIBLITY)
        Me.Panel31.ForeColor = System.Drawing.Color.Coral
        Me.Panel31.Location = New System.Drawing.Point(3, 6)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(416, 24)
        Me.Panel31.TabIndex = 43
        '
        'BTN_SALES_SHIPPING_VISIBLITY
        '
        Me.BTN_SALES_SHIPPING_VISIBLITY.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_SALES_SHIPPING_VISIBLITY.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTN_SALES_SHIPPING_VISIBLITY.FlatAppearance.BorderSize = 0
        Me.BTN_SALES_SHIPPING_VISIBLITY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_SALES_SHIPPING_VISIBLITY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_SALES_SHIPPING_VISIBLITY.ForeColor = System.Drawing.Color.Navy
        Me.BTN_SALES_SHIPPING_VISIBLITY.Location = New System.Drawing.Point(355, 0)
        Me.BTN_SALES_SHIPPING_VISIBLITY.Name = "BTN_SALES_SHIPPING_VISIBLITY"
        Me.BTN_SALES_SHIPPING_VISIBLITY.Size = New System.Drawing.Size(57, 22)
        Me.BTN_SALES_SHIPPING_VISIBLITY.TabIndex = 11
        Me.BTN_SALES_SHIPPING_VISIBLITY.Text = "OK"
        Me.BTN_SALES_SHIPPING_VISIBLITY.UseVisualStyleBackColor = False
        '
        'CHK_SALES_SHIPPING_VISIBLITY
        '
        Me.CHK_SALES_SHIPPING_VISIBLITY.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_SALES_SHIPPING_VISIBLITY.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_SALES_SHIPPING_VISIBLITY.ForeColor = System.Drawing.Color.Crimson
        Me.CHK_SALES_SHIPPING_VISIBLITY.Location = New System.Drawing.Point(0, 0)
        Me.CHK_SALES_SHIPPING_VISIBLITY.Name = "CHK_SALES_SHIPPING_VISIBLITY"
        Me.CHK_SALES_SHIPPING_VISIBLITY.Size = New System.Drawing.Size(355, 22)
        Me.CHK_SALES_SHIPPING_VISIBLITY.TabIndex = 9
        Me.CHK_SALES_SHIPPING_VISIBLITY.Text = "SALES_SHIPPING_VISIBLITY"
        Me.CHK_SALES_SHIPPING_VISIBLITY.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.YellowGreen
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Navy
        Me.Button1.Location = New System.Drawing.Point(355, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(57, 22)
        Me.Button1.TabIndex = 11
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.TextBox1.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.TextBox1.Location = New System.Drawing.Point(180, 0)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(175, 23)
        Me.TextBox1.TabIndex = 10
        '
        'Label13
        '
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(0, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(180, 22)
        Me.Label13.TabIndex = 6
        Me.Label13.Text = "SEPARATE_UNIT_NAME"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel28
        '
        Me.Panel28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel28.Controls.Add(Me.BTN_VATTYPE)
        Me.Panel28.Controls.Add(Me.CMB_VATTYPE)
        Me.Panel28.Controls.Add(Me.Label4)
        Me.Panel28.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel28.Location = New System.Drawing.Point(0, 0)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(635, 24)
        Me.Panel28.TabIndex = 6
        '
        'BTN_VATTYPE
        '
        Me.BTN_VATTYPE.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_VATTYPE.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_VATTYPE.FlatAppearance.BorderSize = 0
        Me.BTN_VATTYPE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_VATTYPE.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.BTN_VATTYPE.ForeColor = System.Drawing.Color.Navy
        Me.BTN_VATTYPE.Location = New System.Drawing.Point(576, 0)
        Me.BTN_VATTYPE.Name = "BTN_VATTYPE"
        Me.BTN_VATTYPE.Size = New System.Drawing.Size(57, 22)
        Me.BTN_VATTYPE.TabIndex = 8
        Me.BTN_VATTYPE.Text = "Ok"
        Me.BTN_VATTYPE.UseVisualStyleBackColor = False
        '
        'CMB_VATTYPE
        '
        Me.CMB_VATTYPE.Dock = System.Windows.Forms.DockStyle.Left
        Me.CMB_VATTYPE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_VATTYPE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CMB_VATTYPE.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMB_VATTYPE.FormattingEnabled = True
        Me.CMB_VATTYPE.Items.AddRange(New Object() {"GROSS", "GROSSLESSDISCOUNT"})
        Me.CMB_VATTYPE.Location = New System.Drawing.Point(180, 0)
        Me.CMB_VATTYPE.Name = "CMB_VATTYPE"
        Me.CMB_VATTYPE.Size = New System.Drawing.Size(175, 24)
        Me.CMB_VATTYPE.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label4.Font = New System.Drawing.Font("Californian FB", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(180, 22)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "VAT TYPE"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.FillWeight = 200.0!
        Me.DataGridViewTextBoxColumn1.HeaderText = "Form"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 211
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Edit"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 106
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Search"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 106
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Delete"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 105
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Dates"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 106
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Print"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 105
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "RePrint"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 106
        '
        'CHK_ENABLE_LAST_YEAR_PURCHASE_HISTORY2
        '
        Me.CHK_ENABLE_LAST_YEAR_PURCHASE_HISTORY2.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_ENABLE_LAST_YEAR_PURCHASE_HISTORY2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CHK_ENABLE_LAST_YEAR_PURCHASE_HISTORY2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CHK_ENABLE_LAST_YEAR_PURCHASE_HISTORY2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHK_ENABLE_LAST_YEAR_PURCHASE_HISTORY2.FormattingEnabled = True
        Me.CHK_ENABLE_LAST_YEAR_PURCHASE_HISTORY2.Items.AddRange(New Object() {"AUTO MARGIN", "MANUAL MARGIN"})
        Me.CHK_ENABLE_LAST_YEAR_PURCHASE_HISTORY2.Location = New System.Drawing.Point(436, 0)
        Me.CHK_ENABLE_LAST_YEAR_PURCHASE_HISTORY2.Name = "CHK_ENABLE_LAST_YEAR_PURCHASE_HISTORY2"
        Me.CHK_ENABLE_LAST_YEAR_PURCHASE_HISTORY2.Size = New System.Drawing.Size(267, 24)
        Me.CHK_ENABLE_LAST_YEAR_PURCHASE_HISTORY2.TabIndex = 21
        '
        'Agency_GENERALOPTION
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1148, 749)
        Me.Controls.Add(Me.TABCONTROL)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Agency_GENERALOPTION"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = " "
        Me.TABCONTROL.ResumeLayout(False)
        Me.GENERALTAB.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.Panel201.ResumeLayout(False)
        Me.Panel202.ResumeLayout(False)
        Me.Panel197.ResumeLayout(False)
        Me.Panel197.PerformLayout()
        Me.Panel166.ResumeLayout(False)
        Me.Panel167.ResumeLayout(False)
        Me.Panel164.ResumeLayout(False)
        Me.Panel165.ResumeLayout(False)
        Me.Panel124.ResumeLayout(False)
        Me.Panel120.ResumeLayout(False)
        Me.Panel81.ResumeLayout(False)
        Me.Panel103.ResumeLayout(False)
        Me.Panel119.ResumeLayout(False)
        Me.Panel99.ResumeLayout(False)
        Me.Panel88.ResumeLayout(False)
        Me.Panel88.PerformLayout()
        Me.Panel93.ResumeLayout(False)
        Me.Panel102.ResumeLayout(False)
        Me.Panel102.PerformLayout()
        Me.Panel70.ResumeLayout(False)
        Me.Panel61.ResumeLayout(False)
        Me.Panel69.ResumeLayout(False)
        Me.Panel69.PerformLayout()
        Me.Panel50.ResumeLayout(False)
        Me.Panel30.ResumeLayout(False)
        Me.Panel49.ResumeLayout(False)
        Me.Panel32.ResumeLayout(False)
        Me.Panel43.ResumeLayout(False)
        Me.Panel53.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel47.ResumeLayout(False)
        Me.Panel47.PerformLayout()
        Me.PRODUCTTAB.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.Panel187.ResumeLayout(False)
        Me.Panel186.ResumeLayout(False)
        Me.Panel181.ResumeLayout(False)
        Me.Panel179.ResumeLayout(False)
        Me.Panel180.ResumeLayout(False)
        Me.Panel177.ResumeLayout(False)
        Me.Panel178.ResumeLayout(False)
        Me.Panel175.ResumeLayout(False)
        Me.Panel176.ResumeLayout(False)
        Me.Panel174.ResumeLayout(False)
        Me.Panel128.ResumeLayout(False)
        Me.Panel56.ResumeLayout(False)
        Me.Panel104.ResumeLayout(False)
        Me.Panel95.ResumeLayout(False)
        Me.Panel87.ResumeLayout(False)
        Me.Panel86.ResumeLayout(False)
        Me.Panel41.ResumeLayout(False)
        Me.Panel42.ResumeLayout(False)
        Me.Panel37.ResumeLayout(False)
        Me.Panel40.ResumeLayout(False)
        Me.Panel36.ResumeLayout(False)
        Me.Panel36.PerformLayout()
        Me.Panel23.ResumeLayout(False)
        Me.Panel24.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.P_PNL1.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.SALESTAB.ResumeLayout(False)
        Me.Panel205.ResumeLayout(False)
        Me.Panel204.ResumeLayout(False)
        Me.Panel199.ResumeLayout(False)
        Me.Panel194.ResumeLayout(False)
        Me.Panel195.ResumeLayout(False)
        Me.Panel191.ResumeLayout(False)
        Me.Panel183.ResumeLayout(False)
        Me.Panel184.ResumeLayout(False)
        Me.Panel152.ResumeLayout(False)
        Me.Panel172.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel150.ResumeLayout(False)
        Me.Panel171.ResumeLayout(False)
        Me.Panel168.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.Panel113.ResumeLayout(False)
        Me.Panel112.ResumeLayout(False)
        Me.Panel131.ResumeLayout(False)
        Me.Panel125.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.Panel126.ResumeLayout(False)
        Me.Panel127.ResumeLayout(False)
        Me.Panel90.ResumeLayout(False)
        Me.Panel158.ResumeLayout(False)
        Me.Panel159.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.Panel29.ResumeLayout(False)
        Me.Panel108.ResumeLayout(False)
        Me.Panel71.ResumeLayout(False)
        Me.Panel100.ResumeLayout(False)
        Me.Panel145.ResumeLayout(False)
        Me.Panel101.ResumeLayout(False)
        Me.Panel72.ResumeLayout(False)
        Me.Panel106.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.Panel173.ResumeLayout(False)
        Me.Panel169.ResumeLayout(False)
        Me.Panel144.ResumeLayout(False)
        Me.Panel163.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel121.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.Panel139.ResumeLayout(False)
        Me.Panel139.PerformLayout()
        Me.Panel132.ResumeLayout(False)
        Me.Panel132.PerformLayout()
        Me.Panel98.ResumeLayout(False)
        Me.Panel98.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel35.ResumeLayout(False)
        Me.Panel34.ResumeLayout(False)
        Me.Panel34.PerformLayout()
        Me.Panel123.ResumeLayout(False)
        Me.Panel162.ResumeLayout(False)
        Me.Panel153.ResumeLayout(False)
        Me.Panel146.ResumeLayout(False)
        Me.Panel147.ResumeLayout(False)
        Me.Panel64.ResumeLayout(False)
        Me.Panel80.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel140.ResumeLayout(False)
        Me.Panel111.ResumeLayout(False)
        Me.Panel105.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel118.ResumeLayout(False)
        Me.Panel117.ResumeLayout(False)
        Me.Panel116.ResumeLayout(False)
        Me.Panel115.ResumeLayout(False)
        Me.Panel39.ResumeLayout(False)
        Me.PURCHASETAB.ResumeLayout(False)
        Me.Panel206.ResumeLayout(False)
        Me.Panel206.PerformLayout()
        CType(Me.CHK_ENABLE_LAST_YEAR_PURCHASE_HISTORY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel192.ResumeLayout(False)
        Me.Panel188.ResumeLayout(False)
        CType(Me.CHK_Auto_Print_Barcode_Dialog.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel182.ResumeLayout(False)
        Me.Panel170.ResumeLayout(False)
        Me.Panel129.ResumeLayout(False)
        Me.Panel97.ResumeLayout(False)
        Me.Panel161.ResumeLayout(False)
        Me.Panel160.ResumeLayout(False)
        Me.Panel133.ResumeLayout(False)
        Me.Panel114.ResumeLayout(False)
        Me.Panel122.ResumeLayout(False)
        Me.Panel156.ResumeLayout(False)
        Me.Panel151.ResumeLayout(False)
        Me.Panel149.ResumeLayout(False)
        Me.Panel142.ResumeLayout(False)
        Me.Panel110.ResumeLayout(False)
        Me.Panel83.ResumeLayout(False)
        Me.Panel75.ResumeLayout(False)
        Me.Panel76.ResumeLayout(False)
        Me.Panel59.ResumeLayout(False)
        Me.Panel60.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.Panel21.ResumeLayout(False)
        Me.Panel25.ResumeLayout(False)
        Me.Panel26.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.Panel185.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.Panel203.ResumeLayout(False)
        Me.Panel198.ResumeLayout(False)
        Me.Panel193.ResumeLayout(False)
        Me.Panel196.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.Panel157.ResumeLayout(False)
        Me.Panel155.ResumeLayout(False)
        Me.Panel155.PerformLayout()
        Me.Panel141.ResumeLayout(False)
        Me.Panel141.PerformLayout()
        Me.Panel138.ResumeLayout(False)
        Me.Panel136.ResumeLayout(False)
        Me.Panel135.ResumeLayout(False)
        Me.Panel134.ResumeLayout(False)
        Me.Panel134.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.Panel200.ResumeLayout(False)
        Me.Panel189.ResumeLayout(False)
        Me.Panel190.ResumeLayout(False)
        Me.Panel190.PerformLayout()
        Me.Panel109.ResumeLayout(False)
        Me.Panel94.ResumeLayout(False)
        Me.Panel92.ResumeLayout(False)
        Me.Panel92.PerformLayout()
        Me.Panel96.ResumeLayout(False)
        Me.Panel137.ResumeLayout(False)
        Me.Panel130.ResumeLayout(False)
        Me.Panel84.ResumeLayout(False)
        Me.Panel78.ResumeLayout(False)
        Me.Panel77.ResumeLayout(False)
        Me.Panel82.ResumeLayout(False)
        Me.Panel85.ResumeLayout(False)
        Me.Panel89.ResumeLayout(False)
        Me.Panel73.ResumeLayout(False)
        Me.Panel57.ResumeLayout(False)
        Me.Panel67.ResumeLayout(False)
        Me.Panel48.ResumeLayout(False)
        Me.Panel148.ResumeLayout(False)
        Me.Panel46.ResumeLayout(False)
        Me.Panel46.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.Panel154.ResumeLayout(False)
        Me.Panel107.ResumeLayout(False)
        Me.Panel68.ResumeLayout(False)
        Me.Panel66.ResumeLayout(False)
        Me.Panel65.ResumeLayout(False)
        Me.Panel58.ResumeLayout(False)
        Me.Panel55.ResumeLayout(False)
        Me.Panel52.ResumeLayout(False)
        Me.Panel17.ResumeLayout(False)
        Me.S_PNL5.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.S_PNL4.ResumeLayout(False)
        Me.Panel20.ResumeLayout(False)
        Me.Panel54.ResumeLayout(False)
        Me.Panel22.ResumeLayout(False)
        Me.Panel62.ResumeLayout(False)
        Me.Panel63.ResumeLayout(False)
        Me.Panel44.ResumeLayout(False)
        Me.Panel19.ResumeLayout(False)
        Me.Panel91.ResumeLayout(False)
        Me.Panel27.ResumeLayout(False)
        Me.Panel38.ResumeLayout(False)
        Me.Panel51.ResumeLayout(False)
        Me.Panel79.ResumeLayout(False)
        Me.Panel74.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Panel45.ResumeLayout(False)
        Me.Panel45.PerformLayout()
        Me.Panel143.ResumeLayout(False)
        Me.Panel33.ResumeLayout(False)
        Me.Panel31.ResumeLayout(False)
        Me.Panel28.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
