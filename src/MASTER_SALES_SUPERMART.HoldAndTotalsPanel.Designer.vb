Partial Class MASTER_SALES_SUPERMART
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.Label24.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(0, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(132, 17)
        Me.Label24.TabIndex = 71
        Me.Label24.Text = "(C+B) Deliveryboy:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label27.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label27.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Location = New System.Drawing.Point(0, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(0, 15)
        Me.Label27.TabIndex = 56
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel47
        '
        Me.Panel47.BackColor = System.Drawing.Color.LimeGreen
        Me.Panel47.Controls.Add(Me.TPricelist)
        Me.Panel47.Controls.Add(Me.Label1)
        Me.Panel47.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel47.Location = New System.Drawing.Point(0, 0)
        Me.Panel47.Name = "Panel47"
        Me.Panel47.Size = New System.Drawing.Size(322, 24)
        Me.Panel47.TabIndex = 1
        '
        'TPricelist
        '
        Me.TPricelist.BackColor = System.Drawing.Color.Transparent
        Me.TPricelist.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TPricelist.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TPricelist.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TPricelist.ForeColor = System.Drawing.Color.Yellow
        Me.TPricelist.Location = New System.Drawing.Point(50, 0)
        Me.TPricelist.Name = "TPricelist"
        Me.TPricelist.Size = New System.Drawing.Size(272, 24)
        Me.TPricelist.TabIndex = 75
        Me.TPricelist.Text = "STANDARD"
        Me.TPricelist.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 24)
        Me.Label1.TabIndex = 74
        Me.Label1.Text = "(C+H)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel35
        '
        Me.Panel35.BackColor = System.Drawing.Color.White
        Me.Panel35.Controls.Add(Me.Salestype)
        Me.Panel35.Controls.Add(Me.Panel46)
        Me.Panel35.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel35.Location = New System.Drawing.Point(0, 378)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(322, 48)
        Me.Panel35.TabIndex = 5
        '
        'Salestype
        '
        Me.Salestype.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Salestype.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Salestype.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Salestype.ForeColor = System.Drawing.Color.Black
        Me.Salestype.Location = New System.Drawing.Point(0, 24)
        Me.Salestype.Name = "Salestype"
        Me.Salestype.Size = New System.Drawing.Size(322, 24)
        Me.Salestype.TabIndex = 71
        Me.Salestype.Text = "SUPERMART"
        Me.Salestype.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel46
        '
        Me.Panel46.BackColor = System.Drawing.Color.LimeGreen
        Me.Panel46.Controls.Add(Me.CoupenValue)
        Me.Panel46.Controls.Add(Me.Label43)
        Me.Panel46.Controls.Add(Me.CoupenQty)
        Me.Panel46.Controls.Add(Me.Label34)
        Me.Panel46.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel46.Location = New System.Drawing.Point(0, 0)
        Me.Panel46.Name = "Panel46"
        Me.Panel46.Size = New System.Drawing.Size(322, 24)
        Me.Panel46.TabIndex = 1
        '
        'CoupenValue
        '
        Me.CoupenValue.BackColor = System.Drawing.Color.Transparent
        Me.CoupenValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CoupenValue.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CoupenValue.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoupenValue.ForeColor = System.Drawing.Color.Crimson
        Me.CoupenValue.Location = New System.Drawing.Point(252, 0)
        Me.CoupenValue.Name = "CoupenValue"
        Me.CoupenValue.Size = New System.Drawing.Size(70, 24)
        Me.CoupenValue.TabIndex = 80
        Me.CoupenValue.Text = "0.00"
        Me.CoupenValue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label43.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label43.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label43.ForeColor = System.Drawing.Color.White
        Me.Label43.Location = New System.Drawing.Point(204, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(48, 24)
        Me.Label43.TabIndex = 79
        Me.Label43.Text = "Value:"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CoupenQty
        '
        Me.CoupenQty.BackColor = System.Drawing.Color.Transparent
        Me.CoupenQty.Dock = System.Windows.Forms.DockStyle.Left
        Me.CoupenQty.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CoupenQty.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoupenQty.ForeColor = System.Drawing.Color.Crimson
        Me.CoupenQty.Location = New System.Drawing.Point(132, 0)
        Me.CoupenQty.Name = "CoupenQty"
        Me.CoupenQty.Size = New System.Drawing.Size(72, 24)
        Me.CoupenQty.TabIndex = 78
        Me.CoupenQty.Text = "0.00"
        Me.CoupenQty.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label34.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label34.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label34.ForeColor = System.Drawing.Color.White
        Me.Label34.Location = New System.Drawing.Point(0, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(132, 24)
        Me.Label34.TabIndex = 77
        Me.Label34.Text = "(C+M) Coupen Qty:"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel21
        '
        Me.Panel21.BackColor = System.Drawing.Color.White
        Me.Panel21.Controls.Add(Me.Panel29)
        Me.Panel21.Controls.Add(Me.Panel45)
        Me.Panel21.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel21.Location = New System.Drawing.Point(0, 330)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(322, 48)
        Me.Panel21.TabIndex = 4
        '
        'Panel29
        '
        Me.Panel29.BackColor = System.Drawing.Color.Transparent
        Me.Panel29.Controls.Add(Me.hold11)
        Me.Panel29.Controls.Add(Me.hold10)
        Me.Panel29.Controls.Add(Me.hold9)
        Me.Panel29.Controls.Add(Me.hold8)
        Me.Panel29.Controls.Add(Me.hold7)
        Me.Panel29.Controls.Add(Me.hold6)
        Me.Panel29.Controls.Add(Me.hold5)
        Me.Panel29.Controls.Add(Me.hold4)
        Me.Panel29.Controls.Add(Me.hold3)
        Me.Panel29.Controls.Add(Me.hold2)
        Me.Panel29.Controls.Add(Me.hold1)
        Me.Panel29.Controls.Add(Me.Label63)
        Me.Panel29.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel29.Location = New System.Drawing.Point(0, 24)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(322, 20)
        Me.Panel29.TabIndex = 106
        '
        'hold11
        '
        Me.hold11.Dock = System.Windows.Forms.DockStyle.Left
        Me.hold11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.hold11.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hold11.ForeColor = System.Drawing.Color.Blue
        Me.hold11.Location = New System.Drawing.Point(300, 0)
        Me.hold11.Name = "hold11"
        Me.hold11.Size = New System.Drawing.Size(30, 20)
        Me.hold11.TabIndex = 80
        Me.hold11.Text = "11"
        Me.hold11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hold10
        '
        Me.hold10.Dock = System.Windows.Forms.DockStyle.Left
        Me.hold10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.hold10.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hold10.ForeColor = System.Drawing.Color.Blue
        Me.hold10.Location = New System.Drawing.Point(270, 0)
        Me.hold10.Name = "hold10"
        Me.hold10.Size = New System.Drawing.Size(30, 20)
        Me.hold10.TabIndex = 79
        Me.hold10.Text = "10"
        Me.hold10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hold9
        '
        Me.hold9.Dock = System.Windows.Forms.DockStyle.Left
        Me.hold9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.hold9.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hold9.ForeColor = System.Drawing.Color.Blue
        Me.hold9.Location = New System.Drawing.Point(240, 0)
        Me.hold9.Name = "hold9"
        Me.hold9.Size = New System.Drawing.Size(30, 20)
        Me.hold9.TabIndex = 78
        Me.hold9.Text = "9"
        Me.hold9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hold8
        '
        Me.hold8.Dock = System.Windows.Forms.DockStyle.Left
        Me.hold8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.hold8.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hold8.ForeColor = System.Drawing.Color.Blue
        Me.hold8.Location = New System.Drawing.Point(210, 0)
        Me.hold8.Name = "hold8"
        Me.hold8.Size = New System.Drawing.Size(30, 20)
        Me.hold8.TabIndex = 77
        Me.hold8.Text = "8"
        Me.hold8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hold7
        '
        Me.hold7.Dock = System.Windows.Forms.DockStyle.Left
        Me.hold7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.hold7.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hold7.ForeColor = System.Drawing.Color.Blue
        Me.hold7.Location = New System.Drawing.Point(180, 0)
        Me.hold7.Name = "hold7"
        Me.hold7.Size = New System.Drawing.Size(30, 20)
        Me.hold7.TabIndex = 76
        Me.hold7.Text = "7"
        Me.hold7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hold6
        '
        Me.hold6.Dock = System.Windows.Forms.DockStyle.Left
        Me.hold6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.hold6.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hold6.ForeColor = System.Drawing.Color.Blue
        Me.hold6.Location = New System.Drawing.Point(150, 0)
        Me.hold6.Name = "hold6"
        Me.hold6.Size = New System.Drawing.Size(30, 20)
        Me.hold6.TabIndex = 75
        Me.hold6.Text = "6"
        Me.hold6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hold5
        '
        Me.hold5.Dock = System.Windows.Forms.DockStyle.Left
        Me.hold5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.hold5.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hold5.ForeColor = System.Drawing.Color.Blue
        Me.hold5.Location = New System.Drawing.Point(120, 0)
        Me.hold5.Name = "hold5"
        Me.hold5.Size = New System.Drawing.Size(30, 20)
        Me.hold5.TabIndex = 74
        Me.hold5.Text = "5"
        Me.hold5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hold4
        '
        Me.hold4.Dock = System.Windows.Forms.DockStyle.Left
        Me.hold4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.hold4.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hold4.ForeColor = System.Drawing.Color.Blue
        Me.hold4.Location = New System.Drawing.Point(90, 0)
        Me.hold4.Name = "hold4"
        Me.hold4.Size = New System.Drawing.Size(30, 20)
        Me.hold4.TabIndex = 73
        Me.hold4.Text = "4"
        Me.hold4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hold3
        '
        Me.hold3.Dock = System.Windows.Forms.DockStyle.Left
        Me.hold3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.hold3.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hold3.ForeColor = System.Drawing.Color.Blue
        Me.hold3.Location = New System.Drawing.Point(60, 0)
        Me.hold3.Name = "hold3"
        Me.hold3.Size = New System.Drawing.Size(30, 20)
        Me.hold3.TabIndex = 72
        Me.hold3.Text = "3"
        Me.hold3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hold2
        '
        Me.hold2.Dock = System.Windows.Forms.DockStyle.Left
        Me.hold2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.hold2.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hold2.ForeColor = System.Drawing.Color.Blue
        Me.hold2.Location = New System.Drawing.Point(30, 0)
        Me.hold2.Name = "hold2"
        Me.hold2.Size = New System.Drawing.Size(30, 20)
        Me.hold2.TabIndex = 71
        Me.hold2.Text = "2"
        Me.hold2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'hold1
        '
        Me.hold1.Dock = System.Windows.Forms.DockStyle.Left
        Me.hold1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.hold1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hold1.ForeColor = System.Drawing.Color.Blue
        Me.hold1.Location = New System.Drawing.Point(0, 0)
        Me.hold1.Name = "hold1"
        Me.hold1.Size = New System.Drawing.Size(30, 20)
        Me.hold1.TabIndex = 70
        Me.hold1.Text = "1"
        Me.hold1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label63.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label63.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label63.ForeColor = System.Drawing.Color.White
        Me.Label63.Location = New System.Drawing.Point(0, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(0, 15)
        Me.Label63.TabIndex = 56
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel45
        '
        Me.Panel45.BackColor = System.Drawing.Color.LimeGreen
        Me.Panel45.Controls.Add(Me.Label59)
        Me.Panel45.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel45.Location = New System.Drawing.Point(0, 0)
        Me.Panel45.Name = "Panel45"
        Me.Panel45.Size = New System.Drawing.Size(322, 24)
        Me.Panel45.TabIndex = 1
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label59.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label59.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label59.ForeColor = System.Drawing.Color.White
        Me.Label59.Location = New System.Drawing.Point(0, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(322, 24)
        Me.Label59.TabIndex = 71
        Me.Label59.Text = "(F3)->Creditcard,Coupen,          (1..11)-->Hold Invoice..,"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel22
        '
        Me.Panel22.BackColor = System.Drawing.Color.White
        Me.Panel22.Controls.Add(Me.Panel26)
        Me.Panel22.Controls.Add(Me.Panel25)
        Me.Panel22.Controls.Add(Me.Panel27)
        Me.Panel22.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel22.Location = New System.Drawing.Point(0, 266)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(322, 64)
        Me.Panel22.TabIndex = 3
        '
        'Panel26
        '
        Me.Panel26.BackColor = System.Drawing.Color.Transparent
        Me.Panel26.Controls.Add(Me.Label56)
        Me.Panel26.Controls.Add(Me.Label44)
        Me.Panel26.Controls.Add(Me.LRFund)
        Me.Panel26.Controls.Add(Me.Label57)
        Me.Panel26.Controls.Add(Me.Label53)
        Me.Panel26.Controls.Add(Me.Label54)
        Me.Panel26.Controls.Add(Me.Label55)
        Me.Panel26.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel26.Location = New System.Drawing.Point(0, 44)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(322, 20)
        Me.Panel26.TabIndex = 103
        '
        'Label56
        '
        Me.Label56.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label56.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label56.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.Red
        Me.Label56.Location = New System.Drawing.Point(248, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(74, 20)
        Me.Label56.TabIndex = 77
        Me.Label56.Text = "0.00"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label44
        '
        Me.Label44.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label44.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label44.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.Location = New System.Drawing.Point(211, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(37, 20)
        Me.Label44.TabIndex = 75
        Me.Label44.Text = "Amt:"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LRFund
        '
        Me.LRFund.Dock = System.Windows.Forms.DockStyle.Left
        Me.LRFund.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LRFund.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LRFund.ForeColor = System.Drawing.Color.Red
        Me.LRFund.Location = New System.Drawing.Point(164, 0)
        Me.LRFund.Name = "LRFund"
        Me.LRFund.Size = New System.Drawing.Size(47, 20)
        Me.LRFund.TabIndex = 73
        Me.LRFund.Text = "0.00"
        Me.LRFund.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label57
        '
        Me.Label57.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label57.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label57.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label57.ForeColor = System.Drawing.Color.Black
        Me.Label57.Location = New System.Drawing.Point(106, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(58, 20)
        Me.Label57.TabIndex = 71
        Me.Label57.Text = "Refund:"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label53
        '
        Me.Label53.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label53.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label53.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Red
        Me.Label53.Location = New System.Drawing.Point(43, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(63, 20)
        Me.Label53.TabIndex = 70
        Me.Label53.Text = "0.00"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label54
        '
        Me.Label54.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label54.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label54.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label54.ForeColor = System.Drawing.Color.Black
        Me.Label54.Location = New System.Drawing.Point(0, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(43, 20)
        Me.Label54.TabIndex = 69
        Me.Label54.Text = "Time:"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label55.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label55.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label55.ForeColor = System.Drawing.Color.White
        Me.Label55.Location = New System.Drawing.Point(0, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(0, 15)
        Me.Label55.TabIndex = 56
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel25
        '
        Me.Panel25.BackColor = System.Drawing.Color.Transparent
        Me.Panel25.Controls.Add(Me.LLastInvoice)
        Me.Panel25.Controls.Add(Me.LLastBill)
        Me.Panel25.Controls.Add(Me.Label52)
        Me.Panel25.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel25.Location = New System.Drawing.Point(0, 24)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(322, 20)
        Me.Panel25.TabIndex = 102
        '
        'LLastInvoice
        '
        Me.LLastInvoice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LLastInvoice.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LLastInvoice.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LLastInvoice.ForeColor = System.Drawing.Color.Black
        Me.LLastInvoice.Location = New System.Drawing.Point(119, 0)
        Me.LLastInvoice.Name = "LLastInvoice"
        Me.LLastInvoice.Size = New System.Drawing.Size(203, 20)
        Me.LLastInvoice.TabIndex = 70
        Me.LLastInvoice.Text = "0.00"
        Me.LLastInvoice.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LLastBill
        '
        Me.LLastBill.Dock = System.Windows.Forms.DockStyle.Left
        Me.LLastBill.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LLastBill.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.LLastBill.ForeColor = System.Drawing.Color.Black
        Me.LLastBill.Location = New System.Drawing.Point(0, 0)
        Me.LLastBill.Name = "LLastBill"
        Me.LLastBill.Size = New System.Drawing.Size(119, 20)
        Me.LLastBill.TabIndex = 69
        Me.LLastBill.Text = "F12.Last Invocie:"
        Me.LLastBill.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label52.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label52.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label52.ForeColor = System.Drawing.Color.White
        Me.Label52.Location = New System.Drawing.Point(0, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(0, 15)
        Me.Label52.TabIndex = 56
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel27
        '
        Me.Panel27.BackColor = System.Drawing.Color.LimeGreen
        Me.Panel27.Controls.Add(Me.TDate)
        Me.Panel27.Controls.Add(Me.Label81)
        Me.Panel27.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel27.Location = New System.Drawing.Point(0, 0)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(322, 24)
        Me.Panel27.TabIndex = 1
        '
        'TDate
        '
        Me.TDate.BackColor = System.Drawing.Color.Transparent
        Me.TDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TDate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TDate.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.TDate.ForeColor = System.Drawing.Color.White
        Me.TDate.Location = New System.Drawing.Point(33, 0)
        Me.TDate.Name = "TDate"
        Me.TDate.Size = New System.Drawing.Size(289, 24)
        Me.TDate.TabIndex = 76
        Me.TDate.Text = "Sunday , 17 , May , 2015"
        Me.TDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label81
        '
        Me.Label81.BackColor = System.Drawing.Color.Transparent
        Me.Label81.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label81.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label81.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label81.ForeColor = System.Drawing.Color.White
        Me.Label81.Location = New System.Drawing.Point(0, 0)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(33, 24)
        Me.Label81.TabIndex = 75
        Me.Label81.Text = "(F2)"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.Panel20)
        Me.Panel4.Controls.Add(Me.Panel19)
        Me.Panel4.Controls.Add(Me.Panel48)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 170)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(322, 96)
        Me.Panel4.TabIndex = 2
        '
        'Panel20
        '
        Me.Panel20.BackColor = System.Drawing.Color.Transparent
        Me.Panel20.Controls.Add(Me.LBalance)
        Me.Panel20.Controls.Add(Me.Label41)
        Me.Panel20.Controls.Add(Me.LRefund)
        Me.Panel20.Controls.Add(Me.Label36)
        Me.Panel20.Controls.Add(Me.Label39)
        Me.Panel20.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel20.Location = New System.Drawing.Point(0, 67)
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
        Me.Panel19.BackColor = System.Drawing.Color.Transparent
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel19.Controls.Add(Me.TCashreceipt)
        Me.Panel19.Controls.Add(Me.Label37)
        Me.Panel19.Controls.Add(Me.Label38)
        Me.Panel19.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel19.Location = New System.Drawing.Point(0, 35)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(322, 32)
        Me.Panel19.TabIndex = 78
        '
        'TCashreceipt
        '
        Me.TCashreceipt.BackColor = System.Drawing.Color.Azure
        Me.TCashreceipt.Dock = System.Windows.Forms.DockStyle.Top
        Me.TCashreceipt.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TCashreceipt.ForeColor = System.Drawing.Color.Black
        Me.TCashreceipt.Location = New System.Drawing.Point(120, 0)
        Me.TCashreceipt.Name = "TCashreceipt"
        Me.TCashreceipt.Size = New System.Drawing.Size(200, 33)
        Me.TCashreceipt.TabIndex = 70
        '
        'Label37
        '
        Me.Label37.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label37.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label37.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(0, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(120, 30)
        Me.Label37.TabIndex = 69
        Me.Label37.Text = "Cashreceipt:"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        'Panel48
        '
        Me.Panel48.BackColor = System.Drawing.Color.LimeGreen
        Me.Panel48.Controls.Add(Me.LCInvoicevalue)
        Me.Panel48.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel48.Location = New System.Drawing.Point(0, 0)
        Me.Panel48.Name = "Panel48"
        Me.Panel48.Size = New System.Drawing.Size(322, 35)
        Me.Panel48.TabIndex = 1
        '
        'LCInvoicevalue
        '
        Me.LCInvoicevalue.BackColor = System.Drawing.Color.Transparent
        Me.LCInvoicevalue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LCInvoicevalue.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LCInvoicevalue.Font = New System.Drawing.Font("Arial Rounded MT Bold", 24.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LCInvoicevalue.ForeColor = System.Drawing.Color.SeaShell
        Me.LCInvoicevalue.Location = New System.Drawing.Point(0, 0)
        Me.LCInvoicevalue.Name = "LCInvoicevalue"
        Me.LCInvoicevalue.Size = New System.Drawing.Size(322, 35)
        Me.LCInvoicevalue.TabIndex = 73
        Me.LCInvoicevalue.Text = "0.00"
        Me.LCInvoicevalue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PP1
        '
        Me.PP1.BackColor = System.Drawing.Color.White
        Me.PP1.Controls.Add(Me.Panel23)
        Me.PP1.Controls.Add(Me.Panel17)
        Me.PP1.Controls.Add(Me.Panel15)
        Me.PP1.Controls.Add(Me.Panel13)
        Me.PP1.Controls.Add(Me.Panel16)
        Me.PP1.Controls.Add(Me.Panel12)
        Me.PP1.Controls.Add(Me.P1)
        Me.PP1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PP1.Location = New System.Drawing.Point(0, 0)
        Me.PP1.Name = "PP1"
        Me.PP1.Size = New System.Drawing.Size(322, 170)
        Me.PP1.TabIndex = 1
        '
        'Panel23
        '
        Me.Panel23.BackColor = System.Drawing.Color.Transparent
        Me.Panel23.Controls.Add(Me.LCard)
        Me.Panel23.Controls.Add(Me.Label48)
        Me.Panel23.Controls.Add(Me.LVoucher)
        Me.Panel23.Controls.Add(Me.Label11)
        Me.Panel23.Controls.Add(Me.Label47)
        Me.Panel23.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel23.Location = New System.Drawing.Point(0, 148)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(322, 20)
        Me.Panel23.TabIndex = 76
        '
        'LCard
        '
        Me.LCard.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LCard.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LCard.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LCard.ForeColor = System.Drawing.Color.Black
        Me.LCard.Location = New System.Drawing.Point(257, 0)
        Me.LCard.Name = "LCard"
        Me.LCard.Size = New System.Drawing.Size(65, 20)
        Me.LCard.TabIndex = 77
        Me.LCard.Text = "0.00"
        Me.LCard.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label48
        '
        Me.Label48.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label48.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label48.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.Location = New System.Drawing.Point(194, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(63, 20)
        Me.Label48.TabIndex = 76
        Me.Label48.Text = "F3.Card:"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LVoucher
        '
        Me.LVoucher.Dock = System.Windows.Forms.DockStyle.Left
        Me.LVoucher.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LVoucher.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LVoucher.ForeColor = System.Drawing.Color.Black
        Me.LVoucher.Location = New System.Drawing.Point(98, 0)
        Me.LVoucher.Name = "LVoucher"
        Me.LVoucher.Size = New System.Drawing.Size(96, 20)
        Me.LVoucher.TabIndex = 75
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
        Me.Label11.Size = New System.Drawing.Size(98, 20)
        Me.Label11.TabIndex = 74
        Me.Label11.Text = "(^E).Voucher:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.Transparent
        Me.Panel17.Controls.Add(Me.LInvoiceamount)
        Me.Panel17.Controls.Add(Me.Label40)
        Me.Panel17.Controls.Add(Me.LInvoicevalue)
        Me.Panel17.Controls.Add(Me.Label32)
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel17.Location = New System.Drawing.Point(0, 128)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(322, 20)
        Me.Panel17.TabIndex = 75
        '
        'LInvoiceamount
        '
        Me.LInvoiceamount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LInvoiceamount.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LInvoiceamount.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LInvoiceamount.ForeColor = System.Drawing.Color.Brown
        Me.LInvoiceamount.Location = New System.Drawing.Point(98, 0)
        Me.LInvoiceamount.Name = "LInvoiceamount"
        Me.LInvoiceamount.Size = New System.Drawing.Size(87, 20)
        Me.LInvoiceamount.TabIndex = 85
        Me.LInvoiceamount.Text = "0.00"
        Me.LInvoiceamount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label40
        '
        Me.Label40.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label40.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label40.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(0, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(98, 20)
        Me.Label40.TabIndex = 84
        Me.Label40.Text = "NetValue:"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LInvoicevalue
        '
        Me.LInvoicevalue.BackColor = System.Drawing.Color.Transparent
        Me.LInvoicevalue.Dock = System.Windows.Forms.DockStyle.Right
        Me.LInvoicevalue.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LInvoicevalue.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LInvoicevalue.ForeColor = System.Drawing.Color.Blue
        Me.LInvoicevalue.Location = New System.Drawing.Point(185, 0)
        Me.LInvoicevalue.Name = "LInvoicevalue"
        Me.LInvoicevalue.Size = New System.Drawing.Size(137, 20)
        Me.LInvoicevalue.TabIndex = 83
        Me.LInvoicevalue.Text = "0.00"
        Me.LInvoicevalue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label32.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label32.ForeColor = System.Drawing.Color.White
        Me.Label32.Location = New System.Drawing.Point(0, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(0, 15)
        Me.Label32.TabIndex = 56
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.Transparent
        Me.Panel15.Controls.Add(Me.Label4)
        Me.Panel15.Controls.Add(Me.LNetamount)
        Me.Panel15.Controls.Add(Me.Label46)
        Me.Panel15.Controls.Add(Me.LDiscount_II)
        Me.Panel15.Controls.Add(Me.Label26)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel15.Location = New System.Drawing.Point(0, 108)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(322, 20)
        Me.Panel15.TabIndex = 61
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label4.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(194, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 20)
        Me.Label4.TabIndex = 82
        Me.Label4.Text = "F9.Disc:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LNetamount
        '
        Me.LNetamount.Dock = System.Windows.Forms.DockStyle.Left
        Me.LNetamount.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LNetamount.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LNetamount.ForeColor = System.Drawing.Color.Black
        Me.LNetamount.Location = New System.Drawing.Point(98, 0)
        Me.LNetamount.Name = "LNetamount"
        Me.LNetamount.Size = New System.Drawing.Size(96, 20)
        Me.LNetamount.TabIndex = 72
        Me.LNetamount.Text = "0.00"
        Me.LNetamount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label46
        '
        Me.Label46.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label46.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label46.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Location = New System.Drawing.Point(0, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(98, 20)
        Me.Label46.TabIndex = 71
        Me.Label46.Text = "Netamount:"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LDiscount_II
        '
        Me.LDiscount_II.Dock = System.Windows.Forms.DockStyle.Right
        Me.LDiscount_II.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LDiscount_II.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LDiscount_II.ForeColor = System.Drawing.Color.Blue
        Me.LDiscount_II.Location = New System.Drawing.Point(226, 0)
        Me.LDiscount_II.Name = "LDiscount_II"
        Me.LDiscount_II.Size = New System.Drawing.Size(96, 20)
        Me.LDiscount_II.TabIndex = 81
        Me.LDiscount_II.Text = "0.00"
        Me.LDiscount_II.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label26.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label26.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.Location = New System.Drawing.Point(0, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(0, 15)
        Me.Label26.TabIndex = 56
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.Transparent
        Me.Panel13.Controls.Add(Me.LMrpValue)
        Me.Panel13.Controls.Add(Me.Label31)
        Me.Panel13.Controls.Add(Me.LTax)
        Me.Panel13.Controls.Add(Me.Label25)
        Me.Panel13.Controls.Add(Me.Label20)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel13.Location = New System.Drawing.Point(0, 88)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(322, 20)
        Me.Panel13.TabIndex = 59
        '
        'LMrpValue
        '
        Me.LMrpValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LMrpValue.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LMrpValue.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LMrpValue.ForeColor = System.Drawing.Color.Black
        Me.LMrpValue.Location = New System.Drawing.Point(235, 0)
        Me.LMrpValue.Name = "LMrpValue"
        Me.LMrpValue.Size = New System.Drawing.Size(87, 20)
        Me.LMrpValue.TabIndex = 75
        Me.LMrpValue.Text = "0.00"
        Me.LMrpValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label31
        '
        Me.Label31.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label31.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label31.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(194, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(41, 20)
        Me.Label31.TabIndex = 73
        Me.Label31.Text = "Mrp:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LTax
        '
        Me.LTax.Dock = System.Windows.Forms.DockStyle.Left
        Me.LTax.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LTax.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LTax.ForeColor = System.Drawing.Color.Black
        Me.LTax.Location = New System.Drawing.Point(98, 0)
        Me.LTax.Name = "LTax"
        Me.LTax.Size = New System.Drawing.Size(96, 20)
        Me.LTax.TabIndex = 72
        Me.LTax.Text = "0.00"
        Me.LTax.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label25.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label25.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(0, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(98, 20)
        Me.Label25.TabIndex = 71
        Me.Label25.Text = "Tax:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.Panel16.BackColor = System.Drawing.Color.Transparent
        Me.Panel16.Controls.Add(Me.LFreeQty)
        Me.Panel16.Controls.Add(Me.Label19)
        Me.Panel16.Controls.Add(Me.LDiscount)
        Me.Panel16.Controls.Add(Me.Label22)
    End Sub
End Class
