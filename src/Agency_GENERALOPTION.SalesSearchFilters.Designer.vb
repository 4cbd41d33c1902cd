Partial Class Agency_GENERALOPTION
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Me.BTN_UNSET_REPRINT_SEARCH_SETPRINT_CASHIER.UseVisualStyleBackColor = False
        Me.CHK_UNSET_REPRINT_SEARCH_SETPRINT_CASHIER.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_UNSET_REPRINT_SEARCH_SETPRINT_CASHIER.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_UNSET_REPRINT_SEARCH_SETPRINT_CASHIER.Location = New System.Drawing.Point(0, 0)
        Me.CHK_UNSET_REPRINT_SEARCH_SETPRINT_CASHIER.Name = "CHK_UNSET_REPRINT_SEARCH_SETPRINT_CASHIER"
        Me.CHK_UNSET_REPRINT_SEARCH_SETPRINT_CASHIER.Size = New System.Drawing.Size(281, 22)
        Me.CHK_UNSET_REPRINT_SEARCH_SETPRINT_CASHIER.TabIndex = 9
        Me.CHK_UNSET_REPRINT_SEARCH_SETPRINT_CASHIER.Text = "Unset_Reprint_Search_Setprint_Cashier"
        Me.CHK_UNSET_REPRINT_SEARCH_SETPRINT_CASHIER.UseVisualStyleBackColor = True
        '
        'Panel100
        '
        Me.Panel100.BackColor = System.Drawing.SystemColors.Control
        Me.Panel100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel100.Controls.Add(Me.BTN_SET_DISABLE_SEARCH_ONLY_CASHIER)
        Me.Panel100.Controls.Add(Me.CHK_SET_DISABLE_SEARCH_ONLY_CASHIER)
        Me.Panel100.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel100.ForeColor = System.Drawing.Color.Coral
        Me.Panel100.Location = New System.Drawing.Point(3, 110)
        Me.Panel100.Name = "Panel100"
        Me.Panel100.Size = New System.Drawing.Size(610, 24)
        Me.Panel100.TabIndex = 70
        '
        'BTN_SET_DISABLE_SEARCH_ONLY_CASHIER
        '
        Me.BTN_SET_DISABLE_SEARCH_ONLY_CASHIER.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_SET_DISABLE_SEARCH_ONLY_CASHIER.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_SET_DISABLE_SEARCH_ONLY_CASHIER.FlatAppearance.BorderSize = 0
        Me.BTN_SET_DISABLE_SEARCH_ONLY_CASHIER.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_SET_DISABLE_SEARCH_ONLY_CASHIER.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_SET_DISABLE_SEARCH_ONLY_CASHIER.ForeColor = System.Drawing.Color.Navy
        Me.BTN_SET_DISABLE_SEARCH_ONLY_CASHIER.Location = New System.Drawing.Point(559, 0)
        Me.BTN_SET_DISABLE_SEARCH_ONLY_CASHIER.Name = "BTN_SET_DISABLE_SEARCH_ONLY_CASHIER"
        Me.BTN_SET_DISABLE_SEARCH_ONLY_CASHIER.Size = New System.Drawing.Size(49, 22)
        Me.BTN_SET_DISABLE_SEARCH_ONLY_CASHIER.TabIndex = 11
        Me.BTN_SET_DISABLE_SEARCH_ONLY_CASHIER.Text = "OK"
        Me.BTN_SET_DISABLE_SEARCH_ONLY_CASHIER.UseVisualStyleBackColor = False
        '
        'CHK_SET_DISABLE_SEARCH_ONLY_CASHIER
        '
        Me.CHK_SET_DISABLE_SEARCH_ONLY_CASHIER.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_SET_DISABLE_SEARCH_ONLY_CASHIER.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_SET_DISABLE_SEARCH_ONLY_CASHIER.ForeColor = System.Drawing.Color.Crimson
        Me.CHK_SET_DISABLE_SEARCH_ONLY_CASHIER.Location = New System.Drawing.Point(0, 0)
        Me.CHK_SET_DISABLE_SEARCH_ONLY_CASHIER.Name = "CHK_SET_DISABLE_SEARCH_ONLY_CASHIER"
        Me.CHK_SET_DISABLE_SEARCH_ONLY_CASHIER.Size = New System.Drawing.Size(301, 22)
        Me.CHK_SET_DISABLE_SEARCH_ONLY_CASHIER.TabIndex = 9
        Me.CHK_SET_DISABLE_SEARCH_ONLY_CASHIER.Text = "Set_Disable_Search_Only_Cashier"
        Me.CHK_SET_DISABLE_SEARCH_ONLY_CASHIER.UseVisualStyleBackColor = True
        '
        'Panel145
        '
        Me.Panel145.BackColor = System.Drawing.SystemColors.Control
        Me.Panel145.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel145.Controls.Add(Me.BTN_Set_ReadOnly_User_Search_Bill)
        Me.Panel145.Controls.Add(Me.CHK_Set_ReadOnly_User_Search_Bill)
        Me.Panel145.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel145.ForeColor = System.Drawing.Color.Coral
        Me.Panel145.Location = New System.Drawing.Point(3, 86)
        Me.Panel145.Name = "Panel145"
        Me.Panel145.Size = New System.Drawing.Size(610, 24)
        Me.Panel145.TabIndex = 69
        '
        'BTN_Set_ReadOnly_User_Search_Bill
        '
        Me.BTN_Set_ReadOnly_User_Search_Bill.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_Set_ReadOnly_User_Search_Bill.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_Set_ReadOnly_User_Search_Bill.FlatAppearance.BorderSize = 0
        Me.BTN_Set_ReadOnly_User_Search_Bill.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Set_ReadOnly_User_Search_Bill.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Set_ReadOnly_User_Search_Bill.ForeColor = System.Drawing.Color.Navy
        Me.BTN_Set_ReadOnly_User_Search_Bill.Location = New System.Drawing.Point(559, 0)
        Me.BTN_Set_ReadOnly_User_Search_Bill.Name = "BTN_Set_ReadOnly_User_Search_Bill"
        Me.BTN_Set_ReadOnly_User_Search_Bill.Size = New System.Drawing.Size(49, 22)
        Me.BTN_Set_ReadOnly_User_Search_Bill.TabIndex = 11
        Me.BTN_Set_ReadOnly_User_Search_Bill.Text = "OK"
        Me.BTN_Set_ReadOnly_User_Search_Bill.UseVisualStyleBackColor = False
        '
        'CHK_Set_ReadOnly_User_Search_Bill
        '
        Me.CHK_Set_ReadOnly_User_Search_Bill.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_Set_ReadOnly_User_Search_Bill.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_Set_ReadOnly_User_Search_Bill.ForeColor = System.Drawing.Color.Crimson
        Me.CHK_Set_ReadOnly_User_Search_Bill.Location = New System.Drawing.Point(0, 0)
        Me.CHK_Set_ReadOnly_User_Search_Bill.Name = "CHK_Set_ReadOnly_User_Search_Bill"
        Me.CHK_Set_ReadOnly_User_Search_Bill.Size = New System.Drawing.Size(355, 22)
        Me.CHK_Set_ReadOnly_User_Search_Bill.TabIndex = 9
        Me.CHK_Set_ReadOnly_User_Search_Bill.Text = "Set_ReadOnly_User_Search_Bill"
        Me.CHK_Set_ReadOnly_User_Search_Bill.UseVisualStyleBackColor = True
        '
        'Panel101
        '
        Me.Panel101.BackColor = System.Drawing.SystemColors.Control
        Me.Panel101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel101.Controls.Add(Me.BTN_SET_DISABLE_USERDISCOUNT_ONLY_CASHIER)
        Me.Panel101.Controls.Add(Me.CHK_SET_DISABLE_USERDISCOUNT_ONLY_CASHIER)
        Me.Panel101.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel101.ForeColor = System.Drawing.Color.Coral
        Me.Panel101.Location = New System.Drawing.Point(3, 62)
        Me.Panel101.Name = "Panel101"
        Me.Panel101.Size = New System.Drawing.Size(610, 24)
        Me.Panel101.TabIndex = 66
        '
        'BTN_SET_DISABLE_USERDISCOUNT_ONLY_CASHIER
        '
        Me.BTN_SET_DISABLE_USERDISCOUNT_ONLY_CASHIER.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_SET_DISABLE_USERDISCOUNT_ONLY_CASHIER.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_SET_DISABLE_USERDISCOUNT_ONLY_CASHIER.FlatAppearance.BorderSize = 0
        Me.BTN_SET_DISABLE_USERDISCOUNT_ONLY_CASHIER.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_SET_DISABLE_USERDISCOUNT_ONLY_CASHIER.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_SET_DISABLE_USERDISCOUNT_ONLY_CASHIER.ForeColor = System.Drawing.Color.Navy
        Me.BTN_SET_DISABLE_USERDISCOUNT_ONLY_CASHIER.Location = New System.Drawing.Point(559, 0)
        Me.BTN_SET_DISABLE_USERDISCOUNT_ONLY_CASHIER.Name = "BTN_SET_DISABLE_USERDISCOUNT_ONLY_CASHIER"
        Me.BTN_SET_DISABLE_USERDISCOUNT_ONLY_CASHIER.Size = New System.Drawing.Size(49, 22)
        Me.BTN_SET_DISABLE_USERDISCOUNT_ONLY_CASHIER.TabIndex = 11
        Me.BTN_SET_DISABLE_USERDISCOUNT_ONLY_CASHIER.Text = "OK"
        Me.BTN_SET_DISABLE_USERDISCOUNT_ONLY_CASHIER.UseVisualStyleBackColor = False
        '
        'CHK_SET_DISABLE_USERDISCOUNT_ONLY_CASHIER
        '
        Me.CHK_SET_DISABLE_USERDISCOUNT_ONLY_CASHIER.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_SET_DISABLE_USERDISCOUNT_ONLY_CASHIER.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_SET_DISABLE_USERDISCOUNT_ONLY_CASHIER.ForeColor = System.Drawing.Color.Crimson
        Me.CHK_SET_DISABLE_USERDISCOUNT_ONLY_CASHIER.Location = New System.Drawing.Point(0, 0)
        Me.CHK_SET_DISABLE_USERDISCOUNT_ONLY_CASHIER.Name = "CHK_SET_DISABLE_USERDISCOUNT_ONLY_CASHIER"
        Me.CHK_SET_DISABLE_USERDISCOUNT_ONLY_CASHIER.Size = New System.Drawing.Size(355, 22)
        Me.CHK_SET_DISABLE_USERDISCOUNT_ONLY_CASHIER.TabIndex = 9
        Me.CHK_SET_DISABLE_USERDISCOUNT_ONLY_CASHIER.Text = "Set_Disable_Userdiscount_Only_Cashier"
        Me.CHK_SET_DISABLE_USERDISCOUNT_ONLY_CASHIER.UseVisualStyleBackColor = True
        '
        'Panel72
        '
        Me.Panel72.BackColor = System.Drawing.SystemColors.Control
        Me.Panel72.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel72.Controls.Add(Me.TXT_SET_ENABLE_QTY_ONLY_CASHIER)
        Me.Panel72.Controls.Add(Me.BTN_SET_ENABLE_QTY_ONLY_CASHIER)
        Me.Panel72.Controls.Add(Me.CHK_SET_ENABLE_QTY_ONLY_CASHIER)
        Me.Panel72.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel72.ForeColor = System.Drawing.Color.Coral
        Me.Panel72.Location = New System.Drawing.Point(3, 38)
        Me.Panel72.Name = "Panel72"
        Me.Panel72.Size = New System.Drawing.Size(610, 24)
        Me.Panel72.TabIndex = 65
        '
        'TXT_SET_ENABLE_QTY_ONLY_CASHIER
        '
        Me.TXT_SET_ENABLE_QTY_ONLY_CASHIER.Dock = System.Windows.Forms.DockStyle.Right
        Me.TXT_SET_ENABLE_QTY_ONLY_CASHIER.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TXT_SET_ENABLE_QTY_ONLY_CASHIER.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TXT_SET_ENABLE_QTY_ONLY_CASHIER.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SET_ENABLE_QTY_ONLY_CASHIER.FormattingEnabled = True
        Me.TXT_SET_ENABLE_QTY_ONLY_CASHIER.Items.AddRange(New Object() {"READONLY", "ALLOW BIG VALUES"})
        Me.TXT_SET_ENABLE_QTY_ONLY_CASHIER.Location = New System.Drawing.Point(452, 0)
        Me.TXT_SET_ENABLE_QTY_ONLY_CASHIER.Name = "TXT_SET_ENABLE_QTY_ONLY_CASHIER"
        Me.TXT_SET_ENABLE_QTY_ONLY_CASHIER.Size = New System.Drawing.Size(107, 24)
        Me.TXT_SET_ENABLE_QTY_ONLY_CASHIER.TabIndex = 14
        '
        'BTN_SET_ENABLE_QTY_ONLY_CASHIER
        '
        Me.BTN_SET_ENABLE_QTY_ONLY_CASHIER.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_SET_ENABLE_QTY_ONLY_CASHIER.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_SET_ENABLE_QTY_ONLY_CASHIER.FlatAppearance.BorderSize = 0
        Me.BTN_SET_ENABLE_QTY_ONLY_CASHIER.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_SET_ENABLE_QTY_ONLY_CASHIER.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_SET_ENABLE_QTY_ONLY_CASHIER.ForeColor = System.Drawing.Color.Navy
        Me.BTN_SET_ENABLE_QTY_ONLY_CASHIER.Location = New System.Drawing.Point(559, 0)
        Me.BTN_SET_ENABLE_QTY_ONLY_CASHIER.Name = "BTN_SET_ENABLE_QTY_ONLY_CASHIER"
        Me.BTN_SET_ENABLE_QTY_ONLY_CASHIER.Size = New System.Drawing.Size(49, 22)
        Me.BTN_SET_ENABLE_QTY_ONLY_CASHIER.TabIndex = 11
        Me.BTN_SET_ENABLE_QTY_ONLY_CASHIER.Text = "OK"
        Me.BTN_SET_ENABLE_QTY_ONLY_CASHIER.UseVisualStyleBackColor = False
        '
        'CHK_SET_ENABLE_QTY_ONLY_CASHIER
        '
        Me.CHK_SET_ENABLE_QTY_ONLY_CASHIER.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_SET_ENABLE_QTY_ONLY_CASHIER.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_SET_ENABLE_QTY_ONLY_CASHIER.ForeColor = System.Drawing.Color.Crimson
        Me.CHK_SET_ENABLE_QTY_ONLY_CASHIER.Location = New System.Drawing.Point(0, 0)
        Me.CHK_SET_ENABLE_QTY_ONLY_CASHIER.Name = "CHK_SET_ENABLE_QTY_ONLY_CASHIER"
        Me.CHK_SET_ENABLE_QTY_ONLY_CASHIER.Size = New System.Drawing.Size(275, 22)
        Me.CHK_SET_ENABLE_QTY_ONLY_CASHIER.TabIndex = 9
        Me.CHK_SET_ENABLE_QTY_ONLY_CASHIER.Text = "Set_Enable_Qty_Only_Cashier_Sales_Body"
        Me.CHK_SET_ENABLE_QTY_ONLY_CASHIER.UseVisualStyleBackColor = True
        '
        'Panel106
        '
        Me.Panel106.BackColor = System.Drawing.SystemColors.Control
        Me.Panel106.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel106.Controls.Add(Me.BTN_SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER)
        Me.Panel106.Controls.Add(Me.CHK_SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER)
        Me.Panel106.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel106.ForeColor = System.Drawing.Color.Coral
        Me.Panel106.Location = New System.Drawing.Point(3, 14)
        Me.Panel106.Name = "Panel106"
        Me.Panel106.Size = New System.Drawing.Size(610, 24)
        Me.Panel106.TabIndex = 49
        '
        'BTN_SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER
        '
        Me.BTN_SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER.FlatAppearance.BorderSize = 0
        Me.BTN_SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER.ForeColor = System.Drawing.Color.Navy
        Me.BTN_SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER.Location = New System.Drawing.Point(559, 0)
        Me.BTN_SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER.Name = "BTN_SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER"
        Me.BTN_SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER.Size = New System.Drawing.Size(49, 22)
        Me.BTN_SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER.TabIndex = 11
        Me.BTN_SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER.Text = "OK"
        Me.BTN_SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER.UseVisualStyleBackColor = False
        '
        'CHK_SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER
        '
        Me.CHK_SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER.ForeColor = System.Drawing.Color.Crimson
        Me.CHK_SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER.Location = New System.Drawing.Point(0, 0)
        Me.CHK_SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER.Name = "CHK_SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER"
        Me.CHK_SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER.Size = New System.Drawing.Size(295, 22)
        Me.CHK_SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER.TabIndex = 9
        Me.CHK_SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER.Text = "Set_Disable_Userdate_Change_Only_Cashier"
        Me.CHK_SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Panel173)
        Me.GroupBox8.Controls.Add(Me.Panel169)
        Me.GroupBox8.Controls.Add(Me.Panel144)
        Me.GroupBox8.Controls.Add(Me.Panel163)
        Me.GroupBox8.Controls.Add(Me.Panel3)
        Me.GroupBox8.Controls.Add(Me.Panel121)
        Me.GroupBox8.Location = New System.Drawing.Point(3, 338)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(388, 177)
        Me.GroupBox8.TabIndex = 66
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Search Option"
        '
        'Panel173
        '
        Me.Panel173.BackColor = System.Drawing.SystemColors.Control
        Me.Panel173.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel173.Controls.Add(Me.CMB_Sales_POS_Search)
        Me.Panel173.Controls.Add(Me.Label37)
        Me.Panel173.Controls.Add(Me.BTN_Sales_POS_Search)
        Me.Panel173.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel173.ForeColor = System.Drawing.Color.Coral
        Me.Panel173.Location = New System.Drawing.Point(3, 134)
        Me.Panel173.Name = "Panel173"
        Me.Panel173.Size = New System.Drawing.Size(382, 24)
        Me.Panel173.TabIndex = 58
        '
        'CMB_Sales_POS_Search
        '
        Me.CMB_Sales_POS_Search.Dock = System.Windows.Forms.DockStyle.Right
        Me.CMB_Sales_POS_Search.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CMB_Sales_POS_Search.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMB_Sales_POS_Search.FormattingEnabled = True
        Me.CMB_Sales_POS_Search.Items.AddRange(New Object() {"POSCustomer Only", "POSCustomer,Customer Only", "POSCustomer,Customer,Salesman Only"})
        Me.CMB_Sales_POS_Search.Location = New System.Drawing.Point(187, 0)
        Me.CMB_Sales_POS_Search.Name = "CMB_Sales_POS_Search"
        Me.CMB_Sales_POS_Search.Size = New System.Drawing.Size(136, 24)
        Me.CMB_Sales_POS_Search.TabIndex = 13
        '
        'Label37
        '
        Me.Label37.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label37.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(0, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(177, 22)
        Me.Label37.TabIndex = 12
        Me.Label37.Text = "Sales POS Search"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_Sales_POS_Search
        '
        Me.BTN_Sales_POS_Search.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_Sales_POS_Search.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_Sales_POS_Search.FlatAppearance.BorderSize = 0
        Me.BTN_Sales_POS_Search.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Sales_POS_Search.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Sales_POS_Search.ForeColor = System.Drawing.Color.Navy
        Me.BTN_Sales_POS_Search.Location = New System.Drawing.Point(323, 0)
        Me.BTN_Sales_POS_Search.Name = "BTN_Sales_POS_Search"
        Me.BTN_Sales_POS_Search.Size = New System.Drawing.Size(57, 22)
        Me.BTN_Sales_POS_Search.TabIndex = 11
        Me.BTN_Sales_POS_Search.Text = "OK"
        Me.BTN_Sales_POS_Search.UseVisualStyleBackColor = False
        '
        'Panel169
        '
        Me.Panel169.BackColor = System.Drawing.SystemColors.Control
        Me.Panel169.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel169.Controls.Add(Me.CMB_Sales_Account_Search)
        Me.Panel169.Controls.Add(Me.saleses)
        Me.Panel169.Controls.Add(Me.BTN_Sales_Account_Search)
        Me.Panel169.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel169.ForeColor = System.Drawing.Color.Coral
        Me.Panel169.Location = New System.Drawing.Point(3, 110)
        Me.Panel169.Name = "Panel169"
        Me.Panel169.Size = New System.Drawing.Size(382, 24)
        Me.Panel169.TabIndex = 57
        '
        'CMB_Sales_Account_Search
        '
        Me.CMB_Sales_Account_Search.Dock = System.Windows.Forms.DockStyle.Right
        Me.CMB_Sales_Account_Search.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CMB_Sales_Account_Search.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMB_Sales_Account_Search.FormattingEnabled = True
        Me.CMB_Sales_Account_Search.Items.AddRange(New Object() {"Customer Only", "Customer,Supplier Only", "Customer,Supplier,Salesman Only"})
        Me.CMB_Sales_Account_Search.Location = New System.Drawing.Point(187, 0)
        Me.CMB_Sales_Account_Search.Name = "CMB_Sales_Account_Search"
        Me.CMB_Sales_Account_Search.Size = New System.Drawing.Size(136, 24)
        Me.CMB_Sales_Account_Search.TabIndex = 13
        '
        'saleses
        '
        Me.saleses.Dock = System.Windows.Forms.DockStyle.Left
        Me.saleses.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.saleses.Location = New System.Drawing.Point(0, 0)
        Me.saleses.Name = "saleses"
        Me.saleses.Size = New System.Drawing.Size(177, 22)
        Me.saleses.TabIndex = 12
        Me.saleses.Text = "Sales Account Search"
        Me.saleses.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_Sales_Account_Search
        '
        Me.BTN_Sales_Account_Search.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_Sales_Account_Search.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_Sales_Account_Search.FlatAppearance.BorderSize = 0
        Me.BTN_Sales_Account_Search.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Sales_Account_Search.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Sales_Account_Search.ForeColor = System.Drawing.Color.Navy
        Me.BTN_Sales_Account_Search.Location = New System.Drawing.Point(323, 0)
        Me.BTN_Sales_Account_Search.Name = "BTN_Sales_Account_Search"
        Me.BTN_Sales_Account_Search.Size = New System.Drawing.Size(57, 22)
        Me.BTN_Sales_Account_Search.TabIndex = 11
        Me.BTN_Sales_Account_Search.Text = "OK"
        Me.BTN_Sales_Account_Search.UseVisualStyleBackColor = False
        '
        'Panel144
        '
        Me.Panel144.BackColor = System.Drawing.SystemColors.Control
        Me.Panel144.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel144.Controls.Add(Me.CMB_Sales_Search_Visible)
        Me.Panel144.Controls.Add(Me.label02)
        Me.Panel144.Controls.Add(Me.BTN_Sales_Search_Visible)
        Me.Panel144.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel144.ForeColor = System.Drawing.Color.Coral
        Me.Panel144.Location = New System.Drawing.Point(3, 86)
        Me.Panel144.Name = "Panel144"
        Me.Panel144.Size = New System.Drawing.Size(382, 24)
        Me.Panel144.TabIndex = 55
        '
        'CMB_Sales_Search_Visible
        '
        Me.CMB_Sales_Search_Visible.Dock = System.Windows.Forms.DockStyle.Right
        Me.CMB_Sales_Search_Visible.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CMB_Sales_Search_Visible.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMB_Sales_Search_Visible.FormattingEnabled = True
        Me.CMB_Sales_Search_Visible.Items.AddRange(New Object() {"BN+BATCH+CP+RATE+STOCK+TAMIL+(NAME)+MRP"})
        Me.CMB_Sales_Search_Visible.Location = New System.Drawing.Point(187, 0)
        Me.CMB_Sales_Search_Visible.Name = "CMB_Sales_Search_Visible"
        Me.CMB_Sales_Search_Visible.Size = New System.Drawing.Size(136, 24)
        Me.CMB_Sales_Search_Visible.TabIndex = 13
        '
        'label02
        '
        Me.label02.Dock = System.Windows.Forms.DockStyle.Left
        Me.label02.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label02.Location = New System.Drawing.Point(0, 0)
        Me.label02.Name = "label02"
        Me.label02.Size = New System.Drawing.Size(177, 22)
        Me.label02.TabIndex = 12
        Me.label02.Text = "Sales_Search_Visible"
        Me.label02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_Sales_Search_Visible
        '
        Me.BTN_Sales_Search_Visible.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_Sales_Search_Visible.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_Sales_Search_Visible.FlatAppearance.BorderSize = 0
        Me.BTN_Sales_Search_Visible.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Sales_Search_Visible.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Sales_Search_Visible.ForeColor = System.Drawing.Color.Navy
        Me.BTN_Sales_Search_Visible.Location = New System.Drawing.Point(323, 0)
        Me.BTN_Sales_Search_Visible.Name = "BTN_Sales_Search_Visible"
        Me.BTN_Sales_Search_Visible.Size = New System.Drawing.Size(57, 22)
        Me.BTN_Sales_Search_Visible.TabIndex = 11
        Me.BTN_Sales_Search_Visible.Text = "OK"
        Me.BTN_Sales_Search_Visible.UseVisualStyleBackColor = False
        '
        'Panel163
        '
        Me.Panel163.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel163.Controls.Add(Me.BTN_Description_Instead_Of_Name_ProductSearch)
        Me.Panel163.Controls.Add(Me.CHK_Description_Instead_Of_Name_ProductSearch)
        Me.Panel163.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel163.Location = New System.Drawing.Point(3, 62)
        Me.Panel163.Name = "Panel163"
        Me.Panel163.Size = New System.Drawing.Size(382, 24)
        Me.Panel163.TabIndex = 45
        '
        'BTN_Description_Instead_Of_Name_ProductSearch
        '
        Me.BTN_Description_Instead_Of_Name_ProductSearch.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_Description_Instead_Of_Name_ProductSearch.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_Description_Instead_Of_Name_ProductSearch.FlatAppearance.BorderSize = 0
        Me.BTN_Description_Instead_Of_Name_ProductSearch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Description_Instead_Of_Name_ProductSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Description_Instead_Of_Name_ProductSearch.ForeColor = System.Drawing.Color.Navy
        Me.BTN_Description_Instead_Of_Name_ProductSearch.Location = New System.Drawing.Point(323, 0)
        Me.BTN_Description_Instead_Of_Name_ProductSearch.Name = "BTN_Description_Instead_Of_Name_ProductSearch"
        Me.BTN_Description_Instead_Of_Name_ProductSearch.Size = New System.Drawing.Size(57, 22)
        Me.BTN_Description_Instead_Of_Name_ProductSearch.TabIndex = 11
        Me.BTN_Description_Instead_Of_Name_ProductSearch.Text = "OK"
        Me.BTN_Description_Instead_Of_Name_ProductSearch.UseVisualStyleBackColor = False
        '
        'CHK_Description_Instead_Of_Name_ProductSearch
        '
        Me.CHK_Description_Instead_Of_Name_ProductSearch.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_Description_Instead_Of_Name_ProductSearch.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_Description_Instead_Of_Name_ProductSearch.Location = New System.Drawing.Point(0, 0)
        Me.CHK_Description_Instead_Of_Name_ProductSearch.Name = "CHK_Description_Instead_Of_Name_ProductSearch"
        Me.CHK_Description_Instead_Of_Name_ProductSearch.Size = New System.Drawing.Size(301, 22)
        Me.CHK_Description_Instead_Of_Name_ProductSearch.TabIndex = 9
        Me.CHK_Description_Instead_Of_Name_ProductSearch.Text = "Description_Instead_Of_Name_ProductSearch"
        Me.CHK_Description_Instead_Of_Name_ProductSearch.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.CMB_BARCODESEARCH)
        Me.Panel3.Controls.Add(Me.BTN_BARCODESEARCH)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(3, 38)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(382, 24)
        Me.Panel3.TabIndex = 41
        '
        'CMB_BARCODESEARCH
        '
        Me.CMB_BARCODESEARCH.Dock = System.Windows.Forms.DockStyle.Right
        Me.CMB_BARCODESEARCH.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_BARCODESEARCH.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CMB_BARCODESEARCH.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMB_BARCODESEARCH.FormattingEnabled = True
        Me.CMB_BARCODESEARCH.Items.AddRange(New Object() {"BARCODE", "SHORTNAME", "BATCH", "BATCH/PRODUCT"})
        Me.CMB_BARCODESEARCH.Location = New System.Drawing.Point(225, 0)
        Me.CMB_BARCODESEARCH.Name = "CMB_BARCODESEARCH"
        Me.CMB_BARCODESEARCH.Size = New System.Drawing.Size(98, 24)
        Me.CMB_BARCODESEARCH.TabIndex = 9
        '
        'BTN_BARCODESEARCH
        '
        Me.BTN_BARCODESEARCH.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_BARCODESEARCH.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_BARCODESEARCH.FlatAppearance.BorderSize = 0
        Me.BTN_BARCODESEARCH.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_BARCODESEARCH.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.BTN_BARCODESEARCH.ForeColor = System.Drawing.Color.Navy
        Me.BTN_BARCODESEARCH.Location = New System.Drawing.Point(323, 0)
        Me.BTN_BARCODESEARCH.Name = "BTN_BARCODESEARCH"
        Me.BTN_BARCODESEARCH.Size = New System.Drawing.Size(57, 22)
        Me.BTN_BARCODESEARCH.TabIndex = 8
        Me.BTN_BARCODESEARCH.Text = "Ok"
        Me.BTN_BARCODESEARCH.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label8.Font = New System.Drawing.Font("Californian FB", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(0, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(180, 22)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "Barcode Search Keys"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel121
        '
        Me.Panel121.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel121.Controls.Add(Me.CMB_SALESSEARCHFORMAT)
        Me.Panel121.Controls.Add(Me.BTN_SALESSEARCHFORMAT)
        Me.Panel121.Controls.Add(Me.Label35)
        Me.Panel121.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel121.Location = New System.Drawing.Point(3, 14)
        Me.Panel121.Name = "Panel121"
        Me.Panel121.Size = New System.Drawing.Size(382, 24)
        Me.Panel121.TabIndex = 39
        '
        'CMB_SALESSEARCHFORMAT
        '
        Me.CMB_SALESSEARCHFORMAT.Dock = System.Windows.Forms.DockStyle.Right
        Me.CMB_SALESSEARCHFORMAT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_SALESSEARCHFORMAT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CMB_SALESSEARCHFORMAT.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMB_SALESSEARCHFORMAT.FormattingEnabled = True
        Me.CMB_SALESSEARCHFORMAT.Items.AddRange(New Object() {"FIRST", "FIRSTCHAR", "LAST", "MIDDLE"})
        Me.CMB_SALESSEARCHFORMAT.Location = New System.Drawing.Point(225, 0)
        Me.CMB_SALESSEARCHFORMAT.Name = "CMB_SALESSEARCHFORMAT"
        Me.CMB_SALESSEARCHFORMAT.Size = New System.Drawing.Size(98, 24)
        Me.CMB_SALESSEARCHFORMAT.TabIndex = 9
        '
        'BTN_SALESSEARCHFORMAT
        '
        Me.BTN_SALESSEARCHFORMAT.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_SALESSEARCHFORMAT.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_SALESSEARCHFORMAT.FlatAppearance.BorderSize = 0
        Me.BTN_SALESSEARCHFORMAT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_SALESSEARCHFORMAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_SALESSEARCHFORMAT.ForeColor = System.Drawing.Color.Navy
        Me.BTN_SALESSEARCHFORMAT.Location = New System.Drawing.Point(323, 0)
        Me.BTN_SALESSEARCHFORMAT.Name = "BTN_SALESSEARCHFORMAT"
        Me.BTN_SALESSEARCHFORMAT.Size = New System.Drawing.Size(57, 22)
        Me.BTN_SALESSEARCHFORMAT.TabIndex = 8
        Me.BTN_SALESSEARCHFORMAT.Text = "OK"
        Me.BTN_SALESSEARCHFORMAT.UseVisualStyleBackColor = False
        '
        'Label35
        '
        Me.Label35.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label35.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(0, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(218, 22)
        Me.Label35.TabIndex = 6
        Me.Label35.Text = "Sales_Search_Format"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Panel139)
        Me.GroupBox3.Controls.Add(Me.Panel132)
        Me.GroupBox3.Controls.Add(Me.Panel98)
        Me.GroupBox3.Controls.Add(Me.Panel18)
        Me.GroupBox3.Controls.Add(Me.Panel4)
        Me.GroupBox3.Location = New System.Drawing.Point(393, 146)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(541, 135)
        Me.GroupBox3.TabIndex = 65
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Filters"
        '
        'Panel139
        '
        Me.Panel139.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel139.Controls.Add(Me.TXT_PRICELIST_COUNT_ALLOW_USER)
        Me.Panel139.Controls.Add(Me.LBE2L)
        Me.Panel139.Controls.Add(Me.TXT_PRICELIST_COUNT)
        Me.Panel139.Controls.Add(Me.BTN_PRICELIST_COUNT)
        Me.Panel139.Controls.Add(Me.Label51)
        Me.Panel139.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel139.Location = New System.Drawing.Point(3, 110)
        Me.Panel139.Name = "Panel139"
        Me.Panel139.Size = New System.Drawing.Size(535, 24)
        Me.Panel139.TabIndex = 53
        '
        'TXT_PRICELIST_COUNT_ALLOW_USER
        '
        Me.TXT_PRICELIST_COUNT_ALLOW_USER.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_PRICELIST_COUNT_ALLOW_USER.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TXT_PRICELIST_COUNT_ALLOW_USER.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.TXT_PRICELIST_COUNT_ALLOW_USER.Location = New System.Drawing.Point(335, 0)
        Me.TXT_PRICELIST_COUNT_ALLOW_USER.Name = "TXT_PRICELIST_COUNT_ALLOW_USER"
        Me.TXT_PRICELIST_COUNT_ALLOW_USER.Size = New System.Drawing.Size(141, 23)
        Me.TXT_PRICELIST_COUNT_ALLOW_USER.TabIndex = 23
        '
        'LBE2L
        '
        Me.LBE2L.Dock = System.Windows.Forms.DockStyle.Left
        Me.LBE2L.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBE2L.Location = New System.Drawing.Point(226, 0)
        Me.LBE2L.Name = "LBE2L"
        Me.LBE2L.Size = New System.Drawing.Size(109, 22)
        Me.LBE2L.TabIndex = 22
        Me.LBE2L.Text = "ALLOWED_USER"
        Me.LBE2L.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_PRICELIST_COUNT
        '
        Me.TXT_PRICELIST_COUNT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_PRICELIST_COUNT.Dock = System.Windows.Forms.DockStyle.Left
        Me.TXT_PRICELIST_COUNT.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.TXT_PRICELIST_COUNT.Location = New System.Drawing.Point(120, 0)
        Me.TXT_PRICELIST_COUNT.Name = "TXT_PRICELIST_COUNT"
        Me.TXT_PRICELIST_COUNT.Size = New System.Drawing.Size(106, 23)
        Me.TXT_PRICELIST_COUNT.TabIndex = 21
        '
        'BTN_PRICELIST_COUNT
        '
        Me.BTN_PRICELIST_COUNT.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_PRICELIST_COUNT.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_PRICELIST_COUNT.FlatAppearance.BorderSize = 0
        Me.BTN_PRICELIST_COUNT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_PRICELIST_COUNT.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.BTN_PRICELIST_COUNT.ForeColor = System.Drawing.Color.Navy
        Me.BTN_PRICELIST_COUNT.Location = New System.Drawing.Point(476, 0)
        Me.BTN_PRICELIST_COUNT.Name = "BTN_PRICELIST_COUNT"
        Me.BTN_PRICELIST_COUNT.Size = New System.Drawing.Size(57, 22)
        Me.BTN_PRICELIST_COUNT.TabIndex = 20
        Me.BTN_PRICELIST_COUNT.Text = "OK"
        Me.BTN_PRICELIST_COUNT.UseVisualStyleBackColor = False
        '
        'Label51
        '
        Me.Label51.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label51.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(0, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(120, 22)
        Me.Label51.TabIndex = 18
        Me.Label51.Text = "PRICELIST_COUNT"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel132
        '
        Me.Panel132.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel132.Controls.Add(Me.TXT_SALESSUMMARYWIDTH)
        Me.Panel132.Controls.Add(Me.BTN_SALESSUMMARYWIDTH)
        Me.Panel132.Controls.Add(Me.Label50)
        Me.Panel132.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel132.Location = New System.Drawing.Point(3, 86)
        Me.Panel132.Name = "Panel132"
        Me.Panel132.Size = New System.Drawing.Size(535, 24)
        Me.Panel132.TabIndex = 41
        '
        'TXT_SALESSUMMARYWIDTH
        '
        Me.TXT_SALESSUMMARYWIDTH.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_SALESSUMMARYWIDTH.Dock = System.Windows.Forms.DockStyle.Right
        Me.TXT_SALESSUMMARYWIDTH.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.TXT_SALESSUMMARYWIDTH.Location = New System.Drawing.Point(378, 0)
        Me.TXT_SALESSUMMARYWIDTH.Name = "TXT_SALESSUMMARYWIDTH"
        Me.TXT_SALESSUMMARYWIDTH.Size = New System.Drawing.Size(98, 23)
        Me.TXT_SALESSUMMARYWIDTH.TabIndex = 15
        '
        'BTN_SALESSUMMARYWIDTH
        '
        Me.BTN_SALESSUMMARYWIDTH.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_SALESSUMMARYWIDTH.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_SALESSUMMARYWIDTH.FlatAppearance.BorderSize = 0
        Me.BTN_SALESSUMMARYWIDTH.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_SALESSUMMARYWIDTH.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.BTN_SALESSUMMARYWIDTH.ForeColor = System.Drawing.Color.Navy
        Me.BTN_SALESSUMMARYWIDTH.Location = New System.Drawing.Point(476, 0)
        Me.BTN_SALESSUMMARYWIDTH.Name = "BTN_SALESSUMMARYWIDTH"
        Me.BTN_SALESSUMMARYWIDTH.Size = New System.Drawing.Size(57, 22)
        Me.BTN_SALESSUMMARYWIDTH.TabIndex = 14
        Me.BTN_SALESSUMMARYWIDTH.Text = "Ok"
        Me.BTN_SALESSUMMARYWIDTH.UseVisualStyleBackColor = False
        '
        'Label50
        '
        Me.Label50.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label50.Font = New System.Drawing.Font("Californian FB", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(0, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(203, 22)
        Me.Label50.TabIndex = 12
        Me.Label50.Text = "SALESSUMMARYWIDTH"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel98
        '
        Me.Panel98.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel98.Controls.Add(Me.TXT_SUPERDISCOUNT)
        Me.Panel98.Controls.Add(Me.BTN_SUPERDISCOUNT)
        Me.Panel98.Controls.Add(Me.Label17)
        Me.Panel98.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel98.Location = New System.Drawing.Point(3, 62)
        Me.Panel98.Name = "Panel98"
        Me.Panel98.Size = New System.Drawing.Size(535, 24)
        Me.Panel98.TabIndex = 39
        '
        'TXT_SUPERDISCOUNT
        '
        Me.TXT_SUPERDISCOUNT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_SUPERDISCOUNT.Dock = System.Windows.Forms.DockStyle.Right
        Me.TXT_SUPERDISCOUNT.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.TXT_SUPERDISCOUNT.Location = New System.Drawing.Point(378, 0)
        Me.TXT_SUPERDISCOUNT.Name = "TXT_SUPERDISCOUNT"
        Me.TXT_SUPERDISCOUNT.Size = New System.Drawing.Size(98, 23)
        Me.TXT_SUPERDISCOUNT.TabIndex = 21
        '
        'BTN_SUPERDISCOUNT
        '
        Me.BTN_SUPERDISCOUNT.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_SUPERDISCOUNT.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_SUPERDISCOUNT.FlatAppearance.BorderSize = 0
        Me.BTN_SUPERDISCOUNT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_SUPERDISCOUNT.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.BTN_SUPERDISCOUNT.ForeColor = System.Drawing.Color.Navy
        Me.BTN_SUPERDISCOUNT.Location = New System.Drawing.Point(476, 0)
        Me.BTN_SUPERDISCOUNT.Name = "BTN_SUPERDISCOUNT"
        Me.BTN_SUPERDISCOUNT.Size = New System.Drawing.Size(57, 22)
        Me.BTN_SUPERDISCOUNT.TabIndex = 20
        Me.BTN_SUPERDISCOUNT.Text = "OK"
        Me.BTN_SUPERDISCOUNT.UseVisualStyleBackColor = False
        '
        'Label17
        '
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(0, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(197, 22)
        Me.Label17.TabIndex = 18
        Me.Label17.Text = "Super Discount (Discount Limit)"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel18
        '
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel18.Controls.Add(Me.CMB_EXPIRYPRODUCT)
        Me.Panel18.Controls.Add(Me.BTN_EXPIRYPRODUCT)
        Me.Panel18.Controls.Add(Me.Label7)
        Me.Panel18.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel18.Location = New System.Drawing.Point(3, 38)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(535, 24)
        Me.Panel18.TabIndex = 37
        '
        'CMB_EXPIRYPRODUCT
        '
        Me.CMB_EXPIRYPRODUCT.Dock = System.Windows.Forms.DockStyle.Right
        Me.CMB_EXPIRYPRODUCT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_EXPIRYPRODUCT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CMB_EXPIRYPRODUCT.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMB_EXPIRYPRODUCT.FormattingEnabled = True
        Me.CMB_EXPIRYPRODUCT.Items.AddRange(New Object() {"ALLOW", "NOT ALLOW"})
        Me.CMB_EXPIRYPRODUCT.Location = New System.Drawing.Point(378, 0)
        Me.CMB_EXPIRYPRODUCT.Name = "CMB_EXPIRYPRODUCT"
        Me.CMB_EXPIRYPRODUCT.Size = New System.Drawing.Size(98, 24)
        Me.CMB_EXPIRYPRODUCT.TabIndex = 9
        '
        'BTN_EXPIRYPRODUCT
        '
        Me.BTN_EXPIRYPRODUCT.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_EXPIRYPRODUCT.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_EXPIRYPRODUCT.FlatAppearance.BorderSize = 0
        Me.BTN_EXPIRYPRODUCT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_EXPIRYPRODUCT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_EXPIRYPRODUCT.ForeColor = System.Drawing.Color.Navy
        Me.BTN_EXPIRYPRODUCT.Location = New System.Drawing.Point(476, 0)
        Me.BTN_EXPIRYPRODUCT.Name = "BTN_EXPIRYPRODUCT"
        Me.BTN_EXPIRYPRODUCT.Size = New System.Drawing.Size(57, 22)
        Me.BTN_EXPIRYPRODUCT.TabIndex = 8
        Me.BTN_EXPIRYPRODUCT.Text = "OK"
        Me.BTN_EXPIRYPRODUCT.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(0, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(203, 22)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Expiry Date Product "
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.CMB_NEGATIVESTOCK_COST)
        Me.Panel4.Controls.Add(Me.Label41)
        Me.Panel4.Controls.Add(Me.CMB_NEGATIVESTOCK)
        Me.Panel4.Controls.Add(Me.BTN_NEGATIVESTOCK)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(3, 14)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(535, 24)
        Me.Panel4.TabIndex = 36
        '
        'CMB_NEGATIVESTOCK_COST
        '
        Me.CMB_NEGATIVESTOCK_COST.Dock = System.Windows.Forms.DockStyle.Left
        Me.CMB_NEGATIVESTOCK_COST.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_NEGATIVESTOCK_COST.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CMB_NEGATIVESTOCK_COST.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMB_NEGATIVESTOCK_COST.FormattingEnabled = True
        Me.CMB_NEGATIVESTOCK_COST.Items.AddRange(New Object() {"ALLOW", "NOT ALLOW"})
        Me.CMB_NEGATIVESTOCK_COST.Location = New System.Drawing.Point(377, 0)
        Me.CMB_NEGATIVESTOCK_COST.Name = "CMB_NEGATIVESTOCK_COST"
    End Sub
End Class
