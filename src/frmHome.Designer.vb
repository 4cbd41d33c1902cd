<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHome
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim TileItemElement1 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement22 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement29 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement12 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement13 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement14 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement15 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement16 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement17 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement18 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement19 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement20 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement21 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement23 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement24 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement25 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement26 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement27 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement28 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement30 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement31 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement32 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement33 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement34 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement35 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement36 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement37 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement38 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement39 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement40 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement41 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement42 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement43 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement44 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement45 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement46 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement47 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement48 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement49 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement11 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement50 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement51 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement2 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement3 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement4 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement5 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement6 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement7 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement8 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement9 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement10 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement52 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement53 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Me.TileControl1 = New DevExpress.XtraEditors.TileControl()
        Me.TileGroup1 = New DevExpress.XtraEditors.TileGroup()
        Me.TI_Cash = New DevExpress.XtraEditors.TileItem()
        Me.TI_Credit = New DevExpress.XtraEditors.TileItem()
        Me.TI_Payment = New DevExpress.XtraEditors.TileItem()
        Me.TI_Receipt = New DevExpress.XtraEditors.TileItem()
        Me.TI_Expense = New DevExpress.XtraEditors.TileItem()
        Me.TI_Income = New DevExpress.XtraEditors.TileItem()
        Me.TI_Receivable = New DevExpress.XtraEditors.TileItem()
        Me.TI_Sales = New DevExpress.XtraEditors.TileItem()
        Me.TI_Agebalance = New DevExpress.XtraEditors.TileItem()
        Me.TI_PDCReceipt = New DevExpress.XtraEditors.TileItem()
        Me.TI_PDCPayment = New DevExpress.XtraEditors.TileItem()
        Me.TI_Payable = New DevExpress.XtraEditors.TileItem()
        Me.TI_Bank = New DevExpress.XtraEditors.TileItem()
        Me.UPI_Verify = New DevExpress.XtraEditors.TileItem()
        Me.TL_PointsIncentives = New DevExpress.XtraEditors.TileItem()
        Me.TL_Date = New DevExpress.XtraEditors.TileItem()
        Me.TI_Dash_Board_Account = New DevExpress.XtraEditors.TileItem()
        Me.TI_Order_Alert = New DevExpress.XtraEditors.TileItem()
        Me.TI_Internaltransfer = New DevExpress.XtraEditors.TileItem()
        Me.TileItem2 = New DevExpress.XtraEditors.TileItem()
        Me.TileItem7 = New DevExpress.XtraEditors.TileItem()
        Me.TileItem1 = New DevExpress.XtraEditors.TileItem()
        Me.TileItem3 = New DevExpress.XtraEditors.TileItem()
        Me.TileItem4 = New DevExpress.XtraEditors.TileItem()
        Me.TileGroup3 = New DevExpress.XtraEditors.TileGroup()
        Me.TI_Chart = New DevExpress.XtraEditors.TileItem()
        Me.SuspendLayout()
        '
        'TileControl1
        '
        Me.TileControl1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TileControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TileControl1.DragSize = New System.Drawing.Size(0, 0)
        Me.TileControl1.Groups.Add(Me.TileGroup1)
        Me.TileControl1.Groups.Add(Me.TileGroup3)
        Me.TileControl1.ItemCheckMode = DevExpress.XtraEditors.TileItemCheckMode.[Single]
        Me.TileControl1.Location = New System.Drawing.Point(0, 0)
        Me.TileControl1.MaxId = 42
        Me.TileControl1.Name = "TileControl1"
        Me.TileControl1.Position = 354
        Me.TileControl1.Size = New System.Drawing.Size(874, 491)
        Me.TileControl1.TabIndex = 0
        Me.TileControl1.Text = "TileControl1"
        '
        'TileGroup1
        '
        Me.TileGroup1.Items.Add(Me.TI_Cash)
        Me.TileGroup1.Items.Add(Me.TI_Credit)
        Me.TileGroup1.Items.Add(Me.TI_Payment)
        Me.TileGroup1.Items.Add(Me.TI_Receipt)
        Me.TileGroup1.Items.Add(Me.TI_Expense)
        Me.TileGroup1.Items.Add(Me.TI_Income)
        Me.TileGroup1.Items.Add(Me.TI_Receivable)
        Me.TileGroup1.Items.Add(Me.TI_Sales)
        Me.TileGroup1.Items.Add(Me.TI_Agebalance)
        Me.TileGroup1.Items.Add(Me.TI_PDCReceipt)
        Me.TileGroup1.Items.Add(Me.TI_PDCPayment)
        Me.TileGroup1.Items.Add(Me.TI_Payable)
        Me.TileGroup1.Items.Add(Me.TI_Bank)
        Me.TileGroup1.Items.Add(Me.UPI_Verify)
        Me.TileGroup1.Items.Add(Me.TL_PointsIncentives)
        Me.TileGroup1.Items.Add(Me.TL_Date)
        Me.TileGroup1.Items.Add(Me.TI_Dash_Board_Account)
        Me.TileGroup1.Items.Add(Me.TI_Order_Alert)
        Me.TileGroup1.Items.Add(Me.TI_Internaltransfer)
        Me.TileGroup1.Items.Add(Me.TI_Chart)
        Me.TileGroup1.Name = "TileGroup1"
        Me.TileGroup1.Text = "TileGroup1"
        '
        'TI_Cash
        '
        TileItemElement1.Text = "Today Cash"
        TileItemElement22.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileItemElement22.Appearance.Normal.Options.UseFont = True
        TileItemElement22.Text = "0.00"
        TileItemElement22.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        Me.TI_Cash.Elements.Add(TileItemElement1)
        Me.TI_Cash.Elements.Add(TileItemElement22)
        Me.TI_Cash.Id = 3
        Me.TI_Cash.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
        Me.TI_Cash.Name = "TI_Cash"
        '
        'TI_Credit
        '
        TileItemElement29.Text = "Today Credit"
        TileItemElement12.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileItemElement12.Appearance.Normal.Options.UseFont = True
        TileItemElement12.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement12.Text = "0.00"
        TileItemElement12.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        Me.TI_Credit.Elements.Add(TileItemElement29)
        Me.TI_Credit.Elements.Add(TileItemElement12)
        Me.TI_Credit.Id = 5
        Me.TI_Credit.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
        Me.TI_Credit.Name = "TI_Credit"
        '
        'TI_Payment
        '
        TileItemElement13.Text = "Today Other Payments"
        TileItemElement14.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileItemElement14.Appearance.Normal.Options.UseFont = True
        TileItemElement14.Text = "0.00"
        TileItemElement14.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        Me.TI_Payment.Elements.Add(TileItemElement13)
        Me.TI_Payment.Elements.Add(TileItemElement14)
        Me.TI_Payment.Id = 6
        Me.TI_Payment.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
        Me.TI_Payment.Name = "TI_Payment"
        '
        'TI_Receipt
        '
        TileItemElement15.Text = "Today Other Receipt"
        TileItemElement16.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileItemElement16.Appearance.Normal.Options.UseFont = True
        TileItemElement16.Text = "0.00"
        TileItemElement16.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        Me.TI_Receipt.Elements.Add(TileItemElement15)
        Me.TI_Receipt.Elements.Add(TileItemElement16)
        Me.TI_Receipt.Id = 7
        Me.TI_Receipt.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
        Me.TI_Receipt.Name = "TI_Receipt"
        '
        'TI_Expense
        '
        TileItemElement17.Text = "Today Other Expense"
        TileItemElement18.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileItemElement18.Appearance.Normal.Options.UseFont = True
        TileItemElement18.Text = "0.00"
        TileItemElement18.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        Me.TI_Expense.Elements.Add(TileItemElement17)
        Me.TI_Expense.Elements.Add(TileItemElement18)
        Me.TI_Expense.Id = 20
        Me.TI_Expense.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
        Me.TI_Expense.Name = "TI_Expense"
        '
        'TI_Income
        '
        TileItemElement19.Text = "Today Other Income"
        TileItemElement20.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileItemElement20.Appearance.Normal.Options.UseFont = True
        TileItemElement20.Text = "0.00"
        TileItemElement20.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        Me.TI_Income.Elements.Add(TileItemElement19)
        Me.TI_Income.Elements.Add(TileItemElement20)
        Me.TI_Income.Id = 22
        Me.TI_Income.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
        Me.TI_Income.Name = "TI_Income"
        '
        'TI_Receivable
        '
        TileItemElement21.Text = "Overall Receivable"
        TileItemElement23.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileItemElement23.Appearance.Normal.Options.UseFont = True
        TileItemElement23.Text = "0.00"
        TileItemElement23.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        Me.TI_Receivable.Elements.Add(TileItemElement21)
        Me.TI_Receivable.Elements.Add(TileItemElement23)
        Me.TI_Receivable.Id = 19
        Me.TI_Receivable.ItemSize = DevExpress.XtraEditors.TileItemSize.Large
        Me.TI_Receivable.Name = "TI_Receivable"
        '
        'TI_Sales
        '
        TileItemElement24.Text = "Today Sales & Cash "
        TileItemElement25.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileItemElement25.Appearance.Normal.Options.UseFont = True
        TileItemElement25.Text = "0.00"
        TileItemElement25.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement26.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        TileItemElement26.Appearance.Normal.Options.UseFont = True
        TileItemElement26.Text = "0.00"
        TileItemElement26.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        Me.TI_Sales.Elements.Add(TileItemElement24)
        Me.TI_Sales.Elements.Add(TileItemElement25)
        Me.TI_Sales.Elements.Add(TileItemElement26)
        Me.TI_Sales.Id = 8
        Me.TI_Sales.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
        Me.TI_Sales.Name = "TI_Sales"
        '
        'TI_Agebalance
        '
        TileItemElement27.Text = "AGE Balance"
        TileItemElement28.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileItemElement28.Appearance.Normal.Options.UseFont = True
        TileItemElement28.Text = "0.00"
        TileItemElement28.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        Me.TI_Agebalance.Elements.Add(TileItemElement27)
        Me.TI_Agebalance.Elements.Add(TileItemElement28)
        Me.TI_Agebalance.Id = 24
        Me.TI_Agebalance.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
        Me.TI_Agebalance.Name = "TI_Agebalance"
        '
        'TI_PDCReceipt
        '
        TileItemElement30.Text = "PDC Receipt"
        TileItemElement31.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileItemElement31.Appearance.Normal.Options.UseFont = True
        TileItemElement31.Text = "0.00"
        TileItemElement31.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        Me.TI_PDCReceipt.Elements.Add(TileItemElement30)
        Me.TI_PDCReceipt.Elements.Add(TileItemElement31)
        Me.TI_PDCReceipt.Id = 27
        Me.TI_PDCReceipt.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
        Me.TI_PDCReceipt.Name = "TI_PDCReceipt"
        '
        'TI_PDCPayment
        '
        TileItemElement32.Text = "PDC Payment"
        TileItemElement33.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileItemElement33.Appearance.Normal.Options.UseFont = True
        TileItemElement33.Text = "0.00"
        TileItemElement33.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        Me.TI_PDCPayment.Elements.Add(TileItemElement32)
        Me.TI_PDCPayment.Elements.Add(TileItemElement33)
        Me.TI_PDCPayment.Id = 28
        Me.TI_PDCPayment.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
        Me.TI_PDCPayment.Name = "TI_PDCPayment"
        '
        'TI_Payable
        '
        TileItemElement34.Text = "Overall Payable"
        TileItemElement35.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileItemElement35.Appearance.Normal.Options.UseFont = True
        TileItemElement35.Text = "0.00"
        TileItemElement35.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        Me.TI_Payable.Elements.Add(TileItemElement34)
        Me.TI_Payable.Elements.Add(TileItemElement35)
        Me.TI_Payable.Id = 23
        Me.TI_Payable.ItemSize = DevExpress.XtraEditors.TileItemSize.Large
        Me.TI_Payable.Name = "TI_Payable"
        '
        'TI_Bank
        '
        TileItemElement36.Text = "Today Bank"
        TileItemElement37.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileItemElement37.Appearance.Normal.Options.UseFont = True
        TileItemElement37.Text = "0.00"
        TileItemElement37.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        Me.TI_Bank.Elements.Add(TileItemElement36)
        Me.TI_Bank.Elements.Add(TileItemElement37)
        Me.TI_Bank.Id = 26
        Me.TI_Bank.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
        Me.TI_Bank.Name = "TI_Bank"
        '
        'UPI_Verify
        '
        TileItemElement38.Text = "UPI Verify"
        TileItemElement39.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        TileItemElement39.Appearance.Normal.Options.UseFont = True
        TileItemElement39.Text = "0.00"
        TileItemElement39.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        Me.UPI_Verify.Elements.Add(TileItemElement38)
        Me.UPI_Verify.Elements.Add(TileItemElement39)
        Me.UPI_Verify.Id = 31
        Me.UPI_Verify.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
        Me.UPI_Verify.Name = "UPI_Verify"
        '
        'TL_PointsIncentives
        '
        TileItemElement40.Text = "Points Incentives"
        TileItemElement41.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        TileItemElement41.Appearance.Normal.Options.UseFont = True
        TileItemElement41.Appearance.Normal.Options.UseTextOptions = True
        TileItemElement41.Appearance.Normal.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        TileItemElement41.Appearance.Normal.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        TileItemElement41.Text = "0.00"
        TileItemElement41.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        Me.TL_PointsIncentives.Elements.Add(TileItemElement40)
        Me.TL_PointsIncentives.Elements.Add(TileItemElement41)
        Me.TL_PointsIncentives.Id = 34
        Me.TL_PointsIncentives.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
        Me.TL_PointsIncentives.Name = "TL_PointsIncentives"
        '
        'TL_Date
        '
        TileItemElement42.Text = "Date"
        TileItemElement43.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        TileItemElement43.Appearance.Normal.Options.UseFont = True
        TileItemElement43.Text = "0.00"
        TileItemElement43.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        Me.TL_Date.Elements.Add(TileItemElement42)
        Me.TL_Date.Elements.Add(TileItemElement43)
        Me.TL_Date.Id = 35
        Me.TL_Date.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
        Me.TL_Date.Name = "TL_Date"
        '
        'TI_Dash_Board_Account
        '
        TileItemElement44.Text = "Dash_Board_Account"
        TileItemElement45.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileItemElement45.Appearance.Normal.Options.UseFont = True
        TileItemElement45.Text = "0.00"
        TileItemElement45.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement46.Text = "0.00"
        TileItemElement46.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        Me.TI_Dash_Board_Account.Elements.Add(TileItemElement44)
        Me.TI_Dash_Board_Account.Elements.Add(TileItemElement45)
        Me.TI_Dash_Board_Account.Elements.Add(TileItemElement46)
        Me.TI_Dash_Board_Account.Id = 37
        Me.TI_Dash_Board_Account.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
        Me.TI_Dash_Board_Account.Name = "TI_Dash_Board_Account"
        '
        'TI_Order_Alert
        '
        TileItemElement47.Text = "Order Alert"
        TileItemElement48.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        TileItemElement48.Appearance.Normal.Options.UseFont = True
        TileItemElement48.Text = "0.00"
        TileItemElement48.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement49.Text = "Pendings"
        Me.TI_Order_Alert.Elements.Add(TileItemElement47)
        Me.TI_Order_Alert.Elements.Add(TileItemElement48)
        Me.TI_Order_Alert.Elements.Add(TileItemElement49)
        Me.TI_Order_Alert.Id = 38
        Me.TI_Order_Alert.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
        Me.TI_Order_Alert.Name = "TI_Order_Alert"
        '
        'TI_Internaltransfer
        '
        TileItemElement11.Text = "Internal transfer"
        TileItemElement50.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileItemElement50.Appearance.Normal.Options.UseFont = True
        TileItemElement50.Text = "0.00"
        TileItemElement50.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement51.Text = "Approval Pendings"
        Me.TI_Internaltransfer.Elements.Add(TileItemElement11)
        Me.TI_Internaltransfer.Elements.Add(TileItemElement50)
        Me.TI_Internaltransfer.Elements.Add(TileItemElement51)
        Me.TI_Internaltransfer.Id = 39
        Me.TI_Internaltransfer.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
        Me.TI_Internaltransfer.Name = "TI_Internaltransfer"
        '
        'TileItem2
        '
        TileItemElement2.Text = "TileItem2"
        Me.TileItem2.Elements.Add(TileItemElement2)
        Me.TileItem2.Id = 4
        Me.TileItem2.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
        Me.TileItem2.Name = "TileItem2"
        '
        'TileItem7
        '
        TileItemElement3.Text = "Today Statement"
        TileItemElement4.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileItemElement4.Appearance.Normal.Options.UseFont = True
        TileItemElement4.Text = "Daily Report"
        TileItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        Me.TileItem7.Elements.Add(TileItemElement3)
        Me.TileItem7.Elements.Add(TileItemElement4)
        Me.TileItem7.Id = 16
        Me.TileItem7.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
        Me.TileItem7.Name = "TileItem7"
        '
        'TileItem1
        '
        TileItemElement5.Text = "Today (Dash Board) Sales"
        TileItemElement6.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileItemElement6.Appearance.Normal.Options.UseFont = True
        TileItemElement6.Text = "0.00"
        TileItemElement6.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        Me.TileItem1.Elements.Add(TileItemElement5)
        Me.TileItem1.Elements.Add(TileItemElement6)
        Me.TileItem1.Id = 8
        Me.TileItem1.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
        Me.TileItem1.Name = "TileItem1"
        '
        'TileItem3
        '
        TileItemElement7.Text = "Order Alert"
        TileItemElement8.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        TileItemElement8.Appearance.Normal.Options.UseFont = True
        TileItemElement8.Text = "0.00"
        TileItemElement8.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        Me.TileItem3.Elements.Add(TileItemElement7)
        Me.TileItem3.Elements.Add(TileItemElement8)
        Me.TileItem3.Id = 38
        Me.TileItem3.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
        Me.TileItem3.Name = "TileItem3"
        '
        'TileItem4
        '
        TileItemElement9.Text = "Order Alert"
        TileItemElement10.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        TileItemElement10.Appearance.Normal.Options.UseFont = True
        TileItemElement10.Text = "0.00"
        TileItemElement10.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        Me.TileItem4.Elements.Add(TileItemElement9)
        Me.TileItem4.Elements.Add(TileItemElement10)
        Me.TileItem4.Id = 38
        Me.TileItem4.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
        Me.TileItem4.Name = "TileItem4"
        '
        'TileGroup3
        '
        Me.TileGroup3.Name = "TileGroup3"
        '
        'TI_Chart
        '
        TileItemElement52.Text = "Chart"
        TileItemElement53.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileItemElement53.Appearance.Normal.Options.UseFont = True
        TileItemElement53.Text = "Chart"
        TileItemElement53.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        Me.TI_Chart.Elements.Add(TileItemElement52)
        Me.TI_Chart.Elements.Add(TileItemElement53)
        Me.TI_Chart.Id = 40
        Me.TI_Chart.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
        Me.TI_Chart.Name = "TI_Chart"
        '
        'frmHome
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(874, 491)
        Me.Controls.Add(Me.TileControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmHome"
        Me.Text = "frmHome"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TileControl1 As DevExpress.XtraEditors.TileControl
    Friend WithEvents TileGroup1 As DevExpress.XtraEditors.TileGroup
    Friend WithEvents TI_Cash As DevExpress.XtraEditors.TileItem
    Friend WithEvents TI_Credit As DevExpress.XtraEditors.TileItem
    Friend WithEvents TI_Payment As DevExpress.XtraEditors.TileItem
    Friend WithEvents TI_Receipt As DevExpress.XtraEditors.TileItem
    Friend WithEvents TI_Sales As DevExpress.XtraEditors.TileItem
    Friend WithEvents TI_Expense As DevExpress.XtraEditors.TileItem
    Friend WithEvents TI_Income As DevExpress.XtraEditors.TileItem
    Friend WithEvents TI_Receivable As DevExpress.XtraEditors.TileItem
    Friend WithEvents TI_Payable As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem2 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem7 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem1 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TI_Agebalance As DevExpress.XtraEditors.TileItem
    Friend WithEvents TI_Bank As DevExpress.XtraEditors.TileItem
    Friend WithEvents TI_PDCReceipt As DevExpress.XtraEditors.TileItem
    Friend WithEvents TI_PDCPayment As DevExpress.XtraEditors.TileItem
    Friend WithEvents UPI_Verify As DevExpress.XtraEditors.TileItem
    Friend WithEvents TL_PointsIncentives As DevExpress.XtraEditors.TileItem
    Friend WithEvents TL_Date As DevExpress.XtraEditors.TileItem
    Public WithEvents TI_Dash_Board_Account As DevExpress.XtraEditors.TileItem
    Friend WithEvents TI_Order_Alert As DevExpress.XtraEditors.TileItem
    Friend WithEvents TI_Internaltransfer As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem3 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem4 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TI_Chart As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileGroup3 As DevExpress.XtraEditors.TileGroup
End Class
