Partial Class MASTER_SALES_SUPERMART_NEW
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MASTER_SALES_SUPERMART_NEW))
        Me.P2.Controls.Add(Me.TInvoice)
        Me.P2.Dock = System.Windows.Forms.DockStyle.Top
        Me.P2.Location = New System.Drawing.Point(0, 0)
        Me.P2.Name = "P2"
        Me.P2.Size = New System.Drawing.Size(322, 48)
        Me.P2.TabIndex = 1
        '
        'TInvoice
        '
        Me.TInvoice.BackColor = System.Drawing.Color.Transparent
        Me.TInvoice.ContextMenuStrip = Me.ContextMenuStrip3
        Me.TInvoice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TInvoice.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TInvoice.Font = New System.Drawing.Font("Arial Rounded MT Bold", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TInvoice.ForeColor = System.Drawing.Color.White
        Me.TInvoice.Location = New System.Drawing.Point(0, 0)
        Me.TInvoice.Name = "TInvoice"
        Me.TInvoice.Size = New System.Drawing.Size(322, 48)
        Me.TInvoice.TabIndex = 70
        Me.TInvoice.Text = "vno"
        Me.TInvoice.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ContextMenuStrip3
        '
        Me.ContextMenuStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InsertManualBillToolStripMenuItem, Me.ChangeBillPrefixToolStripMenuItem})
        Me.ContextMenuStrip3.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip3.Size = New System.Drawing.Size(167, 48)
        '
        'InsertManualBillToolStripMenuItem
        '
        Me.InsertManualBillToolStripMenuItem.Name = "InsertManualBillToolStripMenuItem"
        Me.InsertManualBillToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.InsertManualBillToolStripMenuItem.Text = "Insert Manual Bill"
        '
        'ChangeBillPrefixToolStripMenuItem
        '
        Me.ChangeBillPrefixToolStripMenuItem.Name = "ChangeBillPrefixToolStripMenuItem"
        Me.ChangeBillPrefixToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.ChangeBillPrefixToolStripMenuItem.Text = "Change Bill Prefix"
        '
        'PL2
        '
        Me.PL2.AutoSize = True
        Me.PL2.BackColor = System.Drawing.Color.Transparent
        Me.PL2.Controls.Add(Me.SRPanel2)
        Me.PL2.Controls.Add(Me.Panel26)
        Me.PL2.Controls.Add(Me.Panel25)
        Me.PL2.Controls.Add(Me.P1)
        Me.PL2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PL2.Location = New System.Drawing.Point(0, 0)
        Me.PL2.Name = "PL2"
        Me.PL2.Size = New System.Drawing.Size(322, 84)
        Me.PL2.TabIndex = 3
        '
        'SRPanel2
        '
        Me.SRPanel2.BackColor = System.Drawing.Color.White
        Me.SRPanel2.Controls.Add(Me.LSalesbill)
        Me.SRPanel2.Controls.Add(Me.Label14)
        Me.SRPanel2.Controls.Add(Me.Label21)
        Me.SRPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.SRPanel2.Location = New System.Drawing.Point(0, 64)
        Me.SRPanel2.Name = "SRPanel2"
        Me.SRPanel2.Size = New System.Drawing.Size(322, 20)
        Me.SRPanel2.TabIndex = 104
        Me.SRPanel2.Visible = False
        '
        'LSalesbill
        '
        Me.LSalesbill.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LSalesbill.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LSalesbill.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LSalesbill.ForeColor = System.Drawing.Color.Red
        Me.LSalesbill.Location = New System.Drawing.Point(119, 0)
        Me.LSalesbill.Name = "LSalesbill"
        Me.LSalesbill.Size = New System.Drawing.Size(203, 20)
        Me.LSalesbill.TabIndex = 77
        Me.LSalesbill.Text = "0.00"
        Me.LSalesbill.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label14.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(0, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(119, 20)
        Me.Label14.TabIndex = 69
        Me.Label14.Text = "Salesbill:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label21.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(0, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(0, 15)
        Me.Label21.TabIndex = 56
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel26
        '
        Me.Panel26.BackColor = System.Drawing.Color.White
        Me.Panel26.Controls.Add(Me.Label56)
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
        Me.Label56.Location = New System.Drawing.Point(119, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(203, 20)
        Me.Label56.TabIndex = 77
        Me.Label56.Text = "0.00"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label54
        '
        Me.Label54.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label54.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label54.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label54.ForeColor = System.Drawing.Color.Black
        Me.Label54.Location = New System.Drawing.Point(0, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(119, 20)
        Me.Label54.TabIndex = 69
        Me.Label54.Text = "Invoice Details:"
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
        Me.Panel25.BackColor = System.Drawing.Color.White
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
        'P1
        '
        Me.P1.BackColor = System.Drawing.Color.LimeGreen
        Me.P1.Controls.Add(Me.TDate)
        Me.P1.Controls.Add(Me.Label81)
        Me.P1.Dock = System.Windows.Forms.DockStyle.Top
        Me.P1.Location = New System.Drawing.Point(0, 0)
        Me.P1.Name = "P1"
        Me.P1.Size = New System.Drawing.Size(322, 24)
        Me.P1.TabIndex = 1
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
        'Panel44
        '
        Me.Panel44.BackColor = System.Drawing.Color.White
        Me.Panel44.Controls.Add(Me.TabPane1)
        Me.Panel44.Location = New System.Drawing.Point(251, 289)
        Me.Panel44.Name = "Panel44"
        Me.Panel44.Size = New System.Drawing.Size(322, 298)
        Me.Panel44.TabIndex = 133
        Me.Panel44.Visible = False
        '
        'TabPane1
        '
        Me.TabPane1.Controls.Add(Me.TabNavigationPage4)
        Me.TabPane1.Controls.Add(Me.TabNavigationPage3)
        Me.TabPane1.Controls.Add(Me.TabNavigationPage1)
        Me.TabPane1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPane1.Location = New System.Drawing.Point(0, 0)
        Me.TabPane1.Name = "TabPane1"
        Me.TabPane1.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.TabNavigationPage4, Me.TabNavigationPage1})
        Me.TabPane1.RegularSize = New System.Drawing.Size(322, 298)
        Me.TabPane1.SelectedPage = Me.TabNavigationPage4
        Me.TabPane1.SelectedPageIndex = 0
        Me.TabPane1.Size = New System.Drawing.Size(322, 298)
        Me.TabPane1.TabIndex = 132
        Me.TabPane1.Text = "TabPane1"
        '
        'TabNavigationPage4
        '
        Me.TabNavigationPage4.Caption = "Points"
        Me.TabNavigationPage4.Controls.Add(Me.Panel6)
        Me.TabNavigationPage4.Controls.Add(Me.Panel34)
        Me.TabNavigationPage4.Controls.Add(Me.Panel33)
        Me.TabNavigationPage4.Controls.Add(Me.Panel32)
        Me.TabNavigationPage4.Name = "TabNavigationPage4"
        Me.TabNavigationPage4.PageVisible = False
        Me.TabNavigationPage4.Size = New System.Drawing.Size(304, 280)
        '
        'Panel6
        '
        Me.Panel6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel6.Controls.Add(Me.LAcccountinformation)
        Me.Panel6.Controls.Add(Me.Label33)
        Me.Panel6.Controls.Add(Me.Panel7)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(0, 60)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel6.Size = New System.Drawing.Size(304, 220)
        Me.Panel6.TabIndex = 113
        '
        'LAcccountinformation
        '
        Me.LAcccountinformation.AutoSize = True
        Me.LAcccountinformation.Location = New System.Drawing.Point(99, 50)
        Me.LAcccountinformation.Name = "LAcccountinformation"
        Me.LAcccountinformation.Size = New System.Drawing.Size(44, 13)
        Me.LAcccountinformation.TabIndex = 71
        Me.LAcccountinformation.Text = "Label5"
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label33.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label33.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(5, 26)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(294, 189)
        Me.Label33.TabIndex = 70
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.Panel7.Controls.Add(Me.Label42)
        Me.Panel7.Controls.Add(Me.Label45)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(5, 5)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(294, 21)
        Me.Panel7.TabIndex = 50
        '
        'Label42
        '
        Me.Label42.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label42.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label42.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label42.ForeColor = System.Drawing.Color.White
        Me.Label42.Location = New System.Drawing.Point(0, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(82, 21)
        Me.Label42.TabIndex = 69
        Me.Label42.Text = "(F1):Points:"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label45.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label45.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label45.ForeColor = System.Drawing.Color.White
        Me.Label45.Location = New System.Drawing.Point(0, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(0, 15)
        Me.Label45.TabIndex = 56
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel34
        '
        Me.Panel34.BackColor = System.Drawing.Color.Transparent
        Me.Panel34.Controls.Add(Me.LPointsvalue)
        Me.Panel34.Controls.Add(Me.Label18)
        Me.Panel34.Controls.Add(Me.Label72)
        Me.Panel34.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel34.Location = New System.Drawing.Point(0, 40)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(304, 20)
        Me.Panel34.TabIndex = 112
        '
        'LPointsvalue
        '
        Me.LPointsvalue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LPointsvalue.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LPointsvalue.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LPointsvalue.ForeColor = System.Drawing.Color.Black
        Me.LPointsvalue.Location = New System.Drawing.Point(82, 0)
        Me.LPointsvalue.Name = "LPointsvalue"
        Me.LPointsvalue.Size = New System.Drawing.Size(222, 20)
        Me.LPointsvalue.TabIndex = 75
        Me.LPointsvalue.Text = "0.00"
        Me.LPointsvalue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label18.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(0, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(82, 20)
        Me.Label18.TabIndex = 74
        Me.Label18.Text = "Value:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label72.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label72.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label72.ForeColor = System.Drawing.Color.White
        Me.Label72.Location = New System.Drawing.Point(0, 0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(0, 15)
        Me.Label72.TabIndex = 56
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel33
        '
        Me.Panel33.BackColor = System.Drawing.Color.Transparent
        Me.Panel33.Controls.Add(Me.LIssuedpoints)
        Me.Panel33.Controls.Add(Me.Label74)
        Me.Panel33.Controls.Add(Me.Label71)
        Me.Panel33.Controls.Add(Me.Label69)
        Me.Panel33.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel33.Location = New System.Drawing.Point(0, 20)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(304, 20)
        Me.Panel33.TabIndex = 111
        '
        'LIssuedpoints
        '
        Me.LIssuedpoints.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LIssuedpoints.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LIssuedpoints.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LIssuedpoints.ForeColor = System.Drawing.Color.Black
        Me.LIssuedpoints.Location = New System.Drawing.Point(158, 0)
        Me.LIssuedpoints.Name = "LIssuedpoints"
        Me.LIssuedpoints.Size = New System.Drawing.Size(146, 20)
        Me.LIssuedpoints.TabIndex = 73
        Me.LIssuedpoints.Text = "0.00"
        Me.LIssuedpoints.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label74
        '
        Me.Label74.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label74.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label74.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label74.ForeColor = System.Drawing.Color.Black
        Me.Label74.Location = New System.Drawing.Point(76, 0)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(82, 20)
        Me.Label74.TabIndex = 72
        Me.Label74.Text = "Paid Point:"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label71
        '
        Me.Label71.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label71.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label71.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label71.ForeColor = System.Drawing.Color.Black
        Me.Label71.Location = New System.Drawing.Point(0, 0)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(76, 20)
        Me.Label71.TabIndex = 70
        Me.Label71.Text = "Cur Point:"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label69.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label69.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label69.ForeColor = System.Drawing.Color.White
        Me.Label69.Location = New System.Drawing.Point(0, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(0, 15)
        Me.Label69.TabIndex = 56
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel32
        '
        Me.Panel32.BackColor = System.Drawing.Color.Transparent
        Me.Panel32.Controls.Add(Me.LEditpoints)
        Me.Panel32.Controls.Add(Me.Label68)
        Me.Panel32.Controls.Add(Me.LOldpoints)
        Me.Panel32.Controls.Add(Me.Label65)
        Me.Panel32.Controls.Add(Me.Label66)
        Me.Panel32.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel32.Location = New System.Drawing.Point(0, 0)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(304, 20)
        Me.Panel32.TabIndex = 110
        '
        'LEditpoints
        '
        Me.LEditpoints.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LEditpoints.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LEditpoints.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LEditpoints.ForeColor = System.Drawing.Color.Black
        Me.LEditpoints.Location = New System.Drawing.Point(246, 0)
        Me.LEditpoints.Name = "LEditpoints"
        Me.LEditpoints.Size = New System.Drawing.Size(58, 20)
        Me.LEditpoints.TabIndex = 72
        Me.LEditpoints.Text = "0.00"
        Me.LEditpoints.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label68
        '
        Me.Label68.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label68.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label68.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label68.ForeColor = System.Drawing.Color.Black
        Me.Label68.Location = New System.Drawing.Point(164, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(82, 20)
        Me.Label68.TabIndex = 71
        Me.Label68.Text = "Edit Point:"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LOldpoints
        '
        Me.LOldpoints.Dock = System.Windows.Forms.DockStyle.Left
        Me.LOldpoints.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LOldpoints.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LOldpoints.ForeColor = System.Drawing.Color.Black
        Me.LOldpoints.Location = New System.Drawing.Point(76, 0)
        Me.LOldpoints.Name = "LOldpoints"
        Me.LOldpoints.Size = New System.Drawing.Size(88, 20)
        Me.LOldpoints.TabIndex = 70
        Me.LOldpoints.Text = "0.00"
        Me.LOldpoints.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label65
        '
        Me.Label65.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label65.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label65.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label65.ForeColor = System.Drawing.Color.Black
        Me.Label65.Location = New System.Drawing.Point(0, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(76, 20)
        Me.Label65.TabIndex = 69
        Me.Label65.Text = "Old Point:"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label66.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label66.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label66.ForeColor = System.Drawing.Color.White
        Me.Label66.Location = New System.Drawing.Point(0, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(0, 15)
        Me.Label66.TabIndex = 56
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabNavigationPage3
        '
        Me.TabNavigationPage3.Caption = "PC"
        Me.TabNavigationPage3.Controls.Add(Me.Panel11)
        Me.TabNavigationPage3.Name = "TabNavigationPage3"
        Me.TabNavigationPage3.Size = New System.Drawing.Size(304, 237)
        '
        'Panel11
        '
        Me.Panel11.BackgroundImage = My.Resources.Resources.mnu_back_2
        Me.Panel11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel11.Controls.Add(Me.LPointscustomerdetails)
        Me.Panel11.Controls.Add(Me.Panel8)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel11.Location = New System.Drawing.Point(0, 0)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(304, 237)
        Me.Panel11.TabIndex = 48
        '
        'LPointscustomerdetails
        '
        Me.LPointscustomerdetails.BackColor = System.Drawing.Color.Transparent
        Me.LPointscustomerdetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LPointscustomerdetails.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LPointscustomerdetails.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.LPointscustomerdetails.ForeColor = System.Drawing.Color.Black
        Me.LPointscustomerdetails.Location = New System.Drawing.Point(0, 21)
        Me.LPointscustomerdetails.Name = "LPointscustomerdetails"
        Me.LPointscustomerdetails.Size = New System.Drawing.Size(304, 216)
        Me.LPointscustomerdetails.TabIndex = 70
        Me.LPointscustomerdetails.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.Panel8.Controls.Add(Me.LPoint1)
        Me.Panel8.Controls.Add(Me.Label9)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(304, 21)
        Me.Panel8.TabIndex = 50
        '
        'LPoint1
        '
        Me.LPoint1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LPoint1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LPoint1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.LPoint1.ForeColor = System.Drawing.Color.White
        Me.LPoint1.Location = New System.Drawing.Point(0, 0)
        Me.LPoint1.Name = "LPoint1"
        Me.LPoint1.Size = New System.Drawing.Size(82, 21)
        Me.LPoint1.TabIndex = 69
        Me.LPoint1.Text = "(F1):Points:"
        Me.LPoint1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label9.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(0, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(0, 15)
        Me.Label9.TabIndex = 56
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabNavigationPage1
        '
        Me.TabNavigationPage1.Caption = "OTHERS"
        Me.TabNavigationPage1.Controls.Add(Me.Panel43)
        Me.TabNavigationPage1.Controls.Add(Me.Panel17)
        Me.TabNavigationPage1.Controls.Add(Me.Panel35)
        Me.TabNavigationPage1.Controls.Add(Me.Panel46)
        Me.TabNavigationPage1.Name = "TabNavigationPage1"
        Me.TabNavigationPage1.PageVisible = False
        Me.TabNavigationPage1.Size = New System.Drawing.Size(304, 280)
        '
        'Panel43
        '
        Me.Panel43.BackColor = System.Drawing.Color.Transparent
        Me.Panel43.Controls.Add(Me.LMrpValue)
        Me.Panel43.Controls.Add(Me.Label31)
        Me.Panel43.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel43.Location = New System.Drawing.Point(0, 92)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(304, 20)
        Me.Panel43.TabIndex = 77
        '
        'LMrpValue
        '
        Me.LMrpValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LMrpValue.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LMrpValue.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LMrpValue.ForeColor = System.Drawing.Color.Black
        Me.LMrpValue.Location = New System.Drawing.Point(41, 0)
        Me.LMrpValue.Name = "LMrpValue"
        Me.LMrpValue.Size = New System.Drawing.Size(263, 20)
        Me.LMrpValue.TabIndex = 77
        Me.LMrpValue.Text = "0.00"
        Me.LMrpValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label31
        '
        Me.Label31.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label31.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label31.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(0, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(41, 20)
        Me.Label31.TabIndex = 76
        Me.Label31.Text = "Mrp:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.Transparent
        Me.Panel17.Controls.Add(Me.LInvoiceamount)
        Me.Panel17.Controls.Add(Me.Label40)
        Me.Panel17.Controls.Add(Me.Label32)
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel17.Location = New System.Drawing.Point(0, 72)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(304, 20)
        Me.Panel17.TabIndex = 76
        '
        'LInvoiceamount
        '
        Me.LInvoiceamount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LInvoiceamount.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LInvoiceamount.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LInvoiceamount.ForeColor = System.Drawing.Color.Brown
        Me.LInvoiceamount.Location = New System.Drawing.Point(98, 0)
        Me.LInvoiceamount.Name = "LInvoiceamount"
        Me.LInvoiceamount.Size = New System.Drawing.Size(206, 20)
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
        'Panel35
        '
        Me.Panel35.BackColor = System.Drawing.Color.White
        Me.Panel35.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel35.Location = New System.Drawing.Point(0, 24)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(304, 48)
        Me.Panel35.TabIndex = 6
        '
        'Panel46
        '
        Me.Panel46.BackColor = System.Drawing.Color.LimeGreen
        Me.Panel46.Controls.Add(Me.Label43)
        Me.Panel46.Controls.Add(Me.CoupenQty)
        Me.Panel46.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel46.Location = New System.Drawing.Point(0, 0)
        Me.Panel46.Name = "Panel46"
        Me.Panel46.Size = New System.Drawing.Size(304, 24)
        Me.Panel46.TabIndex = 2
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label43.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label43.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label43.ForeColor = System.Drawing.Color.White
        Me.Label43.Location = New System.Drawing.Point(72, 0)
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
        Me.CoupenQty.Location = New System.Drawing.Point(0, 0)
        Me.CoupenQty.Name = "CoupenQty"
        Me.CoupenQty.Size = New System.Drawing.Size(72, 24)
        Me.CoupenQty.TabIndex = 78
        Me.CoupenQty.Text = "0.00"
        Me.CoupenQty.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TopPanel
        '
        Me.TopPanel.BackColor = System.Drawing.Color.Transparent
        Me.TopPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TopPanel.Controls.Add(Me.TP1)
        Me.TopPanel.Controls.Add(Me.Panel18)
        Me.TopPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopPanel.Location = New System.Drawing.Point(0, 0)
        Me.TopPanel.Margin = New System.Windows.Forms.Padding(0)
        Me.TopPanel.Name = "TopPanel"
        Me.TopPanel.Padding = New System.Windows.Forms.Padding(5, 5, 4, 4)
        Me.TopPanel.Size = New System.Drawing.Size(863, 90)
        Me.TopPanel.TabIndex = 42
        '
        'TP1
        '
        Me.TP1.BackColor = System.Drawing.Color.LimeGreen
        Me.TP1.Controls.Add(Me.TBatchNo)
        Me.TP1.Controls.Add(Me.TLQty)
        Me.TP1.Controls.Add(Me.TQuantity)
        Me.TP1.Controls.Add(Me.TLRate)
        Me.TP1.Controls.Add(Me.TRate)
        Me.TP1.Controls.Add(Me.TLDisc)
        Me.TP1.Controls.Add(Me.TDiscount)
        Me.TP1.Controls.Add(Me.TLMRP)
        Me.TP1.Controls.Add(Me.TMrp)
        Me.TP1.Controls.Add(Me.Label2)
        Me.TP1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TP1.Location = New System.Drawing.Point(5, 53)
        Me.TP1.Name = "TP1"
        Me.TP1.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.TP1.Size = New System.Drawing.Size(854, 33)
        Me.TP1.TabIndex = 145
        '
        'TBatchNo
        '
        Me.TBatchNo.BackColor = System.Drawing.Color.Azure
        Me.TBatchNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TBatchNo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBatchNo.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBatchNo.ForeColor = System.Drawing.Color.Black
        Me.TBatchNo.Location = New System.Drawing.Point(80, 0)
        Me.TBatchNo.Name = "TBatchNo"
        Me.TBatchNo.Size = New System.Drawing.Size(276, 33)
        Me.TBatchNo.TabIndex = 0
        '
        'TLQty
        '
        Me.TLQty.Dock = System.Windows.Forms.DockStyle.Right
        Me.TLQty.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TLQty.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.TLQty.ForeColor = System.Drawing.Color.White
        Me.TLQty.Location = New System.Drawing.Point(356, 0)
        Me.TLQty.Name = "TLQty"
        Me.TLQty.Size = New System.Drawing.Size(39, 33)
        Me.TLQty.TabIndex = 120
        Me.TLQty.Text = "Qty"
        Me.TLQty.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TQuantity
        '
        Me.TQuantity.BackColor = System.Drawing.Color.Azure
        Me.TQuantity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TQuantity.Dock = System.Windows.Forms.DockStyle.Right
        Me.TQuantity.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TQuantity.ForeColor = System.Drawing.Color.Black
        Me.TQuantity.Location = New System.Drawing.Point(395, 0)
        Me.TQuantity.Name = "TQuantity"
        Me.TQuantity.Size = New System.Drawing.Size(83, 33)
        Me.TQuantity.TabIndex = 1
        '
        'TLRate
        '
        Me.TLRate.Dock = System.Windows.Forms.DockStyle.Right
        Me.TLRate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TLRate.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.TLRate.ForeColor = System.Drawing.Color.White
        Me.TLRate.Location = New System.Drawing.Point(478, 0)
        Me.TLRate.Name = "TLRate"
        Me.TLRate.Size = New System.Drawing.Size(39, 33)
        Me.TLRate.TabIndex = 118
        Me.TLRate.Text = "Rate"
        Me.TLRate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TRate
        '
        Me.TRate.BackColor = System.Drawing.Color.Azure
        Me.TRate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TRate.Dock = System.Windows.Forms.DockStyle.Right
        Me.TRate.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRate.ForeColor = System.Drawing.Color.Black
        Me.TRate.Location = New System.Drawing.Point(517, 0)
        Me.TRate.Name = "TRate"
        Me.TRate.Size = New System.Drawing.Size(83, 33)
        Me.TRate.TabIndex = 2
        '
        'TLDisc
        '
        Me.TLDisc.Dock = System.Windows.Forms.DockStyle.Right
        Me.TLDisc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TLDisc.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.TLDisc.ForeColor = System.Drawing.Color.White
        Me.TLDisc.Location = New System.Drawing.Point(600, 0)
        Me.TLDisc.Name = "TLDisc"
        Me.TLDisc.Size = New System.Drawing.Size(39, 33)
        Me.TLDisc.TabIndex = 3
        Me.TLDisc.Text = "Disc"
        Me.TLDisc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TDiscount
        '
        Me.TDiscount.BackColor = System.Drawing.Color.Azure
        Me.TDiscount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TDiscount.Dock = System.Windows.Forms.DockStyle.Right
        Me.TDiscount.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TDiscount.ForeColor = System.Drawing.Color.Black
        Me.TDiscount.Location = New System.Drawing.Point(639, 0)
        Me.TDiscount.Name = "TDiscount"
        Me.TDiscount.Size = New System.Drawing.Size(83, 33)
        Me.TDiscount.TabIndex = 3
        '
        'TLMRP
        '
        Me.TLMRP.Dock = System.Windows.Forms.DockStyle.Right
        Me.TLMRP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TLMRP.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.TLMRP.ForeColor = System.Drawing.Color.White
        Me.TLMRP.Location = New System.Drawing.Point(722, 0)
        Me.TLMRP.Name = "TLMRP"
        Me.TLMRP.Size = New System.Drawing.Size(39, 33)
        Me.TLMRP.TabIndex = 114
        Me.TLMRP.Text = "Mrp"
        Me.TLMRP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TMrp
        '
        Me.TMrp.BackColor = System.Drawing.Color.Azure
        Me.TMrp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TMrp.Dock = System.Windows.Forms.DockStyle.Right
        Me.TMrp.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TMrp.ForeColor = System.Drawing.Color.Black
        Me.TMrp.Location = New System.Drawing.Point(761, 0)
        Me.TMrp.Name = "TMrp"
        Me.TMrp.Size = New System.Drawing.Size(83, 33)
        Me.TMrp.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label2.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(10, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 33)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Barcode"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel18
        '
        Me.Panel18.BackColor = System.Drawing.Color.White
        Me.Panel18.Controls.Add(Me.ErrorLable)
        Me.Panel18.Controls.Add(Me.LStatus)
        Me.Panel18.Controls.Add(Me.Panel24)
        Me.Panel18.Controls.Add(Me.BTNSearch)
        Me.Panel18.Controls.Add(Me.BTNMultiprint)
        Me.Panel18.Controls.Add(Me.BTN_WeightSticker)
        Me.Panel18.Controls.Add(Me.BTN_Refresh)
        Me.Panel18.Controls.Add(Me.BTNCancel)
        Me.Panel18.Controls.Add(Me.BTNReprint)
        Me.Panel18.Controls.Add(Me.BTNPrint)
        Me.Panel18.Controls.Add(Me.BTNDELETE)
        Me.Panel18.Controls.Add(Me.BTNSave)
        Me.Panel18.Controls.Add(Me.BTNNew)
        Me.Panel18.Controls.Add(Me.Panel28)
        Me.Panel18.Controls.Add(Me.Panel30)
        Me.Panel18.Controls.Add(Me.Label30)
        Me.Panel18.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel18.Location = New System.Drawing.Point(5, 5)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(854, 48)
        Me.Panel18.TabIndex = 144
        '
        'ErrorLable
        '
        Me.ErrorLable.BackColor = System.Drawing.Color.Transparent
        Me.ErrorLable.Dock = System.Windows.Forms.DockStyle.Top
        Me.ErrorLable.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.ErrorLable.ForeColor = System.Drawing.Color.Brown
        Me.ErrorLable.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ErrorLable.Location = New System.Drawing.Point(466, 24)
        Me.ErrorLable.Name = "ErrorLable"
        Me.ErrorLable.Size = New System.Drawing.Size(305, 24)
        Me.ErrorLable.TabIndex = 184
        Me.ErrorLable.Text = "Refresh"
        Me.ErrorLable.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LStatus
        '
        Me.LStatus.BackColor = System.Drawing.Color.Transparent
        Me.LStatus.Dock = System.Windows.Forms.DockStyle.Top
        Me.LStatus.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.LStatus.ForeColor = System.Drawing.Color.Brown
        Me.LStatus.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LStatus.Location = New System.Drawing.Point(466, 0)
        Me.LStatus.Name = "LStatus"
        Me.LStatus.Size = New System.Drawing.Size(305, 24)
        Me.LStatus.TabIndex = 185
        Me.LStatus.Text = "Refresh"
        Me.LStatus.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel24
        '
        Me.Panel24.BackColor = System.Drawing.Color.LightGreen
        Me.Panel24.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel24.Location = New System.Drawing.Point(463, 0)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(3, 48)
        Me.Panel24.TabIndex = 183
        '
        'BTNSearch
        '
        Me.BTNSearch.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BTNSearch.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNSearch.Appearance.ForeColor = System.Drawing.Color.Black
        Me.BTNSearch.Appearance.Image = CType(resources.GetObject("BTNSearch.Appearance.Image"), System.Drawing.Image)
        Me.BTNSearch.Appearance.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTNSearch.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTNSearch.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.BTNSearch.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.BTNSearch.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTNSearch.Location = New System.Drawing.Point(411, 0)
        Me.BTNSearch.Name = "BTNSearch"
        Me.BTNSearch.Size = New System.Drawing.Size(52, 48)
        Me.BTNSearch.TabIndex = 182
        Me.BTNSearch.Text = "Search"
        '
        'BTNMultiprint
        '
        Me.BTNMultiprint.BackColor = System.Drawing.Color.Transparent
        Me.BTNMultiprint.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTNMultiprint.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.BTNMultiprint.ForeColor = System.Drawing.Color.Black
        Me.BTNMultiprint.Image = My.Resources.Resources.BLog1
        Me.BTNMultiprint.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTNMultiprint.Location = New System.Drawing.Point(358, 0)
        Me.BTNMultiprint.Name = "BTNMultiprint"
        Me.BTNMultiprint.Size = New System.Drawing.Size(53, 48)
        Me.BTNMultiprint.TabIndex = 180
        Me.BTNMultiprint.Text = "Multiprint"
        '
        'BTN_WeightSticker
        '
        Me.BTN_WeightSticker.BackColor = System.Drawing.Color.Transparent
        Me.BTN_WeightSticker.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTN_WeightSticker.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.BTN_WeightSticker.ForeColor = System.Drawing.Color.Black
        Me.BTN_WeightSticker.Image = My.Resources.Resources.BLog1
        Me.BTN_WeightSticker.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTN_WeightSticker.Location = New System.Drawing.Point(305, 0)
        Me.BTN_WeightSticker.Name = "BTN_WeightSticker"
        Me.BTN_WeightSticker.Size = New System.Drawing.Size(53, 48)
        Me.BTN_WeightSticker.TabIndex = 181
        Me.BTN_WeightSticker.Text = "Sticker"
        '
        'BTN_Refresh
        '
        Me.BTN_Refresh.BackColor = System.Drawing.Color.Transparent
        Me.BTN_Refresh.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTN_Refresh.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Refresh.ForeColor = System.Drawing.Color.Black
        Me.BTN_Refresh.Image = My.Resources.Resources.REFRESH_MOUSEOVER_
        Me.BTN_Refresh.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTN_Refresh.Location = New System.Drawing.Point(252, 0)
        Me.BTN_Refresh.Name = "BTN_Refresh"
        Me.BTN_Refresh.Size = New System.Drawing.Size(53, 48)
        Me.BTN_Refresh.TabIndex = 180
        Me.BTN_Refresh.Text = "&Refresh"
        '
        'BTNCancel
        '
        Me.BTNCancel.BackColor = System.Drawing.Color.Transparent
        Me.BTNCancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTNCancel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNCancel.ForeColor = System.Drawing.Color.Black
        Me.BTNCancel.Image = My.Resources.Resources.Cancel_Hover
        Me.BTNCancel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTNCancel.Location = New System.Drawing.Point(198, 0)
        Me.BTNCancel.Name = "BTNCancel"
        Me.BTNCancel.Size = New System.Drawing.Size(54, 48)
        Me.BTNCancel.TabIndex = 180
        Me.BTNCancel.Text = "Cancel"
        '
        'BTNReprint
        '
        Me.BTNReprint.BackColor = System.Drawing.Color.Transparent
        Me.BTNReprint.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTNReprint.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNReprint.ForeColor = System.Drawing.Color.Black
        Me.BTNReprint.Image = My.Resources.Resources.REPRINT
        Me.BTNReprint.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTNReprint.Location = New System.Drawing.Point(145, 0)
        Me.BTNReprint.Name = "BTNReprint"
        Me.BTNReprint.Size = New System.Drawing.Size(53, 48)
        Me.BTNReprint.TabIndex = 180
        Me.BTNReprint.Text = "RePrint"
        '
        'BTNPrint
        '
        Me.BTNPrint.BackColor = System.Drawing.Color.Transparent
        Me.BTNPrint.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTNPrint.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNPrint.ForeColor = System.Drawing.Color.Black
        Me.BTNPrint.Image = My.Resources.Resources.Print
        Me.BTNPrint.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTNPrint.Location = New System.Drawing.Point(92, 0)
        Me.BTNPrint.Name = "BTNPrint"
        Me.BTNPrint.Size = New System.Drawing.Size(53, 48)
        Me.BTNPrint.TabIndex = 180
        Me.BTNPrint.Text = "&Print"
        '
        'BTNDELETE
        '
        Me.BTNDELETE.BackColor = System.Drawing.Color.Transparent
        Me.BTNDELETE.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTNDELETE.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNDELETE.ForeColor = System.Drawing.Color.Black
        Me.BTNDELETE.Image = My.Resources.Resources.delete_red
        Me.BTNDELETE.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTNDELETE.Location = New System.Drawing.Point(39, 0)
        Me.BTNDELETE.Name = "BTNDELETE"
        Me.BTNDELETE.Size = New System.Drawing.Size(53, 48)
        Me.BTNDELETE.TabIndex = 180
        Me.BTNDELETE.Text = "&Delete"
        '
        'BTNSave
        '
        Me.BTNSave.BackColor = System.Drawing.Color.Transparent
        Me.BTNSave.Dock = System.Windows.Forms.DockStyle.Left
        Me.BTNSave.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.BTNSave.ForeColor = System.Drawing.Color.Black
        Me.BTNSave.Image = My.Resources.Resources.save_hover
        Me.BTNSave.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTNSave.Location = New System.Drawing.Point(0, 0)
        Me.BTNSave.Name = "BTNSave"
        Me.BTNSave.Size = New System.Drawing.Size(39, 48)
        Me.BTNSave.TabIndex = 181
        Me.BTNSave.Text = "Save"
        '
        'BTNNew
        '
        Me.BTNNew.BackColor = System.Drawing.Color.Transparent
        Me.BTNNew.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTNNew.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNNew.ForeColor = System.Drawing.Color.Black
        Me.BTNNew.Image = My.Resources.Resources.NewFolder_16
        Me.BTNNew.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTNNew.Location = New System.Drawing.Point(251, 0)
        Me.BTNNew.Name = "BTNNew"
        Me.BTNNew.Size = New System.Drawing.Size(212, 48)
        Me.BTNNew.TabIndex = 180
        Me.BTNNew.Text = "New Invoice"
        '
        'Panel28
        '
        Me.Panel28.BackColor = System.Drawing.Color.LightGreen
        Me.Panel28.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel28.Location = New System.Drawing.Point(463, 0)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(3, 48)
        Me.Panel28.TabIndex = 178
        '
        'Panel30
        '
        Me.Panel30.BackColor = System.Drawing.Color.LightGreen
        Me.Panel30.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel30.Location = New System.Drawing.Point(0, 0)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(3, 48)
        Me.Panel30.TabIndex = 176
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label30.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label30.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!)
        Me.Label30.ForeColor = System.Drawing.Color.White
        Me.Label30.Location = New System.Drawing.Point(0, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(0, 15)
        Me.Label30.TabIndex = 53
    End Sub

End Class
