Partial Class Agency_GENERALOPTION
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.BTN_Delete_After_Sales.ForeColor = System.Drawing.Color.Navy
        Me.BTN_Delete_After_Sales.Location = New System.Drawing.Point(379, 0)
        Me.BTN_Delete_After_Sales.Name = "BTN_Delete_After_Sales"
        Me.BTN_Delete_After_Sales.Size = New System.Drawing.Size(58, 22)
        Me.BTN_Delete_After_Sales.TabIndex = 11
        Me.BTN_Delete_After_Sales.Text = "OK"
        Me.BTN_Delete_After_Sales.UseVisualStyleBackColor = False
        '
        'Panel152
        '
        Me.Panel152.BackColor = System.Drawing.SystemColors.Control
        Me.Panel152.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel152.Controls.Add(Me.Panel172)
        Me.Panel152.Controls.Add(Me.BTN_Sales_User_Compulsory)
        Me.Panel152.ForeColor = System.Drawing.Color.Coral
        Me.Panel152.Location = New System.Drawing.Point(6, 659)
        Me.Panel152.Name = "Panel152"
        Me.Panel152.Size = New System.Drawing.Size(384, 24)
        Me.Panel152.TabIndex = 79
        '
        'Panel172
        '
        Me.Panel172.BackColor = System.Drawing.SystemColors.Control
        Me.Panel172.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel172.Controls.Add(Me.CMB_Sales_User_Compulsory)
        Me.Panel172.Controls.Add(Me.Label36)
        Me.Panel172.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel172.ForeColor = System.Drawing.Color.Coral
        Me.Panel172.Location = New System.Drawing.Point(0, 0)
        Me.Panel172.Name = "Panel172"
        Me.Panel172.Size = New System.Drawing.Size(324, 24)
        Me.Panel172.TabIndex = 58
        '
        'CMB_Sales_User_Compulsory
        '
        Me.CMB_Sales_User_Compulsory.Dock = System.Windows.Forms.DockStyle.Right
        Me.CMB_Sales_User_Compulsory.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CMB_Sales_User_Compulsory.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMB_Sales_User_Compulsory.FormattingEnabled = True
        Me.CMB_Sales_User_Compulsory.Items.AddRange(New Object() {"Salesman+POSCustomer+Salesrep+Netcharges+OrderLocation+SPhone"})
        Me.CMB_Sales_User_Compulsory.Location = New System.Drawing.Point(144, 0)
        Me.CMB_Sales_User_Compulsory.Name = "CMB_Sales_User_Compulsory"
        Me.CMB_Sales_User_Compulsory.Size = New System.Drawing.Size(178, 24)
        Me.CMB_Sales_User_Compulsory.TabIndex = 13
        '
        'Label36
        '
        Me.Label36.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label36.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Brown
        Me.Label36.Location = New System.Drawing.Point(0, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(161, 22)
        Me.Label36.TabIndex = 12
        Me.Label36.Text = "Sales_User_Compulsory"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_Sales_User_Compulsory
        '
        Me.BTN_Sales_User_Compulsory.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_Sales_User_Compulsory.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_Sales_User_Compulsory.FlatAppearance.BorderSize = 0
        Me.BTN_Sales_User_Compulsory.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Sales_User_Compulsory.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Sales_User_Compulsory.ForeColor = System.Drawing.Color.Navy
        Me.BTN_Sales_User_Compulsory.Location = New System.Drawing.Point(324, 0)
        Me.BTN_Sales_User_Compulsory.Name = "BTN_Sales_User_Compulsory"
        Me.BTN_Sales_User_Compulsory.Size = New System.Drawing.Size(58, 22)
        Me.BTN_Sales_User_Compulsory.TabIndex = 11
        Me.BTN_Sales_User_Compulsory.Text = "OK"
        Me.BTN_Sales_User_Compulsory.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Panel150)
        Me.Panel2.Controls.Add(Me.BTN_USER_WISE_SEARCH)
        Me.Panel2.ForeColor = System.Drawing.Color.Coral
        Me.Panel2.Location = New System.Drawing.Point(6, 632)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(384, 24)
        Me.Panel2.TabIndex = 78
        '
        'Panel150
        '
        Me.Panel150.BackColor = System.Drawing.SystemColors.Control
        Me.Panel150.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel150.Controls.Add(Me.TXT_USER_WISE_SEARCH)
        Me.Panel150.Controls.Add(Me.Label34)
        Me.Panel150.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel150.ForeColor = System.Drawing.Color.Coral
        Me.Panel150.Location = New System.Drawing.Point(0, 0)
        Me.Panel150.Name = "Panel150"
        Me.Panel150.Size = New System.Drawing.Size(324, 24)
        Me.Panel150.TabIndex = 58
        '
        'TXT_USER_WISE_SEARCH
        '
        Me.TXT_USER_WISE_SEARCH.Dock = System.Windows.Forms.DockStyle.Right
        Me.TXT_USER_WISE_SEARCH.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TXT_USER_WISE_SEARCH.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_USER_WISE_SEARCH.FormattingEnabled = True
        Me.TXT_USER_WISE_SEARCH.Items.AddRange(New Object() {"SALES_", "SALES_,SALESORDERCONVERT_", "PURCHASE_", "PURCHASE_,PURCHASEORDERCONVERT_"})
        Me.TXT_USER_WISE_SEARCH.Location = New System.Drawing.Point(144, 0)
        Me.TXT_USER_WISE_SEARCH.Name = "TXT_USER_WISE_SEARCH"
        Me.TXT_USER_WISE_SEARCH.Size = New System.Drawing.Size(178, 24)
        Me.TXT_USER_WISE_SEARCH.TabIndex = 13
        '
        'Label34
        '
        Me.Label34.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label34.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Brown
        Me.Label34.Location = New System.Drawing.Point(0, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(176, 22)
        Me.Label34.TabIndex = 12
        Me.Label34.Text = "USER_WISE_SEARCH"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_USER_WISE_SEARCH
        '
        Me.BTN_USER_WISE_SEARCH.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_USER_WISE_SEARCH.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_USER_WISE_SEARCH.FlatAppearance.BorderSize = 0
        Me.BTN_USER_WISE_SEARCH.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_USER_WISE_SEARCH.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_USER_WISE_SEARCH.ForeColor = System.Drawing.Color.Navy
        Me.BTN_USER_WISE_SEARCH.Location = New System.Drawing.Point(324, 0)
        Me.BTN_USER_WISE_SEARCH.Name = "BTN_USER_WISE_SEARCH"
        Me.BTN_USER_WISE_SEARCH.Size = New System.Drawing.Size(58, 22)
        Me.BTN_USER_WISE_SEARCH.TabIndex = 11
        Me.BTN_USER_WISE_SEARCH.Text = "OK"
        Me.BTN_USER_WISE_SEARCH.UseVisualStyleBackColor = False
        '
        'Panel171
        '
        Me.Panel171.BackColor = System.Drawing.SystemColors.Control
        Me.Panel171.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel171.Controls.Add(Me.CMB_F8_Profit_In_Sales)
        Me.Panel171.Controls.Add(Me.Label33)
        Me.Panel171.Controls.Add(Me.BTN_F8_Profit_In_Sales)
        Me.Panel171.ForeColor = System.Drawing.Color.Coral
        Me.Panel171.Location = New System.Drawing.Point(726, 495)
        Me.Panel171.Name = "Panel171"
        Me.Panel171.Size = New System.Drawing.Size(352, 24)
        Me.Panel171.TabIndex = 77
        '
        'CMB_F8_Profit_In_Sales
        '
        Me.CMB_F8_Profit_In_Sales.Dock = System.Windows.Forms.DockStyle.Right
        Me.CMB_F8_Profit_In_Sales.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_F8_Profit_In_Sales.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CMB_F8_Profit_In_Sales.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMB_F8_Profit_In_Sales.FormattingEnabled = True
        Me.CMB_F8_Profit_In_Sales.Items.AddRange(New Object() {"COSTRATE SINGLE ITEMS OF ROW", "COSTRATE ALL ITEMS OF ROW", "PROFIT SINGLE ITEMS OF ROW", "PROFT ALL ITEMS OF ROW", "PROFIT RATE SINGLE ITEMS OF ROW", "PROFT RATE ALL ITEMS OF ROW", "ALL"})
        Me.CMB_F8_Profit_In_Sales.Location = New System.Drawing.Point(127, 0)
        Me.CMB_F8_Profit_In_Sales.Name = "CMB_F8_Profit_In_Sales"
        Me.CMB_F8_Profit_In_Sales.Size = New System.Drawing.Size(174, 24)
        Me.CMB_F8_Profit_In_Sales.TabIndex = 13
        '
        'Label33
        '
        Me.Label33.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label33.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(0, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(203, 22)
        Me.Label33.TabIndex = 12
        Me.Label33.Text = "F8_Profit_In_Sales"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_F8_Profit_In_Sales
        '
        Me.BTN_F8_Profit_In_Sales.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BTN_F8_Profit_In_Sales.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_F8_Profit_In_Sales.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_F8_Profit_In_Sales.FlatAppearance.BorderSize = 0
        Me.BTN_F8_Profit_In_Sales.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_F8_Profit_In_Sales.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_F8_Profit_In_Sales.ForeColor = System.Drawing.Color.Navy
        Me.BTN_F8_Profit_In_Sales.Location = New System.Drawing.Point(301, 0)
        Me.BTN_F8_Profit_In_Sales.Name = "BTN_F8_Profit_In_Sales"
        Me.BTN_F8_Profit_In_Sales.Size = New System.Drawing.Size(49, 22)
        Me.BTN_F8_Profit_In_Sales.TabIndex = 11
        Me.BTN_F8_Profit_In_Sales.Text = "OK"
        Me.BTN_F8_Profit_In_Sales.UseVisualStyleBackColor = False
        '
        'Panel168
        '
        Me.Panel168.BackColor = System.Drawing.SystemColors.Control
        Me.Panel168.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel168.Controls.Add(Me.CMB_Pricelist_Changes_for)
        Me.Panel168.Controls.Add(Me.Label30)
        Me.Panel168.Controls.Add(Me.BTN_Pricelist_Changes_for)
        Me.Panel168.ForeColor = System.Drawing.Color.Coral
        Me.Panel168.Location = New System.Drawing.Point(725, 552)
        Me.Panel168.Name = "Panel168"
        Me.Panel168.Size = New System.Drawing.Size(352, 24)
        Me.Panel168.TabIndex = 76
        '
        'CMB_Pricelist_Changes_for
        '
        Me.CMB_Pricelist_Changes_for.Dock = System.Windows.Forms.DockStyle.Right
        Me.CMB_Pricelist_Changes_for.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_Pricelist_Changes_for.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CMB_Pricelist_Changes_for.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMB_Pricelist_Changes_for.FormattingEnabled = True
        Me.CMB_Pricelist_Changes_for.Items.AddRange(New Object() {"EACH PRODUCT", "FIRST PRODUCT ONLY", "CHANGE PRICELIST UPDATE RATE ALL PRODUCT"})
        Me.CMB_Pricelist_Changes_for.Location = New System.Drawing.Point(127, 0)
        Me.CMB_Pricelist_Changes_for.Name = "CMB_Pricelist_Changes_for"
        Me.CMB_Pricelist_Changes_for.Size = New System.Drawing.Size(174, 24)
        Me.CMB_Pricelist_Changes_for.TabIndex = 13
        '
        'Label30
        '
        Me.Label30.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label30.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(0, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(155, 22)
        Me.Label30.TabIndex = 12
        Me.Label30.Text = "Pricelist Changes for"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_Pricelist_Changes_for
        '
        Me.BTN_Pricelist_Changes_for.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BTN_Pricelist_Changes_for.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_Pricelist_Changes_for.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_Pricelist_Changes_for.FlatAppearance.BorderSize = 0
        Me.BTN_Pricelist_Changes_for.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Pricelist_Changes_for.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Pricelist_Changes_for.ForeColor = System.Drawing.Color.Navy
        Me.BTN_Pricelist_Changes_for.Location = New System.Drawing.Point(301, 0)
        Me.BTN_Pricelist_Changes_for.Name = "BTN_Pricelist_Changes_for"
        Me.BTN_Pricelist_Changes_for.Size = New System.Drawing.Size(49, 22)
        Me.BTN_Pricelist_Changes_for.TabIndex = 11
        Me.BTN_Pricelist_Changes_for.Text = "OK"
        Me.BTN_Pricelist_Changes_for.UseVisualStyleBackColor = False
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Panel113)
        Me.GroupBox11.Controls.Add(Me.Panel112)
        Me.GroupBox11.Controls.Add(Me.Panel131)
        Me.GroupBox11.Location = New System.Drawing.Point(396, 495)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(324, 88)
        Me.GroupBox11.TabIndex = 75
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "GST Options"
        '
        'Panel113
        '
        Me.Panel113.BackColor = System.Drawing.SystemColors.Control
        Me.Panel113.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel113.Controls.Add(Me.BTN_This_Is_Performa_Table)
        Me.Panel113.Controls.Add(Me.CHK_This_Is_Performa_Table)
        Me.Panel113.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel113.ForeColor = System.Drawing.Color.Coral
        Me.Panel113.Location = New System.Drawing.Point(3, 62)
        Me.Panel113.Name = "Panel113"
        Me.Panel113.Size = New System.Drawing.Size(318, 24)
        Me.Panel113.TabIndex = 75
        '
        'BTN_This_Is_Performa_Table
        '
        Me.BTN_This_Is_Performa_Table.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_This_Is_Performa_Table.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_This_Is_Performa_Table.FlatAppearance.BorderSize = 0
        Me.BTN_This_Is_Performa_Table.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_This_Is_Performa_Table.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_This_Is_Performa_Table.ForeColor = System.Drawing.Color.Navy
        Me.BTN_This_Is_Performa_Table.Location = New System.Drawing.Point(258, 0)
        Me.BTN_This_Is_Performa_Table.Name = "BTN_This_Is_Performa_Table"
        Me.BTN_This_Is_Performa_Table.Size = New System.Drawing.Size(58, 22)
        Me.BTN_This_Is_Performa_Table.TabIndex = 11
        Me.BTN_This_Is_Performa_Table.Text = "OK"
        Me.BTN_This_Is_Performa_Table.UseVisualStyleBackColor = False
        '
        'CHK_This_Is_Performa_Table
        '
        Me.CHK_This_Is_Performa_Table.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_This_Is_Performa_Table.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_This_Is_Performa_Table.ForeColor = System.Drawing.Color.Crimson
        Me.CHK_This_Is_Performa_Table.Location = New System.Drawing.Point(0, 0)
        Me.CHK_This_Is_Performa_Table.Name = "CHK_This_Is_Performa_Table"
        Me.CHK_This_Is_Performa_Table.Size = New System.Drawing.Size(295, 22)
        Me.CHK_This_Is_Performa_Table.TabIndex = 9
        Me.CHK_This_Is_Performa_Table.Text = "This is Performa Table"
        Me.CHK_This_Is_Performa_Table.UseVisualStyleBackColor = True
        '
        'Panel112
        '
        Me.Panel112.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel112.Controls.Add(Me.CMB_E_Invoice_List_Show)
        Me.Panel112.Controls.Add(Me.BTN_E_Invoice_List_Show)
        Me.Panel112.Controls.Add(Me.Label27)
        Me.Panel112.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel112.Location = New System.Drawing.Point(3, 38)
        Me.Panel112.Name = "Panel112"
        Me.Panel112.Size = New System.Drawing.Size(318, 24)
        Me.Panel112.TabIndex = 38
        '
        'CMB_E_Invoice_List_Show
        '
        Me.CMB_E_Invoice_List_Show.Dock = System.Windows.Forms.DockStyle.Right
        Me.CMB_E_Invoice_List_Show.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_E_Invoice_List_Show.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CMB_E_Invoice_List_Show.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMB_E_Invoice_List_Show.FormattingEnabled = True
        Me.CMB_E_Invoice_List_Show.Items.AddRange(New Object() {"ALL GST", "E-INVOICE", "B2B", "B2C"})
        Me.CMB_E_Invoice_List_Show.Location = New System.Drawing.Point(123, 0)
        Me.CMB_E_Invoice_List_Show.Name = "CMB_E_Invoice_List_Show"
        Me.CMB_E_Invoice_List_Show.Size = New System.Drawing.Size(136, 24)
        Me.CMB_E_Invoice_List_Show.TabIndex = 9
        '
        'BTN_E_Invoice_List_Show
        '
        Me.BTN_E_Invoice_List_Show.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_E_Invoice_List_Show.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_E_Invoice_List_Show.FlatAppearance.BorderSize = 0
        Me.BTN_E_Invoice_List_Show.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_E_Invoice_List_Show.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_E_Invoice_List_Show.ForeColor = System.Drawing.Color.Navy
        Me.BTN_E_Invoice_List_Show.Location = New System.Drawing.Point(259, 0)
        Me.BTN_E_Invoice_List_Show.Name = "BTN_E_Invoice_List_Show"
        Me.BTN_E_Invoice_List_Show.Size = New System.Drawing.Size(57, 22)
        Me.BTN_E_Invoice_List_Show.TabIndex = 8
        Me.BTN_E_Invoice_List_Show.Text = "OK"
        Me.BTN_E_Invoice_List_Show.UseVisualStyleBackColor = False
        '
        'Label27
        '
        Me.Label27.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label27.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(0, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(152, 22)
        Me.Label27.TabIndex = 6
        Me.Label27.Text = "E-Invoice List Show"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel131
        '
        Me.Panel131.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel131.Controls.Add(Me.CMB_EInvoiceGenerate)
        Me.Panel131.Controls.Add(Me.BTN_EInvoiceGenerate)
        Me.Panel131.Controls.Add(Me.Label31)
        Me.Panel131.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel131.Location = New System.Drawing.Point(3, 14)
        Me.Panel131.Name = "Panel131"
        Me.Panel131.Size = New System.Drawing.Size(318, 24)
        Me.Panel131.TabIndex = 36
        '
        'CMB_EInvoiceGenerate
        '
        Me.CMB_EInvoiceGenerate.Dock = System.Windows.Forms.DockStyle.Right
        Me.CMB_EInvoiceGenerate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_EInvoiceGenerate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CMB_EInvoiceGenerate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMB_EInvoiceGenerate.FormattingEnabled = True
        Me.CMB_EInvoiceGenerate.Items.AddRange(New Object() {"GSTIN CUSTOMERS", "NONE"})
        Me.CMB_EInvoiceGenerate.Location = New System.Drawing.Point(123, 0)
        Me.CMB_EInvoiceGenerate.Name = "CMB_EInvoiceGenerate"
        Me.CMB_EInvoiceGenerate.Size = New System.Drawing.Size(136, 24)
        Me.CMB_EInvoiceGenerate.TabIndex = 9
        '
        'BTN_EInvoiceGenerate
        '
        Me.BTN_EInvoiceGenerate.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_EInvoiceGenerate.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_EInvoiceGenerate.FlatAppearance.BorderSize = 0
        Me.BTN_EInvoiceGenerate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_EInvoiceGenerate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_EInvoiceGenerate.ForeColor = System.Drawing.Color.Navy
        Me.BTN_EInvoiceGenerate.Location = New System.Drawing.Point(259, 0)
        Me.BTN_EInvoiceGenerate.Name = "BTN_EInvoiceGenerate"
        Me.BTN_EInvoiceGenerate.Size = New System.Drawing.Size(57, 22)
        Me.BTN_EInvoiceGenerate.TabIndex = 8
        Me.BTN_EInvoiceGenerate.Text = "OK"
        Me.BTN_EInvoiceGenerate.UseVisualStyleBackColor = False
        '
        'Label31
        '
        Me.Label31.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label31.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(0, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(177, 22)
        Me.Label31.TabIndex = 6
        Me.Label31.Text = "E-Invoice Generate"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel125
        '
        Me.Panel125.BackColor = System.Drawing.SystemColors.Control
        Me.Panel125.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel125.Controls.Add(Me.BTN_No_Need_Batch_Sales_Invoice_Search)
        Me.Panel125.Controls.Add(Me.CHK_No_Need_Batch_Sales_Invoice_Search)
        Me.Panel125.ForeColor = System.Drawing.Color.Coral
        Me.Panel125.Location = New System.Drawing.Point(726, 525)
        Me.Panel125.Name = "Panel125"
        Me.Panel125.Size = New System.Drawing.Size(352, 24)
        Me.Panel125.TabIndex = 74
        '
        'BTN_No_Need_Batch_Sales_Invoice_Search
        '
        Me.BTN_No_Need_Batch_Sales_Invoice_Search.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_No_Need_Batch_Sales_Invoice_Search.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_No_Need_Batch_Sales_Invoice_Search.FlatAppearance.BorderSize = 0
        Me.BTN_No_Need_Batch_Sales_Invoice_Search.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_No_Need_Batch_Sales_Invoice_Search.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_No_Need_Batch_Sales_Invoice_Search.ForeColor = System.Drawing.Color.Navy
        Me.BTN_No_Need_Batch_Sales_Invoice_Search.Location = New System.Drawing.Point(301, 0)
        Me.BTN_No_Need_Batch_Sales_Invoice_Search.Name = "BTN_No_Need_Batch_Sales_Invoice_Search"
        Me.BTN_No_Need_Batch_Sales_Invoice_Search.Size = New System.Drawing.Size(49, 22)
        Me.BTN_No_Need_Batch_Sales_Invoice_Search.TabIndex = 11
        Me.BTN_No_Need_Batch_Sales_Invoice_Search.Text = "OK"
        Me.BTN_No_Need_Batch_Sales_Invoice_Search.UseVisualStyleBackColor = False
        '
        'CHK_No_Need_Batch_Sales_Invoice_Search
        '
        Me.CHK_No_Need_Batch_Sales_Invoice_Search.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_No_Need_Batch_Sales_Invoice_Search.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_No_Need_Batch_Sales_Invoice_Search.ForeColor = System.Drawing.Color.Crimson
        Me.CHK_No_Need_Batch_Sales_Invoice_Search.Location = New System.Drawing.Point(0, 0)
        Me.CHK_No_Need_Batch_Sales_Invoice_Search.Name = "CHK_No_Need_Batch_Sales_Invoice_Search"
        Me.CHK_No_Need_Batch_Sales_Invoice_Search.Size = New System.Drawing.Size(295, 22)
        Me.CHK_No_Need_Batch_Sales_Invoice_Search.TabIndex = 9
        Me.CHK_No_Need_Batch_Sales_Invoice_Search.Text = "No_Need_Batch_Sales_Invoice_Search"
        Me.CHK_No_Need_Batch_Sales_Invoice_Search.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Panel126)
        Me.GroupBox10.Controls.Add(Me.Panel90)
        Me.GroupBox10.Controls.Add(Me.Panel158)
        Me.GroupBox10.Controls.Add(Me.Panel159)
        Me.GroupBox10.Location = New System.Drawing.Point(3, 515)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(391, 114)
        Me.GroupBox10.TabIndex = 68
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Header_GST Inlude Discount (Deduction2) & Net Charges (OtherCost2)"
        '
        'Panel126
        '
        Me.Panel126.BackColor = System.Drawing.SystemColors.Control
        Me.Panel126.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel126.Controls.Add(Me.Panel127)
        Me.Panel126.Controls.Add(Me.BTN_ALERT_PURCHASERATE_LESS_SALESRATE)
        Me.Panel126.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel126.ForeColor = System.Drawing.Color.Coral
        Me.Panel126.Location = New System.Drawing.Point(3, 86)
        Me.Panel126.Name = "Panel126"
        Me.Panel126.Size = New System.Drawing.Size(385, 24)
        Me.Panel126.TabIndex = 83
        '
        'Panel127
        '
        Me.Panel127.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel127.Controls.Add(Me.CMB_ALERT_PURCHASERATE_LESS_SALESRATE)
        Me.Panel127.Controls.Add(Me.Label26)
        Me.Panel127.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel127.Location = New System.Drawing.Point(0, 0)
        Me.Panel127.Name = "Panel127"
        Me.Panel127.Size = New System.Drawing.Size(326, 24)
        Me.Panel127.TabIndex = 83
        '
        'CMB_ALERT_PURCHASERATE_LESS_SALESRATE
        '
        Me.CMB_ALERT_PURCHASERATE_LESS_SALESRATE.Dock = System.Windows.Forms.DockStyle.Right
        Me.CMB_ALERT_PURCHASERATE_LESS_SALESRATE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_ALERT_PURCHASERATE_LESS_SALESRATE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CMB_ALERT_PURCHASERATE_LESS_SALESRATE.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMB_ALERT_PURCHASERATE_LESS_SALESRATE.FormattingEnabled = True
        Me.CMB_ALERT_PURCHASERATE_LESS_SALESRATE.Items.AddRange(New Object() {"ALERT", "RETAIN SALESRATE", "RETAIN PURCHASERATE"})
        Me.CMB_ALERT_PURCHASERATE_LESS_SALESRATE.Location = New System.Drawing.Point(211, 0)
        Me.CMB_ALERT_PURCHASERATE_LESS_SALESRATE.Name = "CMB_ALERT_PURCHASERATE_LESS_SALESRATE"
        Me.CMB_ALERT_PURCHASERATE_LESS_SALESRATE.Size = New System.Drawing.Size(113, 24)
        Me.CMB_ALERT_PURCHASERATE_LESS_SALESRATE.TabIndex = 16
        '
        'Label26
        '
        Me.Label26.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label26.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(0, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(236, 22)
        Me.Label26.TabIndex = 15
        Me.Label26.Text = "Alert_Purchaserate_Less_Salesrate"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_ALERT_PURCHASERATE_LESS_SALESRATE
        '
        Me.BTN_ALERT_PURCHASERATE_LESS_SALESRATE.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_ALERT_PURCHASERATE_LESS_SALESRATE.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_ALERT_PURCHASERATE_LESS_SALESRATE.FlatAppearance.BorderSize = 0
        Me.BTN_ALERT_PURCHASERATE_LESS_SALESRATE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_ALERT_PURCHASERATE_LESS_SALESRATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_ALERT_PURCHASERATE_LESS_SALESRATE.ForeColor = System.Drawing.Color.Navy
        Me.BTN_ALERT_PURCHASERATE_LESS_SALESRATE.Location = New System.Drawing.Point(326, 0)
        Me.BTN_ALERT_PURCHASERATE_LESS_SALESRATE.Name = "BTN_ALERT_PURCHASERATE_LESS_SALESRATE"
        Me.BTN_ALERT_PURCHASERATE_LESS_SALESRATE.Size = New System.Drawing.Size(57, 22)
        Me.BTN_ALERT_PURCHASERATE_LESS_SALESRATE.TabIndex = 11
        Me.BTN_ALERT_PURCHASERATE_LESS_SALESRATE.Text = "OK"
        Me.BTN_ALERT_PURCHASERATE_LESS_SALESRATE.UseVisualStyleBackColor = False
        '
        'Panel90
        '
        Me.Panel90.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel90.Controls.Add(Me.TXT_SUPERMART)
        Me.Panel90.Controls.Add(Me.Label20)
        Me.Panel90.Controls.Add(Me.BTN_SUPERMART)
        Me.Panel90.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel90.Location = New System.Drawing.Point(3, 62)
        Me.Panel90.Name = "Panel90"
        Me.Panel90.Size = New System.Drawing.Size(385, 24)
        Me.Panel90.TabIndex = 82
        '
        'TXT_SUPERMART
        '
        Me.TXT_SUPERMART.Dock = System.Windows.Forms.DockStyle.Left
        Me.TXT_SUPERMART.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TXT_SUPERMART.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TXT_SUPERMART.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SUPERMART.FormattingEnabled = True
        Me.TXT_SUPERMART.Items.AddRange(New Object() {"SUPERMARKET", "VEGIMARKET", "JWELLSMART", "AGENCYMART"})
        Me.TXT_SUPERMART.Location = New System.Drawing.Point(105, 0)
        Me.TXT_SUPERMART.Name = "TXT_SUPERMART"
        Me.TXT_SUPERMART.Size = New System.Drawing.Size(221, 24)
        Me.TXT_SUPERMART.TabIndex = 16
        '
        'Label20
        '
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label20.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(0, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(105, 22)
        Me.Label20.TabIndex = 15
        Me.Label20.Text = "SALES DESIGN"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_SUPERMART
        '
        Me.BTN_SUPERMART.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_SUPERMART.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_SUPERMART.FlatAppearance.BorderSize = 0
        Me.BTN_SUPERMART.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_SUPERMART.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_SUPERMART.ForeColor = System.Drawing.Color.Navy
        Me.BTN_SUPERMART.Location = New System.Drawing.Point(326, 0)
        Me.BTN_SUPERMART.Name = "BTN_SUPERMART"
        Me.BTN_SUPERMART.Size = New System.Drawing.Size(57, 22)
        Me.BTN_SUPERMART.TabIndex = 11
        Me.BTN_SUPERMART.Text = "OK"
        Me.BTN_SUPERMART.UseVisualStyleBackColor = False
        '
        'Panel158
        '
        Me.Panel158.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel158.Controls.Add(Me.BTN_Sales_Net_Charges_Include_GST)
        Me.Panel158.Controls.Add(Me.CHK_Sales_Net_Charges_Include_GST)
        Me.Panel158.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel158.Location = New System.Drawing.Point(3, 38)
        Me.Panel158.Name = "Panel158"
        Me.Panel158.Size = New System.Drawing.Size(385, 24)
        Me.Panel158.TabIndex = 71
        '
        'BTN_Sales_Net_Charges_Include_GST
        '
        Me.BTN_Sales_Net_Charges_Include_GST.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_Sales_Net_Charges_Include_GST.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_Sales_Net_Charges_Include_GST.FlatAppearance.BorderSize = 0
        Me.BTN_Sales_Net_Charges_Include_GST.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Sales_Net_Charges_Include_GST.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Sales_Net_Charges_Include_GST.ForeColor = System.Drawing.Color.Navy
        Me.BTN_Sales_Net_Charges_Include_GST.Location = New System.Drawing.Point(326, 0)
        Me.BTN_Sales_Net_Charges_Include_GST.Name = "BTN_Sales_Net_Charges_Include_GST"
        Me.BTN_Sales_Net_Charges_Include_GST.Size = New System.Drawing.Size(57, 22)
        Me.BTN_Sales_Net_Charges_Include_GST.TabIndex = 11
        Me.BTN_Sales_Net_Charges_Include_GST.Text = "OK"
        Me.BTN_Sales_Net_Charges_Include_GST.UseVisualStyleBackColor = False
        '
        'CHK_Sales_Net_Charges_Include_GST
        '
        Me.CHK_Sales_Net_Charges_Include_GST.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_Sales_Net_Charges_Include_GST.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_Sales_Net_Charges_Include_GST.Location = New System.Drawing.Point(0, 0)
        Me.CHK_Sales_Net_Charges_Include_GST.Name = "CHK_Sales_Net_Charges_Include_GST"
        Me.CHK_Sales_Net_Charges_Include_GST.Size = New System.Drawing.Size(436, 22)
        Me.CHK_Sales_Net_Charges_Include_GST.TabIndex = 9
        Me.CHK_Sales_Net_Charges_Include_GST.Text = "Sales_Net_Charges_Include_GST"
        Me.CHK_Sales_Net_Charges_Include_GST.UseVisualStyleBackColor = True
        '
        'Panel159
        '
        Me.Panel159.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel159.Controls.Add(Me.BTN_Sales_NET_Discount_Include_GST)
        Me.Panel159.Controls.Add(Me.CHK_Sales_NET_Discount_Include_GST)
        Me.Panel159.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel159.Location = New System.Drawing.Point(3, 14)
        Me.Panel159.Name = "Panel159"
        Me.Panel159.Size = New System.Drawing.Size(385, 24)
        Me.Panel159.TabIndex = 70
        '
        'BTN_Sales_NET_Discount_Include_GST
        '
        Me.BTN_Sales_NET_Discount_Include_GST.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_Sales_NET_Discount_Include_GST.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_Sales_NET_Discount_Include_GST.FlatAppearance.BorderSize = 0
        Me.BTN_Sales_NET_Discount_Include_GST.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Sales_NET_Discount_Include_GST.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Sales_NET_Discount_Include_GST.ForeColor = System.Drawing.Color.Navy
        Me.BTN_Sales_NET_Discount_Include_GST.Location = New System.Drawing.Point(326, 0)
        Me.BTN_Sales_NET_Discount_Include_GST.Name = "BTN_Sales_NET_Discount_Include_GST"
        Me.BTN_Sales_NET_Discount_Include_GST.Size = New System.Drawing.Size(57, 22)
        Me.BTN_Sales_NET_Discount_Include_GST.TabIndex = 11
        Me.BTN_Sales_NET_Discount_Include_GST.Text = "OK"
        Me.BTN_Sales_NET_Discount_Include_GST.UseVisualStyleBackColor = False
        '
        'CHK_Sales_NET_Discount_Include_GST
        '
        Me.CHK_Sales_NET_Discount_Include_GST.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_Sales_NET_Discount_Include_GST.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_Sales_NET_Discount_Include_GST.Location = New System.Drawing.Point(0, 0)
        Me.CHK_Sales_NET_Discount_Include_GST.Name = "CHK_Sales_NET_Discount_Include_GST"
        Me.CHK_Sales_NET_Discount_Include_GST.Size = New System.Drawing.Size(436, 22)
        Me.CHK_Sales_NET_Discount_Include_GST.TabIndex = 9
        Me.CHK_Sales_NET_Discount_Include_GST.Text = "Sales_NET_Discount_Include_GST"
        Me.CHK_Sales_NET_Discount_Include_GST.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Panel29)
        Me.GroupBox9.Controls.Add(Me.Panel108)
        Me.GroupBox9.Controls.Add(Me.Panel71)
        Me.GroupBox9.Controls.Add(Me.Panel100)
        Me.GroupBox9.Controls.Add(Me.Panel145)
        Me.GroupBox9.Controls.Add(Me.Panel101)
        Me.GroupBox9.Controls.Add(Me.Panel72)
        Me.GroupBox9.Controls.Add(Me.Panel106)
        Me.GroupBox9.Location = New System.Drawing.Point(395, 282)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(616, 206)
        Me.GroupBox9.TabIndex = 67
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Cashier Conditions"
        '
        'Panel29
        '
        Me.Panel29.BackColor = System.Drawing.SystemColors.Control
        Me.Panel29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel29.Controls.Add(Me.TXT_Edit_With_Admin_Password2)
        Me.Panel29.Controls.Add(Me.TXT_Edit_With_Admin_Password1)
        Me.Panel29.Controls.Add(Me.BTN_Edit_With_Admin_Password)
        Me.Panel29.Controls.Add(Me.CHK_Edit_With_Admin_Password)
        Me.Panel29.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel29.ForeColor = System.Drawing.Color.Coral
        Me.Panel29.Location = New System.Drawing.Point(3, 182)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(610, 24)
        Me.Panel29.TabIndex = 73
        '
        'TXT_Edit_With_Admin_Password2
        '
        Me.TXT_Edit_With_Admin_Password2.Dock = System.Windows.Forms.DockStyle.Left
        Me.TXT_Edit_With_Admin_Password2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TXT_Edit_With_Admin_Password2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Edit_With_Admin_Password2.FormattingEnabled = True
        Me.TXT_Edit_With_Admin_Password2.Items.AddRange(New Object() {"All", "No Need Admin"})
        Me.TXT_Edit_With_Admin_Password2.Location = New System.Drawing.Point(377, 0)
        Me.TXT_Edit_With_Admin_Password2.Name = "TXT_Edit_With_Admin_Password2"
        Me.TXT_Edit_With_Admin_Password2.Size = New System.Drawing.Size(181, 24)
        Me.TXT_Edit_With_Admin_Password2.TabIndex = 15
        '
        'TXT_Edit_With_Admin_Password1
        '
        Me.TXT_Edit_With_Admin_Password1.Dock = System.Windows.Forms.DockStyle.Left
        Me.TXT_Edit_With_Admin_Password1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TXT_Edit_With_Admin_Password1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Edit_With_Admin_Password1.FormattingEnabled = True
        Me.TXT_Edit_With_Admin_Password1.Items.AddRange(New Object() {"Sales+Purchase+Accountsentry"})
        Me.TXT_Edit_With_Admin_Password1.Location = New System.Drawing.Point(196, 0)
        Me.TXT_Edit_With_Admin_Password1.Name = "TXT_Edit_With_Admin_Password1"
        Me.TXT_Edit_With_Admin_Password1.Size = New System.Drawing.Size(181, 24)
        Me.TXT_Edit_With_Admin_Password1.TabIndex = 14
        '
        'BTN_Edit_With_Admin_Password
        '
        Me.BTN_Edit_With_Admin_Password.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_Edit_With_Admin_Password.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_Edit_With_Admin_Password.FlatAppearance.BorderSize = 0
        Me.BTN_Edit_With_Admin_Password.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Edit_With_Admin_Password.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Edit_With_Admin_Password.ForeColor = System.Drawing.Color.Navy
        Me.BTN_Edit_With_Admin_Password.Location = New System.Drawing.Point(559, 0)
        Me.BTN_Edit_With_Admin_Password.Name = "BTN_Edit_With_Admin_Password"
        Me.BTN_Edit_With_Admin_Password.Size = New System.Drawing.Size(49, 22)
        Me.BTN_Edit_With_Admin_Password.TabIndex = 11
        Me.BTN_Edit_With_Admin_Password.Text = "OK"
        Me.BTN_Edit_With_Admin_Password.UseVisualStyleBackColor = False
        '
        'CHK_Edit_With_Admin_Password
        '
        Me.CHK_Edit_With_Admin_Password.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_Edit_With_Admin_Password.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_Edit_With_Admin_Password.ForeColor = System.Drawing.Color.Crimson
        Me.CHK_Edit_With_Admin_Password.Location = New System.Drawing.Point(0, 0)
        Me.CHK_Edit_With_Admin_Password.Name = "CHK_Edit_With_Admin_Password"
        Me.CHK_Edit_With_Admin_Password.Size = New System.Drawing.Size(196, 22)
        Me.CHK_Edit_With_Admin_Password.TabIndex = 9
        Me.CHK_Edit_With_Admin_Password.Text = "Edit_With_Admin_Password"
        Me.CHK_Edit_With_Admin_Password.UseVisualStyleBackColor = True
        '
        'Panel108
        '
        Me.Panel108.BackColor = System.Drawing.SystemColors.Control
        Me.Panel108.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel108.Controls.Add(Me.BTN_DISABLE_SEARCH_EXCEPT_ADMIN)
        Me.Panel108.Controls.Add(Me.CHK_DISABLE_SEARCH_EXCEPT_ADMIN)
        Me.Panel108.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel108.ForeColor = System.Drawing.Color.Coral
        Me.Panel108.Location = New System.Drawing.Point(3, 158)
        Me.Panel108.Name = "Panel108"
        Me.Panel108.Size = New System.Drawing.Size(610, 24)
        Me.Panel108.TabIndex = 72
        '
        'BTN_DISABLE_SEARCH_EXCEPT_ADMIN
        '
        Me.BTN_DISABLE_SEARCH_EXCEPT_ADMIN.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_DISABLE_SEARCH_EXCEPT_ADMIN.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_DISABLE_SEARCH_EXCEPT_ADMIN.FlatAppearance.BorderSize = 0
        Me.BTN_DISABLE_SEARCH_EXCEPT_ADMIN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_DISABLE_SEARCH_EXCEPT_ADMIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_DISABLE_SEARCH_EXCEPT_ADMIN.ForeColor = System.Drawing.Color.Navy
        Me.BTN_DISABLE_SEARCH_EXCEPT_ADMIN.Location = New System.Drawing.Point(559, 0)
        Me.BTN_DISABLE_SEARCH_EXCEPT_ADMIN.Name = "BTN_DISABLE_SEARCH_EXCEPT_ADMIN"
        Me.BTN_DISABLE_SEARCH_EXCEPT_ADMIN.Size = New System.Drawing.Size(49, 22)
        Me.BTN_DISABLE_SEARCH_EXCEPT_ADMIN.TabIndex = 11
        Me.BTN_DISABLE_SEARCH_EXCEPT_ADMIN.Text = "OK"
        Me.BTN_DISABLE_SEARCH_EXCEPT_ADMIN.UseVisualStyleBackColor = False
        '
        'CHK_DISABLE_SEARCH_EXCEPT_ADMIN
        '
        Me.CHK_DISABLE_SEARCH_EXCEPT_ADMIN.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_DISABLE_SEARCH_EXCEPT_ADMIN.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_DISABLE_SEARCH_EXCEPT_ADMIN.ForeColor = System.Drawing.Color.Crimson
        Me.CHK_DISABLE_SEARCH_EXCEPT_ADMIN.Location = New System.Drawing.Point(0, 0)
        Me.CHK_DISABLE_SEARCH_EXCEPT_ADMIN.Name = "CHK_DISABLE_SEARCH_EXCEPT_ADMIN"
        Me.CHK_DISABLE_SEARCH_EXCEPT_ADMIN.Size = New System.Drawing.Size(295, 22)
        Me.CHK_DISABLE_SEARCH_EXCEPT_ADMIN.TabIndex = 9
        Me.CHK_DISABLE_SEARCH_EXCEPT_ADMIN.Text = "Disable_Search_Except_Admin"
        Me.CHK_DISABLE_SEARCH_EXCEPT_ADMIN.UseVisualStyleBackColor = True
        '
        'Panel71
        '
        Me.Panel71.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel71.Controls.Add(Me.BTN_UNSET_REPRINT_SEARCH_SETPRINT_CASHIER)
        Me.Panel71.Controls.Add(Me.CHK_UNSET_REPRINT_SEARCH_SETPRINT_CASHIER)
        Me.Panel71.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel71.Location = New System.Drawing.Point(3, 134)
        Me.Panel71.Name = "Panel71"
        Me.Panel71.Size = New System.Drawing.Size(610, 24)
        Me.Panel71.TabIndex = 71
        '
        'BTN_UNSET_REPRINT_SEARCH_SETPRINT_CASHIER
        '
        Me.BTN_UNSET_REPRINT_SEARCH_SETPRINT_CASHIER.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_UNSET_REPRINT_SEARCH_SETPRINT_CASHIER.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_UNSET_REPRINT_SEARCH_SETPRINT_CASHIER.FlatAppearance.BorderSize = 0
        Me.BTN_UNSET_REPRINT_SEARCH_SETPRINT_CASHIER.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_UNSET_REPRINT_SEARCH_SETPRINT_CASHIER.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_UNSET_REPRINT_SEARCH_SETPRINT_CASHIER.ForeColor = System.Drawing.Color.Navy
        Me.BTN_UNSET_REPRINT_SEARCH_SETPRINT_CASHIER.Location = New System.Drawing.Point(559, 0)
        Me.BTN_UNSET_REPRINT_SEARCH_SETPRINT_CASHIER.Name = "BTN_UNSET_REPRINT_SEARCH_SETPRINT_CASHIER"
        Me.BTN_UNSET_REPRINT_SEARCH_SETPRINT_CASHIER.Size = New System.Drawing.Size(49, 22)
        Me.BTN_UNSET_REPRINT_SEARCH_SETPRINT_CASHIER.TabIndex = 11
        Me.BTN_UNSET_REPRINT_SEARCH_SETPRINT_CASHIER.Text = "OK"
    End Sub

End Class
