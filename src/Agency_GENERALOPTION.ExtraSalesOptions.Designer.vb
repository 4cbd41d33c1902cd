Partial Class Agency_GENERALOPTION
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart11()
        Me.CHK_NEWCASHFORM.Size = New System.Drawing.Size(436, 22)
        Me.CHK_NEWCASHFORM.TabIndex = 9
        Me.CHK_NEWCASHFORM.Text = "NEW CASH FORM"
        Me.CHK_NEWCASHFORM.UseVisualStyleBackColor = True
        '
        'Panel85
        '
        Me.Panel85.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel85.Controls.Add(Me.BTN_MEDICAL_PRESCRIPTION_SALES)
        Me.Panel85.Controls.Add(Me.CHK_MEDICAL_PRESCRIPTION_SALES)
        Me.Panel85.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel85.Location = New System.Drawing.Point(3, 186)
        Me.Panel85.Name = "Panel85"
        Me.Panel85.Size = New System.Drawing.Size(500, 24)
        Me.Panel85.TabIndex = 64
        '
        'BTN_MEDICAL_PRESCRIPTION_SALES
        '
        Me.BTN_MEDICAL_PRESCRIPTION_SALES.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_MEDICAL_PRESCRIPTION_SALES.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_MEDICAL_PRESCRIPTION_SALES.FlatAppearance.BorderSize = 0
        Me.BTN_MEDICAL_PRESCRIPTION_SALES.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_MEDICAL_PRESCRIPTION_SALES.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_MEDICAL_PRESCRIPTION_SALES.ForeColor = System.Drawing.Color.Navy
        Me.BTN_MEDICAL_PRESCRIPTION_SALES.Location = New System.Drawing.Point(441, 0)
        Me.BTN_MEDICAL_PRESCRIPTION_SALES.Name = "BTN_MEDICAL_PRESCRIPTION_SALES"
        Me.BTN_MEDICAL_PRESCRIPTION_SALES.Size = New System.Drawing.Size(57, 22)
        Me.BTN_MEDICAL_PRESCRIPTION_SALES.TabIndex = 11
        Me.BTN_MEDICAL_PRESCRIPTION_SALES.Text = "OK"
        Me.BTN_MEDICAL_PRESCRIPTION_SALES.UseVisualStyleBackColor = False
        '
        'CHK_MEDICAL_PRESCRIPTION_SALES
        '
        Me.CHK_MEDICAL_PRESCRIPTION_SALES.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_MEDICAL_PRESCRIPTION_SALES.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_MEDICAL_PRESCRIPTION_SALES.Location = New System.Drawing.Point(0, 0)
        Me.CHK_MEDICAL_PRESCRIPTION_SALES.Name = "CHK_MEDICAL_PRESCRIPTION_SALES"
        Me.CHK_MEDICAL_PRESCRIPTION_SALES.Size = New System.Drawing.Size(436, 22)
        Me.CHK_MEDICAL_PRESCRIPTION_SALES.TabIndex = 9
        Me.CHK_MEDICAL_PRESCRIPTION_SALES.Text = "MEDICAL_PRESCRIPTION_SALES"
        Me.CHK_MEDICAL_PRESCRIPTION_SALES.UseVisualStyleBackColor = True
        '
        'Panel89
        '
        Me.Panel89.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel89.Controls.Add(Me.BTN_PACKQTY)
        Me.Panel89.Controls.Add(Me.CHK_PACKQTY)
        Me.Panel89.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel89.Location = New System.Drawing.Point(3, 162)
        Me.Panel89.Name = "Panel89"
        Me.Panel89.Size = New System.Drawing.Size(500, 24)
        Me.Panel89.TabIndex = 63
        '
        'BTN_PACKQTY
        '
        Me.BTN_PACKQTY.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_PACKQTY.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_PACKQTY.FlatAppearance.BorderSize = 0
        Me.BTN_PACKQTY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_PACKQTY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_PACKQTY.ForeColor = System.Drawing.Color.Navy
        Me.BTN_PACKQTY.Location = New System.Drawing.Point(441, 0)
        Me.BTN_PACKQTY.Name = "BTN_PACKQTY"
        Me.BTN_PACKQTY.Size = New System.Drawing.Size(57, 22)
        Me.BTN_PACKQTY.TabIndex = 11
        Me.BTN_PACKQTY.Text = "OK"
        Me.BTN_PACKQTY.UseVisualStyleBackColor = False
        '
        'CHK_PACKQTY
        '
        Me.CHK_PACKQTY.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_PACKQTY.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_PACKQTY.Location = New System.Drawing.Point(0, 0)
        Me.CHK_PACKQTY.Name = "CHK_PACKQTY"
        Me.CHK_PACKQTY.Size = New System.Drawing.Size(436, 22)
        Me.CHK_PACKQTY.TabIndex = 9
        Me.CHK_PACKQTY.Text = "PACKQTY"
        Me.CHK_PACKQTY.UseVisualStyleBackColor = True
        '
        'Panel73
        '
        Me.Panel73.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel73.Controls.Add(Me.BTN_DEFAULT_ACCOUNT)
        Me.Panel73.Controls.Add(Me.CHK_DEFAULT_ACCOUNT)
        Me.Panel73.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel73.Location = New System.Drawing.Point(3, 138)
        Me.Panel73.Name = "Panel73"
        Me.Panel73.Size = New System.Drawing.Size(500, 24)
        Me.Panel73.TabIndex = 61
        '
        'BTN_DEFAULT_ACCOUNT
        '
        Me.BTN_DEFAULT_ACCOUNT.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_DEFAULT_ACCOUNT.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_DEFAULT_ACCOUNT.FlatAppearance.BorderSize = 0
        Me.BTN_DEFAULT_ACCOUNT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_DEFAULT_ACCOUNT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_DEFAULT_ACCOUNT.ForeColor = System.Drawing.Color.Navy
        Me.BTN_DEFAULT_ACCOUNT.Location = New System.Drawing.Point(441, 0)
        Me.BTN_DEFAULT_ACCOUNT.Name = "BTN_DEFAULT_ACCOUNT"
        Me.BTN_DEFAULT_ACCOUNT.Size = New System.Drawing.Size(57, 22)
        Me.BTN_DEFAULT_ACCOUNT.TabIndex = 11
        Me.BTN_DEFAULT_ACCOUNT.Text = "OK"
        Me.BTN_DEFAULT_ACCOUNT.UseVisualStyleBackColor = False
        '
        'CHK_DEFAULT_ACCOUNT
        '
        Me.CHK_DEFAULT_ACCOUNT.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_DEFAULT_ACCOUNT.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_DEFAULT_ACCOUNT.Location = New System.Drawing.Point(0, 0)
        Me.CHK_DEFAULT_ACCOUNT.Name = "CHK_DEFAULT_ACCOUNT"
        Me.CHK_DEFAULT_ACCOUNT.Size = New System.Drawing.Size(436, 22)
        Me.CHK_DEFAULT_ACCOUNT.TabIndex = 9
        Me.CHK_DEFAULT_ACCOUNT.Text = "DEFAULT_ACCOUNT"
        Me.CHK_DEFAULT_ACCOUNT.UseVisualStyleBackColor = True
        '
        'Panel57
        '
        Me.Panel57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel57.Controls.Add(Me.BTN_CREDIT_ALLOW)
        Me.Panel57.Controls.Add(Me.CHK_CREDIT_ALLOW)
        Me.Panel57.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel57.Location = New System.Drawing.Point(3, 114)
        Me.Panel57.Name = "Panel57"
        Me.Panel57.Size = New System.Drawing.Size(500, 24)
        Me.Panel57.TabIndex = 60
        '
        'BTN_CREDIT_ALLOW
        '
        Me.BTN_CREDIT_ALLOW.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_CREDIT_ALLOW.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_CREDIT_ALLOW.FlatAppearance.BorderSize = 0
        Me.BTN_CREDIT_ALLOW.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_CREDIT_ALLOW.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_CREDIT_ALLOW.ForeColor = System.Drawing.Color.Navy
        Me.BTN_CREDIT_ALLOW.Location = New System.Drawing.Point(441, 0)
        Me.BTN_CREDIT_ALLOW.Name = "BTN_CREDIT_ALLOW"
        Me.BTN_CREDIT_ALLOW.Size = New System.Drawing.Size(57, 22)
        Me.BTN_CREDIT_ALLOW.TabIndex = 11
        Me.BTN_CREDIT_ALLOW.Text = "OK"
        Me.BTN_CREDIT_ALLOW.UseVisualStyleBackColor = False
        '
        'CHK_CREDIT_ALLOW
        '
        Me.CHK_CREDIT_ALLOW.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_CREDIT_ALLOW.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_CREDIT_ALLOW.Location = New System.Drawing.Point(0, 0)
        Me.CHK_CREDIT_ALLOW.Name = "CHK_CREDIT_ALLOW"
        Me.CHK_CREDIT_ALLOW.Size = New System.Drawing.Size(436, 22)
        Me.CHK_CREDIT_ALLOW.TabIndex = 9
        Me.CHK_CREDIT_ALLOW.Text = "CREDIT_ALLOW"
        Me.CHK_CREDIT_ALLOW.UseVisualStyleBackColor = True
        '
        'Panel67
        '
        Me.Panel67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel67.Controls.Add(Me.BTN_UNSET_REPRINT_SEARCH_SETPRINT)
        Me.Panel67.Controls.Add(Me.CHK_UNSET_REPRINT_SEARCH_SETPRINT)
        Me.Panel67.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel67.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Panel67.Location = New System.Drawing.Point(3, 90)
        Me.Panel67.Name = "Panel67"
        Me.Panel67.Size = New System.Drawing.Size(500, 24)
        Me.Panel67.TabIndex = 59
        '
        'BTN_UNSET_REPRINT_SEARCH_SETPRINT
        '
        Me.BTN_UNSET_REPRINT_SEARCH_SETPRINT.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_UNSET_REPRINT_SEARCH_SETPRINT.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_UNSET_REPRINT_SEARCH_SETPRINT.FlatAppearance.BorderSize = 0
        Me.BTN_UNSET_REPRINT_SEARCH_SETPRINT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_UNSET_REPRINT_SEARCH_SETPRINT.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.BTN_UNSET_REPRINT_SEARCH_SETPRINT.ForeColor = System.Drawing.Color.Navy
        Me.BTN_UNSET_REPRINT_SEARCH_SETPRINT.Location = New System.Drawing.Point(441, 0)
        Me.BTN_UNSET_REPRINT_SEARCH_SETPRINT.Name = "BTN_UNSET_REPRINT_SEARCH_SETPRINT"
        Me.BTN_UNSET_REPRINT_SEARCH_SETPRINT.Size = New System.Drawing.Size(57, 22)
        Me.BTN_UNSET_REPRINT_SEARCH_SETPRINT.TabIndex = 11
        Me.BTN_UNSET_REPRINT_SEARCH_SETPRINT.Text = "Ok"
        Me.BTN_UNSET_REPRINT_SEARCH_SETPRINT.UseVisualStyleBackColor = False
        '
        'CHK_UNSET_REPRINT_SEARCH_SETPRINT
        '
        Me.CHK_UNSET_REPRINT_SEARCH_SETPRINT.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_UNSET_REPRINT_SEARCH_SETPRINT.Font = New System.Drawing.Font("Californian FB", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHK_UNSET_REPRINT_SEARCH_SETPRINT.Location = New System.Drawing.Point(0, 0)
        Me.CHK_UNSET_REPRINT_SEARCH_SETPRINT.Name = "CHK_UNSET_REPRINT_SEARCH_SETPRINT"
        Me.CHK_UNSET_REPRINT_SEARCH_SETPRINT.Size = New System.Drawing.Size(355, 22)
        Me.CHK_UNSET_REPRINT_SEARCH_SETPRINT.TabIndex = 9
        Me.CHK_UNSET_REPRINT_SEARCH_SETPRINT.Text = "UNSET_REPRINT_SEARCH_SETPRINT"
        Me.CHK_UNSET_REPRINT_SEARCH_SETPRINT.UseVisualStyleBackColor = True
        '
        'Panel48
        '
        Me.Panel48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel48.Controls.Add(Me.BTN_NOTALLOWDATECHANGE)
        Me.Panel48.Controls.Add(Me.CHK_NOTALLOWDATECHANGE)
        Me.Panel48.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel48.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Panel48.Location = New System.Drawing.Point(3, 66)
        Me.Panel48.Name = "Panel48"
        Me.Panel48.Size = New System.Drawing.Size(500, 24)
        Me.Panel48.TabIndex = 58
        '
        'BTN_NOTALLOWDATECHANGE
        '
        Me.BTN_NOTALLOWDATECHANGE.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_NOTALLOWDATECHANGE.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_NOTALLOWDATECHANGE.FlatAppearance.BorderSize = 0
        Me.BTN_NOTALLOWDATECHANGE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_NOTALLOWDATECHANGE.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.BTN_NOTALLOWDATECHANGE.ForeColor = System.Drawing.Color.Navy
        Me.BTN_NOTALLOWDATECHANGE.Location = New System.Drawing.Point(441, 0)
        Me.BTN_NOTALLOWDATECHANGE.Name = "BTN_NOTALLOWDATECHANGE"
        Me.BTN_NOTALLOWDATECHANGE.Size = New System.Drawing.Size(57, 22)
        Me.BTN_NOTALLOWDATECHANGE.TabIndex = 11
        Me.BTN_NOTALLOWDATECHANGE.Text = "Ok"
        Me.BTN_NOTALLOWDATECHANGE.UseVisualStyleBackColor = False
        '
        'CHK_NOTALLOWDATECHANGE
        '
        Me.CHK_NOTALLOWDATECHANGE.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_NOTALLOWDATECHANGE.Font = New System.Drawing.Font("Californian FB", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHK_NOTALLOWDATECHANGE.Location = New System.Drawing.Point(0, 0)
        Me.CHK_NOTALLOWDATECHANGE.Name = "CHK_NOTALLOWDATECHANGE"
        Me.CHK_NOTALLOWDATECHANGE.Size = New System.Drawing.Size(355, 22)
        Me.CHK_NOTALLOWDATECHANGE.TabIndex = 9
        Me.CHK_NOTALLOWDATECHANGE.Text = "Not Allow Date Change(Client)"
        Me.CHK_NOTALLOWDATECHANGE.UseVisualStyleBackColor = True
        '
        'Panel148
        '
        Me.Panel148.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel148.Controls.Add(Me.BTN_SPECIALFONT)
        Me.Panel148.Controls.Add(Me.CHK_SPECIALFONT)
        Me.Panel148.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel148.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Panel148.Location = New System.Drawing.Point(3, 42)
        Me.Panel148.Name = "Panel148"
        Me.Panel148.Size = New System.Drawing.Size(500, 24)
        Me.Panel148.TabIndex = 57
        '
        'BTN_SPECIALFONT
        '
        Me.BTN_SPECIALFONT.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_SPECIALFONT.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_SPECIALFONT.FlatAppearance.BorderSize = 0
        Me.BTN_SPECIALFONT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_SPECIALFONT.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.BTN_SPECIALFONT.ForeColor = System.Drawing.Color.Navy
        Me.BTN_SPECIALFONT.Location = New System.Drawing.Point(441, 0)
        Me.BTN_SPECIALFONT.Name = "BTN_SPECIALFONT"
        Me.BTN_SPECIALFONT.Size = New System.Drawing.Size(57, 22)
        Me.BTN_SPECIALFONT.TabIndex = 11
        Me.BTN_SPECIALFONT.Text = "Ok"
        Me.BTN_SPECIALFONT.UseVisualStyleBackColor = False
        '
        'CHK_SPECIALFONT
        '
        Me.CHK_SPECIALFONT.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_SPECIALFONT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.CHK_SPECIALFONT.Location = New System.Drawing.Point(0, 0)
        Me.CHK_SPECIALFONT.Name = "CHK_SPECIALFONT"
        Me.CHK_SPECIALFONT.Size = New System.Drawing.Size(355, 22)
        Me.CHK_SPECIALFONT.TabIndex = 9
        Me.CHK_SPECIALFONT.Text = "SPECIALFONT"
        Me.CHK_SPECIALFONT.UseVisualStyleBackColor = True
        '
        'Panel46
        '
        Me.Panel46.Controls.Add(Me.TXT_GRIDHEADERFONT)
        Me.Panel46.Controls.Add(Me.BTN_GRIDHEADERFONT)
        Me.Panel46.Controls.Add(Me.Label29)
        Me.Panel46.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel46.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Panel46.Location = New System.Drawing.Point(3, 14)
        Me.Panel46.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel46.Name = "Panel46"
        Me.Panel46.Size = New System.Drawing.Size(500, 28)
        Me.Panel46.TabIndex = 49
        '
        'TXT_GRIDHEADERFONT
        '
        Me.TXT_GRIDHEADERFONT.BackColor = System.Drawing.Color.Cornsilk
        Me.TXT_GRIDHEADERFONT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TXT_GRIDHEADERFONT.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.TXT_GRIDHEADERFONT.Location = New System.Drawing.Point(114, 0)
        Me.TXT_GRIDHEADERFONT.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TXT_GRIDHEADERFONT.Name = "TXT_GRIDHEADERFONT"
        Me.TXT_GRIDHEADERFONT.Size = New System.Drawing.Size(327, 26)
        Me.TXT_GRIDHEADERFONT.TabIndex = 44
        '
        'BTN_GRIDHEADERFONT
        '
        Me.BTN_GRIDHEADERFONT.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_GRIDHEADERFONT.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_GRIDHEADERFONT.FlatAppearance.BorderSize = 0
        Me.BTN_GRIDHEADERFONT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_GRIDHEADERFONT.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_GRIDHEADERFONT.ForeColor = System.Drawing.Color.Blue
        Me.BTN_GRIDHEADERFONT.Location = New System.Drawing.Point(441, 0)
        Me.BTN_GRIDHEADERFONT.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BTN_GRIDHEADERFONT.Name = "BTN_GRIDHEADERFONT"
        Me.BTN_GRIDHEADERFONT.Size = New System.Drawing.Size(59, 28)
        Me.BTN_GRIDHEADERFONT.TabIndex = 43
        Me.BTN_GRIDHEADERFONT.Text = "Ok"
        Me.BTN_GRIDHEADERFONT.UseVisualStyleBackColor = False
        '
        'Label29
        '
        Me.Label29.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label29.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(0, 0)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(114, 28)
        Me.Label29.TabIndex = 41
        Me.Label29.Text = "GridHeaderFont"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Panel154)
        Me.GroupBox4.Controls.Add(Me.Panel107)
        Me.GroupBox4.Controls.Add(Me.Panel68)
        Me.GroupBox4.Controls.Add(Me.Panel66)
        Me.GroupBox4.Controls.Add(Me.Panel65)
        Me.GroupBox4.Controls.Add(Me.Panel58)
        Me.GroupBox4.Controls.Add(Me.Panel55)
        Me.GroupBox4.Controls.Add(Me.Panel52)
        Me.GroupBox4.Controls.Add(Me.Panel17)
        Me.GroupBox4.Controls.Add(Me.S_PNL5)
        Me.GroupBox4.Controls.Add(Me.S_PNL4)
        Me.GroupBox4.Controls.Add(Me.Panel54)
        Me.GroupBox4.Controls.Add(Me.Panel22)
        Me.GroupBox4.Controls.Add(Me.Panel62)
        Me.GroupBox4.Controls.Add(Me.Panel44)
        Me.GroupBox4.Controls.Add(Me.Panel19)
        Me.GroupBox4.Controls.Add(Me.Panel91)
        Me.GroupBox4.Controls.Add(Me.Panel27)
        Me.GroupBox4.Controls.Add(Me.Panel51)
        Me.GroupBox4.Controls.Add(Me.Panel79)
        Me.GroupBox4.Controls.Add(Me.Panel74)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox4.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(327, 715)
        Me.GroupBox4.TabIndex = 62
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "GroupBox4"
        '
        'Panel154
        '
        Me.Panel154.BackColor = System.Drawing.SystemColors.Control
        Me.Panel154.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel154.Controls.Add(Me.BTN_Set_No_Need_Cashreceipt_Date_Change)
        Me.Panel154.Controls.Add(Me.CHK_Set_No_Need_Cashreceipt_Date_Change)
        Me.Panel154.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel154.ForeColor = System.Drawing.Color.Coral
        Me.Panel154.Location = New System.Drawing.Point(3, 510)
        Me.Panel154.Name = "Panel154"
        Me.Panel154.Size = New System.Drawing.Size(321, 24)
        Me.Panel154.TabIndex = 83
        '
        'BTN_Set_No_Need_Cashreceipt_Date_Change
        '
        Me.BTN_Set_No_Need_Cashreceipt_Date_Change.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_Set_No_Need_Cashreceipt_Date_Change.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_Set_No_Need_Cashreceipt_Date_Change.FlatAppearance.BorderSize = 0
        Me.BTN_Set_No_Need_Cashreceipt_Date_Change.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Set_No_Need_Cashreceipt_Date_Change.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Set_No_Need_Cashreceipt_Date_Change.ForeColor = System.Drawing.Color.Navy
        Me.BTN_Set_No_Need_Cashreceipt_Date_Change.Location = New System.Drawing.Point(262, 0)
        Me.BTN_Set_No_Need_Cashreceipt_Date_Change.Name = "BTN_Set_No_Need_Cashreceipt_Date_Change"
        Me.BTN_Set_No_Need_Cashreceipt_Date_Change.Size = New System.Drawing.Size(57, 22)
        Me.BTN_Set_No_Need_Cashreceipt_Date_Change.TabIndex = 11
        Me.BTN_Set_No_Need_Cashreceipt_Date_Change.Text = "OK"
        Me.BTN_Set_No_Need_Cashreceipt_Date_Change.UseVisualStyleBackColor = False
        '
        'CHK_Set_No_Need_Cashreceipt_Date_Change
        '
        Me.CHK_Set_No_Need_Cashreceipt_Date_Change.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_Set_No_Need_Cashreceipt_Date_Change.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_Set_No_Need_Cashreceipt_Date_Change.ForeColor = System.Drawing.Color.Crimson
        Me.CHK_Set_No_Need_Cashreceipt_Date_Change.Location = New System.Drawing.Point(0, 0)
        Me.CHK_Set_No_Need_Cashreceipt_Date_Change.Name = "CHK_Set_No_Need_Cashreceipt_Date_Change"
        Me.CHK_Set_No_Need_Cashreceipt_Date_Change.Size = New System.Drawing.Size(355, 22)
        Me.CHK_Set_No_Need_Cashreceipt_Date_Change.TabIndex = 9
        Me.CHK_Set_No_Need_Cashreceipt_Date_Change.Text = "Set_No_Need_Cashreceipt_Date_Change"
        Me.CHK_Set_No_Need_Cashreceipt_Date_Change.UseVisualStyleBackColor = True
        '
        'Panel107
        '
        Me.Panel107.BackColor = System.Drawing.SystemColors.Control
        Me.Panel107.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel107.Controls.Add(Me.Button3)
        Me.Panel107.Controls.Add(Me.CheckBox1)
        Me.Panel107.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel107.ForeColor = System.Drawing.Color.Coral
        Me.Panel107.Location = New System.Drawing.Point(3, 486)
        Me.Panel107.Name = "Panel107"
        Me.Panel107.Size = New System.Drawing.Size(321, 24)
        Me.Panel107.TabIndex = 82
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.YellowGreen
        Me.Button3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.Navy
        Me.Button3.Location = New System.Drawing.Point(262, 0)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(57, 22)
        Me.Button3.TabIndex = 11
        Me.Button3.Text = "OK"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'CheckBox1
        '
        Me.CheckBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.CheckBox1.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CheckBox1.ForeColor = System.Drawing.Color.Crimson
        Me.CheckBox1.Location = New System.Drawing.Point(0, 0)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(355, 22)
        Me.CheckBox1.TabIndex = 9
        Me.CheckBox1.Text = "DISABLE_MRP_DISCOUNT"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Panel68
        '
        Me.Panel68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel68.Controls.Add(Me.BTN_CHK_UNSET_SALES_DELETE)
        Me.Panel68.Controls.Add(Me.CHK_UNSET_SALES_DELETE)
        Me.Panel68.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel68.Location = New System.Drawing.Point(3, 462)
        Me.Panel68.Name = "Panel68"
        Me.Panel68.Size = New System.Drawing.Size(321, 24)
        Me.Panel68.TabIndex = 71
        '
        'BTN_CHK_UNSET_SALES_DELETE
        '
        Me.BTN_CHK_UNSET_SALES_DELETE.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_CHK_UNSET_SALES_DELETE.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_CHK_UNSET_SALES_DELETE.FlatAppearance.BorderSize = 0
        Me.BTN_CHK_UNSET_SALES_DELETE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_CHK_UNSET_SALES_DELETE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_CHK_UNSET_SALES_DELETE.ForeColor = System.Drawing.Color.Navy
        Me.BTN_CHK_UNSET_SALES_DELETE.Location = New System.Drawing.Point(262, 0)
        Me.BTN_CHK_UNSET_SALES_DELETE.Name = "BTN_CHK_UNSET_SALES_DELETE"
        Me.BTN_CHK_UNSET_SALES_DELETE.Size = New System.Drawing.Size(57, 22)
        Me.BTN_CHK_UNSET_SALES_DELETE.TabIndex = 11
        Me.BTN_CHK_UNSET_SALES_DELETE.Text = "OK"
        Me.BTN_CHK_UNSET_SALES_DELETE.UseVisualStyleBackColor = False
        '
        'CHK_UNSET_SALES_DELETE
        '
        Me.CHK_UNSET_SALES_DELETE.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_UNSET_SALES_DELETE.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_UNSET_SALES_DELETE.Location = New System.Drawing.Point(0, 0)
        Me.CHK_UNSET_SALES_DELETE.Name = "CHK_UNSET_SALES_DELETE"
        Me.CHK_UNSET_SALES_DELETE.Size = New System.Drawing.Size(355, 22)
        Me.CHK_UNSET_SALES_DELETE.TabIndex = 9
        Me.CHK_UNSET_SALES_DELETE.Text = "UNSET_SALES_DELETE"
        Me.CHK_UNSET_SALES_DELETE.UseVisualStyleBackColor = True
        '
        'Panel66
        '
        Me.Panel66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel66.Controls.Add(Me.BTN_AFTER_SALES_DIRECT_GRID_FOCUS)
        Me.Panel66.Controls.Add(Me.CHK_AFTER_SALES_DIRECT_GRID_FOCUS)
        Me.Panel66.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel66.Location = New System.Drawing.Point(3, 438)
        Me.Panel66.Name = "Panel66"
        Me.Panel66.Size = New System.Drawing.Size(321, 24)
        Me.Panel66.TabIndex = 70
        '
        'BTN_AFTER_SALES_DIRECT_GRID_FOCUS
        '
        Me.BTN_AFTER_SALES_DIRECT_GRID_FOCUS.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_AFTER_SALES_DIRECT_GRID_FOCUS.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_AFTER_SALES_DIRECT_GRID_FOCUS.FlatAppearance.BorderSize = 0
        Me.BTN_AFTER_SALES_DIRECT_GRID_FOCUS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_AFTER_SALES_DIRECT_GRID_FOCUS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_AFTER_SALES_DIRECT_GRID_FOCUS.ForeColor = System.Drawing.Color.Navy
        Me.BTN_AFTER_SALES_DIRECT_GRID_FOCUS.Location = New System.Drawing.Point(262, 0)
        Me.BTN_AFTER_SALES_DIRECT_GRID_FOCUS.Name = "BTN_AFTER_SALES_DIRECT_GRID_FOCUS"
        Me.BTN_AFTER_SALES_DIRECT_GRID_FOCUS.Size = New System.Drawing.Size(57, 22)
        Me.BTN_AFTER_SALES_DIRECT_GRID_FOCUS.TabIndex = 11
        Me.BTN_AFTER_SALES_DIRECT_GRID_FOCUS.Text = "OK"
        Me.BTN_AFTER_SALES_DIRECT_GRID_FOCUS.UseVisualStyleBackColor = False
        '
        'CHK_AFTER_SALES_DIRECT_GRID_FOCUS
        '
        Me.CHK_AFTER_SALES_DIRECT_GRID_FOCUS.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_AFTER_SALES_DIRECT_GRID_FOCUS.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_AFTER_SALES_DIRECT_GRID_FOCUS.Location = New System.Drawing.Point(0, 0)
        Me.CHK_AFTER_SALES_DIRECT_GRID_FOCUS.Name = "CHK_AFTER_SALES_DIRECT_GRID_FOCUS"
        Me.CHK_AFTER_SALES_DIRECT_GRID_FOCUS.Size = New System.Drawing.Size(355, 22)
        Me.CHK_AFTER_SALES_DIRECT_GRID_FOCUS.TabIndex = 9
        Me.CHK_AFTER_SALES_DIRECT_GRID_FOCUS.Text = "AFTER_SALES_DIRECT_GRID_FOCUS"
        Me.CHK_AFTER_SALES_DIRECT_GRID_FOCUS.UseVisualStyleBackColor = True
        '
        'Panel65
        '
        Me.Panel65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel65.Controls.Add(Me.BTN_COMPANYWISE_PRODUCT_SALES)
        Me.Panel65.Controls.Add(Me.CHK_COMPANYWISE_PRODUCT_SALES)
        Me.Panel65.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel65.Location = New System.Drawing.Point(3, 414)
        Me.Panel65.Name = "Panel65"
        Me.Panel65.Size = New System.Drawing.Size(321, 24)
        Me.Panel65.TabIndex = 69
        '
        'BTN_COMPANYWISE_PRODUCT_SALES
        '
        Me.BTN_COMPANYWISE_PRODUCT_SALES.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_COMPANYWISE_PRODUCT_SALES.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_COMPANYWISE_PRODUCT_SALES.FlatAppearance.BorderSize = 0
        Me.BTN_COMPANYWISE_PRODUCT_SALES.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_COMPANYWISE_PRODUCT_SALES.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_COMPANYWISE_PRODUCT_SALES.ForeColor = System.Drawing.Color.Navy
        Me.BTN_COMPANYWISE_PRODUCT_SALES.Location = New System.Drawing.Point(262, 0)
        Me.BTN_COMPANYWISE_PRODUCT_SALES.Name = "BTN_COMPANYWISE_PRODUCT_SALES"
        Me.BTN_COMPANYWISE_PRODUCT_SALES.Size = New System.Drawing.Size(57, 22)
        Me.BTN_COMPANYWISE_PRODUCT_SALES.TabIndex = 11
        Me.BTN_COMPANYWISE_PRODUCT_SALES.Text = "OK"
        Me.BTN_COMPANYWISE_PRODUCT_SALES.UseVisualStyleBackColor = False
        '
        'CHK_COMPANYWISE_PRODUCT_SALES
        '
        Me.CHK_COMPANYWISE_PRODUCT_SALES.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_COMPANYWISE_PRODUCT_SALES.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_COMPANYWISE_PRODUCT_SALES.Location = New System.Drawing.Point(0, 0)
        Me.CHK_COMPANYWISE_PRODUCT_SALES.Name = "CHK_COMPANYWISE_PRODUCT_SALES"
        Me.CHK_COMPANYWISE_PRODUCT_SALES.Size = New System.Drawing.Size(355, 22)
        Me.CHK_COMPANYWISE_PRODUCT_SALES.TabIndex = 9
        Me.CHK_COMPANYWISE_PRODUCT_SALES.Text = "COMPANYWISE_PRODUCT_SALES"
        Me.CHK_COMPANYWISE_PRODUCT_SALES.UseVisualStyleBackColor = True
        '
        'Panel58
        '
        Me.Panel58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel58.Controls.Add(Me.BTN_NETAMOUNT_ADJUST_QTY)
        Me.Panel58.Controls.Add(Me.CHK_NETAMOUNT_ADJUST_QTY)
        Me.Panel58.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel58.Location = New System.Drawing.Point(3, 390)
        Me.Panel58.Name = "Panel58"
        Me.Panel58.Size = New System.Drawing.Size(321, 24)
        Me.Panel58.TabIndex = 68
        '
        'BTN_NETAMOUNT_ADJUST_QTY
        '
        Me.BTN_NETAMOUNT_ADJUST_QTY.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_NETAMOUNT_ADJUST_QTY.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_NETAMOUNT_ADJUST_QTY.FlatAppearance.BorderSize = 0
        Me.BTN_NETAMOUNT_ADJUST_QTY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_NETAMOUNT_ADJUST_QTY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_NETAMOUNT_ADJUST_QTY.ForeColor = System.Drawing.Color.Navy
        Me.BTN_NETAMOUNT_ADJUST_QTY.Location = New System.Drawing.Point(262, 0)
        Me.BTN_NETAMOUNT_ADJUST_QTY.Name = "BTN_NETAMOUNT_ADJUST_QTY"
        Me.BTN_NETAMOUNT_ADJUST_QTY.Size = New System.Drawing.Size(57, 22)
        Me.BTN_NETAMOUNT_ADJUST_QTY.TabIndex = 11
        Me.BTN_NETAMOUNT_ADJUST_QTY.Text = "OK"
        Me.BTN_NETAMOUNT_ADJUST_QTY.UseVisualStyleBackColor = False
        '
        'CHK_NETAMOUNT_ADJUST_QTY
        '
        Me.CHK_NETAMOUNT_ADJUST_QTY.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_NETAMOUNT_ADJUST_QTY.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_NETAMOUNT_ADJUST_QTY.Location = New System.Drawing.Point(0, 0)
        Me.CHK_NETAMOUNT_ADJUST_QTY.Name = "CHK_NETAMOUNT_ADJUST_QTY"
        Me.CHK_NETAMOUNT_ADJUST_QTY.Size = New System.Drawing.Size(355, 22)
        Me.CHK_NETAMOUNT_ADJUST_QTY.TabIndex = 9
        Me.CHK_NETAMOUNT_ADJUST_QTY.Text = "NETAMOUNT_ADJUST_QTY"
        Me.CHK_NETAMOUNT_ADJUST_QTY.UseVisualStyleBackColor = True
        '
        'Panel55
        '
        Me.Panel55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel55.Controls.Add(Me.BTN_GROUPGRANDONLY)
        Me.Panel55.Controls.Add(Me.CHK_GROUPGRANDONLY)
        Me.Panel55.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel55.Location = New System.Drawing.Point(3, 366)
        Me.Panel55.Name = "Panel55"
        Me.Panel55.Size = New System.Drawing.Size(321, 24)
        Me.Panel55.TabIndex = 67
        '
        'BTN_GROUPGRANDONLY
        '
        Me.BTN_GROUPGRANDONLY.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_GROUPGRANDONLY.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_GROUPGRANDONLY.FlatAppearance.BorderSize = 0
        Me.BTN_GROUPGRANDONLY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_GROUPGRANDONLY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_GROUPGRANDONLY.ForeColor = System.Drawing.Color.Navy
        Me.BTN_GROUPGRANDONLY.Location = New System.Drawing.Point(262, 0)
        Me.BTN_GROUPGRANDONLY.Name = "BTN_GROUPGRANDONLY"
        Me.BTN_GROUPGRANDONLY.Size = New System.Drawing.Size(57, 22)
        Me.BTN_GROUPGRANDONLY.TabIndex = 11
        Me.BTN_GROUPGRANDONLY.Text = "OK"
        Me.BTN_GROUPGRANDONLY.UseVisualStyleBackColor = False
        '
        'CHK_GROUPGRANDONLY
        '
        Me.CHK_GROUPGRANDONLY.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_GROUPGRANDONLY.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_GROUPGRANDONLY.Location = New System.Drawing.Point(0, 0)
        Me.CHK_GROUPGRANDONLY.Name = "CHK_GROUPGRANDONLY"
        Me.CHK_GROUPGRANDONLY.Size = New System.Drawing.Size(355, 22)
        Me.CHK_GROUPGRANDONLY.TabIndex = 9
        Me.CHK_GROUPGRANDONLY.Text = "GROUPGRANDONLY"
        Me.CHK_GROUPGRANDONLY.UseVisualStyleBackColor = True
        '
        'Panel52
        '
        Me.Panel52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel52.Controls.Add(Me.BTN_HEADER_EDIT_ON_ENTER)
        Me.Panel52.Controls.Add(Me.CHK_HEADER_EDIT_ON_ENTER)
        Me.Panel52.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel52.Location = New System.Drawing.Point(3, 342)
        Me.Panel52.Name = "Panel52"
        Me.Panel52.Size = New System.Drawing.Size(321, 24)
        Me.Panel52.TabIndex = 66
        '
        'BTN_HEADER_EDIT_ON_ENTER
        '
        Me.BTN_HEADER_EDIT_ON_ENTER.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_HEADER_EDIT_ON_ENTER.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_HEADER_EDIT_ON_ENTER.FlatAppearance.BorderSize = 0
        Me.BTN_HEADER_EDIT_ON_ENTER.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_HEADER_EDIT_ON_ENTER.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_HEADER_EDIT_ON_ENTER.ForeColor = System.Drawing.Color.Navy
        Me.BTN_HEADER_EDIT_ON_ENTER.Location = New System.Drawing.Point(262, 0)
        Me.BTN_HEADER_EDIT_ON_ENTER.Name = "BTN_HEADER_EDIT_ON_ENTER"
        Me.BTN_HEADER_EDIT_ON_ENTER.Size = New System.Drawing.Size(57, 22)
        Me.BTN_HEADER_EDIT_ON_ENTER.TabIndex = 11
        Me.BTN_HEADER_EDIT_ON_ENTER.Text = "OK"
        Me.BTN_HEADER_EDIT_ON_ENTER.UseVisualStyleBackColor = False
        '
        'CHK_HEADER_EDIT_ON_ENTER
        '
        Me.CHK_HEADER_EDIT_ON_ENTER.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_HEADER_EDIT_ON_ENTER.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_HEADER_EDIT_ON_ENTER.Location = New System.Drawing.Point(0, 0)
        Me.CHK_HEADER_EDIT_ON_ENTER.Name = "CHK_HEADER_EDIT_ON_ENTER"
        Me.CHK_HEADER_EDIT_ON_ENTER.Size = New System.Drawing.Size(355, 22)
        Me.CHK_HEADER_EDIT_ON_ENTER.TabIndex = 9
        Me.CHK_HEADER_EDIT_ON_ENTER.Text = "HEADER_EDIT_ON_ENTER"
        Me.CHK_HEADER_EDIT_ON_ENTER.UseVisualStyleBackColor = True
        '
        'Panel17
        '
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel17.Controls.Add(Me.BTN_AFTER_SALES_DIRECT_BARCODE_FOCUS)
        Me.Panel17.Controls.Add(Me.CHK_AFTER_SALES_DIRECT_BARCODE_FOCUS)
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel17.Location = New System.Drawing.Point(3, 318)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(321, 24)
        Me.Panel17.TabIndex = 65
        '
        'BTN_AFTER_SALES_DIRECT_BARCODE_FOCUS
        '
        Me.BTN_AFTER_SALES_DIRECT_BARCODE_FOCUS.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_AFTER_SALES_DIRECT_BARCODE_FOCUS.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_AFTER_SALES_DIRECT_BARCODE_FOCUS.FlatAppearance.BorderSize = 0
        Me.BTN_AFTER_SALES_DIRECT_BARCODE_FOCUS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_AFTER_SALES_DIRECT_BARCODE_FOCUS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_AFTER_SALES_DIRECT_BARCODE_FOCUS.ForeColor = System.Drawing.Color.Navy
        Me.BTN_AFTER_SALES_DIRECT_BARCODE_FOCUS.Location = New System.Drawing.Point(262, 0)
        Me.BTN_AFTER_SALES_DIRECT_BARCODE_FOCUS.Name = "BTN_AFTER_SALES_DIRECT_BARCODE_FOCUS"
        Me.BTN_AFTER_SALES_DIRECT_BARCODE_FOCUS.Size = New System.Drawing.Size(57, 22)
        Me.BTN_AFTER_SALES_DIRECT_BARCODE_FOCUS.TabIndex = 11
        Me.BTN_AFTER_SALES_DIRECT_BARCODE_FOCUS.Text = "OK"
        Me.BTN_AFTER_SALES_DIRECT_BARCODE_FOCUS.UseVisualStyleBackColor = False
        '
        'CHK_AFTER_SALES_DIRECT_BARCODE_FOCUS
        '
        Me.CHK_AFTER_SALES_DIRECT_BARCODE_FOCUS.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_AFTER_SALES_DIRECT_BARCODE_FOCUS.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_AFTER_SALES_DIRECT_BARCODE_FOCUS.Location = New System.Drawing.Point(0, 0)
        Me.CHK_AFTER_SALES_DIRECT_BARCODE_FOCUS.Name = "CHK_AFTER_SALES_DIRECT_BARCODE_FOCUS"
        Me.CHK_AFTER_SALES_DIRECT_BARCODE_FOCUS.Size = New System.Drawing.Size(355, 22)
        Me.CHK_AFTER_SALES_DIRECT_BARCODE_FOCUS.TabIndex = 9
        Me.CHK_AFTER_SALES_DIRECT_BARCODE_FOCUS.Text = "AFTER_SALES_DIRECT_BARCODE_FOCUS"
        Me.CHK_AFTER_SALES_DIRECT_BARCODE_FOCUS.UseVisualStyleBackColor = True
        '
        'S_PNL5
        '
        Me.S_PNL5.Controls.Add(Me.Panel10)
        Me.S_PNL5.Dock = System.Windows.Forms.DockStyle.Top
        Me.S_PNL5.Location = New System.Drawing.Point(3, 290)
        Me.S_PNL5.Name = "S_PNL5"
        Me.S_PNL5.Size = New System.Drawing.Size(321, 28)
        Me.S_PNL5.TabIndex = 64
        '
        'Panel10
        '
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.BTN_AFTER_SALES_HEADER_CLEAR)
        Me.Panel10.Controls.Add(Me.CHK_AFTER_SALES_HEADER_CLEAR)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Location = New System.Drawing.Point(0, 0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(321, 24)
        Me.Panel10.TabIndex = 16
        '
        'BTN_AFTER_SALES_HEADER_CLEAR
        '
        Me.BTN_AFTER_SALES_HEADER_CLEAR.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_AFTER_SALES_HEADER_CLEAR.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_AFTER_SALES_HEADER_CLEAR.FlatAppearance.BorderSize = 0
        Me.BTN_AFTER_SALES_HEADER_CLEAR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_AFTER_SALES_HEADER_CLEAR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_AFTER_SALES_HEADER_CLEAR.ForeColor = System.Drawing.Color.Navy
        Me.BTN_AFTER_SALES_HEADER_CLEAR.Location = New System.Drawing.Point(262, 0)
        Me.BTN_AFTER_SALES_HEADER_CLEAR.Name = "BTN_AFTER_SALES_HEADER_CLEAR"
        Me.BTN_AFTER_SALES_HEADER_CLEAR.Size = New System.Drawing.Size(57, 22)
        Me.BTN_AFTER_SALES_HEADER_CLEAR.TabIndex = 11
        Me.BTN_AFTER_SALES_HEADER_CLEAR.Text = "OK"
        Me.BTN_AFTER_SALES_HEADER_CLEAR.UseVisualStyleBackColor = False
        '
        'CHK_AFTER_SALES_HEADER_CLEAR
        '
        Me.CHK_AFTER_SALES_HEADER_CLEAR.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_AFTER_SALES_HEADER_CLEAR.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_AFTER_SALES_HEADER_CLEAR.Location = New System.Drawing.Point(0, 0)
        Me.CHK_AFTER_SALES_HEADER_CLEAR.Name = "CHK_AFTER_SALES_HEADER_CLEAR"
        Me.CHK_AFTER_SALES_HEADER_CLEAR.Size = New System.Drawing.Size(355, 22)
        Me.CHK_AFTER_SALES_HEADER_CLEAR.TabIndex = 9
        Me.CHK_AFTER_SALES_HEADER_CLEAR.Text = "AFTER_SALES_HEADER_CLEAR"
        Me.CHK_AFTER_SALES_HEADER_CLEAR.UseVisualStyleBackColor = True
        '
        'S_PNL4
        '
        Me.S_PNL4.Controls.Add(Me.Panel20)
        Me.S_PNL4.Dock = System.Windows.Forms.DockStyle.Top
        Me.S_PNL4.Location = New System.Drawing.Point(3, 262)
        Me.S_PNL4.Name = "S_PNL4"
        Me.S_PNL4.Size = New System.Drawing.Size(321, 28)
        Me.S_PNL4.TabIndex = 63
        '
        'Panel20
        '
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel20.Controls.Add(Me.BTN_BENEFIT_SEARCH)
        Me.Panel20.Controls.Add(Me.CHK_BENEFIT_SEARCH)
        Me.Panel20.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel20.Location = New System.Drawing.Point(0, 0)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(321, 24)
        Me.Panel20.TabIndex = 16
        '
        'BTN_BENEFIT_SEARCH
        '
        Me.BTN_BENEFIT_SEARCH.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_BENEFIT_SEARCH.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_BENEFIT_SEARCH.FlatAppearance.BorderSize = 0
        Me.BTN_BENEFIT_SEARCH.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_BENEFIT_SEARCH.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_BENEFIT_SEARCH.ForeColor = System.Drawing.Color.Navy
        Me.BTN_BENEFIT_SEARCH.Location = New System.Drawing.Point(262, 0)
        Me.BTN_BENEFIT_SEARCH.Name = "BTN_BENEFIT_SEARCH"
        Me.BTN_BENEFIT_SEARCH.Size = New System.Drawing.Size(57, 22)
        Me.BTN_BENEFIT_SEARCH.TabIndex = 11
        Me.BTN_BENEFIT_SEARCH.Text = "OK"
        Me.BTN_BENEFIT_SEARCH.UseVisualStyleBackColor = False
        '
        'CHK_BENEFIT_SEARCH
        '
        Me.CHK_BENEFIT_SEARCH.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_BENEFIT_SEARCH.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_BENEFIT_SEARCH.Location = New System.Drawing.Point(0, 0)
        Me.CHK_BENEFIT_SEARCH.Name = "CHK_BENEFIT_SEARCH"
        Me.CHK_BENEFIT_SEARCH.Size = New System.Drawing.Size(355, 22)
        Me.CHK_BENEFIT_SEARCH.TabIndex = 9
        Me.CHK_BENEFIT_SEARCH.Text = "BENEFIT_SEARCH"
        Me.CHK_BENEFIT_SEARCH.UseVisualStyleBackColor = True
        '
        'Panel54
        '
        Me.Panel54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel54.Controls.Add(Me.BTN_CODE)
        Me.Panel54.Controls.Add(Me.CHK_CODE)
        Me.Panel54.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel54.Location = New System.Drawing.Point(3, 238)
        Me.Panel54.Name = "Panel54"
        Me.Panel54.Size = New System.Drawing.Size(321, 24)
        Me.Panel54.TabIndex = 79
        '
        'BTN_CODE
        '
        Me.BTN_CODE.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_CODE.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_CODE.FlatAppearance.BorderSize = 0
        Me.BTN_CODE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_CODE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_CODE.ForeColor = System.Drawing.Color.Navy
        Me.BTN_CODE.Location = New System.Drawing.Point(262, 0)
        Me.BTN_CODE.Name = "BTN_CODE"
        Me.BTN_CODE.Size = New System.Drawing.Size(57, 22)
        Me.BTN_CODE.TabIndex = 11
        Me.BTN_CODE.Text = "OK"
        Me.BTN_CODE.UseVisualStyleBackColor = False
        '
        'CHK_CODE
        '
        Me.CHK_CODE.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_CODE.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_CODE.Location = New System.Drawing.Point(0, 0)
        Me.CHK_CODE.Name = "CHK_CODE"
        Me.CHK_CODE.Size = New System.Drawing.Size(355, 22)
        Me.CHK_CODE.TabIndex = 9
        Me.CHK_CODE.Text = "CODE"
        Me.CHK_CODE.UseVisualStyleBackColor = True
        '
        'Panel22
        '
        Me.Panel22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel22.Controls.Add(Me.BTN_SALESCASHDIALOG)
        Me.Panel22.Controls.Add(Me.CHK_SALESCASHDIALOG)
        Me.Panel22.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel22.Location = New System.Drawing.Point(3, 214)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(321, 24)
        Me.Panel22.TabIndex = 78
        '
        'BTN_SALESCASHDIALOG
        '
        Me.BTN_SALESCASHDIALOG.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_SALESCASHDIALOG.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_SALESCASHDIALOG.FlatAppearance.BorderSize = 0
        Me.BTN_SALESCASHDIALOG.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_SALESCASHDIALOG.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_SALESCASHDIALOG.ForeColor = System.Drawing.Color.Navy
        Me.BTN_SALESCASHDIALOG.Location = New System.Drawing.Point(262, 0)
        Me.BTN_SALESCASHDIALOG.Name = "BTN_SALESCASHDIALOG"
        Me.BTN_SALESCASHDIALOG.Size = New System.Drawing.Size(57, 22)
        Me.BTN_SALESCASHDIALOG.TabIndex = 11
        Me.BTN_SALESCASHDIALOG.Text = "OK"
        Me.BTN_SALESCASHDIALOG.UseVisualStyleBackColor = False
        '
        'CHK_SALESCASHDIALOG
        '
        Me.CHK_SALESCASHDIALOG.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_SALESCASHDIALOG.Font = New System.Drawing.Font("Verdana", 8.25!)
    End Sub

End Class
