Partial Class MASTER_SALES_SUPERMART_NEW
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'LName
        '
        Me.LName.Size = New System.Drawing.Size(226, 22)
        Me.LName.TabIndex = 74
        Me.LName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LShipping
        '
        Me.LShipping.Dock = System.Windows.Forms.DockStyle.Left
        Me.LShipping.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LShipping.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.LShipping.ForeColor = System.Drawing.Color.White
        Me.LShipping.Location = New System.Drawing.Point(0, 0)
        Me.LShipping.Name = "LShipping"
        Me.LShipping.Size = New System.Drawing.Size(96, 22)
        Me.LShipping.TabIndex = 73
        Me.LShipping.Text = "F10. Shipping"
        Me.LShipping.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel21
        '
        Me.Panel21.AutoSize = True
        Me.Panel21.BackColor = System.Drawing.Color.Transparent
        Me.Panel21.Controls.Add(Me.PPoints2)
        Me.Panel21.Controls.Add(Me.Panel49)
        Me.Panel21.Controls.Add(Me.P5)
        Me.Panel21.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel21.Location = New System.Drawing.Point(0, 439)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(322, 58)
        Me.Panel21.TabIndex = 134
        '
        'PPoints2
        '
        Me.PPoints2.BackColor = System.Drawing.Color.White
        Me.PPoints2.Controls.Add(Me.CrLimit)
        Me.PPoints2.Controls.Add(Me.Label10)
        Me.PPoints2.Controls.Add(Me.ClBalance)
        Me.PPoints2.Controls.Add(Me.Label92)
        Me.PPoints2.Controls.Add(Me.Label93)
        Me.PPoints2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PPoints2.Location = New System.Drawing.Point(0, 38)
        Me.PPoints2.Name = "PPoints2"
        Me.PPoints2.Size = New System.Drawing.Size(322, 20)
        Me.PPoints2.TabIndex = 77
        '
        'CrLimit
        '
        Me.CrLimit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CrLimit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CrLimit.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CrLimit.ForeColor = System.Drawing.Color.Blue
        Me.CrLimit.Location = New System.Drawing.Point(45, 0)
        Me.CrLimit.Name = "CrLimit"
        Me.CrLimit.Size = New System.Drawing.Size(109, 20)
        Me.CrLimit.TabIndex = 91
        Me.CrLimit.Text = "0.00"
        Me.CrLimit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label10.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(154, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(55, 20)
        Me.Label10.TabIndex = 90
        Me.Label10.Text = "CL.Bal:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ClBalance
        '
        Me.ClBalance.Dock = System.Windows.Forms.DockStyle.Right
        Me.ClBalance.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ClBalance.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClBalance.ForeColor = System.Drawing.Color.Black
        Me.ClBalance.Location = New System.Drawing.Point(209, 0)
        Me.ClBalance.Name = "ClBalance"
        Me.ClBalance.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.ClBalance.Size = New System.Drawing.Size(113, 20)
        Me.ClBalance.TabIndex = 79
        Me.ClBalance.Text = "0.00"
        Me.ClBalance.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label92
        '
        Me.Label92.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label92.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label92.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label92.ForeColor = System.Drawing.Color.Black
        Me.Label92.Location = New System.Drawing.Point(0, 0)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(45, 20)
        Me.Label92.TabIndex = 78
        Me.Label92.Text = "Cr.Lt:"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label93.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label93.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label93.ForeColor = System.Drawing.Color.White
        Me.Label93.Location = New System.Drawing.Point(0, 0)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(0, 15)
        Me.Label93.TabIndex = 56
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel49
        '
        Me.Panel49.BackColor = System.Drawing.Color.White
        Me.Panel49.Controls.Add(Me.LPhone)
        Me.Panel49.Controls.Add(Me.Label3)
        Me.Panel49.Controls.Add(Me.LPlace)
        Me.Panel49.Controls.Add(Me.Label95)
        Me.Panel49.Controls.Add(Me.Label96)
        Me.Panel49.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel49.Location = New System.Drawing.Point(0, 22)
        Me.Panel49.Name = "Panel49"
        Me.Panel49.Size = New System.Drawing.Size(322, 16)
        Me.Panel49.TabIndex = 62
        '
        'LPhone
        '
        Me.LPhone.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LPhone.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LPhone.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LPhone.ForeColor = System.Drawing.Color.Brown
        Me.LPhone.Location = New System.Drawing.Point(30, 0)
        Me.LPhone.Name = "LPhone"
        Me.LPhone.Size = New System.Drawing.Size(84, 16)
        Me.LPhone.TabIndex = 94
        Me.LPhone.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label3.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(114, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 16)
        Me.Label3.TabIndex = 93
        Me.Label3.Text = "Place:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LPlace
        '
        Me.LPlace.Dock = System.Windows.Forms.DockStyle.Right
        Me.LPlace.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LPlace.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LPlace.ForeColor = System.Drawing.Color.Brown
        Me.LPlace.Location = New System.Drawing.Point(172, 0)
        Me.LPlace.Name = "LPlace"
        Me.LPlace.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.LPlace.Size = New System.Drawing.Size(150, 16)
        Me.LPlace.TabIndex = 89
        Me.LPlace.Text = " "
        Me.LPlace.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label95
        '
        Me.Label95.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label95.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label95.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label95.ForeColor = System.Drawing.Color.Black
        Me.Label95.Location = New System.Drawing.Point(0, 0)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(30, 16)
        Me.Label95.TabIndex = 82
        Me.Label95.Text = "Ph:"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label96.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label96.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label96.ForeColor = System.Drawing.Color.White
        Me.Label96.Location = New System.Drawing.Point(0, 0)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(0, 15)
        Me.Label96.TabIndex = 56
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'P5
        '
        Me.P5.BackColor = System.Drawing.Color.LimeGreen
        Me.P5.Controls.Add(Me.TAccount)
        Me.P5.Controls.Add(Me.Label98)
        Me.P5.Dock = System.Windows.Forms.DockStyle.Top
        Me.P5.Location = New System.Drawing.Point(0, 0)
        Me.P5.Name = "P5"
        Me.P5.Size = New System.Drawing.Size(322, 22)
        Me.P5.TabIndex = 2
        '
        'TAccount
        '
        Me.TAccount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TAccount.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TAccount.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TAccount.ForeColor = System.Drawing.Color.White
        Me.TAccount.Location = New System.Drawing.Point(96, 0)
        Me.TAccount.Name = "TAccount"
        Me.TAccount.Size = New System.Drawing.Size(226, 22)
        Me.TAccount.TabIndex = 74
        Me.TAccount.Text = "0.00"
        Me.TAccount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label98
        '
        Me.Label98.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label98.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label98.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label98.ForeColor = System.Drawing.Color.White
        Me.Label98.Location = New System.Drawing.Point(0, 0)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(96, 22)
        Me.Label98.TabIndex = 73
        Me.Label98.Text = "F7. Customer"
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Controls.Add(Me.Panel20)
        Me.Panel4.Controls.Add(Me.Panel19)
        Me.Panel4.Controls.Add(Me.P4)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 348)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(322, 91)
        Me.Panel4.TabIndex = 132
        '
        'Panel20
        '
        Me.Panel20.BackColor = System.Drawing.Color.White
        Me.Panel20.Controls.Add(Me.LBalance)
        Me.Panel20.Controls.Add(Me.Label41)
        Me.Panel20.Controls.Add(Me.LRefund)
        Me.Panel20.Controls.Add(Me.Label36)
        Me.Panel20.Controls.Add(Me.Label39)
        Me.Panel20.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel20.Location = New System.Drawing.Point(0, 68)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(322, 21)
        Me.Panel20.TabIndex = 99
        '
        'LBalance
        '
        Me.LBalance.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LBalance.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LBalance.Font = New System.Drawing.Font("Arial Rounded MT Bold", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBalance.ForeColor = System.Drawing.Color.Red
        Me.LBalance.Location = New System.Drawing.Point(206, 0)
        Me.LBalance.Name = "LBalance"
        Me.LBalance.Size = New System.Drawing.Size(116, 21)
        Me.LBalance.TabIndex = 72
        Me.LBalance.Text = "0.00"
        Me.LBalance.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label41
        '
        Me.Label41.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label41.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label41.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(141, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(65, 21)
        Me.Label41.TabIndex = 71
        Me.Label41.Text = "Balance:"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LRefund
        '
        Me.LRefund.Dock = System.Windows.Forms.DockStyle.Left
        Me.LRefund.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LRefund.Font = New System.Drawing.Font("Arial Rounded MT Bold", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LRefund.ForeColor = System.Drawing.Color.Green
        Me.LRefund.Location = New System.Drawing.Point(58, 0)
        Me.LRefund.Name = "LRefund"
        Me.LRefund.Size = New System.Drawing.Size(83, 21)
        Me.LRefund.TabIndex = 70
        Me.LRefund.Text = "0.00"
        Me.LRefund.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label36
        '
        Me.Label36.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label36.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label36.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(0, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(58, 21)
        Me.Label36.TabIndex = 69
        Me.Label36.Text = "Refund:"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label39.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label39.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label39.ForeColor = System.Drawing.Color.White
        Me.Label39.Location = New System.Drawing.Point(0, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(0, 15)
        Me.Label39.TabIndex = 56
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel19
        '
        Me.Panel19.BackColor = System.Drawing.Color.White
        Me.Panel19.Controls.Add(Me.TCashreceipt)
        Me.Panel19.Controls.Add(Me.Label37)
        Me.Panel19.Controls.Add(Me.Label38)
        Me.Panel19.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel19.Location = New System.Drawing.Point(0, 35)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(322, 33)
        Me.Panel19.TabIndex = 78
        '
        'TCashreceipt
        '
        Me.TCashreceipt.BackColor = System.Drawing.Color.Azure
        Me.TCashreceipt.Dock = System.Windows.Forms.DockStyle.Top
        Me.TCashreceipt.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TCashreceipt.ForeColor = System.Drawing.Color.Black
        Me.TCashreceipt.Location = New System.Drawing.Point(96, 0)
        Me.TCashreceipt.Name = "TCashreceipt"
        Me.TCashreceipt.Size = New System.Drawing.Size(226, 33)
        Me.TCashreceipt.TabIndex = 70
        Me.TCashreceipt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label37
        '
        Me.Label37.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label37.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label37.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(0, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(96, 33)
        Me.Label37.TabIndex = 69
        Me.Label37.Text = "Cashreceipt:"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label37.Visible = False
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label38.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label38.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label38.ForeColor = System.Drawing.Color.White
        Me.Label38.Location = New System.Drawing.Point(0, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(0, 15)
        Me.Label38.TabIndex = 56
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'P4
        '
        Me.P4.BackColor = System.Drawing.Color.LimeGreen
        Me.P4.Controls.Add(Me.LCInvoicevalue)
        Me.P4.Dock = System.Windows.Forms.DockStyle.Top
        Me.P4.Location = New System.Drawing.Point(0, 0)
        Me.P4.Name = "P4"
        Me.P4.Size = New System.Drawing.Size(322, 35)
        Me.P4.TabIndex = 1
        '
        'LCInvoicevalue
        '
        Me.LCInvoicevalue.BackColor = System.Drawing.Color.Transparent
        Me.LCInvoicevalue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LCInvoicevalue.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LCInvoicevalue.Font = New System.Drawing.Font("Arial Rounded MT Bold", 24.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LCInvoicevalue.ForeColor = System.Drawing.Color.White
        Me.LCInvoicevalue.Location = New System.Drawing.Point(0, 0)
        Me.LCInvoicevalue.Name = "LCInvoicevalue"
        Me.LCInvoicevalue.Size = New System.Drawing.Size(322, 35)
        Me.LCInvoicevalue.TabIndex = 73
        Me.LCInvoicevalue.Text = "0.00"
        Me.LCInvoicevalue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PL4
        '
        Me.PL4.AutoSize = True
        Me.PL4.BackColor = System.Drawing.Color.Transparent
        Me.PL4.Controls.Add(Me.PCoupen)
        Me.PL4.Controls.Add(Me.PPoints1)
        Me.PL4.Controls.Add(Me.Panel40)
        Me.PL4.Controls.Add(Me.Panel39)
        Me.PL4.Controls.Add(Me.P3)
        Me.PL4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PL4.Location = New System.Drawing.Point(0, 234)
        Me.PL4.Name = "PL4"
        Me.PL4.Size = New System.Drawing.Size(322, 114)
        Me.PL4.TabIndex = 131
        '
        'PCoupen
        '
        Me.PCoupen.BackColor = System.Drawing.Color.White
        Me.PCoupen.Controls.Add(Me.CoupenValue)
        Me.PCoupen.Controls.Add(Me.Label13)
        Me.PCoupen.Controls.Add(Me.Label62)
        Me.PCoupen.Dock = System.Windows.Forms.DockStyle.Top
        Me.PCoupen.Location = New System.Drawing.Point(0, 94)
        Me.PCoupen.Name = "PCoupen"
        Me.PCoupen.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.PCoupen.Size = New System.Drawing.Size(322, 20)
        Me.PCoupen.TabIndex = 80
        '
        'CoupenValue
        '
        Me.CoupenValue.BackColor = System.Drawing.Color.Transparent
        Me.CoupenValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CoupenValue.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CoupenValue.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoupenValue.ForeColor = System.Drawing.Color.Crimson
        Me.CoupenValue.Location = New System.Drawing.Point(129, 0)
        Me.CoupenValue.Name = "CoupenValue"
        Me.CoupenValue.Size = New System.Drawing.Size(188, 20)
        Me.CoupenValue.TabIndex = 87
        Me.CoupenValue.Text = "0.00"
        Me.CoupenValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label13.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(0, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(129, 20)
        Me.Label13.TabIndex = 77
        Me.Label13.Text = "(C+M) Sodexso:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label62.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label62.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label62.ForeColor = System.Drawing.Color.White
        Me.Label62.Location = New System.Drawing.Point(0, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(0, 15)
        Me.Label62.TabIndex = 56
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PPoints1
        '
        Me.PPoints1.BackColor = System.Drawing.Color.White
        Me.PPoints1.Controls.Add(Me.LPointsDiscount)
        Me.PPoints1.Controls.Add(Me.LPdisc)
        Me.PPoints1.Controls.Add(Me.Label47)
        Me.PPoints1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PPoints1.Location = New System.Drawing.Point(0, 74)
        Me.PPoints1.Name = "PPoints1"
        Me.PPoints1.Size = New System.Drawing.Size(322, 20)
        Me.PPoints1.TabIndex = 79
        '
        'LPointsDiscount
        '
        Me.LPointsDiscount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LPointsDiscount.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LPointsDiscount.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LPointsDiscount.ForeColor = System.Drawing.Color.Black
        Me.LPointsDiscount.Location = New System.Drawing.Point(129, 0)
        Me.LPointsDiscount.Name = "LPointsDiscount"
        Me.LPointsDiscount.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.LPointsDiscount.Size = New System.Drawing.Size(193, 20)
        Me.LPointsDiscount.TabIndex = 77
        Me.LPointsDiscount.Text = "0.00"
        Me.LPointsDiscount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LPdisc
        '
        Me.LPdisc.Dock = System.Windows.Forms.DockStyle.Left
        Me.LPdisc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LPdisc.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.LPdisc.ForeColor = System.Drawing.Color.Black
        Me.LPdisc.Location = New System.Drawing.Point(0, 0)
        Me.LPdisc.Name = "LPdisc"
        Me.LPdisc.Size = New System.Drawing.Size(129, 20)
        Me.LPdisc.TabIndex = 76
        Me.LPdisc.Text = "(A+K).Points Disc:"
        Me.LPdisc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label47.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label47.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label47.ForeColor = System.Drawing.Color.White
        Me.Label47.Location = New System.Drawing.Point(0, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(0, 15)
        Me.Label47.TabIndex = 56
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel40
        '
        Me.Panel40.BackColor = System.Drawing.Color.White
        Me.Panel40.Controls.Add(Me.LVoucher)
        Me.Panel40.Controls.Add(Me.Label11)
        Me.Panel40.Controls.Add(Me.Label73)
        Me.Panel40.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel40.Location = New System.Drawing.Point(0, 54)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(322, 20)
        Me.Panel40.TabIndex = 78
        '
        'LVoucher
        '
        Me.LVoucher.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LVoucher.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LVoucher.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LVoucher.ForeColor = System.Drawing.Color.Black
        Me.LVoucher.Location = New System.Drawing.Point(129, 0)
        Me.LVoucher.Name = "LVoucher"
        Me.LVoucher.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.LVoucher.Size = New System.Drawing.Size(193, 20)
        Me.LVoucher.TabIndex = 77
        Me.LVoucher.Text = "0.00"
        Me.LVoucher.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label11.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(0, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(129, 20)
        Me.Label11.TabIndex = 76
        Me.Label11.Text = "(^F).Voucher:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label73.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label73.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label73.ForeColor = System.Drawing.Color.White
        Me.Label73.Location = New System.Drawing.Point(0, 0)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(0, 15)
        Me.Label73.TabIndex = 56
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel39
        '
        Me.Panel39.BackColor = System.Drawing.Color.White
        Me.Panel39.Controls.Add(Me.LCard)
        Me.Panel39.Controls.Add(Me.Label48)
        Me.Panel39.Controls.Add(Me.Label61)
        Me.Panel39.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel39.Location = New System.Drawing.Point(0, 34)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(322, 20)
        Me.Panel39.TabIndex = 77
        '
        'LCard
        '
        Me.LCard.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LCard.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LCard.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LCard.ForeColor = System.Drawing.Color.Black
        Me.LCard.Location = New System.Drawing.Point(129, 0)
        Me.LCard.Name = "LCard"
        Me.LCard.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.LCard.Size = New System.Drawing.Size(193, 20)
        Me.LCard.TabIndex = 79
        Me.LCard.Text = "0.00"
        Me.LCard.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label48
        '
        Me.Label48.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label48.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label48.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.Location = New System.Drawing.Point(0, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(129, 20)
        Me.Label48.TabIndex = 78
        Me.Label48.Text = "F3.Card/UPI:"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label61.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label61.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label61.ForeColor = System.Drawing.Color.White
        Me.Label61.Location = New System.Drawing.Point(0, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(0, 15)
        Me.Label61.TabIndex = 56
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'P3
        '
        Me.P3.BackColor = System.Drawing.Color.LimeGreen
        Me.P3.Controls.Add(Me.LInvoicevalue)
        Me.P3.Controls.Add(Me.Label53)
        Me.P3.Dock = System.Windows.Forms.DockStyle.Top
        Me.P3.Location = New System.Drawing.Point(0, 0)
        Me.P3.Name = "P3"
        Me.P3.Size = New System.Drawing.Size(322, 34)
        Me.P3.TabIndex = 2
        '
        'LInvoicevalue
        '
        Me.LInvoicevalue.BackColor = System.Drawing.Color.Transparent
        Me.LInvoicevalue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LInvoicevalue.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LInvoicevalue.Font = New System.Drawing.Font("Arial Rounded MT Bold", 24.75!)
        Me.LInvoicevalue.ForeColor = System.Drawing.Color.White
        Me.LInvoicevalue.Location = New System.Drawing.Point(129, 0)
        Me.LInvoicevalue.Name = "LInvoicevalue"
        Me.LInvoicevalue.Size = New System.Drawing.Size(193, 34)
        Me.LInvoicevalue.TabIndex = 84
        Me.LInvoicevalue.Text = "0.00"
        Me.LInvoicevalue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label53
        '
        Me.Label53.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label53.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label53.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label53.ForeColor = System.Drawing.Color.White
        Me.Label53.Location = New System.Drawing.Point(0, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(129, 34)
        Me.Label53.TabIndex = 73
        Me.Label53.Text = "Sub Total:"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PL3
        '
        Me.PL3.BackColor = System.Drawing.Color.Transparent
        Me.PL3.Controls.Add(Me.Panel3)
        Me.PL3.Controls.Add(Me.Panel1)
        Me.PL3.Controls.Add(Me.Panel13)
        Me.PL3.Controls.Add(Me.Panel16)
        Me.PL3.Controls.Add(Me.Panel12)
        Me.PL3.Controls.Add(Me.P2)
        Me.PL3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PL3.Location = New System.Drawing.Point(0, 84)
        Me.PL3.Name = "PL3"
        Me.PL3.Size = New System.Drawing.Size(322, 150)
        Me.PL3.TabIndex = 1
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.Label60)
        Me.Panel3.Controls.Add(Me.Label64)
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Controls.Add(Me.Label23)
        Me.Panel3.Controls.Add(Me.Label51)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 128)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(322, 20)
        Me.Panel3.TabIndex = 61
        '
        'Label60
        '
        Me.Label60.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label60.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label60.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.Black
        Me.Label60.Location = New System.Drawing.Point(238, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(84, 20)
        Me.Label60.TabIndex = 86
        Me.Label60.Text = "0.00"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label64
        '
        Me.Label64.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label64.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label64.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label64.ForeColor = System.Drawing.Color.Black
        Me.Label64.Location = New System.Drawing.Point(166, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(72, 20)
        Me.Label64.TabIndex = 85
        Me.Label64.Text = "Round off:"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label15.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Blue
        Me.Label15.Location = New System.Drawing.Point(70, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(96, 20)
        Me.Label15.TabIndex = 84
        Me.Label15.Text = "0.00"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label23.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(0, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(70, 20)
        Me.Label23.TabIndex = 83
        Me.Label23.Text = "Charges:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label51.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label51.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label51.ForeColor = System.Drawing.Color.White
        Me.Label51.Location = New System.Drawing.Point(0, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(0, 15)
        Me.Label51.TabIndex = 56
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.LNetamount)
        Me.Panel1.Controls.Add(Me.LDiscount_II)
        Me.Panel1.Controls.Add(Me.Label44)
        Me.Panel1.Controls.Add(Me.Label46)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 108)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(322, 20)
        Me.Panel1.TabIndex = 60
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label4.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(166, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(71, 20)
        Me.Label4.TabIndex = 86
        Me.Label4.Text = "Dis_II:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LNetamount
        '
        Me.LNetamount.Dock = System.Windows.Forms.DockStyle.Left
        Me.LNetamount.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LNetamount.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LNetamount.ForeColor = System.Drawing.Color.Black
        Me.LNetamount.Location = New System.Drawing.Point(70, 0)
        Me.LNetamount.Name = "LNetamount"
        Me.LNetamount.Size = New System.Drawing.Size(96, 20)
        Me.LNetamount.TabIndex = 85
        Me.LNetamount.Text = "0.00"
        Me.LNetamount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LDiscount_II
        '
        Me.LDiscount_II.BackColor = System.Drawing.Color.Transparent
        Me.LDiscount_II.Dock = System.Windows.Forms.DockStyle.Right
        Me.LDiscount_II.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LDiscount_II.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LDiscount_II.ForeColor = System.Drawing.Color.Blue
        Me.LDiscount_II.Location = New System.Drawing.Point(236, 0)
        Me.LDiscount_II.Name = "LDiscount_II"
        Me.LDiscount_II.Size = New System.Drawing.Size(86, 20)
        Me.LDiscount_II.TabIndex = 84
        Me.LDiscount_II.Text = "0.00"
        Me.LDiscount_II.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label44
        '
        Me.Label44.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label44.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label44.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.Location = New System.Drawing.Point(0, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(70, 20)
        Me.Label44.TabIndex = 75
        Me.Label44.Text = "Amount:"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label46.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label46.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label46.ForeColor = System.Drawing.Color.White
        Me.Label46.Location = New System.Drawing.Point(0, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(0, 15)
        Me.Label46.TabIndex = 56
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.White
        Me.Panel13.Controls.Add(Me.LTax)
        Me.Panel13.Controls.Add(Me.Label25)
        Me.Panel13.Controls.Add(Me.Label76)
        Me.Panel13.Controls.Add(Me.Label70)
        Me.Panel13.Controls.Add(Me.Label20)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel13.Location = New System.Drawing.Point(0, 88)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(322, 20)
        Me.Panel13.TabIndex = 59
        '
        'LTax
        '
        Me.LTax.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LTax.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LTax.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LTax.ForeColor = System.Drawing.Color.Black
        Me.LTax.Location = New System.Drawing.Point(237, 0)
        Me.LTax.Name = "LTax"
        Me.LTax.Size = New System.Drawing.Size(85, 20)
        Me.LTax.TabIndex = 78
        Me.LTax.Text = "0.00"
        Me.LTax.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label25.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label25.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(166, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(71, 20)
        Me.Label25.TabIndex = 77
        Me.Label25.Text = "Tax:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label76
        '
        Me.Label76.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label76.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label76.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.Black
        Me.Label76.Location = New System.Drawing.Point(70, 0)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(96, 20)
        Me.Label76.TabIndex = 76
        Me.Label76.Text = "0.00"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label70
        '
        Me.Label70.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label70.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label70.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label70.ForeColor = System.Drawing.Color.Black
        Me.Label70.Location = New System.Drawing.Point(0, 0)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(70, 20)
        Me.Label70.TabIndex = 75
        Me.Label70.Text = "Taxable:"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label20.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(0, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(0, 15)
        Me.Label20.TabIndex = 56
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.White
        Me.Panel16.Controls.Add(Me.LFreeQty)
        Me.Panel16.Controls.Add(Me.Label19)
        Me.Panel16.Controls.Add(Me.LDiscount)
        Me.Panel16.Controls.Add(Me.Label22)
        Me.Panel16.Controls.Add(Me.Label29)
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel16.Location = New System.Drawing.Point(0, 68)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(322, 20)
        Me.Panel16.TabIndex = 56
        '
        'LFreeQty
        '
        Me.LFreeQty.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LFreeQty.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LFreeQty.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LFreeQty.ForeColor = System.Drawing.Color.Black
        Me.LFreeQty.Location = New System.Drawing.Point(237, 0)
        Me.LFreeQty.Name = "LFreeQty"
        Me.LFreeQty.Size = New System.Drawing.Size(85, 20)
        Me.LFreeQty.TabIndex = 78
        Me.LFreeQty.Text = "0.00"
        Me.LFreeQty.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label19.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(166, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(71, 20)
        Me.Label19.TabIndex = 77
        Me.Label19.Text = "Free:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LDiscount
        '
        Me.LDiscount.Dock = System.Windows.Forms.DockStyle.Left
        Me.LDiscount.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LDiscount.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LDiscount.ForeColor = System.Drawing.Color.Black
        Me.LDiscount.Location = New System.Drawing.Point(70, 0)
        Me.LDiscount.Name = "LDiscount"
        Me.LDiscount.Size = New System.Drawing.Size(96, 20)
        Me.LDiscount.TabIndex = 76
        Me.LDiscount.Text = "0.00"
        Me.LDiscount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label22.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(0, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(70, 20)
        Me.Label22.TabIndex = 72
        Me.Label22.Text = "(CQ)Disc:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label29.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label29.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Location = New System.Drawing.Point(0, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(0, 15)
        Me.Label29.TabIndex = 56
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.White
        Me.Panel12.Controls.Add(Me.LUnitQty)
        Me.Panel12.Controls.Add(Me.Label16)
        Me.Panel12.Controls.Add(Me.LQty)
        Me.Panel12.Controls.Add(Me.Label28)
        Me.Panel12.Controls.Add(Me.Label17)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel12.Location = New System.Drawing.Point(0, 48)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(322, 20)
        Me.Panel12.TabIndex = 52
        '
        'LUnitQty
        '
        Me.LUnitQty.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LUnitQty.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LUnitQty.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LUnitQty.ForeColor = System.Drawing.Color.Black
        Me.LUnitQty.Location = New System.Drawing.Point(237, 0)
        Me.LUnitQty.Name = "LUnitQty"
        Me.LUnitQty.Size = New System.Drawing.Size(85, 20)
        Me.LUnitQty.TabIndex = 74
        Me.LUnitQty.Text = "0.00"
        Me.LUnitQty.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label16.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(166, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(71, 20)
        Me.Label16.TabIndex = 73
        Me.Label16.Text = "Item:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LQty
        '
        Me.LQty.Dock = System.Windows.Forms.DockStyle.Left
        Me.LQty.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LQty.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LQty.ForeColor = System.Drawing.Color.Black
        Me.LQty.Location = New System.Drawing.Point(70, 0)
        Me.LQty.Name = "LQty"
        Me.LQty.Size = New System.Drawing.Size(96, 20)
        Me.LQty.TabIndex = 72
        Me.LQty.Text = "0.00"
        Me.LQty.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label28.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label28.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(0, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(70, 20)
        Me.Label28.TabIndex = 71
        Me.Label28.Text = "Qty:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label17.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(0, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(0, 15)
        Me.Label17.TabIndex = 56
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'P2
        '
        Me.P2.BackColor = System.Drawing.Color.LimeGreen
    End Sub

End Class
