' Handles part of a sales entry screen. It loads a doctor's product order into the item grid,
' handles shortcut keys from the cash-receipt box, and recomputes the balance, refund and payment
' term from the invoice, cash and card amounts. It also cycles the price list and copies the
' current sale into a proforma under another company. The methods share no fields of their own;
' they talk through form controls, chiefly LInvoicevalue, TCashreceipt, LCard, LCBalance, LRefund,
' LTERM and TAccount's Tag and AccessibleDescription. LCard_Click calls TCashreceipt_TextChanged
' directly so the figures are recomputed after the card amount changes.
Imports Microsoft.Reporting.WinForms
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Drawing
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid.Columns
Imports System.Drawing.Printing
Imports System.Drawing.Text
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.LookAndFeel

Partial Public Class MASTER_SALES_GST_NEW
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Fills an empty grid from a chosen doctor order. The first order row sets the customer
    ''' account, payment mode and doctor. Each order row then adds one grid row, filled with its
    ''' product and quantity and given a batch.
    ''' </summary>
    Private Sub BTN_Doctor_consultant_Click(sender As System.Object, e As System.EventArgs)

        Try
            ' Loading stops here when the grid already holds rows besides the new row.
            If PGrid.Rows.Count > If(PGrid.AllowUserToAddRows, 1, 0) Then
                Lstatus.Text = "Please Save/Clear Data..."
                Exit Sub
            End If
            Dim Fm As New Doctor_Consultant
            If Fm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim Dt As New DataTable
                ' The dialog returns the chosen order number in its Text; it is kept on
                ' BTN_Sales_Order.Tag and is also the key for the query below.
                BTN_Sales_Order.Tag = Fm.Text
                ' Single quotes in the order number are doubled before it goes into the SQL text.
                ' A missing doctor comes back as 0 with an empty name instead of NULL.
                Dt = General_Class.Get_Datatable("select VNo,Patient as AccountID,Product as ProductID ,qty as Quantity,Isnull(Doctor,0) as Doctor,Isnull((Select Fullname from Master_Account Where ID=M.Doctor),'') as DoctorName from Doctor_ProductOrder M Where Vno='" & Fm.Text.Replace("'", "''") & "'")
                Dim dbpamt As Decimal = 0
                For i As Integer = 0 To Dt.Rows.Count - 1
                    ' Account, payment mode and doctor are taken from the first row only; patient
                    ' and doctor on later rows are not read.
                    If i = 0 Then
                        TAccount.Tag = Val(Dt.Rows(i)("AccountID"))
                        Accountinfo()
                        f3_mode_of_payment()
                        LDoctor.Text = Dt.Rows(i)("Doctorname")
                        LDoctor.Tag = Val(Dt.Rows(i)("Doctor"))
                    End If
                    ' The grid held no real rows at the start and the new row stays last, so the
                    ' row added here has index i and matches data row i.
                    PGrid.Rows.Add()
                    ' The order quantity is carried in dbpamt and is used both to fill the row and
                    ' for the batch search.
                    dbpamt = Val(Dt.Rows(i)("Quantity"))
                    Grid_Row_Product_Only(i, "", Val(Dt.Rows(i)("ProductID")), dbpamt)
                    ' Rows tagged 1 must get a batch through BATCHSEARCH, while rows tagged 0 get
                    ' the fixed batch "BASE" with tag 0.
                    If PGrid.Rows(i).Tag = 1 Then
                        PGrid.CurrentCell = PGrid.Rows(i).Cells(Product.Name)
                        ' A failed batch search blanks the batch, checks and clears that row, and
                        ' ends the whole load, so later order lines are never added.
                        If BATCHSEARCH("SELECT", Val(PGrid.Rows(i).Cells("Product").Tag), "Grid", i, dbpamt) = False Then
                            PGrid.Rows(i).Cells("BatchNO").Value = ""
                            PGrid.Rows(i).Cells("BatchNO").Tag = ""
                            Check_Error_Grid(PGrid.Rows(i).Index)
                            Grid_Row_Clear(PGrid.Rows(i).Index)
                            Exit Sub
                        End If
                    End If
                    If PGrid.Rows(i).Tag = 0 Then
                        PGrid.Rows(i).Cells("BatchNO").Value = "BASE"
                        PGrid.Rows(i).Cells("BatchNO").Tag = 0
                    End If
                Next
            End If

        Catch ex As Exception
            ' Only the message is shown; rows already added before the failure stay in the grid.
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Focus highlight, undone by Data_LostFocus.
    ''' </summary>
    Private Sub Data_GotFocus(sender As Object, e As System.EventArgs)
        sender.BackColor = Color.NavajoWhite
        sender.ForeColor = Color.Blue
    End Sub
    ''' <summary>
    ''' Home saves without printing; End, only while the cash box is visible, saves with "PRINT" and
    ''' then sends a Home keystroke.
    ''' </summary>
    Private Sub TCashreceipt_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Home Then
            BTNSave_Click(sender, e, "")
        End If

        If TCashreceipt.Visible = True Then
            If e.KeyCode = Keys.End Then
                BTNSave_Click(sender, e, "PRINT")
                System.Windows.Forms.SendKeys.Send("{HOME}")
            End If
            If e.KeyCode = Keys.Home Then
                If e.KeyCode = Keys.S Then
                    BTNSave_Click(sender, e, "")
                    System.Windows.Forms.SendKeys.Send("{HOME}")
                End If
            End If
        End If
        ' Enter moves to the grid's new row, in the Barcode column when it is shown and otherwise
        ' in Product, so the next item can be typed at once.
        If e.KeyCode = Keys.Return Then
            If Barcode.Visible = True Then
                PGrid.CurrentCell = PGrid.Rows(PGrid.NewRowIndex).Cells(Barcode.Name)
            Else
                PGrid.CurrentCell = PGrid.Rows(PGrid.NewRowIndex).Cells(Product.Name)
            End If
            PGrid.Focus()
            ' A failure while styling the cell is ignored so it cannot stop the key handling.
            Try
                PGrid.CurrentCell.Style.SelectionBackColor = Color.Goldenrod
            Catch ex As Exception
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Restores the normal colours and also empties the control, so any text typed into it is
    ''' discarded when focus leaves.
    ''' </summary>
    Private Sub Data_LostFocus(sender As Object, e As System.EventArgs)
        sender.BackColor = Color.Azure
        sender.ForeColor = Color.Black
        sender.Text = ""
    End Sub
    ''' <summary>
    ''' BALAMOUNT is the invoice value minus cash minus card. Nothing changes when the invoice value
    ''' is 0. When the cash box is hidden, the term decides the cash and balance figures. When it is
    ''' shown, the typed cash decides the balance or refund, and the term is chosen from them.
    ''' </summary>
    Private Sub TCashreceipt_TextChanged(sender As System.Object, e As System.EventArgs)
        Dim BALAMOUNT As Decimal = Val(LInvoicevalue.Text) - Val(TCashreceipt.Text) - Val(LCard.Text)
        If Val(LInvoicevalue.Text) = 0 Then
        Else
            ' Both are reset first so that, after this pass, at most one of balance and refund is
            ' non-zero.
            LCBalance.Text = 0
            LRefund.Text = 0
            If TCashreceipt.Visible = False Then
                ' CASH: the cash figure is forced to whatever the card leaves. For example, an
                ' invoice of 1000 with 300 on card sets the cash to 700.
                If LTERM.Text = "CASH" Then
                    LCBalance.Text = 0
                    TCashreceipt.Text = Val(LInvoicevalue.Text) - Val(LCard.Text)
                ElseIf LTERM.Text = "CREDIT" Then
                    TCashreceipt.Text = 0
                    LCBalance.Text = BALAMOUNT
                ElseIf Val(LInvoicevalue.Text) = Val(LCard.Text) Then
                    LTERM.Text = "CREDITCARD"
                    LCBalance.Text = 0
                    TCashreceipt.Text = 0
                ElseIf LTERM.Text = "CREDITCARD" And Val(LInvoicevalue.Text) <> Val(LCard.Text) Then
                    If Val(TAccount.AccessibleDescription) <> 1 Then
                        LCBalance.Text = Val(LInvoicevalue.Text) - Val(LCard.Text)
                        LTERM.Text = "CREDIT"
                        TCashreceipt.Text = 0
                    Else
                        LCBalance.Text = 0
                        TCashreceipt.Text = Val(LInvoicevalue.Text) - Val(LCard.Text)
                        LTERM.Text = "CASH"
                    End If
                End If
            Else
                ' Typed cash case. For an invoice of 1000 with 300 on card, cash of 500 leaves a
                ' balance of 200. Cash of 800 gives BALAMOUNT -100, shown as a refund of 100.
                If BALAMOUNT >= 0 Then
                    LCBalance.Text = BALAMOUNT
                Else
                    LRefund.Text = Math.Abs(BALAMOUNT)
                End If
                ' Accounts flagged 1 are never given CREDIT; they end as CREDITCARD when the card
                ' equals the invoice, and otherwise as CASH.
                If Val(TAccount.AccessibleDescription) = 1 Then
                    If Val(LInvoicevalue.Text) = Val(LCard.Text) Then
                        LTERM.Text = "CREDITCARD"
                    Else
                        LTERM.Text = "CASH"
                    End If
                Else
                    ' Other accounts become CREDIT whenever a balance remains, CREDITCARD when the
                    ' card alone pays a non-zero invoice, and CASH otherwise.
                    If Val(LCBalance.Text) <> 0 Or Val(LInvoicevalue.Text) = 0 Then
                        LTERM.Text = "CREDIT"
                    ElseIf Val(LInvoicevalue.Text) = Val(LCard.Text) And Val(LInvoicevalue.Text) <> 0 Then
                        LTERM.Text = "CREDITCARD"
                    Else
                        LTERM.Text = "CASH"
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs on every resize so the three panels are reshaped at their current size with radius 48.
    ''' </summary>
    Private Sub MASTER_SALES_GST_NEW_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        Roundshapemod.RoundShape(Panel29, 48)
        Roundshapemod.RoundShape(PNL_SUMMARY, 48)
        Roundshapemod.RoundShape(TopPanel, 48)
    End Sub
    ''' <summary>
    ''' Works only when TABLE is "sales". It asks for a card amount, stores it unless it exceeds the
    ''' invoice value, and then recomputes the payment figures.
    ''' </summary>
    Private Sub LCard_Click(sender As System.Object, e As System.EventArgs)
        If TABLE.ToLower = "sales" Then
            Dim BALAMOUNT As Decimal
            ' Val reads only a leading number, so non-numeric input or a cancelled prompt gives 0,
            ' which passes the check below and sets the card amount to 0.
            BALAMOUNT = CDec(Val(InputBox("Enter Card Amount", "Card")))
            ' An amount above the invoice value is ignored and the previous card amount is kept,
            ' but the recompute below still runs.
            If (BALAMOUNT <= Val(LInvoicevalue.Text)) Then
                LCard.Text = BALAMOUNT
            End If
            ' While the cash box is hidden, the payment mode routine runs before the recompute so
            ' the term it sets is the one used.
            If TCashreceipt.Visible = False Then
                f3_mode_of_payment()
            End If
            ' Called directly with Nothing arguments; the handler does not read its sender or
            ' event arguments.
            TCashreceipt_TextChanged(Nothing, Nothing)
        End If
    End Sub
    Private Sub LTERM_Click(sender As System.Object, e As System.EventArgs)
        f3_mode_of_payment()
    End Sub
    ''' <summary>
    ''' The button's own Text is the on/off flag; Lstatus2 shows the "NOW" text only while the
    ''' setting is on.
    ''' </summary>
    Private Sub BTN_Sales_Tax_In_Basic_Rate_Click(sender As System.Object, e As System.EventArgs)
        If BTN_Sales_Tax_In_Basic_Rate.Text = "SET_Sales_Tax_In_Basic_Rate" Then
            BTN_Sales_Tax_In_Basic_Rate.Text = "NOW_Sales_Tax_In_Basic_Rate"
            Lstatus2.Text = BTN_Sales_Tax_In_Basic_Rate.Text
        Else
            Lstatus2.Text = ""
            BTN_Sales_Tax_In_Basic_Rate.Text = "SET_Sales_Tax_In_Basic_Rate"
        End If
    End Sub
    ''' <summary>
    ''' Steps TPricelist through STANDARD, PRICE1 and so on up to PRICEn, then back to STANDARD,
    ''' where n is PRICELIST_COUNT (0 to 4). For example, with a count of 2, PRICE2 goes back to
    ''' STANDARD. A list name above the count, or a count above 4, leaves the text unchanged.
    ''' Nothing happens when DISABLE_PRICELIST_TO_CASHIER is non-zero.
    ''' </summary>
    Private Sub Click_Pricelist_info(sender As Object, e As EventArgs)
        If DISABLE_PRICELIST_TO_CASHIER <> 0 Then
            Exit Sub
        End If
        If PRICELIST_COUNT = 0 Then
            If TPricelist.Text = "STANDARD" Then
                TPricelist.Text = "STANDARD"
            End If
        ElseIf PRICELIST_COUNT = 1 Then
            If TPricelist.Text = "STANDARD" Then
                TPricelist.Text = "PRICE1"
            ElseIf TPricelist.Text = "PRICE1" Then
                TPricelist.Text = "STANDARD"
            End If
        ElseIf PRICELIST_COUNT = 2 Then
            If TPricelist.Text = "STANDARD" Then
                TPricelist.Text = "PRICE1"
            ElseIf TPricelist.Text = "PRICE1" Then
                TPricelist.Text = "PRICE2"
            ElseIf TPricelist.Text = "PRICE2" Then
                TPricelist.Text = "STANDARD"
            End If
        ElseIf PRICELIST_COUNT = 3 Then
            If TPricelist.Text = "STANDARD" Then
                TPricelist.Text = "PRICE1"
            ElseIf TPricelist.Text = "PRICE1" Then
                TPricelist.Text = "PRICE2"
            ElseIf TPricelist.Text = "PRICE2" Then
                TPricelist.Text = "PRICE3"
            ElseIf TPricelist.Text = "PRICE3" Then
                TPricelist.Text = "STANDARD"
            End If
        ElseIf PRICELIST_COUNT = 4 Then
            If TPricelist.Text = "STANDARD" Then
                TPricelist.Text = "PRICE1"
            ElseIf TPricelist.Text = "PRICE1" Then
                TPricelist.Text = "PRICE2"
            ElseIf TPricelist.Text = "PRICE2" Then
                TPricelist.Text = "PRICE3"
            ElseIf TPricelist.Text = "PRICE3" Then
                TPricelist.Text = "PRICE4"
            ElseIf TPricelist.Text = "PRICE4" Then
                TPricelist.Text = "STANDARD"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Opens the sales print dialog; its result is not acted on and any error is dropped without a
    ''' message.
    ''' </summary>
    Private Sub BTN_Multiple_Print_Click(sender As System.Object, e As System.EventArgs)
        Try
            Dim FRMPRINT As New frmSalesprint
            If FRMPRINT.ShowDialog() = Windows.Forms.DialogResult.OK Then
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Sets up the grid-adjust form with this form's Salestype text as the grid name. It runs that
    ''' form's rights load and show steps before displaying it.
    ''' </summary>
    Private Sub GridAdjustToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        Dim Frm As New Rep_Gridadjust
        Frm.GridName.Text = Me.Salestype.Text
        Frm.Rep_Type = "Rep_Grid."
        Frm.Tag = "grid"
        Frm.USER_RIGHTS_Load(sender, e)
        Frm.BTN_SHOW_Click(sender, e)
        If Frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
        End If
    End Sub
    ''' <summary>
    ''' Copies the saved sale numbered in TInvoice into the proforma header and body tables under a
    ''' company chosen by the user. The copy gets a new voucher number and that company's ID. If the
    ''' body copy fails, both new parts are deleted again.
    ''' </summary>
    Private Sub BTNMovetoPerforma_Click(sender As Object, e As EventArgs)
        Try

            Dim PASSVAL As String = My.Settings.ChangeVNo

            Dim FRM As frmSearchdialog = New frmSearchdialog()
            FRM.TABLENAME = "Company"
            FRM.Tag = "Company"
            ' The search filter leaves out the company currently set on the main form, so the copy
            ' always goes to a different company.
            FRM.AccessibleDescription = "  ID<>" & Val(CType(MAINFORM.CompanyName, DevExpress.XtraBars.BarItem).Tag)
            Dim SetID As Integer = 0
            ' Cancelling the company search ends the transfer before anything is written.
            If FRM.ShowDialog() = Windows.Forms.DialogResult.OK Then
                SetID = Val(FRM.SEARCHTXT.Tag)
            Else
                Exit Sub
            End If
            Dim Vno As String = ""
            Dim Prefix As String = General_Class.SingleString("select Prefix from Master_Company Where ID='" & Val(SetID) & "'")
            Dim Prefix1 As String = General_Class.SingleString("Select Defaultprefix from Settings_VoucherPrefix Where subform='SALESPERFORMA_3'")
            ' The voucher prefix is the chosen company's prefix followed by the default prefix for
            ' SALESPERFORMA_3. It is replaced by "INV" when the customer's Accounttype is not 1.
            Vno = Prefix & Prefix1
            If General_Class.SingleInteger("Select Accounttype from Master_Account where Id='" & TAccount.Tag & "'", False) <> 1 Then
                Vno = "INV"
            End If
            ' The new voucher number comes from General_Class.InvoiceID, given the voucher type,
            ' header table, user, customer, the date formatted dd/MM/yy and the prefix above.
            Dim Bill_no As String = General_Class.InvoiceID("SALESPERFORMA_3", "SALESPERFORMA_Header", Val(MAINFORM.Username.Tag), "", Val(TAccount.Tag), Format(DateValue, "dd/MM/yy"), Vno)
            ' INSERT ... SELECT copies the Sales_Header row column for column, overriding only VNo
            ' and Company. Both column lists must stay in the same order whenever a column is
            ' added.
            If General_Class.Cmd_Execute("Insert into Salesperforma_Header ([VNo],[Account],[Contra],[Salesman],[Doctor],[Patient],[Pricelist],[TowardsVNo],[Date],[BillTime] ,[Quantity]   ,[FreeProductQty] ,[TotalItems] ,[Gross]  ,[Tax]  ,[DiscountID] ,[Discount] ,[Discount1] ,[NetAmount] ,[RoundedPaise] ,[Netcharges] ,[InvoiceValue] ,[CashRefund],[DueDays]  ,[CompBy]   ,[CheckedBy]  ,[OrderTaken]   ,[Message]    ,[RefVNo] ,[RefDate] ,[Systemname],[UserName] ,[Pointscustomer] ,[Referrer] ,[Company]  ,[CashReceipt]   ,[Cashaccount]  ,[BankReceipt]  ,[Bankaccount]  ,[Status]    ,[Remarks1] ,[Remarks2]  ,[Remarks3] ,[Remarks4] ,[Remarks5] ,[Remarks6] ,[PointDiscount]   ,[Branch]  ,[Division]    ,[Location],[Project]   ,[Billingtime],[POINTSVALUE]	      ,[POINTS]	      ,[DeliveryBoy]	      ,[CardDescription]	      ,[CoupenQty]	      ,[CoupenValue]	           ,[IGST]	      ,[Voucher]	      ,[VoucherAccount]	      ,[ChitmemberID]	      ,[ChitCash]	      ,[ChitGold]	      ,[Term]	      ,[TAXTYPE]	      ,[SName]	      ,[SAddress1]	      ,[SAddress2]	      ,[SCity]	      ,[SPhone]	  ,[SPIN]    ,[SVerify]	      ,[SDeliverydetails]	      ,[SDeliveryCharges]	      ,[SVehicle]	      ,[SCharges]	      ,[Shipping]	      ,[DiscMessage]	      ,[SOtherreferrence]	      ,[IRNCode]	      ,[AckNo]	      ,[Ewaybillno]	   ,Transin,Transporter ,Distance ,TransMode,VehType ,TransDocNo ,TransDocDate ,EWayBDate,SignedInvoice ,SignedQR ,AckDate   ,[Card]	      ,[UPI]	      ,[UPIService]	      ,[Cheque]	      ,[Chequedate]	      ,[Message1]	      ,[Message2]	      ,[Message3]	      ,Cessamount,TCS,TCSAmount)SELECT '" & Bill_no & "' AS [VNo],[Account],[Contra],[Salesman],[Doctor],[Patient],[Pricelist],[TowardsVNo],[Date],[BillTime] ,[Quantity]   ,[FreeProductQty] ,[TotalItems] ,[Gross]  ,[Tax]  ,[DiscountID] ,[Discount] ,[Discount1] ,[NetAmount] ,[RoundedPaise] ,[Netcharges] ,[InvoiceValue] ,[CashRefund],[DueDays]  ,[CompBy]   ,[CheckedBy]  ,[OrderTaken]   ,[Message]    ,[RefVNo] ,[RefDate] ,[Systemname],[UserName] ,[Pointscustomer] ,[Referrer] ," & CInt(SetID) & " AS [Company]  ,[CashReceipt]   ,[Cashaccount]  ,[BankReceipt]  ,[Bankaccount]  ,[Status]    ,[Remarks1] ,[Remarks2]  ,[Remarks3] ,[Remarks4] ,[Remarks5] ,[Remarks6] ,[PointDiscount]   ,[Branch]  ,[Division]    ,[Location],[Project]   ,[Billingtime],[POINTSVALUE]	      ,[POINTS]	      ,[DeliveryBoy]	      ,[CardDescription]	      ,[CoupenQty]	      ,[CoupenValue]	         ,[IGST]	      ,[Voucher]	      ,[VoucherAccount]	      ,[ChitmemberID]	      ,[ChitCash]	      ,[ChitGold]	      ,[Term]	      ,[TAXTYPE]	      ,[SName]	      ,[SAddress1]	      ,[SAddress2]	      ,[SCity]	      ,[SPhone]	 ,[SPIN]     ,[SVerify]	      ,[SDeliverydetails]	      ,[SDeliveryCharges]	      ,[SVehicle]	      ,[SCharges]	      ,[Shipping]	      ,[DiscMessage]	      ,[SOtherreferrence]	      ,[IRNCode]	      ,[AckNo]	      ,[Ewaybillno]	   ,Transin,Transporter ,Distance ,TransMode,VehType ,TransDocNo ,TransDocDate ,EWayBDate,SignedInvoice ,SignedQR ,AckDate    ,[Card]	      ,[UPI]	      ,[UPIService]	      ,[Cheque]	      ,[Chequedate]	      ,[Message1]	      ,[Message2]	      ,[Message3]	      ,Cessamount,TCS,TCSAmount FROM [Sales_Header] where VNo='" & TInvoice.Text.Replace("'", "''") & "'") Then
                ' Body lines are copied the same way with the new VNo; here the company ID is
                ' written as quoted text.
                If General_Class.Cmd_Execute("INSERT INTO SALESPERFORMA_BODY ([VNo]	      ,[Product]	      ,[Package]	      ,[BatchNo]	      ,[Pricelist]	      ,[Unit]	      ,[UnitQty]	      ,[PurchaseRate]	      ,[SalesRate]	      ,[MRPRate]	      ,[Gross]	      ,[Tax]	      ,[TaxAmount]	      ,[DiscountRate]	      ,[DiscountAmount]	      ,[Variance]	      ,[OrderNo]	      ,[MaterialNo]	      ,[DeliveryNo]	      ,[Quantity]	      ,[FreeProduct]	      ,[FreeProductQty]	      ,[NetAmount]	      ,[Salesman]	      ,[Branch]	      ,[Division]	      ,[Location]	      ,[Project]	      ,[Company]	      ,[Systemname]	      ,[Username]	      ,[Remarks1]	      ,[Remarks2]	      ,[Remarks3]	      ,[Remarks4]	      ,[Remarks5]	      ,[Remarks6]	      ,[ExDuty]	      ,[ExDutyAmount]	      ,[WeightScale]	      ,[Weight]	      ,[Inclrate]	      ,[Deductionrate1]	      ,[Deductionamount1]	      ,[Deductionrate2]	      ,[Deductionamount2]	      ,[Othercostrate1]	      ,[Othercostamount1]	      ,[Othercostrate2]	      ,[Othercostamount2]	      ,[SPInclrate]	      ,[SalesMargin]	          ,[BPTax]	      ,[Taxable]	      ,[TaxRate]	      ,[Profit]	      ,[SP_Rate]	      ,[NSP_Rate]	      ,[Cess]	      ,[Cessamount]	      ,[Inc_GrossRate]	      ,[Inc_GrossDiscount]	      ,[Inc_Rate]	      ,[TotalWS]) SELECT '" & Bill_no & "' AS  [VNo]	      ,[Product]	      ,[Package]	      ,[BatchNo]	      ,[Pricelist]	      ,[Unit]	      ,[UnitQty]	      ,[PurchaseRate]	      ,[SalesRate]	      ,[MRPRate]	      ,[Gross]	      ,[Tax]	      ,[TaxAmount]	      ,[DiscountRate]	      ,[DiscountAmount]	      ,[Variance]	      ,[OrderNo]	      ,[MaterialNo]	      ,[DeliveryNo]	      ,[Quantity]	      ,[FreeProduct]	      ,[FreeProductQty]	      ,[NetAmount]	      ,[Salesman]	      ,[Branch]	      ,[Division]	      ,[Location]	      ,[Project]	      ,'" & CInt(SetID) & "' AS [Company]	      ,[Systemname]	      ,[Username]	      ,[Remarks1]	      ,[Remarks2]	      ,[Remarks3]	      ,[Remarks4]	      ,[Remarks5]	      ,[Remarks6]	      ,[ExDuty]	      ,[ExDutyAmount]	      ,[WeightScale]	      ,[Weight]	      ,[Inclrate]	      ,[Deductionrate1]	      ,[Deductionamount1]	      ,[Deductionrate2]	      ,[Deductionamount2]	      ,[Othercostrate1]	      ,[Othercostamount1]	      ,[Othercostrate2]	      ,[Othercostamount2]	      ,[SPInclrate]	      ,[SalesMargin]	         ,[BPTax]	      ,[Taxable]	      ,[TaxRate]	      ,[Profit]	      ,[SP_Rate]	      ,[NSP_Rate]	      ,[Cess]	      ,[Cessamount]	      ,[Inc_GrossRate]	      ,[Inc_GrossDiscount]	      ,[Inc_Rate]	      ,[TotalWS] FROM SALES_body WHERE VNo='" & TInvoice.Text.Replace("'", "''") & "'") = True Then
                    General_Class.Cus_Msg_Box("Transferred", Bill_no & " Copied", False, "", "OK")
                    ' Clear runs only after both copies succeed.
                    Clear()
                Else
                    ' The body is removed before the header, which undoes a header copy that has
                    ' no lines behind it.
                    General_Class.Cmd_Execute("Delete from Salesperforma_Body where vno='" & Bill_no & "'")
                    General_Class.Cmd_Execute("Delete from Salesperforma_Header where vno='" & Bill_no & "'")
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
