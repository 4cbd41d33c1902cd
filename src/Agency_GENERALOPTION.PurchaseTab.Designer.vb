Partial Class Agency_GENERALOPTION
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        '
        'BTN_DISCOUNT1TYPE
        '
        Me.BTN_DISCOUNT1TYPE.Text = "Ok"
        Me.BTN_DISCOUNT1TYPE.UseVisualStyleBackColor = False
        '
        'CHK_DISCOUNT1TYPE
        '
        Me.CHK_DISCOUNT1TYPE.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_DISCOUNT1TYPE.Font = New System.Drawing.Font("Californian FB", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHK_DISCOUNT1TYPE.Location = New System.Drawing.Point(0, 0)
        Me.CHK_DISCOUNT1TYPE.Name = "CHK_DISCOUNT1TYPE"
        Me.CHK_DISCOUNT1TYPE.Size = New System.Drawing.Size(355, 22)
        Me.CHK_DISCOUNT1TYPE.TabIndex = 9
        Me.CHK_DISCOUNT1TYPE.Text = "AUTO_DISCOUNT_1"
        Me.CHK_DISCOUNT1TYPE.UseVisualStyleBackColor = True
        '
        'PURCHASETAB
        '
        Me.PURCHASETAB.Controls.Add(Me.Panel206)
        Me.PURCHASETAB.Controls.Add(Me.Panel192)
        Me.PURCHASETAB.Controls.Add(Me.Panel188)
        Me.PURCHASETAB.Controls.Add(Me.Panel182)
        Me.PURCHASETAB.Controls.Add(Me.Panel170)
        Me.PURCHASETAB.Controls.Add(Me.Panel129)
        Me.PURCHASETAB.Controls.Add(Me.Panel97)
        Me.PURCHASETAB.Controls.Add(Me.Panel161)
        Me.PURCHASETAB.Controls.Add(Me.Panel160)
        Me.PURCHASETAB.Controls.Add(Me.Panel133)
        Me.PURCHASETAB.Controls.Add(Me.Panel114)
        Me.PURCHASETAB.Controls.Add(Me.Panel122)
        Me.PURCHASETAB.Controls.Add(Me.Panel156)
        Me.PURCHASETAB.Controls.Add(Me.Panel151)
        Me.PURCHASETAB.Controls.Add(Me.Panel149)
        Me.PURCHASETAB.Controls.Add(Me.Panel142)
        Me.PURCHASETAB.Controls.Add(Me.Panel110)
        Me.PURCHASETAB.Controls.Add(Me.Panel83)
        Me.PURCHASETAB.Controls.Add(Me.Panel75)
        Me.PURCHASETAB.Controls.Add(Me.Panel59)
        Me.PURCHASETAB.Controls.Add(Me.Panel16)
        Me.PURCHASETAB.Controls.Add(Me.Panel21)
        Me.PURCHASETAB.Controls.Add(Me.Panel25)
        Me.PURCHASETAB.Controls.Add(Me.Panel8)
        Me.PURCHASETAB.Location = New System.Drawing.Point(4, 24)
        Me.PURCHASETAB.Name = "PURCHASETAB"
        Me.PURCHASETAB.Padding = New System.Windows.Forms.Padding(3)
        Me.PURCHASETAB.Size = New System.Drawing.Size(1140, 721)
        Me.PURCHASETAB.TabIndex = 3
        Me.PURCHASETAB.Text = "Purchase"
        Me.PURCHASETAB.UseVisualStyleBackColor = True
        '
        'Panel206
        '
        Me.Panel206.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel206.Controls.Add(Me.CMB_ENABLE_LAST_YEAR_PURCHASE_HISTORY2)
        Me.Panel206.Controls.Add(Me.Label57)
        Me.Panel206.Controls.Add(Me.BTN_ENABLE_LAST_YEAR_PURCHASE_HISTORY)
        Me.Panel206.Controls.Add(Me.CHK_ENABLE_LAST_YEAR_PURCHASE_HISTORY)
        Me.Panel206.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel206.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Panel206.Location = New System.Drawing.Point(3, 567)
        Me.Panel206.Name = "Panel206"
        Me.Panel206.Size = New System.Drawing.Size(1134, 24)
        Me.Panel206.TabIndex = 91
        '
        'CMB_ENABLE_LAST_YEAR_PURCHASE_HISTORY2
        '
        Me.CMB_ENABLE_LAST_YEAR_PURCHASE_HISTORY2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CMB_ENABLE_LAST_YEAR_PURCHASE_HISTORY2.Dock = System.Windows.Forms.DockStyle.Left
        Me.CMB_ENABLE_LAST_YEAR_PURCHASE_HISTORY2.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.CMB_ENABLE_LAST_YEAR_PURCHASE_HISTORY2.Location = New System.Drawing.Point(436, 0)
        Me.CMB_ENABLE_LAST_YEAR_PURCHASE_HISTORY2.Name = "CMB_ENABLE_LAST_YEAR_PURCHASE_HISTORY2"
        Me.CMB_ENABLE_LAST_YEAR_PURCHASE_HISTORY2.Size = New System.Drawing.Size(209, 23)
        Me.CMB_ENABLE_LAST_YEAR_PURCHASE_HISTORY2.TabIndex = 24
        '
        'Label57
        '
        Me.Label57.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label57.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(355, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(81, 22)
        Me.Label57.TabIndex = 20
        Me.Label57.Text = "DATABASE"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_ENABLE_LAST_YEAR_PURCHASE_HISTORY
        '
        Me.BTN_ENABLE_LAST_YEAR_PURCHASE_HISTORY.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.BTN_ENABLE_LAST_YEAR_PURCHASE_HISTORY.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.BTN_ENABLE_LAST_YEAR_PURCHASE_HISTORY.Appearance.Options.UseFont = True
        Me.BTN_ENABLE_LAST_YEAR_PURCHASE_HISTORY.Appearance.Options.UseForeColor = True
        Me.BTN_ENABLE_LAST_YEAR_PURCHASE_HISTORY.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_ENABLE_LAST_YEAR_PURCHASE_HISTORY.Location = New System.Drawing.Point(1075, 0)
        Me.BTN_ENABLE_LAST_YEAR_PURCHASE_HISTORY.Name = "BTN_ENABLE_LAST_YEAR_PURCHASE_HISTORY"
        Me.BTN_ENABLE_LAST_YEAR_PURCHASE_HISTORY.Size = New System.Drawing.Size(57, 22)
        Me.BTN_ENABLE_LAST_YEAR_PURCHASE_HISTORY.TabIndex = 11
        Me.BTN_ENABLE_LAST_YEAR_PURCHASE_HISTORY.Text = "Ok"
        '
        'CHK_ENABLE_LAST_YEAR_PURCHASE_HISTORY
        '
        Me.CHK_ENABLE_LAST_YEAR_PURCHASE_HISTORY.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_ENABLE_LAST_YEAR_PURCHASE_HISTORY.Location = New System.Drawing.Point(0, 0)
        Me.CHK_ENABLE_LAST_YEAR_PURCHASE_HISTORY.Name = "CHK_ENABLE_LAST_YEAR_PURCHASE_HISTORY"
        Me.CHK_ENABLE_LAST_YEAR_PURCHASE_HISTORY.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHK_ENABLE_LAST_YEAR_PURCHASE_HISTORY.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CHK_ENABLE_LAST_YEAR_PURCHASE_HISTORY.Properties.Appearance.Options.UseFont = True
        Me.CHK_ENABLE_LAST_YEAR_PURCHASE_HISTORY.Properties.Appearance.Options.UseForeColor = True
        Me.CHK_ENABLE_LAST_YEAR_PURCHASE_HISTORY.Properties.Caption = "ENABLE_LAST_YEAR_PURCHASE_HISTORY"
        Me.CHK_ENABLE_LAST_YEAR_PURCHASE_HISTORY.Size = New System.Drawing.Size(355, 22)
        Me.CHK_ENABLE_LAST_YEAR_PURCHASE_HISTORY.TabIndex = 9
        '
        'Panel192
        '
        Me.Panel192.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel192.Controls.Add(Me.CMB_BATCH_SALES_MARGIN_CALCULATE2)
        Me.Panel192.Controls.Add(Me.Label44)
        Me.Panel192.Controls.Add(Me.CMB_BATCH_SALES_MARGIN_CALCULATE)
        Me.Panel192.Controls.Add(Me.BTN_BATCH_SALES_MARGIN_CALCULATE)
        Me.Panel192.Controls.Add(Me.Label43)
        Me.Panel192.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel192.Location = New System.Drawing.Point(3, 543)
        Me.Panel192.Name = "Panel192"
        Me.Panel192.Size = New System.Drawing.Size(1134, 24)
        Me.Panel192.TabIndex = 90
        '
        'CMB_BATCH_SALES_MARGIN_CALCULATE2
        '
        Me.CMB_BATCH_SALES_MARGIN_CALCULATE2.Dock = System.Windows.Forms.DockStyle.Left
        Me.CMB_BATCH_SALES_MARGIN_CALCULATE2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_BATCH_SALES_MARGIN_CALCULATE2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CMB_BATCH_SALES_MARGIN_CALCULATE2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMB_BATCH_SALES_MARGIN_CALCULATE2.FormattingEnabled = True
        Me.CMB_BATCH_SALES_MARGIN_CALCULATE2.Items.AddRange(New Object() {"AUTO MARGIN", "MANUAL MARGIN"})
        Me.CMB_BATCH_SALES_MARGIN_CALCULATE2.Location = New System.Drawing.Point(645, 0)
        Me.CMB_BATCH_SALES_MARGIN_CALCULATE2.Name = "CMB_BATCH_SALES_MARGIN_CALCULATE2"
        Me.CMB_BATCH_SALES_MARGIN_CALCULATE2.Size = New System.Drawing.Size(184, 24)
        Me.CMB_BATCH_SALES_MARGIN_CALCULATE2.TabIndex = 11
        '
        'Label44
        '
        Me.Label44.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label44.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(541, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(104, 22)
        Me.Label44.TabIndex = 10
        Me.Label44.Text = "VALUE 2"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CMB_BATCH_SALES_MARGIN_CALCULATE
        '
        Me.CMB_BATCH_SALES_MARGIN_CALCULATE.Dock = System.Windows.Forms.DockStyle.Left
        Me.CMB_BATCH_SALES_MARGIN_CALCULATE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_BATCH_SALES_MARGIN_CALCULATE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CMB_BATCH_SALES_MARGIN_CALCULATE.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMB_BATCH_SALES_MARGIN_CALCULATE.FormattingEnabled = True
        Me.CMB_BATCH_SALES_MARGIN_CALCULATE.Items.AddRange(New Object() {"NORMAL", "PURCHASEINCLUSIVE", "PURCHASERATE(P+M+E+T=S)"})
        Me.CMB_BATCH_SALES_MARGIN_CALCULATE.Location = New System.Drawing.Point(235, 0)
        Me.CMB_BATCH_SALES_MARGIN_CALCULATE.Name = "CMB_BATCH_SALES_MARGIN_CALCULATE"
        Me.CMB_BATCH_SALES_MARGIN_CALCULATE.Size = New System.Drawing.Size(306, 24)
        Me.CMB_BATCH_SALES_MARGIN_CALCULATE.TabIndex = 9
        '
        'BTN_BATCH_SALES_MARGIN_CALCULATE
        '
        Me.BTN_BATCH_SALES_MARGIN_CALCULATE.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_BATCH_SALES_MARGIN_CALCULATE.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_BATCH_SALES_MARGIN_CALCULATE.FlatAppearance.BorderSize = 0
        Me.BTN_BATCH_SALES_MARGIN_CALCULATE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_BATCH_SALES_MARGIN_CALCULATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_BATCH_SALES_MARGIN_CALCULATE.ForeColor = System.Drawing.Color.Navy
        Me.BTN_BATCH_SALES_MARGIN_CALCULATE.Location = New System.Drawing.Point(1075, 0)
        Me.BTN_BATCH_SALES_MARGIN_CALCULATE.Name = "BTN_BATCH_SALES_MARGIN_CALCULATE"
        Me.BTN_BATCH_SALES_MARGIN_CALCULATE.Size = New System.Drawing.Size(57, 22)
        Me.BTN_BATCH_SALES_MARGIN_CALCULATE.TabIndex = 8
        Me.BTN_BATCH_SALES_MARGIN_CALCULATE.Text = "OK"
        Me.BTN_BATCH_SALES_MARGIN_CALCULATE.UseVisualStyleBackColor = False
        '
        'Label43
        '
        Me.Label43.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label43.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(0, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(235, 22)
        Me.Label43.TabIndex = 6
        Me.Label43.Text = "BATCH_SALES_MARGIN_CALCULATE"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel188
        '
        Me.Panel188.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel188.Controls.Add(Me.BTN_Auto_Print_Barcode_Dialog)
        Me.Panel188.Controls.Add(Me.CHK_Auto_Print_Barcode_Dialog)
        Me.Panel188.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel188.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Panel188.Location = New System.Drawing.Point(3, 519)
        Me.Panel188.Name = "Panel188"
        Me.Panel188.Size = New System.Drawing.Size(1134, 24)
        Me.Panel188.TabIndex = 88
        '
        'BTN_Auto_Print_Barcode_Dialog
        '
        Me.BTN_Auto_Print_Barcode_Dialog.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.BTN_Auto_Print_Barcode_Dialog.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.BTN_Auto_Print_Barcode_Dialog.Appearance.Options.UseFont = True
        Me.BTN_Auto_Print_Barcode_Dialog.Appearance.Options.UseForeColor = True
        Me.BTN_Auto_Print_Barcode_Dialog.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_Auto_Print_Barcode_Dialog.Location = New System.Drawing.Point(1075, 0)
        Me.BTN_Auto_Print_Barcode_Dialog.Name = "BTN_Auto_Print_Barcode_Dialog"
        Me.BTN_Auto_Print_Barcode_Dialog.Size = New System.Drawing.Size(57, 22)
        Me.BTN_Auto_Print_Barcode_Dialog.TabIndex = 11
        Me.BTN_Auto_Print_Barcode_Dialog.Text = "Ok"
        '
        'CHK_Auto_Print_Barcode_Dialog
        '
        Me.CHK_Auto_Print_Barcode_Dialog.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_Auto_Print_Barcode_Dialog.Location = New System.Drawing.Point(0, 0)
        Me.CHK_Auto_Print_Barcode_Dialog.Name = "CHK_Auto_Print_Barcode_Dialog"
        Me.CHK_Auto_Print_Barcode_Dialog.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHK_Auto_Print_Barcode_Dialog.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CHK_Auto_Print_Barcode_Dialog.Properties.Appearance.Options.UseFont = True
        Me.CHK_Auto_Print_Barcode_Dialog.Properties.Appearance.Options.UseForeColor = True
        Me.CHK_Auto_Print_Barcode_Dialog.Properties.Caption = "Auto Print Barcode Dialog"
        Me.CHK_Auto_Print_Barcode_Dialog.Size = New System.Drawing.Size(355, 22)
        Me.CHK_Auto_Print_Barcode_Dialog.TabIndex = 9
        '
        'Panel182
        '
        Me.Panel182.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel182.Controls.Add(Me.TXT_UPDATE_RATE_FROM_PURCHASE2)
        Me.Panel182.Controls.Add(Me.TXT_UPDATE_RATE_FROM_PURCHASE)
        Me.Panel182.Controls.Add(Me.BTN_UPDATE_RATE_FROM_PURCHASE)
        Me.Panel182.Controls.Add(Me.CHK_UPDATE_RATE_FROM_PURCHASE)
        Me.Panel182.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel182.Location = New System.Drawing.Point(3, 495)
        Me.Panel182.Name = "Panel182"
        Me.Panel182.Size = New System.Drawing.Size(1134, 24)
        Me.Panel182.TabIndex = 76
        '
        'TXT_UPDATE_RATE_FROM_PURCHASE2
        '
        Me.TXT_UPDATE_RATE_FROM_PURCHASE2.Dock = System.Windows.Forms.DockStyle.Right
        Me.TXT_UPDATE_RATE_FROM_PURCHASE2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TXT_UPDATE_RATE_FROM_PURCHASE2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_UPDATE_RATE_FROM_PURCHASE2.FormattingEnabled = True
        Me.TXT_UPDATE_RATE_FROM_PURCHASE2.Items.AddRange(New Object() {"PURCHASE+OPENINGSTOCK"})
        Me.TXT_UPDATE_RATE_FROM_PURCHASE2.Location = New System.Drawing.Point(414, 0)
        Me.TXT_UPDATE_RATE_FROM_PURCHASE2.Name = "TXT_UPDATE_RATE_FROM_PURCHASE2"
        Me.TXT_UPDATE_RATE_FROM_PURCHASE2.Size = New System.Drawing.Size(148, 24)
        Me.TXT_UPDATE_RATE_FROM_PURCHASE2.TabIndex = 14
        '
        'TXT_UPDATE_RATE_FROM_PURCHASE
        '
        Me.TXT_UPDATE_RATE_FROM_PURCHASE.Dock = System.Windows.Forms.DockStyle.Right
        Me.TXT_UPDATE_RATE_FROM_PURCHASE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TXT_UPDATE_RATE_FROM_PURCHASE.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_UPDATE_RATE_FROM_PURCHASE.FormattingEnabled = True
        Me.TXT_UPDATE_RATE_FROM_PURCHASE.Items.AddRange(New Object() {"PURCHASERATE,BASICRATE,SALESRATE,INCLUSIVERATE,PURDISCOUNT,SUPPLIER"})
        Me.TXT_UPDATE_RATE_FROM_PURCHASE.Location = New System.Drawing.Point(562, 0)
        Me.TXT_UPDATE_RATE_FROM_PURCHASE.Name = "TXT_UPDATE_RATE_FROM_PURCHASE"
        Me.TXT_UPDATE_RATE_FROM_PURCHASE.Size = New System.Drawing.Size(513, 24)
        Me.TXT_UPDATE_RATE_FROM_PURCHASE.TabIndex = 12
        '
        'BTN_UPDATE_RATE_FROM_PURCHASE
        '
        Me.BTN_UPDATE_RATE_FROM_PURCHASE.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_UPDATE_RATE_FROM_PURCHASE.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_UPDATE_RATE_FROM_PURCHASE.FlatAppearance.BorderSize = 0
        Me.BTN_UPDATE_RATE_FROM_PURCHASE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_UPDATE_RATE_FROM_PURCHASE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_UPDATE_RATE_FROM_PURCHASE.ForeColor = System.Drawing.Color.Navy
        Me.BTN_UPDATE_RATE_FROM_PURCHASE.Location = New System.Drawing.Point(1075, 0)
        Me.BTN_UPDATE_RATE_FROM_PURCHASE.Name = "BTN_UPDATE_RATE_FROM_PURCHASE"
        Me.BTN_UPDATE_RATE_FROM_PURCHASE.Size = New System.Drawing.Size(57, 22)
        Me.BTN_UPDATE_RATE_FROM_PURCHASE.TabIndex = 11
        Me.BTN_UPDATE_RATE_FROM_PURCHASE.Text = "OK"
        Me.BTN_UPDATE_RATE_FROM_PURCHASE.UseVisualStyleBackColor = False
        '
        'CHK_UPDATE_RATE_FROM_PURCHASE
        '
        Me.CHK_UPDATE_RATE_FROM_PURCHASE.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_UPDATE_RATE_FROM_PURCHASE.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_UPDATE_RATE_FROM_PURCHASE.Location = New System.Drawing.Point(0, 0)
        Me.CHK_UPDATE_RATE_FROM_PURCHASE.Name = "CHK_UPDATE_RATE_FROM_PURCHASE"
        Me.CHK_UPDATE_RATE_FROM_PURCHASE.Size = New System.Drawing.Size(271, 22)
        Me.CHK_UPDATE_RATE_FROM_PURCHASE.TabIndex = 9
        Me.CHK_UPDATE_RATE_FROM_PURCHASE.Text = "UPDATE_RATE_FROM_PURCHASE"
        Me.CHK_UPDATE_RATE_FROM_PURCHASE.UseVisualStyleBackColor = True
        '
        'Panel170
        '
        Me.Panel170.BackColor = System.Drawing.SystemColors.Control
        Me.Panel170.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel170.Controls.Add(Me.CMB_Purchase_Account_Search)
        Me.Panel170.Controls.Add(Me.Label32)
        Me.Panel170.Controls.Add(Me.BTN_Purchase_Account_Search)
        Me.Panel170.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel170.ForeColor = System.Drawing.Color.Coral
        Me.Panel170.Location = New System.Drawing.Point(3, 471)
        Me.Panel170.Name = "Panel170"
        Me.Panel170.Size = New System.Drawing.Size(1134, 24)
        Me.Panel170.TabIndex = 75
        '
        'CMB_Purchase_Account_Search
        '
        Me.CMB_Purchase_Account_Search.Dock = System.Windows.Forms.DockStyle.Right
        Me.CMB_Purchase_Account_Search.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CMB_Purchase_Account_Search.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMB_Purchase_Account_Search.FormattingEnabled = True
        Me.CMB_Purchase_Account_Search.Items.AddRange(New Object() {"Supplier Only", "Customer,Supplier Only", "Customer,Supplier,Salesman Only"})
        Me.CMB_Purchase_Account_Search.Location = New System.Drawing.Point(472, 0)
        Me.CMB_Purchase_Account_Search.Name = "CMB_Purchase_Account_Search"
        Me.CMB_Purchase_Account_Search.Size = New System.Drawing.Size(603, 24)
        Me.CMB_Purchase_Account_Search.TabIndex = 13
        '
        'Label32
        '
        Me.Label32.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label32.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(0, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(177, 22)
        Me.Label32.TabIndex = 12
        Me.Label32.Text = "Purchase Account Search"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_Purchase_Account_Search
        '
        Me.BTN_Purchase_Account_Search.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_Purchase_Account_Search.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_Purchase_Account_Search.FlatAppearance.BorderSize = 0
        Me.BTN_Purchase_Account_Search.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Purchase_Account_Search.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Purchase_Account_Search.ForeColor = System.Drawing.Color.Navy
        Me.BTN_Purchase_Account_Search.Location = New System.Drawing.Point(1075, 0)
        Me.BTN_Purchase_Account_Search.Name = "BTN_Purchase_Account_Search"
        Me.BTN_Purchase_Account_Search.Size = New System.Drawing.Size(57, 22)
        Me.BTN_Purchase_Account_Search.TabIndex = 11
        Me.BTN_Purchase_Account_Search.Text = "OK"
        Me.BTN_Purchase_Account_Search.UseVisualStyleBackColor = False
        '
        'Panel129
        '
        Me.Panel129.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel129.Controls.Add(Me.CMB_PURCHASE_OTHERCOST)
        Me.Panel129.Controls.Add(Me.LA2)
        Me.Panel129.Controls.Add(Me.BTN_PURCHASE_OTHERCOST)
        Me.Panel129.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel129.Location = New System.Drawing.Point(3, 447)
        Me.Panel129.Name = "Panel129"
        Me.Panel129.Size = New System.Drawing.Size(1134, 24)
        Me.Panel129.TabIndex = 74
        '
        'CMB_PURCHASE_OTHERCOST
        '
        Me.CMB_PURCHASE_OTHERCOST.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CMB_PURCHASE_OTHERCOST.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_PURCHASE_OTHERCOST.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CMB_PURCHASE_OTHERCOST.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMB_PURCHASE_OTHERCOST.FormattingEnabled = True
        Me.CMB_PURCHASE_OTHERCOST.Items.AddRange(New Object() {"OTHERCOST1 GST", "OTHERCOST2 GST", "OTHERCOST1+OTHERCOST2 GST", "OTHERCOST1", "OTHERCOST2", "OTHERCOST1+OTHERCOST2", "NONE"})
        Me.CMB_PURCHASE_OTHERCOST.Location = New System.Drawing.Point(180, 0)
        Me.CMB_PURCHASE_OTHERCOST.Name = "CMB_PURCHASE_OTHERCOST"
        Me.CMB_PURCHASE_OTHERCOST.Size = New System.Drawing.Size(895, 24)
        Me.CMB_PURCHASE_OTHERCOST.TabIndex = 22
        '
        'LA2
        '
        Me.LA2.Dock = System.Windows.Forms.DockStyle.Left
        Me.LA2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LA2.Location = New System.Drawing.Point(0, 0)
        Me.LA2.Name = "LA2"
        Me.LA2.Size = New System.Drawing.Size(180, 22)
        Me.LA2.TabIndex = 21
        Me.LA2.Text = "PURCHASE_OTHERCOST"
        Me.LA2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_PURCHASE_OTHERCOST
        '
        Me.BTN_PURCHASE_OTHERCOST.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_PURCHASE_OTHERCOST.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_PURCHASE_OTHERCOST.FlatAppearance.BorderSize = 0
        Me.BTN_PURCHASE_OTHERCOST.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_PURCHASE_OTHERCOST.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_PURCHASE_OTHERCOST.ForeColor = System.Drawing.Color.Navy
        Me.BTN_PURCHASE_OTHERCOST.Location = New System.Drawing.Point(1075, 0)
        Me.BTN_PURCHASE_OTHERCOST.Name = "BTN_PURCHASE_OTHERCOST"
        Me.BTN_PURCHASE_OTHERCOST.Size = New System.Drawing.Size(57, 22)
        Me.BTN_PURCHASE_OTHERCOST.TabIndex = 11
        Me.BTN_PURCHASE_OTHERCOST.Text = "OK"
        Me.BTN_PURCHASE_OTHERCOST.UseVisualStyleBackColor = False
        '
        'Panel97
        '
        Me.Panel97.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel97.Controls.Add(Me.BTN_SUPERPURCHASE)
        Me.Panel97.Controls.Add(Me.TXT_SUPERPURCHASE)
        Me.Panel97.Controls.Add(Me.Label21)
        Me.Panel97.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel97.Location = New System.Drawing.Point(3, 423)
        Me.Panel97.Name = "Panel97"
        Me.Panel97.Size = New System.Drawing.Size(1134, 24)
        Me.Panel97.TabIndex = 73
        '
        'BTN_SUPERPURCHASE
        '
        Me.BTN_SUPERPURCHASE.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_SUPERPURCHASE.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTN_SUPERPURCHASE.FlatAppearance.BorderSize = 0
        Me.BTN_SUPERPURCHASE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_SUPERPURCHASE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_SUPERPURCHASE.ForeColor = System.Drawing.Color.Navy
        Me.BTN_SUPERPURCHASE.Location = New System.Drawing.Point(783, 0)
        Me.BTN_SUPERPURCHASE.Name = "BTN_SUPERPURCHASE"
        Me.BTN_SUPERPURCHASE.Size = New System.Drawing.Size(57, 22)
        Me.BTN_SUPERPURCHASE.TabIndex = 21
        Me.BTN_SUPERPURCHASE.Text = "OK"
        Me.BTN_SUPERPURCHASE.UseVisualStyleBackColor = False
        '
        'TXT_SUPERPURCHASE
        '
        Me.TXT_SUPERPURCHASE.Dock = System.Windows.Forms.DockStyle.Left
        Me.TXT_SUPERPURCHASE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TXT_SUPERPURCHASE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TXT_SUPERPURCHASE.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SUPERPURCHASE.FormattingEnabled = True
        Me.TXT_SUPERPURCHASE.Items.AddRange(New Object() {"SUPERMARKET", "VEGIMARKET", "JWELLSMART", "AGENCYMART"})
        Me.TXT_SUPERPURCHASE.Location = New System.Drawing.Point(180, 0)
        Me.TXT_SUPERPURCHASE.Name = "TXT_SUPERPURCHASE"
        Me.TXT_SUPERPURCHASE.Size = New System.Drawing.Size(603, 24)
        Me.TXT_SUPERPURCHASE.TabIndex = 20
        '
        'Label21
        '
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label21.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(0, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(180, 22)
        Me.Label21.TabIndex = 19
        Me.Label21.Text = "PURCHASE DESIGN"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel161
        '
        Me.Panel161.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel161.Controls.Add(Me.TXT_Purchase_Net_Charges_Include_GST)
        Me.Panel161.Controls.Add(Me.BTN_Purchase_Net_Charges_Include_GST)
        Me.Panel161.Controls.Add(Me.CHK_Purchase_Net_Charges_Include_GST)
        Me.Panel161.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel161.Location = New System.Drawing.Point(3, 399)
        Me.Panel161.Name = "Panel161"
        Me.Panel161.Size = New System.Drawing.Size(1134, 24)
        Me.Panel161.TabIndex = 70
        '
        'TXT_Purchase_Net_Charges_Include_GST
        '
        Me.TXT_Purchase_Net_Charges_Include_GST.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TXT_Purchase_Net_Charges_Include_GST.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TXT_Purchase_Net_Charges_Include_GST.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TXT_Purchase_Net_Charges_Include_GST.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Purchase_Net_Charges_Include_GST.FormattingEnabled = True
        Me.TXT_Purchase_Net_Charges_Include_GST.Items.AddRange(New Object() {"OTHERCOST1", "OTHERCOST2", "NONE"})
        Me.TXT_Purchase_Net_Charges_Include_GST.Location = New System.Drawing.Point(436, 0)
        Me.TXT_Purchase_Net_Charges_Include_GST.Name = "TXT_Purchase_Net_Charges_Include_GST"
        Me.TXT_Purchase_Net_Charges_Include_GST.Size = New System.Drawing.Size(639, 24)
        Me.TXT_Purchase_Net_Charges_Include_GST.TabIndex = 12
        '
        'BTN_Purchase_Net_Charges_Include_GST
        '
        Me.BTN_Purchase_Net_Charges_Include_GST.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_Purchase_Net_Charges_Include_GST.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_Purchase_Net_Charges_Include_GST.FlatAppearance.BorderSize = 0
        Me.BTN_Purchase_Net_Charges_Include_GST.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Purchase_Net_Charges_Include_GST.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Purchase_Net_Charges_Include_GST.ForeColor = System.Drawing.Color.Navy
        Me.BTN_Purchase_Net_Charges_Include_GST.Location = New System.Drawing.Point(1075, 0)
        Me.BTN_Purchase_Net_Charges_Include_GST.Name = "BTN_Purchase_Net_Charges_Include_GST"
        Me.BTN_Purchase_Net_Charges_Include_GST.Size = New System.Drawing.Size(57, 22)
        Me.BTN_Purchase_Net_Charges_Include_GST.TabIndex = 11
        Me.BTN_Purchase_Net_Charges_Include_GST.Text = "OK"
        Me.BTN_Purchase_Net_Charges_Include_GST.UseVisualStyleBackColor = False
        '
        'CHK_Purchase_Net_Charges_Include_GST
        '
        Me.CHK_Purchase_Net_Charges_Include_GST.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_Purchase_Net_Charges_Include_GST.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_Purchase_Net_Charges_Include_GST.Location = New System.Drawing.Point(0, 0)
        Me.CHK_Purchase_Net_Charges_Include_GST.Name = "CHK_Purchase_Net_Charges_Include_GST"
        Me.CHK_Purchase_Net_Charges_Include_GST.Size = New System.Drawing.Size(436, 22)
        Me.CHK_Purchase_Net_Charges_Include_GST.TabIndex = 9
        Me.CHK_Purchase_Net_Charges_Include_GST.Text = "Purchase_Net_Charges_Include_GST"
        Me.CHK_Purchase_Net_Charges_Include_GST.UseVisualStyleBackColor = True
        '
        'Panel160
        '
        Me.Panel160.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel160.Controls.Add(Me.BTN_Purchase_NET_Discount_Include_GST)
        Me.Panel160.Controls.Add(Me.CHK_Purchase_NET_Discount_Include_GST)
        Me.Panel160.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel160.Location = New System.Drawing.Point(3, 375)
        Me.Panel160.Name = "Panel160"
        Me.Panel160.Size = New System.Drawing.Size(1134, 24)
        Me.Panel160.TabIndex = 69
        '
        'BTN_Purchase_NET_Discount_Include_GST
        '
        Me.BTN_Purchase_NET_Discount_Include_GST.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_Purchase_NET_Discount_Include_GST.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_Purchase_NET_Discount_Include_GST.FlatAppearance.BorderSize = 0
        Me.BTN_Purchase_NET_Discount_Include_GST.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Purchase_NET_Discount_Include_GST.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Purchase_NET_Discount_Include_GST.ForeColor = System.Drawing.Color.Navy
        Me.BTN_Purchase_NET_Discount_Include_GST.Location = New System.Drawing.Point(1075, 0)
        Me.BTN_Purchase_NET_Discount_Include_GST.Name = "BTN_Purchase_NET_Discount_Include_GST"
        Me.BTN_Purchase_NET_Discount_Include_GST.Size = New System.Drawing.Size(57, 22)
        Me.BTN_Purchase_NET_Discount_Include_GST.TabIndex = 11
        Me.BTN_Purchase_NET_Discount_Include_GST.Text = "OK"
        Me.BTN_Purchase_NET_Discount_Include_GST.UseVisualStyleBackColor = False
        '
        'CHK_Purchase_NET_Discount_Include_GST
        '
        Me.CHK_Purchase_NET_Discount_Include_GST.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_Purchase_NET_Discount_Include_GST.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_Purchase_NET_Discount_Include_GST.Location = New System.Drawing.Point(0, 0)
        Me.CHK_Purchase_NET_Discount_Include_GST.Name = "CHK_Purchase_NET_Discount_Include_GST"
        Me.CHK_Purchase_NET_Discount_Include_GST.Size = New System.Drawing.Size(436, 22)
        Me.CHK_Purchase_NET_Discount_Include_GST.TabIndex = 9
        Me.CHK_Purchase_NET_Discount_Include_GST.Text = "Purchase_NET_Discount_Include_GST"
        Me.CHK_Purchase_NET_Discount_Include_GST.UseVisualStyleBackColor = True
        '
        'Panel133
        '
        Me.Panel133.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel133.Controls.Add(Me.BTN_UNSET_INCLRATE_PURCHASEFORM)
        Me.Panel133.Controls.Add(Me.CHK_UNSET_INCLRATE_PURCHASEFORM)
        Me.Panel133.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel133.Location = New System.Drawing.Point(3, 351)
        Me.Panel133.Name = "Panel133"
        Me.Panel133.Size = New System.Drawing.Size(1134, 24)
        Me.Panel133.TabIndex = 68
        '
        'BTN_UNSET_INCLRATE_PURCHASEFORM
        '
        Me.BTN_UNSET_INCLRATE_PURCHASEFORM.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_UNSET_INCLRATE_PURCHASEFORM.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_UNSET_INCLRATE_PURCHASEFORM.FlatAppearance.BorderSize = 0
        Me.BTN_UNSET_INCLRATE_PURCHASEFORM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_UNSET_INCLRATE_PURCHASEFORM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_UNSET_INCLRATE_PURCHASEFORM.ForeColor = System.Drawing.Color.Navy
        Me.BTN_UNSET_INCLRATE_PURCHASEFORM.Location = New System.Drawing.Point(1075, 0)
        Me.BTN_UNSET_INCLRATE_PURCHASEFORM.Name = "BTN_UNSET_INCLRATE_PURCHASEFORM"
        Me.BTN_UNSET_INCLRATE_PURCHASEFORM.Size = New System.Drawing.Size(57, 22)
        Me.BTN_UNSET_INCLRATE_PURCHASEFORM.TabIndex = 11
        Me.BTN_UNSET_INCLRATE_PURCHASEFORM.Text = "OK"
        Me.BTN_UNSET_INCLRATE_PURCHASEFORM.UseVisualStyleBackColor = False
        '
        'CHK_UNSET_INCLRATE_PURCHASEFORM
        '
        Me.CHK_UNSET_INCLRATE_PURCHASEFORM.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_UNSET_INCLRATE_PURCHASEFORM.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_UNSET_INCLRATE_PURCHASEFORM.Location = New System.Drawing.Point(0, 0)
        Me.CHK_UNSET_INCLRATE_PURCHASEFORM.Name = "CHK_UNSET_INCLRATE_PURCHASEFORM"
        Me.CHK_UNSET_INCLRATE_PURCHASEFORM.Size = New System.Drawing.Size(355, 22)
        Me.CHK_UNSET_INCLRATE_PURCHASEFORM.TabIndex = 9
        Me.CHK_UNSET_INCLRATE_PURCHASEFORM.Text = "UNSET_INCLRATE_PURCHASEFORM"
        Me.CHK_UNSET_INCLRATE_PURCHASEFORM.UseVisualStyleBackColor = True
        '
        'Panel114
        '
        Me.Panel114.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel114.Controls.Add(Me.BTN_AUTO_UPDATE_PURCHASE_RATE)
        Me.Panel114.Controls.Add(Me.CHK_AUTO_UPDATE_PURCHASE_RATE)
        Me.Panel114.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel114.Location = New System.Drawing.Point(3, 327)
        Me.Panel114.Name = "Panel114"
        Me.Panel114.Size = New System.Drawing.Size(1134, 24)
        Me.Panel114.TabIndex = 67
        '
        'BTN_AUTO_UPDATE_PURCHASE_RATE
        '
        Me.BTN_AUTO_UPDATE_PURCHASE_RATE.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_AUTO_UPDATE_PURCHASE_RATE.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_AUTO_UPDATE_PURCHASE_RATE.FlatAppearance.BorderSize = 0
        Me.BTN_AUTO_UPDATE_PURCHASE_RATE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_AUTO_UPDATE_PURCHASE_RATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_AUTO_UPDATE_PURCHASE_RATE.ForeColor = System.Drawing.Color.Navy
        Me.BTN_AUTO_UPDATE_PURCHASE_RATE.Location = New System.Drawing.Point(1075, 0)
        Me.BTN_AUTO_UPDATE_PURCHASE_RATE.Name = "BTN_AUTO_UPDATE_PURCHASE_RATE"
        Me.BTN_AUTO_UPDATE_PURCHASE_RATE.Size = New System.Drawing.Size(57, 22)
        Me.BTN_AUTO_UPDATE_PURCHASE_RATE.TabIndex = 11
        Me.BTN_AUTO_UPDATE_PURCHASE_RATE.Text = "OK"
        Me.BTN_AUTO_UPDATE_PURCHASE_RATE.UseVisualStyleBackColor = False
        '
        'CHK_AUTO_UPDATE_PURCHASE_RATE
        '
        Me.CHK_AUTO_UPDATE_PURCHASE_RATE.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_AUTO_UPDATE_PURCHASE_RATE.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_AUTO_UPDATE_PURCHASE_RATE.Location = New System.Drawing.Point(0, 0)
        Me.CHK_AUTO_UPDATE_PURCHASE_RATE.Name = "CHK_AUTO_UPDATE_PURCHASE_RATE"
        Me.CHK_AUTO_UPDATE_PURCHASE_RATE.Size = New System.Drawing.Size(355, 22)
        Me.CHK_AUTO_UPDATE_PURCHASE_RATE.TabIndex = 9
        Me.CHK_AUTO_UPDATE_PURCHASE_RATE.Text = "AUTO_UPDATE_PURCHASE_RATE"
        Me.CHK_AUTO_UPDATE_PURCHASE_RATE.UseVisualStyleBackColor = True
        '
        'Panel122
        '
        Me.Panel122.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel122.Controls.Add(Me.CMB_PURCHASESEARCHFORMAT)
        Me.Panel122.Controls.Add(Me.BTN_PURCHASESEARCHFORMAT)
        Me.Panel122.Controls.Add(Me.Label49)
        Me.Panel122.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel122.Location = New System.Drawing.Point(3, 303)
        Me.Panel122.Name = "Panel122"
        Me.Panel122.Size = New System.Drawing.Size(1134, 24)
        Me.Panel122.TabIndex = 37
        '
        'CMB_PURCHASESEARCHFORMAT
        '
        Me.CMB_PURCHASESEARCHFORMAT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CMB_PURCHASESEARCHFORMAT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_PURCHASESEARCHFORMAT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CMB_PURCHASESEARCHFORMAT.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMB_PURCHASESEARCHFORMAT.FormattingEnabled = True
        Me.CMB_PURCHASESEARCHFORMAT.Items.AddRange(New Object() {"FIRST", "LAST", "MIDDLE"})
        Me.CMB_PURCHASESEARCHFORMAT.Location = New System.Drawing.Point(180, 0)
        Me.CMB_PURCHASESEARCHFORMAT.Name = "CMB_PURCHASESEARCHFORMAT"
        Me.CMB_PURCHASESEARCHFORMAT.Size = New System.Drawing.Size(895, 24)
        Me.CMB_PURCHASESEARCHFORMAT.TabIndex = 9
        '
        'BTN_PURCHASESEARCHFORMAT
        '
        Me.BTN_PURCHASESEARCHFORMAT.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_PURCHASESEARCHFORMAT.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_PURCHASESEARCHFORMAT.FlatAppearance.BorderSize = 0
        Me.BTN_PURCHASESEARCHFORMAT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_PURCHASESEARCHFORMAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_PURCHASESEARCHFORMAT.ForeColor = System.Drawing.Color.Navy
        Me.BTN_PURCHASESEARCHFORMAT.Location = New System.Drawing.Point(1075, 0)
        Me.BTN_PURCHASESEARCHFORMAT.Name = "BTN_PURCHASESEARCHFORMAT"
        Me.BTN_PURCHASESEARCHFORMAT.Size = New System.Drawing.Size(57, 22)
        Me.BTN_PURCHASESEARCHFORMAT.TabIndex = 8
        Me.BTN_PURCHASESEARCHFORMAT.Text = "OK"
        Me.BTN_PURCHASESEARCHFORMAT.UseVisualStyleBackColor = False
        '
        'Label49
        '
        Me.Label49.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label49.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(0, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(180, 22)
        Me.Label49.TabIndex = 6
        Me.Label49.Text = "PURCHASE SEARCH FORMAT"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel156
        '
        Me.Panel156.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel156.Controls.Add(Me.BTN_PURCHASE_SUPPLIER_ESTIMATE_CASH_BANK)
        Me.Panel156.Controls.Add(Me.CHK_PURCHASE_SUPPLIER_ESTIMATE_CASH_BANK)
        Me.Panel156.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel156.Location = New System.Drawing.Point(3, 279)
        Me.Panel156.Name = "Panel156"
        Me.Panel156.Size = New System.Drawing.Size(1134, 24)
        Me.Panel156.TabIndex = 34
        '
        'BTN_PURCHASE_SUPPLIER_ESTIMATE_CASH_BANK
        '
        Me.BTN_PURCHASE_SUPPLIER_ESTIMATE_CASH_BANK.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_PURCHASE_SUPPLIER_ESTIMATE_CASH_BANK.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_PURCHASE_SUPPLIER_ESTIMATE_CASH_BANK.FlatAppearance.BorderSize = 0
        Me.BTN_PURCHASE_SUPPLIER_ESTIMATE_CASH_BANK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_PURCHASE_SUPPLIER_ESTIMATE_CASH_BANK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_PURCHASE_SUPPLIER_ESTIMATE_CASH_BANK.ForeColor = System.Drawing.Color.Navy
        Me.BTN_PURCHASE_SUPPLIER_ESTIMATE_CASH_BANK.Location = New System.Drawing.Point(1075, 0)
        Me.BTN_PURCHASE_SUPPLIER_ESTIMATE_CASH_BANK.Name = "BTN_PURCHASE_SUPPLIER_ESTIMATE_CASH_BANK"
        Me.BTN_PURCHASE_SUPPLIER_ESTIMATE_CASH_BANK.Size = New System.Drawing.Size(57, 22)
        Me.BTN_PURCHASE_SUPPLIER_ESTIMATE_CASH_BANK.TabIndex = 11
        Me.BTN_PURCHASE_SUPPLIER_ESTIMATE_CASH_BANK.Text = "OK"
        Me.BTN_PURCHASE_SUPPLIER_ESTIMATE_CASH_BANK.UseVisualStyleBackColor = False
        '
        'CHK_PURCHASE_SUPPLIER_ESTIMATE_CASH_BANK
        '
        Me.CHK_PURCHASE_SUPPLIER_ESTIMATE_CASH_BANK.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_PURCHASE_SUPPLIER_ESTIMATE_CASH_BANK.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_PURCHASE_SUPPLIER_ESTIMATE_CASH_BANK.Location = New System.Drawing.Point(0, 0)
        Me.CHK_PURCHASE_SUPPLIER_ESTIMATE_CASH_BANK.Name = "CHK_PURCHASE_SUPPLIER_ESTIMATE_CASH_BANK"
        Me.CHK_PURCHASE_SUPPLIER_ESTIMATE_CASH_BANK.Size = New System.Drawing.Size(355, 22)
        Me.CHK_PURCHASE_SUPPLIER_ESTIMATE_CASH_BANK.TabIndex = 9
        Me.CHK_PURCHASE_SUPPLIER_ESTIMATE_CASH_BANK.Text = "PURCHASE_SUPPLIER_ESTIMATE_CASH_BANK"
        Me.CHK_PURCHASE_SUPPLIER_ESTIMATE_CASH_BANK.UseVisualStyleBackColor = True
        '
        'Panel151
        '
        Me.Panel151.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel151.Controls.Add(Me.TXT_GSTPURCHASE)
        Me.Panel151.Controls.Add(Me.BTN_GSTPURCHASE)
        Me.Panel151.Controls.Add(Me.Label52)
        Me.Panel151.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel151.Location = New System.Drawing.Point(3, 255)
        Me.Panel151.Name = "Panel151"
        Me.Panel151.Size = New System.Drawing.Size(1134, 24)
        Me.Panel151.TabIndex = 33
        '
        'TXT_GSTPURCHASE
        '
        Me.TXT_GSTPURCHASE.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TXT_GSTPURCHASE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TXT_GSTPURCHASE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TXT_GSTPURCHASE.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_GSTPURCHASE.FormattingEnabled = True
        Me.TXT_GSTPURCHASE.Items.AddRange(New Object() {"NORMAL", "GST"})
        Me.TXT_GSTPURCHASE.Location = New System.Drawing.Point(180, 0)
        Me.TXT_GSTPURCHASE.Name = "TXT_GSTPURCHASE"
        Me.TXT_GSTPURCHASE.Size = New System.Drawing.Size(895, 24)
        Me.TXT_GSTPURCHASE.TabIndex = 9
        '
        'BTN_GSTPURCHASE
        '
        Me.BTN_GSTPURCHASE.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_GSTPURCHASE.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_GSTPURCHASE.FlatAppearance.BorderSize = 0
        Me.BTN_GSTPURCHASE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_GSTPURCHASE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_GSTPURCHASE.ForeColor = System.Drawing.Color.Navy
        Me.BTN_GSTPURCHASE.Location = New System.Drawing.Point(1075, 0)
        Me.BTN_GSTPURCHASE.Name = "BTN_GSTPURCHASE"
        Me.BTN_GSTPURCHASE.Size = New System.Drawing.Size(57, 22)
        Me.BTN_GSTPURCHASE.TabIndex = 8
        Me.BTN_GSTPURCHASE.Text = "OK"
        Me.BTN_GSTPURCHASE.UseVisualStyleBackColor = False
        '
        'Label52
        '
        Me.Label52.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label52.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

    End Sub
End Class
