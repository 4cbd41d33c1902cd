Partial Class Sales_Supermarket
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponentPart2()
        Me.C_K_Pricelist.Dock = System.Windows.Forms.DockStyle.Left
        Me.C_K_Pricelist.Location = New System.Drawing.Point(3, 3)
        Me.C_K_Pricelist.Name = "C_K_Pricelist"
        Me.C_K_Pricelist.Size = New System.Drawing.Size(34, 39)
        Me.C_K_Pricelist.TabIndex = 1
        Me.C_K_Pricelist.Text = "C+K" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Price " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "List"
        '
        'PanelControl29
        '
        Me.PanelControl29.AutoSize = True
        Me.PanelControl29.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl29.Controls.Add(Me.C_L_LastBill)
        Me.PanelControl29.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl29.Location = New System.Drawing.Point(1118, 0)
        Me.PanelControl29.Name = "PanelControl29"
        Me.PanelControl29.Padding = New System.Windows.Forms.Padding(3)
        Me.PanelControl29.Size = New System.Drawing.Size(44, 45)
        Me.PanelControl29.TabIndex = 68
        '
        'C_L_LastBill
        '
        Me.C_L_LastBill.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_L_LastBill.Appearance.Options.UseFont = True
        Me.C_L_LastBill.Dock = System.Windows.Forms.DockStyle.Left
        Me.C_L_LastBill.Location = New System.Drawing.Point(3, 3)
        Me.C_L_LastBill.Name = "C_L_LastBill"
        Me.C_L_LastBill.Size = New System.Drawing.Size(38, 39)
        Me.C_L_LastBill.TabIndex = 1
        Me.C_L_LastBill.Text = "(C+L)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Last " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Bill"
        '
        'PanelControl28
        '
        Me.PanelControl28.AutoSize = True
        Me.PanelControl28.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl28.Controls.Add(Me.C_Y_DeliveryInfo)
        Me.PanelControl28.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl28.Location = New System.Drawing.Point(1079, 0)
        Me.PanelControl28.Name = "PanelControl28"
        Me.PanelControl28.Padding = New System.Windows.Forms.Padding(3)
        Me.PanelControl28.Size = New System.Drawing.Size(39, 45)
        Me.PanelControl28.TabIndex = 67
        '
        'C_Y_DeliveryInfo
        '
        Me.C_Y_DeliveryInfo.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_Y_DeliveryInfo.Appearance.Options.UseFont = True
        Me.C_Y_DeliveryInfo.Dock = System.Windows.Forms.DockStyle.Left
        Me.C_Y_DeliveryInfo.Location = New System.Drawing.Point(3, 3)
        Me.C_Y_DeliveryInfo.Name = "C_Y_DeliveryInfo"
        Me.C_Y_DeliveryInfo.Size = New System.Drawing.Size(33, 39)
        Me.C_Y_DeliveryInfo.TabIndex = 1
        Me.C_Y_DeliveryInfo.Text = "C+Y" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-Deli-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-Very-"
        '
        'PanelControl16
        '
        Me.PanelControl16.AutoSize = True
        Me.PanelControl16.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl16.Controls.Add(Me.C_U_Salesman)
        Me.PanelControl16.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl16.Location = New System.Drawing.Point(1037, 0)
        Me.PanelControl16.Name = "PanelControl16"
        Me.PanelControl16.Padding = New System.Windows.Forms.Padding(3)
        Me.PanelControl16.Size = New System.Drawing.Size(42, 45)
        Me.PanelControl16.TabIndex = 66
        '
        'C_U_Salesman
        '
        Me.C_U_Salesman.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_U_Salesman.Appearance.Options.UseFont = True
        Me.C_U_Salesman.Dock = System.Windows.Forms.DockStyle.Left
        Me.C_U_Salesman.Location = New System.Drawing.Point(3, 3)
        Me.C_U_Salesman.Name = "C_U_Salesman"
        Me.C_U_Salesman.Size = New System.Drawing.Size(36, 39)
        Me.C_U_Salesman.TabIndex = 1
        Me.C_U_Salesman.Text = "C+U" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sales" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Man"
        '
        'PanelControl22
        '
        Me.PanelControl22.AutoSize = True
        Me.PanelControl22.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl22.Controls.Add(Me.F12_Hold)
        Me.PanelControl22.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl22.Location = New System.Drawing.Point(1000, 0)
        Me.PanelControl22.Name = "PanelControl22"
        Me.PanelControl22.Padding = New System.Windows.Forms.Padding(3)
        Me.PanelControl22.Size = New System.Drawing.Size(37, 45)
        Me.PanelControl22.TabIndex = 65
        '
        'F12_Hold
        '
        Me.F12_Hold.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F12_Hold.Appearance.Options.UseFont = True
        Me.F12_Hold.Dock = System.Windows.Forms.DockStyle.Left
        Me.F12_Hold.Location = New System.Drawing.Point(3, 3)
        Me.F12_Hold.Name = "F12_Hold"
        Me.F12_Hold.Size = New System.Drawing.Size(31, 39)
        Me.F12_Hold.TabIndex = 1
        Me.F12_Hold.Text = "F12" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Hold"
        '
        'PanelControl24
        '
        Me.PanelControl24.AutoSize = True
        Me.PanelControl24.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl24.Controls.Add(Me.F11_PointsDiscount)
        Me.PanelControl24.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl24.Location = New System.Drawing.Point(959, 0)
        Me.PanelControl24.Name = "PanelControl24"
        Me.PanelControl24.Padding = New System.Windows.Forms.Padding(3)
        Me.PanelControl24.Size = New System.Drawing.Size(41, 45)
        Me.PanelControl24.TabIndex = 64
        '
        'F11_PointsDiscount
        '
        Me.F11_PointsDiscount.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F11_PointsDiscount.Appearance.Options.UseFont = True
        Me.F11_PointsDiscount.Dock = System.Windows.Forms.DockStyle.Left
        Me.F11_PointsDiscount.Location = New System.Drawing.Point(3, 3)
        Me.F11_PointsDiscount.Name = "F11_PointsDiscount"
        Me.F11_PointsDiscount.Size = New System.Drawing.Size(35, 39)
        Me.F11_PointsDiscount.TabIndex = 1
        Me.F11_PointsDiscount.Text = "F11" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Point" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-Disc-"
        '
        'PanelControl23
        '
        Me.PanelControl23.AutoSize = True
        Me.PanelControl23.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl23.Controls.Add(Me.F10_Coupen)
        Me.PanelControl23.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl23.Location = New System.Drawing.Point(921, 0)
        Me.PanelControl23.Name = "PanelControl23"
        Me.PanelControl23.Padding = New System.Windows.Forms.Padding(3)
        Me.PanelControl23.Size = New System.Drawing.Size(38, 45)
        Me.PanelControl23.TabIndex = 63
        '
        'F10_Coupen
        '
        Me.F10_Coupen.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F10_Coupen.Appearance.Options.UseFont = True
        Me.F10_Coupen.Dock = System.Windows.Forms.DockStyle.Left
        Me.F10_Coupen.Location = New System.Drawing.Point(3, 3)
        Me.F10_Coupen.Name = "F10_Coupen"
        Me.F10_Coupen.Size = New System.Drawing.Size(32, 39)
        Me.F10_Coupen.TabIndex = 1
        Me.F10_Coupen.Text = "F10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-Cou-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-Pen-"
        '
        'PanelControl21
        '
        Me.PanelControl21.AutoSize = True
        Me.PanelControl21.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl21.Controls.Add(Me.F9_Wallet)
        Me.PanelControl21.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl21.Location = New System.Drawing.Point(886, 0)
        Me.PanelControl21.Name = "PanelControl21"
        Me.PanelControl21.Padding = New System.Windows.Forms.Padding(3)
        Me.PanelControl21.Size = New System.Drawing.Size(35, 45)
        Me.PanelControl21.TabIndex = 62
        '
        'F9_Wallet
        '
        Me.F9_Wallet.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F9_Wallet.Appearance.Options.UseFont = True
        Me.F9_Wallet.Dock = System.Windows.Forms.DockStyle.Left
        Me.F9_Wallet.Location = New System.Drawing.Point(3, 3)
        Me.F9_Wallet.Name = "F9_Wallet"
        Me.F9_Wallet.Size = New System.Drawing.Size(29, 39)
        Me.F9_Wallet.TabIndex = 1
        Me.F9_Wallet.Text = "F9" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-Wal-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-let-"
        '
        'PanelControl20
        '
        Me.PanelControl20.AutoSize = True
        Me.PanelControl20.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl20.Controls.Add(Me.F8_Sales_return)
        Me.PanelControl20.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl20.Location = New System.Drawing.Point(838, 0)
        Me.PanelControl20.Name = "PanelControl20"
        Me.PanelControl20.Padding = New System.Windows.Forms.Padding(3)
        Me.PanelControl20.Size = New System.Drawing.Size(48, 45)
        Me.PanelControl20.TabIndex = 61
        '
        'F8_Sales_return
        '
        Me.F8_Sales_return.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F8_Sales_return.Appearance.Options.UseFont = True
        Me.F8_Sales_return.Dock = System.Windows.Forms.DockStyle.Left
        Me.F8_Sales_return.Location = New System.Drawing.Point(3, 3)
        Me.F8_Sales_return.Name = "F8_Sales_return"
        Me.F8_Sales_return.Size = New System.Drawing.Size(42, 39)
        Me.F8_Sales_return.TabIndex = 1
        Me.F8_Sales_return.Text = "F8 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-Sales-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-Return-"
        '
        'PanelControl19
        '
        Me.PanelControl19.AutoSize = True
        Me.PanelControl19.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl19.Controls.Add(Me.F7_Cheque)
        Me.PanelControl19.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl19.Location = New System.Drawing.Point(803, 0)
        Me.PanelControl19.Name = "PanelControl19"
        Me.PanelControl19.Padding = New System.Windows.Forms.Padding(3)
        Me.PanelControl19.Size = New System.Drawing.Size(35, 45)
        Me.PanelControl19.TabIndex = 60
        '
        'F7_Cheque
        '
        Me.F7_Cheque.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F7_Cheque.Appearance.Options.UseFont = True
        Me.F7_Cheque.Dock = System.Windows.Forms.DockStyle.Left
        Me.F7_Cheque.Location = New System.Drawing.Point(3, 3)
        Me.F7_Cheque.Name = "F7_Cheque"
        Me.F7_Cheque.Size = New System.Drawing.Size(29, 39)
        Me.F7_Cheque.TabIndex = 1
        Me.F7_Cheque.Text = "F7 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-Che-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-Que-"
        '
        'PanelControl18
        '
        Me.PanelControl18.AutoSize = True
        Me.PanelControl18.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl18.Controls.Add(Me.F6_UPI)
        Me.PanelControl18.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl18.Location = New System.Drawing.Point(763, 0)
        Me.PanelControl18.Name = "PanelControl18"
        Me.PanelControl18.Padding = New System.Windows.Forms.Padding(3)
        Me.PanelControl18.Size = New System.Drawing.Size(40, 45)
        Me.PanelControl18.TabIndex = 59
        '
        'F6_UPI
        '
        Me.F6_UPI.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F6_UPI.Appearance.Options.UseFont = True
        Me.F6_UPI.Dock = System.Windows.Forms.DockStyle.Left
        Me.F6_UPI.Location = New System.Drawing.Point(3, 3)
        Me.F6_UPI.Name = "F6_UPI"
        Me.F6_UPI.Size = New System.Drawing.Size(34, 39)
        Me.F6_UPI.TabIndex = 1
        Me.F6_UPI.Text = "F6 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "UPI" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pay"
        '
        'PanelControl17
        '
        Me.PanelControl17.AutoSize = True
        Me.PanelControl17.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl17.Controls.Add(Me.F5_ProductSearch)
        Me.PanelControl17.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl17.Location = New System.Drawing.Point(710, 0)
        Me.PanelControl17.Name = "PanelControl17"
        Me.PanelControl17.Padding = New System.Windows.Forms.Padding(3)
        Me.PanelControl17.Size = New System.Drawing.Size(53, 45)
        Me.PanelControl17.TabIndex = 58
        '
        'F5_ProductSearch
        '
        Me.F5_ProductSearch.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F5_ProductSearch.Appearance.Options.UseFont = True
        Me.F5_ProductSearch.Dock = System.Windows.Forms.DockStyle.Left
        Me.F5_ProductSearch.Location = New System.Drawing.Point(3, 3)
        Me.F5_ProductSearch.Name = "F5_ProductSearch"
        Me.F5_ProductSearch.Size = New System.Drawing.Size(47, 39)
        Me.F5_ProductSearch.TabIndex = 1
        Me.F5_ProductSearch.Text = "F5 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Product" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Search"
        '
        'P_F4_Credit
        '
        Me.P_F4_Credit.AutoSize = True
        Me.P_F4_Credit.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.P_F4_Credit.Controls.Add(Me.F4_Credit)
        Me.P_F4_Credit.Dock = System.Windows.Forms.DockStyle.Left
        Me.P_F4_Credit.Location = New System.Drawing.Point(665, 0)
        Me.P_F4_Credit.Name = "P_F4_Credit"
        Me.P_F4_Credit.Padding = New System.Windows.Forms.Padding(3)
        Me.P_F4_Credit.Size = New System.Drawing.Size(45, 45)
        Me.P_F4_Credit.TabIndex = 57
        '
        'F4_Credit
        '
        Me.F4_Credit.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F4_Credit.Appearance.Options.UseFont = True
        Me.F4_Credit.Dock = System.Windows.Forms.DockStyle.Left
        Me.F4_Credit.Location = New System.Drawing.Point(3, 3)
        Me.F4_Credit.Name = "F4_Credit"
        Me.F4_Credit.Size = New System.Drawing.Size(39, 39)
        Me.F4_Credit.TabIndex = 1
        Me.F4_Credit.Text = "F4 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Credit"
        '
        'PanelControl15
        '
        Me.PanelControl15.AutoSize = True
        Me.PanelControl15.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl15.Controls.Add(Me.F3_Card)
        Me.PanelControl15.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl15.Location = New System.Drawing.Point(626, 0)
        Me.PanelControl15.Name = "PanelControl15"
        Me.PanelControl15.Padding = New System.Windows.Forms.Padding(3)
        Me.PanelControl15.Size = New System.Drawing.Size(39, 45)
        Me.PanelControl15.TabIndex = 56
        '
        'F3_Card
        '
        Me.F3_Card.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F3_Card.Appearance.Options.UseFont = True
        Me.F3_Card.Dock = System.Windows.Forms.DockStyle.Left
        Me.F3_Card.Location = New System.Drawing.Point(3, 3)
        Me.F3_Card.Name = "F3_Card"
        Me.F3_Card.Size = New System.Drawing.Size(33, 39)
        Me.F3_Card.TabIndex = 1
        Me.F3_Card.Text = "F3 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Card"
        '
        'PanelControl14
        '
        Me.PanelControl14.AutoSize = True
        Me.PanelControl14.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl14.Controls.Add(Me.F2_Cash)
        Me.PanelControl14.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl14.Location = New System.Drawing.Point(587, 0)
        Me.PanelControl14.Name = "PanelControl14"
        Me.PanelControl14.Padding = New System.Windows.Forms.Padding(3)
        Me.PanelControl14.Size = New System.Drawing.Size(39, 45)
        Me.PanelControl14.TabIndex = 55
        '
        'F2_Cash
        '
        Me.F2_Cash.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F2_Cash.Appearance.Options.UseFont = True
        Me.F2_Cash.Dock = System.Windows.Forms.DockStyle.Left
        Me.F2_Cash.Location = New System.Drawing.Point(3, 3)
        Me.F2_Cash.Name = "F2_Cash"
        Me.F2_Cash.Size = New System.Drawing.Size(33, 39)
        Me.F2_Cash.TabIndex = 1
        Me.F2_Cash.Text = "F2 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cash"
        '
        'PanelControl13
        '
        Me.PanelControl13.AutoSize = True
        Me.PanelControl13.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl13.Controls.Add(Me.F1_Customer)
        Me.PanelControl13.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl13.Location = New System.Drawing.Point(540, 0)
        Me.PanelControl13.Name = "PanelControl13"
        Me.PanelControl13.Padding = New System.Windows.Forms.Padding(3)
        Me.PanelControl13.Size = New System.Drawing.Size(47, 45)
        Me.PanelControl13.TabIndex = 54
        '
        'F1_Customer
        '
        Me.F1_Customer.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F1_Customer.Appearance.Options.UseFont = True
        Me.F1_Customer.Dock = System.Windows.Forms.DockStyle.Left
        Me.F1_Customer.Location = New System.Drawing.Point(3, 3)
        Me.F1_Customer.Name = "F1_Customer"
        Me.F1_Customer.Size = New System.Drawing.Size(41, 39)
        Me.F1_Customer.TabIndex = 1
        Me.F1_Customer.Text = "F1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-Cus-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "tomer"
        '
        'PanelControl32
        '
        Me.PanelControl32.AutoSize = True
        Me.PanelControl32.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl32.Controls.Add(Me.SimpleButton2)
        Me.PanelControl32.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl32.Location = New System.Drawing.Point(497, 0)
        Me.PanelControl32.Name = "PanelControl32"
        Me.PanelControl32.Padding = New System.Windows.Forms.Padding(3)
        Me.PanelControl32.Size = New System.Drawing.Size(43, 45)
        Me.PanelControl32.TabIndex = 53
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton2.Appearance.Options.UseFont = True
        Me.SimpleButton2.Dock = System.Windows.Forms.DockStyle.Left
        Me.SimpleButton2.Location = New System.Drawing.Point(3, 3)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(37, 39)
        Me.SimpleButton2.TabIndex = 1
        Me.SimpleButton2.Text = "C+K" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cash" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Disc."
        '
        'PanelControl27
        '
        Me.PanelControl27.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl27.Controls.Add(Me.BTN_User)
        Me.PanelControl27.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl27.Location = New System.Drawing.Point(1304, 0)
        Me.PanelControl27.Name = "PanelControl27"
        Me.PanelControl27.Padding = New System.Windows.Forms.Padding(3)
        Me.PanelControl27.Size = New System.Drawing.Size(59, 45)
        Me.PanelControl27.TabIndex = 52
        '
        'BTN_User
        '
        Me.BTN_User.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_User.Appearance.Options.UseFont = True
        Me.BTN_User.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BTN_User.Location = New System.Drawing.Point(3, 3)
        Me.BTN_User.Name = "BTN_User"
        Me.BTN_User.Size = New System.Drawing.Size(53, 39)
        Me.BTN_User.TabIndex = 1
        '
        'PanelControl26
        '
        Me.PanelControl26.AutoSize = True
        Me.PanelControl26.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl26.Controls.Add(Me.C_J_SchemeDiscount)
        Me.PanelControl26.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl26.Location = New System.Drawing.Point(456, 0)
        Me.PanelControl26.Name = "PanelControl26"
        Me.PanelControl26.Padding = New System.Windows.Forms.Padding(3)
        Me.PanelControl26.Size = New System.Drawing.Size(41, 45)
        Me.PanelControl26.TabIndex = 27
        '
        'C_J_SchemeDiscount
        '
        Me.C_J_SchemeDiscount.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C_J_SchemeDiscount.Appearance.Options.UseFont = True
        Me.C_J_SchemeDiscount.Dock = System.Windows.Forms.DockStyle.Left
        Me.C_J_SchemeDiscount.Location = New System.Drawing.Point(3, 3)
        Me.C_J_SchemeDiscount.Name = "C_J_SchemeDiscount"
        Me.C_J_SchemeDiscount.Size = New System.Drawing.Size(35, 39)
        Me.C_J_SchemeDiscount.TabIndex = 1
        Me.C_J_SchemeDiscount.Text = "C+J" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sche." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Disc"
        '
        'Salestype
        '
        Me.Salestype.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Salestype.AppearanceCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Salestype.AppearanceCaption.Options.UseFont = True
        Me.Salestype.AppearanceCaption.Options.UseForeColor = True
        Me.Salestype.AppearanceCaption.Options.UseTextOptions = True
        Me.Salestype.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Salestype.Controls.Add(Me.TDate)
        Me.Salestype.Controls.Add(Me.TInvoice)
        Me.Salestype.Dock = System.Windows.Forms.DockStyle.Top
        Me.Salestype.Location = New System.Drawing.Point(0, 0)
        Me.Salestype.Name = "Salestype"
        Me.Salestype.Size = New System.Drawing.Size(318, 61)
        Me.Salestype.TabIndex = 164
        Me.Salestype.Text = "Sales"
        '
        'TDate
        '
        Me.TDate.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TDate.Appearance.ForeColor = System.Drawing.Color.Black
        Me.TDate.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TDate.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.TDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TDate.Location = New System.Drawing.Point(2, 43)
        Me.TDate.Name = "TDate"
        Me.TDate.Size = New System.Drawing.Size(314, 16)
        Me.TDate.TabIndex = 85
        Me.TDate.Text = "Sunday , 17 , May , 2015"
        '
        'TInvoice
        '
        Me.TInvoice.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TInvoice.Appearance.ForeColor = System.Drawing.Color.Brown
        Me.TInvoice.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TInvoice.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.TInvoice.Dock = System.Windows.Forms.DockStyle.Top
        Me.TInvoice.Location = New System.Drawing.Point(2, 23)
        Me.TInvoice.Name = "TInvoice"
        Me.TInvoice.Size = New System.Drawing.Size(314, 20)
        Me.TInvoice.TabIndex = 84
        Me.TInvoice.Text = "vno"
        '
        'TPricelist
        '
        Me.TPricelist.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TPricelist.AppearanceCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TPricelist.AppearanceCaption.Options.UseFont = True
        Me.TPricelist.AppearanceCaption.Options.UseForeColor = True
        Me.TPricelist.AppearanceCaption.Options.UseTextOptions = True
        Me.TPricelist.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TPricelist.AutoSize = True
        Me.TPricelist.Controls.Add(Me.Panel17)
        Me.TPricelist.Controls.Add(Me.Panel7)
        Me.TPricelist.Controls.Add(Me.Panel15)
        Me.TPricelist.Controls.Add(Me.Panel13)
        Me.TPricelist.Controls.Add(Me.Panel16)
        Me.TPricelist.Controls.Add(Me.Panel12)
        Me.TPricelist.Dock = System.Windows.Forms.DockStyle.Top
        Me.TPricelist.Location = New System.Drawing.Point(0, 61)
        Me.TPricelist.Name = "TPricelist"
        Me.TPricelist.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TPricelist.Size = New System.Drawing.Size(318, 121)
        Me.TPricelist.TabIndex = 165
        Me.TPricelist.Text = "Bill Details"
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.LRoundoff)
        Me.Panel17.Controls.Add(Me.Label2)
        Me.Panel17.Controls.Add(Me.LInvoiceamount)
        Me.Panel17.Controls.Add(Me.Label40)
        Me.Panel17.Controls.Add(Me.Label32)
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel17.Location = New System.Drawing.Point(2, 106)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(314, 13)
        Me.Panel17.TabIndex = 90
        '
        'LRoundoff
        '
        Me.LRoundoff.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LRoundoff.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LRoundoff.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LRoundoff.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LRoundoff.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LRoundoff.Location = New System.Drawing.Point(246, 0)
        Me.LRoundoff.Name = "LRoundoff"
        Me.LRoundoff.Size = New System.Drawing.Size(68, 13)
        Me.LRoundoff.TabIndex = 91
        Me.LRoundoff.Text = "0.00"
        '
        'Label2
        '
        Me.Label2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Label2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Label2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.Location = New System.Drawing.Point(173, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 13)
        Me.Label2.TabIndex = 90
        Me.Label2.Text = "Round off:"
        '
        'LInvoiceamount
        '
        Me.LInvoiceamount.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LInvoiceamount.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LInvoiceamount.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LInvoiceamount.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LInvoiceamount.Dock = System.Windows.Forms.DockStyle.Left
        Me.LInvoiceamount.Location = New System.Drawing.Point(77, 0)
        Me.LInvoiceamount.Name = "LInvoiceamount"
        Me.LInvoiceamount.Size = New System.Drawing.Size(96, 13)
        Me.LInvoiceamount.TabIndex = 85
        Me.LInvoiceamount.Text = "0.00"
        '
        'Label40
        '
        Me.Label40.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Label40.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Label40.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.Label40.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label40.Location = New System.Drawing.Point(0, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(77, 13)
        Me.Label40.TabIndex = 84
        Me.Label40.Text = "NetValue:"
        '
        'Label32
        '
        Me.Label32.Appearance.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label32.Appearance.ForeColor = System.Drawing.Color.White
        Me.Label32.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Label32.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.Label32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label32.Location = New System.Drawing.Point(0, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(314, 13)
        Me.Label32.TabIndex = 56
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Transparent
        Me.Panel7.Controls.Add(Me.LOtherCharges)
        Me.Panel7.Controls.Add(Me.Label33)
        Me.Panel7.Controls.Add(Me.LDiscount_II)
        Me.Panel7.Controls.Add(Me.Label10)
        Me.Panel7.Controls.Add(Me.Label42)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(2, 89)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(314, 17)
        Me.Panel7.TabIndex = 88
        '
        'LOtherCharges
        '
        Me.LOtherCharges.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LOtherCharges.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LOtherCharges.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LOtherCharges.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LOtherCharges.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LOtherCharges.Location = New System.Drawing.Point(246, 0)
        Me.LOtherCharges.Name = "LOtherCharges"
        Me.LOtherCharges.Size = New System.Drawing.Size(68, 17)
        Me.LOtherCharges.TabIndex = 87
        Me.LOtherCharges.Text = "0.00"
        '
        'Label33
        '
        Me.Label33.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Label33.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Label33.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.Label33.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label33.Location = New System.Drawing.Point(173, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(73, 17)
        Me.Label33.TabIndex = 86
        Me.Label33.Text = "Ot.Charge:"
        '
        'LDiscount_II
        '
        Me.LDiscount_II.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LDiscount_II.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LDiscount_II.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LDiscount_II.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LDiscount_II.Dock = System.Windows.Forms.DockStyle.Left
        Me.LDiscount_II.Location = New System.Drawing.Point(77, 0)
        Me.LDiscount_II.Name = "LDiscount_II"
        Me.LDiscount_II.Size = New System.Drawing.Size(96, 17)
        Me.LDiscount_II.TabIndex = 85
        Me.LDiscount_II.Text = "0.00"
        '
        'Label10
        '
        Me.Label10.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Label10.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Label10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label10.Location = New System.Drawing.Point(0, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(77, 17)
        Me.Label10.TabIndex = 84
        Me.Label10.Text = "Cash Disc:"
        '
        'Label42
        '
        Me.Label42.Appearance.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label42.Appearance.ForeColor = System.Drawing.Color.White
        Me.Label42.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Label42.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.Label42.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label42.Location = New System.Drawing.Point(0, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(314, 17)
        Me.Label42.TabIndex = 56
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.LNetamount)
        Me.Panel15.Controls.Add(Me.Label46)
        Me.Panel15.Controls.Add(Me.Label26)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel15.Location = New System.Drawing.Point(2, 67)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(314, 22)
        Me.Panel15.TabIndex = 80
        '
        'LNetamount
        '
        Me.LNetamount.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold)
        Me.LNetamount.Appearance.ForeColor = System.Drawing.Color.Brown
        Me.LNetamount.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LNetamount.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LNetamount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LNetamount.Location = New System.Drawing.Point(77, 0)
        Me.LNetamount.Name = "LNetamount"
        Me.LNetamount.Size = New System.Drawing.Size(237, 22)
        Me.LNetamount.TabIndex = 72
        Me.LNetamount.Text = "0.00"
        '
        'Label46
        '
        Me.Label46.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Label46.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Label46.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.Label46.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label46.Location = New System.Drawing.Point(0, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(77, 22)
        Me.Label46.TabIndex = 71
        Me.Label46.Text = "Netamount:"
        '
        'Label26
        '
        Me.Label26.Appearance.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label26.Appearance.ForeColor = System.Drawing.Color.White
        Me.Label26.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Label26.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.Label26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label26.Location = New System.Drawing.Point(0, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(314, 22)
        Me.Label26.TabIndex = 56
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.Transparent
        Me.Panel13.Controls.Add(Me.LTax)
        Me.Panel13.Controls.Add(Me.Label31)
        Me.Panel13.Controls.Add(Me.LTaxable)
        Me.Panel13.Controls.Add(Me.Label25)
        Me.Panel13.Controls.Add(Me.Label20)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel13.Location = New System.Drawing.Point(2, 52)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(314, 15)
        Me.Panel13.TabIndex = 79
        '
        'LTax
        '
        Me.LTax.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LTax.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LTax.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LTax.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        End Sub

    End Class
