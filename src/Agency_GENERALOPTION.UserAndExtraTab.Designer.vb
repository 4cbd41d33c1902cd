Partial Class Agency_GENERALOPTION
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        '
        'CHK_USER_SALES_SUPERMARKET_ONLY
        '
        Me.CHK_USER_SALES_SUPERMARKET_ONLY.Name = "CHK_USER_SALES_SUPERMARKET_ONLY"
        Me.CHK_USER_SALES_SUPERMARKET_ONLY.Size = New System.Drawing.Size(436, 22)
        Me.CHK_USER_SALES_SUPERMARKET_ONLY.TabIndex = 9
        Me.CHK_USER_SALES_SUPERMARKET_ONLY.Text = "USER_SALES_SUPERMARKET_ONLY"
        Me.CHK_USER_SALES_SUPERMARKET_ONLY.UseVisualStyleBackColor = True
        '
        'Panel155
        '
        Me.Panel155.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel155.Controls.Add(Me.TXT_AUTO_TRANS_WRITE1)
        Me.Panel155.Controls.Add(Me.Label53)
        Me.Panel155.Controls.Add(Me.BTN_AUTO_TRANS_WRITE1)
        Me.Panel155.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel155.Location = New System.Drawing.Point(3, 123)
        Me.Panel155.Name = "Panel155"
        Me.Panel155.Size = New System.Drawing.Size(1134, 24)
        Me.Panel155.TabIndex = 35
        '
        'TXT_AUTO_TRANS_WRITE1
        '
        Me.TXT_AUTO_TRANS_WRITE1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_AUTO_TRANS_WRITE1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TXT_AUTO_TRANS_WRITE1.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.TXT_AUTO_TRANS_WRITE1.Location = New System.Drawing.Point(174, 0)
        Me.TXT_AUTO_TRANS_WRITE1.Name = "TXT_AUTO_TRANS_WRITE1"
        Me.TXT_AUTO_TRANS_WRITE1.Size = New System.Drawing.Size(901, 23)
        Me.TXT_AUTO_TRANS_WRITE1.TabIndex = 16
        '
        'Label53
        '
        Me.Label53.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label53.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(0, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(174, 22)
        Me.Label53.TabIndex = 15
        Me.Label53.Text = "AUTO_TRANS_WRITE"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_AUTO_TRANS_WRITE1
        '
        Me.BTN_AUTO_TRANS_WRITE1.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_AUTO_TRANS_WRITE1.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_AUTO_TRANS_WRITE1.FlatAppearance.BorderSize = 0
        Me.BTN_AUTO_TRANS_WRITE1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_AUTO_TRANS_WRITE1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_AUTO_TRANS_WRITE1.ForeColor = System.Drawing.Color.Navy
        Me.BTN_AUTO_TRANS_WRITE1.Location = New System.Drawing.Point(1075, 0)
        Me.BTN_AUTO_TRANS_WRITE1.Name = "BTN_AUTO_TRANS_WRITE1"
        Me.BTN_AUTO_TRANS_WRITE1.Size = New System.Drawing.Size(57, 22)
        Me.BTN_AUTO_TRANS_WRITE1.TabIndex = 13
        Me.BTN_AUTO_TRANS_WRITE1.Text = "OK"
        Me.BTN_AUTO_TRANS_WRITE1.UseVisualStyleBackColor = False
        '
        'Panel141
        '
        Me.Panel141.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel141.Controls.Add(Me.TXT_SALES_THREAD_SLEEP)
        Me.Panel141.Controls.Add(Me.BTN_SALES_THREAD_SLEEP)
        Me.Panel141.Controls.Add(Me.CHK_SALES_THREAD_SLEEP)
        Me.Panel141.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel141.Location = New System.Drawing.Point(3, 99)
        Me.Panel141.Name = "Panel141"
        Me.Panel141.Size = New System.Drawing.Size(1134, 24)
        Me.Panel141.TabIndex = 34
        '
        'TXT_SALES_THREAD_SLEEP
        '
        Me.TXT_SALES_THREAD_SLEEP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_SALES_THREAD_SLEEP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TXT_SALES_THREAD_SLEEP.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.TXT_SALES_THREAD_SLEEP.Location = New System.Drawing.Point(174, 0)
        Me.TXT_SALES_THREAD_SLEEP.Name = "TXT_SALES_THREAD_SLEEP"
        Me.TXT_SALES_THREAD_SLEEP.Size = New System.Drawing.Size(901, 23)
        Me.TXT_SALES_THREAD_SLEEP.TabIndex = 12
        '
        'BTN_SALES_THREAD_SLEEP
        '
        Me.BTN_SALES_THREAD_SLEEP.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_SALES_THREAD_SLEEP.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_SALES_THREAD_SLEEP.FlatAppearance.BorderSize = 0
        Me.BTN_SALES_THREAD_SLEEP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_SALES_THREAD_SLEEP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_SALES_THREAD_SLEEP.ForeColor = System.Drawing.Color.Navy
        Me.BTN_SALES_THREAD_SLEEP.Location = New System.Drawing.Point(1075, 0)
        Me.BTN_SALES_THREAD_SLEEP.Name = "BTN_SALES_THREAD_SLEEP"
        Me.BTN_SALES_THREAD_SLEEP.Size = New System.Drawing.Size(57, 22)
        Me.BTN_SALES_THREAD_SLEEP.TabIndex = 11
        Me.BTN_SALES_THREAD_SLEEP.Text = "OK"
        Me.BTN_SALES_THREAD_SLEEP.UseVisualStyleBackColor = False
        '
        'CHK_SALES_THREAD_SLEEP
        '
        Me.CHK_SALES_THREAD_SLEEP.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_SALES_THREAD_SLEEP.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_SALES_THREAD_SLEEP.Location = New System.Drawing.Point(0, 0)
        Me.CHK_SALES_THREAD_SLEEP.Name = "CHK_SALES_THREAD_SLEEP"
        Me.CHK_SALES_THREAD_SLEEP.Size = New System.Drawing.Size(174, 22)
        Me.CHK_SALES_THREAD_SLEEP.TabIndex = 9
        Me.CHK_SALES_THREAD_SLEEP.Text = "SALES_THREAD_SLEEP"
        Me.CHK_SALES_THREAD_SLEEP.UseVisualStyleBackColor = True
        '
        'Panel138
        '
        Me.Panel138.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel138.Controls.Add(Me.BTN_MULTIUSER_BILLING)
        Me.Panel138.Controls.Add(Me.CHK_MULTIUSER_BILLING)
        Me.Panel138.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel138.Location = New System.Drawing.Point(3, 75)
        Me.Panel138.Name = "Panel138"
        Me.Panel138.Size = New System.Drawing.Size(1134, 24)
        Me.Panel138.TabIndex = 33
        '
        'BTN_MULTIUSER_BILLING
        '
        Me.BTN_MULTIUSER_BILLING.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_MULTIUSER_BILLING.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_MULTIUSER_BILLING.FlatAppearance.BorderSize = 0
        Me.BTN_MULTIUSER_BILLING.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_MULTIUSER_BILLING.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_MULTIUSER_BILLING.ForeColor = System.Drawing.Color.Navy
        Me.BTN_MULTIUSER_BILLING.Location = New System.Drawing.Point(1075, 0)
        Me.BTN_MULTIUSER_BILLING.Name = "BTN_MULTIUSER_BILLING"
        Me.BTN_MULTIUSER_BILLING.Size = New System.Drawing.Size(57, 22)
        Me.BTN_MULTIUSER_BILLING.TabIndex = 11
        Me.BTN_MULTIUSER_BILLING.Text = "OK"
        Me.BTN_MULTIUSER_BILLING.UseVisualStyleBackColor = False
        '
        'CHK_MULTIUSER_BILLING
        '
        Me.CHK_MULTIUSER_BILLING.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_MULTIUSER_BILLING.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_MULTIUSER_BILLING.Location = New System.Drawing.Point(0, 0)
        Me.CHK_MULTIUSER_BILLING.Name = "CHK_MULTIUSER_BILLING"
        Me.CHK_MULTIUSER_BILLING.Size = New System.Drawing.Size(436, 22)
        Me.CHK_MULTIUSER_BILLING.TabIndex = 9
        Me.CHK_MULTIUSER_BILLING.Text = "MULTIUSER_BILLING"
        Me.CHK_MULTIUSER_BILLING.UseVisualStyleBackColor = True
        '
        'Panel136
        '
        Me.Panel136.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel136.Controls.Add(Me.BTN_ACCOUNT_MAINDETAILS_ONLY)
        Me.Panel136.Controls.Add(Me.CHK_ACCOUNT_MAINDETAILS_ONLY)
        Me.Panel136.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel136.Location = New System.Drawing.Point(3, 51)
        Me.Panel136.Name = "Panel136"
        Me.Panel136.Size = New System.Drawing.Size(1134, 24)
        Me.Panel136.TabIndex = 32
        '
        'BTN_ACCOUNT_MAINDETAILS_ONLY
        '
        Me.BTN_ACCOUNT_MAINDETAILS_ONLY.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_ACCOUNT_MAINDETAILS_ONLY.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_ACCOUNT_MAINDETAILS_ONLY.FlatAppearance.BorderSize = 0
        Me.BTN_ACCOUNT_MAINDETAILS_ONLY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_ACCOUNT_MAINDETAILS_ONLY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_ACCOUNT_MAINDETAILS_ONLY.ForeColor = System.Drawing.Color.Navy
        Me.BTN_ACCOUNT_MAINDETAILS_ONLY.Location = New System.Drawing.Point(1075, 0)
        Me.BTN_ACCOUNT_MAINDETAILS_ONLY.Name = "BTN_ACCOUNT_MAINDETAILS_ONLY"
        Me.BTN_ACCOUNT_MAINDETAILS_ONLY.Size = New System.Drawing.Size(57, 22)
        Me.BTN_ACCOUNT_MAINDETAILS_ONLY.TabIndex = 11
        Me.BTN_ACCOUNT_MAINDETAILS_ONLY.Text = "OK"
        Me.BTN_ACCOUNT_MAINDETAILS_ONLY.UseVisualStyleBackColor = False
        '
        'CHK_ACCOUNT_MAINDETAILS_ONLY
        '
        Me.CHK_ACCOUNT_MAINDETAILS_ONLY.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_ACCOUNT_MAINDETAILS_ONLY.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_ACCOUNT_MAINDETAILS_ONLY.Location = New System.Drawing.Point(0, 0)
        Me.CHK_ACCOUNT_MAINDETAILS_ONLY.Name = "CHK_ACCOUNT_MAINDETAILS_ONLY"
        Me.CHK_ACCOUNT_MAINDETAILS_ONLY.Size = New System.Drawing.Size(436, 22)
        Me.CHK_ACCOUNT_MAINDETAILS_ONLY.TabIndex = 9
        Me.CHK_ACCOUNT_MAINDETAILS_ONLY.Text = "ACCOUNT_MAINDETAILS_ONLY"
        Me.CHK_ACCOUNT_MAINDETAILS_ONLY.UseVisualStyleBackColor = True
        '
        'Panel135
        '
        Me.Panel135.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel135.Controls.Add(Me.BTN_AUTO_TRANS_WRITE_FINANCIALYEAR)
        Me.Panel135.Controls.Add(Me.CHK_AUTO_TRANS_WRITE_FINANCIALYEAR)
        Me.Panel135.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel135.Location = New System.Drawing.Point(3, 27)
        Me.Panel135.Name = "Panel135"
        Me.Panel135.Size = New System.Drawing.Size(1134, 24)
        Me.Panel135.TabIndex = 31
        '
        'BTN_AUTO_TRANS_WRITE_FINANCIALYEAR
        '
        Me.BTN_AUTO_TRANS_WRITE_FINANCIALYEAR.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_AUTO_TRANS_WRITE_FINANCIALYEAR.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_AUTO_TRANS_WRITE_FINANCIALYEAR.FlatAppearance.BorderSize = 0
        Me.BTN_AUTO_TRANS_WRITE_FINANCIALYEAR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_AUTO_TRANS_WRITE_FINANCIALYEAR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_AUTO_TRANS_WRITE_FINANCIALYEAR.ForeColor = System.Drawing.Color.Navy
        Me.BTN_AUTO_TRANS_WRITE_FINANCIALYEAR.Location = New System.Drawing.Point(1075, 0)
        Me.BTN_AUTO_TRANS_WRITE_FINANCIALYEAR.Name = "BTN_AUTO_TRANS_WRITE_FINANCIALYEAR"
        Me.BTN_AUTO_TRANS_WRITE_FINANCIALYEAR.Size = New System.Drawing.Size(57, 22)
        Me.BTN_AUTO_TRANS_WRITE_FINANCIALYEAR.TabIndex = 11
        Me.BTN_AUTO_TRANS_WRITE_FINANCIALYEAR.Text = "OK"
        Me.BTN_AUTO_TRANS_WRITE_FINANCIALYEAR.UseVisualStyleBackColor = False
        '
        'CHK_AUTO_TRANS_WRITE_FINANCIALYEAR
        '
        Me.CHK_AUTO_TRANS_WRITE_FINANCIALYEAR.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_AUTO_TRANS_WRITE_FINANCIALYEAR.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_AUTO_TRANS_WRITE_FINANCIALYEAR.Location = New System.Drawing.Point(0, 0)
        Me.CHK_AUTO_TRANS_WRITE_FINANCIALYEAR.Name = "CHK_AUTO_TRANS_WRITE_FINANCIALYEAR"
        Me.CHK_AUTO_TRANS_WRITE_FINANCIALYEAR.Size = New System.Drawing.Size(436, 22)
        Me.CHK_AUTO_TRANS_WRITE_FINANCIALYEAR.TabIndex = 9
        Me.CHK_AUTO_TRANS_WRITE_FINANCIALYEAR.Text = "AUTO_TRANS_WRITE_FINANCIALYEAR"
        Me.CHK_AUTO_TRANS_WRITE_FINANCIALYEAR.UseVisualStyleBackColor = True
        '
        'Panel134
        '
        Me.Panel134.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel134.Controls.Add(Me.TXT_AUTO_TRANS_WRITE)
        Me.Panel134.Controls.Add(Me.BTN_AUTO_TRANS_WRITE)
        Me.Panel134.Controls.Add(Me.CHK_AUTO_TRANS_WRITE)
        Me.Panel134.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel134.Location = New System.Drawing.Point(3, 3)
        Me.Panel134.Name = "Panel134"
        Me.Panel134.Size = New System.Drawing.Size(1134, 24)
        Me.Panel134.TabIndex = 30
        '
        'TXT_AUTO_TRANS_WRITE
        '
        Me.TXT_AUTO_TRANS_WRITE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_AUTO_TRANS_WRITE.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TXT_AUTO_TRANS_WRITE.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.TXT_AUTO_TRANS_WRITE.Location = New System.Drawing.Point(153, 0)
        Me.TXT_AUTO_TRANS_WRITE.Name = "TXT_AUTO_TRANS_WRITE"
        Me.TXT_AUTO_TRANS_WRITE.ReadOnly = True
        Me.TXT_AUTO_TRANS_WRITE.Size = New System.Drawing.Size(922, 23)
        Me.TXT_AUTO_TRANS_WRITE.TabIndex = 12
        '
        'BTN_AUTO_TRANS_WRITE
        '
        Me.BTN_AUTO_TRANS_WRITE.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_AUTO_TRANS_WRITE.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_AUTO_TRANS_WRITE.FlatAppearance.BorderSize = 0
        Me.BTN_AUTO_TRANS_WRITE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_AUTO_TRANS_WRITE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_AUTO_TRANS_WRITE.ForeColor = System.Drawing.Color.Navy
        Me.BTN_AUTO_TRANS_WRITE.Location = New System.Drawing.Point(1075, 0)
        Me.BTN_AUTO_TRANS_WRITE.Name = "BTN_AUTO_TRANS_WRITE"
        Me.BTN_AUTO_TRANS_WRITE.Size = New System.Drawing.Size(57, 22)
        Me.BTN_AUTO_TRANS_WRITE.TabIndex = 11
        Me.BTN_AUTO_TRANS_WRITE.Text = "OK"
        Me.BTN_AUTO_TRANS_WRITE.UseVisualStyleBackColor = False
        '
        'CHK_AUTO_TRANS_WRITE
        '
        Me.CHK_AUTO_TRANS_WRITE.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_AUTO_TRANS_WRITE.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_AUTO_TRANS_WRITE.Location = New System.Drawing.Point(0, 0)
        Me.CHK_AUTO_TRANS_WRITE.Name = "CHK_AUTO_TRANS_WRITE"
        Me.CHK_AUTO_TRANS_WRITE.Size = New System.Drawing.Size(153, 22)
        Me.CHK_AUTO_TRANS_WRITE.TabIndex = 9
        Me.CHK_AUTO_TRANS_WRITE.Text = "AUTO_TRANS_WRITE"
        Me.CHK_AUTO_TRANS_WRITE.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.GroupBox6)
        Me.TabPage6.Controls.Add(Me.GroupBox4)
        Me.TabPage6.Location = New System.Drawing.Point(4, 24)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(1140, 721)
        Me.TabPage6.TabIndex = 9
        Me.TabPage6.Text = "TabPage6"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Panel200)
        Me.GroupBox6.Controls.Add(Me.Panel189)
        Me.GroupBox6.Controls.Add(Me.Panel109)
        Me.GroupBox6.Controls.Add(Me.Panel94)
        Me.GroupBox6.Controls.Add(Me.Panel92)
        Me.GroupBox6.Controls.Add(Me.Panel96)
        Me.GroupBox6.Controls.Add(Me.Panel137)
        Me.GroupBox6.Controls.Add(Me.Panel130)
        Me.GroupBox6.Controls.Add(Me.Panel84)
        Me.GroupBox6.Controls.Add(Me.Panel78)
        Me.GroupBox6.Controls.Add(Me.Panel77)
        Me.GroupBox6.Controls.Add(Me.Panel82)
        Me.GroupBox6.Controls.Add(Me.Panel85)
        Me.GroupBox6.Controls.Add(Me.Panel89)
        Me.GroupBox6.Controls.Add(Me.Panel73)
        Me.GroupBox6.Controls.Add(Me.Panel57)
        Me.GroupBox6.Controls.Add(Me.Panel67)
        Me.GroupBox6.Controls.Add(Me.Panel48)
        Me.GroupBox6.Controls.Add(Me.Panel148)
        Me.GroupBox6.Controls.Add(Me.Panel46)
        Me.GroupBox6.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox6.Location = New System.Drawing.Point(330, 3)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(506, 715)
        Me.GroupBox6.TabIndex = 63
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "GroupBox6"
        '
        'Panel200
        '
        Me.Panel200.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel200.Controls.Add(Me.CMB_DAYBOOK_ENTRY)
        Me.Panel200.Controls.Add(Me.BTN_DAYBOOK_ENTRY)
        Me.Panel200.Controls.Add(Me.Label55)
        Me.Panel200.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel200.Location = New System.Drawing.Point(3, 474)
        Me.Panel200.Name = "Panel200"
        Me.Panel200.Size = New System.Drawing.Size(500, 24)
        Me.Panel200.TabIndex = 77
        '
        'CMB_DAYBOOK_ENTRY
        '
        Me.CMB_DAYBOOK_ENTRY.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CMB_DAYBOOK_ENTRY.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_DAYBOOK_ENTRY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CMB_DAYBOOK_ENTRY.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMB_DAYBOOK_ENTRY.FormattingEnabled = True
        Me.CMB_DAYBOOK_ENTRY.Items.AddRange(New Object() {"ACCOUNTSENTRY", "DAYBOOKENTRY"})
        Me.CMB_DAYBOOK_ENTRY.Location = New System.Drawing.Point(180, 0)
        Me.CMB_DAYBOOK_ENTRY.Name = "CMB_DAYBOOK_ENTRY"
        Me.CMB_DAYBOOK_ENTRY.Size = New System.Drawing.Size(261, 24)
        Me.CMB_DAYBOOK_ENTRY.TabIndex = 9
        '
        'BTN_DAYBOOK_ENTRY
        '
        Me.BTN_DAYBOOK_ENTRY.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_DAYBOOK_ENTRY.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_DAYBOOK_ENTRY.FlatAppearance.BorderSize = 0
        Me.BTN_DAYBOOK_ENTRY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_DAYBOOK_ENTRY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_DAYBOOK_ENTRY.ForeColor = System.Drawing.Color.Navy
        Me.BTN_DAYBOOK_ENTRY.Location = New System.Drawing.Point(441, 0)
        Me.BTN_DAYBOOK_ENTRY.Name = "BTN_DAYBOOK_ENTRY"
        Me.BTN_DAYBOOK_ENTRY.Size = New System.Drawing.Size(57, 22)
        Me.BTN_DAYBOOK_ENTRY.TabIndex = 8
        Me.BTN_DAYBOOK_ENTRY.Text = "OK"
        Me.BTN_DAYBOOK_ENTRY.UseVisualStyleBackColor = False
        '
        'Label55
        '
        Me.Label55.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label55.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(0, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(180, 22)
        Me.Label55.TabIndex = 6
        Me.Label55.Text = "Day Book Entry Type"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel189
        '
        Me.Panel189.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel189.Controls.Add(Me.Panel190)
        Me.Panel189.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel189.Location = New System.Drawing.Point(3, 450)
        Me.Panel189.Name = "Panel189"
        Me.Panel189.Size = New System.Drawing.Size(500, 24)
        Me.Panel189.TabIndex = 76
        '
        'Panel190
        '
        Me.Panel190.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel190.Controls.Add(Me.Dash_Board_Account)
        Me.Panel190.Controls.Add(Me.BTN_Dash_Board_Account)
        Me.Panel190.Controls.Add(Me.Label42)
        Me.Panel190.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel190.Location = New System.Drawing.Point(0, 0)
        Me.Panel190.Name = "Panel190"
        Me.Panel190.Size = New System.Drawing.Size(498, 24)
        Me.Panel190.TabIndex = 74
        '
        'Dash_Board_Account
        '
        Me.Dash_Board_Account.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Dash_Board_Account.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.Dash_Board_Account.Location = New System.Drawing.Point(179, 0)
        Me.Dash_Board_Account.Name = "Dash_Board_Account"
        Me.Dash_Board_Account.Size = New System.Drawing.Size(260, 23)
        Me.Dash_Board_Account.TabIndex = 12
        '
        'BTN_Dash_Board_Account
        '
        Me.BTN_Dash_Board_Account.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_Dash_Board_Account.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_Dash_Board_Account.FlatAppearance.BorderSize = 0
        Me.BTN_Dash_Board_Account.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Dash_Board_Account.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Dash_Board_Account.ForeColor = System.Drawing.Color.Navy
        Me.BTN_Dash_Board_Account.Location = New System.Drawing.Point(439, 0)
        Me.BTN_Dash_Board_Account.Name = "BTN_Dash_Board_Account"
        Me.BTN_Dash_Board_Account.Size = New System.Drawing.Size(57, 22)
        Me.BTN_Dash_Board_Account.TabIndex = 11
        Me.BTN_Dash_Board_Account.Text = "OK"
        Me.BTN_Dash_Board_Account.UseVisualStyleBackColor = False
        '
        'Label42
        '
        Me.Label42.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label42.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(0, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(179, 22)
        Me.Label42.TabIndex = 6
        Me.Label42.Text = "Dash_Board_Account"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel109
        '
        Me.Panel109.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel109.Controls.Add(Me.CHK_Option)
        Me.Panel109.Controls.Add(Me.CHK_User1)
        Me.Panel109.Controls.Add(Me.BTN_Usercashsearch)
        Me.Panel109.Controls.Add(Me.TXT_Usercashsearch)
        Me.Panel109.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel109.Location = New System.Drawing.Point(3, 426)
        Me.Panel109.Name = "Panel109"
        Me.Panel109.Size = New System.Drawing.Size(500, 24)
        Me.Panel109.TabIndex = 75
        '
        'CHK_Option
        '
        Me.CHK_Option.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_Option.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CHK_Option.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CHK_Option.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHK_Option.FormattingEnabled = True
        Me.CHK_Option.Items.AddRange(New Object() {"All", "Customer", "Supplier"})
        Me.CHK_Option.Location = New System.Drawing.Point(238, 0)
        Me.CHK_Option.Name = "CHK_Option"
        Me.CHK_Option.Size = New System.Drawing.Size(123, 24)
        Me.CHK_Option.TabIndex = 12
        '
        'CHK_User1
        '
        Me.CHK_User1.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_User1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CHK_User1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CHK_User1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHK_User1.FormattingEnabled = True
        Me.CHK_User1.Items.AddRange(New Object() {"NONE", "CUSTOMER", "POINTSCUSTOMER"})
        Me.CHK_User1.Location = New System.Drawing.Point(117, 0)
        Me.CHK_User1.Name = "CHK_User1"
        Me.CHK_User1.Size = New System.Drawing.Size(121, 24)
        Me.CHK_User1.TabIndex = 11
        '
        'BTN_Usercashsearch
        '
        Me.BTN_Usercashsearch.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_Usercashsearch.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_Usercashsearch.FlatAppearance.BorderSize = 0
        Me.BTN_Usercashsearch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Usercashsearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Usercashsearch.ForeColor = System.Drawing.Color.Navy
        Me.BTN_Usercashsearch.Location = New System.Drawing.Point(441, 0)
        Me.BTN_Usercashsearch.Name = "BTN_Usercashsearch"
        Me.BTN_Usercashsearch.Size = New System.Drawing.Size(57, 22)
        Me.BTN_Usercashsearch.TabIndex = 10
        Me.BTN_Usercashsearch.Text = "OK"
        Me.BTN_Usercashsearch.UseVisualStyleBackColor = False
        '
        'TXT_Usercashsearch
        '
        Me.TXT_Usercashsearch.Dock = System.Windows.Forms.DockStyle.Left
        Me.TXT_Usercashsearch.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Usercashsearch.Location = New System.Drawing.Point(0, 0)
        Me.TXT_Usercashsearch.Name = "TXT_Usercashsearch"
        Me.TXT_Usercashsearch.Size = New System.Drawing.Size(117, 22)
        Me.TXT_Usercashsearch.TabIndex = 6
        Me.TXT_Usercashsearch.Text = "User_cash_search"
        Me.TXT_Usercashsearch.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel94
        '
        Me.Panel94.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel94.Controls.Add(Me.BTN_SM_PRICELIST)
        Me.Panel94.Controls.Add(Me.CMB_SM_PRICELIST)
        Me.Panel94.Controls.Add(Me.Label18)
        Me.Panel94.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel94.Location = New System.Drawing.Point(3, 402)
        Me.Panel94.Name = "Panel94"
        Me.Panel94.Size = New System.Drawing.Size(500, 24)
        Me.Panel94.TabIndex = 74
        '
        'BTN_SM_PRICELIST
        '
        Me.BTN_SM_PRICELIST.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_SM_PRICELIST.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_SM_PRICELIST.FlatAppearance.BorderSize = 0
        Me.BTN_SM_PRICELIST.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_SM_PRICELIST.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_SM_PRICELIST.ForeColor = System.Drawing.Color.Navy
        Me.BTN_SM_PRICELIST.Location = New System.Drawing.Point(441, 0)
        Me.BTN_SM_PRICELIST.Name = "BTN_SM_PRICELIST"
        Me.BTN_SM_PRICELIST.Size = New System.Drawing.Size(57, 22)
        Me.BTN_SM_PRICELIST.TabIndex = 8
        Me.BTN_SM_PRICELIST.Text = "OK"
        Me.BTN_SM_PRICELIST.UseVisualStyleBackColor = False
        '
        'CMB_SM_PRICELIST
        '
        Me.CMB_SM_PRICELIST.Dock = System.Windows.Forms.DockStyle.Left
        Me.CMB_SM_PRICELIST.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_SM_PRICELIST.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CMB_SM_PRICELIST.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMB_SM_PRICELIST.FormattingEnabled = True
        Me.CMB_SM_PRICELIST.Items.AddRange(New Object() {"NONE", "CUSTOMER", "POINTSCUSTOMER"})
        Me.CMB_SM_PRICELIST.Location = New System.Drawing.Point(180, 0)
        Me.CMB_SM_PRICELIST.Name = "CMB_SM_PRICELIST"
        Me.CMB_SM_PRICELIST.Size = New System.Drawing.Size(175, 24)
        Me.CMB_SM_PRICELIST.TabIndex = 7
        '
        'Label18
        '
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(0, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(180, 22)
        Me.Label18.TabIndex = 6
        Me.Label18.Text = "PRICELIST"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel92
        '
        Me.Panel92.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel92.Controls.Add(Me.BTN_SM_DISCOUNT)
        Me.Panel92.Controls.Add(Me.TXT_SM_MANUALDISCOUNT)
        Me.Panel92.Controls.Add(Me.Label16)
        Me.Panel92.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel92.Location = New System.Drawing.Point(3, 378)
        Me.Panel92.Name = "Panel92"
        Me.Panel92.Size = New System.Drawing.Size(500, 24)
        Me.Panel92.TabIndex = 73
        '
        'BTN_SM_DISCOUNT
        '
        Me.BTN_SM_DISCOUNT.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_SM_DISCOUNT.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_SM_DISCOUNT.FlatAppearance.BorderSize = 0
        Me.BTN_SM_DISCOUNT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_SM_DISCOUNT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_SM_DISCOUNT.ForeColor = System.Drawing.Color.Navy
        Me.BTN_SM_DISCOUNT.Location = New System.Drawing.Point(441, 0)
        Me.BTN_SM_DISCOUNT.Name = "BTN_SM_DISCOUNT"
        Me.BTN_SM_DISCOUNT.Size = New System.Drawing.Size(57, 22)
        Me.BTN_SM_DISCOUNT.TabIndex = 11
        Me.BTN_SM_DISCOUNT.Text = "OK"
        Me.BTN_SM_DISCOUNT.UseVisualStyleBackColor = False
        '
        'TXT_SM_MANUALDISCOUNT
        '
        Me.TXT_SM_MANUALDISCOUNT.Dock = System.Windows.Forms.DockStyle.Left
        Me.TXT_SM_MANUALDISCOUNT.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.TXT_SM_MANUALDISCOUNT.Location = New System.Drawing.Point(179, 0)
        Me.TXT_SM_MANUALDISCOUNT.Name = "TXT_SM_MANUALDISCOUNT"
        Me.TXT_SM_MANUALDISCOUNT.Size = New System.Drawing.Size(177, 23)
        Me.TXT_SM_MANUALDISCOUNT.TabIndex = 10
        '
        'Label16
        '
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(0, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(179, 22)
        Me.Label16.TabIndex = 6
        Me.Label16.Text = "MANUALDISCOUNT"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel96
        '
        Me.Panel96.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel96.Controls.Add(Me.BTN_SHIFTMINUS)
        Me.Panel96.Controls.Add(Me.CHK_SHIFTMINUS)
        Me.Panel96.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel96.Location = New System.Drawing.Point(3, 354)
        Me.Panel96.Name = "Panel96"
        Me.Panel96.Size = New System.Drawing.Size(500, 24)
        Me.Panel96.TabIndex = 71
        '
        'BTN_SHIFTMINUS
        '
        Me.BTN_SHIFTMINUS.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_SHIFTMINUS.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_SHIFTMINUS.FlatAppearance.BorderSize = 0
        Me.BTN_SHIFTMINUS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_SHIFTMINUS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_SHIFTMINUS.ForeColor = System.Drawing.Color.Navy
        Me.BTN_SHIFTMINUS.Location = New System.Drawing.Point(441, 0)
        Me.BTN_SHIFTMINUS.Name = "BTN_SHIFTMINUS"
        Me.BTN_SHIFTMINUS.Size = New System.Drawing.Size(57, 22)
        Me.BTN_SHIFTMINUS.TabIndex = 11
        Me.BTN_SHIFTMINUS.Text = "OK"
        Me.BTN_SHIFTMINUS.UseVisualStyleBackColor = False
        '
        'CHK_SHIFTMINUS
        '
        Me.CHK_SHIFTMINUS.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_SHIFTMINUS.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_SHIFTMINUS.Location = New System.Drawing.Point(0, 0)
        Me.CHK_SHIFTMINUS.Name = "CHK_SHIFTMINUS"
        Me.CHK_SHIFTMINUS.Size = New System.Drawing.Size(355, 22)
        Me.CHK_SHIFTMINUS.TabIndex = 9
        Me.CHK_SHIFTMINUS.Text = "SHIFTMINUS"
        Me.CHK_SHIFTMINUS.UseVisualStyleBackColor = True
        '
        'Panel137
        '
        Me.Panel137.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel137.Controls.Add(Me.BTN_USERWISE_ACCOUNT)
        Me.Panel137.Controls.Add(Me.CHK_USERWISE_ACCOUNT)
        Me.Panel137.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel137.Location = New System.Drawing.Point(3, 330)
        Me.Panel137.Name = "Panel137"
        Me.Panel137.Size = New System.Drawing.Size(500, 24)
        Me.Panel137.TabIndex = 70
        '
        'BTN_USERWISE_ACCOUNT
        '
        Me.BTN_USERWISE_ACCOUNT.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_USERWISE_ACCOUNT.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_USERWISE_ACCOUNT.FlatAppearance.BorderSize = 0
        Me.BTN_USERWISE_ACCOUNT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_USERWISE_ACCOUNT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_USERWISE_ACCOUNT.ForeColor = System.Drawing.Color.Navy
        Me.BTN_USERWISE_ACCOUNT.Location = New System.Drawing.Point(441, 0)
        Me.BTN_USERWISE_ACCOUNT.Name = "BTN_USERWISE_ACCOUNT"
        Me.BTN_USERWISE_ACCOUNT.Size = New System.Drawing.Size(57, 22)
        Me.BTN_USERWISE_ACCOUNT.TabIndex = 11
        Me.BTN_USERWISE_ACCOUNT.Text = "OK"
        Me.BTN_USERWISE_ACCOUNT.UseVisualStyleBackColor = False
        '
        'CHK_USERWISE_ACCOUNT
        '
        Me.CHK_USERWISE_ACCOUNT.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_USERWISE_ACCOUNT.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_USERWISE_ACCOUNT.Location = New System.Drawing.Point(0, 0)
        Me.CHK_USERWISE_ACCOUNT.Name = "CHK_USERWISE_ACCOUNT"
        Me.CHK_USERWISE_ACCOUNT.Size = New System.Drawing.Size(439, 22)
        Me.CHK_USERWISE_ACCOUNT.TabIndex = 9
        Me.CHK_USERWISE_ACCOUNT.Text = "USERWISE_ACCOUNT"
        Me.CHK_USERWISE_ACCOUNT.UseVisualStyleBackColor = True
        '
        'Panel130
        '
        Me.Panel130.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel130.Controls.Add(Me.BTN_DISCOUNT2_FROM_MRP_INCL)
        Me.Panel130.Controls.Add(Me.CHK_DISCOUNT2_FROM_MRP_INCL)
        Me.Panel130.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel130.Location = New System.Drawing.Point(3, 306)
        Me.Panel130.Name = "Panel130"
        Me.Panel130.Size = New System.Drawing.Size(500, 24)
        Me.Panel130.TabIndex = 69
        '
        'BTN_DISCOUNT2_FROM_MRP_INCL
        '
        Me.BTN_DISCOUNT2_FROM_MRP_INCL.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_DISCOUNT2_FROM_MRP_INCL.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_DISCOUNT2_FROM_MRP_INCL.FlatAppearance.BorderSize = 0
        Me.BTN_DISCOUNT2_FROM_MRP_INCL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_DISCOUNT2_FROM_MRP_INCL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_DISCOUNT2_FROM_MRP_INCL.ForeColor = System.Drawing.Color.Navy
        Me.BTN_DISCOUNT2_FROM_MRP_INCL.Location = New System.Drawing.Point(441, 0)
        Me.BTN_DISCOUNT2_FROM_MRP_INCL.Name = "BTN_DISCOUNT2_FROM_MRP_INCL"
        Me.BTN_DISCOUNT2_FROM_MRP_INCL.Size = New System.Drawing.Size(57, 22)
        Me.BTN_DISCOUNT2_FROM_MRP_INCL.TabIndex = 11
        Me.BTN_DISCOUNT2_FROM_MRP_INCL.Text = "OK"
        Me.BTN_DISCOUNT2_FROM_MRP_INCL.UseVisualStyleBackColor = False
        '
        'CHK_DISCOUNT2_FROM_MRP_INCL
        '
        Me.CHK_DISCOUNT2_FROM_MRP_INCL.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_DISCOUNT2_FROM_MRP_INCL.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_DISCOUNT2_FROM_MRP_INCL.Location = New System.Drawing.Point(0, 0)
        Me.CHK_DISCOUNT2_FROM_MRP_INCL.Name = "CHK_DISCOUNT2_FROM_MRP_INCL"
        Me.CHK_DISCOUNT2_FROM_MRP_INCL.Size = New System.Drawing.Size(439, 22)
        Me.CHK_DISCOUNT2_FROM_MRP_INCL.TabIndex = 9
        Me.CHK_DISCOUNT2_FROM_MRP_INCL.Text = "DISCOUNT2_FROM_MRP_INCL"
        Me.CHK_DISCOUNT2_FROM_MRP_INCL.UseVisualStyleBackColor = True
        '
        'Panel84
        '
        Me.Panel84.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel84.Controls.Add(Me.BTN_SALES_GRIDREADONLY_CASHIER)
        Me.Panel84.Controls.Add(Me.CHK_SALES_GRIDREADONLY_CASHIER)
        Me.Panel84.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel84.Location = New System.Drawing.Point(3, 282)
        Me.Panel84.Name = "Panel84"
        Me.Panel84.Size = New System.Drawing.Size(500, 24)
        Me.Panel84.TabIndex = 68
        '
        'BTN_SALES_GRIDREADONLY_CASHIER
        '
        Me.BTN_SALES_GRIDREADONLY_CASHIER.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_SALES_GRIDREADONLY_CASHIER.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_SALES_GRIDREADONLY_CASHIER.FlatAppearance.BorderSize = 0
        Me.BTN_SALES_GRIDREADONLY_CASHIER.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_SALES_GRIDREADONLY_CASHIER.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_SALES_GRIDREADONLY_CASHIER.ForeColor = System.Drawing.Color.Navy
        Me.BTN_SALES_GRIDREADONLY_CASHIER.Location = New System.Drawing.Point(441, 0)
        Me.BTN_SALES_GRIDREADONLY_CASHIER.Name = "BTN_SALES_GRIDREADONLY_CASHIER"
        Me.BTN_SALES_GRIDREADONLY_CASHIER.Size = New System.Drawing.Size(57, 22)
        Me.BTN_SALES_GRIDREADONLY_CASHIER.TabIndex = 11
        Me.BTN_SALES_GRIDREADONLY_CASHIER.Text = "OK"
        Me.BTN_SALES_GRIDREADONLY_CASHIER.UseVisualStyleBackColor = False
        '
        'CHK_SALES_GRIDREADONLY_CASHIER
        '
        Me.CHK_SALES_GRIDREADONLY_CASHIER.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_SALES_GRIDREADONLY_CASHIER.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_SALES_GRIDREADONLY_CASHIER.Location = New System.Drawing.Point(0, 0)
        Me.CHK_SALES_GRIDREADONLY_CASHIER.Name = "CHK_SALES_GRIDREADONLY_CASHIER"
        Me.CHK_SALES_GRIDREADONLY_CASHIER.Size = New System.Drawing.Size(436, 22)
        Me.CHK_SALES_GRIDREADONLY_CASHIER.TabIndex = 9
        Me.CHK_SALES_GRIDREADONLY_CASHIER.Text = "SALES_GRIDREADONLY_CASHIER"
        Me.CHK_SALES_GRIDREADONLY_CASHIER.UseVisualStyleBackColor = True
        '
        'Panel78
        '
        Me.Panel78.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel78.Controls.Add(Me.BTN_ALLOW_PROFIT_OPTION_IN_BATCHDIALOG)
        Me.Panel78.Controls.Add(Me.CHK_ALLOW_PROFIT_OPTION_IN_BATCHDIALOG)
        Me.Panel78.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel78.Location = New System.Drawing.Point(3, 258)
        Me.Panel78.Name = "Panel78"
        Me.Panel78.Size = New System.Drawing.Size(500, 24)
        Me.Panel78.TabIndex = 67
        '
        'BTN_ALLOW_PROFIT_OPTION_IN_BATCHDIALOG
        '
        Me.BTN_ALLOW_PROFIT_OPTION_IN_BATCHDIALOG.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_ALLOW_PROFIT_OPTION_IN_BATCHDIALOG.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_ALLOW_PROFIT_OPTION_IN_BATCHDIALOG.FlatAppearance.BorderSize = 0
        Me.BTN_ALLOW_PROFIT_OPTION_IN_BATCHDIALOG.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_ALLOW_PROFIT_OPTION_IN_BATCHDIALOG.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_ALLOW_PROFIT_OPTION_IN_BATCHDIALOG.ForeColor = System.Drawing.Color.Navy
        Me.BTN_ALLOW_PROFIT_OPTION_IN_BATCHDIALOG.Location = New System.Drawing.Point(441, 0)
        Me.BTN_ALLOW_PROFIT_OPTION_IN_BATCHDIALOG.Name = "BTN_ALLOW_PROFIT_OPTION_IN_BATCHDIALOG"
        Me.BTN_ALLOW_PROFIT_OPTION_IN_BATCHDIALOG.Size = New System.Drawing.Size(57, 22)
        Me.BTN_ALLOW_PROFIT_OPTION_IN_BATCHDIALOG.TabIndex = 11
        Me.BTN_ALLOW_PROFIT_OPTION_IN_BATCHDIALOG.Text = "OK"
        Me.BTN_ALLOW_PROFIT_OPTION_IN_BATCHDIALOG.UseVisualStyleBackColor = False
        '
        'CHK_ALLOW_PROFIT_OPTION_IN_BATCHDIALOG
        '
        Me.CHK_ALLOW_PROFIT_OPTION_IN_BATCHDIALOG.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_ALLOW_PROFIT_OPTION_IN_BATCHDIALOG.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_ALLOW_PROFIT_OPTION_IN_BATCHDIALOG.Location = New System.Drawing.Point(0, 0)
        Me.CHK_ALLOW_PROFIT_OPTION_IN_BATCHDIALOG.Name = "CHK_ALLOW_PROFIT_OPTION_IN_BATCHDIALOG"
        Me.CHK_ALLOW_PROFIT_OPTION_IN_BATCHDIALOG.Size = New System.Drawing.Size(436, 22)
        Me.CHK_ALLOW_PROFIT_OPTION_IN_BATCHDIALOG.TabIndex = 9
        Me.CHK_ALLOW_PROFIT_OPTION_IN_BATCHDIALOG.Text = "ALLOW_PROFIT_OPTION_IN_BATCHDIALOG"
        Me.CHK_ALLOW_PROFIT_OPTION_IN_BATCHDIALOG.UseVisualStyleBackColor = True
        '
        'Panel77
        '
        Me.Panel77.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel77.Controls.Add(Me.BTN_SET_ENABLE_QTY_ONLY_CASHIER_SALES_HEADER)
        Me.Panel77.Controls.Add(Me.CHK_SET_ENABLE_QTY_ONLY_CASHIER_SALES_HEADER)
        Me.Panel77.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel77.Location = New System.Drawing.Point(3, 234)
        Me.Panel77.Name = "Panel77"
        Me.Panel77.Size = New System.Drawing.Size(500, 24)
        Me.Panel77.TabIndex = 66
        '
        'BTN_SET_ENABLE_QTY_ONLY_CASHIER_SALES_HEADER
        '
        Me.BTN_SET_ENABLE_QTY_ONLY_CASHIER_SALES_HEADER.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_SET_ENABLE_QTY_ONLY_CASHIER_SALES_HEADER.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_SET_ENABLE_QTY_ONLY_CASHIER_SALES_HEADER.FlatAppearance.BorderSize = 0
        Me.BTN_SET_ENABLE_QTY_ONLY_CASHIER_SALES_HEADER.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_SET_ENABLE_QTY_ONLY_CASHIER_SALES_HEADER.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_SET_ENABLE_QTY_ONLY_CASHIER_SALES_HEADER.ForeColor = System.Drawing.Color.Navy
        Me.BTN_SET_ENABLE_QTY_ONLY_CASHIER_SALES_HEADER.Location = New System.Drawing.Point(441, 0)
        Me.BTN_SET_ENABLE_QTY_ONLY_CASHIER_SALES_HEADER.Name = "BTN_SET_ENABLE_QTY_ONLY_CASHIER_SALES_HEADER"
        Me.BTN_SET_ENABLE_QTY_ONLY_CASHIER_SALES_HEADER.Size = New System.Drawing.Size(57, 22)
        Me.BTN_SET_ENABLE_QTY_ONLY_CASHIER_SALES_HEADER.TabIndex = 11
        Me.BTN_SET_ENABLE_QTY_ONLY_CASHIER_SALES_HEADER.Text = "OK"
        Me.BTN_SET_ENABLE_QTY_ONLY_CASHIER_SALES_HEADER.UseVisualStyleBackColor = False
        '
        'CHK_SET_ENABLE_QTY_ONLY_CASHIER_SALES_HEADER
        '
        Me.CHK_SET_ENABLE_QTY_ONLY_CASHIER_SALES_HEADER.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_SET_ENABLE_QTY_ONLY_CASHIER_SALES_HEADER.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_SET_ENABLE_QTY_ONLY_CASHIER_SALES_HEADER.Location = New System.Drawing.Point(0, 0)
        Me.CHK_SET_ENABLE_QTY_ONLY_CASHIER_SALES_HEADER.Name = "CHK_SET_ENABLE_QTY_ONLY_CASHIER_SALES_HEADER"
        Me.CHK_SET_ENABLE_QTY_ONLY_CASHIER_SALES_HEADER.Size = New System.Drawing.Size(436, 22)
        Me.CHK_SET_ENABLE_QTY_ONLY_CASHIER_SALES_HEADER.TabIndex = 9
        Me.CHK_SET_ENABLE_QTY_ONLY_CASHIER_SALES_HEADER.Text = "SET_DISABLE_USER_RATE_CHANGE_IN_SALES"
        Me.CHK_SET_ENABLE_QTY_ONLY_CASHIER_SALES_HEADER.UseVisualStyleBackColor = True
        '
        'Panel82
        '
        Me.Panel82.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel82.Controls.Add(Me.BTN_NEWCASHFORM)
        Me.Panel82.Controls.Add(Me.CHK_NEWCASHFORM)
        Me.Panel82.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel82.Location = New System.Drawing.Point(3, 210)
        Me.Panel82.Name = "Panel82"
        Me.Panel82.Size = New System.Drawing.Size(500, 24)
        Me.Panel82.TabIndex = 65
        '
        'BTN_NEWCASHFORM
        '
        Me.BTN_NEWCASHFORM.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_NEWCASHFORM.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_NEWCASHFORM.FlatAppearance.BorderSize = 0
        Me.BTN_NEWCASHFORM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_NEWCASHFORM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_NEWCASHFORM.ForeColor = System.Drawing.Color.Navy
        Me.BTN_NEWCASHFORM.Location = New System.Drawing.Point(441, 0)
        Me.BTN_NEWCASHFORM.Name = "BTN_NEWCASHFORM"
        Me.BTN_NEWCASHFORM.Size = New System.Drawing.Size(57, 22)
        Me.BTN_NEWCASHFORM.TabIndex = 11
        Me.BTN_NEWCASHFORM.Text = "OK"
        Me.BTN_NEWCASHFORM.UseVisualStyleBackColor = False
        '
        'CHK_NEWCASHFORM
        '
        Me.CHK_NEWCASHFORM.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_NEWCASHFORM.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_NEWCASHFORM.Location = New System.Drawing.Point(0, 0)
        Me.CHK_NEWCASHFORM.Name = "CHK_NEWCASHFORM"

    End Sub
End Class
