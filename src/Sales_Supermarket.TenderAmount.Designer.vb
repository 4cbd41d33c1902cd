Partial Class Sales_Supermarket
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupControl3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GroupControl3.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GroupControl3.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl3.AppearanceCaption.ForeColor = System.Drawing.Color.Green
        Me.GroupControl3.AppearanceCaption.Options.UseFont = True
        Me.GroupControl3.AppearanceCaption.Options.UseForeColor = True
        Me.GroupControl3.AppearanceCaption.Options.UseTextOptions = True
        Me.GroupControl3.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GroupControl3.AutoSize = True
        Me.GroupControl3.Controls.Add(Me.PPointsdiscount)
        Me.GroupControl3.Controls.Add(Me.PReturn)
        Me.GroupControl3.Controls.Add(Me.PCoupen)
        Me.GroupControl3.Controls.Add(Me.PWallet)
        Me.GroupControl3.Controls.Add(Me.PCheque)
        Me.GroupControl3.Controls.Add(Me.PCredit)
        Me.GroupControl3.Controls.Add(Me.PCard)
        Me.GroupControl3.Controls.Add(Me.PUPI)
        Me.GroupControl3.Controls.Add(Me.PTender)
        Me.GroupControl3.Controls.Add(Me.PCash)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupControl3.Location = New System.Drawing.Point(0, 275)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(318, 182)
        Me.GroupControl3.TabIndex = 180
        Me.GroupControl3.Text = "Tender Amount"
        '
        'PPointsdiscount
        '
        Me.PPointsdiscount.Controls.Add(Me.LPointsDiscount)
        Me.PPointsdiscount.Controls.Add(Me.LabelControl12)
        Me.PPointsdiscount.Controls.Add(Me.LabelControl15)
        Me.PPointsdiscount.Dock = System.Windows.Forms.DockStyle.Top
        Me.PPointsdiscount.Location = New System.Drawing.Point(2, 143)
        Me.PPointsdiscount.Name = "PPointsdiscount"
        Me.PPointsdiscount.Size = New System.Drawing.Size(314, 15)
        Me.PPointsdiscount.TabIndex = 136
        '
        'LPointsDiscount
        '
        Me.LPointsDiscount.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LPointsDiscount.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LPointsDiscount.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LPointsDiscount.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LPointsDiscount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LPointsDiscount.Location = New System.Drawing.Point(97, 0)
        Me.LPointsDiscount.Name = "LPointsDiscount"
        Me.LPointsDiscount.Size = New System.Drawing.Size(217, 15)
        Me.LPointsDiscount.TabIndex = 89
        Me.LPointsDiscount.Text = "0.00"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl12.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl12.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl12.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(97, 15)
        Me.LabelControl12.TabIndex = 88
        Me.LabelControl12.Text = "Points Discount:"
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.LabelControl15.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl15.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl15.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl15.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(314, 15)
        Me.LabelControl15.TabIndex = 56
        '
        'PReturn
        '
        Me.PReturn.BackColor = System.Drawing.Color.Transparent
        Me.PReturn.Controls.Add(Me.LReturnvalue)
        Me.PReturn.Controls.Add(Me.LabelControl10)
        Me.PReturn.Controls.Add(Me.LReturnVNO)
        Me.PReturn.Controls.Add(Me.LabelControl13)
        Me.PReturn.Controls.Add(Me.LabelControl14)
        Me.PReturn.Dock = System.Windows.Forms.DockStyle.Top
        Me.PReturn.Location = New System.Drawing.Point(2, 128)
        Me.PReturn.Name = "PReturn"
        Me.PReturn.Size = New System.Drawing.Size(314, 15)
        Me.PReturn.TabIndex = 135
        '
        'LReturnvalue
        '
        Me.LReturnvalue.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LReturnvalue.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LReturnvalue.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LReturnvalue.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LReturnvalue.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LReturnvalue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LReturnvalue.Location = New System.Drawing.Point(206, 0)
        Me.LReturnvalue.Name = "LReturnvalue"
        Me.LReturnvalue.Size = New System.Drawing.Size(108, 15)
        Me.LReturnvalue.TabIndex = 76
        Me.LReturnvalue.Text = "0.00"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl10.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl10.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl10.Location = New System.Drawing.Point(147, 0)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(59, 15)
        Me.LabelControl10.TabIndex = 75
        Me.LabelControl10.Text = "Value:"
        '
        'LReturnVNO
        '
        Me.LReturnVNO.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LReturnVNO.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LReturnVNO.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LReturnVNO.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LReturnVNO.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LReturnVNO.Dock = System.Windows.Forms.DockStyle.Left
        Me.LReturnVNO.Location = New System.Drawing.Point(78, 0)
        Me.LReturnVNO.Name = "LReturnVNO"
        Me.LReturnVNO.Size = New System.Drawing.Size(69, 15)
        Me.LReturnVNO.TabIndex = 74
        Me.LReturnVNO.Text = "0"
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl13.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl13.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl13.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(78, 15)
        Me.LabelControl13.TabIndex = 73
        Me.LabelControl13.Text = "Return VNo:"
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.LabelControl14.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl14.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl14.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(314, 15)
        Me.LabelControl14.TabIndex = 56
        '
        'PCoupen
        '
        Me.PCoupen.BackColor = System.Drawing.Color.Transparent
        Me.PCoupen.Controls.Add(Me.LCoupenValue)
        Me.PCoupen.Controls.Add(Me.Label41)
        Me.PCoupen.Controls.Add(Me.CoupenQty)
        Me.PCoupen.Controls.Add(Me.Label67)
        Me.PCoupen.Controls.Add(Me.Label68)
        Me.PCoupen.Dock = System.Windows.Forms.DockStyle.Top
        Me.PCoupen.Location = New System.Drawing.Point(2, 113)
        Me.PCoupen.Name = "PCoupen"
        Me.PCoupen.Size = New System.Drawing.Size(314, 15)
        Me.PCoupen.TabIndex = 134
        '
        'LCoupenValue
        '
        Me.LCoupenValue.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LCoupenValue.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LCoupenValue.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LCoupenValue.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LCoupenValue.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LCoupenValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LCoupenValue.Location = New System.Drawing.Point(206, 0)
        Me.LCoupenValue.Name = "LCoupenValue"
        Me.LCoupenValue.Size = New System.Drawing.Size(108, 15)
        Me.LCoupenValue.TabIndex = 76
        Me.LCoupenValue.Text = "0.00"
        '
        'Label41
        '
        Me.Label41.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Label41.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Label41.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label41.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label41.Location = New System.Drawing.Point(147, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(59, 15)
        Me.Label41.TabIndex = 75
        Me.Label41.Text = "Value:"
        '
        'CoupenQty
        '
        Me.CoupenQty.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.CoupenQty.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.CoupenQty.Appearance.ForeColor = System.Drawing.Color.Black
        Me.CoupenQty.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.CoupenQty.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.CoupenQty.Dock = System.Windows.Forms.DockStyle.Left
        Me.CoupenQty.Location = New System.Drawing.Point(78, 0)
        Me.CoupenQty.Name = "CoupenQty"
        Me.CoupenQty.Size = New System.Drawing.Size(69, 15)
        Me.CoupenQty.TabIndex = 74
        Me.CoupenQty.Text = "0"
        '
        'Label67
        '
        Me.Label67.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label67.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Label67.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Label67.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label67.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label67.Location = New System.Drawing.Point(0, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(78, 15)
        Me.Label67.TabIndex = 73
        Me.Label67.Text = "Coupen Qty:"
        '
        'Label68
        '
        Me.Label68.Appearance.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label68.Appearance.ForeColor = System.Drawing.Color.White
        Me.Label68.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Label68.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label68.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label68.Location = New System.Drawing.Point(0, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(314, 15)
        Me.Label68.TabIndex = 56
        '
        'PWallet
        '
        Me.PWallet.Controls.Add(Me.Label23)
        Me.PWallet.Controls.Add(Me.LWallet)
        Me.PWallet.Controls.Add(Me.Label12)
        Me.PWallet.Controls.Add(Me.LVoucher)
        Me.PWallet.Controls.Add(Me.Label36)
        Me.PWallet.Dock = System.Windows.Forms.DockStyle.Top
        Me.PWallet.Location = New System.Drawing.Point(2, 98)
        Me.PWallet.Name = "PWallet"
        Me.PWallet.Size = New System.Drawing.Size(314, 15)
        Me.PWallet.TabIndex = 133
        '
        'Label23
        '
        Me.Label23.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Label23.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Label23.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label23.Location = New System.Drawing.Point(147, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(60, 15)
        Me.Label23.TabIndex = 95
        Me.Label23.Text = "Voucher:"
        '
        'LWallet
        '
        Me.LWallet.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LWallet.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LWallet.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LWallet.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LWallet.Dock = System.Windows.Forms.DockStyle.Left
        Me.LWallet.Location = New System.Drawing.Point(50, 0)
        Me.LWallet.Name = "LWallet"
        Me.LWallet.Size = New System.Drawing.Size(97, 15)
        Me.LWallet.TabIndex = 94
        Me.LWallet.Text = "0.00"
        '
        'Label12
        '
        Me.Label12.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Label12.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Label12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label12.Location = New System.Drawing.Point(0, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(50, 15)
        Me.Label12.TabIndex = 93
        Me.Label12.Text = "Wallet:"
        '
        'LVoucher
        '
        Me.LVoucher.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LVoucher.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LVoucher.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LVoucher.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LVoucher.Dock = System.Windows.Forms.DockStyle.Right
        Me.LVoucher.Location = New System.Drawing.Point(215, 0)
        Me.LVoucher.Name = "LVoucher"
        Me.LVoucher.Size = New System.Drawing.Size(99, 15)
        Me.LVoucher.TabIndex = 92
        Me.LVoucher.Text = "0.00"
        '
        'Label36
        '
        Me.Label36.Appearance.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label36.Appearance.ForeColor = System.Drawing.Color.White
        Me.Label36.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Label36.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label36.Location = New System.Drawing.Point(0, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(314, 15)
        Me.Label36.TabIndex = 56
        '
        'PCheque
        '
        Me.PCheque.Controls.Add(Me.LCheque)
        Me.PCheque.Controls.Add(Me.LabelControl5)
        Me.PCheque.Controls.Add(Me.LabelControl6)
        Me.PCheque.Dock = System.Windows.Forms.DockStyle.Top
        Me.PCheque.Location = New System.Drawing.Point(2, 83)
        Me.PCheque.Name = "PCheque"
        Me.PCheque.Size = New System.Drawing.Size(314, 15)
        Me.PCheque.TabIndex = 132
        '
        'LCheque
        '
        Me.LCheque.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LCheque.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LCheque.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LCheque.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LCheque.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LCheque.Location = New System.Drawing.Point(50, 0)
        Me.LCheque.Name = "LCheque"
        Me.LCheque.Size = New System.Drawing.Size(264, 15)
        Me.LCheque.TabIndex = 91
        Me.LCheque.Text = "0.00"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl5.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(50, 15)
        Me.LabelControl5.TabIndex = 90
        Me.LabelControl5.Text = "Cheque"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.LabelControl6.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl6.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(314, 15)
        Me.LabelControl6.TabIndex = 56
        '
        'PCredit
        '
        Me.PCredit.Controls.Add(Me.LCredit)
        Me.PCredit.Controls.Add(Me.LabelControl7)
        Me.PCredit.Controls.Add(Me.LabelControl11)
        Me.PCredit.Dock = System.Windows.Forms.DockStyle.Top
        Me.PCredit.Location = New System.Drawing.Point(2, 68)
        Me.PCredit.Name = "PCredit"
        Me.PCredit.Size = New System.Drawing.Size(314, 15)
        Me.PCredit.TabIndex = 128
        '
        'LCredit
        '
        Me.LCredit.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LCredit.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LCredit.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LCredit.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LCredit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LCredit.Location = New System.Drawing.Point(50, 0)
        Me.LCredit.Name = "LCredit"
        Me.LCredit.Size = New System.Drawing.Size(264, 15)
        Me.LCredit.TabIndex = 91
        Me.LCredit.Text = "0.00"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl7.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(50, 15)
        Me.LabelControl7.TabIndex = 90
        Me.LabelControl7.Text = "Credit:"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.LabelControl11.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl11.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl11.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(314, 15)
        Me.LabelControl11.TabIndex = 56
        '
        'PCard
        '
        Me.PCard.Controls.Add(Me.LCard)
        Me.PCard.Controls.Add(Me.Label48)
        Me.PCard.Controls.Add(Me.Label51)
        Me.PCard.Dock = System.Windows.Forms.DockStyle.Top
        Me.PCard.Location = New System.Drawing.Point(2, 53)
        Me.PCard.Name = "PCard"
        Me.PCard.Size = New System.Drawing.Size(314, 15)
        Me.PCard.TabIndex = 127
        '
        'LCard
        '
        Me.LCard.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LCard.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LCard.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LCard.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LCard.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LCard.Location = New System.Drawing.Point(50, 0)
        Me.LCard.Name = "LCard"
        Me.LCard.Size = New System.Drawing.Size(264, 15)
        Me.LCard.TabIndex = 89
        Me.LCard.Text = "0.00"
        '
        'Label48
        '
        Me.Label48.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Label48.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Label48.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label48.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label48.Location = New System.Drawing.Point(0, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(50, 15)
        Me.Label48.TabIndex = 88
        Me.Label48.Text = "Card:"
        '
        'Label51
        '
        Me.Label51.Appearance.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label51.Appearance.ForeColor = System.Drawing.Color.White
        Me.Label51.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Label51.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label51.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label51.Location = New System.Drawing.Point(0, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(314, 15)
        Me.Label51.TabIndex = 56
        '
        'PUPI
        '
        Me.PUPI.Controls.Add(Me.LUPI)
        Me.PUPI.Controls.Add(Me.LUPIName)
        Me.PUPI.Dock = System.Windows.Forms.DockStyle.Top
        Me.PUPI.Location = New System.Drawing.Point(2, 38)
        Me.PUPI.Name = "PUPI"
        Me.PUPI.Size = New System.Drawing.Size(314, 15)
        Me.PUPI.TabIndex = 126
        '
        'LUPI
        '
        Me.LUPI.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LUPI.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LUPI.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LUPI.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LUPI.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LUPI.Location = New System.Drawing.Point(77, 0)
        Me.LUPI.Name = "LUPI"
        Me.LUPI.Size = New System.Drawing.Size(237, 15)
        Me.LUPI.TabIndex = 95
        Me.LUPI.Text = "0.00"
        '
        'LUPIName
        '
        Me.LUPIName.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LUPIName.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LUPIName.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LUPIName.Dock = System.Windows.Forms.DockStyle.Left
        Me.LUPIName.Location = New System.Drawing.Point(0, 0)
        Me.LUPIName.Name = "LUPIName"
        Me.LUPIName.Size = New System.Drawing.Size(77, 15)
        Me.LUPIName.TabIndex = 93
        Me.LUPIName.Text = "UPI Pay:"
        '
        'PTender
        '
        Me.PTender.BackColor = System.Drawing.Color.Transparent
        Me.PTender.Controls.Add(Me.LTender)
        Me.PTender.Controls.Add(Me.Label61)
        Me.PTender.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PTender.Location = New System.Drawing.Point(2, 158)
        Me.PTender.Name = "PTender"
        Me.PTender.Size = New System.Drawing.Size(314, 22)
        Me.PTender.TabIndex = 125
        '
        'LTender
        '
        Me.LTender.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LTender.Appearance.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LTender.Appearance.ForeColor = System.Drawing.Color.Green
        Me.LTender.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LTender.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LTender.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LTender.Location = New System.Drawing.Point(0, 0)
        Me.LTender.Name = "LTender"
        Me.LTender.Size = New System.Drawing.Size(314, 22)
        Me.LTender.TabIndex = 89
        Me.LTender.Text = "0.00"
        '
        'Label61
        '
        Me.Label61.Appearance.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label61.Appearance.ForeColor = System.Drawing.Color.White
        Me.Label61.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Label61.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label61.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label61.Location = New System.Drawing.Point(0, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(314, 22)
        Me.Label61.TabIndex = 56
        '
        'PCash
        '
        Me.PCash.Controls.Add(Me.LCash)
        Me.PCash.Controls.Add(Me.Label11)
        Me.PCash.Controls.Add(Me.Label47)
        Me.PCash.Dock = System.Windows.Forms.DockStyle.Top
        Me.PCash.Location = New System.Drawing.Point(2, 23)
        Me.PCash.Name = "PCash"
        Me.PCash.Size = New System.Drawing.Size(314, 15)
        Me.PCash.TabIndex = 95
        '
        'LCash
        '
        Me.LCash.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LCash.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LCash.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LCash.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LCash.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LCash.Location = New System.Drawing.Point(50, 0)
        Me.LCash.Name = "LCash"
        Me.LCash.Size = New System.Drawing.Size(264, 15)
        Me.LCash.TabIndex = 89
        Me.LCash.Text = "0.00"
        '
        'Label11
        '
        Me.Label11.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Label11.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Label11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label11.Location = New System.Drawing.Point(0, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(50, 15)
        Me.Label11.TabIndex = 88
        Me.Label11.Text = "Cash:"
        '
        'Label47
        '
        Me.Label47.Appearance.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label47.Appearance.ForeColor = System.Drawing.Color.White
        Me.Label47.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Label47.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.Label47.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label47.Location = New System.Drawing.Point(0, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(314, 15)
        Me.Label47.TabIndex = 56
        '
        'GroupControl2
        '
        Me.GroupControl2.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl2.AppearanceCaption.ForeColor = System.Drawing.Color.Brown
        Me.GroupControl2.AppearanceCaption.Options.UseFont = True
        Me.GroupControl2.AppearanceCaption.Options.UseForeColor = True
        Me.GroupControl2.AppearanceCaption.Options.UseTextOptions = True
        Me.GroupControl2.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GroupControl2.AutoSize = True
        Me.GroupControl2.Controls.Add(Me.LInvoicevalue)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl2.Location = New System.Drawing.Point(0, 182)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(318, 93)
        Me.GroupControl2.TabIndex = 182
        Me.GroupControl2.Text = "Amount"
        '
        'LInvoicevalue
        '
        Me.LInvoicevalue.Appearance.Font = New System.Drawing.Font("Tahoma", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LInvoicevalue.Appearance.ForeColor = System.Drawing.Color.Brown
        Me.LInvoicevalue.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LInvoicevalue.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LInvoicevalue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LInvoicevalue.Location = New System.Drawing.Point(2, 23)
        Me.LInvoicevalue.Name = "LInvoicevalue"
        Me.LInvoicevalue.Size = New System.Drawing.Size(314, 68)
        Me.LInvoicevalue.TabIndex = 88
        Me.LInvoicevalue.Text = "0.00"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.GroupControl2)
        Me.PanelControl1.Controls.Add(Me.GroupControl3)
        Me.PanelControl1.Controls.Add(Me.BGroup)
        Me.PanelControl1.Controls.Add(Me.TAccount)
        Me.PanelControl1.Controls.Add(Me.PUtilities)
        Me.PanelControl1.Controls.Add(Me.TPricelist)
        Me.PanelControl1.Controls.Add(Me.Salestype)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl1.Location = New System.Drawing.Point(1045, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(318, 704)
        Me.PanelControl1.TabIndex = 153
        '
        'LStatus
        '
        Me.LStatus.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LStatus.Appearance.Options.UseFont = True
        Me.LStatus.AppearanceCaption.FontSizeDelta = 1
        Me.LStatus.AppearanceCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.LStatus.AppearanceCaption.ForeColor = System.Drawing.Color.DarkGreen
        Me.LStatus.AppearanceCaption.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.LStatus.AppearanceCaption.Options.UseFont = True
        Me.LStatus.AppearanceCaption.Options.UseForeColor = True
        Me.LStatus.AppearanceCaption.Options.UseTextOptions = True
        Me.LStatus.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LStatus.Controls.Add(Me.PGrid)
        Me.LStatus.Controls.Add(Me.PanelControl25)
        Me.LStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LStatus.Location = New System.Drawing.Point(0, 0)
        Me.LStatus.Name = "LStatus"
        Me.LStatus.Size = New System.Drawing.Size(1045, 704)
        Me.LStatus.TabIndex = 154
        Me.LStatus.Text = "Sales Invoice"
        '
        'PGrid
        '
        Me.PGrid.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.PGrid.AllowUserToAddRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LightYellow
        Me.PGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.PGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.PGrid.BackgroundColor = System.Drawing.Color.Ivory
        Me.PGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Brown
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.PGrid.ColumnHeadersHeight = 33
        Me.PGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.PGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CID, Me.PID, Me.Company, Me.Barcode, Me.BENEFIT, Me.Product, Me.BatchNO, Me.Unit, Me.Quantity, Me.PRICELIST, Me.UnitQty, Me.PurchaseRate, Me.LOCATION, Me.BALANCEQTY, Me.CODE, Me.SalesRate, Me.Inclrate, Me.MRPRate, Me.Package, Me.FreeProduct, Me.FreeProductQty, Me.DiscountRate, Me.DiscountAmount, Me.Weight, Me.Weightscale, Me.Description, Me.ExDuty, Me.ExDutyAmount, Me.Variance, Me.OrderDeliveryVNo, Me.Gross, Me.Othercostrate1, Me.othercostrate2, Me.Othercostamount1, Me.othercostamount2, Me.TAX, Me.TAXAmount, Me.NetAmount, Me.Salesman, Me.BSize, Me.BColor, Me.BStyle, Me.BPattern, Me.Remarks1, Me.BDescription, Me.BWeight, Me.SPLInclrate, Me.DeliveryItem, Me.OwnDescription, Me.S, Me.S1, Me.S2, Me.S3, Me.WSQty, Me.SP_Rate})
        Me.PGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PGrid.GridColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PGrid.Location = New System.Drawing.Point(2, 52)
        Me.PGrid.Name = "PGrid"
        Me.PGrid.ReadOnly = True
        Me.PGrid.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Azure
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.SteelBlue
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.PGrid.RowHeadersWidth = 50
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.Khaki
        Me.PGrid.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.PGrid.RowTemplate.Height = 28
        Me.PGrid.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.PGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.PGrid.Size = New System.Drawing.Size(1041, 650)
        Me.PGrid.TabIndex = 161
        '
        'CID
        '
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        Me.CID.DefaultCellStyle = DataGridViewCellStyle5
        Me.CID.HeaderText = "CID"
        Me.CID.Name = "CID"
        Me.CID.ReadOnly = True
        Me.CID.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CID.Visible = False
        '
        'PID
        '
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        Me.PID.DefaultCellStyle = DataGridViewCellStyle6
        Me.PID.HeaderText = "PID"
        Me.PID.Name = "PID"
        Me.PID.ReadOnly = True
        Me.PID.Visible = False
        '
        'Company
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
        Me.Company.DefaultCellStyle = DataGridViewCellStyle7
        Me.Company.HeaderText = "COMPANY"
        Me.Company.Name = "Company"
        Me.Company.ReadOnly = True
        Me.Company.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
    End Sub

End Class
