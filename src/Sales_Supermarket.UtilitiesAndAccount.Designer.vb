Partial Class Sales_Supermarket
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()

        LTax.Dock = System.Windows.Forms.DockStyle.Fill
        LTax.Location = New System.Drawing.Point(215, 0)
        LTax.Name = "LTax"
        LTax.Size = New System.Drawing.Size(99, 15)
        LTax.TabIndex = 75
        LTax.Text = "0.00"
        '
        'Label31
        '
        Label31.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label31.Appearance.ForeColor = System.Drawing.Color.Black
        Label31.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Label31.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Label31.Dock = System.Windows.Forms.DockStyle.Left
        Label31.Location = New System.Drawing.Point(174, 0)
        Label31.Name = "Label31"
        Label31.Size = New System.Drawing.Size(41, 15)
        Label31.TabIndex = 73
        Label31.Text = "Tax"
        '
        'LTaxable
        '
        LTaxable.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LTaxable.Appearance.ForeColor = System.Drawing.Color.Black
        LTaxable.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        LTaxable.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LTaxable.Dock = System.Windows.Forms.DockStyle.Left
        LTaxable.Location = New System.Drawing.Point(78, 0)
        LTaxable.Name = "LTaxable"
        LTaxable.Size = New System.Drawing.Size(96, 15)
        LTaxable.TabIndex = 72
        LTaxable.Text = "0.00"
        '
        'Label25
        '
        Label25.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label25.Appearance.ForeColor = System.Drawing.Color.Black
        Label25.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Label25.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Label25.Dock = System.Windows.Forms.DockStyle.Left
        Label25.Location = New System.Drawing.Point(0, 0)
        Label25.Name = "Label25"
        Label25.Size = New System.Drawing.Size(78, 15)
        Label25.TabIndex = 71
        Label25.Text = "Taxable:"
        '
        'Label20
        '
        Label20.Appearance.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Label20.Appearance.ForeColor = System.Drawing.Color.White
        Label20.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Label20.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Label20.Dock = System.Windows.Forms.DockStyle.Fill
        Label20.Location = New System.Drawing.Point(0, 0)
        Label20.Name = "Label20"
        Label20.Size = New System.Drawing.Size(314, 15)
        Label20.TabIndex = 56
        '
        'Panel16
        '
        Panel16.BackColor = System.Drawing.Color.Transparent
        Panel16.Controls.Add(LFreeQty)
        Panel16.Controls.Add(Label19)
        Panel16.Controls.Add(LDiscount)
        Panel16.Controls.Add(Label22)
        Panel16.Controls.Add(Label29)
        Panel16.Dock = System.Windows.Forms.DockStyle.Top
        Panel16.Location = New System.Drawing.Point(2, 37)
        Panel16.Name = "Panel16"
        Panel16.Size = New System.Drawing.Size(314, 15)
        Panel16.TabIndex = 78
        '
        'LFreeQty
        '
        LFreeQty.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LFreeQty.Appearance.ForeColor = System.Drawing.Color.Black
        LFreeQty.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        LFreeQty.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LFreeQty.Dock = System.Windows.Forms.DockStyle.Fill
        LFreeQty.Location = New System.Drawing.Point(215, 0)
        LFreeQty.Name = "LFreeQty"
        LFreeQty.Size = New System.Drawing.Size(99, 15)
        LFreeQty.TabIndex = 78
        LFreeQty.Text = "0.00"
        '
        'Label19
        '
        Label19.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label19.Appearance.ForeColor = System.Drawing.Color.Black
        Label19.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Label19.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Label19.Dock = System.Windows.Forms.DockStyle.Left
        Label19.Location = New System.Drawing.Point(174, 0)
        Label19.Name = "Label19"
        Label19.Size = New System.Drawing.Size(41, 15)
        Label19.TabIndex = 77
        Label19.Text = "Free:"
        '
        'LDiscount
        '
        LDiscount.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LDiscount.Appearance.ForeColor = System.Drawing.Color.Black
        LDiscount.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        LDiscount.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LDiscount.Dock = System.Windows.Forms.DockStyle.Left
        LDiscount.Location = New System.Drawing.Point(78, 0)
        LDiscount.Name = "LDiscount"
        LDiscount.Size = New System.Drawing.Size(96, 15)
        LDiscount.TabIndex = 76
        LDiscount.Text = "0.00"
        '
        'Label22
        '
        Label22.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label22.Appearance.ForeColor = System.Drawing.Color.Black
        Label22.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Label22.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Label22.Dock = System.Windows.Forms.DockStyle.Left
        Label22.Location = New System.Drawing.Point(0, 0)
        Label22.Name = "Label22"
        Label22.Size = New System.Drawing.Size(78, 15)
        Label22.TabIndex = 72
        Label22.Text = "Sch.Discount:"
        '
        'Label29
        '
        Label29.Appearance.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Label29.Appearance.ForeColor = System.Drawing.Color.White
        Label29.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Label29.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Label29.Dock = System.Windows.Forms.DockStyle.Fill
        Label29.Location = New System.Drawing.Point(0, 0)
        Label29.Name = "Label29"
        Label29.Size = New System.Drawing.Size(314, 15)
        Label29.TabIndex = 56
        '
        'Panel12
        '
        Panel12.BackColor = System.Drawing.Color.Transparent
        Panel12.Controls.Add(LUnitQty)
        Panel12.Controls.Add(Label16)
        Panel12.Controls.Add(LQty)
        Panel12.Controls.Add(Label28)
        Panel12.Controls.Add(Label17)
        Panel12.Dock = System.Windows.Forms.DockStyle.Top
        Panel12.Location = New System.Drawing.Point(2, 23)
        Panel12.Name = "Panel12"
        Panel12.Size = New System.Drawing.Size(314, 14)
        Panel12.TabIndex = 77
        '
        'LUnitQty
        '
        LUnitQty.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LUnitQty.Appearance.ForeColor = System.Drawing.Color.Black
        LUnitQty.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        LUnitQty.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LUnitQty.Dock = System.Windows.Forms.DockStyle.Fill
        LUnitQty.Location = New System.Drawing.Point(215, 0)
        LUnitQty.Name = "LUnitQty"
        LUnitQty.Size = New System.Drawing.Size(99, 14)
        LUnitQty.TabIndex = 74
        LUnitQty.Text = "0.00"
        '
        'Label16
        '
        Label16.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label16.Appearance.ForeColor = System.Drawing.Color.Black
        Label16.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Label16.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Label16.Dock = System.Windows.Forms.DockStyle.Left
        Label16.Location = New System.Drawing.Point(174, 0)
        Label16.Name = "Label16"
        Label16.Size = New System.Drawing.Size(41, 14)
        Label16.TabIndex = 73
        Label16.Text = "Item:"
        '
        'LQty
        '
        LQty.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LQty.Appearance.ForeColor = System.Drawing.Color.Black
        LQty.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        LQty.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LQty.Dock = System.Windows.Forms.DockStyle.Left
        LQty.Location = New System.Drawing.Point(78, 0)
        LQty.Name = "LQty"
        LQty.Size = New System.Drawing.Size(96, 14)
        LQty.TabIndex = 72
        LQty.Text = "0.00"
        '
        'Label28
        '
        Label28.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label28.Appearance.ForeColor = System.Drawing.Color.Black
        Label28.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Label28.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Label28.Dock = System.Windows.Forms.DockStyle.Left
        Label28.Location = New System.Drawing.Point(0, 0)
        Label28.Name = "Label28"
        Label28.Size = New System.Drawing.Size(78, 14)
        Label28.TabIndex = 71
        Label28.Text = "Qty:"
        '
        'Label17
        '
        Label17.Appearance.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Label17.Appearance.ForeColor = System.Drawing.Color.White
        Label17.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Label17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Label17.Dock = System.Windows.Forms.DockStyle.Fill
        Label17.Location = New System.Drawing.Point(0, 0)
        Label17.Name = "Label17"
        Label17.Size = New System.Drawing.Size(314, 14)
        Label17.TabIndex = 56
        '
        'PUtilities
        '
        PUtilities.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PUtilities.AppearanceCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        PUtilities.AppearanceCaption.Options.UseFont = True
        PUtilities.AppearanceCaption.Options.UseForeColor = True
        PUtilities.AppearanceCaption.Options.UseTextOptions = True
        PUtilities.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        PUtilities.AutoSize = True
        PUtilities.Controls.Add(PLocation)
        PUtilities.Controls.Add(PLastBill)
        PUtilities.Controls.Add(PSalesman)
        PUtilities.Controls.Add(PDeliveryBoy)
        PUtilities.Dock = System.Windows.Forms.DockStyle.Bottom
        PUtilities.Location = New System.Drawing.Point(0, 619)
        PUtilities.Name = "PUtilities"
        PUtilities.Size = New System.Drawing.Size(318, 85)
        PUtilities.TabIndex = 177
        PUtilities.Text = "Utilities"
        '
        'PLocation
        '
        PLocation.Controls.Add(LLocation)
        PLocation.Controls.Add(LabelControl8)
        PLocation.Controls.Add(LabelControl9)
        PLocation.Dock = System.Windows.Forms.DockStyle.Top
        PLocation.Location = New System.Drawing.Point(2, 68)
        PLocation.Name = "PLocation"
        PLocation.Size = New System.Drawing.Size(314, 15)
        PLocation.TabIndex = 115
        '
        'LLocation
        '
        LLocation.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LLocation.Appearance.ForeColor = System.Drawing.Color.Black
        LLocation.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        LLocation.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LLocation.Dock = System.Windows.Forms.DockStyle.Fill
        LLocation.Location = New System.Drawing.Point(65, 0)
        LLocation.Name = "LLocation"
        LLocation.Size = New System.Drawing.Size(249, 15)
        LLocation.TabIndex = 89
        '
        'LabelControl8
        '
        LabelControl8.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl8.Appearance.ForeColor = System.Drawing.Color.Black
        LabelControl8.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LabelControl8.Dock = System.Windows.Forms.DockStyle.Left
        LabelControl8.Location = New System.Drawing.Point(0, 0)
        LabelControl8.Name = "LabelControl8"
        LabelControl8.Size = New System.Drawing.Size(65, 15)
        LabelControl8.TabIndex = 88
        LabelControl8.Text = "Location:"
        '
        'LabelControl9
        '
        LabelControl9.Appearance.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        LabelControl9.Appearance.ForeColor = System.Drawing.Color.White
        LabelControl9.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LabelControl9.Dock = System.Windows.Forms.DockStyle.Fill
        LabelControl9.Location = New System.Drawing.Point(0, 0)
        LabelControl9.Name = "LabelControl9"
        LabelControl9.Size = New System.Drawing.Size(314, 15)
        LabelControl9.TabIndex = 56
        '
        'PLastBill
        '
        PLastBill.Controls.Add(LLastInvoice)
        PLastBill.Controls.Add(Label30)
        PLastBill.Controls.Add(Label38)
        PLastBill.Dock = System.Windows.Forms.DockStyle.Top
        PLastBill.Location = New System.Drawing.Point(2, 53)
        PLastBill.Name = "PLastBill"
        PLastBill.Size = New System.Drawing.Size(314, 15)
        PLastBill.TabIndex = 114
        '
        'LLastInvoice
        '
        LLastInvoice.Appearance.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LLastInvoice.Appearance.ForeColor = System.Drawing.Color.Black
        LLastInvoice.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        LLastInvoice.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LLastInvoice.Dock = System.Windows.Forms.DockStyle.Fill
        LLastInvoice.Location = New System.Drawing.Point(65, 0)
        LLastInvoice.Name = "LLastInvoice"
        LLastInvoice.Size = New System.Drawing.Size(249, 15)
        LLastInvoice.TabIndex = 89
        '
        'Label30
        '
        Label30.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label30.Appearance.ForeColor = System.Drawing.Color.Black
        Label30.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Label30.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Label30.Dock = System.Windows.Forms.DockStyle.Left
        Label30.Location = New System.Drawing.Point(0, 0)
        Label30.Name = "Label30"
        Label30.Size = New System.Drawing.Size(65, 15)
        Label30.TabIndex = 88
        Label30.Text = "Last Bill:"
        '
        'Label38
        '
        Label38.Appearance.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Label38.Appearance.ForeColor = System.Drawing.Color.White
        Label38.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Label38.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Label38.Dock = System.Windows.Forms.DockStyle.Fill
        Label38.Location = New System.Drawing.Point(0, 0)
        Label38.Name = "Label38"
        Label38.Size = New System.Drawing.Size(314, 15)
        Label38.TabIndex = 56
        '
        'PSalesman
        '
        PSalesman.Controls.Add(LSalesman)
        PSalesman.Controls.Add(Label39)
        PSalesman.Controls.Add(Label43)
        PSalesman.Dock = System.Windows.Forms.DockStyle.Top
        PSalesman.Location = New System.Drawing.Point(2, 38)
        PSalesman.Name = "PSalesman"
        PSalesman.Size = New System.Drawing.Size(314, 15)
        PSalesman.TabIndex = 113
        '
        'LSalesman
        '
        LSalesman.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        LSalesman.Appearance.ForeColor = System.Drawing.Color.Black
        LSalesman.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        LSalesman.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LSalesman.Dock = System.Windows.Forms.DockStyle.Fill
        LSalesman.Location = New System.Drawing.Point(65, 0)
        LSalesman.Name = "LSalesman"
        LSalesman.Size = New System.Drawing.Size(249, 15)
        LSalesman.TabIndex = 89
        '
        'Label39
        '
        Label39.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label39.Appearance.ForeColor = System.Drawing.Color.Black
        Label39.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Label39.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Label39.Dock = System.Windows.Forms.DockStyle.Left
        Label39.Location = New System.Drawing.Point(0, 0)
        Label39.Name = "Label39"
        Label39.Size = New System.Drawing.Size(65, 15)
        Label39.TabIndex = 88
        Label39.Text = "Sales Man:"
        '
        'Label43
        '
        Label43.Appearance.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Label43.Appearance.ForeColor = System.Drawing.Color.White
        Label43.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Label43.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Label43.Dock = System.Windows.Forms.DockStyle.Fill
        Label43.Location = New System.Drawing.Point(0, 0)
        Label43.Name = "Label43"
        Label43.Size = New System.Drawing.Size(314, 15)
        Label43.TabIndex = 56
        '
        'PDeliveryBoy
        '
        PDeliveryBoy.Controls.Add(LName)
        PDeliveryBoy.Controls.Add(Label27)
        PDeliveryBoy.Controls.Add(LDeliveryBoy)
        PDeliveryBoy.Controls.Add(Label34)
        PDeliveryBoy.Controls.Add(Label35)
        PDeliveryBoy.Dock = System.Windows.Forms.DockStyle.Top
        PDeliveryBoy.Location = New System.Drawing.Point(2, 23)
        PDeliveryBoy.Name = "PDeliveryBoy"
        PDeliveryBoy.Size = New System.Drawing.Size(314, 15)
        PDeliveryBoy.TabIndex = 112
        '
        'LName
        '
        LName.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LName.Appearance.ForeColor = System.Drawing.Color.Black
        LName.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        LName.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LName.Dock = System.Windows.Forms.DockStyle.Fill
        LName.Location = New System.Drawing.Point(183, 0)
        LName.Name = "LName"
        LName.Size = New System.Drawing.Size(131, 15)
        LName.TabIndex = 92
        '
        'Label27
        '
        Label27.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label27.Appearance.ForeColor = System.Drawing.Color.Black
        Label27.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Label27.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Label27.Dock = System.Windows.Forms.DockStyle.Left
        Label27.Location = New System.Drawing.Point(155, 0)
        Label27.Name = "Label27"
        Label27.Size = New System.Drawing.Size(28, 15)
        Label27.TabIndex = 90
        Label27.Text = "To:"
        '
        'LDeliveryBoy
        '
        LDeliveryBoy.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        LDeliveryBoy.Appearance.ForeColor = System.Drawing.Color.Black
        LDeliveryBoy.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        LDeliveryBoy.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LDeliveryBoy.Dock = System.Windows.Forms.DockStyle.Left
        LDeliveryBoy.Location = New System.Drawing.Point(65, 0)
        LDeliveryBoy.Name = "LDeliveryBoy"
        LDeliveryBoy.Size = New System.Drawing.Size(90, 15)
        LDeliveryBoy.TabIndex = 89
        '
        'Label34
        '
        Label34.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label34.Appearance.ForeColor = System.Drawing.Color.Black
        Label34.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Label34.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Label34.Dock = System.Windows.Forms.DockStyle.Left
        Label34.Location = New System.Drawing.Point(0, 0)
        Label34.Name = "Label34"
        Label34.Size = New System.Drawing.Size(65, 15)
        Label34.TabIndex = 88
        Label34.Text = "Deli.Boy:"
        '
        'Label35
        '
        Label35.Appearance.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Label35.Appearance.ForeColor = System.Drawing.Color.White
        Label35.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Label35.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Label35.Dock = System.Windows.Forms.DockStyle.Fill
        Label35.Location = New System.Drawing.Point(0, 0)
        Label35.Name = "Label35"
        Label35.Size = New System.Drawing.Size(314, 15)
        Label35.TabIndex = 56
        '
        'TAccount
        '
        TAccount.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TAccount.AppearanceCaption.Options.UseFont = True
        TAccount.AutoSize = True
        TAccount.Controls.Add(Panel1)
        TAccount.Controls.Add(LAddress3)
        TAccount.Controls.Add(Panel4)
        TAccount.Controls.Add(Panel32)
        TAccount.Controls.Add(LAddress2)
        TAccount.Controls.Add(LAddress1)
        TAccount.Dock = System.Windows.Forms.DockStyle.Bottom
        TAccount.Location = New System.Drawing.Point(0, 504)
        TAccount.Name = "TAccount"
        TAccount.Size = New System.Drawing.Size(318, 115)
        TAccount.TabIndex = 178
        TAccount.Text = "Account"
        '
        'Panel1
        '
        Panel1.Controls.Add(LBalance)
        Panel1.Controls.Add(Label14)
        Panel1.Controls.Add(LabelControl18)
        Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Panel1.Location = New System.Drawing.Point(2, 68)
        Panel1.Name = "Panel1"
        Panel1.Size = New System.Drawing.Size(314, 15)
        Panel1.TabIndex = 465
        '
        'LBalance
        '
        LBalance.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LBalance.Appearance.ForeColor = System.Drawing.Color.Brown
        LBalance.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        LBalance.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LBalance.Dock = System.Windows.Forms.DockStyle.Fill
        LBalance.Location = New System.Drawing.Point(78, 0)
        LBalance.Name = "LBalance"
        LBalance.Size = New System.Drawing.Size(236, 15)
        LBalance.TabIndex = 87
        LBalance.Text = "0.00"
        '
        'Label14
        '
        Label14.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label14.Appearance.ForeColor = System.Drawing.Color.Black
        Label14.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Label14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Label14.Dock = System.Windows.Forms.DockStyle.Left
        Label14.Location = New System.Drawing.Point(0, 0)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(78, 15)
        Label14.TabIndex = 86
        Label14.Text = "Cr. Balance:"
        '
        'LabelControl18
        '
        LabelControl18.Appearance.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        LabelControl18.Appearance.ForeColor = System.Drawing.Color.White
        LabelControl18.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        LabelControl18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LabelControl18.Dock = System.Windows.Forms.DockStyle.Fill
        LabelControl18.Location = New System.Drawing.Point(0, 0)
        LabelControl18.Name = "LabelControl18"
        LabelControl18.Size = New System.Drawing.Size(314, 15)
        LabelControl18.TabIndex = 56
        '
        'LAddress3
        '
        LAddress3.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        LAddress3.Appearance.ForeColor = System.Drawing.Color.Black
        LAddress3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        LAddress3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LAddress3.Dock = System.Windows.Forms.DockStyle.Top
        LAddress3.Location = New System.Drawing.Point(2, 53)
        LAddress3.Name = "LAddress3"
        LAddress3.Size = New System.Drawing.Size(314, 15)
        LAddress3.TabIndex = 464
        '
        'Panel4
        '
        Panel4.Controls.Add(LCreditlimit)
        Panel4.Controls.Add(Label7)
        Panel4.Controls.Add(Label15)
        Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Panel4.Location = New System.Drawing.Point(2, 83)
        Panel4.Name = "Panel4"
        Panel4.Size = New System.Drawing.Size(314, 15)
        Panel4.TabIndex = 463
        '
        'LCreditlimit
        '
        LCreditlimit.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LCreditlimit.Appearance.ForeColor = System.Drawing.Color.Brown
        LCreditlimit.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        LCreditlimit.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LCreditlimit.Dock = System.Windows.Forms.DockStyle.Fill
        LCreditlimit.Location = New System.Drawing.Point(62, 0)
        LCreditlimit.Name = "LCreditlimit"
        LCreditlimit.Size = New System.Drawing.Size(252, 15)
        LCreditlimit.TabIndex = 87
        LCreditlimit.Text = "0.00"
        '
        'Label7
        '
        Label7.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label7.Appearance.ForeColor = System.Drawing.Color.Black
        Label7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Label7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Label7.Dock = System.Windows.Forms.DockStyle.Left
        Label7.Location = New System.Drawing.Point(0, 0)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(62, 15)
        Label7.TabIndex = 86
        Label7.Text = "Cr. Limit:"
        '
        'Label15
        '
        Label15.Appearance.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Label15.Appearance.ForeColor = System.Drawing.Color.White
        Label15.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Label15.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Label15.Dock = System.Windows.Forms.DockStyle.Fill
        Label15.Location = New System.Drawing.Point(0, 0)
        Label15.Name = "Label15"
        Label15.Size = New System.Drawing.Size(314, 15)
        Label15.TabIndex = 56
        '
        'Panel32
        '
        Panel32.Controls.Add(LBalancepoint)
        Panel32.Controls.Add(Label13)
        Panel32.Controls.Add(LCurrentpoints)
        Panel32.Controls.Add(Label1)
        Panel32.Controls.Add(LOldpoints)
        Panel32.Controls.Add(Label65)
        Panel32.Controls.Add(Label66)
        Panel32.Dock = System.Windows.Forms.DockStyle.Bottom
        Panel32.Location = New System.Drawing.Point(2, 98)
        Panel32.Name = "Panel32"
        Panel32.Size = New System.Drawing.Size(314, 15)
        Panel32.TabIndex = 462
        '
        'LBalancepoint
        '
        LBalancepoint.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LBalancepoint.Appearance.ForeColor = System.Drawing.Color.Brown
        LBalancepoint.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        LBalancepoint.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LBalancepoint.Dock = System.Windows.Forms.DockStyle.Fill
        LBalancepoint.Location = New System.Drawing.Point(243, 0)
        LBalancepoint.Name = "LBalancepoint"
        LBalancepoint.Size = New System.Drawing.Size(71, 15)
        LBalancepoint.TabIndex = 80
        LBalancepoint.Text = "0.00"
        '
        'Label13
        '
        Label13.Appearance.ForeColor = System.Drawing.Color.Black
        Label13.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Label13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Label13.Dock = System.Windows.Forms.DockStyle.Left
        Label13.Location = New System.Drawing.Point(194, 0)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(49, 15)
        Label13.TabIndex = 79
        Label13.Text = "Balance:"
        '
        'LCurrentpoints
        '
        LCurrentpoints.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LCurrentpoints.Appearance.ForeColor = System.Drawing.Color.Black
        LCurrentpoints.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        LCurrentpoints.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LCurrentpoints.Dock = System.Windows.Forms.DockStyle.Left
        LCurrentpoints.Location = New System.Drawing.Point(131, 0)
        LCurrentpoints.Name = "LCurrentpoints"
        LCurrentpoints.Size = New System.Drawing.Size(63, 15)
        LCurrentpoints.TabIndex = 77
        LCurrentpoints.Text = "0.00"
        '
        'Label1
        '
        Label1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.Appearance.ForeColor = System.Drawing.Color.Black
        Label1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Label1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Label1.Dock = System.Windows.Forms.DockStyle.Left
        Label1.Location = New System.Drawing.Point(103, 0)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(28, 15)
        Label1.TabIndex = 71
        Label1.Text = "Cur:"
        '
        'LOldpoints
        '
        LOldpoints.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LOldpoints.Appearance.ForeColor = System.Drawing.Color.Black
        LOldpoints.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        LOldpoints.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LOldpoints.Dock = System.Windows.Forms.DockStyle.Left
        LOldpoints.Location = New System.Drawing.Point(54, 0)
        LOldpoints.Name = "LOldpoints"
        LOldpoints.Size = New System.Drawing.Size(49, 15)
        LOldpoints.TabIndex = 70
        LOldpoints.Text = "0.00"
        '
        'Label65
        '
        Label65.Appearance.ForeColor = System.Drawing.Color.Black
        Label65.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Label65.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Label65.Dock = System.Windows.Forms.DockStyle.Left
        Label65.Location = New System.Drawing.Point(0, 0)
        Label65.Name = "Label65"
        Label65.Size = New System.Drawing.Size(54, 15)
        Label65.TabIndex = 69
        Label65.Text = "Point Old:"
        '
        'Label66
        '
        Label66.Appearance.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Label66.Appearance.ForeColor = System.Drawing.Color.White
        Label66.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Label66.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Label66.Dock = System.Windows.Forms.DockStyle.Fill
        Label66.Location = New System.Drawing.Point(0, 0)
        Label66.Name = "Label66"
        Label66.Size = New System.Drawing.Size(314, 15)
        Label66.TabIndex = 56
        '
        'LAddress2
        '
        LAddress2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Italic)
        LAddress2.Appearance.ForeColor = System.Drawing.Color.Black
        LAddress2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        LAddress2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LAddress2.Dock = System.Windows.Forms.DockStyle.Top
        LAddress2.Location = New System.Drawing.Point(2, 38)
        LAddress2.Name = "LAddress2"
        LAddress2.Size = New System.Drawing.Size(314, 15)
        LAddress2.TabIndex = 461
        '
        'LAddress1
        '
        LAddress1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Italic)
        LAddress1.Appearance.ForeColor = System.Drawing.Color.Black
        LAddress1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        LAddress1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LAddress1.Dock = System.Windows.Forms.DockStyle.Top
        LAddress1.Location = New System.Drawing.Point(2, 23)
        LAddress1.Name = "LAddress1"
        LAddress1.Size = New System.Drawing.Size(314, 15)
        LAddress1.TabIndex = 460
        '
        'BGroup
        '
        BGroup.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BGroup.AppearanceCaption.ForeColor = System.Drawing.Color.Blue
        BGroup.AppearanceCaption.Options.UseFont = True
        BGroup.AppearanceCaption.Options.UseForeColor = True
        BGroup.AppearanceCaption.Options.UseTextOptions = True
        BGroup.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        BGroup.Controls.Add(LRefund)
        BGroup.Dock = System.Windows.Forms.DockStyle.Bottom
        BGroup.Location = New System.Drawing.Point(0, 457)
        BGroup.Name = "BGroup"
        BGroup.Size = New System.Drawing.Size(318, 47)
        BGroup.TabIndex = 179
        BGroup.Text = "Balance"
        '
        'LRefund
        '
        LRefund.Appearance.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold)
        LRefund.Appearance.ForeColor = System.Drawing.Color.Blue
        LRefund.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LRefund.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LRefund.Dock = System.Windows.Forms.DockStyle.Fill
        LRefund.Location = New System.Drawing.Point(2, 23)
        LRefund.Name = "LRefund"
        LRefund.Size = New System.Drawing.Size(314, 22)
        LRefund.TabIndex = 90
        LRefund.Text = "0.00"
        '
        'GroupControl3
        '
        GroupControl3.Appearance.Options.UseTextOptions = True
    End Sub


End Class
