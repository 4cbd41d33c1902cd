Partial Class Agency_GENERALOPTION
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Agency_GENERALOPTION))
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(0, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(180, 22)
        Me.Label52.TabIndex = 6
        Me.Label52.Text = "GSTPURCHASE"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel149
        '
        Me.Panel149.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel149.Controls.Add(Me.BTN_SHORTNAME_BARCODE_MIDDLE_SEARCH)
        Me.Panel149.Controls.Add(Me.CHK_SHORTNAME_BARCODE_MIDDLE_SEARCH)
        Me.Panel149.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel149.Location = New System.Drawing.Point(3, 231)
        Me.Panel149.Name = "Panel149"
        Me.Panel149.Size = New System.Drawing.Size(1134, 24)
        Me.Panel149.TabIndex = 32
        '
        'BTN_SHORTNAME_BARCODE_MIDDLE_SEARCH
        '
        Me.BTN_SHORTNAME_BARCODE_MIDDLE_SEARCH.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_SHORTNAME_BARCODE_MIDDLE_SEARCH.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_SHORTNAME_BARCODE_MIDDLE_SEARCH.FlatAppearance.BorderSize = 0
        Me.BTN_SHORTNAME_BARCODE_MIDDLE_SEARCH.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_SHORTNAME_BARCODE_MIDDLE_SEARCH.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_SHORTNAME_BARCODE_MIDDLE_SEARCH.ForeColor = System.Drawing.Color.Navy
        Me.BTN_SHORTNAME_BARCODE_MIDDLE_SEARCH.Location = New System.Drawing.Point(1075, 0)
        Me.BTN_SHORTNAME_BARCODE_MIDDLE_SEARCH.Name = "BTN_SHORTNAME_BARCODE_MIDDLE_SEARCH"
        Me.BTN_SHORTNAME_BARCODE_MIDDLE_SEARCH.Size = New System.Drawing.Size(57, 22)
        Me.BTN_SHORTNAME_BARCODE_MIDDLE_SEARCH.TabIndex = 11
        Me.BTN_SHORTNAME_BARCODE_MIDDLE_SEARCH.Text = "OK"
        Me.BTN_SHORTNAME_BARCODE_MIDDLE_SEARCH.UseVisualStyleBackColor = False
        '
        'CHK_SHORTNAME_BARCODE_MIDDLE_SEARCH
        '
        Me.CHK_SHORTNAME_BARCODE_MIDDLE_SEARCH.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_SHORTNAME_BARCODE_MIDDLE_SEARCH.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_SHORTNAME_BARCODE_MIDDLE_SEARCH.Location = New System.Drawing.Point(0, 0)
        Me.CHK_SHORTNAME_BARCODE_MIDDLE_SEARCH.Name = "CHK_SHORTNAME_BARCODE_MIDDLE_SEARCH"
        Me.CHK_SHORTNAME_BARCODE_MIDDLE_SEARCH.Size = New System.Drawing.Size(355, 22)
        Me.CHK_SHORTNAME_BARCODE_MIDDLE_SEARCH.TabIndex = 9
        Me.CHK_SHORTNAME_BARCODE_MIDDLE_SEARCH.Text = "SHORTNAME_BARCODE_MIDDLE_SEARCH"
        Me.CHK_SHORTNAME_BARCODE_MIDDLE_SEARCH.UseVisualStyleBackColor = True
        '
        'Panel142
        '
        Me.Panel142.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel142.Controls.Add(Me.BTN_SHORTNAME_BARCODE_FIRST_SEARCH)
        Me.Panel142.Controls.Add(Me.CHK_SHORTNAME_BARCODE_FIRST_SEARCH)
        Me.Panel142.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel142.Location = New System.Drawing.Point(3, 207)
        Me.Panel142.Name = "Panel142"
        Me.Panel142.Size = New System.Drawing.Size(1134, 24)
        Me.Panel142.TabIndex = 31
        '
        'BTN_SHORTNAME_BARCODE_FIRST_SEARCH
        '
        Me.BTN_SHORTNAME_BARCODE_FIRST_SEARCH.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_SHORTNAME_BARCODE_FIRST_SEARCH.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_SHORTNAME_BARCODE_FIRST_SEARCH.FlatAppearance.BorderSize = 0
        Me.BTN_SHORTNAME_BARCODE_FIRST_SEARCH.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_SHORTNAME_BARCODE_FIRST_SEARCH.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_SHORTNAME_BARCODE_FIRST_SEARCH.ForeColor = System.Drawing.Color.Navy
        Me.BTN_SHORTNAME_BARCODE_FIRST_SEARCH.Location = New System.Drawing.Point(1075, 0)
        Me.BTN_SHORTNAME_BARCODE_FIRST_SEARCH.Name = "BTN_SHORTNAME_BARCODE_FIRST_SEARCH"
        Me.BTN_SHORTNAME_BARCODE_FIRST_SEARCH.Size = New System.Drawing.Size(57, 22)
        Me.BTN_SHORTNAME_BARCODE_FIRST_SEARCH.TabIndex = 11
        Me.BTN_SHORTNAME_BARCODE_FIRST_SEARCH.Text = "OK"
        Me.BTN_SHORTNAME_BARCODE_FIRST_SEARCH.UseVisualStyleBackColor = False
        '
        'CHK_SHORTNAME_BARCODE_FIRST_SEARCH
        '
        Me.CHK_SHORTNAME_BARCODE_FIRST_SEARCH.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_SHORTNAME_BARCODE_FIRST_SEARCH.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_SHORTNAME_BARCODE_FIRST_SEARCH.Location = New System.Drawing.Point(0, 0)
        Me.CHK_SHORTNAME_BARCODE_FIRST_SEARCH.Name = "CHK_SHORTNAME_BARCODE_FIRST_SEARCH"
        Me.CHK_SHORTNAME_BARCODE_FIRST_SEARCH.Size = New System.Drawing.Size(355, 22)
        Me.CHK_SHORTNAME_BARCODE_FIRST_SEARCH.TabIndex = 9
        Me.CHK_SHORTNAME_BARCODE_FIRST_SEARCH.Text = "SHORTNAME_BARCODE_FIRST_SEARCH"
        Me.CHK_SHORTNAME_BARCODE_FIRST_SEARCH.UseVisualStyleBackColor = True
        '
        'Panel110
        '
        Me.Panel110.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel110.Controls.Add(Me.BTN_PURCHASEZEROQTY)
        Me.Panel110.Controls.Add(Me.CHK_PURCHASEZEROQTY)
        Me.Panel110.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel110.Location = New System.Drawing.Point(3, 183)
        Me.Panel110.Name = "Panel110"
        Me.Panel110.Size = New System.Drawing.Size(1134, 24)
        Me.Panel110.TabIndex = 30
        '
        'BTN_PURCHASEZEROQTY
        '
        Me.BTN_PURCHASEZEROQTY.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_PURCHASEZEROQTY.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_PURCHASEZEROQTY.FlatAppearance.BorderSize = 0
        Me.BTN_PURCHASEZEROQTY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_PURCHASEZEROQTY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_PURCHASEZEROQTY.ForeColor = System.Drawing.Color.Navy
        Me.BTN_PURCHASEZEROQTY.Location = New System.Drawing.Point(1075, 0)
        Me.BTN_PURCHASEZEROQTY.Name = "BTN_PURCHASEZEROQTY"
        Me.BTN_PURCHASEZEROQTY.Size = New System.Drawing.Size(57, 22)
        Me.BTN_PURCHASEZEROQTY.TabIndex = 11
        Me.BTN_PURCHASEZEROQTY.Text = "OK"
        Me.BTN_PURCHASEZEROQTY.UseVisualStyleBackColor = False
        '
        'CHK_PURCHASEZEROQTY
        '
        Me.CHK_PURCHASEZEROQTY.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_PURCHASEZEROQTY.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_PURCHASEZEROQTY.Location = New System.Drawing.Point(0, 0)
        Me.CHK_PURCHASEZEROQTY.Name = "CHK_PURCHASEZEROQTY"
        Me.CHK_PURCHASEZEROQTY.Size = New System.Drawing.Size(355, 22)
        Me.CHK_PURCHASEZEROQTY.TabIndex = 9
        Me.CHK_PURCHASEZEROQTY.Text = "ZEROQTY"
        Me.CHK_PURCHASEZEROQTY.UseVisualStyleBackColor = True
        '
        'Panel83
        '
        Me.Panel83.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel83.Controls.Add(Me.BTN_PURCHASEGROUPGRANDONLY)
        Me.Panel83.Controls.Add(Me.CHK_PURCHASEGROUPGRANDONLY)
        Me.Panel83.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel83.Location = New System.Drawing.Point(3, 159)
        Me.Panel83.Name = "Panel83"
        Me.Panel83.Size = New System.Drawing.Size(1134, 24)
        Me.Panel83.TabIndex = 29
        '
        'BTN_PURCHASEGROUPGRANDONLY
        '
        Me.BTN_PURCHASEGROUPGRANDONLY.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_PURCHASEGROUPGRANDONLY.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_PURCHASEGROUPGRANDONLY.FlatAppearance.BorderSize = 0
        Me.BTN_PURCHASEGROUPGRANDONLY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_PURCHASEGROUPGRANDONLY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_PURCHASEGROUPGRANDONLY.ForeColor = System.Drawing.Color.Navy
        Me.BTN_PURCHASEGROUPGRANDONLY.Location = New System.Drawing.Point(1075, 0)
        Me.BTN_PURCHASEGROUPGRANDONLY.Name = "BTN_PURCHASEGROUPGRANDONLY"
        Me.BTN_PURCHASEGROUPGRANDONLY.Size = New System.Drawing.Size(57, 22)
        Me.BTN_PURCHASEGROUPGRANDONLY.TabIndex = 11
        Me.BTN_PURCHASEGROUPGRANDONLY.Text = "OK"
        Me.BTN_PURCHASEGROUPGRANDONLY.UseVisualStyleBackColor = False
        '
        'CHK_PURCHASEGROUPGRANDONLY
        '
        Me.CHK_PURCHASEGROUPGRANDONLY.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_PURCHASEGROUPGRANDONLY.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_PURCHASEGROUPGRANDONLY.Location = New System.Drawing.Point(0, 0)
        Me.CHK_PURCHASEGROUPGRANDONLY.Name = "CHK_PURCHASEGROUPGRANDONLY"
        Me.CHK_PURCHASEGROUPGRANDONLY.Size = New System.Drawing.Size(355, 22)
        Me.CHK_PURCHASEGROUPGRANDONLY.TabIndex = 9
        Me.CHK_PURCHASEGROUPGRANDONLY.Text = "GROUPGRANDONLY"
        Me.CHK_PURCHASEGROUPGRANDONLY.UseVisualStyleBackColor = True
        '
        'Panel75
        '
        Me.Panel75.Controls.Add(Me.Panel76)
        Me.Panel75.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel75.Location = New System.Drawing.Point(3, 131)
        Me.Panel75.Name = "Panel75"
        Me.Panel75.Size = New System.Drawing.Size(1134, 28)
        Me.Panel75.TabIndex = 28
        '
        'Panel76
        '
        Me.Panel76.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel76.Controls.Add(Me.BTN_PURCHASE_EST_NETAMOUNT)
        Me.Panel76.Controls.Add(Me.CHK_PURCHASE_EST_NETAMOUNT)
        Me.Panel76.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel76.Location = New System.Drawing.Point(0, 0)
        Me.Panel76.Name = "Panel76"
        Me.Panel76.Size = New System.Drawing.Size(1134, 24)
        Me.Panel76.TabIndex = 6
        '
        'BTN_PURCHASE_EST_NETAMOUNT
        '
        Me.BTN_PURCHASE_EST_NETAMOUNT.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_PURCHASE_EST_NETAMOUNT.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_PURCHASE_EST_NETAMOUNT.FlatAppearance.BorderSize = 0
        Me.BTN_PURCHASE_EST_NETAMOUNT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_PURCHASE_EST_NETAMOUNT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_PURCHASE_EST_NETAMOUNT.ForeColor = System.Drawing.Color.Navy
        Me.BTN_PURCHASE_EST_NETAMOUNT.Location = New System.Drawing.Point(1075, 0)
        Me.BTN_PURCHASE_EST_NETAMOUNT.Name = "BTN_PURCHASE_EST_NETAMOUNT"
        Me.BTN_PURCHASE_EST_NETAMOUNT.Size = New System.Drawing.Size(57, 22)
        Me.BTN_PURCHASE_EST_NETAMOUNT.TabIndex = 11
        Me.BTN_PURCHASE_EST_NETAMOUNT.Text = "OK"
        Me.BTN_PURCHASE_EST_NETAMOUNT.UseVisualStyleBackColor = False
        '
        'CHK_PURCHASE_EST_NETAMOUNT
        '
        Me.CHK_PURCHASE_EST_NETAMOUNT.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_PURCHASE_EST_NETAMOUNT.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_PURCHASE_EST_NETAMOUNT.Location = New System.Drawing.Point(0, 0)
        Me.CHK_PURCHASE_EST_NETAMOUNT.Name = "CHK_PURCHASE_EST_NETAMOUNT"
        Me.CHK_PURCHASE_EST_NETAMOUNT.Size = New System.Drawing.Size(355, 22)
        Me.CHK_PURCHASE_EST_NETAMOUNT.TabIndex = 9
        Me.CHK_PURCHASE_EST_NETAMOUNT.Text = "PURCHASE_EST_NETAMOUNT"
        Me.CHK_PURCHASE_EST_NETAMOUNT.UseVisualStyleBackColor = True
        '
        'Panel59
        '
        Me.Panel59.Controls.Add(Me.Panel60)
        Me.Panel59.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel59.Location = New System.Drawing.Point(3, 103)
        Me.Panel59.Name = "Panel59"
        Me.Panel59.Size = New System.Drawing.Size(1134, 28)
        Me.Panel59.TabIndex = 27
        '
        'Panel60
        '
        Me.Panel60.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel60.Controls.Add(Me.BTN_PURCHASE_MANUAL_VNO)
        Me.Panel60.Controls.Add(Me.CHK_PURCHASE_MANUAL_VNO)
        Me.Panel60.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel60.Location = New System.Drawing.Point(0, 0)
        Me.Panel60.Name = "Panel60"
        Me.Panel60.Size = New System.Drawing.Size(1134, 24)
        Me.Panel60.TabIndex = 6
        '
        'BTN_PURCHASE_MANUAL_VNO
        '
        Me.BTN_PURCHASE_MANUAL_VNO.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_PURCHASE_MANUAL_VNO.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_PURCHASE_MANUAL_VNO.FlatAppearance.BorderSize = 0
        Me.BTN_PURCHASE_MANUAL_VNO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_PURCHASE_MANUAL_VNO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_PURCHASE_MANUAL_VNO.ForeColor = System.Drawing.Color.Navy
        Me.BTN_PURCHASE_MANUAL_VNO.Location = New System.Drawing.Point(1075, 0)
        Me.BTN_PURCHASE_MANUAL_VNO.Name = "BTN_PURCHASE_MANUAL_VNO"
        Me.BTN_PURCHASE_MANUAL_VNO.Size = New System.Drawing.Size(57, 22)
        Me.BTN_PURCHASE_MANUAL_VNO.TabIndex = 11
        Me.BTN_PURCHASE_MANUAL_VNO.Text = "OK"
        Me.BTN_PURCHASE_MANUAL_VNO.UseVisualStyleBackColor = False
        '
        'CHK_PURCHASE_MANUAL_VNO
        '
        Me.CHK_PURCHASE_MANUAL_VNO.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_PURCHASE_MANUAL_VNO.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_PURCHASE_MANUAL_VNO.Location = New System.Drawing.Point(0, 0)
        Me.CHK_PURCHASE_MANUAL_VNO.Name = "CHK_PURCHASE_MANUAL_VNO"
        Me.CHK_PURCHASE_MANUAL_VNO.Size = New System.Drawing.Size(355, 22)
        Me.CHK_PURCHASE_MANUAL_VNO.TabIndex = 9
        Me.CHK_PURCHASE_MANUAL_VNO.Text = "PURCHASE_MANUAL_VNO"
        Me.CHK_PURCHASE_MANUAL_VNO.UseVisualStyleBackColor = True
        '
        'Panel16
        '
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel16.Controls.Add(Me.BTN_PURCHASECASHDIALOG)
        Me.Panel16.Controls.Add(Me.CHK_PURCHASECASHDIALOG)
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel16.Location = New System.Drawing.Point(3, 79)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(1134, 24)
        Me.Panel16.TabIndex = 26
        '
        'BTN_PURCHASECASHDIALOG
        '
        Me.BTN_PURCHASECASHDIALOG.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_PURCHASECASHDIALOG.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_PURCHASECASHDIALOG.FlatAppearance.BorderSize = 0
        Me.BTN_PURCHASECASHDIALOG.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_PURCHASECASHDIALOG.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_PURCHASECASHDIALOG.ForeColor = System.Drawing.Color.Navy
        Me.BTN_PURCHASECASHDIALOG.Location = New System.Drawing.Point(1075, 0)
        Me.BTN_PURCHASECASHDIALOG.Name = "BTN_PURCHASECASHDIALOG"
        Me.BTN_PURCHASECASHDIALOG.Size = New System.Drawing.Size(57, 22)
        Me.BTN_PURCHASECASHDIALOG.TabIndex = 11
        Me.BTN_PURCHASECASHDIALOG.Text = "OK"
        Me.BTN_PURCHASECASHDIALOG.UseVisualStyleBackColor = False
        '
        'CHK_PURCHASECASHDIALOG
        '
        Me.CHK_PURCHASECASHDIALOG.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_PURCHASECASHDIALOG.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_PURCHASECASHDIALOG.Location = New System.Drawing.Point(0, 0)
        Me.CHK_PURCHASECASHDIALOG.Name = "CHK_PURCHASECASHDIALOG"
        Me.CHK_PURCHASECASHDIALOG.Size = New System.Drawing.Size(355, 22)
        Me.CHK_PURCHASECASHDIALOG.TabIndex = 9
        Me.CHK_PURCHASECASHDIALOG.Text = "PURCHASE CASH DIALOG"
        Me.CHK_PURCHASECASHDIALOG.UseVisualStyleBackColor = True
        '
        'Panel21
        '
        Me.Panel21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel21.Controls.Add(Me.BTN_AFTER_PURCHASE_DIRECT_BARCODE_FOCUS)
        Me.Panel21.Controls.Add(Me.CHK_AFTER_PURCHASE_DIRECT_BARCODE_FOCUS)
        Me.Panel21.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel21.Location = New System.Drawing.Point(3, 55)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(1134, 24)
        Me.Panel21.TabIndex = 25
        '
        'BTN_AFTER_PURCHASE_DIRECT_BARCODE_FOCUS
        '
        Me.BTN_AFTER_PURCHASE_DIRECT_BARCODE_FOCUS.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_AFTER_PURCHASE_DIRECT_BARCODE_FOCUS.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_AFTER_PURCHASE_DIRECT_BARCODE_FOCUS.FlatAppearance.BorderSize = 0
        Me.BTN_AFTER_PURCHASE_DIRECT_BARCODE_FOCUS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_AFTER_PURCHASE_DIRECT_BARCODE_FOCUS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_AFTER_PURCHASE_DIRECT_BARCODE_FOCUS.ForeColor = System.Drawing.Color.Navy
        Me.BTN_AFTER_PURCHASE_DIRECT_BARCODE_FOCUS.Location = New System.Drawing.Point(1075, 0)
        Me.BTN_AFTER_PURCHASE_DIRECT_BARCODE_FOCUS.Name = "BTN_AFTER_PURCHASE_DIRECT_BARCODE_FOCUS"
        Me.BTN_AFTER_PURCHASE_DIRECT_BARCODE_FOCUS.Size = New System.Drawing.Size(57, 22)
        Me.BTN_AFTER_PURCHASE_DIRECT_BARCODE_FOCUS.TabIndex = 11
        Me.BTN_AFTER_PURCHASE_DIRECT_BARCODE_FOCUS.Text = "OK"
        Me.BTN_AFTER_PURCHASE_DIRECT_BARCODE_FOCUS.UseVisualStyleBackColor = False
        '
        'CHK_AFTER_PURCHASE_DIRECT_BARCODE_FOCUS
        '
        Me.CHK_AFTER_PURCHASE_DIRECT_BARCODE_FOCUS.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_AFTER_PURCHASE_DIRECT_BARCODE_FOCUS.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_AFTER_PURCHASE_DIRECT_BARCODE_FOCUS.Location = New System.Drawing.Point(0, 0)
        Me.CHK_AFTER_PURCHASE_DIRECT_BARCODE_FOCUS.Name = "CHK_AFTER_PURCHASE_DIRECT_BARCODE_FOCUS"
        Me.CHK_AFTER_PURCHASE_DIRECT_BARCODE_FOCUS.Size = New System.Drawing.Size(355, 22)
        Me.CHK_AFTER_PURCHASE_DIRECT_BARCODE_FOCUS.TabIndex = 9
        Me.CHK_AFTER_PURCHASE_DIRECT_BARCODE_FOCUS.Text = "AFTER_PURCHASE_DIRECT_BARCODE_FOCUS"
        Me.CHK_AFTER_PURCHASE_DIRECT_BARCODE_FOCUS.UseVisualStyleBackColor = True
        '
        'Panel25
        '
        Me.Panel25.Controls.Add(Me.Panel26)
        Me.Panel25.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel25.Location = New System.Drawing.Point(3, 27)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(1134, 28)
        Me.Panel25.TabIndex = 22
        '
        'Panel26
        '
        Me.Panel26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel26.Controls.Add(Me.BTN_AFTER_PURCHASE_HEADER_CLEAR)
        Me.Panel26.Controls.Add(Me.CHK_AFTER_PURCHASE_HEADER_CLEAR)
        Me.Panel26.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel26.Location = New System.Drawing.Point(0, 0)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(1134, 24)
        Me.Panel26.TabIndex = 16
        '
        'BTN_AFTER_PURCHASE_HEADER_CLEAR
        '
        Me.BTN_AFTER_PURCHASE_HEADER_CLEAR.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_AFTER_PURCHASE_HEADER_CLEAR.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_AFTER_PURCHASE_HEADER_CLEAR.FlatAppearance.BorderSize = 0
        Me.BTN_AFTER_PURCHASE_HEADER_CLEAR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_AFTER_PURCHASE_HEADER_CLEAR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_AFTER_PURCHASE_HEADER_CLEAR.ForeColor = System.Drawing.Color.Navy
        Me.BTN_AFTER_PURCHASE_HEADER_CLEAR.Location = New System.Drawing.Point(1075, 0)
        Me.BTN_AFTER_PURCHASE_HEADER_CLEAR.Name = "BTN_AFTER_PURCHASE_HEADER_CLEAR"
        Me.BTN_AFTER_PURCHASE_HEADER_CLEAR.Size = New System.Drawing.Size(57, 22)
        Me.BTN_AFTER_PURCHASE_HEADER_CLEAR.TabIndex = 11
        Me.BTN_AFTER_PURCHASE_HEADER_CLEAR.Text = "OK"
        Me.BTN_AFTER_PURCHASE_HEADER_CLEAR.UseVisualStyleBackColor = False
        '
        'CHK_AFTER_PURCHASE_HEADER_CLEAR
        '
        Me.CHK_AFTER_PURCHASE_HEADER_CLEAR.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_AFTER_PURCHASE_HEADER_CLEAR.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_AFTER_PURCHASE_HEADER_CLEAR.Location = New System.Drawing.Point(0, 0)
        Me.CHK_AFTER_PURCHASE_HEADER_CLEAR.Name = "CHK_AFTER_PURCHASE_HEADER_CLEAR"
        Me.CHK_AFTER_PURCHASE_HEADER_CLEAR.Size = New System.Drawing.Size(355, 22)
        Me.CHK_AFTER_PURCHASE_HEADER_CLEAR.TabIndex = 9
        Me.CHK_AFTER_PURCHASE_HEADER_CLEAR.Text = "AFTER_PURCHASE_HEADER_CLEAR"
        Me.CHK_AFTER_PURCHASE_HEADER_CLEAR.UseVisualStyleBackColor = True
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.CMB_PRODUCTSEARCH)
        Me.Panel8.Controls.Add(Me.BTN_PRODUCTSEARCH)
        Me.Panel8.Controls.Add(Me.Label3)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(3, 3)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(1134, 24)
        Me.Panel8.TabIndex = 5
        '
        'CMB_PRODUCTSEARCH
        '
        Me.CMB_PRODUCTSEARCH.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CMB_PRODUCTSEARCH.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_PRODUCTSEARCH.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CMB_PRODUCTSEARCH.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMB_PRODUCTSEARCH.FormattingEnabled = True
        Me.CMB_PRODUCTSEARCH.Items.AddRange(New Object() {"ALL", "SUPPLIER"})
        Me.CMB_PRODUCTSEARCH.Location = New System.Drawing.Point(180, 0)
        Me.CMB_PRODUCTSEARCH.Name = "CMB_PRODUCTSEARCH"
        Me.CMB_PRODUCTSEARCH.Size = New System.Drawing.Size(895, 24)
        Me.CMB_PRODUCTSEARCH.TabIndex = 9
        '
        'BTN_PRODUCTSEARCH
        '
        Me.BTN_PRODUCTSEARCH.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_PRODUCTSEARCH.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_PRODUCTSEARCH.FlatAppearance.BorderSize = 0
        Me.BTN_PRODUCTSEARCH.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_PRODUCTSEARCH.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_PRODUCTSEARCH.ForeColor = System.Drawing.Color.Navy
        Me.BTN_PRODUCTSEARCH.Location = New System.Drawing.Point(1075, 0)
        Me.BTN_PRODUCTSEARCH.Name = "BTN_PRODUCTSEARCH"
        Me.BTN_PRODUCTSEARCH.Size = New System.Drawing.Size(57, 22)
        Me.BTN_PRODUCTSEARCH.TabIndex = 8
        Me.BTN_PRODUCTSEARCH.Text = "OK"
        Me.BTN_PRODUCTSEARCH.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(180, 22)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "PRODUCT SEARCH"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Panel185)
        Me.TabPage4.Controls.Add(Me.GroupControl1)
        Me.TabPage4.Controls.Add(Me.Panel157)
        Me.TabPage4.Controls.Add(Me.Panel155)
        Me.TabPage4.Controls.Add(Me.Panel141)
        Me.TabPage4.Controls.Add(Me.Panel138)
        Me.TabPage4.Controls.Add(Me.Panel136)
        Me.TabPage4.Controls.Add(Me.Panel135)
        Me.TabPage4.Controls.Add(Me.Panel134)
        Me.TabPage4.Location = New System.Drawing.Point(4, 24)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(1140, 721)
        Me.TabPage4.TabIndex = 7
        Me.TabPage4.Text = "User"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Panel185
        '
        Me.Panel185.BackColor = System.Drawing.SystemColors.Control
        Me.Panel185.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel185.Controls.Add(Me.CMB_CASHIER_HIDE)
        Me.Panel185.Controls.Add(Me.LAD)
        Me.Panel185.Controls.Add(Me.BTN_CASHIER_HIDE)
        Me.Panel185.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel185.ForeColor = System.Drawing.Color.Coral
        Me.Panel185.Location = New System.Drawing.Point(3, 171)
        Me.Panel185.Name = "Panel185"
        Me.Panel185.Size = New System.Drawing.Size(1134, 24)
        Me.Panel185.TabIndex = 59
        '
        'CMB_CASHIER_HIDE
        '
        Me.CMB_CASHIER_HIDE.Dock = System.Windows.Forms.DockStyle.Right
        Me.CMB_CASHIER_HIDE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CMB_CASHIER_HIDE.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMB_CASHIER_HIDE.FormattingEnabled = True
        Me.CMB_CASHIER_HIDE.Items.AddRange(New Object() {"DASHBOARD+SI_LCOST+SI_REPRINT+SI_PRINT"})
        Me.CMB_CASHIER_HIDE.Location = New System.Drawing.Point(300, 0)
        Me.CMB_CASHIER_HIDE.Name = "CMB_CASHIER_HIDE"
        Me.CMB_CASHIER_HIDE.Size = New System.Drawing.Size(775, 24)
        Me.CMB_CASHIER_HIDE.TabIndex = 13
        '
        'LAD
        '
        Me.LAD.Dock = System.Windows.Forms.DockStyle.Left
        Me.LAD.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LAD.Location = New System.Drawing.Point(0, 0)
        Me.LAD.Name = "LAD"
        Me.LAD.Size = New System.Drawing.Size(177, 22)
        Me.LAD.TabIndex = 12
        Me.LAD.Text = "Cashier_Hide"
        Me.LAD.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_CASHIER_HIDE
        '
        Me.BTN_CASHIER_HIDE.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_CASHIER_HIDE.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_CASHIER_HIDE.FlatAppearance.BorderSize = 0
        Me.BTN_CASHIER_HIDE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_CASHIER_HIDE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_CASHIER_HIDE.ForeColor = System.Drawing.Color.Navy
        Me.BTN_CASHIER_HIDE.Location = New System.Drawing.Point(1075, 0)
        Me.BTN_CASHIER_HIDE.Name = "BTN_CASHIER_HIDE"
        Me.BTN_CASHIER_HIDE.Size = New System.Drawing.Size(57, 22)
        Me.BTN_CASHIER_HIDE.TabIndex = 11
        Me.BTN_CASHIER_HIDE.Text = "OK"
        Me.BTN_CASHIER_HIDE.UseVisualStyleBackColor = False
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.Panel203)
        Me.GroupControl1.Controls.Add(Me.Panel198)
        Me.GroupControl1.Controls.Add(Me.Panel193)
        Me.GroupControl1.Controls.Add(Me.Panel196)
        Me.GroupControl1.Controls.Add(Me.PanelControl1)
        Me.GroupControl1.Location = New System.Drawing.Point(8, 202)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1128, 315)
        Me.GroupControl1.TabIndex = 37
        Me.GroupControl1.Text = "User Rights"
        '
        'Panel203
        '
        Me.Panel203.BackColor = System.Drawing.SystemColors.Control
        Me.Panel203.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel203.Controls.Add(Me.CMB_PRODUCT_OPTION)
        Me.Panel203.Controls.Add(Me.Label56)
        Me.Panel203.Controls.Add(Me.BTN_PRODUCT_OPTION)
        Me.Panel203.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel203.ForeColor = System.Drawing.Color.Coral
        Me.Panel203.Location = New System.Drawing.Point(2, 120)
        Me.Panel203.Name = "Panel203"
        Me.Panel203.Size = New System.Drawing.Size(1124, 24)
        Me.Panel203.TabIndex = 85
        '
        'CMB_PRODUCT_OPTION
        '
        Me.CMB_PRODUCT_OPTION.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CMB_PRODUCT_OPTION.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CMB_PRODUCT_OPTION.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMB_PRODUCT_OPTION.FormattingEnabled = True
        Me.CMB_PRODUCT_OPTION.Items.AddRange(New Object() {"CHANGE BARCODE ACTIVE"})
        Me.CMB_PRODUCT_OPTION.Location = New System.Drawing.Point(177, 0)
        Me.CMB_PRODUCT_OPTION.Name = "CMB_PRODUCT_OPTION"
        Me.CMB_PRODUCT_OPTION.Size = New System.Drawing.Size(888, 24)
        Me.CMB_PRODUCT_OPTION.TabIndex = 14
        '
        'Label56
        '
        Me.Label56.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label56.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(0, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(177, 22)
        Me.Label56.TabIndex = 12
        Me.Label56.Text = "Product Option"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_PRODUCT_OPTION
        '
        Me.BTN_PRODUCT_OPTION.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_PRODUCT_OPTION.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_PRODUCT_OPTION.FlatAppearance.BorderSize = 0
        Me.BTN_PRODUCT_OPTION.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_PRODUCT_OPTION.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_PRODUCT_OPTION.ForeColor = System.Drawing.Color.Navy
        Me.BTN_PRODUCT_OPTION.Location = New System.Drawing.Point(1065, 0)
        Me.BTN_PRODUCT_OPTION.Name = "BTN_PRODUCT_OPTION"
        Me.BTN_PRODUCT_OPTION.Size = New System.Drawing.Size(57, 22)
        Me.BTN_PRODUCT_OPTION.TabIndex = 11
        Me.BTN_PRODUCT_OPTION.Text = "OK"
        Me.BTN_PRODUCT_OPTION.UseVisualStyleBackColor = False
        '
        'Panel198
        '
        Me.Panel198.BackColor = System.Drawing.SystemColors.Control
        Me.Panel198.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel198.Controls.Add(Me.CMB_DASHBOARD_HIDE)
        Me.Panel198.Controls.Add(Me.Label54)
        Me.Panel198.Controls.Add(Me.BTN_DASHBOARD_HIDE)
        Me.Panel198.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel198.ForeColor = System.Drawing.Color.Coral
        Me.Panel198.Location = New System.Drawing.Point(2, 96)
        Me.Panel198.Name = "Panel198"
        Me.Panel198.Size = New System.Drawing.Size(1124, 24)
        Me.Panel198.TabIndex = 84
        '
        'CMB_DASHBOARD_HIDE
        '
        Me.CMB_DASHBOARD_HIDE.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CMB_DASHBOARD_HIDE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CMB_DASHBOARD_HIDE.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMB_DASHBOARD_HIDE.FormattingEnabled = True
        Me.CMB_DASHBOARD_HIDE.Items.AddRange(New Object() {resources.GetString("CMB_DASHBOARD_HIDE.Items")})
        Me.CMB_DASHBOARD_HIDE.Location = New System.Drawing.Point(177, 0)
        Me.CMB_DASHBOARD_HIDE.Name = "CMB_DASHBOARD_HIDE"
        Me.CMB_DASHBOARD_HIDE.Size = New System.Drawing.Size(888, 24)
        Me.CMB_DASHBOARD_HIDE.TabIndex = 14
        '
        'Label54
        '
        Me.Label54.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label54.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(0, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(177, 22)
        Me.Label54.TabIndex = 12
        Me.Label54.Text = "Dashboard Hide"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_DASHBOARD_HIDE
        '
        Me.BTN_DASHBOARD_HIDE.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_DASHBOARD_HIDE.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_DASHBOARD_HIDE.FlatAppearance.BorderSize = 0
        Me.BTN_DASHBOARD_HIDE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_DASHBOARD_HIDE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_DASHBOARD_HIDE.ForeColor = System.Drawing.Color.Navy
        Me.BTN_DASHBOARD_HIDE.Location = New System.Drawing.Point(1065, 0)
        Me.BTN_DASHBOARD_HIDE.Name = "BTN_DASHBOARD_HIDE"
        Me.BTN_DASHBOARD_HIDE.Size = New System.Drawing.Size(57, 22)
        Me.BTN_DASHBOARD_HIDE.TabIndex = 11
        Me.BTN_DASHBOARD_HIDE.Text = "OK"
        Me.BTN_DASHBOARD_HIDE.UseVisualStyleBackColor = False
        '
        'Panel193
        '
        Me.Panel193.BackColor = System.Drawing.SystemColors.Control
        Me.Panel193.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel193.Controls.Add(Me.Label45)
        Me.Panel193.Controls.Add(Me.TXT_SALES_DISABLE_OPTIONS_1)
        Me.Panel193.Controls.Add(Me.TXT_SALES_DISABLE_OPTIONS_2)
        Me.Panel193.Controls.Add(Me.TXT_SALES_DISABLE_OPTIONS_3)
        Me.Panel193.Controls.Add(Me.BTN_SALES_DISABLE_OPTIONS)
        Me.Panel193.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel193.ForeColor = System.Drawing.Color.Coral
        Me.Panel193.Location = New System.Drawing.Point(2, 72)
        Me.Panel193.Name = "Panel193"
        Me.Panel193.Size = New System.Drawing.Size(1124, 24)
        Me.Panel193.TabIndex = 83
        '
        'Label45
        '
        Me.Label45.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label45.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(0, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(177, 22)
        Me.Label45.TabIndex = 19
        Me.Label45.Text = "Sales Disable Options"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_SALES_DISABLE_OPTIONS_1
        '
        Me.TXT_SALES_DISABLE_OPTIONS_1.Dock = System.Windows.Forms.DockStyle.Right
        Me.TXT_SALES_DISABLE_OPTIONS_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TXT_SALES_DISABLE_OPTIONS_1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SALES_DISABLE_OPTIONS_1.FormattingEnabled = True
        Me.TXT_SALES_DISABLE_OPTIONS_1.Items.AddRange(New Object() {"Userdate+Qty+Rate+MRP+Discount+Search+Reprint+Setprint+F5.Search+F8+ProductDiscount+VoucherDiscount+PointsDiscount"})
        Me.TXT_SALES_DISABLE_OPTIONS_1.Location = New System.Drawing.Point(413, 0)
        Me.TXT_SALES_DISABLE_OPTIONS_1.Name = "TXT_SALES_DISABLE_OPTIONS_1"
        Me.TXT_SALES_DISABLE_OPTIONS_1.Size = New System.Drawing.Size(387, 24)
        Me.TXT_SALES_DISABLE_OPTIONS_1.TabIndex = 18
        '
        'TXT_SALES_DISABLE_OPTIONS_2
        '
        Me.TXT_SALES_DISABLE_OPTIONS_2.Dock = System.Windows.Forms.DockStyle.Right
        Me.TXT_SALES_DISABLE_OPTIONS_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TXT_SALES_DISABLE_OPTIONS_2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SALES_DISABLE_OPTIONS_2.FormattingEnabled = True
        Me.TXT_SALES_DISABLE_OPTIONS_2.Items.AddRange(New Object() {"Sales+Salesorder+Salesreturn"})
        Me.TXT_SALES_DISABLE_OPTIONS_2.Location = New System.Drawing.Point(800, 0)
        Me.TXT_SALES_DISABLE_OPTIONS_2.Name = "TXT_SALES_DISABLE_OPTIONS_2"
        Me.TXT_SALES_DISABLE_OPTIONS_2.Size = New System.Drawing.Size(128, 24)
        Me.TXT_SALES_DISABLE_OPTIONS_2.TabIndex = 17
        '
        'TXT_SALES_DISABLE_OPTIONS_3
        '
        Me.TXT_SALES_DISABLE_OPTIONS_3.Dock = System.Windows.Forms.DockStyle.Right
        Me.TXT_SALES_DISABLE_OPTIONS_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TXT_SALES_DISABLE_OPTIONS_3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SALES_DISABLE_OPTIONS_3.FormattingEnabled = True
        Me.TXT_SALES_DISABLE_OPTIONS_3.Items.AddRange(New Object() {"ADMIN+CASHIER+MANAGER"})
        Me.TXT_SALES_DISABLE_OPTIONS_3.Location = New System.Drawing.Point(928, 0)
        Me.TXT_SALES_DISABLE_OPTIONS_3.Name = "TXT_SALES_DISABLE_OPTIONS_3"
        Me.TXT_SALES_DISABLE_OPTIONS_3.Size = New System.Drawing.Size(137, 24)
        Me.TXT_SALES_DISABLE_OPTIONS_3.TabIndex = 16
        '
        'BTN_SALES_DISABLE_OPTIONS
        '
        Me.BTN_SALES_DISABLE_OPTIONS.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_SALES_DISABLE_OPTIONS.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_SALES_DISABLE_OPTIONS.FlatAppearance.BorderSize = 0
        Me.BTN_SALES_DISABLE_OPTIONS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_SALES_DISABLE_OPTIONS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_SALES_DISABLE_OPTIONS.ForeColor = System.Drawing.Color.Navy
        Me.BTN_SALES_DISABLE_OPTIONS.Location = New System.Drawing.Point(1065, 0)
        Me.BTN_SALES_DISABLE_OPTIONS.Name = "BTN_SALES_DISABLE_OPTIONS"
        Me.BTN_SALES_DISABLE_OPTIONS.Size = New System.Drawing.Size(57, 22)
        Me.BTN_SALES_DISABLE_OPTIONS.TabIndex = 11
        Me.BTN_SALES_DISABLE_OPTIONS.Text = "OK"
        Me.BTN_SALES_DISABLE_OPTIONS.UseVisualStyleBackColor = False
        '
        'Panel196
        '
        Me.Panel196.BackColor = System.Drawing.SystemColors.Control
        Me.Panel196.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel196.Controls.Add(Me.CMB_Accounts_Entry_Options)
        Me.Panel196.Controls.Add(Me.Label47)
        Me.Panel196.Controls.Add(Me.BTN_Accounts_Entry_Options)
        Me.Panel196.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel196.ForeColor = System.Drawing.Color.Coral
        Me.Panel196.Location = New System.Drawing.Point(2, 48)
        Me.Panel196.Name = "Panel196"
        Me.Panel196.Size = New System.Drawing.Size(1124, 24)
        Me.Panel196.TabIndex = 60
        '
        'CMB_Accounts_Entry_Options
        '
        Me.CMB_Accounts_Entry_Options.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CMB_Accounts_Entry_Options.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CMB_Accounts_Entry_Options.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMB_Accounts_Entry_Options.FormattingEnabled = True
        Me.CMB_Accounts_Entry_Options.Items.AddRange(New Object() {"RECEIPT+PAYMENT"})
        Me.CMB_Accounts_Entry_Options.Location = New System.Drawing.Point(177, 0)
        Me.CMB_Accounts_Entry_Options.Name = "CMB_Accounts_Entry_Options"
        Me.CMB_Accounts_Entry_Options.Size = New System.Drawing.Size(888, 24)
        Me.CMB_Accounts_Entry_Options.TabIndex = 14
        '
        'Label47
        '
        Me.Label47.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label47.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(0, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(177, 22)
        Me.Label47.TabIndex = 12
        Me.Label47.Text = "Accounts Entry Options"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_Accounts_Entry_Options
        '
        Me.BTN_Accounts_Entry_Options.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_Accounts_Entry_Options.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_Accounts_Entry_Options.FlatAppearance.BorderSize = 0
        Me.BTN_Accounts_Entry_Options.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Accounts_Entry_Options.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Accounts_Entry_Options.ForeColor = System.Drawing.Color.Navy
        Me.BTN_Accounts_Entry_Options.Location = New System.Drawing.Point(1065, 0)
        Me.BTN_Accounts_Entry_Options.Name = "BTN_Accounts_Entry_Options"
        Me.BTN_Accounts_Entry_Options.Size = New System.Drawing.Size(57, 22)
        Me.BTN_Accounts_Entry_Options.TabIndex = 11
        Me.BTN_Accounts_Entry_Options.Text = "OK"
        Me.BTN_Accounts_Entry_Options.UseVisualStyleBackColor = False
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.CMB_USERTYPE)
        Me.PanelControl1.Controls.Add(Me.Label25)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(2, 20)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1124, 28)
        Me.PanelControl1.TabIndex = 0
        '
        'CMB_USERTYPE
        '
        Me.CMB_USERTYPE.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CMB_USERTYPE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMB_USERTYPE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CMB_USERTYPE.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMB_USERTYPE.FormattingEnabled = True
        Me.CMB_USERTYPE.Items.AddRange(New Object() {"ADMIN", "MANAGER", "CASHIER"})
        Me.CMB_USERTYPE.Location = New System.Drawing.Point(574, 2)
        Me.CMB_USERTYPE.Name = "CMB_USERTYPE"
        Me.CMB_USERTYPE.Size = New System.Drawing.Size(548, 24)
        Me.CMB_USERTYPE.TabIndex = 22
        '
        'Label25
        '
        Me.Label25.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label25.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(2, 2)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(572, 24)
        Me.Label25.TabIndex = 21
        Me.Label25.Text = "USER TYPE"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel157
        '
        Me.Panel157.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel157.Controls.Add(Me.BTN_USER_SALES_SUPERMARKET_ONLY)
        Me.Panel157.Controls.Add(Me.CHK_USER_SALES_SUPERMARKET_ONLY)
        Me.Panel157.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel157.Location = New System.Drawing.Point(3, 147)
        Me.Panel157.Name = "Panel157"
        Me.Panel157.Size = New System.Drawing.Size(1134, 24)
        Me.Panel157.TabIndex = 36
        '
        'BTN_USER_SALES_SUPERMARKET_ONLY
        '
        Me.BTN_USER_SALES_SUPERMARKET_ONLY.BackColor = System.Drawing.Color.YellowGreen
        Me.BTN_USER_SALES_SUPERMARKET_ONLY.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN_USER_SALES_SUPERMARKET_ONLY.FlatAppearance.BorderSize = 0
        Me.BTN_USER_SALES_SUPERMARKET_ONLY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_USER_SALES_SUPERMARKET_ONLY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_USER_SALES_SUPERMARKET_ONLY.ForeColor = System.Drawing.Color.Navy
        Me.BTN_USER_SALES_SUPERMARKET_ONLY.Location = New System.Drawing.Point(1075, 0)
        Me.BTN_USER_SALES_SUPERMARKET_ONLY.Name = "BTN_USER_SALES_SUPERMARKET_ONLY"
        Me.BTN_USER_SALES_SUPERMARKET_ONLY.Size = New System.Drawing.Size(57, 22)
        Me.BTN_USER_SALES_SUPERMARKET_ONLY.TabIndex = 11
        Me.BTN_USER_SALES_SUPERMARKET_ONLY.Text = "OK"
        Me.BTN_USER_SALES_SUPERMARKET_ONLY.UseVisualStyleBackColor = False
        '
        'CHK_USER_SALES_SUPERMARKET_ONLY
        '
        Me.CHK_USER_SALES_SUPERMARKET_ONLY.Dock = System.Windows.Forms.DockStyle.Left
        Me.CHK_USER_SALES_SUPERMARKET_ONLY.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.CHK_USER_SALES_SUPERMARKET_ONLY.Location = New System.Drawing.Point(0, 0)
    End Sub
End Class
