Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Drawing
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars
Imports DevExpress.Utils
Imports System.Math
Imports System.Drawing.Drawing2D
Imports DevExpress.XtraReports.UI

Partial Public Class Sales_Supermarket
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Rebuilds the grid and header panels from a saved bill. One query joins the header and body
    ''' tables named by the TableName prefix for the voucher VNo. Header fields come from the first
    ''' returned row, and each body row gets further product, batch, unit and tax lookups.
    ''' Summations("View") and the account panel then recompute totals and balances from what was
    ''' loaded.
    ''' </summary>
    Public Sub VIEWRowAdd(ByVal TableName As String, ByVal VNo As String, Optional ByVal OrderNo As String = "")
        Try
            ' The grid is emptied first so the new rows start at index 0, and each added row's
            ' index matches RowCount in the loop below.
            PGrid.Rows.Clear()
            Dim Condition = ""
            ' A non-empty OrderNo limits the body rows to IDs listed in Orderreport for this VNo.
            ' Only whether OrderNo is empty matters here; its value is not used.
            If OrderNo <> "" Then
                Condition = " And SB.ID In (Select ID From Orderreport Where VNo='" & VNo & "')"
            End If
            ' For held bills, unless unhold is allowed for all users, both header and body must
            ' belong to the current user's id. This assignment replaces the order condition rather
            ' than adding to it.
            If TableName = "HOLD" And ALLOW_UNHOLD_TO_ALL_USER = 0 Then
                Condition = " And SH.Username='" & Val(MAINFORM.Username.Tag) & "' and Sb.Username='" & Val(MAINFORM.Username.Tag) & "' "
            End If
            ' Most columns are wrapped in IsNull so the Decimal.Round and Val calls below get
            ' numbers. CashReceived is CashRefund plus InvoiceValue less Voucher and BankReceipt.
            ' Every row repeats the header columns, and Order By sb.ID keeps the lines in their
            ' saved order.
            DT = Get_Datatable("Select IsNull(sh.Taxable,0) as Taxable,IsNull(CardDescription,'') as CardDescription,Isnull(BankReceipt,0) as Card,Isnull(Voucher,0) as Voucher,IsNull(CoupenQty,0) as CoupenQty ,IsNull(CoupenValue,0) as CoupenValue,IsNull(SB.Remarks1,'') as Remarks1,IsNull(SB.Remarks2,'') as DeliveryItem,IsNull(SB.SPInclrate,0) as SPLInclrate,SB.ID, IsNull(SH.DeliveryBoy,0) as Deliveryboy,IsNull((Select Name from Master_Account Where Sh.DeliveryBoy=ID),'') as DeliveryBoyname, SB.Product ,IsNull(sb.inclrate,0) as inclrate,Sb.Weightscale,sb.weight,SH.TowardsVNo,SH.Pricelist,SB.Pricelist as BPriceList,IsNull(SB.Gross,0) As Gross,SB.Package,SB.BatchNo as BatchID,(Select BatchNo From Master_BatchList Where ID=SB.BatchNo) as BatchNo,IsNull(SB.DiscountRate,0) As DiscountRate,IsNull(SB.DiscountAmount,0)  As DiscountAmount,IsNull(SB.PurchaseRate,0)  As PurchaseRate,IsNull(SB.MRPRate,0)  As  MRPRate,IsNull(SB.SalesRate,0)  As SalesRate,IsNull(SB.Quantity,0)  As Quantity,SB.Unit,IsNull(SB.UnitQty,0)  As  UnitQty,(Select Name From Master_Product Where ID=SB.FreeProduct) As FreeProductName,IsNull((Select Name From Master_Size Where ID=(Select Min(Size) From Master_BatchList  Where SB.BatchNo =ID)),'') AS BSize,IsNull((Select Name From Master_Pattern Where ID=(Select Min(Pattern) From Master_BatchList  Where SB.BatchNo =ID)),'') AS BPattern,IsNull((Select Name From Master_Style Where ID=(Select Min(Style) From Master_BatchList  Where SB.BatchNo =ID)),'') AS BStyle,IsNull((Select Name From Master_Color Where ID=(Select Min(Color) From Master_BatchList  Where SB.BatchNo =ID)),'') AS BColor,(Select Name From Master_Account Where ID=SB.Salesman) As SalesmanName,SB.FreeProduct,SB.Salesman,IsNull(SB.FreeProductQty,0)  As FreeProductQty ,SB.TAX,IsNull(SB.TAXAmount,0)  As TAXAmount,IsNull(SB.NetAmount,0) As NetAmount,SH.Account,SH.Salesman,SH.Doctor,SH.Patient ,IsNull(SB.SP_Rate,0) as SP_Rate,IsNull(SB.NSP_Rate,0) as NSP_Rate,SH.Date,isnull(sb.othercostrate1,0) as othercostrate1,isnull(sb.othercostrate2,0) as othercostrate2,isnull(sb.othercostamount1,0) as othercostamount1,isnull(sb.othercostamount2,0) as othercostamount2,IsNull(sh.UserName,0) as UserName,SH.Discount1,SH.Netamount as TNetamount,IsNull(SH.CashRefund,0)+IsNull(Sh.Invoicevalue,0)-IsNull(Voucher,0)-IsNull(BankReceipt,0) as CashReceived,IsNull(Sh.Remarks2,0) as LName,IsNull(Sh.Remarks3,0) as Address,IsNull(Sh.Remarks5,'') as DeliveryPackages,IsNull(SB.Remarks6,'') as OwnDescription,IsNull(Points,0) as Points From " & TableName & "_Header SH Right Join " & TableName & "_Body SB On SH.VNo =SB.VNo Where SH.VNo='" & VNo.Replace("'", "''") & "' " & Condition & " Order By sb.ID")
            ' An empty result sets VIEWDATA and leaves at once, so neither Summations nor the
            ' account lookup at the end runs, and the grid stays empty.
            If DT.Rows.Count = 0 Then
                VIEWDATA = True
                Exit Sub
            End If

            For RowCount As Integer = 0 To DT.Rows.Count - 1
                PGrid.Rows.Add()
                ' Header values are read once, from the first row, since every joined row carries
                ' the same header columns.
                If RowCount = 0 Then
                    DateValue = CDate(DT.Rows(RowCount)("Date"))
                    TDate.Text = Format(DateValue, "dddd, dd,MMMM,yyyy")
                    TAccount.Tag = DT.Rows(RowCount)("Account")
                    LDeliveryBoy.Text = DT.Rows(RowCount)("Deliveryboyname")
                    LDeliveryBoy.Tag = DT.Rows(RowCount)("Deliveryboy")
                    Point_Header_Balance = DT.Rows(RowCount)("Points")
                    Try
                        LCard.Text = Val(DT.Rows(RowCount)("Card"))
                        LVoucher.Text = Val(DT.Rows(RowCount)("Voucher"))
                    Catch ex As Exception
                    End Try
                    Try
                        CoupenQty.Text = Val(DT.Rows(RowCount)("CoupenQty"))
                        LCoupenValue.Text = Val(DT.Rows(RowCount)("CoupenValue"))
                        LCoupenValue.AccessibleDescription = DT.Rows(RowCount)("CardDescription")
                    Catch ex As Exception
                    End Try
                    Try
                        ' With Delivery_Boy_Option 1, a bill that has a delivery boy shows the
                        ' text "DELIVERYBILL" instead of the name. The Tag keeps the id either
                        ' way, and Visibility_Details uses that id to show the panel.
                        If Delivery_Boy_Option = 1 Then
                            If Val(LDeliveryBoy.Tag) <> 0 Then
                                LDeliveryBoy.Text = "DELIVERYBILL"
                            End If
                        Else
                            LDeliveryBoy.Text = DT.Rows(RowCount)("DeliveryBoyname")
                        End If
                    Catch ex As Exception
                    End Try
                    Try
                        TPricelist.Text = DT.Rows(RowCount)("PRICELIST")
                    Catch ex As Exception

                    End Try
                    TAccount.Text = SingleString("Select Name From Master_Account Where ID='" & DT.Rows(RowCount)("Account") & "'")
                    ' Accounts of type 1 take cash from CashReceived in the query. Other accounts
                    ' read CashReceipt from Sales_Header for the number in TInvoice, not for the
                    ' VNo passed in.
                    Dim CASH_CUSTOMER = SingleInteger("Select accounttype From Master_Account Where ID='" & DT.Rows(RowCount)("Account") & "'", False)
                    If CASH_CUSTOMER = 1 Then
                        LCash.Text = Val(DT.Rows(RowCount)("CashReceived"))
                    Else
                        LCash.Text = Val(SingleDecimal("Select CashReceipt From Sales_Header Where VNo='" + TInvoice.Text.Replace("'", "''") + "'"))
                    End If
                    ' The "old" Tag marks the cash as loaded from a saved bill. A held bill starts
                    ' with no cash and an empty Tag; the check uses TABLE, not the TableName
                    ' argument.
                    LCash.Tag = "old"
                    If TABLE = "HOLD" Then
                        LCash.Text = 0
                        LCash.Tag = ""
                    End If
                    Try
                        Dim NET_AMOUNT_BEFORE_DISCOUNT As Decimal = Val(DT.Rows(RowCount)("TNetamount"))
                        Dim DISCOUNT_RATE As Decimal = Val(DT.Rows(RowCount)("Discount1"))
                        ' The header discount is turned into a percent of the header net amount
                        ' and kept in LDiscount_II.Tag, which Summations uses in "%" mode.
                        ' Example: a discount of 50 on 1000 gives 5. With a zero net amount the
                        ' result cannot be stored as a Decimal, so the Catch skips it and the Tag
                        ' keeps its old value.
                        Dim DISCOUNT_INCLUSIVE_RATE As Decimal = (CDec(100) * DISCOUNT_RATE) / Val(NET_AMOUNT_BEFORE_DISCOUNT)
                        LDiscount_II.Tag = DISCOUNT_INCLUSIVE_RATE
                    Catch ex As Exception

                    End Try
                    Try
                        LName.Text = DT.Rows(RowCount)("LName")
                        LAddress = DT.Rows(RowCount)("Address")
                    Catch ex As Exception
                    End Try
                End If
                ' The product's Batch flag becomes the row Tag. A value of 1 makes
                ' Check_Error_Grid demand a batch, and makes Summations and Grid_Row_Batch_Less
                ' count UnitQty instead of Quantity.
                PGrid.Rows(RowCount).Tag = SingleInteger("Select Batch From Master_Product Where ID='" & DT.Rows(RowCount)("Product") & "'", False)
                PGrid.Rows(RowCount).Cells("Weightscale").Tag = SingleInteger("Select Weightscale From Master_Product Where ID='" & DT.Rows(RowCount)("Product") & "'", False)
                PGrid.Rows(RowCount).Cells("inclrate").Tag = SingleInteger("Select inclrate From Master_Product Where ID='" & DT.Rows(RowCount)("Product") & "'", False)
                Try
                    PGrid.Rows(RowCount).Cells(SPLInclrate.Name).Value = Decimal.Round(DT.Rows(RowCount)("SPLInclrate"), 4)
                Catch ex As Exception
                End Try
                If Val(PGrid.Rows(RowCount).Cells("inclrate").Tag) = 0 Then
                    PGrid.Rows(RowCount).Cells("Inclrate").Value = Decimal.Round(DT.Rows(RowCount)("inclrate"), 4)
                    PGrid.Rows(RowCount).Cells("Inclrate").ToolTipText = Decimal.Round(DT.Rows(RowCount)("inclrate"), 4)
                End If
                ' Weight can be edited only for weighing-scale products, which Check_Error_Grid
                ' requires to have a weight above 0.
                If PGrid.Rows(RowCount).Cells("Weightscale").Tag = 0 Then
                    PGrid.Rows(RowCount).Cells("Weight").ReadOnly = True
                Else
                    PGrid.Rows(RowCount).Cells("Weight").ReadOnly = False
                End If
                Try
                    ' For SP_Rate the Tag holds the stored SP_Rate and the shown Value holds
                    ' NSP_Rate.
                    PGrid.Rows(RowCount).Cells(SP_Rate.Name).Tag = Val(DT.Rows(RowCount)("SP_Rate"))
                    PGrid.Rows(RowCount).Cells(SP_Rate.Name).Value = Val(DT.Rows(RowCount)("NSP_Rate"))
                Catch ex As Exception

                End Try
                Try
                    PGrid.Rows(RowCount).Cells(OwnDescription.Name).Value = DT.Rows(RowCount)("OwnDescription")
                Catch ex As Exception

                End Try
                PGrid.Rows(RowCount).Cells("BatchNO").Value = DT.Rows(RowCount)("BatchNO")
                PGrid.Rows(RowCount).Cells("BatchNO").Tag = DT.Rows(RowCount)("BatchID")
                Try
                    DeliveryPackages = DT.Rows(RowCount)("DeliveryPackages")
                Catch ex As Exception
                End Try
                ' Rows whose product is not batch-tracked show "BASE", the same value
                ' Check_Error_Grid writes for such rows. The Tag still keeps the stored batch id.
                If PGrid.Rows(RowCount).Tag = 0 Then
                    PGrid.Rows(RowCount).Cells("BatchNO").Value = "BASE"
                End If
                PGrid.Rows(RowCount).Cells("Product").Tag = DT.Rows(RowCount)("PRODUCT")
                Try
                    ' Company comes from the product here. Further down, a row with a non-zero
                    ' batch id replaces it with the batch's company.
                    PGrid.Rows(RowCount).Cells("Company").Tag = SingleString("Select Company From Master_Product where ID='" & DT.Rows(RowCount)("Product") & "'")
                    PGrid.Rows(RowCount).Cells("Company").Value = SingleString("Select Name From Master_Company where ID='" & Val(PGrid.Rows(RowCount).Cells("Company").Tag) & "'")
                Catch ex As Exception
                End Try
                Try
                    PGrid.Rows(RowCount).Cells("BDescription").Value = SingleString("Select BDescription From Master_BatchList where ID='" & DT.Rows(RowCount)("BatchID") & "'")
                    PGrid.Rows(RowCount).Cells("BWeight").Value = SingleString("Select BWeight From Master_BatchList where ID='" & DT.Rows(RowCount)("BatchID") & "'")
                Catch ex As Exception

                End Try
                Try
                    PGrid.Rows(RowCount).Cells("Salesrate").ToolTipText = SingleDecimal("Select Salesrate1 From Master_BatchList where ID='" & DT.Rows(RowCount)("BatchID") & "'")
                    ' From the batch list, the Salesrate tooltip shows Salesrate1, its Tag holds
                    ' Salesrate, and the Quantity Tag holds WSQty.
                    PGrid.Rows(RowCount).Cells("Salesrate").Tag = SingleDecimal("Select Salesrate From Master_BatchList where ID='" & DT.Rows(RowCount)("BatchID") & "'")
                    PGrid.Rows(RowCount).Cells(Quantity.Name).Tag = SingleDecimal("Select WSQty From Master_BatchList where ID='" & DT.Rows(RowCount)("BatchID") & "'")
                Catch ex As Exception
                End Try
                PGrid.Rows(RowCount).Cells("Benefit").Value = SingleString("SELECT NAME FROM Master_Benefit WHERE ID IN ( SELECT BenefitName FROM Master_Product WHERE ID='" & DT.Rows(RowCount)("Product") & "')")
                PGrid.Rows(RowCount).Cells("Location").Value = SingleString("SELECT NAME FROM Master_Location WHERE ID IN ( SELECT Location FROM Master_Product WHERE ID='" & DT.Rows(RowCount)("Product") & "')")
                PGrid.Rows(RowCount).Cells("Product").Value = SingleString("Select Name From Master_Product  Where ID='" & DT.Rows(RowCount)("Product") & "'")
                ' BALANCEQTY is the product stock for non-batch rows and the batch stock for batch
                ' rows. Check_Error_Grid compares it with Quantity when negative stock is not
                ' allowed. Its Tag holds the product's MinQty.
                If PGrid.Rows(RowCount).Tag = 0 Then
                    PGrid.Rows(RowCount).Cells("BALANCEQTY").Value = SingleDouble("Select Quantity From Master_Product Where ID='" & DT.Rows(RowCount)("Product") & "'")
                Else
                    PGrid.Rows(RowCount).Cells("BALANCEQTY").Value = SingleDouble("Select Quantity From Master_Batchlist Where ID='" & DT.Rows(RowCount)("BatchID") & "'")
                End If
                PGrid.Rows(RowCount).Cells("BALANCEQTY").Tag = SingleDouble("Select MinQty From Master_Product Where ID='" & DT.Rows(RowCount)("Product") & "'")
                PGrid.Rows(RowCount).Cells("Package").Value = DT.Rows(RowCount)("Package")
                ' The product's Points flag goes into the Package Tag. Summations adds the row's
                ' net amount to the points base when this flag is 1.
                PGrid.Rows(RowCount).Cells("Package").Tag = SingleInteger("Select Points From Master_Product Where ID='" & DT.Rows(RowCount)("Product") & "'", False)
                PGrid.Rows(RowCount).Cells("DiscountRate").Value = Val(Decimal.Round(DT.Rows(RowCount)("DiscountRate"), 4))
                PGrid.Rows(RowCount).Cells("DiscountAmount").Value = Val(Decimal.Round(DT.Rows(RowCount)("DiscountAmount"), 4))
                PGrid.Rows(RowCount).Cells("PurchaseRate").Value = Val(Decimal.Round(DT.Rows(RowCount)("PurchaseRate"), 4))
                PGrid.Rows(RowCount).Cells("MRPRate").Value = Val(Decimal.Round(DT.Rows(RowCount)("MRPRate"), 4))
                PGrid.Rows(RowCount).Cells("SalesRate").Value = Val(Decimal.Round(DT.Rows(RowCount)("SalesRate"), 4))
                ' The Tax Tag keeps the tax account id, and Check_Error_Grid flags a zero there.
                ' The Value shows that account's name.
                PGrid.Rows(RowCount).Cells("Tax").Tag = Val(Decimal.Round(DT.Rows(RowCount)("Tax"), 4))
                PGrid.Rows(RowCount).Cells("inclrate").Value = Val(Decimal.Round(DT.Rows(RowCount)("inclrate"), 4))
                PGrid.Rows(RowCount).Cells("Tax").Value = SingleString("Select Name From Master_Account Where ID='" & DT.Rows(RowCount)("Tax") & "'")
                PGrid.Rows(RowCount).Cells("Gross").Value = Val(Decimal.Round(DT.Rows(RowCount)("Gross"), 4))
                PGrid.Rows(RowCount).Cells("Gross").Tag = Val(Decimal.Round(DT.Rows(RowCount)("Taxable"), 4))
                PGrid.Rows(RowCount).Cells("TaxAmount").Value = Val(Decimal.Round(DT.Rows(RowCount)("TaxAmount"), 4))
                ' The TAXAmount Tag holds the tax account's rate in percent. The "TAX" branch of
                ' Grid_Row_Batch_Less applies it to the discounted rate times UnitQty.
                PGrid.Rows(RowCount).Cells("TAXAmount").Tag = SingleDouble("Select TaxRate From Master_Account Where ID='" & DT.Rows(RowCount)("Tax") & "'")
                PGrid.Rows(RowCount).Cells("Quantity").Value = Val(Decimal.Round(DT.Rows(RowCount)("Quantity"), 4))
                PGrid.Rows(RowCount).Cells("Pricelist").Value = DT.Rows(RowCount)("BPricelist")
                PGrid.Rows(RowCount).Cells("UnitQty").Value = DT.Rows(RowCount)("UnitQty")
                ' The UnitQty Tag holds the pack quantity of the price-list entry. The Unit Tag
                ' holds that price-list id, not a unit id, and the Unit text is looked up through
                ' it. Grid_Row_Batch_Less multiplies Quantity by this Tag to get UnitQty. Example:
                ' Quantity 2 with a pack of 12 gives 24.
                PGrid.Rows(RowCount).Cells("UnitQty").Tag = SingleInteger("Select Qty From  Master_Pricelist Where ID='" & DT.Rows(RowCount)("Unit") & "'", False)
                PGrid.Rows(RowCount).Cells("Unit").Tag = DT.Rows(RowCount)("Unit")
                PGrid.Rows(RowCount).Cells("Unit").Value = SingleString("Select (Select Name From Master_Unit Where ID=P.Unit) From  Master_Pricelist P Where ID='" & DT.Rows(RowCount)("Unit") & "'")
                PGrid.Rows(RowCount).Cells("FreeProduct").Value = DT.Rows(RowCount)("FreeProductName")
                PGrid.Rows(RowCount).Cells("FreeProduct").Tag = DT.Rows(RowCount)("FreeProduct")
                PGrid.Rows(RowCount).Cells("Salesman").Value = DT.Rows(RowCount)("SalesmanName")
                PGrid.Rows(RowCount).Cells("Salesman").Tag = DT.Rows(RowCount)("Salesman")
                PGrid.Rows(RowCount).Cells("weightscale").Value = DT.Rows(RowCount)("weightscale")
                Try
                    PGrid.Rows(RowCount).Cells("weight").Value = Val(DT.Rows(RowCount)("weight"))
                Catch ex As Exception
                End Try
                PGrid.Rows(RowCount).Cells("othercostrate1").Value = Val(Decimal.Round(DT.Rows(RowCount)("othercostrate1"), 4))
                PGrid.Rows(RowCount).Cells("othercostamount1").Value = Val(Decimal.Round(DT.Rows(RowCount)("othercostamount1"), 4))
                PGrid.Rows(RowCount).Cells("othercostrate2").Value = DT.Rows(RowCount)("othercostrate2")
                PGrid.Rows(RowCount).Cells("othercostamount2").Value = DT.Rows(RowCount)("othercostamount2")
                PGrid.Rows(RowCount).Cells("FreeProductQty").Value = Val(Decimal.Round(DT.Rows(RowCount)("FreeProductQty"), 4))
                PGrid.Rows(RowCount).Cells("NetAmount").Value = Val(Decimal.Round(DT.Rows(RowCount)("NetAmount"), 4))
                Try
                    ' Size, colour, style, pattern, remarks and the batch company are filled only
                    ' when the row has a non-zero batch id.
                    If Val(DT.Rows(RowCount)("BatchID").ToString) <> 0 Then
                        PGrid.Rows(RowCount).Cells("BSize").Value = DT.Rows(RowCount)("BSize")
                        PGrid.Rows(RowCount).Cells("Company").Tag = SingleString("Select Companyname From Master_BatchList where ID='" & DT.Rows(RowCount)("BatchID") & "'")
                        PGrid.Rows(RowCount).Cells("Company").Value = SingleString("Select Name From Master_Company where ID='" & Val(PGrid.Rows(RowCount).Cells("Company").Tag) & "'")
                        PGrid.Rows(RowCount).Cells("Remarks1").Value = DT.Rows(RowCount)("Remarks1")
                        PGrid.Rows(RowCount).Cells("BColor").Value = DT.Rows(RowCount)("BColor")
                        PGrid.Rows(RowCount).Cells("BStyle").Value = DT.Rows(RowCount)("BStyle")
                        PGrid.Rows(RowCount).Cells("BPattern").Value = DT.Rows(RowCount)("BPattern")
                    End If
                Catch ex As Exception
                End Try
                Try
                    PGrid.Rows(RowCount).Cells(DeliveryItem.Name).Value = DT.Rows(RowCount)("DeliveryItem")
                Catch ex As Exception
                End Try
                Dim BWeight = ""
                Try
                    BWeight = SingleString("Select BWeight From Master_BatchList where ID='" & DT.Rows(RowCount)("BatchID") & "'")
                Catch ex As Exception
                End Try
                ' The description is the product description with the batch BWeight appended, and
                ' an empty BWeight leaves it as is. A batch number of "*" replaces it with the
                ' row's own description.
                PGrid.Rows(RowCount).Cells("Description").Value = SingleString("Select Description From Master_Product Where ID='" & DT.Rows(RowCount)("Product") & "'") + BWeight

                Try
                    Dim BatchFlg As String
                    BatchFlg = DT.Rows(RowCount)("BatchNo")
                    If BatchFlg = "*" Then
                        PGrid.Rows(RowCount).Cells("Description").Value = DT.Rows(RowCount)(OwnDescription.Name)
                    End If
                Catch ex As Exception
                End Try

                ' Sales orders and delivery notes have their row amounts recalculated by
                ' RowSummations, with totals redone after each row. Rows from other tables keep
                ' their stored amounts.
                If TableName.ToLower.Contains("salesorder") Or TableName.ToLower.Contains("deliverynote") Then
                    RowSummations(RowCount, "")
                    Summations("")
                End If
                Try
                    ' Colouring and delivery-item display are done per row, and a failure in
                    ' either does not stop loading.
                    Warningcolors(RowCount)
                Catch ex As Exception
                End Try
                Try
                    ViewDeliveryItems(RowCount)
                Catch ex As Exception
                End Try
            Next
        Catch ex As Exception
            ' An error ends the loop with a message box. Rows already added stay, and the totals
            ' and account panel below still run.
            MsgBox(ex.Message)
        Finally
        End Try
        ' Totals are recomputed from the loaded grid rows rather than read from the stored header
        ' values.
        Summations("View")
        ''---------------------------------------condition view dealer account information       
        Try
            ' Account details use the TAccount.Tag set from the first row.
            TAccount.Text = SingleString("Select Name From Master_Account Where ID='" & TAccount.Tag & "'")
            LAddress1.Text = SingleString("Select Address1 from Master_Account Where ID='" & TAccount.Tag & "'")
            LAddress2.Text += SingleString("Select Phone1+' '+City from Master_Account Where ID='" & TAccount.Tag & "'")
            ' Only accounts whose type is not 1 get a ledger balance.
            Dim account_Type As Integer = SingleString("Select accounttype from Master_Account Where ID='" & TAccount.Tag & "'")
            Customer_accountType = account_Type
            If account_Type <> 1 Then
                ' The balance is total debit less total credit in the ledger for this account.
                ' Example: a debit of 500 and a credit of 200 give 300.
                Dim Credit As Decimal = Val(SingleDecimal("select ISNULL (SUM(dEBIT),0)-ISNULL (SUM(cREDIT),0) from S_B_AccountLedger wHERE Account ='" & TAccount.Tag & "'"))
                Dim balance As String = ""
                If Credit > 0 Then
                    balance = vbCrLf & "OLD BALANCE=Dr." & Math.Abs(Credit)
                Else
                    balance = vbCrLf & "OLD BALANCE=Cr." & Math.Abs(Credit)
                End If
                ' With CREDIT_LIMIT 1, the signed balance and the account's credit limit are
                ' shown, with a limit of zero when none is set.
                If CREDIT_LIMIT = 1 Then
                    LBalance.Text = Credit
                    LCreditlimit.Text = SingleDecimal("SELECT ISNULL(CREDITLIMIT,0) FROM MASTER_ACCOUNT WHERE ID='" & Val(TAccount.Tag) & "'")
                End If
            End If
        Catch ex As Exception
        End Try
        ' The entry boxes are cleared so the next scan starts blank.
        TBatchNo.Text = ""
        TQuantity.Text = ""
        TRate.Text = ""
    End Sub

End Class
