' Runs a GST sales invoice entry form on the PGrid grid. Product or batch picks fill a row through
' BATCHSEARCH and Grid_Row_BatchAdd_Only, or through Grid_Row_Product_Only. Each fill then runs
' RowSummations for the row's discount, tax, cess and net, then Summations for the footer totals.
' The batch path then also runs Check_Error_Grid and Warningcolors. Much of the row state sits in
' cell Tags: tax percent in TAXAmount.Tag, unit conversion in UnitQty.Tag, the batch flag in the
' row Tag, and base and wholesale rates on the SalesRate cell. Net charges travel between the
' dialog, the form and the Netcharges_Body table as one "~"-separated string of "`"-separated
' fields kept in NetchargeLBL.AccessibleDescription.
Partial Public Class MASTER_SALES_GST_NEW
    ''' <summary>
    ''' When 1, RowSummations switches the row rate according to whether Quantity reaches the
    ''' threshold kept in the Quantity cell Tag.
    ''' </summary>
    Dim ALLOW_WHOLE_SALE_QTY As Integer = 0
    ''' <summary>
    ''' Decimal places used when rounding the invoice amount into LInvoicevalue; 0 rounds to whole
    ''' units, halves away from zero.
    ''' </summary>
    Dim Roundoff As Integer = 0
    ''' <summary>
    ''' When "MRP" and a row has a discount percent, RowSummations replaces the sales rate with the
    ''' MRP rate before applying the discount.
    ''' </summary>
    Dim SALES_DISCOUNT_FROM As String = ""
    ''' <summary>
    ''' Reset and refilled by Summations with the sum of every row's Gross cell.
    ''' </summary>
    Dim Grossamount As Decimal = 0
    ''' <summary>
    ''' Receives the invoice number after each successful SaveHeader in BTNSave_Click.
    ''' </summary>
    Dim G_VNo As String = ""
    ''' <summary>
    ''' Compared with 1 in Grid_Row_BatchAdd_Only: 1 collects the description of a "*" batch through
    ''' frmTamilproduct, any other value through an InputBox.
    ''' </summary>
    Dim Manual_Tamil_Dummy_Product As String = ""
    ''' <summary>
    ''' When 1, weighed batch rows get W_S_Value as their weight as they are added.
    ''' </summary>
    Dim VEGITABLEREAD As Integer = 0
    Dim W_S_Value As Decimal = 0.00
    ''' <summary>
    ''' Comma-separated list placed inside an SQL IN clause by Creditaccount_Click; empty leaves the
    ''' account search without the company filter.
    ''' </summary>
    Dim COMPANY_WISE_ACCOUNT_TYPE As String = ""
    ''' <summary>
    ''' "NOT ALLOW" turns on the stock checks in the row-filling methods and in Check_Error_Grid;
    ''' Master_Sales_Load forces "ALLOW" for sales returns.
    ''' </summary>
    Public NEGATIVE_STOCK As String = ""
    ''' <summary>
    ''' When 1, stock queries are restricted to Location '0' and BALANCEQTY comes from the stock
    ''' ledger rather than the product master.
    ''' </summary>
    Public LOCATION_WISE_STOCK_MAINTAIN As Integer = 0
    ''' <summary>
    ''' LWS and NS are read together, in Grid_Row_Product_Only, to decide the location filter for
    ''' SALESORDER stock queries.
    ''' </summary>
    Dim LWS As Integer = 0
    Dim NS As String = ""

    ''' <summary>
    ''' Rebuilds every footer total from the grid cells, so call it after any row's cells change,
    ''' usually right after RowSummations. Each row sits in its own Try, so a row that throws keeps
    ''' whatever it had added before the failure and the loop goes on. After the labels are set, the
    ''' bill discount is reapplied, and the invoice amount and rounded invoice value are derived.
    ''' TCashreceipt_TextChanged then runs outside the Try, so the cash figures refresh even when
    ''' the totals fail.
    ''' </summary>
    Public Sub Summations(Optional ByVal actionFrom As String = "")
        Dim Total As Decimal = 0, Total_Q As Decimal = 0, LnDiscount As Double = 0, Freqty As Double = 0
        Dim Tquantity As Decimal = 0, TMRPValue As Decimal = 0, ValueDiscount As Double = 0
        Dim TAXAmount As Decimal = 0, Points As Decimal = 0, NETAmt As Double = 0
        Dim TPRQty As Decimal = 0, TSQty As Decimal = 0, UnitQty As Decimal = 0, TotalWeight As Decimal = 0
        Grossamount = 0
        Try
            ' Example: rows with Gross 300 and 200 give LGross 500; rows with TaxAmount 48.6 and
            ' 36 give LTax 84.6.
            For iRowIndex As Integer = 0 To PGrid.RowCount() - 1
                Try
                    LnDiscount = LnDiscount + Val(PGrid.Rows(iRowIndex).Cells("Gross").Value)
                    ' Counts pieces for the footer: each "kgm" row adds 1 whatever its weight,
                    ' batch rows (row Tag 1) add base units from UnitQty, and other rows add
                    ' Quantity. Example: a 2.5 kgm row and a 3-quantity non-batch row give LQty 4.
                    If PGrid.Rows(iRowIndex).Cells(Unit.Name).Value.ToString.ToLower = "kgm" Then TSQty = TSQty + 1 Else If PGrid.Rows(iRowIndex).Tag = 1 Then TSQty = TSQty + Val(PGrid.Rows(iRowIndex).Cells("UnitQty").Value) Else TSQty = TSQty + Val(PGrid.Rows(iRowIndex).Cells("Quantity").Value)
                    ' DBNull and Nothing weights are written back as 0, so the cell holds a number
                    ' for later reads and for the sum below.
                    If IsDBNull(PGrid.Rows(iRowIndex).Cells("weight").Value) Then PGrid.Rows(iRowIndex).Cells("weight").Value = 0
                    If PGrid.Rows(iRowIndex).Cells("weight").Value Is Nothing Then PGrid.Rows(iRowIndex).Cells("weight").Value = 0
                    TotalWeight = TotalWeight + Val(PGrid.Rows(iRowIndex).Cells("weight").Value)
                    UnitQty = UnitQty + Val(PGrid.Rows(iRowIndex).Cells("UnitQty").Value)

                    If IsDBNull(PGrid.Rows(iRowIndex).Cells("FreeProductQty").Value) Then
                        Freqty = Freqty + 0
                    Else
                        Freqty = Freqty + Val(PGrid.Rows(iRowIndex).Cells("FreeProductQty").Value)
                    End If
                    Dim MRP_Value As Decimal = 0
                    ' MRP value uses Quantity, not UnitQty: 3 units at MRP 120 add 360 to
                    ' LMrpValue.
                    MRP_Value = Val(PGrid.Rows(iRowIndex).Cells("Quantity").Value) * Val(PGrid.Rows(iRowIndex).Cells("Mrprate").Value)
                    TMRPValue = TMRPValue + MRP_Value
                    ValueDiscount = ValueDiscount + Val(PGrid.Rows(iRowIndex).Cells("DiscountAmount").Value)
                    TAXAmount = TAXAmount + Val(PGrid.Rows(iRowIndex).Cells("TaxAmount").Value)
                    NETAmt = NETAmt + Val(PGrid.Rows(iRowIndex).Cells("NetAmount").Value)
                    TPRQty = TPRQty + (Val(PGrid.Rows(iRowIndex).Cells("PurchaseRate").Value) * Val(PGrid.Rows(iRowIndex).Cells("Quantity").Value))
                    Try
                        ' Points build up only when a points customer is set (Pointscustomer.Tag
                        ' non-zero), from rows whose Package cell Tag holds the batch Points value
                        ' written by Grid_Row_BatchAdd_Only.
                        If Val(Pointscustomer.Tag) <> 0 Then ' LOAD POINTS BILL WISE
                            Dim PackageTag As String = PGrid.Rows(iRowIndex).Cells(Package.Name).Tag
                            If Val(PGrid.Rows(iRowIndex).Cells(Package.Name).Tag) = 1 Or PackageTag Then
                                Points = Points + Val(PGrid.Rows(iRowIndex).Cells("NetAmount").Value)
                            End If
                        End If
                    Catch ex As Exception
                    End Try
                Catch
                End Try
            Next iRowIndex
            Dim DII As Decimal = 0
            ' DII starts as the bill-discount percent kept in LDiscount_II.Tag; a non-numeric Tag
            ' leaves it 0.
            Try : DII = Val(LDiscount_II.Tag) : Catch : End Try
            Grossamount = LnDiscount : LGross.Text = Grossamount
            LTax.Text = TAXAmount : LQty.Text = TSQty
            LFreeQty.Text = Freqty : LMrpValue.Text = TMRPValue
            LDiscount.Text = Math.Round(ValueDiscount, 2) : LNetamount.Text = NETAmt
            Try
                ' In "%" mode the stored percent drives the amount: percent 5 on net 3000 gives
                ' 150. Otherwise the typed amount is kept and its percent of the new net is
                ' stored: 100 on net 2000 stores 5 and the text stays 100.
                If LDiscount_II.AccessibleName = "%" Then
                    LDiscount_II.Text = Math.Round(NETAmt * (DII / 100), 2)
                Else
                    LDiscount_II.Tag = (Val(LDiscount_II.Text) / Val(NETAmt)) * 100
                    DII = Val(LDiscount_II.Tag)
                    LDiscount_II.Text = Math.Round(NETAmt * (DII / 100), 2)
                End If
            Catch : End Try
            ' Invoice amount = net − bill discount + net charges, to 2 places: 2000 − 100 + 50 =
            ' 1950.
            LInvoiceamount.Text = Math.Round(Val(LNetamount.Text) - Val(LDiscount_II.Text) + Val(NetchargeLBL.Text), 2)
            Dim INVAMT As Double = Val(LInvoiceamount.Text)

            ' With Roundoff 0, 1950.50 becomes 1951 and 1950.49 becomes 1950; Roundoff 2 keeps the
            ' paise.
            LInvoicevalue.Text = Math.Round(INVAMT, Roundoff, MidpointRounding.AwayFromZero)
        Catch
        Finally
        End Try
        TCashreceipt_TextChanged(Nothing, Nothing)
    End Sub


    ''' <summary>
    ''' Saves the voucher and then prints, sends an SMS and resets the form. Each of those steps has
    ''' its own Try that logs through Error_Update, so a failing print or SMS does not stop the
    ''' reset. PStr "PRINT" adds printing, and "SELECT PRINT" skips the first reset block.
    ''' </summary>
    Private Sub BTNSave_Click(ByVal sender As Object, ByVal e As EventArgs, Optional ByVal PStr As String = "")
        ' A GSTIN has 15 characters and starts with a two-digit state code. When both registration
        ' numbers (looked up by TAccount.Tag in Master_Company and Master_Account) are full length
        ' and their codes differ, the tax type becomes inter-state before saving.
        If EInvoiceGenerate = "GSTIN CUSTOMERS" Then
            Dim CustomerAccount As String = SingleString("Select REgister From Master_Company Where ID='" & TAccount.Tag & "'").Replace(" ", "")
            Dim SupplierAccount As String = SingleString("Select REgisterNo From Master_Account Where ID='" & TAccount.Tag & "'").Replace(" ", "")
            ' With a registration present but no shipping name, the shipping screen opens first so
            ' the e-invoice data gets a ship-to entry.
            If CustomerAccount <> "" And LName.Text = "" Then Lship_Click(sender, e)
            If Len(CustomerAccount) = 15 And Len(SupplierAccount) = 15 Then
                If CustomerAccount.Substring(0, 2) <> SupplierAccount.Substring(0, 2) Then LTaxType.Text = "INTER STATE TAX"

            End If
        End If
        ' Everything below runs only when SaveHeader returns True; a failed save leaves the form
        ' as it is.
        If SaveHeader() = True Then
            G_VNo = TInvoice.Text
            PGrid.Focus()
            If PStr = "PRINT" Then
                Try
                    Set_PrintInfo(Salestype.Text, TInvoice.Text, False, "", 0, "")
                Catch ex As Exception
                    Error_Update(ex.Message)
                Finally
                End Try
            End If
            Try
                Send_sms(Salestype.Text, Action, TInvoice.Text)
            Catch ex As Exception
                Error_Update(ex.Message)
            Finally
            End Try
            ' For any PStr except "SELECT PRINT" the form is reset. The save button's sender is
            ' not named BTNNew or BTNCancel, so BTNNew_Click clears without asking.
            If PStr <> "SELECT PRINT" Then
                Try
                    BTNNew_Click(sender, e)
                Catch ex As Exception
                    Error_Update(ex.Message)
                Finally

                End Try
                Try
                    Clear()
                Catch ex As Exception
                    Error_Update(ex.Message)
                Finally


                End Try
            End If
            ' Runs after every successful save, "SELECT PRINT" included, so the form always goes
            ' back to NEW mode here unless the sender is the New or Cancel button.
            Try
                BTNNew_Click(sender, e)
            Catch ex As Exception
                Error_Update(ex.Message)
            Finally

            End Try
        End If
    End Sub


    ''' <summary>
    ''' Prices a single row RN from its cells and Tags and writes back UnitQty, DiscountAmount,
    ''' TaxAmount, CessAmount, Gross, NetAmount and the per-unit Inclrate. Sender "TRate" means the
    ''' rate was typed by hand. The main Try ends silently on any error, so later cells can keep
    ''' stale values; free quantity and SP_Rate are handled afterwards in their own Try blocks.
    ''' </summary>
    Public Sub RowSummations(ByVal RN As Integer, Optional ByVal Sender As String = "")
        Dim Rate As Decimal = 0, LineDiscount As Decimal = 0, TAX As Decimal = 0, Total As Decimal = 0, Total_SF As Decimal = 0, Cess As Decimal = 0
        Dim TaxCessRate As Decimal = 0, Qty As Decimal = 0, ActQty As Decimal = 0, MRP As Decimal = 0, Pd As Decimal = 0, TQ As Decimal = 0, ND As Decimal = 0, GRACT As Decimal = 0
        Dim WBT As Decimal = 0
        Dim C1 As Decimal = 0, C2 As Decimal = 0
        Dim CGT As Double = 1, CGT1 As Double = 0
        Dim CNT As Integer = 0, CNT1 As Integer = 0

        ' Units whose description (Unit tooltip) is "WHOLE" cannot be fractional: 2.3 becomes 3.
        If PGrid.Rows(RN).Cells(Me.Unit.Name).ToolTipText.ToString.ToUpper = "WHOLE" Then PGrid.Rows(RN).Cells(Quantity.Name).Value = Math.Ceiling(Val(PGrid.Rows(RN).Cells(Quantity.Name).Value))

        ' UnitQty is Quantity × conversion factor held in UnitQty.Tag: 2 boxes with a factor of 12
        ' give 24 base units.
        PGrid.Rows(RN).Cells("UnitQty").Value = Val(PGrid.Rows(RN).Cells(Quantity.Name).Value) * Val(PGrid.Rows(RN).Cells("UnitQty").Tag)

        ' Quantity.Tag holds the wholesale threshold (the batch WSQty). With threshold 10,
        ' quantity 12 sets CNT and quantity 5 sets CNT1; a zero threshold sets neither.
        If Val(PGrid.Rows(RN).Cells(Quantity.Name).Tag) > 0 And Val(PGrid.Rows(RN).Cells("Quantity").Value) >= Val(PGrid.Rows(RN).Cells("Quantity").Tag) And ALLOW_WHOLE_SALE_QTY = 1 Then
            CNT = 1
        End If
        If Val(PGrid.Rows(RN).Cells(Quantity.Name).Tag) > 0 And Val(PGrid.Rows(RN).Cells("Quantity").Value) < Val(PGrid.Rows(RN).Cells("Quantity").Tag) And ALLOW_WHOLE_SALE_QTY = 1 Then
            CNT1 = 1
        End If
        ' A manually typed rate becomes both stored rates and turns off the wholesale switch, so
        ' later recalculations keep it.
        If Sender = "TRate" Then
            CNT1 = 0 : CNT = 0
            PGrid.Rows(RN).Cells("SalesRate").Tag = PGrid.Rows(RN).Cells("Salesrate").Value
            PGrid.Rows(RN).Cells("SalesRate").ToolTipText = PGrid.Rows(RN).Cells("Salesrate").Value
        End If
        Try
            If PGrid.Rows(RN).ErrorText <> "" Then
                Dim text As String = PGrid.Rows(RN).ErrorText
                ' Clears the row error only when it is exactly the text Check_Error_Grid builds
                ' for a lone sales-rate error ("Error: " + header + ";") and the rate is now
                ' non-zero; any combined error text stays.
                If "Error: " & PGrid.Columns("Salesrate").HeaderText & ";" = PGrid.Rows(RN).ErrorText Then
                    If Val(PGrid.Rows(RN).Cells("SalesRate").Value) <> 0 Then PGrid.Rows(RN).Cells("SalesRate").ErrorText = "" : PGrid.Rows(RN).ErrorText = ""
                End If
            End If
        Catch ex As Exception
        End Try
        Cess = 0 : Try : Cess = Val(PGrid.Rows(RN).Cells("CessAmount").Tag) : Catch : End Try : CGT = 0 : CGT1 = 0
        ' TaxCessRate adds the tax percent (TAXAmount.Tag) and cess percent (CessAmount.Tag): 12
        ' and 1 give 13.
        C1 = Val(PGrid.Rows(RN).Cells("TAXAmount").Tag) : TaxCessRate = C1 + Cess
        CGT = TaxCessRate * 0.01 + 1 : CGT1 = TaxCessRate * 0.01 : WBT = 0
        Try
            ' CNT applies the wholesale rate kept in the SalesRate tooltip; CNT1 restores the base
            ' rate kept in the SalesRate Tag.
            If CNT = 1 Then PGrid.Rows(RN).Cells("SalesRate").Value = PGrid.Rows(RN).Cells("Salesrate").ToolTipText
            If CNT1 = 1 Then PGrid.Rows(RN).Cells("SalesRate").Value = PGrid.Rows(RN).Cells("Salesrate").Tag
            Rate = Val(PGrid.Rows(RN).Cells("SalesRate").Value)

            PGrid.Rows(RN).Cells("UnitQty").Value = Val(PGrid.Rows(RN).Cells("Quantity").Value) * Val(PGrid.Rows(RN).Cells("UnitQty").Tag)
            ActQty = Val(PGrid.Rows(RN).Cells("UnitQty").Value)

            ' Batch rows (row Tag 1) are priced on base units from UnitQty, other rows on
            ' Quantity.
            If PGrid.Rows(RN).Tag = 1 Then
                Qty = Val(PGrid.Rows(RN).Cells("UnitQty").Value)
            Else
                Qty = Val(PGrid.Rows(RN).Cells("Quantity").Value)
            End If
            ' A zero quantity is priced as 1, so the row still shows a value for one unit.
            If Qty = 0 Then Qty = 1
            ' For weighed items the quantity is scaled by weight. A zero weight makes Qty zero,
            ' and the per-unit rate is then 0.
            If Val(PGrid.Rows(RN).Cells("Weightscale").Tag) = 1 Then
                WBT = Val(PGrid.Rows(RN).Cells("weight").Value)
                ' Example: quantity 2 and weight 1.5 give 3 priced units.
                Qty = WBT * Qty
            End If

            ' In MRP mode the rate is reset to MRPRate before the discount, e.g. MRP 120 × 3 = 360
            ' and 10% gives a discount of 36.
            If SALES_DISCOUNT_FROM = "MRP" And Val(PGrid.Rows(RN).Cells("DiscountRate").Value) <> 0 Then
                PGrid.Rows(RN).Cells("SalesRate").Value = Val(PGrid.Rows(RN).Cells(MRPRate.Name).Value)
                Rate = Val(PGrid.Rows(RN).Cells("SalesRate").Value)

                Total_SF = Qty * Rate
                Pd = Val(PGrid.Rows(RN).Cells("DiscountRate").Value)
                ' Discount is a percent of Qty × Rate, kept to 3 places: 3 × 100 = 300 at 10%
                ' gives 30.
                LineDiscount = (Pd / 100) * Total_SF
                LineDiscount = Math.Round(LineDiscount, 3)
                PGrid.Rows(RN).Cells("DiscountAmount").Value = LineDiscount
            Else
                Total_SF = Qty * Rate
                Pd = Val(PGrid.Rows(RN).Cells("DiscountRate").Value)
                LineDiscount = (Pd / 100) * Total_SF
                LineDiscount = Math.Round(LineDiscount, 3)
                PGrid.Rows(RN).Cells("DiscountAmount").Value = LineDiscount
            End If

            TQ = Val(PGrid.Rows(RN).Cells("TAXAmount").Tag) : TAX = 0
            ' Inclusive rate: tax and cess are carved out of the discounted total. Example: total
            ' 270, tax 12, cess 1: 270 / 1.13 = 238.94 and 31.06 is the tax part, split as 31.06 /
            ' 13 × 12 = 28.67 tax and 2.39 cess; the net stays 270.
            If Val(PGrid.Rows(RN).Cells("Inclrate").Tag) = 1 Then '-----WITHTAx
                Total = Total_SF - LineDiscount
                ND = Total / ((TaxCessRate * 0.01) + 1)
                GRACT = Total - ND
                ' A zero tax percent gives zero tax and a zero cess percent gives zero cess; when
                ' both are zero this also avoids dividing by a zero TaxCessRate.
                If C1 = 0 Then WBT = 0 Else WBT = (GRACT / TaxCessRate) * TQ
                If Cess = 0 Then TAX = 0 Else TAX = (GRACT / TaxCessRate) * Cess
                PGrid.Rows(RN).Cells(Cessamount.Name).Value = TAX
                PGrid.Rows(RN).Cells(TAXAmount.Name).Value = WBT

            Else
                ' Exclusive rate: tax and cess go on top. 270 at 18% gives tax 48.6 and a total of
                ' 318.6.
                Total = Total_SF - LineDiscount
                PGrid.Rows(RN).Cells("TAXAmount").Value = Val(PGrid.Rows(RN).Cells("TAXAmount").Tag) / 100 * Total
                PGrid.Rows(RN).Cells(Cessamount.Name).Value = Val(PGrid.Rows(RN).Cells(Cessamount.Name).Tag) / 100 * Total
                WBT = PGrid.Rows(RN).Cells(TAXAmount.Name).Value
                TAX = Val(PGrid.Rows(RN).Cells(Cessamount.Name).Value)
                Total = Total + WBT + TAX
            End If

            ' Gross keeps the value before discount, Gross.Tag the unrounded final total, and
            ' NetAmount that total rounded to 2 places.
            PGrid.Rows(RN).Cells("GROSS").Value = Total_SF
            PGrid.Rows(RN).Cells("GROSS").Tag = Total
            PGrid.Rows(RN).Cells("NetAmount").Value = Math.Round(Total, 2)
            ' Inclrate is the final total per priced unit: 318.6 / 3 = 106.2; a zero Qty (zero
            ' weight) gives 0.
            If Qty <> 0 Then PGrid.Rows(RN).Cells("Inclrate").Value = Total / Qty Else PGrid.Rows(RN).Cells("Inclrate").Value = 0
        Catch ex As Exception
        Finally
        End Try
        Dim Unit As String = ""
        Try
            Unit = PGrid.Rows(RN).Cells(Me.Unit.Name).Value.ToString.ToLower
        Catch ex As Exception
            Unit = ""
        End Try

        Try
            ' Counted units get a whole free quantity: free ratio 0.25 in FreeProductQty.Tag ×
            ' quantity 5 = 1.25, shown as 1. Other units keep the fraction.
            If Unit = "pcs" Or Unit = "pc" Or Unit = "ps" Or Unit = "no" Or Unit = "nos" Then
                PGrid.Rows(RN).Cells("FreeProductQty").Value = Math.Round(Val(PGrid.Rows(RN).Cells("FreeProductQty").Tag) * Val(PGrid.Rows(RN).Cells("Quantity").Value), 0)
            Else
                PGrid.Rows(RN).Cells("FreeProductQty").Value = Val(PGrid.Rows(RN).Cells("FreeProductQty").Tag) * Val(PGrid.Rows(RN).Cells("Quantity").Value)
            End If
        Catch ex As Exception

        End Try
        Try
            ' SP_Rate becomes the per-unit rate in its Tag × Quantity.
            PGrid.Rows(RN).Cells(SP_Rate.Name).Value = Val(PGrid.Rows(RN).Cells(SP_Rate.Name).Tag) * Val(PGrid.Rows(RN).Cells("Quantity").Value)
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Refreshes the account panel through Accountinfor with no argument.
    ''' </summary>
    Public Sub Accountinfo()
        Accountinfor("")
    End Sub


    ''' <summary>
    ''' In VIEW mode, any receipt in cash_body that names this invoice stops the method with a
    ''' message, leaving the account panel untouched. Otherwise it loads the account of TAccount.Tag
    ''' into the name box, the information label, the credit limit and the balance. The SQL balance
    ''' is debit minus credit from S_B_AccountLedger for account types other than 1, and 0 for type
    ''' 1.
    ''' </summary>
    Sub Accountinfor(Optional ByVal strName As String = "")
        Try
            Try
                If MODE = "VIEW" Then
                    If SingleInteger("Select COUNT(*) from cash_body Where TowardsVNo='" & TInvoice.Text.Replace("'", "''") & "'", False) <> 0 Then
                        Dim accountDetails As String = SingleString("select ' Total Rs.'+IsNull((Select Convert(NVarchar(20),Convert(Decimal(15,2),SUM(NetAmount))) from Cash_Body Where TowardsvNo='" & TInvoice.Text.Replace("'", "''") & "'),'')+' *(1).VNo:'+vno+',On Date:'+Convert(NVarchar(20),Date,103)   as Descr from cash_body Where TowardsVNo='" & TInvoice.Text.Replace("'", "''") & "'")
                        MsgBox("This Bill Already Amount Received!" + vbNewLine + accountDetails)
                        Exit Sub
                    End If
                End If
            Catch ds As Exception
            End Try

            'ADD CREDIT ACCOUNT
            Dim pc As New DataTable
            Dim LBalances As String
            pc = Get_Datatable("Select Name,Address1,City,Phone1,ISNULL(CreditLimit,0) as Creditlimit,accounttype,Case When Accounttype<>1 Then (Select ISNULL (SUM(Debit),0)-ISNULL (SUM(Credit),0)  from S_B_AccountLedger wHERE Account=M.ID) else 0 End as Balance,Balancepoints from Master_Account M Where ID='" & TAccount.Tag & "'")
            ' When no account matches, name, limit and LBalance.Tag keep their earlier values and
            ' only the Dr/Cr text below is rebuilt.
            If Not pc.Rows.Count = 0 Then
                TAccount.Text = pc.Rows(0)("Name")
                LAcccountinformation.Text = pc.Rows(0)("Name") & vbNewLine & pc.Rows(0)("Address1") & vbNewLine & pc.Rows(0)("City") & vbNewLine & pc.Rows(0)("Phone1")
                AccountCreditLimit = pc.Rows(0)("Creditlimit")
                LBalance.Tag = pc.Rows(0)("Balance")
                AccountCreditBalance = Val(LBalance.Tag)
            End If

            LBalances = ""
            ' A positive balance shows as debit and zero or negative as credit, absolute value:
            ' −250 gives "Cr.250" and 0 gives "Cr.0".
            If Val(LBalance.Tag) > 0 Then
                LBalances = "Dr." & Math.Abs(LBalance.Tag)
            Else
                LBalances = "Cr." & Math.Abs(LBalance.Tag)
            End If
            LBalance.Text = LBalances
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Asks for confirmation only when the sender is the New or Cancel button and the grid has
    ''' rows. Any other sender, including Nothing from Goto_Edit and the save button, switches to
    ''' NEW and clears right away.
    ''' </summary>
    Private Sub BTNNew_Click(sender As Object, e As EventArgs)
        Dim Array As String = If(sender Is Nothing, "", sender.Name)
        If Array = "BTNNew" Or Array = "BTNCancel" Then
            ' Comparing an Integer with Nothing compares it with 0, so this means "the grid has
            ' rows".
            If PGrid.RowCount <> Nothing Then
                If General_Class.MSG_BOX("YESNO", "NEW", "Confirm To Clear Data?", Windows.Forms.DialogResult.Yes) = Windows.Forms.DialogResult.Yes Then
                    MODE = "NEW"
                    Clear()
                End If
            End If
        Else
            MODE = "NEW"
            Clear()
        End If

    End Sub


    ''' <summary>
    ''' Picks the credit customer through frmSearchdialog and reloads the account panel. In VIEW
    ''' mode, an invoice that already has receipts cannot change account. For sales returns, option
    ''' BILL_WISE_TRANSACTION = 1 also blocks the change.
    ''' </summary>
    Private Sub Creditaccount_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim AN As String
        Try
            If MODE = "VIEW" Then
                Dim TXT As Integer
                TXT = General_Class.SingleInteger("Select COUNT(*) from cash_body Where TowardsVNo='" & TInvoice.Text.Replace("'", "''") & "'", False)
                ' TXT is the count of receipts; comparing it with Nothing is a test for non-zero.
                If TXT <> Nothing Then
                    AN = General_Class.SingleString("select '*(1).VNo:'+vno+',On Date:'+Convert(NVarchar(20),Date,103)   as Descr from cash_body Where TowardsVNo='" & TInvoice.Text.Replace("'", "''") & "'")
                    General_Class.MSG_BOX("OK", "CREDIT ACCOUNT", "This Bill Already Amount Received!" & vbCrLf & AN, Windows.Forms.DialogResult.OK)
                    Exit Sub
                End If



            End If
        Catch ex As Exception
        End Try
        If TABLE.ToLower = "salesreturn" Then
            Try
                If Mainform.GENERAL_OPTIONS_1("BILL_WISE_TRANSACTION") = 1 Then
                    Exit Sub
                End If
            Catch ex As Exception
            End Try
        End If



        Dim FORM As New frmSearchdialog
        Try
            FORM.Tag = "ACCOUNTSALES"
            FORM.Text = "CREDIT CUSTOMER"
            Dim AccTyep As String = ""
            Try
                AccTyep = Mainform.GENERAL_OPTIONS_1("Sales_Account_Search")
            Catch ex As Exception
            End Try
            ' The Sales_Account_Search option picks the account-type list for the IN clause;
            ' unknown or missing option text keeps "3,4,1".
            Dim SID As String = "3,4,1"
            If AccTyep = "Customer Only" Then
                SID = "3,1"
            ElseIf AccTyep = "Customer,Supplier Only" Then
                SID = "3,4,1"
            ElseIf AccTyep = "Customer,Supplier,Salesman Only" Then
                SID = "3,4,6,1"
            End If
            Dim ComBAccType As String = ""
            If COMPANY_WISE_ACCOUNT_TYPE <> "" Then
                ComBAccType = " And  ( Accounttype In (" & COMPANY_WISE_ACCOUNT_TYPE & ") AND cOMPANY='" & Mainform.CompanyName.Tag & "') "
            End If
            ' Passed to the search dialog as extra WHERE text: non-group accounts of the chosen
            ' types, plus type 9 accounts under parent 'expensessales', plus the company filter
            ' when set.
            FORM.AccessibleDescription = " And IsGroup=0 AND (accounttype IN (" & SID & ")  Or (Lower(Parent)='expensessales' And AccountType=9)) " & ComBAccType
            If FORM.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' A typed name with no Master_Account row goes to EDIT_ACCOUNT with that name; an
                ' existing name sets TAccount.Text and its ID in TAccount.Tag.
                If General_Class.SingleInteger("Select Id from Master_Account Where Name='" & FORM.SEARCHTXT.Text.Replace("'", "''") & "'", False) = Nothing Then
                    General_Class.EDIT_ACCOUNT(TAccount, 0, "CUSTOMER", 3, FORM.SEARCHTXT.Text, "")
                Else
                    TAccount.Text = FORM.SEARCHTXT.Text
                    TAccount.Tag = General_Class.SingleInteger("Select Id from Master_Account Where Name='" & FORM.SEARCHTXT.Text.Replace("'", "''") & "'", False)
                End If
                Accountinfor(TAccount.Tag)
            End If
        Finally
            ' The dialog is disposed in Finally, so it is freed also when the search throws.
            If Not FORM Is Nothing Then FORM.Dispose()
        End Try
    End Sub


    ''' <summary>
    ''' Checks one row and marks each bad cell with ErrorText. Each failing rule appends "name;" to
    ''' ERROR_MESSAGE, and the row ErrorText becomes "Error: " + message, which Warningcolors reads
    ''' and RowSummations matches. Example: quantity 0 with ZEROQTY 0 and rate 0 gives "Error:
    ''' Qty;&lt;rate header&gt;;". An exception ends the checks early, but the row text is still
    ''' built from what was found.
    ''' </summary>
    Public Sub Check_Error_Grid(ByVal RowIndex As Integer)
        Dim ERROR_COUNT As Boolean = False
        Dim ERROR_MESSAGE As String = ""
        Dim DIFFERENCE_RATE As Decimal
        Try
            ' The grid's new-row placeholder is never checked.
            If RowIndex = PGrid.NewRowIndex Then
                Exit Sub
            End If
            If Val(PGrid.Rows(RowIndex).Cells("Quantity").Value) = 0 Then
                ' Zero quantity is accepted when the ZEROQTY setting is non-zero, and the cell
                ' error is then left as it was.
                If General_Class.SingleInteger("SELECT Value1 FROM General_Settings WHERE Description ='ZEROQTY'", False) = 0 Then
                    PGrid.Rows(RowIndex).Cells("Quantity").ErrorText = "Invalid Quantity"
                    ERROR_MESSAGE = "Qty;"
                    ERROR_COUNT = True
                End If
            Else
                PGrid.Rows(RowIndex).Cells("Quantity").ErrorText = ""
            End If
            If Val(PGrid.Rows(RowIndex).Cells("Product").Tag) = 0 Or PGrid.Rows(RowIndex).Cells("Product").Value = "" Then
                PGrid.Rows(RowIndex).Cells("Product").ErrorText = "Invalid Product"
                ERROR_MESSAGE = ERROR_MESSAGE & "Product" & ";"
                ERROR_COUNT = True
            Else
                PGrid.Rows(RowIndex).Cells("Product").ErrorText = ""
            End If
            ' Batch rows (row Tag 1) with no BatchNO Tag skip the batch rule and go straight to
            ' the weight rule; non-batch rows are forced to the "BASE" batch.
            If Val(PGrid.Rows(RowIndex).Tag) = 1 Then
                If IsDBNull(PGrid.Rows(RowIndex).Cells("BatchNO").Tag) = True Then
                    GoTo NEXT_STEP
                End If
                If PGrid.Rows(RowIndex).Cells("BatchNO").Tag = Nothing Then
                    GoTo NEXT_STEP
                End If
                If PGrid.Rows(RowIndex).Cells("BatchNO").Value.ToString = "" Or Val(PGrid.Rows(RowIndex).Cells("BatchNO").Tag) = 0 Then
                    PGrid.Rows(RowIndex).Cells("BatchNO").ErrorText = "Invalid BatchNO"
                    ERROR_MESSAGE = ERROR_MESSAGE & "BatchNO" & ";"
                    ERROR_COUNT = True
                Else
                    PGrid.Rows(RowIndex).Cells("BatchNO").ErrorText = ""
                End If
            Else
                PGrid.Rows(RowIndex).Cells("BatchNO").Value = "BASE"
                PGrid.Rows(RowIndex).Cells("BatchNO").ErrorText = ""
            End If
NEXT_STEP:
            ' Weighed rows need a positive weight; other rows get weight reset to 0 so
            ' RowSummations and the totals ignore it.
            If Val(PGrid.Rows(RowIndex).Cells("Weightscale").Tag) = 1 Then
                If Val(PGrid.Rows(RowIndex).Cells("weight").Value) <= 0.0 Then
                    PGrid.Rows(RowIndex).Cells("weight").ErrorText = "Invalid Unit"
                    ERROR_MESSAGE = ERROR_MESSAGE & "weight" & ";"
                    ERROR_COUNT = True
                Else
                    PGrid.Rows(RowIndex).Cells("weight").ErrorText = ""
                End If
            Else
                PGrid.Rows(RowIndex).Cells("weight").ErrorText = ""
                PGrid.Rows(RowIndex).Cells("weight").Value = 0
            End If
            If Val(PGrid.Rows(RowIndex).Cells("Unit").Tag) = 0 Or PGrid.Rows(RowIndex).Cells("Unit").Value = "" Then
                PGrid.Rows(RowIndex).Cells("Unit").ErrorText = "Invalid Unit"
                ERROR_MESSAGE = ERROR_MESSAGE & "Unit" & ";"
                ERROR_COUNT = True
            Else
                PGrid.Rows(RowIndex).Cells("Unit").ErrorText = ""
            End If
            Try
                If Val(PGrid.Rows(RowIndex).Cells("Tax").Tag) = 0 Then
                    PGrid.Rows(RowIndex).Cells("Tax").ErrorText = "Invalid Tax"
                    ERROR_MESSAGE = ERROR_MESSAGE & "Tax" & ";"
                    ERROR_COUNT = True
                Else
                    PGrid.Rows(RowIndex).Cells("Tax").ErrorText = ""
                End If
            Catch ex As Exception
            End Try
            If Val(PGrid.Rows(RowIndex).Cells("Salesrate").Value) <= 0.0 Then
                PGrid.Rows(RowIndex).Cells("Salesrate").ErrorText = "Invalid " & PGrid.Columns("Salesrate").HeaderText
                ERROR_MESSAGE = ERROR_MESSAGE & PGrid.Columns("Salesrate").HeaderText & ";"
                ERROR_COUNT = True
            Else
                PGrid.Rows(RowIndex).Cells("Salesrate").ErrorText = ""
            End If
            Try
                ' The SALESALERT warning marks the rate cell and adds text, but ERROR_COUNT stays
                ' unchanged, so its text reaches the row error only when another rule also failed.
                If MAINFORM.GENERAL_OPTIONS_1.Item("SALESALERT") = 1 Then
                    If Val(PGrid.Rows(RowIndex).Cells("SalesRate").Value) <= Val(PGrid.Rows(RowIndex).Cells("PurchaseRate").Value) Then
                        PGrid.Rows(RowIndex).Cells("Salesrate").ErrorText = "Purchaserate>=SalesRate Please Change"
                        PGrid.Rows(RowIndex).Cells("Salesrate").Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        DIFFERENCE_RATE = Val(PGrid.Rows(RowIndex).Cells("SalesRate").Value) - Val(PGrid.Rows(RowIndex).Cells("PurchaseRate").Value)
                        ERROR_MESSAGE = ERROR_MESSAGE & "Purchaserate>=SalesRate Please Change"
                    End If
                End If
            Catch ex As Exception
            End Try
            If TABLE = "SALES" Then
                ' For SALES with negative stock not allowed, a quantity above BALANCEQTY is an
                ' error: balance 4 and quantity 5 fail.
                If NEGATIVE_STOCK = "NOT ALLOW" Then
                    If Val(PGrid.Rows(RowIndex).Cells("BALANCEQTY").Value) < Val(PGrid.Rows(RowIndex).Cells("Quantity").Value) Then
                        ERROR_MESSAGE = ERROR_MESSAGE & PGrid.Columns("Quantity").HeaderText & ";"
                        PGrid.Rows(RowIndex).Cells("Quantity").ErrorText = "Negative Stock"
                        ERROR_COUNT = True
                    Else
                        PGrid.Rows(RowIndex).Cells("Quantity").ErrorText = ""
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
        ' Any failure replaces the row error text; a clean row clears it, which also removes the
        ' MistyRose colour on the next Warningcolors call.
        If ERROR_COUNT = True Then
            PGrid.Rows(RowIndex).ErrorText = "Error: " & ERROR_MESSAGE
        Else
            PGrid.Rows(RowIndex).ErrorText = ""
        End If
        If ERROR_COUNT = True Then
            PGrid.Rows(RowIndex).ErrorText = "Error: " & ERROR_MESSAGE
        Else
            PGrid.Rows(RowIndex).ErrorText = ""
        End If
    End Sub




    ''' <summary>
    ''' Non-admin users cannot change the date when SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER is 1.
    ''' The chosen date updates both the display text and DateValue, which net charges and invoice
    ''' search use.
    ''' </summary>
    Private Sub TDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If MAINFORM.Usertype.Caption <> "ADMIN" Then
            If MAINFORM.GENERAL_OPTIONS_1.Item("SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER") = 1 Then Exit Sub
        End If

        Using DATECALID As New frmMonthCalender
            If DATECALID.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Me.TDate.Text = Format(DATECALID.MCalender.SelectionStart.Date, "dddd,  dd , MMMM,  yyyy")
                Me.DateValue = DATECALID.MCalender.SelectionStart.Date
            End If
        End Using
    End Sub


    ''' <summary>
    ''' Replaces the stored net charges of this invoice: all Netcharges_Body rows for the VNo are
    ''' deleted, then one row is inserted per record. Each record is
    ''' "type`account`amount`remarks1..6" ended by "~". Splitting on "~" leaves an empty last item,
    ''' which the loop to Length − 2 skips. An empty description only deletes. Each record needs at
    ''' least nine fields, indices 0–8.
    ''' </summary>
    Sub Save_Netcharges(ByVal acttype As Integer)
        Try
            If NetchargeLBL.AccessibleDescription <> "" Then
                Cmd_Execute("Delete from Netcharges_Body Where VNo='" & SqlText(TInvoice.Text) & "'")
                Dim Mquery As String
                Dim Values As String
                Dim QS() As String
                Dim Detail() As String

                Mquery = " Insert Into Netcharges_Body(VNo,Contra,Account,Type,Debit,Credit,Amount,Remarks1,Remarks2,Remarks3,Remarks4,Remarks5,Remarks6,Date)"
                Detail = NetchargeLBL.AccessibleDescription.Split(New Char() {"~"c})
                For i = 0 To Detail.Length - 2
                    Values = " Values ('" & SqlText(TInvoice.Text) & "','" & SqlText(Salestype.Tag) & "'"
                    QS = Detail(i).Split(New Char() {"`"c})

                    Values += ",'" & SqlText(QS(1)) & "','" & SqlText(QS(0)) & "'"

                    ' Debit or credit depends on the table. In purchase returns "add" goes to
                    ' credit; in other tables "less" goes to credit. Example in sales:
                    ' "Add`15`50`..." gives Debit 50 and Credit 0, and Amount is always the plain
                    ' 50.
                    If TABLE.ToLower = "purchasereturn" Then
                        If QS(0).ToLower = "add" Then
                            Values += ",'0'"
                            Values += ",'" & SqlText(QS(2)) & "'"
                        Else
                            Values += ",'" & SqlText(QS(2)) & "'"
                            Values += ",'0'"
                        End If
                    Else
                        If QS(0).ToLower = "less" Then
                            Values += ",'0'"
                            Values += ",'" & SqlText(QS(2)) & "'"
                        Else
                            Values += ",'" & SqlText(QS(2)) & "'"
                            Values += ",'0'"
                        End If
                    End If
                    Values += ",'" & SqlText(QS(2)) & "'"
                    For Index As Integer = 3 To 8
                        ' The six remark fields are quoted by doubling apostrophes, the others
                        ' through SqlText.
                        Values += ",'" & QS(Index).Replace("'", "''") & "'"
                    Next
                    Values += ",'" & Format(DateValue, "yyyy-MM-dd") & "'"
                    Dim FLAG As Boolean = Cmd_Execute(Mquery & Values & ")")
                Next
            Else
                Cmd_Execute("Delete from Netcharges_Body Where VNo='" & SqlText(TInvoice.Text) & "'")
            End If
        Catch ex As Exception

        Finally

        End Try
    End Sub


    ''' <summary>
    ''' Rebuilds the net charge string from the stored rows: each column is followed by "`" and each
    ''' row by "~", e.g. "Add`15`50`r1`r2`r3`r4`r5`r6`~". Splitting a record then still gives
    ''' indices 0–8 for Save_Netcharges. With no stored rows it returns the in-memory string, so
    ''' charges entered before the first save are kept. An error returns whatever was built so far.
    ''' </summary>
    Function Load_Netcharges() As String
        Dim netchargestring As String = ""
        Try
            Dim Dt1 As DataTable
            Dt1 = Get_Datatable("Select Type,Account,Amount,Remarks1,Remarks2,Remarks3,Remarks4,Remarks5,Remarks6 From Netcharges_Body Where Vno='" & SqlText(TInvoice.Text) & "'")
            For Rows As Integer = 0 To Dt1.Rows.Count - 1
                For Columns As Integer = 0 To Dt1.Columns.Count - 1
                    netchargestring += Dt1.Rows(Rows).Item(Columns) & "`"
                Next
                netchargestring += "~"
            Next
            If Dt1.Rows.Count = 0 Then
                Return NetchargeLBL.AccessibleDescription
            End If

        Catch ex As Exception

        Finally

        End Try
        Return netchargestring
    End Function


    ''' <summary>
    ''' Totals are recalculated only when Sales_BillDiscount reports that the bill discount was set.
    ''' </summary>
    Private Sub LDiscount_II_Click(sender As Object, e As EventArgs, Optional ByVal Code As String = "")
        If Sales_BillDiscount(LDiscount_II, Code) Then Summations("")
    End Sub


    ''' <summary>
    ''' Shows the ledger balance of TAccount.Tag as "Dr"/"Cr" with 2 decimals. Type 1 accounts and
    ''' failed lookups keep "Dr 0.00"; −75.50 shows "Cr 75.50" and 0 shows "Dr 0".
    ''' </summary>
    Sub Balanceinfo()
        LBalance.Text = "Dr 0.00"
        Try
            If SingleString("Select Accounttype from Master_Account Where ID='" & TAccount.Tag & "'") <> 1 Then
                Dim b As Decimal = SingleDecimal("select Convert(Decimal(15,2),ISNULL (Sum(Debit),0)-ISNULL (Sum(Credit),0)) from S_B_AccountLedger Where Account='" & TAccount.Tag & "'")
                If b < 0 Then
                    LBalance.Text = "Cr " & Math.Abs(b)
                Else
                    LBalance.Text = "Dr " & b
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Opens a saved invoice. Searching is refused while the grid has rows. The dialog can be
    ''' limited to invoices dated on DateValue by the DATESEARCH option. A chosen VNo must exist in
    ''' TABLE_Header for the current company. If it does not, the method returns with MODE left at
    ''' "EDIT".
    ''' </summary>
    Private Sub BTNSearch_Click(sender As Object, e As EventArgs, Optional ByVal Search As String = "")
        If PGrid.RowCount <> Nothing Then
            LStatus.Text = "Cancel/Save Current Records!, Can't Search"
            Exit Sub
        End If
        MODE = "EDIT"
        Dim FORM As New frmSearchdialog
        Try
            FORM.Table_Name = TABLE & "_HEADER"
            FORM.Tag = "INVOICE"

            If MAINFORM.GENERAL_OPTIONS_1("DATESEARCH") = 1 Then
                FORM.AccessibleDescription = " AND DATE='" & Format(DateValue, "yyyy-MM-dd") & "'"
            End If
            If FORM.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim TableID As String = General_Class.SingleString("Select VNo From " & TABLE & "_Header Where VNo='" & FORM.SEARCHTXT.Text.Replace("'", "''") & "' And Company='" & Val(Mainform.CompanyName.Tag) & "'")
                If TableID = "" Then
                    Exit Sub
                Else
                    ' AccessibleName "VIEW" and AccessibleDescription (the VNo) send Goto_Edit
                    ' down its view path. Resetting AccessibleName afterwards keeps later
                    ' Goto_Edit calls on the clear path.
                    Me.AccessibleName = "VIEW"

                    MODE = "VIEW"

                    Me.AccessibleDescription = FORM.SEARCHTXT.Text
                    TInvoice.Text = FORM.SEARCHTXT.Text
                    Goto_Edit(sender, e)
                    BTNDELETE.Visible = True
                    Me.AccessibleName = ""
                End If

            End If
        Finally
            If Not FORM Is Nothing Then FORM.Dispose()
        End Try
    End Sub


    ''' <summary>
    ''' Reprints the current invoice with the reprint flag set; a hidden button or an empty invoice
    ''' number does nothing.
    ''' </summary>
    Private Sub BTNReprint_Click(sender As Object, e As EventArgs)
        If BTNReprint.Visible = False Or TInvoice.Text = "" Then Exit Sub
        Set_PrintInfo(Salestype.Text, TInvoice.Text, True, "", 0, "")
    End Sub


    ''' <summary>
    ''' SaveCall 1 skips the dialog and only recalculates. Otherwise the dialog is seeded from
    ''' Load_Netcharges and, on OK, its rows are packed into the "~"/"`" string. NetchargeLBL.Text
    ''' takes the number after "=" in the dialog's total label, e.g. "Total=150" gives 150. Totals
    ''' are then refreshed, and an invoice that already has a header row has its charges written at
    ''' once.
    ''' </summary>
    Private Sub BTNNetcharges_Click(ByVal sender As System.Object, ByVal e As System.EventArgs, Optional ByVal SaveCall As Integer = 0)
        If SaveCall <> 1 Then
            Dim F As New MASTER_NETCHARGES3
            F.TVNo.Text = TInvoice.Text
            F.Tag = Salestype.Text
            F.SType = "Purchase"
            F.NetchargeLBL.AccessibleDescription = Load_Netcharges()


            Dim cnt As Integer = 1
            ' When the dialog grid allows adding rows, its last row is the empty placeholder, so
            ' the loop stops one row earlier.
            If F.DGV.AllowUserToAddRows = True Then cnt = 2

            If F.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
            NetchargeLBL.AccessibleDescription = ""
            For i As Integer = 0 To F.DGV.RowCount - cnt
                NetchargeLBL.AccessibleDescription += F.DGV.Rows(i).Cells("type").Value & "`" & F.DGV.Rows(i).Cells("Account").Tag & "`" & F.DGV.Rows(i).Cells("Amount").Value & "`" & F.DGV.Rows(i).Cells("Remarks1").Value & "`" & F.DGV.Rows(i).Cells("Remarks2").Value & "`" & F.DGV.Rows(i).Cells("Remarks3").Value & "`" & F.DGV.Rows(i).Cells("Remarks4").Value & "`" & F.DGV.Rows(i).Cells("Remarks5").Value & "`" & F.DGV.Rows(i).Cells("Remarks5").Value & "~"
            Next
            NetchargeLBL.Text = Val(F.NetchargeLBL.Text.ToString.Split("=")(1))
        End If
        OtherCost2Amount()
        Summations("")

        If SingleInteger("Select Count(*) from " & TABLE & "_header Where vno='" & SqlText(TInvoice.Text) & "'", False) <> 0 Then
            Save_Netcharges(0)
        End If
    End Sub


    ''' <summary>
    ''' Needs the admin password and a Yes before deleting. After a Yes the form goes back to NEW
    ''' and clears whether or not Sales_DeleteVoucher reports success.
    ''' </summary>
    Private Sub BTNDelete_click(sender As Object, e As EventArgs)
        If BTNDELETE.Visible = False Or TInvoice.Text = "" Then Exit Sub
        If Not Adminpassword() Then Exit Sub
        If MsgBox("Confirm To Delete This " & TInvoice.Text & " Voucher?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            If Sales_DeleteVoucher(TABLE, TInvoice.Text) Then MsgBox("Deleted Successfully")
            Mode = "NEW"
            Clear()
        End If
    End Sub


    Private Function Adminpassword() As Boolean
        Return Sales_Adminpassword()
    End Function


    ''' <summary>
    ''' Colours the row MistyRose while it has error text from Check_Error_Grid and restores the
    ''' default colour when the text is empty.
    ''' </summary>
    Public Sub Warningcolors(ByVal RowIndex As Integer)
        Try
            If PGrid.Rows(RowIndex).ErrorText <> "" Then
                PGrid.Rows(RowIndex).DefaultCellStyle.BackColor = Color.MistyRose
            Else
                PGrid.Rows(RowIndex).DefaultCellStyle.BackColor = Color.Empty
            End If
        Catch ex As Exception
        End Try
    End Sub






    ''' <summary>
    ''' Opens the commission form for this invoice and the points customer; its dialog result does
    ''' not change anything here, and focus returns to the grid.
    ''' </summary>
    Private Sub btnincentives_Click(sender As Object, e As EventArgs)
        Try
            Dim COMMISSION As New Commissionform
            COMMISSION.vno = TInvoice.Text
            COMMISSION.PC = Val(Pointscustomer.Tag)
            COMMISSION.Text = Pointscustomer.Text

            If COMMISSION.ShowDialog = DialogResult.OK Then
            End If
            PGrid.Focus()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Clears the ViewData flag, then VIEWRowAdd loads the saved rows of TInvoice for the current
    ''' table.
    ''' </summary>
    Public Sub ViewDataInfo()
        ViewData = False
        VIEWRowAdd(TABLE, TInvoice.Text, "")
    End Sub


    ''' <summary>
    ''' Loads shipping, transport and e-invoice details of voucher V_No from TABLE_HEADER; IsNull in
    ''' the query gives '' or '0' for empty columns. With StopCreditNote True only the address,
    ''' vehicle, charges and reference fields are loaded. When several rows match, the last one
    ''' wins.
    ''' </summary>
    Sub LoadShipping(ByVal V_No As String)
        Dim Dt_B As New DataTable
        Try
            Dt_B = General_Class.Get_Datatable("SELECT IsNull(SOtherreferrence,'') as SOtherreferrence ,IsNull(IRNCode,'') as IRNCode ,isNull(AckNo,'') as AckNo ,isNull(Ewaybillno,'') as Ewaybillno,IsNull(SName,'') as SName, IsNull(SAddress1,'') as SAddress1, IsNull(SAddress2,'') as SAddress2, IsNull(SCity,'') as SCity, IsNull(SPhone,'')  as SPhone, IsNull(SVehicle,'') as SVehicle, IsNull(SCharges,'0') as SCharges, IsNull(SDeliveryDetails,'') as SDeliveryDetails, IsNull((Select Name from Master_Account Where ID=S.DeliveryBoy),'') as DeliveryBoy,IsNull(SVerify,'') as SVerify,IsNull(Shipping,'') as Shipping,IsNull(Transin,'') as Transin,IsNull(Transporter,'') as  Transporter,IsNull(Distance,'0') as Distance ,IsNull(TransMode,'') as TransMode ,IsNull(VehType,'') as VehType ,IsNull(TransDocNo,'') as TransDocNo ,IsNull(TransDocDate,'') as TransDocDate ,IsNull(EWayBDate,'') as EWayBDate,IsNull(SignedInvoice,'') as SignedInvoice ,IsNull(SignedQR,'') as SignedQR ,IsNull(AckDate,'') as AckDate ,IsNull(SPin,'') as SPin FROM " & TABLE & "_HEADER S Where Vno='" & Replace(V_No, "'", "''") & "'")
            For i = 0 To Dt_B.Rows.Count - 1
                SName = Dt_B.Rows(i)("SName")
                SAddress1 = Dt_B.Rows(i)("SAddress1")
                SAddress2 = Dt_B.Rows(i)("SAddress2")
                SCity = Dt_B.Rows(i)("SCity")
                SPhone = Dt_B.Rows(i)("SPhone")
                SPin = Dt_B.Rows(i)("SPin")
                SVehicle = Dt_B.Rows(i)("SVehicle")
                SCharges = Dt_B.Rows(i)("SCharges")
                SOtherreferrence = Dt_B.Rows(i)("SOtherreferrence")
                If StopCreditNote = False Then
                    SDeliveryDetails = Dt_B.Rows(i)("SDeliveryDetails")
                    LDeliveryBoy_Text = Dt_B.Rows(i)("DeliveryBoy")
                    SVerifiedBy = Dt_B.Rows(i)("SVerify")

                    LName.Text = Dt_B.Rows(i)("Shipping")
                    Transin = Dt_B.Rows(i)("Transin")
                    Transporter = Dt_B.Rows(i)("Transporter")
                    Distance = Dt_B.Rows(i)("Distance")
                    TransMode = Dt_B.Rows(i)("TransMode")
                    VehType = Dt_B.Rows(i)("VehType")
                    TransDocNo = Dt_B.Rows(i)("TransDocNo")
                    TransDocDate = Dt_B.Rows(i)("TransDocDate")
                    EWayBDate = Dt_B.Rows(i)("EWayBDate")
                    AckDate = Dt_B.Rows(i)("AckDate")
                    SignedInvoice = Dt_B.Rows(i)("SignedInvoice")
                    SignedQR = Dt_B.Rows(i)("SignedQR")
                    IRNCode.Text = Dt_B.Rows(i)("IRNCode")
                    AckNotxt.Text = Dt_B.Rows(i)("AckNo")
                    EWayBilltxt.Text = Dt_B.Rows(i)("Ewaybillno")
                End If

            Next
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Same as New; when the button is named BTNCancel and the grid has rows, it asks before
    ''' clearing.
    ''' </summary>
    Private Sub BTNCancel_Click(sender As Object, e As EventArgs)
        BTNNew_Click(sender, e)
    End Sub


    Public Sub Grid_Row_Product_Only(ByVal I As Integer, Optional ByVal Indexfrom As String = "", Optional ByVal ProductID As String = "", Optional ByVal QTY As Decimal = 0)
        Dim StockQty As Decimal
        Dim DefaultUnitID As Integer
        Dim DTable As DataTable
        Dim UnderUnitta As Integer
        Dim MINQty As Integer
        Dim [NEW] As Decimal
        Dim UNITID As String
        Try
            DT = Get_Datatable("Select ID as Product,IsNull(MinQty,0) as MinQty,Description,Name,Parent,Package,IsNull(Barcode,'') as Barcode ,IsNull(InclRate,0) As InclRate ,IsNull(Weightscale,0) As Weightscale,DiscountRate,MRP,SalesRate ,Tax,PurchaseRate ,0 as Code,IsNull((Select Freeproductqty from Master_PriceList Where ID=MP.DefaultUnit),0) As Freeproductqty,Isnull(mP.Producttype,'Goods') as Producttype from Master_Product mp Where ID='" & Val(ProductID) & "' ")
            If DT.Rows.Count = 0 Then Exit Sub
            StockQty = 0
            Dim StocKLoc As String = ""
            Dim Producttype As String = ""
            Try
                Producttype = DT.Rows(0).Item("Producttype")
            Catch ex As Exception
            End Try
            ' The stock ledger is queried for sales orders when LWS is 1 or NS is "NOT ALLOW". For
            ' sales it is queried when negative stock is not allowed or stock is location-wise.
            ' All other cases jump past with StockQty 0.
            If LOCATION_WISE_STOCK_MAINTAIN = 1 Then
                StocKLoc = " Location='0' And "
            End If
            If (LWS = 1 Or NS = "NOT ALLOW") And TABLE = "SALESORDER" Then
                StocKLoc = " Location='0' And "
            Else
                If TABLE = "SALES" And (NEGATIVE_STOCK = "NOT ALLOW" Or LOCATION_WISE_STOCK_MAINTAIN = 1) Then
                Else
                    GoTo CONTINUED
                End If
            End If
            Try


                StockQty = SingleDecimal("Select IsNull(Sum(Receipt),0)-IsNull(Sum(Issued),0) from StockLedger Where " & StocKLoc & " Product='" & DT.Rows(0).Item("Product") & "' ")
                ' Service products always count as 1 in stock, so they pass the zero-stock block.
                If Producttype = "Service" Then
                    StockQty = 1
                End If
                If StockQty <= 0 And TABLE = "SALES" And NEGATIVE_STOCK = "NOT ALLOW" Then
                    Cus_Msg_Box("NOT Exist", "Stock Not Available In " & "", False, "", "OK")
                    Exit Sub
                End If
            Catch ex As Exception
            End Try
CONTINUED:

            If Indexfrom = "Grid" And ProductID = "" Then
                ProductID = PGrid.Rows(I).Cells("Product").Tag
                If NEGATIVESTOCK("MASTER_PRODUCT", ProductID, I) = False Then
                    Exit Sub
                End If
            ElseIf Indexfrom = "Grid" And I = 0 And Not ProductID = "" Then
                I = PGrid.CurrentRow.Index
                If TABLE = "PURCHASERETURN" Then
                    If NEGATIVESTOCK("MASTER_PRODUCT", ProductID, I) = False Then
                        Exit Sub
                    End If
                End If
            End If
            PGrid.CurrentCell = PGrid.Rows(I).Cells("Product")
            PGrid.Rows(I).Cells("Product").Tag = DT.Rows(0).Item("Product")
            ' Location-wise stock shows the ledger balance at Location '0'; otherwise the product
            ' master Quantity is shown.
            If LOCATION_WISE_STOCK_MAINTAIN = 1 Then
                PGrid.Rows(I).Cells("BALANCEQTY").Value = StockQty
            Else
                PGrid.Rows(I).Cells("BALANCEQTY").Value = SingleDouble("Select Quantity From Master_Product Where ID='" & DT.Rows(0).Item("Product") & "'")
            End If
            PGrid.Rows(I).Cells("Company").Value = DT.Rows(0).Item("Parent")
            PGrid.Rows(I).Cells("Product").Value = DT.Rows(0).Item("Name")
            PGrid.Rows(I).Cells(Groupname.Name).Tag = DT.Rows(0).Item("Producttype")
            PGrid.Rows(I).Cells("Package").Value = DT.Rows(0).Item("Package")
            PGrid.Rows(I).Cells("Code").Value = DT.Rows(0).Item("Code")
            PGrid.Rows(I).Cells("Description").Value = DT.Rows(0).Item("Description")
            ' Row Tag gets the product's batch flag (1 = batch row), which the quantity,
            ' validation and clear code all read.
            PGrid.Rows(I).Tag = SingleInteger("Select  Batch From Master_Product Where ID='" & DT.Rows(0).Item("Product") & "'", False)
            PGrid.Rows(I).Cells("Weightscale").Tag = SingleInteger("Select Weightscale From Master_Product Where ID='" & DT.Rows(0).Item("Product") & "'", False)
            PGrid.Rows(I).Cells("inclrate").Tag = SingleInteger("Select inclrate From Master_Product Where ID='" & DT.Rows(0).Item("Product") & "'", False)
            ' Non-batch rows use the "BASE" batch and show the product's default location with its
            ' stock as a tooltip.
            If PGrid.Rows(I).Tag = 0 Then
                PGrid.Rows(I).Cells("BatchNO").Value = "BASE"
                PGrid.Rows(I).Cells(Barcode.Name).Value = DT.Rows(0).Item("Barcode")
                PGrid.Rows(I).Cells("Code").Tag = DT.Rows(0).Item("Code")
                PGrid.Rows(I).Cells(Allocation.Name).Tag = SingleInteger("Select Location from Master_Product Where ID='" & DT.Rows(0).Item("Product") & "'", False)
                PGrid.Rows(I).Cells(Allocation.Name).Value = SingleString("Select Name from Master_Location Where ID='" & Val(PGrid.Rows(I).Cells(Allocation.Name).Tag) & "'")
                If Val(PGrid.Rows(I).Cells(Allocation.Name).Tag) <> 0.0R Then
                    PGrid.Rows(I).Cells(Allocation.Name).ToolTipText = SingleInteger("Select IsNull(sum(qty),0) from Stock_Location Where Product='" & DT.Rows(0).Item("Product") & "' And Location='" & Val(PGrid.Rows(I).Cells(Allocation.Name).Tag) & "'", False)
                End If
            Else
                PGrid.Rows(I).Cells("BatchNO").Value = ""
            End If
            If PGrid.Rows(I).Cells("Weightscale").Tag = 0 Then
                PGrid.Rows(I).Cells("Weight").ReadOnly = True
                PGrid.Rows(I).Cells("Weight").Value = 0
            Else
                PGrid.Rows(I).Cells("Weight").ReadOnly = False
            End If
            If Not QTY = 0 Then PGrid.Rows(I).Cells("Quantity").Value = QTY
            ' The Sales_Product_Edit_Set_Default_Qty setting forces quantity 1, even over a passed
            ' QTY.
            If Sales_Product_Edit_Set_Default_Qty = 1 Then
                PGrid.Rows(I).Cells("Quantity").Value = 1
            End If
            PGrid.Rows(I).Cells("UnitQty").Tag = SingleDouble("Select Qty from  Master_Pricelist Where  ID=( Select DefaultUnit from Master_Product Where ID ='" & DT.Rows(0).Item("Product") & "')")
            ' Quantity falls back to the product DefaultQty and then to 1. UnitQty is then
            ' quantity × the default unit's Qty, e.g. 2 × 12 = 24.
            If Val(PGrid.Rows(I).Cells("Quantity").Value) = 0.0R Then
                PGrid.Rows(I).Cells("Quantity").Value = SingleDouble("Select DefaultQty from Master_Product Where ID ='" & DT.Rows(0).Item("Product") & "'")
                If Val(PGrid.Rows(I).Cells("Quantity").Value) = 0.0R Then PGrid.Rows(I).Cells("Quantity").Value = 1
            End If
            If PGrid.Rows(I).Cells("Quantity").Value = 0 Then PGrid.Rows(I).Cells("Quantity").Value = 1
            PGrid.Rows(I).Cells("UnitQty").Value = PGrid.Rows(I).Cells("Quantity").Value * PGrid.Rows(I).Cells("UnitQty").Tag
            DefaultUnitID = SingleInteger("Select DefaultUnit from Master_Product Where ID ='" & DT.Rows(0).Item("Product") & "'", False)
            DTable = New DataTable
            PGrid.Rows(I).Cells("Unit").Value = SingleString("Select (Select NAME From Master_Unit Where ID=P.Unit) from  Master_Pricelist P Where  ID=" & DefaultUnitID)
            PGrid.Rows(I).Cells("Unit").ToolTipText = SingleString("Select (Select Description From Master_Unit Where ID=P.Unit) from  Master_Pricelist P Where  ID=" & DefaultUnitID)
            PGrid.Rows(I).Cells("Unit").Tag = DefaultUnitID
            If PGrid.Rows(I).Tag = 0 Then
                PGrid.Rows(I).Cells(SP_Rate.Name).Tag = SingleDecimal("select  case when isnull(splinclrate,0)<>0 then  splinclrate else purchaserate+purchaserate*isnull((select Taxrate*0.01 from master_account where id=(select tax from master_product where ID=m.ProductName )),0) end  from master_pricelist m where productname=" & Val(PGrid.Rows(I).Cells("Product").Tag) & "  and id=" & Val(PGrid.Rows(I).Cells("Unit").Tag) & " order by id desc")
            End If
            ' When the default BASE price entry has an under-unit with its own price entry,
            ' pricing moves to that entry. The row becomes weighed with weight 1/Qty to 2 places:
            ' Qty 4 gives 0.25 and Qty 3 gives 0.33.
            UnderUnitta = SingleInteger("Select UnderUnit from Master_Pricelist where ID='" & DefaultUnitID & "' aND Type='BASE' ", False)
            UNITID = DefaultUnitID
            If UnderUnitta <> 0 Then
                MINQty = SingleInteger("Select ID from Master_Pricelist Where   ProductNAME='" & DT.Rows(0).Item("Product") & "' And Unit='" & UnderUnitta & "' ", False)
                [NEW] = SingleDecimal("Select convert(decimal(15,2),1/Qty) from Master_Pricelist Where ID='" & MINQty & "'")
                If MINQty <> 0 And [NEW] <> 0 Then
                    UNITID = MINQty
                    PGrid.Rows(I).Cells("Weightscale").Tag = 1
                    PGrid.Rows(I).Cells("Weight").Value = [NEW]
                End If
            End If
            DTable = Get_Datatable("Select IsNull(SalesRate,0) As SalesRate,IsNull(SalesRate1,0) as SalesRate1,IsNull(SalesRate2,0) As SalesRate2,IsNull(SalesRate3,0) As SalesRate3,IsNull(PurchaseRate,0) As PurchaseRate,IsNull(MRPRate,0) AS MRPRate,IsNull(DiscountRate,0) AS DiscountRate,IsNull(Freeproduct,0) AS Freeproduct  From Master_PriceList Where ID='" & UNITID & "'")
            For K As Integer = 0 To DTable.Rows.Count - 1
                ' TPricelist picks the rate column: STANDARD, PRICE1, PRICE2 or PRICE3; unknown
                ' text uses SalesRate. Rates keep 4 decimals.
                If TPricelist.Text = "STANDARD" Then
                    PGrid.Rows(I).Cells("SalesRate").Value = Decimal.Round(DTable.Rows(0).Item("SalesRate"), 4)
                ElseIf TPricelist.Text = "PRICE1" Then
                    PGrid.Rows(I).Cells("SalesRate").Value = Decimal.Round(DTable.Rows(0).Item("SalesRate1"), 4)
                ElseIf TPricelist.Text = "PRICE2" Then
                    PGrid.Rows(I).Cells("SalesRate").Value = Decimal.Round(DTable.Rows(0).Item("SalesRate2"), 4)
                ElseIf TPricelist.Text = "PRICE3" Then
                    PGrid.Rows(I).Cells("SalesRate").Value = Decimal.Round(DTable.Rows(0).Item("SalesRate3"), 4)
                Else
                    PGrid.Rows(I).Cells("SalesRate").Value = Decimal.Round(DTable.Rows(0).Item("SalesRate"), 4)
                End If
                PGrid.Rows(I).Cells("PurchaseRate").Value = Decimal.Round(DTable.Rows(0).Item("PurchaseRate"), 4)
                PGrid.Rows(I).Cells("MRPRate").Value = Decimal.Round(DTable.Rows(0).Item("MRPRate"), 4)
                PGrid.Rows(I).Cells("DiscountRate").Value = Decimal.Round(DTable.Rows(0).Item("DiscountRate"), 4)
            Next
            PGrid.Rows(I).Cells("TAX").Tag = DT.Rows(0).Item("TAX")
            PGrid.Rows(I).Cells("TAX").Value = SingleDouble("Select Name From Master_Account Where ID='" & DT.Rows(0).Item("TAX") & "'")
            PGrid.Rows(I).Cells("TAXAmount").Tag = SingleDouble("Select TaxRate From Master_Account Where ID='" & DT.Rows(0).Item("TAX") & "'")
            ' In this mode the stored rate is taken as tax-inclusive and turned into a basic rate:
            ' 118 at 18% gives 100. The row is marked exclusive so RowSummations adds the tax
            ' back.
            If BTN_Sales_Tax_In_Basic_Rate.Text = "NOW_Sales_Tax_In_Basic_Rate" Then
                Try
                    PGrid.Rows(I).Cells("inclrate").Tag = 0
                    Dim Tax_pr As Decimal = 1 + (PGrid.Rows(I).Cells("TAXAmount").Tag * 0.01)
                    PGrid.Rows(I).Cells("SalesRate").Value = PGrid.Rows(I).Cells("SalesRate").Value / Tax_pr
                Catch ex As Exception
                End Try
            End If
            Try
                Dim Stock As Decimal = Val(PGrid.Rows(I).Cells(BALANCEQTY.Name).Value)
                Dim MINs As Decimal = Val(DT.Rows(0).Item("MinQty"))
                ' Warns in the status label when the minimum stock is at or above the stock shown,
                ' e.g. minimum 10 with 8 in stock.
                If MINs > 0 Then
                    If MINs >= Stock Then
                        Lstatus.ForeColor = Color.OrangeRed
                        Lstatus.Text = "Minimum Stock" & vbCrLf & PGrid.Rows(I).Cells(Product.Name).Value & " Less Than Minimum Stock (" & PGrid.Rows(I).Cells(BALANCEQTY.Name).Value & "<" & MINs & ")"
                    End If
                End If
            Catch ex As Exception
            End Try
            Try
                ' LAdditional is a percent markup on the rate: rate 100 with 5 gives 105.
                If Val(LAdditional.Text) >= 0.01 Then
                    Dim AdditionalAmt As Decimal = Val(PGrid.Rows(I).Cells("SalesRate").Value) * Val(LAdditional.Text) / 100
                    PGrid.Rows(I).Cells("SalesRate").Value = PGrid.Rows(I).Cells("SalesRate").Value + AdditionalAmt
                End If
            Catch ex As Exception
            End Try
            ' The rate is kept in the Inclrate tooltip. The discount and tax written here are
            ' first figures; RowSummations recomputes both from the same cells.
            Dim RAMT As Decimal = PGrid.Rows(I).Cells("SalesRate").Value
            Dim DAMT As Decimal = PGrid.Rows(I).Cells("DiscountRate").Value
            Dim QUOTER As Decimal = PGrid.Rows(I).Cells("UnitQty").Value
            PGrid.Rows(I).Cells(Inclrate.Name).ToolTipText = RAMT
            Dim NETAMT As Decimal = ((RAMT * (DAMT / 100)) * QUOTER)
            PGrid.Rows(I).Cells("DiscountAmount").Value = Decimal.Round(NETAMT, 2)
            PGrid.Rows(I).Cells("TAXAmount").Value = (Val(PGrid.Rows(I).Cells("TAXAmount").Tag) / 100) * (PGrid.Rows(I).Cells("SalesRate").Value - Val(PGrid.Rows(I).Cells("DiscountRate").Value))
            PGrid.Rows(I).Cells("TAX").Value = SingleString("Select Name From Master_Account Where ID='" & PGrid.Rows(I).Cells("TAX").Tag & "'")
            RowSummations(PGrid.Rows(I).Index, "")
            Summations("")
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Picks a batch for product ProductID and adds it to the grid. A single sellable batch
    ''' (StopSales 0) is taken without asking. Otherwise the product must be batch-enabled and the
    ''' MASTER_BATCH dialog picks one or several. Returns True only when Grid_Row_BatchAdd_Only was
    ''' called; cancel, a missing batch, expiry or a stock refusal return False.
    ''' </summary>
    Public Function BATCHSEARCH(ByVal AccessDesc As String, ByVal ProductID As Integer, ByVal Indexfrom As String, ByVal I As Integer, Optional ByVal PurchaseQty As Integer = 0) As Boolean
        Dim BatchID As Integer = 0
        Dim STR_Batch As String = ""
        If SingleInteger("Select Count(*) From Master_BatchList Where Product='" & ProductID & "' And IsNull(StopSales,0)=0", False) = 1 Then
            BatchID = SingleInteger("Select ID From Master_BatchList Where Product='" & ProductID & "' And IsNull(StopSales,0)=0", False)
        Else
            If SingleInteger("Select count(*) From Master_Product Where Batch=1 and ID='" & ProductID & "'", False) = 0 Then Return False
            Dim BATCHINFO As New MASTER_BATCH
            BATCHINFO.VNo = TInvoice.Text
            BATCHINFO.GridName = "MASTERBATCH_SALES"
            BATCHINFO.AccessibleDescription = AccessDesc
            BATCHINFO.Tag = ProductID
            BATCHINFO.AccessibleName = SingleString("Select Name From Master_Product Where ID='" & ProductID & "'")
            If BATCHINFO.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The dialog returns the batch ID in BATCHTXT.Tag, and in AccessibleName a
                ' comma-separated list when several batches were chosen.
                BatchID = BATCHINFO.BATCHTXT.Tag
                STR_Batch = BATCHINFO.BATCHTXT.AccessibleName
            Else
                Return False
            End If
        End If
        Try
            If SingleInteger("Select Count(*) From Master_BatchList Where ID='" & BatchID & "'", False) = 0 Then Return False
            ' With EXPIRYPRODUCT "NOT ALLOW", a batch whose expiry date is before DateValue is
            ' refused.
            If MAINFORM.GENERAL_OPTIONS_1.Item("EXPIRYPRODUCT") = "NOT ALLOW" Then
                If SingleInteger("Select Count(*) From Master_BatchList Where ID='" & BatchID & "' and ExpiryDate<'" & Format(DateValue, "MM/dd/yyyy") & "'", False) = 1 Then
                    MsgBox("Expiry stock not allowed")
                    Return False
                End If
            End If
            If TABLE = "SALESRETURN" Then
                If NEGATIVESTOCK("Master_BatchList", BatchID, I) = False Then Exit Function
            End If
            If IsNothing(STR_Batch) Then STR_Batch = ""
            ' A list containing commas goes to Grid_Row_BatchAdd_Only as one text; a single pick
            ' passes the batch ID. PurchaseQty arrives there as the ExistQty text.
            If STR_Batch.Contains(",") Then
                Grid_Row_BatchAdd_Only(STR_Batch, Indexfrom, PurchaseQty)
            Else
                Grid_Row_BatchAdd_Only(BatchID, Indexfrom, PurchaseQty)
            End If
            If Indexfrom = "Grid" Then PGrid.Focus()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Empties the product, rate, tax, discount, free and amount cells of row RN. Batch and weight
    ''' flags in Tags stay. Non-batch rows (row Tag 0) get "BASE" back as their batch.
    ''' </summary>
    Sub Grid_Row_Clear(ByVal RN As Integer)
        PGrid.Rows(RN).Cells("CID").Value = ""
        PGrid.Rows(RN).Cells("Company").Value = ""
        PGrid.Rows(RN).Cells("Product").Value = ""
        PGrid.Rows(RN).Cells("Package").Value = ""
        PGrid.Rows(RN).Cells("BatchNO").Value = ""
        If PGrid.Rows(RN).Tag = 0 Then PGrid.Rows(RN).Cells("BatchNO").Value = "BASE"
        PGrid.Rows(RN).Cells("UnitQty").Value = 0
        PGrid.Rows(RN).Cells("UnitQty").Tag = 0
        PGrid.Rows(RN).Cells("Unit").Value = ""
        PGrid.Rows(RN).Cells("Unit").Tag = ""
        PGrid.Rows(RN).Cells("SalesRate").Value = ""
        PGrid.Rows(RN).Cells("MRPRate").Value = ""
        PGrid.Rows(RN).Cells("Code").Value = ""
        PGrid.Rows(RN).Cells("PurchaseRate").Value = 0
        PGrid.Rows(RN).Cells("DiscountAmount").Value = 0
        PGrid.Rows(RN).Cells("DiscountRate").Value = 0
        PGrid.Rows(RN).Cells("Deductionamount1").Value = 0
        PGrid.Rows(RN).Cells("Deductionrate1").Value = 0
        PGrid.Rows(RN).Cells("Deductionamount2").Value = 0
        PGrid.Rows(RN).Cells("Deductionrate2").Value = 0
        PGrid.Rows(RN).Cells("TaxAmount").Value = 0
        PGrid.Rows(RN).Cells("Tax").Value = ""
        PGrid.Rows(RN).Cells("Tax").Tag = ""
        PGrid.Rows(RN).Cells("FreeProduct").Value = ""
        PGrid.Rows(RN).Cells("FreeProduct").Tag = ""
        PGrid.Rows(RN).Cells("FreeProductQty").Value = 0
        PGrid.Rows(RN).Cells("Gross").Value = 0
        PGrid.Rows(RN).Cells("NetAmount").Value = 0
        PGrid.Rows(RN).Cells("OrderDeliveryVNo").Value = ""
        PGrid.Rows(RN).Cells("Variance").Value = 0
        PGrid.Rows(RN).Cells("Remarks1").Value = 0


        PGrid.Rows(RN).Cells("BDescription").Value = ""
    End Sub


    ''' <summary>
    ''' The TABLE parameter hides the form's TABLE field, so both conditions test the table name
    ''' passed in. For "master_product" the stock is scaled by the row's unit factor: 2 boxes × 12 =
    ''' 24 base units, compared with UnitQty. Stock below 0.001, or below UnitQty (e.g. 24 against
    ''' 30), is refused with a message and False.
    ''' </summary>
    Public Function NEGATIVESTOCK(ByVal TABLE As String, ByVal STOCKID As Int32, ByVal I As Integer) As Boolean
        If NEGATIVE_STOCK = "NOT ALLOW" And TABLE = "SALES" Or DELETE_SALES_ORDER_AFTER_SALES = 1 And TABLE = "SALESORDER" Then
            Dim qty As Decimal = General_Class.SingleInteger("Select Quantity From " & TABLE & " Where ID='" & STOCKID & "' ", False)
            If TABLE.ToLower = "master_product" Then qty = qty * Val(PGrid.Rows(I).Cells("UnitQty").Tag)
            If qty < 0.001 Or qty < Val(PGrid.Rows(I).Cells("UnitQty").Value) Then
                MsgBox("Negative stock not allowed")
                Return False
            End If
        End If
        Return True
    End Function


    ''' <summary>
    ''' AccessibleName "VIEW" loads the invoice named in AccessibleDescription in VIEW mode.
    ''' Anything else resets the form through BTNNew_Click, which asks for confirmation only for the
    ''' New and Cancel buttons.
    ''' </summary>
    Public Sub Goto_Edit(sender As Object, e As EventArgs)
        If Me.AccessibleName = "VIEW" Then
            TInvoice.Text = Me.AccessibleDescription
            Mode = "VIEW"
            ViewDataInfo()
            Exit Sub
        End If
        BTNNew_Click(sender, e)
    End Sub


    ''' <summary>
    ''' Adds batch BatchValue to the grid, or adds to the row already holding it, and fills rates,
    ''' units, tax, cess, free goods and attributes. It then runs RowSummations, Summations,
    ''' Check_Error_Grid and Warningcolors in that order, so totals include the row and the colours
    ''' match the fresh error text. With its default text, ExistQty makes BATCHEXIST look up an
    ''' existing row; numeric text gives the quantity to add, where 0 means 1.
    ''' </summary>
    Public Sub Grid_Row_BatchAdd_Only(ByVal BatchValue As String, ByVal Indexfrom As String, Optional ByVal ExistQty As String = "ExistQty")
        Try
            If BatchValue = "" Then Exit Sub
            DT = General_Class.Get_Datatable("Select B.ID as BatchID,IsNull(P.Points,0) as Points,IsNull(WSQty,0) as WSQty,IsNull(Freedescriptions,'') as Freedescriptions,IsNull(P.MinQty,0) as MinQty,B.Product,B.Quantity,IsNull(P.Weightscale,0) as Weightscale,P.Batch,P.Name,IsNull(P.InclRate,0) as InclRate,ISNull(B.SPlInclrate,0) as SPlInclrate,P.Parent,B.Package,B.BatchNO,B.Discount,B.MRP,B.SalesRate,B.SalesRate1,B.SalesRate2,B.SalesRate3,IsNull((Select ID from Master_Account Where ID=B.PTax And Accounttype=50),34) as STax,B.PurchaseRate,B.Code,B.FreeProduct,(Select Name From Master_Product Where ID=B.FreeProduct) AS FreeProductName,IsNull((Select Name From Master_Size Where ID=B.Size),'') AS BSize,IsNull((Select Name From Master_Style Where ID=B.Style),'') AS BStyle,IsNull((Select Name From Master_Color Where ID=B.Color),'') AS BColor,IsNull((Select Name From Master_Pattern Where ID=B.Pattern),'') AS BPattern,B.FreeProductQty,IsNull(B.BDescription,'') as BDescription,IsNull(B.BWeight,'') as BWeight,IsNull((Select Name from Master_Location Where p.location=id),'') as Location ,IsNull(P.Points,'') as Points,IsNull((Select MIN(Qty) From  Master_Pricelist Where ID=P.DefaultUnit ),0) as PL_Qty,IsNull((Select MIN(Unit) From  Master_Pricelist Where ID=P.DefaultUnit),0) as PL_Unit,IsNull((Select Name from Master_UNIT Where ID=(Select MIN(Unit) From  Master_Pricelist Where ID=P.DefaultUnit)),'') as PL_UName,IsNull(P.DefaultUnit,0) as PL_DefaultID,(case when isnull(b.splinclrate,0)<>0 then  b.splinclrate else b.purchaserate+b.purchaserate*isnull((select Taxrate*0.01 from master_account where id=IsNull(b.PTAX,34) And Accounttype=50),0) end) as SP_Rate,IsNull((Select TaxRate From Master_Account Where ID=IsNull(B.pTax,34) And Accounttype=50),0.00) as TaxRate,IsNull((Select Name From Master_Account Where ID= IsNull(B.PTax,34) And Accounttype=50),'0%') as Tax ,IsNull(P.Description,'') as Description,IsNull(B.BWeight,'') as BWeight,(Select name from Master_Company Where ID=IsNull(B.Companyname,1)) as Companyname, IsNull(Companyname,1) as Company,IsNull(B.Cess,0) as Cess  From Master_BatchList B Left Join Master_Product P On B.Product=P.ID Where B.ID = '" & BatchValue.Replace("'", "''") & "' ")
            If DT.Rows.Count = 0 Then Exit Sub
            Dim ExistingQty As Decimal = 0
            Dim LOCSTR As String = ""
            If LOCATION_WISE_STOCK_MAINTAIN = 1 Then LOCSTR = " Location='0' And "
            Try
                ' With negative stock not allowed, a batch with no ledger balance (Location '0'
                ' only when stock is location-wise) is refused before anything is written.
                If NEGATIVE_STOCK = "NOT ALLOW" Then
                    ExistingQty = General_Class.SingleDecimal("Select IsNull(Sum(Receipt),0)-IsNull(Sum(Issued),0) from StockLedger Where " & LOCSTR & " BatchNo='" & DT.Rows(0)("BatchID") & "' ")
                    If ExistingQty <= 0 Then General_Class.Cus_Msg_Box("NOT Exist", "Stock Not Available In " & "", False, "", "OK") : Exit Sub
                End If
            Catch ex As Exception
            End Try
            Try
                Dim _sPri As Decimal = Val(DT.Rows(0)("SalesRate"))
                Dim _pPri As Decimal = Val(DT.Rows(0)("PurchaseRate"))
                ' Warns about a zero rate, or a purchase rate equal to or above the sales rate;
                ' answering Yes abandons the add.
                If 0 = _sPri Then
                    If MsgBox("Sales Rate Zero? Cancel!..Press Yes!", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        Exit Sub
                    End If
                ElseIf _pPri = _sPri Then
                    If MsgBox("Purchase Rate Are Equal To Sales Rate? Cancel!..Press Yes!", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        Exit Sub
                    End If
                ElseIf _pPri > _sPri Then
                    If MsgBox("Purchase Rate Are Greater Than Sales Rate? Cancel!..Press Yes!", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        Exit Sub
                    End If
                End If
            Catch ex As Exception

            End Try
            Dim Index As Integer = 0
            ' With the default "ExistQty" text, BATCHEXIST returns the row already holding this
            ' batch or 10001 when there is none. Any other text matches no branch and returns 0,
            ' the first row.
            Index = BATCHEXIST(DT.Rows(0)("BatchID"), 0, ExistQty)           'Check Already Exist In The Grid..... 
            Dim BatchNo As String = DT.Rows(0)("BatchNO")
            Dim newDescription As String = ""
            Dim nagaraj1 As Decimal = 0
            ' The "*" batch is an open item. A description is asked for until it is not blank, and
            ' a rate until it is non-zero. The item always goes on a new row.
            If BatchNo = "*" Then
                Index = 10001
SalesDiscAmt:   If Manual_Tamil_Dummy_Product = 1 Then
                    Dim frm As New frmTamilproduct
                    If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                        newDescription = frm.Nametxt.Text
                    End If
                    frm.Close()
                    frm.Dispose()
                Else
                    newDescription = InputBox("Enter Productname?", "Own Description")
                End If
                If newDescription.Replace(" ", "") = "" Then
                    GoTo SalesDiscAmt
                End If

SalesDiscAmt1:  nagaraj1 = InputBox("Enter " & newDescription & " Rate?", "Own Salesrate")
                If Val(nagaraj1) = 0 Then
                    GoTo SalesDiscAmt1
                End If
            End If
            ' 10001 is the "not in grid" result, so a fresh row is added and used.
            If Index = 10001 Then                                         'Already Not Exist The Batch 
                PGrid.Rows.Add()
                Index = PGrid.Rows.Count - 1
            End If

            Dim _Qty As Double = 0                        'Assign Quantity Based On Qty Textbox Value

            If Val(ExistQty) = 0 Then
                _Qty = 1
            Else
                _Qty = Val(ExistQty)
            End If

            If Not BatchNo = "*" Then
                ' Quantity adds to the first row holding this batch: an existing 2 plus 1 gives 3.
                ' A "*" batch is always 1.
                PGrid.Rows(Index).Cells("Quantity").Value = BATCHEXIST(DT.Rows(0)("BatchID"), _Qty, "Qty")
            Else
                PGrid.Rows(Index).Cells("Quantity").Value = 1
            End If
            ' Free quantity accumulates the same way, but only while the FreeProduct column is
            ' visible.
            DT.Rows(0)("FreeProductQty") = BATCHEXIST(DT.Rows(0)("BatchID"), Val(DT.Rows(0)("FreeProductQty")), "FQty")            'Freeproductqty
            PGrid.Rows(Index).Cells("Product").Tag = DT.Rows(0)("Product")                                                           'Category  )
            PGrid.CurrentCell = PGrid.Rows(Index).Cells("Product")

            Dim StockQty As Decimal = Val(DT.Rows(0)("Quantity"))             'Stock Available Quantity
            Dim WeightScale As Integer = Math.Abs(Val(DT.Rows(0)("Weightscale")))         'WeightScale
            Dim Batch As Integer = Val(DT.Rows(0)("Batch"))

            PGrid.Rows(Index).Cells("BALANCEQTY").Value = StockQty

            ' Location-wise stock shows the balance from the check above. Otherwise the batch's
            ' ledger balance over all locations is read again.
            If LOCATION_WISE_STOCK_MAINTAIN = 1 Then
                PGrid.Rows(Index).Cells("BALANCEQTY").Value = Val(ExistingQty)
            Else
                ExistingQty = General_Class.SingleDecimal("Select IsNull(Sum(Receipt),0)-IsNull(Sum(Issued),0) from StockLedger Where " & " BatchNo='" & DT.Rows(0)("BatchID") & "' ")
                PGrid.Rows(Index).Cells("BALANCEQTY").Value = Val(ExistingQty)
            End If
            Try
                PGrid.Rows(Index).Cells("BALANCEQTY").Tag = Val(DT.Rows(0)("MinQty"))
            Catch ex As Exception
            End Try

            Try
                PGrid.Rows(Index).Cells(Package.Name).Tag = DT.Rows(0)("Points")
            Catch ex As Exception

            End Try

            PGrid.Rows(Index).Cells("Weightscale").Tag = WeightScale
            PGrid.Rows(Index).Cells("Company").Value = DT.Rows(0)("Parent")                                     'Company WIse Migration
            PGrid.Rows(Index).Cells("Product").Value = DT.Rows(0)("Name")
            PGrid.Rows(Index).Cells("Package").Value = DT.Rows(0)("Package")
            PGrid.Rows(Index).Cells("BatchNO").Value = DT.Rows(0)("BatchNO")
            PGrid.Rows(Index).Cells("BatchNO").Tag = DT.Rows(0)("BatchID")
            PGrid.Rows(Index).Cells("inclrate").Tag = Math.Abs(Val(DT.Rows(0)("Inclrate")))
            Try
                PGrid.Rows(Index).Cells(Salesinclrate.Name).Value = Val(DT.Rows(0)("SPlInclrate"))
            Catch ex As Exception

            End Try
            PGrid.Rows(Index).Cells("Package").Tag = DT.Rows(0)("Points")
            PGrid.Rows(Index).Tag = Batch

            Dim Pl_Qty As Integer = DT.Rows(0)("Pl_Qty")               'Price List Details
            Dim Pl_Unit As Integer = DT.Rows(0)("Pl_Unit")
            Dim Pl_UName As String = DT.Rows(0)("Pl_UName")
            Dim Pl_DefaultID As Integer = DT.Rows(0)("Pl_DefaultID")
            ' When the product has no default unit, it uses the price-list entry with the smallest
            ' Qty, its unit and that entry's ID.
            If DT.Rows(0)("PL_DefaultID") = 0 Then                          'Price List Not Available Then Default Unitconversion 
                Pl_Qty = General_Class.SingleInteger("Select MIN(Qty) From  Master_Pricelist Where ProductName ='" & PGrid.Rows(Index).Cells("Product").Tag & "'", False)
                Pl_Unit = General_Class.SingleInteger("Select MIN(Unit) From  Master_Pricelist Where ProductName ='" & PGrid.Rows(Index).Cells("Product").Tag & "' And Qty='" & Pl_Qty & "'", False)
                Pl_UName = General_Class.SingleString("Select Name From Master_Unit Where ID ='" & Pl_Unit & "'")
                Pl_DefaultID = General_Class.SingleInteger("Select ID From  Master_Pricelist Where ProductName ='" & PGrid.Rows(Index).Cells("Product").Tag & "' And Unit='" & Pl_Unit & "'", False)
            End If
            ' UnitQty and its Tag both start at the unit's Qty. RowSummations later turns the Tag
            ' into quantity × factor.
            PGrid.Rows(Index).Cells("Unit").Tag = Pl_DefaultID                     'Default Price list unit Assign 
            PGrid.Rows(Index).Cells("Unit").Value = Pl_UName
            PGrid.Rows(Index).Cells("Unit").ToolTipText = General_Class.SingleString("Select Description From Master_Unit Where ID ='" & Pl_Unit & "'")
            PGrid.Rows(Index).Cells("UnitQty").Value = Pl_Qty
            PGrid.Rows(Index).Cells("UnitQty").Tag = Pl_Qty
            PGrid.Rows(Index).Cells("PRICELIST").Value = TPricelist.Text.ToUpper                  'Pricelist Assign 

            ' Rates from the batch are picked by price-list name and rounded to 2 places; unknown
            ' names fall back to SalesRate.
            If TPricelist.Text = "STANDARD" Then
                PGrid.Rows(Index).Cells("SalesRate").Value = Decimal.Round(DT.Rows(0)("SalesRate"), 2)
            ElseIf TPricelist.Text = "PRICE1" Then
                PGrid.Rows(Index).Cells("SalesRate").Value = Decimal.Round(DT.Rows(0)("SalesRate1"), 2)
            ElseIf TPricelist.Text = "PRICE2" Then
                PGrid.Rows(Index).Cells("SalesRate").Value = Decimal.Round(DT.Rows(0)("SalesRate2"), 2)
            ElseIf TPricelist.Text = "PRICE3" Then
                PGrid.Rows(Index).Cells("SalesRate").Value = Decimal.Round(DT.Rows(0)("SalesRate3"), 2)
            Else
                PGrid.Rows(Index).Cells("SalesRate").Value = Decimal.Round(DT.Rows(0)("SalesRate"), 2)
            End If

            Try
                If PGrid.Rows(Index).Cells("Weightscale").Tag = 0 Then
                    PGrid.Rows(Index).Cells("Weight").ReadOnly = True
                Else
                    PGrid.Rows(Index).Cells("Weight").ReadOnly = False
                    If VEGITABLEREAD = 1 Then
                        PGrid.Rows(Index).Cells("Weight").Value = Val(W_S_Value)
                    End If
                End If
            Catch ex As Exception

            End Try
            Try
                PGrid.Rows(Index).Cells("BWeight").Value = DT.Rows(0)("BWeight")
                PGrid.Rows(Index).Cells("BDescription").Value = DT.Rows(0)("BDescription")
            Catch ex As Exception

            End Try
            PGrid.Rows(Index).Cells("PRICELIST").Value = TPricelist.Text
            PGrid.Rows(Index).Cells("MRPRate").Value = Decimal.Round(CDec(Val(DT.Rows(0)("MRP"))), 2)
            PGrid.Rows(Index).Cells("Code").Value = DT.Rows(0)("Code")                                      'PTS & PRS Assign
            PGrid.Rows(Index).Cells("PurchaseRate").Value = DT.Rows(0)("PurchaseRate")
            ' With MEDICAL or PACKQTY on, purchase and MRP become per-piece: purchase 120 with
            ' Package 10 gives 12. A Package of 0 or below counts as 1.
            If MAINFORM.GENERAL_OPTIONS_1("MEDICAL") = 1 Or MAINFORM.GENERAL_OPTIONS_1("PACKQTY") = 1 Then
                Dim PackQty As Decimal = Val(DT.Rows(0)("Package"))
                If Val(PackQty) <= 0 Then PackQty = 1
                PGrid.Rows(Index).Cells("PurchaseRate").Value = Val(DT.Rows(0)("PurchaseRate")) / PackQty
                PGrid.Rows(Index).Cells("MRPRate").Value = Val(Decimal.Round(CDec(Val(DT.Rows(0)("MRP"))), 2)) / PackQty
            End If

            Dim SRate As Decimal = Decimal.Round(PGrid.Rows(Index).Cells("SalesRate").Value, 2)             'Excl,Incl,Discount Rate Calculation
            Dim DiscRate As Decimal = 0
            Try
                DiscRate = Val(DT.Rows(0)("Discount"))
            Catch ex As Exception
            End Try
            PGrid.Rows(Index).Cells("DiscountRate").Value = DiscRate
            Dim ExtQty As Decimal = PGrid.Rows(Index).Cells("UnitQty").Value           'Unit Qty Assign 


            Try
                If IsDBNull(DT.Rows(0)("STAX")) Then                                              'Tax Filling 
                    PGrid.Rows(Index).Cells("TAX").Tag = 0
                Else
                    PGrid.Rows(Index).Cells("TAX").Tag = DT.Rows(0)("STAX")                       'Tax Other Wise Else Minimum Value
                End If
            Catch ex As Exception
            End Try
            ' A missing or zero tax falls back to the lowest-ID AccountType 50 account with
            ' TAXRATE 0.
            If PGrid.Rows(Index).Cells("TAX").Tag Is Nothing Then
                PGrid.Rows(Index).Cells("TAX").Tag = General_Class.SingleInteger("Select Min(ID) From Master_Account Where AccountType=50  AND TAXRATE=0", False)
            Else
                If Val(PGrid.Rows(Index).Cells("TAX").Tag) = 0 Then
                    PGrid.Rows(Index).Cells("TAX").Tag = General_Class.SingleInteger("Select Min(ID) From Master_Account Where AccountType=50  AND TAXRATE=0", False)
                End If
            End If
            Try
                ' Zero cess points the Cess cell at a zero-rate account and leaves the cess
                ' percent in CessAmount.Tag as it was. Otherwise the cess account's TaxRate goes
                ' into CessAmount.Tag, which RowSummations adds to the tax percent.
                If Val(DT.Rows(0)("Cess")) = 0 Then
                    PGrid.Rows(Index).Cells("Cess").Tag = General_Class.SingleInteger("Select Min(ID) From Master_Account Where AccountType=50  AND TAXRATE=0", False)
                Else
                    PGrid.Rows(Index).Cells("Cess").Tag = DT.Rows(0)("Cess")
                    PGrid.Rows(Index).Cells(Cessamount.Name).Tag = General_Class.SingleDecimal("Select TaxRate from Master_Account Where ID='" & Val(PGrid.Rows(Index).Cells("Cess").Tag) & "'")
                End If
            Catch ex As Exception
            End Try


            PGrid.Rows(Index).Cells("inclrate").ToolTipText = SRate                                  'Assigning all rates
            PGrid.Rows(Index).Cells(SP_Rate.Name).Tag = Val(DT.Rows(0)("SP_Rate"))
            ' The tax percent in TAXAmount.Tag drives all tax math in RowSummations.
            PGrid.Rows(Index).Cells("TAXAmount").Tag = Val(DT.Rows(0)("TaxRate"))
            PGrid.Rows(Index).Cells("TAXAmount").Value = Val(PGrid.Rows(Index).Cells("TAXAmount").Tag) / 100 * (PGrid.Rows(Index).Cells("SalesRate").Value - Val(PGrid.Rows(Index).Cells("DiscountRate").Value))
            ' Val reads the leading number of the tax name: "18%" gives 18.
            PGrid.Rows(Index).Cells("TAX").Value = Val(DT.Rows(0)("Tax"))
            PGrid.Rows(Index).Cells("FreeProduct").Tag = DT.Rows(0)("FreeProduct")
            PGrid.Rows(Index).Cells("FreeProduct").Value = DT.Rows(0)("FreeProductName")
            PGrid.Rows(Index).Cells("FreeProductQty").Value = DT.Rows(0)("FreeProductQty")
            PGrid.Rows(Index).Cells("FreeProductQty").Tag = DT.Rows(0)("FreeProductQty")
            PGrid.Rows(Index).Cells("CODE").Value = General_Class.Get_Code(PGrid.Rows(Index).Cells("PurchaseRate").Value)
            Try
                PGrid.Rows(Index).Cells("BSize").Value = DT.Rows(0)("BSize")
                PGrid.Rows(Index).Cells("Company").Tag = DT.Rows(0)("Company")
                PGrid.Rows(Index).Cells("Company").Value = DT.Rows(0)("CompanyName")
                PGrid.Rows(Index).Cells("BPattern").Value = DT.Rows(0)("BPattern")
                PGrid.Rows(Index).Cells("BColor").Value = DT.Rows(0)("BColor")
                PGrid.Rows(Index).Cells("BStyle").Value = DT.Rows(0)("BStyle")
            Catch ex As Exception

            End Try
            Dim weight As String = ""
            Try
                weight = DT.Rows(0)("BWeight")
                PGrid.Rows(Index).Cells("Description").Value = DT.Rows(0)("Description")
            Catch ex As Exception
            End Try

            Try
                PGrid.Rows(Index).Cells(Quantity.Name).Tag = DT.Rows(0)("WSQty")
            Catch ex As Exception

            End Try
            ' The open "*" item takes the typed description and rate over the batch values.
            If BatchNo = "*" Then
                PGrid.Rows(Index).Cells("Description").Value = newDescription
                PGrid.Rows(Index).Cells(Description.Name).Value = newDescription
                PGrid.Rows(Index).Cells(SalesRate.Name).Value = Val(nagaraj1)
            End If

            Try
                PGrid.Rows(Index).Cells(FreeProductQty.Name).ToolTipText = DT.Rows(0)("Freedescriptions")       ' Free Products Assign 
            Catch ex As Exception

            End Try
            ErrorLable.Text = ""                                                                                        ' Error Message Plot In The Grid
            ' With SALESALERT on, a row sold at or below cost is shown red and struck through as
            ' "LOSS OF SALE". A row with no stock is shown red and underlined as "NEGATIVE STOCK".
            If MAINFORM.GENERAL_OPTIONS_1("SALESALERT") = 1 Then
                If PGrid.Rows(Index).Cells("SalesRate").Value <= PGrid.Rows(Index).Cells("PurchaseRate").Value Then
                    PGrid.Rows(Index).DefaultCellStyle.ForeColor = Color.Red
                    PGrid.Rows(Index).DefaultCellStyle.Font = New Font(PGrid.DefaultCellStyle.Font, FontStyle.Strikeout)
                    ErrorLable.Text = "LOSS OF SALE"
                ElseIf PGrid.Rows(Index).Cells("BALANCEQTY").Value <= 0 Then
                    PGrid.Rows(Index).DefaultCellStyle.ForeColor = Color.Red
                    PGrid.Rows(Index).DefaultCellStyle.Font = New Font(PGrid.DefaultCellStyle.Font, FontStyle.Underline)
                    ErrorLable.Text = "NEGATIVE STOCK"
                End If
            End If


            Try

                If MAINFORM.GENERAL_OPTIONS_1("TEXTILES") = 1 Then
                    PGrid.Rows(Index).Cells("Salesman").Tag = General_Class.SingleInteger("Select Min(ID) from Master_Account Where AccountType=6", False)
                    PGrid.Rows(Index).Cells("Salesman").Value = General_Class.SingleString("Select Name from Master_Account Where ID=" & Val(PGrid.Rows(Index).Cells("Salesman").Tag))
                End If
            Catch ex As Exception
            End Try
            Try
                ' SalesRate.Tag keeps the base rate and the tooltip keeps SalesRate1.
                ' RowSummations swaps between the two around the WSQty threshold in Quantity.Tag.
                PGrid.Rows(Index).Cells("SalesRate").Tag = Val(PGrid.Rows(Index).Cells("SalesRate").Value)
                PGrid.Rows(Index).Cells("SalesRate").ToolTipText = Val(DT.Rows(0)("Salesrate1"))
            Catch ex As Exception

            End Try
            RowSummations(Index, "")                                                                        'Calculating Grid & Summations
            Summations("")

            Check_Error_Grid(Index)

            Warningcolors(Index)

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Scans every grid row except the last (the new-row placeholder). "Qty" returns QTY plus the
    ''' quantity of the first row holding batch BatchNo. "FQty" does the same with free quantity
    ''' when the FreeProduct column is visible. "ExistQty" returns that row's index, or 10001 when
    ''' none. Any other TYPE returns QTY unchanged.
    ''' </summary>
    Public Function BATCHEXIST(ByVal BatchNo As Integer, ByVal QTY As Double, ByVal TYPE As String) As Double
        Dim IsUpdated As Boolean = False
        If TYPE = "Qty" Then
            BATCHEXIST = QTY
            For k As Integer = 0 To PGrid.Rows.Count - 2
                If Val(PGrid.Rows(k).Cells("BatchNo").Tag) = BatchNo Then
                    BATCHEXIST = QTY + Val(PGrid.Rows(k).Cells("Quantity").Value)
                    IsUpdated = True
                    Exit For
                End If
            Next
            If IsUpdated Then Exit Function
        ElseIf TYPE = "FQty" Then
            BATCHEXIST = QTY
            If FreeProduct.Visible Then
                For k As Integer = 0 To PGrid.Rows.Count - 2
                    If Val(PGrid.Rows(k).Cells("BatchNo").Tag) = BatchNo Then

                        BATCHEXIST = QTY + Val(PGrid.Rows(k).Cells("FreeProductQty").Value)
                        IsUpdated = True
                        Exit For
                    End If
                Next
                If IsUpdated Then Exit Function
            End If
        ElseIf TYPE = "ExistQty" Then
            BATCHEXIST = QTY
            For k As Integer = 0 To PGrid.Rows.Count - 2
                If Val(PGrid.Rows(k).Cells("BatchNo").Tag) = BatchNo Then
                    Return k
                Else
                End If
            Next
            Return (10001)
        End If
        Return QTY
    End Function

    ''' <summary>
    ''' Opens the form in the right state. Rows can be added, DateValue starts at now, and Goto_Edit
    ''' with Nothing either opens the invoice named by AccessibleName "VIEW" or clears without
    ''' asking. Returns and orders get their own grid colours.
    ''' </summary>
    Private Sub Master_Sales_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PGrid.AllowUserToAddRows = True
        DateValue = Now()
        TDate.Text = Format(DateValue, "ddd,dd-MM-yyyy")
        Goto_Edit(Nothing, Nothing)
        If TABLE.ToLower = "salesreturn" Then PGrid.BackgroundColor = Color.LightGreen
        If TABLE.ToLower = "salesorder" Then PGrid.BackgroundColor = Color.Turquoise
        ' Sales returns always allow negative stock, so every check tied to "NOT ALLOW" is off for
        ' them.
        If TABLE = "SALESRETURN" Then NEGATIVE_STOCK = "ALLOW"
    End Sub

    Private Sub Master_Sales_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Puts the keyboard in the grid once the form is visible, so entry can start at once.
        PGrid.Focus()
    End Sub
End Class
