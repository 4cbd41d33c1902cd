Partial Class Agency_GENERALOPTION
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        '
        'CMB_NEGATIVESTOCK_COST
        '
        Me.CMB_NEGATIVESTOCK_COST.Size = New System.Drawing.Size(98, 24)
        Me.CMB_NEGATIVESTOCK_COST.TabIndex = 11
        '
        'Label41
        '
        Me.Label41.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label41.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(275, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(102, 22)
        Me.Label41.TabIndex = 10
        Me.Label41.Text = "Negative_Cost"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CMB_NEGATIVESTOCK
        '
        Me.CMB_NEGATIVESTOCK.Dock = System.Windows.Forms.DockStyle.Left
        Me.CMB_NEGATIVESTOCK.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_NEGATIVESTOCK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CMB_NEGATIVESTOCK.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMB_NEGATIVESTOCK.FormattingEnabled = True
        Me.CMB_NEGATIVESTOCK.Items.AddRange(New Object() {"ALLOW", "NOT ALLOW"})
        Me.CMB_NEGATIVESTOCK.Location = New System.Drawing.Point(177, 0)
        Me.CMB_NEGATIVESTOCK.Name = "CMB_NEGATIVESTOCK"
        Me.CMB_NEGATIVESTOCK.Size = New System.Drawing.Size(98, 24)
        Me.CMB_NEGATIVESTOCK.TabIndex = 9
        '
        'BTN_NEGATIVESTOCK
        '
        Me.BTN_NEGATIVESTOCK.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_NEGATIVESTOCK.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_NEGATIVESTOCK.FlatAppearance.BorderSize = 0
        Me.BTN_NEGATIVESTOCK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_NEGATIVESTOCK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_NEGATIVESTOCK.ForeColor = System.Drawing.Color.Navy
        Me.BTN_NEGATIVESTOCK.Location = New System.Drawing.Point(476, 0)
        Me.BTN_NEGATIVESTOCK.Name = "BTN_NEGATIVESTOCK"
        Me.BTN_NEGATIVESTOCK.Size = New System.Drawing.Size(57, 22)
        Me.BTN_NEGATIVESTOCK.TabIndex = 8
        Me.BTN_NEGATIVESTOCK.Text = "OK"
        Me.BTN_NEGATIVESTOCK.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(177, 22)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Negative_Stock (-Qty Sales)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel35)
        Me.GroupBox2.Controls.Add(Me.Panel34)
        Me.GroupBox2.Controls.Add(Me.Panel123)
        Me.GroupBox2.Controls.Add(Me.Panel162)
        Me.GroupBox2.Controls.Add(Me.Panel153)
        Me.GroupBox2.Controls.Add(Me.Panel146)
        Me.GroupBox2.Controls.Add(Me.Panel147)
        Me.GroupBox2.Controls.Add(Me.Panel64)
        Me.GroupBox2.Controls.Add(Me.Panel80)
        Me.GroupBox2.Controls.Add(Me.Panel12)
        Me.GroupBox2.Controls.Add(Me.Panel140)
        Me.GroupBox2.Controls.Add(Me.Panel111)
        Me.GroupBox2.Controls.Add(Me.Panel105)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(381, 329)
        Me.GroupBox2.TabIndex = 64
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "User Options"
        '
        'Panel35
        '
        Me.Panel35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel35.Controls.Add(Me.BTN_POINTS)
        Me.Panel35.Controls.Add(Me.CMB_POINTSTYPE)
        Me.Panel35.Controls.Add(Me.Label9)
        Me.Panel35.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel35.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Panel35.Location = New System.Drawing.Point(3, 302)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(375, 24)
        Me.Panel35.TabIndex = 70
        '
        'BTN_POINTS
        '
        Me.BTN_POINTS.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_POINTS.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_POINTS.FlatAppearance.BorderSize = 0
        Me.BTN_POINTS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_POINTS.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.BTN_POINTS.ForeColor = System.Drawing.Color.Navy
        Me.BTN_POINTS.Location = New System.Drawing.Point(316, 0)
        Me.BTN_POINTS.Name = "BTN_POINTS"
        Me.BTN_POINTS.Size = New System.Drawing.Size(57, 22)
        Me.BTN_POINTS.TabIndex = 23
        Me.BTN_POINTS.Text = "Ok"
        Me.BTN_POINTS.UseVisualStyleBackColor = False
        '
        'CMB_POINTSTYPE
        '
        Me.CMB_POINTSTYPE.Dock = System.Windows.Forms.DockStyle.Left
        Me.CMB_POINTSTYPE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_POINTSTYPE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CMB_POINTSTYPE.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMB_POINTSTYPE.FormattingEnabled = True
        Me.CMB_POINTSTYPE.Items.AddRange(New Object() {"SPOTPOINTDISCOUNT", "CREDITPOINTDISCOUNT", "POINTINCENTIVES", "PRODUCTINCETIVES"})
        Me.CMB_POINTSTYPE.Location = New System.Drawing.Point(126, 0)
        Me.CMB_POINTSTYPE.Name = "CMB_POINTSTYPE"
        Me.CMB_POINTSTYPE.Size = New System.Drawing.Size(188, 24)
        Me.CMB_POINTSTYPE.TabIndex = 7
        '
        'Label9
        '
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label9.Font = New System.Drawing.Font("Californian FB", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(0, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(126, 22)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "POINT TYPE"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel34
        '
        Me.Panel34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel34.Controls.Add(Me.Txt_POINTSDISCOUNT)
        Me.Panel34.Controls.Add(Me.Label11)
        Me.Panel34.Controls.Add(Me.TXT_POINTSPOINTS)
        Me.Panel34.Controls.Add(Me.Label10)
        Me.Panel34.Controls.Add(Me.TXT_POINTSAMOUNT)
        Me.Panel34.Controls.Add(Me.CHK_POINTS)
        Me.Panel34.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel34.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Panel34.Location = New System.Drawing.Point(3, 278)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(375, 24)
        Me.Panel34.TabIndex = 69
        '
        'Txt_POINTSDISCOUNT
        '
        Me.Txt_POINTSDISCOUNT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_POINTSDISCOUNT.Dock = System.Windows.Forms.DockStyle.Left
        Me.Txt_POINTSDISCOUNT.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.Txt_POINTSDISCOUNT.Location = New System.Drawing.Point(318, 0)
        Me.Txt_POINTSDISCOUNT.Name = "Txt_POINTSDISCOUNT"
        Me.Txt_POINTSDISCOUNT.Size = New System.Drawing.Size(57, 23)
        Me.Txt_POINTSDISCOUNT.TabIndex = 23
        '
        'Label11
        '
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label11.Font = New System.Drawing.Font("Californian FB", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(283, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(35, 22)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "Disc"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_POINTSPOINTS
        '
        Me.TXT_POINTSPOINTS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_POINTSPOINTS.Dock = System.Windows.Forms.DockStyle.Left
        Me.TXT_POINTSPOINTS.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.TXT_POINTSPOINTS.Location = New System.Drawing.Point(206, 0)
        Me.TXT_POINTSPOINTS.Name = "TXT_POINTSPOINTS"
        Me.TXT_POINTSPOINTS.Size = New System.Drawing.Size(77, 23)
        Me.TXT_POINTSPOINTS.TabIndex = 21
        '
        'Label10
        '
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label10.Font = New System.Drawing.Font("Californian FB", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(159, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(47, 22)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "Points"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_POINTSAMOUNT
        '
        Me.TXT_POINTSAMOUNT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_POINTSAMOUNT.Dock = System.Windows.Forms.DockStyle.Left
        Me.TXT_POINTSAMOUNT.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.TXT_POINTSAMOUNT.Location = New System.Drawing.Point(83, 0)
        Me.TXT_POINTSAMOUNT.Name = "TXT_POINTSAMOUNT"
        Me.TXT_POINTSAMOUNT.Size = New System.Drawing.Size(76, 23)
        Me.TXT_POINTSAMOUNT.TabIndex = 19
        '
        'CHK_POINTS
        '
        Me.CHK_POINTS.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_POINTS.Font = New System.Drawing.Font("Californian FB", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHK_POINTS.Location = New System.Drawing.Point(0, 0)
        Me.CHK_POINTS.Name = "CHK_POINTS"
        Me.CHK_POINTS.Size = New System.Drawing.Size(83, 22)
        Me.CHK_POINTS.TabIndex = 18
        Me.CHK_POINTS.Text = "POINTS  Amount"
        Me.CHK_POINTS.UseVisualStyleBackColor = True
        '
        'Panel123
        '
        Me.Panel123.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel123.Controls.Add(Me.CMB_SALES_DISCOUNT_FROM)
        Me.Panel123.Controls.Add(Me.BTN_SALES_DISCOUNT_FROM)
        Me.Panel123.Controls.Add(Me.Label24)
        Me.Panel123.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel123.Location = New System.Drawing.Point(3, 254)
        Me.Panel123.Name = "Panel123"
        Me.Panel123.Size = New System.Drawing.Size(375, 24)
        Me.Panel123.TabIndex = 68
        '
        'CMB_SALES_DISCOUNT_FROM
        '
        Me.CMB_SALES_DISCOUNT_FROM.Dock = System.Windows.Forms.DockStyle.Right
        Me.CMB_SALES_DISCOUNT_FROM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_SALES_DISCOUNT_FROM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CMB_SALES_DISCOUNT_FROM.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMB_SALES_DISCOUNT_FROM.FormattingEnabled = True
        Me.CMB_SALES_DISCOUNT_FROM.Items.AddRange(New Object() {"SALESRATE", "MRP"})
        Me.CMB_SALES_DISCOUNT_FROM.Location = New System.Drawing.Point(218, 0)
        Me.CMB_SALES_DISCOUNT_FROM.Name = "CMB_SALES_DISCOUNT_FROM"
        Me.CMB_SALES_DISCOUNT_FROM.Size = New System.Drawing.Size(98, 24)
        Me.CMB_SALES_DISCOUNT_FROM.TabIndex = 9
        '
        'BTN_SALES_DISCOUNT_FROM
        '
        Me.BTN_SALES_DISCOUNT_FROM.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_SALES_DISCOUNT_FROM.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_SALES_DISCOUNT_FROM.FlatAppearance.BorderSize = 0
        Me.BTN_SALES_DISCOUNT_FROM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_SALES_DISCOUNT_FROM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_SALES_DISCOUNT_FROM.ForeColor = System.Drawing.Color.Navy
        Me.BTN_SALES_DISCOUNT_FROM.Location = New System.Drawing.Point(316, 0)
        Me.BTN_SALES_DISCOUNT_FROM.Name = "BTN_SALES_DISCOUNT_FROM"
        Me.BTN_SALES_DISCOUNT_FROM.Size = New System.Drawing.Size(57, 22)
        Me.BTN_SALES_DISCOUNT_FROM.TabIndex = 8
        Me.BTN_SALES_DISCOUNT_FROM.Text = "OK"
        Me.BTN_SALES_DISCOUNT_FROM.UseVisualStyleBackColor = False
        '
        'Label24
        '
        Me.Label24.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label24.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(0, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(203, 22)
        Me.Label24.TabIndex = 6
        Me.Label24.Text = "Sales Discount From"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel162
        '
        Me.Panel162.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel162.Controls.Add(Me.BTN_DELETE_SALES_ORDER_AFTER_SALES)
        Me.Panel162.Controls.Add(Me.CHK_DELETE_SALES_ORDER_AFTER_SALES)
        Me.Panel162.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel162.Location = New System.Drawing.Point(3, 230)
        Me.Panel162.Name = "Panel162"
        Me.Panel162.Size = New System.Drawing.Size(375, 24)
        Me.Panel162.TabIndex = 67
        '
        'BTN_DELETE_SALES_ORDER_AFTER_SALES
        '
        Me.BTN_DELETE_SALES_ORDER_AFTER_SALES.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_DELETE_SALES_ORDER_AFTER_SALES.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_DELETE_SALES_ORDER_AFTER_SALES.FlatAppearance.BorderSize = 0
        Me.BTN_DELETE_SALES_ORDER_AFTER_SALES.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_DELETE_SALES_ORDER_AFTER_SALES.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_DELETE_SALES_ORDER_AFTER_SALES.ForeColor = System.Drawing.Color.Navy
        Me.BTN_DELETE_SALES_ORDER_AFTER_SALES.Location = New System.Drawing.Point(316, 0)
        Me.BTN_DELETE_SALES_ORDER_AFTER_SALES.Name = "BTN_DELETE_SALES_ORDER_AFTER_SALES"
        Me.BTN_DELETE_SALES_ORDER_AFTER_SALES.Size = New System.Drawing.Size(57, 22)
        Me.BTN_DELETE_SALES_ORDER_AFTER_SALES.TabIndex = 11
        Me.BTN_DELETE_SALES_ORDER_AFTER_SALES.Text = "OK"
        Me.BTN_DELETE_SALES_ORDER_AFTER_SALES.UseVisualStyleBackColor = False
        '
        'CHK_DELETE_SALES_ORDER_AFTER_SALES
        '
        Me.CHK_DELETE_SALES_ORDER_AFTER_SALES.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_DELETE_SALES_ORDER_AFTER_SALES.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_DELETE_SALES_ORDER_AFTER_SALES.Location = New System.Drawing.Point(0, 0)
        Me.CHK_DELETE_SALES_ORDER_AFTER_SALES.Name = "CHK_DELETE_SALES_ORDER_AFTER_SALES"
        Me.CHK_DELETE_SALES_ORDER_AFTER_SALES.Size = New System.Drawing.Size(436, 22)
        Me.CHK_DELETE_SALES_ORDER_AFTER_SALES.TabIndex = 9
        Me.CHK_DELETE_SALES_ORDER_AFTER_SALES.Text = "DELETE_SALES_ORDER_AFTER_SALES"
        Me.CHK_DELETE_SALES_ORDER_AFTER_SALES.UseVisualStyleBackColor = True
        '
        'Panel153
        '
        Me.Panel153.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel153.Controls.Add(Me.BTN_BILLWISEONLY)
        Me.Panel153.Controls.Add(Me.CHK_BILLWISEONLY)
        Me.Panel153.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel153.Location = New System.Drawing.Point(3, 206)
        Me.Panel153.Name = "Panel153"
        Me.Panel153.Size = New System.Drawing.Size(375, 24)
        Me.Panel153.TabIndex = 65
        '
        'BTN_BILLWISEONLY
        '
        Me.BTN_BILLWISEONLY.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_BILLWISEONLY.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_BILLWISEONLY.FlatAppearance.BorderSize = 0
        Me.BTN_BILLWISEONLY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_BILLWISEONLY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_BILLWISEONLY.ForeColor = System.Drawing.Color.Navy
        Me.BTN_BILLWISEONLY.Location = New System.Drawing.Point(316, 0)
        Me.BTN_BILLWISEONLY.Name = "BTN_BILLWISEONLY"
        Me.BTN_BILLWISEONLY.Size = New System.Drawing.Size(57, 22)
        Me.BTN_BILLWISEONLY.TabIndex = 11
        Me.BTN_BILLWISEONLY.Text = "OK"
        Me.BTN_BILLWISEONLY.UseVisualStyleBackColor = False
        '
        'CHK_BILLWISEONLY
        '
        Me.CHK_BILLWISEONLY.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_BILLWISEONLY.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_BILLWISEONLY.Location = New System.Drawing.Point(0, 0)
        Me.CHK_BILLWISEONLY.Name = "CHK_BILLWISEONLY"
        Me.CHK_BILLWISEONLY.Size = New System.Drawing.Size(325, 22)
        Me.CHK_BILLWISEONLY.TabIndex = 9
        Me.CHK_BILLWISEONLY.Text = "Bill_Wise_Only (Salesreturn/Receipt Need Salesbill)"
        Me.CHK_BILLWISEONLY.UseVisualStyleBackColor = True
        '
        'Panel146
        '
        Me.Panel146.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel146.Controls.Add(Me.BTN_CONVERT_VNO_ANOTHER_FORMAT)
        Me.Panel146.Controls.Add(Me.CHK_CONVERT_VNO_ANOTHER_FORMAT)
        Me.Panel146.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel146.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Panel146.Location = New System.Drawing.Point(3, 182)
        Me.Panel146.Name = "Panel146"
        Me.Panel146.Size = New System.Drawing.Size(375, 24)
        Me.Panel146.TabIndex = 62
        '
        'BTN_CONVERT_VNO_ANOTHER_FORMAT
        '
        Me.BTN_CONVERT_VNO_ANOTHER_FORMAT.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_CONVERT_VNO_ANOTHER_FORMAT.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_CONVERT_VNO_ANOTHER_FORMAT.FlatAppearance.BorderSize = 0
        Me.BTN_CONVERT_VNO_ANOTHER_FORMAT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_CONVERT_VNO_ANOTHER_FORMAT.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.BTN_CONVERT_VNO_ANOTHER_FORMAT.ForeColor = System.Drawing.Color.Navy
        Me.BTN_CONVERT_VNO_ANOTHER_FORMAT.Location = New System.Drawing.Point(316, 0)
        Me.BTN_CONVERT_VNO_ANOTHER_FORMAT.Name = "BTN_CONVERT_VNO_ANOTHER_FORMAT"
        Me.BTN_CONVERT_VNO_ANOTHER_FORMAT.Size = New System.Drawing.Size(57, 22)
        Me.BTN_CONVERT_VNO_ANOTHER_FORMAT.TabIndex = 11
        Me.BTN_CONVERT_VNO_ANOTHER_FORMAT.Text = "Ok"
        Me.BTN_CONVERT_VNO_ANOTHER_FORMAT.UseVisualStyleBackColor = False
        '
        'CHK_CONVERT_VNO_ANOTHER_FORMAT
        '
        Me.CHK_CONVERT_VNO_ANOTHER_FORMAT.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_CONVERT_VNO_ANOTHER_FORMAT.Font = New System.Drawing.Font("Californian FB", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHK_CONVERT_VNO_ANOTHER_FORMAT.Location = New System.Drawing.Point(0, 0)
        Me.CHK_CONVERT_VNO_ANOTHER_FORMAT.Name = "CHK_CONVERT_VNO_ANOTHER_FORMAT"
        Me.CHK_CONVERT_VNO_ANOTHER_FORMAT.Size = New System.Drawing.Size(355, 22)
        Me.CHK_CONVERT_VNO_ANOTHER_FORMAT.TabIndex = 9
        Me.CHK_CONVERT_VNO_ANOTHER_FORMAT.Text = "Convert_VNo_Another_Format (SP To SI)"
        Me.CHK_CONVERT_VNO_ANOTHER_FORMAT.UseVisualStyleBackColor = True
        '
        'Panel147
        '
        Me.Panel147.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel147.Controls.Add(Me.BTN_NEGATIVELOCATION_STOCK)
        Me.Panel147.Controls.Add(Me.CHK_NEGATIVELOCATION_STOCK)
        Me.Panel147.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel147.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Panel147.Location = New System.Drawing.Point(3, 158)
        Me.Panel147.Name = "Panel147"
        Me.Panel147.Size = New System.Drawing.Size(375, 24)
        Me.Panel147.TabIndex = 61
        '
        'BTN_NEGATIVELOCATION_STOCK
        '
        Me.BTN_NEGATIVELOCATION_STOCK.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_NEGATIVELOCATION_STOCK.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_NEGATIVELOCATION_STOCK.FlatAppearance.BorderSize = 0
        Me.BTN_NEGATIVELOCATION_STOCK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_NEGATIVELOCATION_STOCK.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.BTN_NEGATIVELOCATION_STOCK.ForeColor = System.Drawing.Color.Navy
        Me.BTN_NEGATIVELOCATION_STOCK.Location = New System.Drawing.Point(316, 0)
        Me.BTN_NEGATIVELOCATION_STOCK.Name = "BTN_NEGATIVELOCATION_STOCK"
        Me.BTN_NEGATIVELOCATION_STOCK.Size = New System.Drawing.Size(57, 22)
        Me.BTN_NEGATIVELOCATION_STOCK.TabIndex = 11
        Me.BTN_NEGATIVELOCATION_STOCK.Text = "Ok"
        Me.BTN_NEGATIVELOCATION_STOCK.UseVisualStyleBackColor = False
        '
        'CHK_NEGATIVELOCATION_STOCK
        '
        Me.CHK_NEGATIVELOCATION_STOCK.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_NEGATIVELOCATION_STOCK.Font = New System.Drawing.Font("Californian FB", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHK_NEGATIVELOCATION_STOCK.Location = New System.Drawing.Point(0, 0)
        Me.CHK_NEGATIVELOCATION_STOCK.Name = "CHK_NEGATIVELOCATION_STOCK"
        Me.CHK_NEGATIVELOCATION_STOCK.Size = New System.Drawing.Size(355, 22)
        Me.CHK_NEGATIVELOCATION_STOCK.TabIndex = 9
        Me.CHK_NEGATIVELOCATION_STOCK.Text = "Stop_Negative_Location_Stock (Godown Stock)"
        Me.CHK_NEGATIVELOCATION_STOCK.UseVisualStyleBackColor = True
        '
        'Panel64
        '
        Me.Panel64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel64.Controls.Add(Me.BTN_SALESBARCODEDOWN)
        Me.Panel64.Controls.Add(Me.CHK_SALESBARCODEDOWN)
        Me.Panel64.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel64.Location = New System.Drawing.Point(3, 134)
        Me.Panel64.Name = "Panel64"
        Me.Panel64.Size = New System.Drawing.Size(375, 24)
        Me.Panel64.TabIndex = 60
        '
        'BTN_SALESBARCODEDOWN
        '
        Me.BTN_SALESBARCODEDOWN.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_SALESBARCODEDOWN.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_SALESBARCODEDOWN.FlatAppearance.BorderSize = 0
        Me.BTN_SALESBARCODEDOWN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_SALESBARCODEDOWN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_SALESBARCODEDOWN.ForeColor = System.Drawing.Color.Navy
        Me.BTN_SALESBARCODEDOWN.Location = New System.Drawing.Point(316, 0)
        Me.BTN_SALESBARCODEDOWN.Name = "BTN_SALESBARCODEDOWN"
        Me.BTN_SALESBARCODEDOWN.Size = New System.Drawing.Size(57, 22)
        Me.BTN_SALESBARCODEDOWN.TabIndex = 11
        Me.BTN_SALESBARCODEDOWN.Text = "OK"
        Me.BTN_SALESBARCODEDOWN.UseVisualStyleBackColor = False
        '
        'CHK_SALESBARCODEDOWN
        '
        Me.CHK_SALESBARCODEDOWN.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_SALESBARCODEDOWN.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_SALESBARCODEDOWN.Location = New System.Drawing.Point(0, 0)
        Me.CHK_SALESBARCODEDOWN.Name = "CHK_SALESBARCODEDOWN"
        Me.CHK_SALESBARCODEDOWN.Size = New System.Drawing.Size(355, 22)
        Me.CHK_SALESBARCODEDOWN.TabIndex = 9
        Me.CHK_SALESBARCODEDOWN.Text = "SALES_BARCODE_DOWN (Move To Next Line)"
        Me.CHK_SALESBARCODEDOWN.UseVisualStyleBackColor = True
        '
        'Panel80
        '
        Me.Panel80.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel80.Controls.Add(Me.BTN_DAY_USER_BILL_VNO)
        Me.Panel80.Controls.Add(Me.CHK_DAY_USER_BILL_VNO)
        Me.Panel80.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel80.Location = New System.Drawing.Point(3, 110)
        Me.Panel80.Name = "Panel80"
        Me.Panel80.Size = New System.Drawing.Size(375, 24)
        Me.Panel80.TabIndex = 59
        '
        'BTN_DAY_USER_BILL_VNO
        '
        Me.BTN_DAY_USER_BILL_VNO.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_DAY_USER_BILL_VNO.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_DAY_USER_BILL_VNO.FlatAppearance.BorderSize = 0
        Me.BTN_DAY_USER_BILL_VNO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_DAY_USER_BILL_VNO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_DAY_USER_BILL_VNO.ForeColor = System.Drawing.Color.Navy
        Me.BTN_DAY_USER_BILL_VNO.Location = New System.Drawing.Point(316, 0)
        Me.BTN_DAY_USER_BILL_VNO.Name = "BTN_DAY_USER_BILL_VNO"
        Me.BTN_DAY_USER_BILL_VNO.Size = New System.Drawing.Size(57, 22)
        Me.BTN_DAY_USER_BILL_VNO.TabIndex = 11
        Me.BTN_DAY_USER_BILL_VNO.Text = "OK"
        Me.BTN_DAY_USER_BILL_VNO.UseVisualStyleBackColor = False
        '
        'CHK_DAY_USER_BILL_VNO
        '
        Me.CHK_DAY_USER_BILL_VNO.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_DAY_USER_BILL_VNO.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_DAY_USER_BILL_VNO.Location = New System.Drawing.Point(0, 0)
        Me.CHK_DAY_USER_BILL_VNO.Name = "CHK_DAY_USER_BILL_VNO"
        Me.CHK_DAY_USER_BILL_VNO.Size = New System.Drawing.Size(298, 22)
        Me.CHK_DAY_USER_BILL_VNO.TabIndex = 9
        Me.CHK_DAY_USER_BILL_VNO.Text = "DAY_USER_BILL_VNO (12/03/19-A0001)"
        Me.CHK_DAY_USER_BILL_VNO.UseVisualStyleBackColor = True
        '
        'Panel12
        '
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.Controls.Add(Me.BTN_ZEROQTY)
        Me.Panel12.Controls.Add(Me.CHK_ZEROQTY)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel12.Location = New System.Drawing.Point(3, 86)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(375, 24)
        Me.Panel12.TabIndex = 58
        '
        'BTN_ZEROQTY
        '
        Me.BTN_ZEROQTY.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_ZEROQTY.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_ZEROQTY.FlatAppearance.BorderSize = 0
        Me.BTN_ZEROQTY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_ZEROQTY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_ZEROQTY.ForeColor = System.Drawing.Color.Navy
        Me.BTN_ZEROQTY.Location = New System.Drawing.Point(316, 0)
        Me.BTN_ZEROQTY.Name = "BTN_ZEROQTY"
        Me.BTN_ZEROQTY.Size = New System.Drawing.Size(57, 22)
        Me.BTN_ZEROQTY.TabIndex = 11
        Me.BTN_ZEROQTY.Text = "OK"
        Me.BTN_ZEROQTY.UseVisualStyleBackColor = False
        '
        'CHK_ZEROQTY
        '
        Me.CHK_ZEROQTY.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_ZEROQTY.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_ZEROQTY.Location = New System.Drawing.Point(0, 0)
        Me.CHK_ZEROQTY.Name = "CHK_ZEROQTY"
        Me.CHK_ZEROQTY.Size = New System.Drawing.Size(272, 22)
        Me.CHK_ZEROQTY.TabIndex = 9
        Me.CHK_ZEROQTY.Text = "ZEROQTY (Allow Sales)"
        Me.CHK_ZEROQTY.UseVisualStyleBackColor = True
        '
        'Panel140
        '
        Me.Panel140.BackColor = System.Drawing.SystemColors.Control
        Me.Panel140.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel140.Controls.Add(Me.BTN_NEWBILL_PRICELIST_CHANGE)
        Me.Panel140.Controls.Add(Me.CHK_NEWBILL_PRICELIST_CHANGE)
        Me.Panel140.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel140.ForeColor = System.Drawing.Color.Coral
        Me.Panel140.Location = New System.Drawing.Point(3, 62)
        Me.Panel140.Name = "Panel140"
        Me.Panel140.Size = New System.Drawing.Size(375, 24)
        Me.Panel140.TabIndex = 53
        '
        'BTN_NEWBILL_PRICELIST_CHANGE
        '
        Me.BTN_NEWBILL_PRICELIST_CHANGE.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_NEWBILL_PRICELIST_CHANGE.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_NEWBILL_PRICELIST_CHANGE.FlatAppearance.BorderSize = 0
        Me.BTN_NEWBILL_PRICELIST_CHANGE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_NEWBILL_PRICELIST_CHANGE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_NEWBILL_PRICELIST_CHANGE.ForeColor = System.Drawing.Color.Navy
        Me.BTN_NEWBILL_PRICELIST_CHANGE.Location = New System.Drawing.Point(316, 0)
        Me.BTN_NEWBILL_PRICELIST_CHANGE.Name = "BTN_NEWBILL_PRICELIST_CHANGE"
        Me.BTN_NEWBILL_PRICELIST_CHANGE.Size = New System.Drawing.Size(57, 22)
        Me.BTN_NEWBILL_PRICELIST_CHANGE.TabIndex = 11
        Me.BTN_NEWBILL_PRICELIST_CHANGE.Text = "OK"
        Me.BTN_NEWBILL_PRICELIST_CHANGE.UseVisualStyleBackColor = False
        '
        'CHK_NEWBILL_PRICELIST_CHANGE
        '
        Me.CHK_NEWBILL_PRICELIST_CHANGE.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_NEWBILL_PRICELIST_CHANGE.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_NEWBILL_PRICELIST_CHANGE.ForeColor = System.Drawing.Color.Crimson
        Me.CHK_NEWBILL_PRICELIST_CHANGE.Location = New System.Drawing.Point(0, 0)
        Me.CHK_NEWBILL_PRICELIST_CHANGE.Name = "CHK_NEWBILL_PRICELIST_CHANGE"
        Me.CHK_NEWBILL_PRICELIST_CHANGE.Size = New System.Drawing.Size(355, 22)
        Me.CHK_NEWBILL_PRICELIST_CHANGE.TabIndex = 9
        Me.CHK_NEWBILL_PRICELIST_CHANGE.Text = "NEWBILL_PRICELIST_CHANGE"
        Me.CHK_NEWBILL_PRICELIST_CHANGE.UseVisualStyleBackColor = True
        '
        'Panel111
        '
        Me.Panel111.BackColor = System.Drawing.SystemColors.Control
        Me.Panel111.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel111.Controls.Add(Me.BTN_ALLOW_ZERO_CASHRECEIPT)
        Me.Panel111.Controls.Add(Me.CHK_ALLOWZEROCASHRECEIPT)
        Me.Panel111.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel111.ForeColor = System.Drawing.Color.Coral
        Me.Panel111.Location = New System.Drawing.Point(3, 38)
        Me.Panel111.Name = "Panel111"
        Me.Panel111.Size = New System.Drawing.Size(375, 24)
        Me.Panel111.TabIndex = 51
        '
        'BTN_ALLOW_ZERO_CASHRECEIPT
        '
        Me.BTN_ALLOW_ZERO_CASHRECEIPT.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_ALLOW_ZERO_CASHRECEIPT.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_ALLOW_ZERO_CASHRECEIPT.FlatAppearance.BorderSize = 0
        Me.BTN_ALLOW_ZERO_CASHRECEIPT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_ALLOW_ZERO_CASHRECEIPT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_ALLOW_ZERO_CASHRECEIPT.ForeColor = System.Drawing.Color.Navy
        Me.BTN_ALLOW_ZERO_CASHRECEIPT.Location = New System.Drawing.Point(316, 0)
        Me.BTN_ALLOW_ZERO_CASHRECEIPT.Name = "BTN_ALLOW_ZERO_CASHRECEIPT"
        Me.BTN_ALLOW_ZERO_CASHRECEIPT.Size = New System.Drawing.Size(57, 22)
        Me.BTN_ALLOW_ZERO_CASHRECEIPT.TabIndex = 11
        Me.BTN_ALLOW_ZERO_CASHRECEIPT.Text = "OK"
        Me.BTN_ALLOW_ZERO_CASHRECEIPT.UseVisualStyleBackColor = False
        '
        'CHK_ALLOWZEROCASHRECEIPT
        '
        Me.CHK_ALLOWZEROCASHRECEIPT.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_ALLOWZEROCASHRECEIPT.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_ALLOWZEROCASHRECEIPT.ForeColor = System.Drawing.Color.Crimson
        Me.CHK_ALLOWZEROCASHRECEIPT.Location = New System.Drawing.Point(0, 0)
        Me.CHK_ALLOWZEROCASHRECEIPT.Name = "CHK_ALLOWZEROCASHRECEIPT"
        Me.CHK_ALLOWZEROCASHRECEIPT.Size = New System.Drawing.Size(355, 22)
        Me.CHK_ALLOWZEROCASHRECEIPT.TabIndex = 9
        Me.CHK_ALLOWZEROCASHRECEIPT.Text = "ALLOW_ZERO_CASHRECEIPT"
        Me.CHK_ALLOWZEROCASHRECEIPT.UseVisualStyleBackColor = True
        '
        'Panel105
        '
        Me.Panel105.BackColor = System.Drawing.SystemColors.Control
        Me.Panel105.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel105.Controls.Add(Me.CHK_NO_NEED_SALES)
        Me.Panel105.Controls.Add(Me.BTN_NO_NEED_SALES_CASHRECEIPT)
        Me.Panel105.Controls.Add(Me.CHK_NO_NEED_SALES_CASHRECEIPT)
        Me.Panel105.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel105.ForeColor = System.Drawing.Color.Coral
        Me.Panel105.Location = New System.Drawing.Point(3, 14)
        Me.Panel105.Name = "Panel105"
        Me.Panel105.Size = New System.Drawing.Size(375, 24)
        Me.Panel105.TabIndex = 50
        '
        'CHK_NO_NEED_SALES
        '
        Me.CHK_NO_NEED_SALES.Dock = System.Windows.Forms.DockStyle.Right
        Me.CHK_NO_NEED_SALES.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CHK_NO_NEED_SALES.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CHK_NO_NEED_SALES.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHK_NO_NEED_SALES.FormattingEnabled = True
        Me.CHK_NO_NEED_SALES.Items.AddRange(New Object() {"F5.SEARCH", "NONE"})
        Me.CHK_NO_NEED_SALES.Location = New System.Drawing.Point(218, 0)
        Me.CHK_NO_NEED_SALES.Name = "CHK_NO_NEED_SALES"
        Me.CHK_NO_NEED_SALES.Size = New System.Drawing.Size(98, 24)
        Me.CHK_NO_NEED_SALES.TabIndex = 12
        '
        'BTN_NO_NEED_SALES_CASHRECEIPT
        '
        Me.BTN_NO_NEED_SALES_CASHRECEIPT.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_NO_NEED_SALES_CASHRECEIPT.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_NO_NEED_SALES_CASHRECEIPT.FlatAppearance.BorderSize = 0
        Me.BTN_NO_NEED_SALES_CASHRECEIPT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_NO_NEED_SALES_CASHRECEIPT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_NO_NEED_SALES_CASHRECEIPT.ForeColor = System.Drawing.Color.Navy
        Me.BTN_NO_NEED_SALES_CASHRECEIPT.Location = New System.Drawing.Point(316, 0)
        Me.BTN_NO_NEED_SALES_CASHRECEIPT.Name = "BTN_NO_NEED_SALES_CASHRECEIPT"
        Me.BTN_NO_NEED_SALES_CASHRECEIPT.Size = New System.Drawing.Size(57, 22)
        Me.BTN_NO_NEED_SALES_CASHRECEIPT.TabIndex = 11
        Me.BTN_NO_NEED_SALES_CASHRECEIPT.Text = "OK"
        Me.BTN_NO_NEED_SALES_CASHRECEIPT.UseVisualStyleBackColor = False
        '
        'CHK_NO_NEED_SALES_CASHRECEIPT
        '
        Me.CHK_NO_NEED_SALES_CASHRECEIPT.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_NO_NEED_SALES_CASHRECEIPT.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_NO_NEED_SALES_CASHRECEIPT.ForeColor = System.Drawing.Color.Crimson
        Me.CHK_NO_NEED_SALES_CASHRECEIPT.Location = New System.Drawing.Point(0, 0)
        Me.CHK_NO_NEED_SALES_CASHRECEIPT.Name = "CHK_NO_NEED_SALES_CASHRECEIPT"
        Me.CHK_NO_NEED_SALES_CASHRECEIPT.Size = New System.Drawing.Size(355, 22)
        Me.CHK_NO_NEED_SALES_CASHRECEIPT.TabIndex = 9
        Me.CHK_NO_NEED_SALES_CASHRECEIPT.Text = "NO_NEED_SALES_CASHRECEIPT"
        Me.CHK_NO_NEED_SALES_CASHRECEIPT.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel118)
        Me.GroupBox1.Controls.Add(Me.Panel117)
        Me.GroupBox1.Controls.Add(Me.Panel116)
        Me.GroupBox1.Controls.Add(Me.Panel115)
        Me.GroupBox1.Controls.Add(Me.Panel39)
        Me.GroupBox1.Location = New System.Drawing.Point(394, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(464, 137)
        Me.GroupBox1.TabIndex = 63
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Discount And Cost"
        '
        'Panel118
        '
        Me.Panel118.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel118.Controls.Add(Me.BTN_OTHERCOST2TYPE)
        Me.Panel118.Controls.Add(Me.CHK_OTHERCOST2TYPE)
        Me.Panel118.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel118.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Panel118.Location = New System.Drawing.Point(3, 110)
        Me.Panel118.Name = "Panel118"
        Me.Panel118.Size = New System.Drawing.Size(458, 24)
        Me.Panel118.TabIndex = 67
        '
        'BTN_OTHERCOST2TYPE
        '
        Me.BTN_OTHERCOST2TYPE.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_OTHERCOST2TYPE.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_OTHERCOST2TYPE.FlatAppearance.BorderSize = 0
        Me.BTN_OTHERCOST2TYPE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_OTHERCOST2TYPE.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.BTN_OTHERCOST2TYPE.ForeColor = System.Drawing.Color.Navy
        Me.BTN_OTHERCOST2TYPE.Location = New System.Drawing.Point(399, 0)
        Me.BTN_OTHERCOST2TYPE.Name = "BTN_OTHERCOST2TYPE"
        Me.BTN_OTHERCOST2TYPE.Size = New System.Drawing.Size(57, 22)
        Me.BTN_OTHERCOST2TYPE.TabIndex = 11
        Me.BTN_OTHERCOST2TYPE.Text = "Ok"
        Me.BTN_OTHERCOST2TYPE.UseVisualStyleBackColor = False
        '
        'CHK_OTHERCOST2TYPE
        '
        Me.CHK_OTHERCOST2TYPE.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_OTHERCOST2TYPE.Font = New System.Drawing.Font("Californian FB", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHK_OTHERCOST2TYPE.Location = New System.Drawing.Point(0, 0)
        Me.CHK_OTHERCOST2TYPE.Name = "CHK_OTHERCOST2TYPE"
        Me.CHK_OTHERCOST2TYPE.Size = New System.Drawing.Size(355, 22)
        Me.CHK_OTHERCOST2TYPE.TabIndex = 9
        Me.CHK_OTHERCOST2TYPE.Text = "AUTO_OTHERCOST_2"
        Me.CHK_OTHERCOST2TYPE.UseVisualStyleBackColor = True
        '
        'Panel117
        '
        Me.Panel117.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel117.Controls.Add(Me.BTN_OTHERCOST1TYPE)
        Me.Panel117.Controls.Add(Me.CHK_OTHERCOST1TYPE)
        Me.Panel117.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel117.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Panel117.Location = New System.Drawing.Point(3, 86)
        Me.Panel117.Name = "Panel117"
        Me.Panel117.Size = New System.Drawing.Size(458, 24)
        Me.Panel117.TabIndex = 66
        '
        'BTN_OTHERCOST1TYPE
        '
        Me.BTN_OTHERCOST1TYPE.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_OTHERCOST1TYPE.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_OTHERCOST1TYPE.FlatAppearance.BorderSize = 0
        Me.BTN_OTHERCOST1TYPE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_OTHERCOST1TYPE.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.BTN_OTHERCOST1TYPE.ForeColor = System.Drawing.Color.Navy
        Me.BTN_OTHERCOST1TYPE.Location = New System.Drawing.Point(399, 0)
        Me.BTN_OTHERCOST1TYPE.Name = "BTN_OTHERCOST1TYPE"
        Me.BTN_OTHERCOST1TYPE.Size = New System.Drawing.Size(57, 22)
        Me.BTN_OTHERCOST1TYPE.TabIndex = 11
        Me.BTN_OTHERCOST1TYPE.Text = "Ok"
        Me.BTN_OTHERCOST1TYPE.UseVisualStyleBackColor = False
        '
        'CHK_OTHERCOST1TYPE
        '
        Me.CHK_OTHERCOST1TYPE.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_OTHERCOST1TYPE.Font = New System.Drawing.Font("Californian FB", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHK_OTHERCOST1TYPE.Location = New System.Drawing.Point(0, 0)
        Me.CHK_OTHERCOST1TYPE.Name = "CHK_OTHERCOST1TYPE"
        Me.CHK_OTHERCOST1TYPE.Size = New System.Drawing.Size(355, 22)
        Me.CHK_OTHERCOST1TYPE.TabIndex = 9
        Me.CHK_OTHERCOST1TYPE.Text = "AUTO_OTHERCOST_1"
        Me.CHK_OTHERCOST1TYPE.UseVisualStyleBackColor = True
        '
        'Panel116
        '
        Me.Panel116.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel116.Controls.Add(Me.BTN_DISCOUNT3TYPE)
        Me.Panel116.Controls.Add(Me.CHK_DISCOUNT3TYPE)
        Me.Panel116.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel116.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Panel116.Location = New System.Drawing.Point(3, 62)
        Me.Panel116.Name = "Panel116"
        Me.Panel116.Size = New System.Drawing.Size(458, 24)
        Me.Panel116.TabIndex = 65
        '
        'BTN_DISCOUNT3TYPE
        '
        Me.BTN_DISCOUNT3TYPE.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_DISCOUNT3TYPE.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_DISCOUNT3TYPE.FlatAppearance.BorderSize = 0
        Me.BTN_DISCOUNT3TYPE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_DISCOUNT3TYPE.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.BTN_DISCOUNT3TYPE.ForeColor = System.Drawing.Color.Navy
        Me.BTN_DISCOUNT3TYPE.Location = New System.Drawing.Point(399, 0)
        Me.BTN_DISCOUNT3TYPE.Name = "BTN_DISCOUNT3TYPE"
        Me.BTN_DISCOUNT3TYPE.Size = New System.Drawing.Size(57, 22)
        Me.BTN_DISCOUNT3TYPE.TabIndex = 11
        Me.BTN_DISCOUNT3TYPE.Text = "Ok"
        Me.BTN_DISCOUNT3TYPE.UseVisualStyleBackColor = False
        '
        'CHK_DISCOUNT3TYPE
        '
        Me.CHK_DISCOUNT3TYPE.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_DISCOUNT3TYPE.Font = New System.Drawing.Font("Californian FB", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHK_DISCOUNT3TYPE.Location = New System.Drawing.Point(0, 0)
        Me.CHK_DISCOUNT3TYPE.Name = "CHK_DISCOUNT3TYPE"
        Me.CHK_DISCOUNT3TYPE.Size = New System.Drawing.Size(355, 22)
        Me.CHK_DISCOUNT3TYPE.TabIndex = 9
        Me.CHK_DISCOUNT3TYPE.Text = "AUTO_DISCOUNT_3"
        Me.CHK_DISCOUNT3TYPE.UseVisualStyleBackColor = True
        '
        'Panel115
        '
        Me.Panel115.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel115.Controls.Add(Me.BTN_DISCOUNT2TYPE)
        Me.Panel115.Controls.Add(Me.CHK_DISCOUNT2TYPE)
        Me.Panel115.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel115.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Panel115.Location = New System.Drawing.Point(3, 38)
        Me.Panel115.Name = "Panel115"
        Me.Panel115.Size = New System.Drawing.Size(458, 24)
        Me.Panel115.TabIndex = 64
        '
        'BTN_DISCOUNT2TYPE
        '
        Me.BTN_DISCOUNT2TYPE.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_DISCOUNT2TYPE.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_DISCOUNT2TYPE.FlatAppearance.BorderSize = 0
        Me.BTN_DISCOUNT2TYPE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_DISCOUNT2TYPE.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.BTN_DISCOUNT2TYPE.ForeColor = System.Drawing.Color.Navy
        Me.BTN_DISCOUNT2TYPE.Location = New System.Drawing.Point(399, 0)
        Me.BTN_DISCOUNT2TYPE.Name = "BTN_DISCOUNT2TYPE"
        Me.BTN_DISCOUNT2TYPE.Size = New System.Drawing.Size(57, 22)
        Me.BTN_DISCOUNT2TYPE.TabIndex = 11
        Me.BTN_DISCOUNT2TYPE.Text = "Ok"
        Me.BTN_DISCOUNT2TYPE.UseVisualStyleBackColor = False
        '
        'CHK_DISCOUNT2TYPE
        '
        Me.CHK_DISCOUNT2TYPE.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_DISCOUNT2TYPE.Font = New System.Drawing.Font("Californian FB", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHK_DISCOUNT2TYPE.Location = New System.Drawing.Point(0, 0)
        Me.CHK_DISCOUNT2TYPE.Name = "CHK_DISCOUNT2TYPE"
        Me.CHK_DISCOUNT2TYPE.Size = New System.Drawing.Size(355, 22)
        Me.CHK_DISCOUNT2TYPE.TabIndex = 9
        Me.CHK_DISCOUNT2TYPE.Text = "AUTO_DISCOUNT_2"
        Me.CHK_DISCOUNT2TYPE.UseVisualStyleBackColor = True
        '
        'Panel39
        '
        Me.Panel39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel39.Controls.Add(Me.BTN_DISCOUNT1TYPE)
        Me.Panel39.Controls.Add(Me.CHK_DISCOUNT1TYPE)
        Me.Panel39.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel39.Font = New System.Drawing.Font("Californian FB", 12.0!)
        Me.Panel39.Location = New System.Drawing.Point(3, 14)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(458, 24)
        Me.Panel39.TabIndex = 63
        '
        'BTN_DISCOUNT1TYPE
        '
        Me.BTN_DISCOUNT1TYPE.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_DISCOUNT1TYPE.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_DISCOUNT1TYPE.FlatAppearance.BorderSize = 0
        Me.BTN_DISCOUNT1TYPE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_DISCOUNT1TYPE.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.BTN_DISCOUNT1TYPE.ForeColor = System.Drawing.Color.Navy
        Me.BTN_DISCOUNT1TYPE.Location = New System.Drawing.Point(399, 0)
        Me.BTN_DISCOUNT1TYPE.Name = "BTN_DISCOUNT1TYPE"
        Me.BTN_DISCOUNT1TYPE.Size = New System.Drawing.Size(57, 22)
        Me.BTN_DISCOUNT1TYPE.TabIndex = 11
    End Sub

End Class
