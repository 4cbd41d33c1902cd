Partial Class Agency_GENERALOPTION
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.BTN_LOCATION_WISE_STOCK_MAINTAIN.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_LOCATION_WISE_STOCK_MAINTAIN.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_LOCATION_WISE_STOCK_MAINTAIN.FlatAppearance.BorderSize = 0
        Me.BTN_LOCATION_WISE_STOCK_MAINTAIN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_LOCATION_WISE_STOCK_MAINTAIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_LOCATION_WISE_STOCK_MAINTAIN.ForeColor = System.Drawing.Color.Navy
        Me.BTN_LOCATION_WISE_STOCK_MAINTAIN.Location = New System.Drawing.Point(1069, 0)
        Me.BTN_LOCATION_WISE_STOCK_MAINTAIN.Name = "BTN_LOCATION_WISE_STOCK_MAINTAIN"
        Me.BTN_LOCATION_WISE_STOCK_MAINTAIN.Size = New System.Drawing.Size(57, 22)
        Me.BTN_LOCATION_WISE_STOCK_MAINTAIN.TabIndex = 11
        Me.BTN_LOCATION_WISE_STOCK_MAINTAIN.Text = "OK"
        Me.BTN_LOCATION_WISE_STOCK_MAINTAIN.UseVisualStyleBackColor = False
        '
        'CHK_LOCATION_WISE_STOCK_MAINTAIN
        '
        Me.CHK_LOCATION_WISE_STOCK_MAINTAIN.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_LOCATION_WISE_STOCK_MAINTAIN.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_LOCATION_WISE_STOCK_MAINTAIN.Location = New System.Drawing.Point(0, 0)
        Me.CHK_LOCATION_WISE_STOCK_MAINTAIN.Name = "CHK_LOCATION_WISE_STOCK_MAINTAIN"
        Me.CHK_LOCATION_WISE_STOCK_MAINTAIN.Size = New System.Drawing.Size(355, 22)
        Me.CHK_LOCATION_WISE_STOCK_MAINTAIN.TabIndex = 9
        Me.CHK_LOCATION_WISE_STOCK_MAINTAIN.Text = "LOCATION_WISE_STOCK_MAINTAIN"
        Me.CHK_LOCATION_WISE_STOCK_MAINTAIN.UseVisualStyleBackColor = True
        '
        'Panel104
        '
        Me.Panel104.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel104.Controls.Add(Me.BTN_AUTOPRODUCTBARCODE)
        Me.Panel104.Controls.Add(Me.CHK_AUTOPRODUCTBARCODE)
        Me.Panel104.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel104.Location = New System.Drawing.Point(3, 306)
        Me.Panel104.Name = "Panel104"
        Me.Panel104.Size = New System.Drawing.Size(1128, 24)
        Me.Panel104.TabIndex = 34
        '
        'BTN_AUTOPRODUCTBARCODE
        '
        Me.BTN_AUTOPRODUCTBARCODE.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_AUTOPRODUCTBARCODE.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_AUTOPRODUCTBARCODE.FlatAppearance.BorderSize = 0
        Me.BTN_AUTOPRODUCTBARCODE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_AUTOPRODUCTBARCODE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_AUTOPRODUCTBARCODE.ForeColor = System.Drawing.Color.Navy
        Me.BTN_AUTOPRODUCTBARCODE.Location = New System.Drawing.Point(1069, 0)
        Me.BTN_AUTOPRODUCTBARCODE.Name = "BTN_AUTOPRODUCTBARCODE"
        Me.BTN_AUTOPRODUCTBARCODE.Size = New System.Drawing.Size(57, 22)
        Me.BTN_AUTOPRODUCTBARCODE.TabIndex = 11
        Me.BTN_AUTOPRODUCTBARCODE.Text = "OK"
        Me.BTN_AUTOPRODUCTBARCODE.UseVisualStyleBackColor = False
        '
        'CHK_AUTOPRODUCTBARCODE
        '
        Me.CHK_AUTOPRODUCTBARCODE.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_AUTOPRODUCTBARCODE.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_AUTOPRODUCTBARCODE.Location = New System.Drawing.Point(0, 0)
        Me.CHK_AUTOPRODUCTBARCODE.Name = "CHK_AUTOPRODUCTBARCODE"
        Me.CHK_AUTOPRODUCTBARCODE.Size = New System.Drawing.Size(355, 22)
        Me.CHK_AUTOPRODUCTBARCODE.TabIndex = 9
        Me.CHK_AUTOPRODUCTBARCODE.Text = "AUTO PRODUCT BARCODE"
        Me.CHK_AUTOPRODUCTBARCODE.UseVisualStyleBackColor = True
        '
        'Panel95
        '
        Me.Panel95.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel95.Controls.Add(Me.BTN_ALLOW_CHANGE_BATCH_PRODUCT)
        Me.Panel95.Controls.Add(Me.CHK_ALLOW_CHANGE_BATCH_PRODUCT)
        Me.Panel95.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel95.Location = New System.Drawing.Point(3, 282)
        Me.Panel95.Name = "Panel95"
        Me.Panel95.Size = New System.Drawing.Size(1128, 24)
        Me.Panel95.TabIndex = 33
        '
        'BTN_ALLOW_CHANGE_BATCH_PRODUCT
        '
        Me.BTN_ALLOW_CHANGE_BATCH_PRODUCT.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_ALLOW_CHANGE_BATCH_PRODUCT.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_ALLOW_CHANGE_BATCH_PRODUCT.FlatAppearance.BorderSize = 0
        Me.BTN_ALLOW_CHANGE_BATCH_PRODUCT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_ALLOW_CHANGE_BATCH_PRODUCT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_ALLOW_CHANGE_BATCH_PRODUCT.ForeColor = System.Drawing.Color.Navy
        Me.BTN_ALLOW_CHANGE_BATCH_PRODUCT.Location = New System.Drawing.Point(1069, 0)
        Me.BTN_ALLOW_CHANGE_BATCH_PRODUCT.Name = "BTN_ALLOW_CHANGE_BATCH_PRODUCT"
        Me.BTN_ALLOW_CHANGE_BATCH_PRODUCT.Size = New System.Drawing.Size(57, 22)
        Me.BTN_ALLOW_CHANGE_BATCH_PRODUCT.TabIndex = 11
        Me.BTN_ALLOW_CHANGE_BATCH_PRODUCT.Text = "OK"
        Me.BTN_ALLOW_CHANGE_BATCH_PRODUCT.UseVisualStyleBackColor = False
        '
        'CHK_ALLOW_CHANGE_BATCH_PRODUCT
        '
        Me.CHK_ALLOW_CHANGE_BATCH_PRODUCT.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_ALLOW_CHANGE_BATCH_PRODUCT.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_ALLOW_CHANGE_BATCH_PRODUCT.Location = New System.Drawing.Point(0, 0)
        Me.CHK_ALLOW_CHANGE_BATCH_PRODUCT.Name = "CHK_ALLOW_CHANGE_BATCH_PRODUCT"
        Me.CHK_ALLOW_CHANGE_BATCH_PRODUCT.Size = New System.Drawing.Size(355, 22)
        Me.CHK_ALLOW_CHANGE_BATCH_PRODUCT.TabIndex = 9
        Me.CHK_ALLOW_CHANGE_BATCH_PRODUCT.Text = "ALLOW_CHANGE_BATCH_PRODUCT"
        Me.CHK_ALLOW_CHANGE_BATCH_PRODUCT.UseVisualStyleBackColor = True
        '
        'Panel87
        '
        Me.Panel87.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel87.Controls.Add(Me.BTN_WEIGHTSCALES)
        Me.Panel87.Controls.Add(Me.CHK_WEIGHTSCALES)
        Me.Panel87.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel87.Location = New System.Drawing.Point(3, 258)
        Me.Panel87.Name = "Panel87"
        Me.Panel87.Size = New System.Drawing.Size(1128, 24)
        Me.Panel87.TabIndex = 32
        '
        'BTN_WEIGHTSCALES
        '
        Me.BTN_WEIGHTSCALES.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_WEIGHTSCALES.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_WEIGHTSCALES.FlatAppearance.BorderSize = 0
        Me.BTN_WEIGHTSCALES.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_WEIGHTSCALES.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_WEIGHTSCALES.ForeColor = System.Drawing.Color.Navy
        Me.BTN_WEIGHTSCALES.Location = New System.Drawing.Point(1069, 0)
        Me.BTN_WEIGHTSCALES.Name = "BTN_WEIGHTSCALES"
        Me.BTN_WEIGHTSCALES.Size = New System.Drawing.Size(57, 22)
        Me.BTN_WEIGHTSCALES.TabIndex = 11
        Me.BTN_WEIGHTSCALES.Text = "OK"
        Me.BTN_WEIGHTSCALES.UseVisualStyleBackColor = False
        '
        'CHK_WEIGHTSCALES
        '
        Me.CHK_WEIGHTSCALES.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_WEIGHTSCALES.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_WEIGHTSCALES.Location = New System.Drawing.Point(0, 0)
        Me.CHK_WEIGHTSCALES.Name = "CHK_WEIGHTSCALES"
        Me.CHK_WEIGHTSCALES.Size = New System.Drawing.Size(355, 22)
        Me.CHK_WEIGHTSCALES.TabIndex = 9
        Me.CHK_WEIGHTSCALES.Text = "WEIGHTSCALES"
        Me.CHK_WEIGHTSCALES.UseVisualStyleBackColor = True
        '
        'Panel86
        '
        Me.Panel86.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel86.Controls.Add(Me.BTN_INCLUSIVERATE)
        Me.Panel86.Controls.Add(Me.CHK_INCLUSIVERATE)
        Me.Panel86.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel86.Location = New System.Drawing.Point(3, 234)
        Me.Panel86.Name = "Panel86"
        Me.Panel86.Size = New System.Drawing.Size(1128, 24)
        Me.Panel86.TabIndex = 31
        '
        'BTN_INCLUSIVERATE
        '
        Me.BTN_INCLUSIVERATE.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_INCLUSIVERATE.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_INCLUSIVERATE.FlatAppearance.BorderSize = 0
        Me.BTN_INCLUSIVERATE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_INCLUSIVERATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_INCLUSIVERATE.ForeColor = System.Drawing.Color.Navy
        Me.BTN_INCLUSIVERATE.Location = New System.Drawing.Point(1069, 0)
        Me.BTN_INCLUSIVERATE.Name = "BTN_INCLUSIVERATE"
        Me.BTN_INCLUSIVERATE.Size = New System.Drawing.Size(57, 22)
        Me.BTN_INCLUSIVERATE.TabIndex = 11
        Me.BTN_INCLUSIVERATE.Text = "OK"
        Me.BTN_INCLUSIVERATE.UseVisualStyleBackColor = False
        '
        'CHK_INCLUSIVERATE
        '
        Me.CHK_INCLUSIVERATE.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_INCLUSIVERATE.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_INCLUSIVERATE.Location = New System.Drawing.Point(0, 0)
        Me.CHK_INCLUSIVERATE.Name = "CHK_INCLUSIVERATE"
        Me.CHK_INCLUSIVERATE.Size = New System.Drawing.Size(355, 22)
        Me.CHK_INCLUSIVERATE.TabIndex = 9
        Me.CHK_INCLUSIVERATE.Text = "INCLUSIVERATE"
        Me.CHK_INCLUSIVERATE.UseVisualStyleBackColor = True
        '
        'Panel41
        '
        Me.Panel41.Controls.Add(Me.Panel42)
        Me.Panel41.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel41.Location = New System.Drawing.Point(3, 206)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(1128, 28)
        Me.Panel41.TabIndex = 30
        '
        'Panel42
        '
        Me.Panel42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel42.Controls.Add(Me.BTN_NOTDUPLICATESHORTNAME)
        Me.Panel42.Controls.Add(Me.CHK_NOTDUPLICATESHORTNAME)
        Me.Panel42.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel42.Location = New System.Drawing.Point(0, 0)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(1128, 24)
        Me.Panel42.TabIndex = 6
        '
        'BTN_NOTDUPLICATESHORTNAME
        '
        Me.BTN_NOTDUPLICATESHORTNAME.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_NOTDUPLICATESHORTNAME.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_NOTDUPLICATESHORTNAME.FlatAppearance.BorderSize = 0
        Me.BTN_NOTDUPLICATESHORTNAME.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_NOTDUPLICATESHORTNAME.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_NOTDUPLICATESHORTNAME.ForeColor = System.Drawing.Color.Navy
        Me.BTN_NOTDUPLICATESHORTNAME.Location = New System.Drawing.Point(1069, 0)
        Me.BTN_NOTDUPLICATESHORTNAME.Name = "BTN_NOTDUPLICATESHORTNAME"
        Me.BTN_NOTDUPLICATESHORTNAME.Size = New System.Drawing.Size(57, 22)
        Me.BTN_NOTDUPLICATESHORTNAME.TabIndex = 11
        Me.BTN_NOTDUPLICATESHORTNAME.Text = "OK"
        Me.BTN_NOTDUPLICATESHORTNAME.UseVisualStyleBackColor = False
        '
        'CHK_NOTDUPLICATESHORTNAME
        '
        Me.CHK_NOTDUPLICATESHORTNAME.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_NOTDUPLICATESHORTNAME.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_NOTDUPLICATESHORTNAME.Location = New System.Drawing.Point(0, 0)
        Me.CHK_NOTDUPLICATESHORTNAME.Name = "CHK_NOTDUPLICATESHORTNAME"
        Me.CHK_NOTDUPLICATESHORTNAME.Size = New System.Drawing.Size(355, 22)
        Me.CHK_NOTDUPLICATESHORTNAME.TabIndex = 9
        Me.CHK_NOTDUPLICATESHORTNAME.Text = "NOTDUPLICATESHORTNAME"
        Me.CHK_NOTDUPLICATESHORTNAME.UseVisualStyleBackColor = True
        '
        'Panel37
        '
        Me.Panel37.Controls.Add(Me.Panel40)
        Me.Panel37.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel37.Location = New System.Drawing.Point(3, 178)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(1128, 28)
        Me.Panel37.TabIndex = 29
        '
        'Panel40
        '
        Me.Panel40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel40.Controls.Add(Me.BTN_NOTDUPLICATEBARCODE)
        Me.Panel40.Controls.Add(Me.CHK_NOTDUPLICATEBARCODE)
        Me.Panel40.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel40.Location = New System.Drawing.Point(0, 0)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(1128, 24)
        Me.Panel40.TabIndex = 6
        '
        'BTN_NOTDUPLICATEBARCODE
        '
        Me.BTN_NOTDUPLICATEBARCODE.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_NOTDUPLICATEBARCODE.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_NOTDUPLICATEBARCODE.FlatAppearance.BorderSize = 0
        Me.BTN_NOTDUPLICATEBARCODE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_NOTDUPLICATEBARCODE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_NOTDUPLICATEBARCODE.ForeColor = System.Drawing.Color.Navy
        Me.BTN_NOTDUPLICATEBARCODE.Location = New System.Drawing.Point(1069, 0)
        Me.BTN_NOTDUPLICATEBARCODE.Name = "BTN_NOTDUPLICATEBARCODE"
        Me.BTN_NOTDUPLICATEBARCODE.Size = New System.Drawing.Size(57, 22)
        Me.BTN_NOTDUPLICATEBARCODE.TabIndex = 11
        Me.BTN_NOTDUPLICATEBARCODE.Text = "OK"
        Me.BTN_NOTDUPLICATEBARCODE.UseVisualStyleBackColor = False
        '
        'CHK_NOTDUPLICATEBARCODE
        '
        Me.CHK_NOTDUPLICATEBARCODE.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_NOTDUPLICATEBARCODE.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_NOTDUPLICATEBARCODE.Location = New System.Drawing.Point(0, 0)
        Me.CHK_NOTDUPLICATEBARCODE.Name = "CHK_NOTDUPLICATEBARCODE"
        Me.CHK_NOTDUPLICATEBARCODE.Size = New System.Drawing.Size(355, 22)
        Me.CHK_NOTDUPLICATEBARCODE.TabIndex = 9
        Me.CHK_NOTDUPLICATEBARCODE.Text = "NOTDUPLICATEBARCODE"
        Me.CHK_NOTDUPLICATEBARCODE.UseVisualStyleBackColor = True
        '
        'Panel36
        '
        Me.Panel36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel36.Controls.Add(Me.BTN_SEPARATE_ROW_UNIT)
        Me.Panel36.Controls.Add(Me.TXT_SEPARATE_ROW_UNIT)
        Me.Panel36.Controls.Add(Me.SEPARATE_ROW_UNIT)
        Me.Panel36.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel36.Location = New System.Drawing.Point(3, 154)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(1128, 24)
        Me.Panel36.TabIndex = 28
        '
        'BTN_SEPARATE_ROW_UNIT
        '
        Me.BTN_SEPARATE_ROW_UNIT.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_SEPARATE_ROW_UNIT.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_SEPARATE_ROW_UNIT.FlatAppearance.BorderSize = 0
        Me.BTN_SEPARATE_ROW_UNIT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_SEPARATE_ROW_UNIT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_SEPARATE_ROW_UNIT.ForeColor = System.Drawing.Color.Navy
        Me.BTN_SEPARATE_ROW_UNIT.Location = New System.Drawing.Point(1069, 0)
        Me.BTN_SEPARATE_ROW_UNIT.Name = "BTN_SEPARATE_ROW_UNIT"
        Me.BTN_SEPARATE_ROW_UNIT.Size = New System.Drawing.Size(57, 22)
        Me.BTN_SEPARATE_ROW_UNIT.TabIndex = 11
        Me.BTN_SEPARATE_ROW_UNIT.Text = "OK"
        Me.BTN_SEPARATE_ROW_UNIT.UseVisualStyleBackColor = False
        '
        'TXT_SEPARATE_ROW_UNIT
        '
        Me.TXT_SEPARATE_ROW_UNIT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_SEPARATE_ROW_UNIT.Dock = System.Windows.Forms.DockStyle.Left
        Me.TXT_SEPARATE_ROW_UNIT.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.TXT_SEPARATE_ROW_UNIT.Location = New System.Drawing.Point(180, 0)
        Me.TXT_SEPARATE_ROW_UNIT.Name = "TXT_SEPARATE_ROW_UNIT"
        Me.TXT_SEPARATE_ROW_UNIT.Size = New System.Drawing.Size(396, 23)
        Me.TXT_SEPARATE_ROW_UNIT.TabIndex = 10
        '
        'SEPARATE_ROW_UNIT
        '
        Me.SEPARATE_ROW_UNIT.Dock = System.Windows.Forms.DockStyle.Left
        Me.SEPARATE_ROW_UNIT.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SEPARATE_ROW_UNIT.Location = New System.Drawing.Point(0, 0)
        Me.SEPARATE_ROW_UNIT.Name = "SEPARATE_ROW_UNIT"
        Me.SEPARATE_ROW_UNIT.Size = New System.Drawing.Size(180, 22)
        Me.SEPARATE_ROW_UNIT.TabIndex = 6
        Me.SEPARATE_ROW_UNIT.Text = "SEPARATE_UNIT_NAME"
        Me.SEPARATE_ROW_UNIT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel23
        '
        Me.Panel23.Controls.Add(Me.Panel24)
        Me.Panel23.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel23.Location = New System.Drawing.Point(3, 126)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(1128, 28)
        Me.Panel23.TabIndex = 27
        '
        'Panel24
        '
        Me.Panel24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel24.Controls.Add(Me.BTN_BATCHSELECTHIDEZEROQTY)
        Me.Panel24.Controls.Add(Me.CHK_BATCHSELECTHIDEZEROQTY)
        Me.Panel24.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel24.Location = New System.Drawing.Point(0, 0)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(1128, 24)
        Me.Panel24.TabIndex = 6
        '
        'BTN_BATCHSELECTHIDEZEROQTY
        '
        Me.BTN_BATCHSELECTHIDEZEROQTY.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_BATCHSELECTHIDEZEROQTY.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_BATCHSELECTHIDEZEROQTY.FlatAppearance.BorderSize = 0
        Me.BTN_BATCHSELECTHIDEZEROQTY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_BATCHSELECTHIDEZEROQTY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_BATCHSELECTHIDEZEROQTY.ForeColor = System.Drawing.Color.Navy
        Me.BTN_BATCHSELECTHIDEZEROQTY.Location = New System.Drawing.Point(1069, 0)
        Me.BTN_BATCHSELECTHIDEZEROQTY.Name = "BTN_BATCHSELECTHIDEZEROQTY"
        Me.BTN_BATCHSELECTHIDEZEROQTY.Size = New System.Drawing.Size(57, 22)
        Me.BTN_BATCHSELECTHIDEZEROQTY.TabIndex = 11
        Me.BTN_BATCHSELECTHIDEZEROQTY.Text = "OK"
        Me.BTN_BATCHSELECTHIDEZEROQTY.UseVisualStyleBackColor = False
        '
        'CHK_BATCHSELECTHIDEZEROQTY
        '
        Me.CHK_BATCHSELECTHIDEZEROQTY.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_BATCHSELECTHIDEZEROQTY.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_BATCHSELECTHIDEZEROQTY.Location = New System.Drawing.Point(0, 0)
        Me.CHK_BATCHSELECTHIDEZEROQTY.Name = "CHK_BATCHSELECTHIDEZEROQTY"
        Me.CHK_BATCHSELECTHIDEZEROQTY.Size = New System.Drawing.Size(355, 22)
        Me.CHK_BATCHSELECTHIDEZEROQTY.TabIndex = 9
        Me.CHK_BATCHSELECTHIDEZEROQTY.Text = "BATCHSELECTHIDEZEROQTY"
        Me.CHK_BATCHSELECTHIDEZEROQTY.UseVisualStyleBackColor = True
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.Panel15)
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel14.Location = New System.Drawing.Point(3, 98)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(1128, 28)
        Me.Panel14.TabIndex = 26
        '
        'Panel15
        '
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.Controls.Add(Me.BTN_EXPIRYDATE)
        Me.Panel15.Controls.Add(Me.CHK_EXPIRYDATE)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel15.Location = New System.Drawing.Point(0, 0)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(1128, 24)
        Me.Panel15.TabIndex = 6
        '
        'BTN_EXPIRYDATE
        '
        Me.BTN_EXPIRYDATE.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_EXPIRYDATE.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_EXPIRYDATE.FlatAppearance.BorderSize = 0
        Me.BTN_EXPIRYDATE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_EXPIRYDATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_EXPIRYDATE.ForeColor = System.Drawing.Color.Navy
        Me.BTN_EXPIRYDATE.Location = New System.Drawing.Point(1069, 0)
        Me.BTN_EXPIRYDATE.Name = "BTN_EXPIRYDATE"
        Me.BTN_EXPIRYDATE.Size = New System.Drawing.Size(57, 22)
        Me.BTN_EXPIRYDATE.TabIndex = 11
        Me.BTN_EXPIRYDATE.Text = "OK"
        Me.BTN_EXPIRYDATE.UseVisualStyleBackColor = False
        '
        'CHK_EXPIRYDATE
        '
        Me.CHK_EXPIRYDATE.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_EXPIRYDATE.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_EXPIRYDATE.Location = New System.Drawing.Point(0, 0)
        Me.CHK_EXPIRYDATE.Name = "CHK_EXPIRYDATE"
        Me.CHK_EXPIRYDATE.Size = New System.Drawing.Size(355, 22)
        Me.CHK_EXPIRYDATE.TabIndex = 9
        Me.CHK_EXPIRYDATE.Text = "EXPIRYDATE"
        Me.CHK_EXPIRYDATE.UseVisualStyleBackColor = True
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.Panel13)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel11.Location = New System.Drawing.Point(3, 70)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(1128, 28)
        Me.Panel11.TabIndex = 25
        '
        'Panel13
        '
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Controls.Add(Me.BTN_AUTOBATCH)
        Me.Panel13.Controls.Add(Me.CHK_AUTOBATCH)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel13.Location = New System.Drawing.Point(0, 0)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(1128, 24)
        Me.Panel13.TabIndex = 6
        '
        'BTN_AUTOBATCH
        '
        Me.BTN_AUTOBATCH.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_AUTOBATCH.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_AUTOBATCH.FlatAppearance.BorderSize = 0
        Me.BTN_AUTOBATCH.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_AUTOBATCH.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_AUTOBATCH.ForeColor = System.Drawing.Color.Navy
        Me.BTN_AUTOBATCH.Location = New System.Drawing.Point(1069, 0)
        Me.BTN_AUTOBATCH.Name = "BTN_AUTOBATCH"
        Me.BTN_AUTOBATCH.Size = New System.Drawing.Size(57, 22)
        Me.BTN_AUTOBATCH.TabIndex = 11
        Me.BTN_AUTOBATCH.Text = "OK"
        Me.BTN_AUTOBATCH.UseVisualStyleBackColor = False
        '
        'CHK_AUTOBATCH
        '
        Me.CHK_AUTOBATCH.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_AUTOBATCH.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_AUTOBATCH.Location = New System.Drawing.Point(0, 0)
        Me.CHK_AUTOBATCH.Name = "CHK_AUTOBATCH"
        Me.CHK_AUTOBATCH.Size = New System.Drawing.Size(355, 22)
        Me.CHK_AUTOBATCH.TabIndex = 9
        Me.CHK_AUTOBATCH.Text = "AUTOBATCH"
        Me.CHK_AUTOBATCH.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel9)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(3, 42)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1128, 28)
        Me.Panel1.TabIndex = 24
        '
        'Panel9
        '
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.BTN_BATCH)
        Me.Panel9.Controls.Add(Me.CHK_BATCH)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(0, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(1128, 24)
        Me.Panel9.TabIndex = 6
        '
        'BTN_BATCH
        '
        Me.BTN_BATCH.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_BATCH.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_BATCH.FlatAppearance.BorderSize = 0
        Me.BTN_BATCH.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_BATCH.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_BATCH.ForeColor = System.Drawing.Color.Navy
        Me.BTN_BATCH.Location = New System.Drawing.Point(1069, 0)
        Me.BTN_BATCH.Name = "BTN_BATCH"
        Me.BTN_BATCH.Size = New System.Drawing.Size(57, 22)
        Me.BTN_BATCH.TabIndex = 11
        Me.BTN_BATCH.Text = "OK"
        Me.BTN_BATCH.UseVisualStyleBackColor = False
        '
        'CHK_BATCH
        '
        Me.CHK_BATCH.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_BATCH.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_BATCH.Location = New System.Drawing.Point(0, 0)
        Me.CHK_BATCH.Name = "CHK_BATCH"
        Me.CHK_BATCH.Size = New System.Drawing.Size(355, 22)
        Me.CHK_BATCH.TabIndex = 9
        Me.CHK_BATCH.Text = "BATCH"
        Me.CHK_BATCH.UseVisualStyleBackColor = True
        '
        'P_PNL1
        '
        Me.P_PNL1.Controls.Add(Me.Panel6)
        Me.P_PNL1.Dock = System.Windows.Forms.DockStyle.Top
        Me.P_PNL1.Location = New System.Drawing.Point(3, 14)
        Me.P_PNL1.Name = "P_PNL1"
        Me.P_PNL1.Size = New System.Drawing.Size(1128, 28)
        Me.P_PNL1.TabIndex = 23
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.BTN_DEFAULT_UNIT)
        Me.Panel6.Controls.Add(Me.TXT_DEFAULT_UNIT)
        Me.Panel6.Controls.Add(Me.Label6)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1128, 24)
        Me.Panel6.TabIndex = 6
        '
        'BTN_DEFAULT_UNIT
        '
        Me.BTN_DEFAULT_UNIT.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_DEFAULT_UNIT.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_DEFAULT_UNIT.FlatAppearance.BorderSize = 0
        Me.BTN_DEFAULT_UNIT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_DEFAULT_UNIT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_DEFAULT_UNIT.ForeColor = System.Drawing.Color.Navy
        Me.BTN_DEFAULT_UNIT.Location = New System.Drawing.Point(1069, 0)
        Me.BTN_DEFAULT_UNIT.Name = "BTN_DEFAULT_UNIT"
        Me.BTN_DEFAULT_UNIT.Size = New System.Drawing.Size(57, 22)
        Me.BTN_DEFAULT_UNIT.TabIndex = 11
        Me.BTN_DEFAULT_UNIT.Text = "OK"
        Me.BTN_DEFAULT_UNIT.UseVisualStyleBackColor = False
        '
        'TXT_DEFAULT_UNIT
        '
        Me.TXT_DEFAULT_UNIT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_DEFAULT_UNIT.Dock = System.Windows.Forms.DockStyle.Left
        Me.TXT_DEFAULT_UNIT.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.TXT_DEFAULT_UNIT.Location = New System.Drawing.Point(180, 0)
        Me.TXT_DEFAULT_UNIT.Name = "TXT_DEFAULT_UNIT"
        Me.TXT_DEFAULT_UNIT.Size = New System.Drawing.Size(175, 23)
        Me.TXT_DEFAULT_UNIT.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(180, 22)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "DEFAULT_UNIT"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SALESTAB
        '
        Me.SALESTAB.Controls.Add(Me.Panel205)
        Me.SALESTAB.Controls.Add(Me.Panel204)
        Me.SALESTAB.Controls.Add(Me.Panel199)
        Me.SALESTAB.Controls.Add(Me.Panel194)
        Me.SALESTAB.Controls.Add(Me.Panel191)
        Me.SALESTAB.Controls.Add(Me.Panel183)
        Me.SALESTAB.Controls.Add(Me.Panel152)
        Me.SALESTAB.Controls.Add(Me.Panel2)
        Me.SALESTAB.Controls.Add(Me.Panel171)
        Me.SALESTAB.Controls.Add(Me.Panel168)
        Me.SALESTAB.Controls.Add(Me.GroupBox11)
        Me.SALESTAB.Controls.Add(Me.Panel125)
        Me.SALESTAB.Controls.Add(Me.GroupBox10)
        Me.SALESTAB.Controls.Add(Me.GroupBox9)
        Me.SALESTAB.Controls.Add(Me.GroupBox8)
        Me.SALESTAB.Controls.Add(Me.GroupBox3)
        Me.SALESTAB.Controls.Add(Me.GroupBox2)
        Me.SALESTAB.Controls.Add(Me.GroupBox1)
        Me.SALESTAB.Location = New System.Drawing.Point(4, 24)
        Me.SALESTAB.Name = "SALESTAB"
        Me.SALESTAB.Padding = New System.Windows.Forms.Padding(3)
        Me.SALESTAB.Size = New System.Drawing.Size(1140, 721)
        Me.SALESTAB.TabIndex = 1
        Me.SALESTAB.Text = "Sales"
        Me.SALESTAB.UseVisualStyleBackColor = True
        '
        'Panel205
        '
        Me.Panel205.BackColor = System.Drawing.SystemColors.Control
        Me.Panel205.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel205.Controls.Add(Me.BTN_CARD_MACHINE_INTEGERATION)
        Me.Panel205.Controls.Add(Me.CHK_CARD_MACHINE_INTEGERATION)
        Me.Panel205.ForeColor = System.Drawing.Color.Coral
        Me.Panel205.Location = New System.Drawing.Point(685, 677)
        Me.Panel205.Name = "Panel205"
        Me.Panel205.Size = New System.Drawing.Size(291, 24)
        Me.Panel205.TabIndex = 86
        '
        'BTN_CARD_MACHINE_INTEGERATION
        '
        Me.BTN_CARD_MACHINE_INTEGERATION.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_CARD_MACHINE_INTEGERATION.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_CARD_MACHINE_INTEGERATION.FlatAppearance.BorderSize = 0
        Me.BTN_CARD_MACHINE_INTEGERATION.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_CARD_MACHINE_INTEGERATION.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_CARD_MACHINE_INTEGERATION.ForeColor = System.Drawing.Color.Navy
        Me.BTN_CARD_MACHINE_INTEGERATION.Location = New System.Drawing.Point(231, 0)
        Me.BTN_CARD_MACHINE_INTEGERATION.Name = "BTN_CARD_MACHINE_INTEGERATION"
        Me.BTN_CARD_MACHINE_INTEGERATION.Size = New System.Drawing.Size(58, 22)
        Me.BTN_CARD_MACHINE_INTEGERATION.TabIndex = 11
        Me.BTN_CARD_MACHINE_INTEGERATION.Text = "OK"
        Me.BTN_CARD_MACHINE_INTEGERATION.UseVisualStyleBackColor = False
        '
        'CHK_CARD_MACHINE_INTEGERATION
        '
        Me.CHK_CARD_MACHINE_INTEGERATION.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_CARD_MACHINE_INTEGERATION.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_CARD_MACHINE_INTEGERATION.ForeColor = System.Drawing.Color.Crimson
        Me.CHK_CARD_MACHINE_INTEGERATION.Location = New System.Drawing.Point(0, 0)
        Me.CHK_CARD_MACHINE_INTEGERATION.Name = "CHK_CARD_MACHINE_INTEGERATION"
        Me.CHK_CARD_MACHINE_INTEGERATION.Size = New System.Drawing.Size(262, 22)
        Me.CHK_CARD_MACHINE_INTEGERATION.TabIndex = 9
        Me.CHK_CARD_MACHINE_INTEGERATION.Text = "CARD_MACHINE_INTEGERATION"
        Me.CHK_CARD_MACHINE_INTEGERATION.UseVisualStyleBackColor = True
        '
        'Panel204
        '
        Me.Panel204.BackColor = System.Drawing.SystemColors.Control
        Me.Panel204.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel204.Controls.Add(Me.BTN_NOT_ALLOW_NEGATIVE_QUANTITY)
        Me.Panel204.Controls.Add(Me.CHK_NOT_ALLOW_NEGATIVE_QUANTITY)
        Me.Panel204.ForeColor = System.Drawing.Color.Coral
        Me.Panel204.Location = New System.Drawing.Point(396, 678)
        Me.Panel204.Name = "Panel204"
        Me.Panel204.Size = New System.Drawing.Size(284, 24)
        Me.Panel204.TabIndex = 85
        '
        'BTN_NOT_ALLOW_NEGATIVE_QUANTITY
        '
        Me.BTN_NOT_ALLOW_NEGATIVE_QUANTITY.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_NOT_ALLOW_NEGATIVE_QUANTITY.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_NOT_ALLOW_NEGATIVE_QUANTITY.FlatAppearance.BorderSize = 0
        Me.BTN_NOT_ALLOW_NEGATIVE_QUANTITY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_NOT_ALLOW_NEGATIVE_QUANTITY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_NOT_ALLOW_NEGATIVE_QUANTITY.ForeColor = System.Drawing.Color.Navy
        Me.BTN_NOT_ALLOW_NEGATIVE_QUANTITY.Location = New System.Drawing.Point(224, 0)
        Me.BTN_NOT_ALLOW_NEGATIVE_QUANTITY.Name = "BTN_NOT_ALLOW_NEGATIVE_QUANTITY"
        Me.BTN_NOT_ALLOW_NEGATIVE_QUANTITY.Size = New System.Drawing.Size(58, 22)
        Me.BTN_NOT_ALLOW_NEGATIVE_QUANTITY.TabIndex = 11
        Me.BTN_NOT_ALLOW_NEGATIVE_QUANTITY.Text = "OK"
        Me.BTN_NOT_ALLOW_NEGATIVE_QUANTITY.UseVisualStyleBackColor = False
        '
        'CHK_NOT_ALLOW_NEGATIVE_QUANTITY
        '
        Me.CHK_NOT_ALLOW_NEGATIVE_QUANTITY.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_NOT_ALLOW_NEGATIVE_QUANTITY.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_NOT_ALLOW_NEGATIVE_QUANTITY.ForeColor = System.Drawing.Color.Crimson
        Me.CHK_NOT_ALLOW_NEGATIVE_QUANTITY.Location = New System.Drawing.Point(0, 0)
        Me.CHK_NOT_ALLOW_NEGATIVE_QUANTITY.Name = "CHK_NOT_ALLOW_NEGATIVE_QUANTITY"
        Me.CHK_NOT_ALLOW_NEGATIVE_QUANTITY.Size = New System.Drawing.Size(262, 22)
        Me.CHK_NOT_ALLOW_NEGATIVE_QUANTITY.TabIndex = 9
        Me.CHK_NOT_ALLOW_NEGATIVE_QUANTITY.Text = "NOT_ALLOW_NEGATIVE_QUANTITY"
        Me.CHK_NOT_ALLOW_NEGATIVE_QUANTITY.UseVisualStyleBackColor = True
        '
        'Panel199
        '
        Me.Panel199.BackColor = System.Drawing.SystemColors.Control
        Me.Panel199.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel199.Controls.Add(Me.BTN_ALLOW_WHOLE_SALE_QTY)
        Me.Panel199.Controls.Add(Me.CHK_ALLOW_WHOLE_SALE_QTY)
        Me.Panel199.ForeColor = System.Drawing.Color.Coral
        Me.Panel199.Location = New System.Drawing.Point(398, 649)
        Me.Panel199.Name = "Panel199"
        Me.Panel199.Size = New System.Drawing.Size(410, 24)
        Me.Panel199.TabIndex = 84
        '
        'BTN_ALLOW_WHOLE_SALE_QTY
        '
        Me.BTN_ALLOW_WHOLE_SALE_QTY.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_ALLOW_WHOLE_SALE_QTY.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_ALLOW_WHOLE_SALE_QTY.FlatAppearance.BorderSize = 0
        Me.BTN_ALLOW_WHOLE_SALE_QTY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_ALLOW_WHOLE_SALE_QTY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_ALLOW_WHOLE_SALE_QTY.ForeColor = System.Drawing.Color.Navy
        Me.BTN_ALLOW_WHOLE_SALE_QTY.Location = New System.Drawing.Point(350, 0)
        Me.BTN_ALLOW_WHOLE_SALE_QTY.Name = "BTN_ALLOW_WHOLE_SALE_QTY"
        Me.BTN_ALLOW_WHOLE_SALE_QTY.Size = New System.Drawing.Size(58, 22)
        Me.BTN_ALLOW_WHOLE_SALE_QTY.TabIndex = 11
        Me.BTN_ALLOW_WHOLE_SALE_QTY.Text = "OK"
        Me.BTN_ALLOW_WHOLE_SALE_QTY.UseVisualStyleBackColor = False
        '
        'CHK_ALLOW_WHOLE_SALE_QTY
        '
        Me.CHK_ALLOW_WHOLE_SALE_QTY.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_ALLOW_WHOLE_SALE_QTY.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_ALLOW_WHOLE_SALE_QTY.ForeColor = System.Drawing.Color.Crimson
        Me.CHK_ALLOW_WHOLE_SALE_QTY.Location = New System.Drawing.Point(0, 0)
        Me.CHK_ALLOW_WHOLE_SALE_QTY.Name = "CHK_ALLOW_WHOLE_SALE_QTY"
        Me.CHK_ALLOW_WHOLE_SALE_QTY.Size = New System.Drawing.Size(224, 22)
        Me.CHK_ALLOW_WHOLE_SALE_QTY.TabIndex = 9
        Me.CHK_ALLOW_WHOLE_SALE_QTY.Text = "ALLOW_WHOLE_SALE_QTY"
        Me.CHK_ALLOW_WHOLE_SALE_QTY.UseVisualStyleBackColor = True
        '
        'Panel194
        '
        Me.Panel194.BackColor = System.Drawing.SystemColors.Control
        Me.Panel194.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel194.Controls.Add(Me.Panel195)
        Me.Panel194.Controls.Add(Me.BTN_Sales_History_Qty_Entry)
        Me.Panel194.ForeColor = System.Drawing.Color.Coral
        Me.Panel194.Location = New System.Drawing.Point(398, 618)
        Me.Panel194.Name = "Panel194"
        Me.Panel194.Size = New System.Drawing.Size(625, 24)
        Me.Panel194.TabIndex = 83
        '
        'Panel195
        '
        Me.Panel195.BackColor = System.Drawing.SystemColors.Control
        Me.Panel195.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel195.Controls.Add(Me.Txt_Sales_History_Qty_Entry)
        Me.Panel195.Controls.Add(Me.Label46)
        Me.Panel195.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel195.ForeColor = System.Drawing.Color.Coral
        Me.Panel195.Location = New System.Drawing.Point(0, 0)
        Me.Panel195.Name = "Panel195"
        Me.Panel195.Size = New System.Drawing.Size(565, 24)
        Me.Panel195.TabIndex = 58
        '
        'Txt_Sales_History_Qty_Entry
        '
        Me.Txt_Sales_History_Qty_Entry.Dock = System.Windows.Forms.DockStyle.Right
        Me.Txt_Sales_History_Qty_Entry.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Txt_Sales_History_Qty_Entry.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Sales_History_Qty_Entry.FormattingEnabled = True
        Me.Txt_Sales_History_Qty_Entry.Items.AddRange(New Object() {"Last Sales+Last Purchase+None"})
        Me.Txt_Sales_History_Qty_Entry.Location = New System.Drawing.Point(189, 0)
        Me.Txt_Sales_History_Qty_Entry.Name = "Txt_Sales_History_Qty_Entry"
        Me.Txt_Sales_History_Qty_Entry.Size = New System.Drawing.Size(374, 24)
        Me.Txt_Sales_History_Qty_Entry.TabIndex = 13
        '
        'Label46
        '
        Me.Label46.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label46.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Brown
        Me.Label46.Location = New System.Drawing.Point(0, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(175, 22)
        Me.Label46.TabIndex = 12
        Me.Label46.Text = "Sales_History_Qty_Entry"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_Sales_History_Qty_Entry
        '
        Me.BTN_Sales_History_Qty_Entry.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_Sales_History_Qty_Entry.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_Sales_History_Qty_Entry.FlatAppearance.BorderSize = 0
        Me.BTN_Sales_History_Qty_Entry.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Sales_History_Qty_Entry.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Sales_History_Qty_Entry.ForeColor = System.Drawing.Color.Navy
        Me.BTN_Sales_History_Qty_Entry.Location = New System.Drawing.Point(565, 0)
        Me.BTN_Sales_History_Qty_Entry.Name = "BTN_Sales_History_Qty_Entry"
        Me.BTN_Sales_History_Qty_Entry.Size = New System.Drawing.Size(58, 22)
        Me.BTN_Sales_History_Qty_Entry.TabIndex = 11
        Me.BTN_Sales_History_Qty_Entry.Text = "OK"
        Me.BTN_Sales_History_Qty_Entry.UseVisualStyleBackColor = False
        '
        'Panel191
        '
        Me.Panel191.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel191.Controls.Add(Me.BTN_Salesperforma_affect_stock_and_accounts)
        Me.Panel191.Controls.Add(Me.CHK_Salesperforma_affect_stock_and_accounts)
        Me.Panel191.Location = New System.Drawing.Point(7, 688)
        Me.Panel191.Name = "Panel191"
        Me.Panel191.Size = New System.Drawing.Size(385, 24)
        Me.Panel191.TabIndex = 81
        '
        'BTN_Salesperforma_affect_stock_and_accounts
        '
        Me.BTN_Salesperforma_affect_stock_and_accounts.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_Salesperforma_affect_stock_and_accounts.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_Salesperforma_affect_stock_and_accounts.FlatAppearance.BorderSize = 0
        Me.BTN_Salesperforma_affect_stock_and_accounts.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Salesperforma_affect_stock_and_accounts.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Salesperforma_affect_stock_and_accounts.ForeColor = System.Drawing.Color.Navy
        Me.BTN_Salesperforma_affect_stock_and_accounts.Location = New System.Drawing.Point(320, 0)
        Me.BTN_Salesperforma_affect_stock_and_accounts.Name = "BTN_Salesperforma_affect_stock_and_accounts"
        Me.BTN_Salesperforma_affect_stock_and_accounts.Size = New System.Drawing.Size(63, 22)
        Me.BTN_Salesperforma_affect_stock_and_accounts.TabIndex = 11
        Me.BTN_Salesperforma_affect_stock_and_accounts.Text = "OK"
        Me.BTN_Salesperforma_affect_stock_and_accounts.UseVisualStyleBackColor = False
        '
        'CHK_Salesperforma_affect_stock_and_accounts
        '
        Me.CHK_Salesperforma_affect_stock_and_accounts.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_Salesperforma_affect_stock_and_accounts.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_Salesperforma_affect_stock_and_accounts.Location = New System.Drawing.Point(0, 0)
        Me.CHK_Salesperforma_affect_stock_and_accounts.Name = "CHK_Salesperforma_affect_stock_and_accounts"
        Me.CHK_Salesperforma_affect_stock_and_accounts.Size = New System.Drawing.Size(386, 22)
        Me.CHK_Salesperforma_affect_stock_and_accounts.TabIndex = 9
        Me.CHK_Salesperforma_affect_stock_and_accounts.Text = "Salesperforma_affect_stock_and_accounts"
        Me.CHK_Salesperforma_affect_stock_and_accounts.UseVisualStyleBackColor = True
        '
        'Panel183
        '
        Me.Panel183.BackColor = System.Drawing.SystemColors.Control
        Me.Panel183.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel183.Controls.Add(Me.Panel184)
        Me.Panel183.Controls.Add(Me.BTN_Delete_After_Sales)
        Me.Panel183.ForeColor = System.Drawing.Color.Coral
        Me.Panel183.Location = New System.Drawing.Point(397, 586)
        Me.Panel183.Name = "Panel183"
        Me.Panel183.Size = New System.Drawing.Size(439, 24)
        Me.Panel183.TabIndex = 80
        '
        'Panel184
        '
        Me.Panel184.BackColor = System.Drawing.SystemColors.Control
        Me.Panel184.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel184.Controls.Add(Me.CMB_Delete_After_Sales)
        Me.Panel184.Controls.Add(Me.Label40)
        Me.Panel184.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel184.ForeColor = System.Drawing.Color.Coral
        Me.Panel184.Location = New System.Drawing.Point(0, 0)
        Me.Panel184.Name = "Panel184"
        Me.Panel184.Size = New System.Drawing.Size(379, 24)
        Me.Panel184.TabIndex = 58
        '
        'CMB_Delete_After_Sales
        '
        Me.CMB_Delete_After_Sales.Dock = System.Windows.Forms.DockStyle.Right
        Me.CMB_Delete_After_Sales.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CMB_Delete_After_Sales.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMB_Delete_After_Sales.FormattingEnabled = True
        Me.CMB_Delete_After_Sales.Items.AddRange(New Object() {"Sales Order+Purchase Order+Delivery Note"})
        Me.CMB_Delete_After_Sales.Location = New System.Drawing.Point(144, 0)
        Me.CMB_Delete_After_Sales.Name = "CMB_Delete_After_Sales"
        Me.CMB_Delete_After_Sales.Size = New System.Drawing.Size(233, 24)
        Me.CMB_Delete_After_Sales.TabIndex = 13
        '
        'Label40
        '
        Me.Label40.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label40.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Brown
        Me.Label40.Location = New System.Drawing.Point(0, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(161, 22)
        Me.Label40.TabIndex = 12
        Me.Label40.Text = "Delete After Sales"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_Delete_After_Sales
        '
        Me.BTN_Delete_After_Sales.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_Delete_After_Sales.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_Delete_After_Sales.FlatAppearance.BorderSize = 0
        Me.BTN_Delete_After_Sales.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Delete_After_Sales.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub

End Class
