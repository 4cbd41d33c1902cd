' The purchase screen's load, new entry and edit, its totals and line sums, the lines of a viewed bill
' (VIEWRowAdd), the product and batch lines (Grid_Row_Product_Only, Grid_Row_BatchAdd_Only), the party's
' defaults, the extra amounts, the rounding and the negative stock check.
Partial Public Class Master_Purchase_SUPERMART

    ''' <summary>
    ''' Left at 0 nothing location-specific happens; when it is 1, VIEWRowAdd limits each row's
    ''' stock balance to the row's location.
    ''' </summary>
    Dim LOCATION_WISE_STOCK_MAINTAIN As Integer = 0

    Public Sub AssignInfo(ByVal I As Integer)
        ASSINGNULLVALUE(I, "TAX")
        ASSINGNULLVALUE(I, "FreeProduct")
        ' DataGridView finds columns by name without regard to case, so "BatchNo" reaches the
        ' BatchNO column.
        ASSINGNULLVALUE(I, "BatchNo")
        ' Only DBNull is replaced here. A free quantity that is Nothing or blank text is left as
        ' it is.
        If IsDBNull(PGrid.Rows(I).Cells("FreeProductQty").Value) Then PGrid.Rows(I).Cells("FreeProductQty").Value = 0
    End Sub

    ''' <summary>
    ''' Returns True only when the header account passes and no filled row carries an error text.
    ''' Otherwise it shows a message or opens the account picker and returns False. Every call also
    ''' resets PricelistS to STANDARD.
    ''' </summary>
    Function Check_Relationship() As Boolean
        ' DBNull, Nothing and the text "Null" are all turned into 0 before the check below.
        If IsDBNull(TAccount.Tag) Then TAccount.Tag = 0

        PricelistS = "STANDARD"
        If TAccount.Tag Is Nothing Then TAccount.Tag = 0
        If TAccount.Tag.ToString = "Null" Then TAccount.Tag = 0

        ' A zero tag and a name made only of spaces both count as no account. For example, tag 12
        ' with the text "   " still fails the check.
        If TAccount.Tag = 0 Or TAccount.Text.Replace(" ", "") = "" Then
            ' A hidden account field is allowed to stay empty. The tag becomes "Null" and only the
            ' rows are checked.
            If Not TAccount.Visible Then
                ' Val("Null") is 0, so later readers such as Accountinfor treat this tag as no
                ' account and fall back to the default one.
                TAccount.Tag = "Null"
            Else
                ' The account picker opens only when the typed name matches the current tag. Save
                ' is refused either way.
                If SingleInteger("Select ID From Master_Account Where Name='" & TAccount.Text.Replace("'", "''") & "'", False) = Val(TAccount.Tag) Then
                    TAccount_Click(Nothing, Nothing)
                End If
                Return False
            End If
        End If

        ' The last grid row is the blank new-entry row, so the loop stops one row short of it.
        For i As Integer = 0 To PGrid.Rows.Count - 2
            ' Check_Error_Grid writes an ErrorText on every row it flags, so any such row stops
            ' the check. The message counts from 1, so row index 2 shows "Error In 3 Row.".
            If PGrid.Rows(i).ErrorText <> "" Then
                MsgBox("Error In " & (i + 1) & " Row.")
                Return False
            End If
        Next


        ' A count of 1 means only the blank new-entry row is present.
        If PGrid.RowCount - 1 = 0 Or PGrid.RowCount = 0 Then MsgBox("No Rows Found") : Return False
        ' Reached only when the account passes, no row is flagged and at least one real row sits
        ' above the blank new-entry row.
        Return True
    End Function

    ''' <summary>
    ''' Picks the starting state. A form opened with AccessibleName "VIEW" shows the bill named in
    ''' AccessibleDescription. A pending EditMode of "VIEW" shows EditVNo once and then clears both,
    ''' so the next call starts a blank bill. Any other case prepares a new bill.
    ''' </summary>
    Public Sub Goto_Edit(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If Me.AccessibleName = "VIEW" Then
            TInvoice.Text = Me.AccessibleDescription
            Mode = "VIEW"
            ViewDataInfo()
        ElseIf EditMode = "VIEW" Then
            TInvoice.Text = EditVNo
            Mode = "VIEW"
            ViewDataInfo()
            ' Clearing both after use means a later Load on this form does not reopen the same
            ' bill.
            EditMode = ""
            EditVNo = ""
        Else
            ' The caller's sender is passed on unchanged. Unless that sender is the BTNNew button,
            ' NewSales_Click resets at once without asking.
            NewSales_Click(sender, e, True, False)
        End If

    End Sub

    ''' <summary>
    ''' Prepares the form. It works out TransactionType, copies the signed-in user and company from
    ''' MAINFORM onto the two local buttons, resets the template, footer and header, sets the row
    ''' height and then hands over to Goto_Edit. The resets come before Goto_Edit, so a viewed bill
    ''' is drawn onto a cleared screen.
    ''' </summary>
    Private Sub Master_Sales_Load(ByVal sender As System.Object, ByVal e As System.EventArgs, Optional Refresh As Boolean = False)
        Try
            ' The type is the lowercased text before the first "_", so "Purchase_Return" gives
            ' "purchase". Panel25 stays visible only for purchase and purchaseorder.
            TransactionType = Salestype.Text.Split("_")(0).ToLower
            If TransactionType <> "purchase" And TransactionType <> "purchaseorder" Then
                Panel25.Visible = False
            End If
        Catch ex As Exception

        End Try
        ' Val turns a missing tag into 0. BATCHSEARCH, PRODUCTSEARCH and
        ' ALTERNATEBARCODE_PRODUCTSEARCH later pass these tags to the batch dialog as CompanyID
        ' and UserID.
        BTN_Local_UserID.Tag = Val(MAINFORM.Username.Tag)
        BTN_Local_UserID.Text = MAINFORM.Username.Caption
        BTN_Local_CompanyID.Tag = Val(MAINFORM.CompanyName.Tag)
        BTN_Local_CompanyID.Text = MAINFORM.CompanyName.Caption
        ' This keeps the placeholder row that the closing check counts.
        PGrid.AllowUserToAddRows = True
        ' FRMCLOSED goes back to True only in Master_Sales_FormClosing, when a close is allowed.
        FRMCLOSED = False
        Template()
        Footerclear()
        HeaderClear()
        ' The height is set on the row template, so it applies to rows added after this line,
        ' including those that VIEWRowAdd adds.
        PGrid.RowTemplate.Height = MAINFORM.GENERAL_OPTIONS_1("GRID_ROW_HEIGHT")
        Goto_Edit(sender, e)
    End Sub

    Private Sub NewSales_Click(sender As System.Object, e As System.EventArgs, Optional End_Of_Sales As Boolean = True, Optional ManualVNo As Boolean = False)
        ' Cancel works as a go-ahead flag. Both branches below set it to 1 only when the reset
        ' should happen.
        Dim Cancel As Integer = 0
        ' Only the New button asks for confirmation, and only when the grid holds more than the
        ' blank new-entry row. Any other sender clears at once.
        If sender.Name = "BTNNew" Then
            If PGrid.RowCount = 1 Then
            Else
                ' A declined prompt leaves Mode, the grid and the header exactly as they were.
                If MsgBox("Confirm To Clear Data?", vbYesNo, "NEW") = vbYes Then
                    Mode = "NEW"
                    Cancel = 1
                End If
            End If
        Else
            Mode = "NEW"
            Cancel = 1
        End If
        ' Cancel = 1 means "go ahead and reset". With 0, for example a declined prompt or an empty
        ' grid, nothing changes.
        If Cancel = 0 Then
        Else
            ' Delete and Reprint apply only to a saved bill. VIEWRowAdd shows them again when it
            ' loads the first row.
            BTNDelete.Visible = False
            BTNReprint.Visible = False
            Mode = "NEW"
            ' TDate shows a display string of weekday, day, month name and year. DateValue keeps
            ' the real date, which BATCHSEARCH compares with batch expiry dates.
            TDate.Text = Format(Now, "dddd" & ",  dd ," & " MMMM, " & " yyyy")
            DateValue = Now
            Footerclear()
        HeaderClear()
            ' This runs after HeaderClear. Whatever account tag is left is kept if its type is 1,
            ' and any other tag is replaced by the default account.
            Account_Default_Values()
        End If
    End Sub

    ''' <summary>
    ''' Totals all rows into the summary labels. An exception ends the update, and the later labels
    ''' keep their old text.
    ''' </summary>
    Public Sub Summations(Optional ByVal actionFrom As String = "")

        Try
            Dim GrossValue As Double = 0
            Dim actialunitqty As Decimal = 0
            Dim actqty As Decimal = 0
            Dim discount As Double = 0

            Dim freeunitttlqty As Double = 0
            Dim NetTotal As Double = 0
            Dim TaxTotal As Decimal = 0
            Dim weight As Decimal = 0
            Dim DeductVal1 As Decimal = 0

            Dim othercostvalue1 As Decimal = 0
            Dim C_Discount As Decimal = 0

            ' The last grid row is never summed. An empty grid leaves every total at zero.
            For rn As Integer = 0 To PGrid.RowCount - 2
                ' Val reads cell text up to the first character that is not numeric. A blank cell
                ' adds 0 and "12abc" adds 12, so stray text never stops the totals.
                GrossValue += Val(PGrid.Rows(rn).Cells("Gross").Value)
                actialunitqty += Val(PGrid.Rows(rn).Cells("UnitQty").Value)
                actqty += Val(PGrid.Rows(rn).Cells("Quantity").Value)
                weight += Val(PGrid.Rows(rn).Cells("weight").Value)
                ' A DBNull free quantity counts as zero.
                If IsDBNull(PGrid.Rows(rn).Cells("FreeProductQty").Value) Then
                    freeunitttlqty += 0
                Else
                    freeunitttlqty += Val(PGrid.Rows(rn).Cells("FreeProductQty").Value)
                End If
                discount += Val(PGrid.Rows(rn).Cells("DiscountAmount").Value)


                TaxTotal += Val(PGrid.Rows(rn).Cells("TaxAmount").Value)
                NetTotal += Val(PGrid.Rows(rn).Cells("NetAmount").Value)
                DeductVal1 += Val(PGrid.Rows(rn).Cells("deductionamount1").Value)
                ' Only the cess column feeds othercostvalue1 here. The other cost amounts already
                ' sit inside each row's NetAmount, as written by RowSummations.
                othercostvalue1 += Val(PGrid.Rows(rn).Cells(Cessamount.Name).Value)
            Next


            ' The labels get the raw Double and Decimal totals without formatting. GrossLBL can
            ' show many decimals, while DiscountLBL is rounded to 2.
            GrossLBL.Text = GrossValue
            TaxLBL.Text = TaxTotal
            QuantityLBL.Text = actqty

            FreeQuantityLBL.Text = freeunitttlqty
            UnitqtyLBL.Text = actialunitqty
            DiscountLBL.Text = Math.Round(discount, 2)
            C_Discount = Val(CashDiscounttxt.Text)
            ' NetAmountLBL shows the net before cash discount. Only the invoice amount subtracts
            ' CashDiscounttxt.
            Dim Net1 As Decimal = NetTotal + Val(NetchargeLBL.Text)
            ' NetchargeLBL is added on top of the row nets. For example, row nets of 1000 with a
            ' net charge of 20 show 1020 here.
            NetAmountLBL.Text = Net1
            ' This holds the deductionamount1 total, not the cash discount.
            Me.C_Discount.Text = Val(DeductVal1)
            ' Continuing the example, a cash discount of 15 gives an invoice amount of 1005 before
            ' the rounding below.
            Net1 = Net1 - Val(CashDiscounttxt.Text)

            LInvoiceamount.Text = Decimal.Round(Net1, 2)

            ' This overwrites the two-decimal value with Roundoff digits. Roundoff is 0 by
            ' default, so 1234.567 shows as 1235. A Roundoff outside 0 to 28 throws, and the
            ' two-decimal value stays.
            LInvoiceamount.Text = Decimal.Round(Net1, Roundoff)

        Catch ex As Exception

        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from a saved bill. TableName is the prefix of a _Header/_Body table pair
    ''' and VNo is the bill number. Each body row becomes one grid row, filled from the query and
    ''' from lookups on products, batches, price lists, tax accounts and the stock ledger, and the
    ''' first row also sets the date and the account. A non-empty OrderNo keeps only the lines whose
    ''' Sales_OrderReceipt quantity is not 0.
    ''' </summary>
    Sub VIEWRowAdd(ByVal TableName As String, ByVal VNo As String, Optional ByVal OrderNo As String = "")
        Try
            ' Clearing leaves only the blank new-entry row, because Load turns on
            ' AllowUserToAddRows. Each bill line is then added above it.
            PGrid.Rows.Clear()
            Dim TGWhere As String = ""
            If OrderNo <> "" Then
                TGWhere = " And (Select Quantity From Sales_OrderReceipt Where VNo=SB.VNo And Product=SB.Product And BatchNo=SB.BatchNo)<>0"
            End If
            ' The body is right-joined to its header and sorted by body ID, so lines come back in
            ' entry order. Nullable amounts are wrapped in IsNull, so the Decimal.Round calls
            ' below get 0 instead of DBNull.
            DT = Get_Datatable("Select IsNull(Sb.Location,0) as Location,IsNull((Select Name from Master_Location where ID=Sb.Location),'') as Locationname, IsNull(SB.Remarks2,'') as SPLInclrate,IsNull(Message,'') as Message,(Select BWeight From Master_BatchList  Where SB.BatchNo =ID) as BWeight,IsNull(deductionrate1,0) as deductionrate1,IsNull(deductionamount1,0) as deductionamount1,IsNull(SB.Othercostrate1,0) as Othercostrate1,IsNull(SB.Othercostrate2,0) as Othercostrate2,IsNull(Othercostamount1,0) as Othercostamount1,IsNull(Othercostamount2,0) as Othercostamount2, SB.Product,(Select Min(Comment1) From Master_BatchList  Where SB.BatchNo =ID) as Comment1,(Select Min(Comment3) From Master_BatchList  Where SB.BatchNo =ID) as Comment3,sb.inclrate,Sb.Weightscale,sb.weight,SH.TowardsVNo,SH.Pricelist,SB.Pricelist as BPriceList,IsNull(SB.Gross,0) As Gross,SB.Package,SB.BatchNo as BatchID,(Select BatchNo From Master_BatchList Where ID=SB.BatchNo) as BatchNo,IsNull(SB.DiscountRate,0) As DiscountRate,IsNull(SB.DiscountAmount,0)  As DiscountAmount,IsNull(SB.PurchaseRate,0)  As PurchaseRate,IsNull(SB.MRPRate,0)  As  MRPRate,IsNull(SB.SalesRate,0)  As SalesRate,IsNull(SB.Quantity,0)  As Quantity,SB.Unit,IsNull(SB.UnitQty,0)  As  UnitQty,(Select Name From Master_Product Where ID=SB.FreeProduct) As FreeProductName,SB.FreeProduct,IsNull(SB.FreeProductQty,0)  As FreeProductQty ,IsNull((Select Name From Master_Size Where ID=(Select Min(Size) From Master_BatchList  Where SB.BatchNo =ID)),'') AS BSize,IsNull((Select Name From Master_Style Where ID=(Select Min(Style) From Master_BatchList  Where SB.BatchNo =ID)),'') AS BStyle,IsNull((Select Name From Master_Color Where ID=(Select Min(Color) From Master_BatchList  Where SB.BatchNo =ID)),'') AS BColor,IsNull((Select Name From Master_Pattern Where ID=(Select Min(Pattern) From Master_BatchList  Where SB.BatchNo =ID)),'') AS BPattern,SB.TAX,IsNull(SB.TAXAmount,0)  As TAXAmount,IsNull(SB.NetAmount,0) As NetAmount,SH.Account,SH.Salesman,SH.Doctor,SH.Patient ,SH.Date,IsNull(SH.RefVNo,'') as RefVNo From " & TableName & "_Header SH Right Join " & TableName & "_Body SB On SH.VNo =SB.VNo Where SH.VNo='" & Replace(VNo, "'", "''") & "' " & TGWhere & " Order by sb.ID")
            If DT.Rows.Count = 0 Then
                ' When the bill is not found, the method stops with the grid already cleared and
                ' ViewData set.
                MsgBox("NO DATA!") : ViewData = True : Exit Sub
            End If
            For RWS As Integer = 0 To DT.Rows.Count - 1
                Mode = "VIEW"
                ' DataView is raised only while the last row is added. PGrid_RowsAdded then
                ' renumbers every row header once, not on each add.
                If DT.Rows.Count - 1 = RWS Then DataView = True
                PGrid.Rows.Add()
                DataView = False
                ' Clearing first gives every cell a defined value before the lookups. The row Tag
                ' is still unset here, which compares equal to 0, so BatchNO starts as BASE.
                Grid_Row_Clear(RWS)
                If RWS = 0 Then
                    Try
                        BTNDELETE.Visible = True
                        BTNReprint.Visible = True
                    Catch ex As Exception

                    End Try


                    ' DateValue holds the bill date, and TDate shows it in the same format that
                    ' NewSales_Click uses.
                    DateValue = CDate(DT.Rows(RWS).Item("Date"))
                    TDate.Text = Format(DateValue, "dddd,  dd , MMMM,  yyyy")
                    DateValue = CDate(DT.Rows(RWS).Item("Date"))
                    TAccount.Tag = DT.Rows(RWS).Item("Account")
                    TAccount.Text = SingleString("Select Name From Master_Account Where ID='" & DT.Rows(RWS).Item("Account") & "'")
                End If
                ' The row Tag holds the product's Batch flag. 0 is a plain product shown as batch
                ' BASE and 1 is a batch product. RowSummations and ShortCalculation price a Tag 1
                ' row by UnitQty.
                PGrid.Rows(RWS).Tag = SingleInteger("Select Batch From Master_Product Where ID='" & DT.Rows(RWS).Item("Product") & "'", False)
                PGrid.Rows(RWS).Cells("Weightscale").Tag = SingleInteger("Select Weightscale From Master_Product Where ID='" & DT.Rows(RWS).Item("Product") & "'", False)
                PGrid.Rows(RWS).Cells("inclrate").Tag = SingleInteger("Select inclrate From Master_Product Where ID='" & DT.Rows(RWS).Item("Product") & "'", False)
                PGrid.Rows(RWS).Cells("BatchNO").Value = DT.Rows(RWS).Item("BatchNO")
                PGrid.Rows(RWS).Cells("inclrate").Value = DT.Rows(RWS).Item("inclrate")
                ' BatchNO shows the batch number text, while its Tag keeps the Master_BatchList
                ' ID. Grid_Row_BatchAdd_Only matches rows on this Tag.
                PGrid.Rows(RWS).Cells("BatchNO").Tag = DT.Rows(RWS).Item("BatchID")
                Try
                    PGrid.Rows(RWS).Cells(LOCATION.Name).Tag = DT.Rows(RWS).Item("Location")
                    PGrid.Rows(RWS).Cells(LOCATION.Name).Value = DT.Rows(RWS).Item("Locationname")
                Catch ex As Exception

                End Try

                ' A plain product always shows BASE, whatever batch number the saved line carried.
                If PGrid.Rows(RWS).Tag = 0 Then PGrid.Rows(RWS).Cells("BatchNO").Value = "BASE"
                Try
                    If Val(DT.Rows(RWS).Item("Comment1")) <> 0 Then
                        Dim VALUER1 As Decimal = Val(DT.Rows(RWS).Item("Comment1")) * 1.000000001
                        PGrid.Rows(RWS).Cells("Remarks1").Value = (Decimal.Round(VALUER1, 2))
                    End If
                Catch ex As Exception
                End Try
                Try
                    ' The batch details are found by product and batch number text, not by the
                    ' batch ID kept in the BatchNO Tag. Any lookup error leaves the cell as
                    ' Grid_Row_Clear set it.
                    PGrid.Rows(RWS).Cells("BExpiryDate").Value = SingleString("Select IsNull(CONVERT(Nvarchar(20),Expirydate,103),'') as BExpirydate  From Master_BatchList Where Product='" & Replace(Convert.ToString(DT.Rows(RWS).Item("Product")), "'", "''") & "' And BatchNo='" & Replace(Convert.ToString(DT.Rows(RWS).Item("BatchNO")), "'", "''") & "'")
                Catch ex As Exception
                End Try
                Try
                    PGrid.Rows(RWS).Cells("BDescription").Value = SingleString("Select IsNull(BDescription,'')  From Master_BatchList Where Product='" & Replace(Convert.ToString(DT.Rows(RWS).Item("Product")), "'", "''") & "' And BatchNo='" & Replace(Convert.ToString(DT.Rows(RWS).Item("BatchNO")), "'", "''") & "'")
                Catch ex As Exception
                End Try
                Try
                    PGrid.Rows(RWS).Cells("BMFRDate").Value = SingleString("Select IsNull(Comment2,'')  From Master_BatchList Where Product='" & Replace(Convert.ToString(DT.Rows(RWS).Item("Product")), "'", "''") & "' And BatchNo='" & Replace(Convert.ToString(DT.Rows(RWS).Item("BatchNO")), "'", "''") & "'")
                Catch ex As Exception
                End Try
                Try
                    PGrid.Rows(RWS).Cells("BWeight").Value = DT.Rows(RWS).Item("BWeight")
                Catch ex As Exception
                End Try
                PGrid.Rows(RWS).Cells("Product").Tag = DT.Rows(RWS).Item("PRODUCT")
                ' The company column shows the product's Parent value as stored, not a looked-up
                ' name.
                PGrid.Rows(RWS).Cells("Company").Value = SingleString("Select Parent From Master_Product Where ID='" & DT.Rows(RWS).Item("Product") & "'")
                PGrid.Rows(RWS).Cells("Benefit").Value = SingleString("SELECT NAME FROM Master_Benefit WHERE ID IN ( SELECT BenefitName FROM Master_Product WHERE ID='" & DT.Rows(RWS).Item("Product") & "')")
                PGrid.Rows(RWS).Cells("Product").Value = SingleString("Select Name From Master_Product  Where ID='" & DT.Rows(RWS).Item("Product") & "'")
                Dim STOCK_QTY As Decimal = 0
                Dim LOCATION_WISE_STOCK_COND As String = ""
                ' When location-wise stock is on and the row has a location, the ledger sum is
                ' limited to that location. A location of 0 still sums all locations.
                If LOCATION_WISE_STOCK_MAINTAIN = 1 Then
                    Dim LocationID As Integer = Val(PGrid.Rows(RWS).Cells(LOCATION.Name).Tag)
                    If LocationID <> 0 Then LOCATION_WISE_STOCK_COND = " Location='" & LocationID & "' And "
                End If
                ' Plain rows sum the ledger by product and batch rows sum it by batch ID, taking
                ' receipts minus issues. For example, 120 received and 45 issued gives a balance
                ' of 75.
                If PGrid.Rows(RWS).Tag = 0 Then
                    STOCK_QTY = SingleDecimal("Select IsNull(Sum(Receipt),0)-IsNull(Sum(Issued),0) from StockLedger Where " & LOCATION_WISE_STOCK_COND & " Product='" & DT.Rows(RWS).Item("Product") & "'")
                Else
                    STOCK_QTY = SingleDecimal("Select IsNull(Sum(Receipt),0)-IsNull(Sum(Issued),0) from StockLedger Where " & LOCATION_WISE_STOCK_COND & " BatchNo='" & DT.Rows(RWS).Item("BatchID") & "' ")
                End If
                PGrid.Rows(RWS).Cells("BALANCEQTY").Value = Val(STOCK_QTY)
                PGrid.Rows(RWS).Cells("Package").Value = DT.Rows(RWS).Item("Package")
                PGrid.Rows(RWS).Cells("DiscountRate").Value = DT.Rows(RWS).Item("DiscountRate")
                PGrid.Rows(RWS).Cells("DiscountAmount").Value = DT.Rows(RWS).Item("DiscountAmount")
                PGrid.Rows(RWS).Cells("PurchaseRate").Value = Val(DT.Rows(RWS).Item("PurchaseRate"))
                Try
                    PGrid.Rows(RWS).Cells("MRPRate").Value = Decimal.Round(CDec(Val(DT.Rows(RWS).Item("MRPRate")) * 1.0000001), 2)
                Catch ex As Exception
                End Try
                PGrid.Rows(RWS).Cells("SalesRate").Value = Decimal.Round(DT.Rows(RWS).Item("SalesRate"), 2)
                PGrid.Rows(RWS).Cells("Tax").Tag = DT.Rows(RWS).Item("Tax")
                PGrid.Rows(RWS).Cells("inclrate").Value = DT.Rows(RWS).Item("inclrate")
                PGrid.Rows(RWS).Cells("inclrate").ToolTipText = DT.Rows(RWS).Item("inclrate")
                PGrid.Rows(RWS).Cells("Tax").Value = SingleString("Select Name From Master_Account Where ID='" & DT.Rows(RWS).Item("Tax") & "'")
                PGrid.Rows(RWS).Cells("Gross").Value = DT.Rows(RWS).Item("Gross")
                PGrid.Rows(RWS).Cells("TaxAmount").Value = DT.Rows(RWS).Item("TaxAmount")
                ' The tax rate percentage is kept in the TAXAmount Tag. RowSummations,
                ' ShortCalculation and Grid_Row_Batch_Less multiply by this value.
                PGrid.Rows(RWS).Cells("TAXAmount").Tag = SingleDouble("Select TaxRate From Master_Account Where ID='" & DT.Rows(RWS).Item("Tax") & "'")
                PGrid.Rows(RWS).Cells("Quantity").Value = Decimal.Round(DT.Rows(RWS).Item("Quantity"), 3)
                PGrid.Rows(RWS).Cells("Pricelist").Value = DT.Rows(RWS).Item("BPricelist")
                ' For a bill taken from a sales order or delivery note, the line quantity becomes
                ' the receipt quantity and the source bill number goes to OrderDeliveryVNo.
                ' TInvoice then takes the number that InvoiceID returns for this form's type and
                ' TABLE.
                If TableName.ToLower.Contains("salesorder") Or TableName.ToLower.Contains("deliverynote") Then
                    Dim Qty As Decimal = SingleInteger("Select Quantity From Sales_OrderReceipt Where VNo='" & Replace(VNo, "'", "''") & "' And Product='" & DT.Rows(RWS).Item("PRODUCT") & "' And BatchNo='" & PGrid.Rows(RWS).Cells("BatchNO").Tag & "' ", False)
                    PGrid.Rows(RWS).Cells("Quantity").Value = Qty
                    PGrid.Rows(RWS).Cells("OrderDeliveryVNo").Value = VNo
                    TInvoice.Text = InvoiceID(Salestype.Text, TABLE & "_Header", "", "", 0, "", "")
                End If
                Try
                    PGrid.Rows(RWS).Cells("BSize").Value = DT.Rows(RWS).Item("BSize")
                    PGrid.Rows(RWS).Cells("BPattern").Value = DT.Rows(RWS).Item("BPattern")
                    PGrid.Rows(RWS).Cells("BStyle").Value = DT.Rows(RWS).Item("BStyle")
                    PGrid.Rows(RWS).Cells("BColor").Value = DT.Rows(RWS).Item("BColor")
                Catch ex As Exception

                End Try
                PGrid.Rows(RWS).Cells("UnitQty").Value = DT.Rows(RWS).Item("UnitQty")
                ' The UnitQty Tag holds how many base units the line's price-list unit contains,
                ' read from Master_Pricelist.Qty.
                PGrid.Rows(RWS).Cells("UnitQty").Tag = SingleInteger("Select Qty From  Master_Pricelist Where ID='" & DT.Rows(RWS).Item("Unit") & "'", False)

                ' In medical or pack mode the saved Package replaces that count. A Package of 0 is
                ' treated as 1, so for example 10 packs never give a UnitQty base of 0.
                If MAINFORM.GENERAL_OPTIONS_1("MEDICAL") = 1 Or MAINFORM.GENERAL_OPTIONS_1("PACKQTY") = 1 Then
                    If Val(DT.Rows(RWS).Item("Package")) = 0 Then DT.Rows(RWS).Item("Package") = 1
                    PGrid.Rows(RWS).Cells("UnitQty").Tag = Val(DT.Rows(RWS).Item("Package"))
                End If

                PGrid.Rows(RWS).Cells("Unit").Tag = DT.Rows(RWS).Item("Unit")
                PGrid.Rows(RWS).Cells("Unit").Value = SingleString("Select (Select Name From Master_Unit Where ID=P.Unit) From  Master_Pricelist P Where ID='" & DT.Rows(RWS).Item("Unit") & "'")
                PGrid.Rows(RWS).Cells("FreeProduct").Value = DT.Rows(RWS).Item("FreeProductName")
                PGrid.Rows(RWS).Cells("FreeProduct").Tag = DT.Rows(RWS).Item("FreeProduct")
                PGrid.Rows(RWS).Cells("weightscale").Value = DT.Rows(RWS).Item("weightscale")
                PGrid.Rows(RWS).Cells("weight").Value = DT.Rows(RWS).Item("weight")
                PGrid.Rows(RWS).Cells("FreeProductQty").Value = Decimal.Round(DT.Rows(RWS).Item("FreeProductQty"), 2)
                PGrid.Rows(RWS).Cells("NetAmount").Value = Decimal.Round(DT.Rows(RWS).Item("NetAmount"), 2)
                Try
                    PGrid.Rows(RWS).Cells("BComment3").Value = DT.Rows(RWS).Item("Comment3")
                Catch ex As Exception
                End Try
                ' The footer is totalled after each row, so it stays current up to the last row
                ' loaded even if a later row throws and ends the loop.
                Summations("View")
                Try
                    If MAINFORM.GENERAL_OPTIONS_1("TEXTILES") = 1 Then
                        Dim SalesRateval As Decimal = Val(DT.Rows(RWS).Item("SalesRate")) * 1.0000000001
                        Dim Remarksval As Decimal = Val(DT.Rows(RWS).Item("Comment1")) * 1.0000000001
                        PGrid.Rows(RWS).Cells("SalesRate").Value = Decimal.Round(SalesRateval, 2)
                        PGrid.Rows(RWS).Cells("Remarks1").Value = Decimal.Round(Remarksval, 2)
                    End If
                Catch ex As Exception
                End Try
                ' The account panel is refreshed from the TAccount.Tag that the first row set.
                Accountinfor()
                Try : TMessage.Text = DT.Rows(RWS).Item("Message") : Catch ex As Exception : End Try
                Try
                    PGrid.Rows(RWS).Cells("splinclrate").Value = DT.Rows(RWS).Item("splinclrate")
                    PGrid.Rows(RWS).Cells("othercostrate1").Value = DT.Rows(RWS).Item("othercostrate1")
                    PGrid.Rows(RWS).Cells("othercostrate2").Value = DT.Rows(RWS).Item("othercostrate2")
                    PGrid.Rows(RWS).Cells("othercostamount1").Value = DT.Rows(RWS).Item("othercostamount1")
                    PGrid.Rows(RWS).Cells("othercostamount2").Value = DT.Rows(RWS).Item("othercostamount2")
                    PGrid.Rows(RWS).Cells("deductionrate1").Value = DT.Rows(RWS).Item("deductionrate1")
                    PGrid.Rows(RWS).Cells("deductionamount1").Value = DT.Rows(RWS).Item("deductionamount1")
                Catch ex As Exception
                End Try
                ' Loaded rows are only rounded and never passed through RowSummations, so the
                ' stored amounts appear as they were saved.
                Roundof_info(RWS, 2)
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Marks a missing link in column COLNAME of row I. A tag that is Nothing, DBNull or
    ''' numerically 0 becomes the text "Null", and a TAX tag then gets the fallback lookup below. A
    ''' nonzero tag is left unchanged.
    ''' </summary>
    Public Sub ASSINGNULLVALUE(ByVal I As Integer, ByVal COLNAME As String)
        Dim Nullf As Boolean = False

        ' The tests run in order, so each one runs only while no earlier test has already found
        ' the tag missing.
        If PGrid.Rows(I).Cells(COLNAME).Tag Is Nothing Then
            Nullf = True
        End If
        If Nullf = False Then
            If IsDBNull(PGrid.Rows(I).Cells(COLNAME).Tag) Then Nullf = True
        End If
        If Nullf = False Then
            ' Val("Null") is 0, so a cell already marked "Null" passes through here again on every
            ' call.
            If Val(PGrid.Rows(I).Cells(COLNAME).Tag) = 0 Then Nullf = True
        End If

        If Nullf = True Then
            PGrid.Rows(I).Cells(COLNAME).Tag = "Null"
            ' Only the TAX column gets a fallback account. A missing FreeProduct or BatchNO link
            ' stays "Null".
            If COLNAME = "TAX" Then
                ' A missing tax link falls back to the zero-rate tax account (type 50) if one
                ' exists. Otherwise it stays "Null".
                Dim TEMPINTEGER As Integer = SingleInteger("SELECT ID FROM MASTER_account WHERE accounttype=50 AND TAXRATE=0", False)
                If TEMPINTEGER = 0 Then
                    PGrid.Rows(I).Cells(COLNAME).Tag = "Null"
                Else
                    PGrid.Rows(I).Cells(COLNAME).Tag = SingleInteger("SELECT ID FROM MASTER_account WHERE accounttype=50 AND TAXRATE=0", False)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Recomputes every derived cell of row RN from its rates, quantities, tags and options, then
    ''' rounds the row.
    ''' </summary>
    Public Sub RowSummations(ByVal RN As Integer, Optional ByVal Sender As String = "")
        Dim PurcValue As Decimal = 0
        Dim UnitQtyValue As Decimal = 0
        Dim DiscPer As Decimal = 0
        Dim DiscValue As Decimal = 0
        Dim FreeUnitQty As Decimal = 0
        Dim actualunitqty As Decimal = 0
        Dim weight As Decimal = 0

        Dim TAXAmount As Decimal = 0

        Dim othercostvalue1 As Decimal = 0

        Dim GROSSPRCE As Decimal = 0

        ' In medical or pack mode, UnitQty counts base units of both paid and free goods, using
        ' the pack size.
        If MAINFORM.GENERAL_OPTIONS_1("MEDICAL") = 1 Or MAINFORM.GENERAL_OPTIONS_1("PACKQTY") = 1 Then
            If Val(PGrid.Rows(RN).Cells("Package").Value) >= 1 Then

                PGrid.Rows(RN).Cells("UnitQty").Tag = Val(PGrid.Rows(RN).Cells("Package").Value)
            End If
            ' Quantity 10, free 2 and Package 6 give a UnitQty of 72. A Package below 1 leaves the
            ' earlier pack size in the Tag.
            Dim tq As Decimal = (Val(PGrid.Rows(RN).Cells("Quantity").Value) + Val(PGrid.Rows(RN).Cells("FreeProductQty").Value)) * Val(PGrid.Rows(RN).Cells("UnitQty").Tag)


            PGrid.Rows(RN).Cells("UnitQty").Value = tq

        Else
            ' Outside pack mode, free quantity is not part of UnitQty.
            PGrid.Rows(RN).Cells("UnitQty").Value = Val(PGrid.Rows(RN).Cells("Quantity").Value) * _
                                                    Val(PGrid.Rows(RN).Cells("UnitQty").Tag)

        End If


        Try


            ' This block compares the previous special landed rate with the current one over the
            ' stock held before this line.
            If Val(PGrid.Rows(RN).Cells(OldSPLRate.Name).Value) > 0 And Val(PGrid.Rows(RN).Cells(OldStockbal.Name).Value) > 0 Then
                Dim x As Decimal = PGrid.Rows(RN).Cells(OldSPLRate.Name).Value
                ' y is the splinclrate left from the previous calculation, because this block runs
                ' before it is recomputed further down. Moving the block below that point would
                ' base DiffGain on the new rate.
                Dim y As Decimal = PGrid.Rows(RN).Cells(splinclrate.Name).Value
                Dim z As String = (x - y) * CDec(PGrid.Rows(RN).Cells(OldStockbal.Name).Value)
                ' CInt rounds half to even. A rate falling from 12 to 10.5 on 7 units of old stock
                ' gives 10.5, which is stored as 10. If the old rate or old stock is not above
                ' zero, DiffGain keeps its earlier value.
                PGrid.Rows(RN).Cells(DiffGain.Name).Value = CInt(z)

            End If

        Catch ex As Exception

        End Try


        ' Everything from pricing to the margins shares one Try, so the first failing step ends
        ' the rest of the pricing. The rounding after the Try still runs.
        Try
            PurcValue = Val(PGrid.Rows(RN).Cells("PurchaseRate").Value)
            UnitQtyValue = Val(PGrid.Rows(RN).Cells("UnitQty").Value)
            FreeUnitQty = Val(PGrid.Rows(RN).Cells("FreeProductQty").Value)


            ' Row Tag 1 prices by UnitQty; any other value prices by Quantity.
            If PGrid.Rows(RN).Tag = 1 Then
                actualunitqty = Val(PGrid.Rows(RN).Cells("UnitQty").Value)

            Else
                actualunitqty = Val(PGrid.Rows(RN).Cells("Quantity").Value)
            End If

            ' In medical or pack mode the gross is priced on Quantity alone, so free goods add to
            ' UnitQty but cost nothing.
            If MAINFORM.GENERAL_OPTIONS_1("MEDICAL") = 1 Or MAINFORM.GENERAL_OPTIONS_1("PACKQTY") = 1 Then
                actualunitqty = Val(PGrid.Rows(RN).Cells("Quantity").Value)


            End If

            If Val(PGrid.Rows(RN).Cells("Weightscale").Tag) = 1 Then

                weight = Val(PGrid.Rows(RN).Cells("weight").Value)
                ' For weighed items the priced quantity is weight times count.
                actualunitqty = weight * actualunitqty
            End If
            ' Gross is the priced quantity times the purchase rate. For example, 10 units at 25
            ' give 250.
            GROSSPRCE = actualunitqty * PurcValue
            DiscPer = Val(PGrid.Rows(RN).Cells("DiscountRate").Value)
            ' DiscountRate is a percentage of the gross. DiscountAmount is always recomputed, so a
            ' typed amount is replaced.
            DiscValue = (DiscPer / 100) * GROSSPRCE
            ' A discount rate of 4 on a gross of 250 writes a DiscountAmount of 10.
            PGrid.Rows(RN).Cells("DiscountAmount").Value = DiscValue


            ' With a tax tag of 5, gross 250 and discount 10: GROSS mode taxes 250 for 12.50,
            ' otherwise 240 is taxed for 12.00.
            If MAINFORM.GENERAL_OPTIONS_1("VATTYPE") = "GROSS" Then
                PGrid.Rows(RN).Cells("TAXAmount").Value = Val(PGrid.Rows(RN).Cells("TAXAmount").Tag) / 100 * GROSSPRCE
            Else
                PGrid.Rows(RN).Cells("TAXAmount").Value = Val(PGrid.Rows(RN).Cells("TAXAmount").Tag) / 100 * (GROSSPRCE - DiscValue)
            End If


            ' The tax just written is read back unrounded, so the net and the landed rate use the
            ' full value.
            TAXAmount = PGrid.Rows(RN).Cells("TAXAmount").Value

            ' The net before extras is gross plus tax minus discount. With the figures above in
            ' non-GROSS mode, that is 250 + 12 - 10 = 252.
            Dim NETPRCE As Decimal = (GROSSPRCE + TAXAmount) - DiscValue
            PGrid.Rows(RN).Cells("GROSS").Value = GROSSPRCE
            PGrid.Rows(RN).Cells("NetAmount").Value = NETPRCE
            ' Extraamount reads and writes PGrid.CurrentRow, not row RN. Grid_Row_Product_Only
            ' makes its row current before calling here, so the refreshed cess and deduction
            ' amounts are ready when othercostvalue1 reads them below.
            Extraamount(NETPRCE)



            ' If actualunitqty is zero, this Decimal division throws. The Catch then skips
            ' Inclrate, splinclrate, the final NetAmount and both margins, but Roundof_info still
            ' runs.
            Dim INCLPRE As Decimal = (PurcValue + ((TAXAmount) / actualunitqty) - (DiscValue) / actualunitqty)

            ' Inclrate is the rate per priced unit after tax and discount. For example, 25 + 12/10
            ' - 10/10 gives 25.20.
            PGrid.Rows(RN).Cells("Inclrate").Value = INCLPRE


            ' The extra cost is other cost 1 plus other cost 2 plus cess minus the deduction. It
            ' is read after Extraamount, so the newly derived cess and deduction amounts count.
            othercostvalue1 = Val(PGrid.Rows(RN).Cells("othercostamount1").Value) + Val(PGrid.Rows(RN).Cells("othercostamount2").Value) + Val(PGrid.Rows(RN).Cells(Cessamount.Name).Value) - Val(PGrid.Rows(RN).Cells("deductionamount1").Value)
            ' The landed rate is spread over paid and free units. Inclrate 25, 10 paid, 2 free and
            ' other costs of 6 give (250 + 6) / 12 = 21.33.
            Dim INCLPRE1 As Decimal = ((INCLPRE * actualunitqty) + othercostvalue1) / (FreeUnitQty + actualunitqty)

            PGrid.Rows(RN).Cells(splinclrate.Name).Value = INCLPRE1


            ' This replaces the NetAmount set above. Other cost 1, cess and deductions change the
            ' net. othercostamount2 is taken back out, so it only raises splinclrate.
            PGrid.Rows(RN).Cells("NetAmount").Value = Convert.ToDouble(NETPRCE + othercostvalue1) - Val(PGrid.Rows(RN).Cells("othercostamount2").Value)

            ' The margins below compare MRP and the sales rate with the landed rate splinclrate,
            ' not with the purchase rate.
            Dim MRP1 As Decimal = Val(PGrid.Rows(RN).Cells(MRPRate.Name).Value)
            Dim Rate1 As Decimal = Val(PGrid.Rows(RN).Cells(splinclrate.Name).Value)
            Dim SELLRAT As Decimal = Val(PGrid.Rows(RN).Cells("SalesRate").Value)

            ' Margins are percentages over the landed rate. A zero landed rate throws here, so
            ' both margins keep their old values.
            PGrid.Rows(RN).Cells(MRPMargin.Name).Value = Math.Round((((MRP1 - Rate1) / Rate1) * 100), 2)
            ' For example, a sales rate of 25 on a landed rate of 20 gives a margin of 25.00
            ' percent.
            PGrid.Rows(RN).Cells(Salesmargin.Name).Value = Math.Round((((SELLRAT - Rate1) / Rate1) * 100), 2)

        Catch ex As Exception

        Finally


        End Try
        ' Values written above at full Decimal precision are stored rounded here. For example, a
        ' splinclrate of 21.3333 becomes 21.33.
        Roundof_info(RN, 2)


    End Sub

    ''' <summary>
    ''' Rounds amounts and rates to 2 places and PurchaseRate to 4. Quantity and FreeProductQty are
    ''' only converted to numbers. An exception stops the rounding and leaves the later cells as
    ''' they were.
    ''' </summary>
    Public Sub Roundof_info(ByVal RN As Integer, ByVal Rnd As Integer)

        Try

            ' Each cell goes through Val before CDec, so blank or text cells become 0 instead of
            ' making the rounding throw.
            PGrid.Rows(RN).Cells("NetAmount").Value = Decimal.Round(CDec(Val(PGrid.Rows(RN).Cells("NetAmount").Value)), 2)

            PGrid.Rows(RN).Cells("TAXAmount").Value = Decimal.Round(CDec(Val(PGrid.Rows(RN).Cells("TAXAmount").Value)), 2)
            PGrid.Rows(RN).Cells("DiscountAmount").Value = Decimal.Round(CDec(Val(PGrid.Rows(RN).Cells("DiscountAmount").Value)), 2)

            PGrid.Rows(RN).Cells("DiscountRate").Value = Decimal.Round(CDec(Val(PGrid.Rows(RN).Cells("DiscountRate").Value)), 2)
            PGrid.Rows(RN).Cells("Inclrate").Value = Decimal.Round(CDec(Val(PGrid.Rows(RN).Cells("Inclrate").Value)), 2)
            PGrid.Rows(RN).Cells("splInclrate").Value = Decimal.Round(CDec(Val(PGrid.Rows(RN).Cells("splInclrate").Value)), 2)
            PGrid.Rows(RN).Cells("GROSS").Value = Decimal.Round(CDec(Val(PGrid.Rows(RN).Cells("GROSS").Value)), 2)

            PGrid.Rows(RN).Cells("deductionamount1").Value = Decimal.Round(CDec(Val(PGrid.Rows(RN).Cells("deductionamount1").Value)), 2)
            PGrid.Rows(RN).Cells("deductionrate1").Value = Decimal.Round(CDec(Val(PGrid.Rows(RN).Cells("deductionrate1").Value)), 2)
            PGrid.Rows(RN).Cells(Cessamount.Name).Value = Decimal.Round(CDec(Val(PGrid.Rows(RN).Cells(Cessamount.Name).Value)), 2)
            PGrid.Rows(RN).Cells(CessRate.Name).Value = Decimal.Round(CDec(Val(PGrid.Rows(RN).Cells(CessRate.Name).Value)), 2)
            ' PurchaseRate keeps 4 places, matching the 4-place rates that Grid_Row_Product_Only
            ' and Grid_Row_BatchAdd_Only write.
            PGrid.Rows(RN).Cells("PurchaseRate").Value = Decimal.Round(CDec(Val(PGrid.Rows(RN).Cells("PurchaseRate").Value)), 4)
            ' Val turns quantity text into a number, so a blank quantity becomes 0 for the checks
            ' and sums that follow.
            PGrid.Rows(RN).Cells("Quantity").Value = Val(PGrid.Rows(RN).Cells("Quantity").Value)
            PGrid.Rows(RN).Cells("FreeProductQty").Value = Val(PGrid.Rows(RN).Cells("FreeProductQty").Value)
            PGrid.Rows(RN).Cells("TAXAmount").Value = Decimal.Round(CDec(Val(PGrid.Rows(RN).Cells("TAXAmount").Value)), 2)
            PGrid.Rows(RN).Cells("othercostamount1").Value = Decimal.Round(CDec(Val(PGrid.Rows(RN).Cells("othercostamount1").Value)), 2)
            PGrid.Rows(RN).Cells("othercostamount2").Value = Decimal.Round(CDec(Val(PGrid.Rows(RN).Cells("othercostamount2").Value)), 2)


        Catch ex As Exception

        End Try


    End Sub

    Public Sub Grid_Row_Product_Only(ByVal I As Integer, Optional ByVal Indexfrom As String = "", Optional ByVal ProductID As String = "")
        Try
            ' DT is shared at form level, so this call replaces whatever table a caller left in
            ' it.
            DT = General_Class.Get_Datatable("Select ID as Product,Name,Parent,Package ,IsNull(InclRate,0) As InclRate ,IsNull(Weightscale,0) As Weightscale,DiscountRate,MRP,SalesRate ,Tax,PurchaseRate ,0 as Code,IsNull((Select Freeproductqty from Master_PriceList Where ID=MP.DefaultUnit),0) As Freeproductqty from Master_Product mp Where ID='" & Replace(ProductID, "'", "''") & "' ")
            Dim UNITID As Integer
            Dim PRATE, DRATE, UQTY, DisAmount As Decimal
            Dim I1 As Integer
            ' An unknown product ID leaves the row untouched.
            If DT.Rows.Count = 0 Then Exit Sub


            If Indexfrom = "Grid" And ProductID = "" Then
                ProductID = PGrid.Rows(I).Cells("Product").Tag
                ' NEGATIVESTOCK only refuses under its own conditions: a sales TABLE, NEW mode and
                ' the NOT ALLOW option. In every other case these checks pass.
                If NEGATIVESTOCK("MASTER_PRODUCT", ProductID) = False Then Exit Sub
            ElseIf Indexfrom = "Grid" And I = 0 And (Not ProductID = "") Then
                ' The barcode and product searches pass row 0. With Indexfrom "Grid", the current
                ' row is used instead, so a scan while row 3 is current fills row 3.
                I = PGrid.CurrentRow.Index
                If TABLE = "PURCHASERETURN" Then
                    If NEGATIVESTOCK("MASTER_PRODUCT", ProductID) = False Then Exit Sub
                End If
            End If

            PGrid.CurrentCell = PGrid.Rows(I).Cells("Product")
            PGrid.Rows(I).Cells("Product").Tag = DT.Rows(0)("Product")
            ' The balance here is the product's stored Quantity, whereas VIEWRowAdd sums the stock
            ' ledger.
            PGrid.Rows(I).Cells("BALANCEQTY").Value = General_Class.SingleDouble("Select Quantity From Master_Product Where ID='" & DT.Rows(0)("Product") & "'")
            PGrid.Rows(I).Cells("Company").Value = DT.Rows(0)("Parent")
            PGrid.Rows(I).Cells("Product").Value = DT.Rows(0)("Name")
            PGrid.Rows(I).Cells("Package").Value = DT.Rows(0)("Package")
            PGrid.Rows(I).Cells("Code").Value = DT.Rows(0)("Code")
            PGrid.Rows(I).Tag = General_Class.SingleInteger("Select  Batch From Master_Product Where ID='" & DT.Rows(0)("Product") & "'", False)
            PGrid.Rows(I).Cells("Weightscale").Tag = General_Class.SingleInteger("Select Weightscale From Master_Product Where ID='" & DT.Rows(0)("Product") & "'", False)
            PGrid.Rows(I).Cells("inclrate").Tag = General_Class.SingleInteger("Select inclrate From Master_Product Where ID='" & DT.Rows(0)("Product") & "'", False)

            If PGrid.Rows(I).Tag = 0 Then PGrid.Rows(I).Cells("BatchNO").Value = "BASE" Else PGrid.Rows(I).Cells("BatchNO").Value = ""
            ' A product without a weight scale gets a read-only weight of 0. With a scale, the
            ' weight is left for the user to type, and Check_Error_Grid flags it until it is above
            ' 0.
            If PGrid.Rows(I).Cells("Weightscale").Tag = 0 Then PGrid.Rows(I).Cells("Weight").ReadOnly = True : PGrid.Rows(I).Cells("Weight").Value = 0 Else PGrid.Rows(I).Cells("Weight").ReadOnly = False

            ' The UnitQty Tag takes the unit count of the product's default price-list unit. A
            ' quantity of 3 with a unit of 12 gives a UnitQty of 36 below.
            PGrid.Rows(I).Cells("UnitQty").Tag = General_Class.SingleDouble("Select Qty from  Master_Pricelist Where  ID=( Select DefaultUnit from Master_Product Where ID ='" & DT.Rows(0)("Product") & "')")
            If Val(PGrid.Rows(I).Cells("Quantity").Value) = 0 Then
                ' Only an empty or zero quantity is replaced, so a quantity the user has already
                ' typed survives a change of product.
                PGrid.Rows(I).Cells("Quantity").Value = General_Class.SingleDouble("Select DefaultQty from Master_Product Where ID ='" & DT.Rows(0)("Product") & "'")
                If Val(PGrid.Rows(I).Cells("Quantity").Value) = 0 Then PGrid.Rows(I).Cells("Quantity").Value = 1
            End If

            PGrid.Rows(I).Cells("UnitQty").Value = PGrid.Rows(I).Cells("Quantity").Value * PGrid.Rows(I).Cells("UnitQty").Tag
            UNITID = General_Class.SingleInteger("Select DefaultUnit from Master_Product Where ID ='" & DT.Rows(0)("Product") & "'", False)

            Dim DT1 As New DataTable

            PGrid.Rows(I).Cells("Unit").Value = General_Class.SingleString("Select (Select NAME From Master_Unit Where ID=P.Unit) from  Master_Pricelist P Where  ID=" & UNITID)
            PGrid.Rows(I).Cells("Unit").Tag = UNITID

            ' Rates come from the price-list entry of the default unit and are rounded to 4
            ' places. If that entry is missing, the loop body never runs and the earlier rates
            ' stay.
            DT1 = General_Class.Get_Datatable("Select IsNull(SalesRate,0) As SalesRate,IsNull(SalesRate1,0) as SalesRate1,IsNull(SalesRate2,0) As SalesRate2,IsNull(SalesRate3,0) As SalesRate3,IsNull(PurchaseRate,0) As PurchaseRate,IsNull(MRPRate,0) AS MRPRate,IsNull(DiscountRate,0) AS DiscountRate,IsNull(Freeproduct,0) AS Freeproduct  From Master_PriceList Where ID='" & UNITID & "'")
            For I1 = 0 To DT1.Rows.Count - 1
                PricelistS = "STANDARD"
                PGrid.Rows(I).Cells("PurchaseRate").Value = Decimal.Round(DT1.Rows(0)("PurchaseRate"), 4)
                PGrid.Rows(I).Cells("SalesRate").Value = Decimal.Round(DT1.Rows(0)("SalesRate"), 4)
                PGrid.Rows(I).Cells("MRPRate").Value = Decimal.Round(DT1.Rows(0)("MRPRate"), 4)
                PGrid.Rows(I).Cells("DiscountRate").Value = Decimal.Round(DT1.Rows(0)("DiscountRate"), 4)
            Next

            PRATE = PGrid.Rows(I).Cells("Purchaserate").Value()
            DRATE = PGrid.Rows(I).Cells("DiscountRate").Value()
            UQTY = PGrid.Rows(I).Cells("UnitQty").Value()
            PGrid.Rows(I).Cells("inclrate").ToolTipText = PRATE
            ' Discount is rate times percentage times UnitQty. For example, 25 × 4% × 36 gives
            ' 36.00. RowSummations then recomputes it from the gross.
            DisAmount = PRATE * (DRATE / 100) * UQTY
            PGrid.Rows(I).Cells("DiscountAmount").Value = Decimal.Round(DisAmount, 2)

            PGrid.Rows(I).Cells("TAX").Tag = DT.Rows(0)("TAX")
            PGrid.Rows(I).Cells("TAXAmount").Tag = General_Class.SingleDouble("Select TaxRate From Master_Account Where ID='" & DT.Rows(0)("TAX") & "'")
            ' This tax value is provisional. RowSummations, called next, recomputes TAXAmount from
            ' the gross and the discount.
            PGrid.Rows(I).Cells("TAXAmount").Value = (Val(PGrid.Rows(I).Cells("TAXAmount").Tag) / 100) * (PGrid.Rows(I).Cells("SalesRate").Value - Val(PGrid.Rows(I).Cells("DiscountRate").Value))
            PGrid.Rows(I).Cells("TAX").Value = General_Class.SingleString("Select Name From Master_Account Where ID='" & PGrid.Rows(I).Cells("TAX").Tag & "'")
            RowSummations(PGrid.Rows(I).Index, "")
            ' The footer totals are refreshed after the row, so they include the new line.
            Call Summations("")

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Resets row RN to blank defaults: numeric cells become 0, and text cells and their tags
    ''' become empty.
    ''' </summary>
    Sub Grid_Row_Clear(ByVal RN As Integer)
        PGrid.Rows(RN).Cells("Package").Value = ""
        PGrid.Rows(RN).Cells("BatchNO").Value = ""
        ' A row whose Tag is 0 gets the batch number BASE instead of a blank.
        If PGrid.Rows(RN).Tag = 0 Then
            PGrid.Rows(RN).Cells("BatchNO").Value = "BASE"
        End If
        PGrid.Rows(RN).Cells("Quantity").Value = 0
        PGrid.Rows(RN).Cells("UnitQty").Value = 0
        ' A UnitQty Tag of 0 means the unit size is unknown until a product or unit is chosen.
        ' Grid_Row_BatchAdd_Only raises 0 to 1.
        PGrid.Rows(RN).Cells("UnitQty").Tag = 0
        PGrid.Rows(RN).Cells("Unit").Value = ""
        PGrid.Rows(RN).Cells("Unit").Tag = ""
        PGrid.Rows(RN).Cells("SalesRate").Value = ""
        PGrid.Rows(RN).Cells("MRPRate").Value = ""
        PGrid.Rows(RN).Cells("Code").Value = ""
        PGrid.Rows(RN).Cells("PurchaseRate").Value = 0
        PGrid.Rows(RN).Cells("DiscountAmount").Value = 0
        PGrid.Rows(RN).Cells("DiscountRate").Value = 0
        PGrid.Rows(RN).Cells("CessAmount").Value = 0
        PGrid.Rows(RN).Cells("CessRate").Value = 0
        PGrid.Rows(RN).Cells("TaxAmount").Value = 0
        PGrid.Rows(RN).Cells("Tax").Value = ""
        PGrid.Rows(RN).Cells("Tax").Tag = ""
        PGrid.Rows(RN).Cells("FreeProduct").Value = ""
        PGrid.Rows(RN).Cells("FreeProduct").Tag = ""
        PGrid.Rows(RN).Cells("FreeProductQty").Value = 0
        PGrid.Rows(RN).Cells("Gross").Value = 0
        PGrid.Rows(RN).Cells("NetAmount").Value = 0
        ' OrderDeliveryVNo is cleared, so a reused row no longer points at the order or delivery
        ' note of the line it held before.
        PGrid.Rows(RN).Cells("OrderDeliveryVNo").Value = ""
        PGrid.Rows(RN).Cells("Variance").Value = 0
        PGrid.Rows(RN).Cells("Remarks1").Value = 0
        PGrid.Rows(RN).Cells("BExpiryDate").Value = ""
        PGrid.Rows(RN).Cells("BDescription").Value = ""
        PGrid.Rows(RN).Cells("BMFRDate").Value = ""

    End Sub

    ''' <summary>
    ''' Fills the account information label for TAccount.Tag. VIEWRowAdd and Account_Default_Values
    ''' call it after they set the tag.
    ''' </summary>
    Sub Accountinfor()
        Try
            Try
                ' A missing or zero tag falls back to the first AccountType 1 account in name
                ' order.
                If TAccount.Tag Is Nothing Then TAccount.Tag = SingleInteger("Select Top(1) Id From Master_Account Where AccountType=1  Order By Name", False)
                ' Val("Null") is 0, so a "Null" tag left by Check_Relationship is also replaced by
                ' the default account here.
                If Val(TAccount.Tag) = 0 Then TAccount.Tag = SingleInteger("Select Top(1) Id From Master_Account Where AccountType=1  Order By Name", False)
            Catch ex As Exception

            End Try
            ' The label is emptied first, so the three lines below replace the previous account's
            ' text instead of adding to it.
            LAcccountinformation.Text = ""
            ' Builds three lines: name, full name with address, and phone with city.
            LAcccountinformation.Text += SingleString("Select Name  from Master_Account Where ID='" & Val(TAccount.Tag.ToString) & "'") + vbNewLine
            ' In SQL, + yields NULL when either part is NULL, so a missing address or city affects
            ' the whole line it belongs to.
            LAcccountinformation.Text += SingleString("Select FullName +','+Address1  from Master_Account where ID ='" & Val(TAccount.Tag.ToString) & "'") + vbNewLine
            LAcccountinformation.Text += SingleString("Select Phone1 +','+City  from Master_Account where ID ='" & Val(TAccount.Tag.ToString) & "'") + vbNewLine
        Catch ex As Exception

        End Try
    End Sub

    Sub Account_Default_Values()
        ' An account of AccountType 1 is kept as it is. Any other account is replaced by the
        ' default account found in Accountinfor.
        If SingleInteger("Select AccountType From Master_Account Where ID='" & TAccount.Tag & "'", False) = 1 Then
        Else
            ' A tag of 0 is what starts Accountinfor's fallback. The name is read afterwards, so
            ' TAccount.Text matches the ID that was chosen.
            TAccount.Tag = 0
            Accountinfor()
            TAccount.Text = SingleString("Select Name From Master_Account Where ID='" & TAccount.Tag & "'")
        End If
    End Sub

    ''' <summary>
    ''' Re-derives every extra-cost pair for the current row. Other costs treat the amount as fixed
    ''' and derive the rate. Deduction and cess treat the rate as fixed and derive the amount. Each
    ''' pair has its own Try, so a failure in one does not skip the rest.
    ''' </summary>
    Sub Extraamount(ByVal inclamount As Decimal)
        ' The same two working variables are reused for each pair in turn. Each block sets them
        ' afresh before use.
        Dim Taxamount, TaxPerc As Decimal

        ' This conversion sits outside the Try blocks, so a non-numeric rate or unit quantity
        ' reaches the caller as an exception.
        Dim Rate As Decimal = PGrid.CurrentRow.Cells("Purchaserate").Value

        ' UnitQty already includes free units in pack mode, so in that mode free goods count
        ' toward the other cost base.
        Dim Multiplier As Decimal = PGrid.CurrentRow.Cells("UnitQty").Value
        Dim Weight As Decimal = 1

        If Val(PGrid.CurrentRow.Cells("Weightscale").Tag) = 1 Then
            Weight = Val(PGrid.CurrentRow.Cells("weight").Value)
        End If
        ' Weight enters only the cess base. A weight of 0 or below counts as 1, so it never
        ' reduces that base to zero.
        If Weight <= 0 Then
            Weight = 1
        End If

        ' The other costs are measured against rate times UnitQty, without weight. A rate of 25
        ' and a UnitQty of 12 give a base of 300, so an other cost of 6 is 2 percent.
        Dim Amount As Decimal = Rate * Multiplier
        Try
            Taxamount = Val(PGrid.CurrentRow.Cells("othercostamount2").Value)
            ' Writing the Val result back turns a blank or text amount into a number before the
            ' rate is derived from it.
            PGrid.CurrentRow.Cells("othercostamount2").Value = Taxamount
            ' A zero Amount makes this division throw, and both other-cost rates then keep their
            ' previous values.
            TaxPerc = (Taxamount * 100) / Amount
            PGrid.CurrentRow.Cells("othercostrate2").Value = Math.Round(TaxPerc, 2)
        Catch ex As Exception

        End Try
        Try


            Taxamount = Val(PGrid.CurrentRow.Cells("othercostamount1").Value)
            PGrid.CurrentRow.Cells("othercostamount1").Value = Taxamount
            TaxPerc = (Taxamount * 100) / Amount
            PGrid.CurrentRow.Cells("othercostrate1").Value = TaxPerc

        Catch ex As Exception

        End Try
        Try


            TaxPerc = Val(PGrid.CurrentRow.Cells("deductionrate1").Value)
            PGrid.CurrentRow.Cells("deductionrate1").Value = TaxPerc
            ' The deduction base is ShortCalculation's net for the current row, which is gross
            ' plus tax minus discount. For example, 2 percent of 252 gives 5.04.
            Dim TaxableAmount As Decimal = ShortCalculation(PGrid.CurrentRow.Index)
            Taxamount = TaxableAmount * (TaxPerc / 100)
            PGrid.CurrentRow.Cells("deductionamount1").Value = Taxamount

        Catch ex As Exception

        End Try
        ''''''''''''''''CESS'''''''''''''''''''
        Try

            TaxPerc = Val(PGrid.CurrentRow.Cells(CessRate.Name).Value)

            PGrid.CurrentRow.Cells(CessRate.Name).Value = TaxPerc

            ' Cess uses the same weighted base as in Grid_Row_Batch_Less, so both routines give
            ' the same amount for the same rate.
            Taxamount = (Rate * (TaxPerc / 100)) * (Multiplier * Weight)


            ' With a rate of 25, a cess rate of 1, UnitQty 12 and no weight scale, the cess amount
            ' is 3.
            PGrid.CurrentRow.Cells(Cessamount.Name).Value = Taxamount


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns False after a message when the stock check refuses and True otherwise. TABLEs names
    ''' the table holding the Quantity column and STOCKID its row, such as Master_Product with a
    ''' product ID or Master_BatchList with a batch ID.
    ''' </summary>
    Public Function NEGATIVESTOCK(ByVal TABLEs As String, ByVal STOCKID As Integer, Optional ByVal qty As Decimal = 0) As Boolean
        ' TABLE is the form's own table name, not the TABLEs argument. A purchase form only
        ' reaches the check when its TABLE reads "sales".
        If TABLE.ToLower = "sales" And MODE = "NEW" Then
            If MAINFORM.GENERAL_OPTIONS_1("NEGATIVESTOCK") = "NOT ALLOW" Then
                ' The check applies only when the form's TABLE is "sales" (in any case) and MODE
                ' is "NEW". Stock plus qty below 0.01 is blocked, so with the default qty of 0, a
                ' stock of 0.005 is refused.
                If Convert.ToDouble(General_Class.SingleDecimal("Select Quantity From " & TABLEs & " Where ID='" & STOCKID & "' ") + qty) < 0.01 Then
                    MsgBox("Negative stock not allowed")
                    Return False
                End If
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Returns gross plus tax minus discount for one row, ignoring pack mode, free quantity and
    ''' other costs. It still writes DiscountAmount and TAXAmount into the row. There is no Try, so
    ''' errors reach the caller.
    ''' </summary>
    Public Function ShortCalculation(ByVal rn As Integer) As Decimal
        ' The unit quantity is read but not used for pricing. The quantity actually priced is
        ' chosen below.
        Dim PurcValue As Decimal = Val(PGrid.Rows(rn).Cells("PurchaseRate").Value)
        Dim UnitQtyValue As Decimal = Val(PGrid.Rows(rn).Cells("UnitQty").Value)
        Dim DiscPer As Decimal = 0
        Dim DiscValue As Decimal = 0
        Dim actualunitqty As Decimal = 0
        Dim weight As Decimal = 0




        ' The quantity rules follow RowSummations without the pack-mode override. For example, a
        ' batch row (Tag 1) with UnitQty 36 at 2.00 gives a gross of 72.
        If PGrid.Rows(rn).Tag = 1 Then
            actualunitqty = Val(PGrid.Rows(rn).Cells("UnitQty").Value)

        Else
            actualunitqty = Val(PGrid.Rows(rn).Cells("Quantity").Value)
        End If

        If Val(PGrid.Rows(rn).Cells("Weightscale").Tag) = 1 Then

            weight = Val(PGrid.Rows(rn).Cells("weight").Value)
            actualunitqty = weight * actualunitqty
        End If


        Dim GROSSPRCE As Decimal = actualunitqty * PurcValue


        DiscPer = Val(PGrid.Rows(rn).Cells("DiscountRate").Value)

        DiscValue = (DiscPer / 100) * GROSSPRCE
        PGrid.Rows(rn).Cells("DiscountAmount").Value = DiscValue


        ' The VATTYPE choice matches RowSummations, so a deduction derived from this net agrees
        ' with the row's own tax.
        If MAINFORM.GENERAL_OPTIONS_1("VATTYPE") = "GROSS" Then

            PGrid.Rows(rn).Cells("TAXAmount").Value = Val(PGrid.Rows(rn).Cells("TAXAmount").Tag) / 100 * GROSSPRCE
        Else
            PGrid.Rows(rn).Cells("TAXAmount").Value = Val(PGrid.Rows(rn).Cells("TAXAmount").Tag) / 100 * (GROSSPRCE - DiscValue)
        End If


        Dim TAXAmount1 As Decimal
        TAXAmount1 = PGrid.Rows(rn).Cells("TAXAmount").Value

        ' For example, a gross of 72 with 5 percent tax in non-GROSS mode and no discount returns
        ' 72 + 3.60 = 75.60.
        Return (GROSSPRCE + TAXAmount1) - DiscValue


    End Function

    ''' <summary>
    ''' Puts each batch of BatchValue (one Master_BatchList ID, or IDs joined by commas as the batch
    ''' dialog returns them) on PGrid: a batch already on the grid keeps its row, else the current
    ''' row (from the grid) or a new row is used. Product, unit, tax and location come from
    ''' Grid_Row_Product_Only; batch number, code and rates from the batch. A Qty other than 0
    ''' becomes the row's quantity.
    ''' </summary>
    Public Sub Grid_Row_BatchAdd_Only(ByVal BatchValue As Object, ByVal Indexfrom As String, Optional ByVal Qty As Decimal = 0)
        ' Any failure ends the loop at once. Batches already placed stay on the grid and keep
        ' their recomputed rows.
        Try
            Dim BatchText As String = Convert.ToString(BatchValue)
            ' Nothing, DBNull or blank text adds nothing and leaves the footer untouched.
            If BatchText.Trim = "" Then Exit Sub
            Dim UseCurrent As Boolean = (Indexfrom = "Grid")
            For Each BatchPart As String In BatchText.Split(","c)
                ' Val skips leading spaces, so "12, 15" gives batches 12 and 15. A part that is
                ' not a number gives 0 and is skipped.
                Dim BatchID As Integer = CInt(Val(BatchPart))
                If BatchID = 0 Then Continue For
                ' The batch ID is passed as parameter @P0 instead of being joined into the query
                ' text.
                Dim BDT As DataTable = Sql_Table("Select Product,IsNull(BatchNo,'') As BatchNo,IsNull(Code,'') As Code,IsNull(Purchaserate,0) As Purchaserate,IsNull(SalesRate,0) As SalesRate,IsNull(Mrp,0) As Mrp,IsNull(BDescription,'') As BDescription,ExpiryDate From Master_BatchList Where ID=@P0", BatchID)
                If BDT.Rows.Count = 0 Then Continue For
                ' RN stays 10001 until a grid row holding this batch is found. The check below
                ' uses that value to tell that there was no match.
                Dim RN As Integer = 10001
                For a As Integer = 0 To PGrid.Rows.Count - 1
                    ' Rows are matched on the BatchNO Tag, which holds the batch ID. Scanning the
                    ' same batch twice therefore reuses its row instead of adding another.
                    If Not PGrid.Rows(a).IsNewRow AndAlso Val(PGrid.Rows(a).Cells("BatchNO").Tag) = BatchID Then RN = a : Exit For
                Next
                If RN = 10001 Then
                    ' The current row is reused only when it is a real line and not the blank
                    ' new-entry row.
                    If UseCurrent AndAlso PGrid.CurrentRow IsNot Nothing AndAlso Not PGrid.CurrentRow.IsNewRow Then
                        RN = PGrid.CurrentRow.Index
                    Else
                        ' When AllowUserToAddRows is on, Rows.Add inserts above the blank
                        ' new-entry row. The last index is then that row, so the new line is one
                        ' index before it.
                        PGrid.Rows.Add()
                        RN = PGrid.Rows.Count - 1
                        If PGrid.AllowUserToAddRows AndAlso RN > 0 AndAlso PGrid.Rows(RN).IsNewRow Then RN -= 1
                    End If
                End If
                ' Only the first batch of a list may take the current row. Later batches of
                ' "12,15" each get their own row.
                UseCurrent = False
                Dim OldQty As Decimal = Val(PGrid.Rows(RN).Cells("Quantity").Value)
                ' Clearing Quantity lets Grid_Row_Product_Only enter the product's default
                ' quantity. If the product is unknown, that call changes nothing and the old
                ' quantity is restored below.
                If Val(PGrid.Rows(RN).Cells("Product").Tag) <> Val(BDT.Rows(0)("Product")) Then
                    PGrid.Rows(RN).Cells("Quantity").Value = 0
                    Grid_Row_Product_Only(RN, "", CStr(BDT.Rows(0)("Product")))
                End If
                PGrid.Rows(RN).Cells("BatchNO").Value = BDT.Rows(0)("BatchNo")
                PGrid.Rows(RN).Cells("BatchNO").Tag = BatchID
                ' The batch's own rates replace the unit rates that Grid_Row_Product_Only set.
                PGrid.Rows(RN).Cells("PurchaseRate").Value = Math.Round(CDec(BDT.Rows(0)("Purchaserate")), 4)
                PGrid.Rows(RN).Cells("SalesRate").Value = Math.Round(CDec(BDT.Rows(0)("SalesRate")), 4)
                PGrid.Rows(RN).Cells("MRPRate").Value = Math.Round(CDec(BDT.Rows(0)("Mrp")), 4)
                If BDT.Rows(0)("Code").ToString <> "" Then PGrid.Rows(RN).Cells("Code").Value = BDT.Rows(0)("Code")
                Try
                    PGrid.Rows(RN).Cells("BDescription").Value = BDT.Rows(0)("BDescription")
                    ' The expiry date is shown as day/month/year, the same layout as the CONVERT
                    ' style 103 that VIEWRowAdd uses.
                    If Not IsDBNull(BDT.Rows(0)("ExpiryDate")) Then PGrid.Rows(RN).Cells("BExpiryDate").Value = Format(BDT.Rows(0)("ExpiryDate"), "dd/MM/yyyy")
                Catch ex As Exception
                End Try
                ' Quantity is chosen in this order: an explicit Qty, then the row's earlier
                ' quantity, then 1. For example, a dialog quantity of 5 wins over an earlier 2.
                If Qty <> 0 Then
                    PGrid.Rows(RN).Cells("Quantity").Value = Qty
                ElseIf OldQty <> 0 And Val(PGrid.Rows(RN).Cells("Quantity").Value) = 0 Then
                    PGrid.Rows(RN).Cells("Quantity").Value = OldQty
                ElseIf Val(PGrid.Rows(RN).Cells("Quantity").Value) = 0 Then
                    PGrid.Rows(RN).Cells("Quantity").Value = 1
                End If
                ' A unit size of 0 becomes 1, so a quantity of 4 on a line with no unit gives a
                ' UnitQty of 4.
                If Val(PGrid.Rows(RN).Cells("UnitQty").Tag) = 0 Then PGrid.Rows(RN).Cells("UnitQty").Tag = 1
                PGrid.Rows(RN).Cells("UnitQty").Value = Val(PGrid.Rows(RN).Cells("Quantity").Value) * Val(PGrid.Rows(RN).Cells("UnitQty").Tag)
                RowSummations(RN, "")
                ' The cursor ends on the Quantity cell of the last batch handled.
                PGrid.CurrentCell = PGrid.Rows(RN).Cells("Quantity")
            Next
            Summations("")
        Catch ex As Exception
            General_Class.Error_Update("Grid_Row_BatchAdd_Only: " & ex.Message)
        End Try
    End Sub

End Class

' The lines grid's and lookup list's handlers and the form's close check, with the checks, rate pairs and
' batch, barcode and product searches they call.
Partial Public Class Master_Purchase_SUPERMART

    ''' <summary>
    ''' Shows the lookup grid CGrid when a list-chosen column (benefit, product, free product, unit
    ''' or tax) is edited. For Quantity it shows CGrid only when CGrid already has rows.
    ''' </summary>
    Private Sub PGrid_CellBeginEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles PGrid.CellBeginEdit
        Dim J As String = PGrid.Columns(e.ColumnIndex).Name
        If J = BENEFIT.Name Or J = Product.Name Or J = FreeProduct.Name Or J = Unit.Name Or J = TAX.Name Then CGrid.Visible = True
        If J = Quantity.Name And Not CGrid.Rows.Count = 0 Then CGrid.Visible = True
        ' The "B" call saves the cell's value in its tooltip. CellEndEdit's "E" call can then
        ' restore it.
        Clear_Un_Releted_GridValue(e.RowIndex, e.ColumnIndex, "B")
    End Sub

    ''' <summary>
    ''' After an edit, applies the column's lookup or conversion, then recomputes the edited pair,
    ''' the row, the footer and the row's error flags, in that order. The cases that exit early skip
    ''' all four steps.
    ''' </summary>
    Private Sub PGrid_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles PGrid.CellEndEdit
        ' C_E_i_t = 1 tells PGrid_KeyDown that an edit has just ended. The Enter that follows then
        ' sends one Left key and resets the flag.
        C_E_i_t = 1
        HeaderIn = False
        Grid_Search_By = "Body"
        ' This runs before the cases, so a numeric cell emptied by the user already has its
        ' earlier value back when the row is recomputed.
        Clear_Un_Releted_GridValue(e.RowIndex, e.ColumnIndex, "E")
        Select Case PGrid.Columns(e.ColumnIndex).Name
            Case "BENEFIT"
                ' Benefit takes the highlighted lookup row. Product, FreeProduct, Unit and TAX
                ' below take the first lookup row.
                PGrid.CurrentRow.Cells("BENEFIT").Tag = CGrid.CurrentRow.Cells("ID").Value
                PGrid.CurrentRow.Cells("BENEFIT").Value = CGrid.CurrentRow.Cells("Name").Value
            Case "Barcode"
                If BARCODESEARCH(PGrid.CurrentRow.Cells("Barcode").Value, "Grid") = True Then
                    SendKeys.Send("{Left}")
                Else
                    SendKeys.Send("{Left}")
                End If
            Case "Product"
                ' When nothing matches, the whole row and its product link are cleared.
                If CGrid.RowCount = 0 Then
                    Grid_Row_Clear(PGrid.CurrentRow.Index)
                    PGrid.CurrentRow.Cells("Product").Value = ""
                    PGrid.CurrentRow.Cells("Product").Tag = ""
                    SendKeys.Send("{Left}")
                    Exit Sub
                End If
                PGrid.CurrentRow.Cells("Product").Tag = CGrid.Rows(0).Cells("ID").Value
                PGrid.CurrentRow.Cells("Product").Value = CGrid.Rows(0).Cells("Name").Value
                PGrid.CurrentRow.Cells("Location").Value = General_Class.SingleString("Select Name From Master_Location Where ID=(Select Location From Master_Product Where ID='" & Replace(Convert.ToString(PGrid.CurrentRow.Cells("Product").Tag), "'", "''") & "')")
                PGrid.CurrentRow.Tag = General_Class.SingleInteger("Select Batch From Master_Product Where ID='" & Replace(Convert.ToString(PGrid.CurrentRow.Cells("Product").Tag), "'", "''") & "'", False)
                PGrid.CurrentRow.Cells("Weightscale").Tag = General_Class.SingleInteger("Select Weightscale From Master_Product Where ID='" & Replace(Convert.ToString(PGrid.CurrentRow.Cells("Product").Tag), "'", "''") & "'", False)
                ' A batch product opens the batch dialog at once unless the Purchase_KeyDN setting
                ' is on. If the dialog yields no usable batch, the row is cleared.
                If PGrid.CurrentRow.Tag = 1 Then
                    If CBool(My.Settings.Purchase_KeyDN) = False Then
                        If BATCHSEARCH("NEW", CInt(Val(PGrid.CurrentRow.Cells("Product").Tag)), "Grid") = False Then
                            PGrid.CurrentRow.Cells("BatchNO").Value = ""
                            PGrid.CurrentRow.Cells("BatchNO").Tag = ""
                            Check_Error_Grid(PGrid.CurrentRow.Index)
                            Grid_Row_Clear(PGrid.CurrentRow.Index)
                            SendKeys.Send("{Left}")
                            Exit Sub
                        End If
                    End If
                End If
                ' A plain product gets batch BASE with ID 0 and is filled from the product master.
                ' Grid_Row_Clear runs first, so values from a product chosen earlier do not
                ' linger.
                If PGrid.CurrentRow.Tag = 0 Then
                    PGrid.CurrentRow.Cells("BatchNO").Value = "BASE"
                    PGrid.CurrentRow.Cells("BatchNO").Tag = 0
                    Grid_Row_Clear(PGrid.CurrentRow.Index)
                    Grid_Row_Product_Only(PGrid.CurrentRow.Index, "Grid", PGrid.CurrentRow.Cells("Product").Tag)
                End If
            Case "FreeProduct"
                If CGrid.RowCount = 0 Then
                    PGrid.CurrentRow.Cells("FreeProduct").Value = ""
                    PGrid.CurrentRow.Cells("FreeProduct").Tag = ""
                    Exit Sub
                End If
                PGrid.CurrentRow.Cells("FreeProduct").Tag = CGrid.Rows(0).Cells("ID").Value
                PGrid.CurrentRow.Cells("FreeProduct").Value = CGrid.Rows(0).Cells("Name").Value
                ' Choosing a free product exits here, so totals and error flags are not recomputed
                ' for it.
                Exit Sub
            Case "Unit"
                If CGrid.RowCount = 0 Then
                    Exit Sub
                End If
                ' The unit lookup columns are read by position: 0 is the ID, 1 the name, 2 the
                ' unit count, 3 the discount rate and 5 the MRP.
                PGrid.CurrentRow.Cells("Unit").Tag = CGrid.Rows(0).Cells(0).Value
                PGrid.CurrentRow.Cells("Unit").Value = CGrid.Rows(0).Cells(1).Value
                PGrid.CurrentRow.Cells("UnitQty").Tag = CGrid.Rows(0).Cells(2).Value
                ' Rates come from the unit only on plain rows (Tag 0). Batch rows keep the rates
                ' of their batch.
                If PGrid.CurrentRow.Tag = 0 Then
                    PGrid.CurrentRow.Cells("DiscountRate").Value = CGrid.Rows(0).Cells(3).Value
                    PGrid.CurrentRow.Cells("Purchaserate").Value = CGrid.Rows(0).Cells("PurchaseRate").Value
                    PGrid.CurrentRow.Cells("Salesrate").Value = CGrid.Rows(0).Cells("Salesrate").Value
                    PGrid.CurrentRow.Cells("MRPRate").Value = CGrid.Rows(0).Cells(5).Value
                    PGrid.CurrentRow.Cells("FreeProduct").Tag = CGrid.Rows(0).Cells("FP").Value
                    PGrid.CurrentRow.Cells("FreeProduct").Value = General_Class.SingleString("Select Name From Master_Product Where ID='" & Replace(Convert.ToString(CGrid.Rows(0).Cells("fp").Value), "'", "''") & "'")
                    PGrid.CurrentRow.Cells("FreeProductQty").Tag = Val(CGrid.Rows(0).Cells("FPQty").Value)
                End If

            Case "Weightscale"
                If Val(MAINFORM.GENERAL_OPTIONS_1("WEIGHTSCALE")) = 1 Then
                    ' With the WEIGHTSCALE option, the typed scale text is passed to
                    ' General_Class.Get_Expression and the result becomes the weight.
                    PGrid.CurrentRow.Cells("Weight").Value = General_Class.Get_Expression(PGrid.CurrentRow.Cells("Weightscale").Value)
                End If
            Case "TAX"
                If CGrid.RowCount = 0 Then
                    Exit Sub
                End If
                ' The tax lookup columns are the ID, the name and the rate. The rate goes to the
                ' TAXAmount Tag for the recomputation below.
                PGrid.CurrentRow.Cells("TAX").Tag = CGrid.Rows(0).Cells(0).Value
                PGrid.CurrentRow.Cells("TAX").Value = CGrid.Rows(0).Cells(1).Value
                PGrid.CurrentRow.Cells("TAXAmount").Tag = CGrid.Rows(0).Cells(2).Value
            Case "Inclrate"
                PGrid.CurrentRow.Cells("Inclrate").ToolTipText = Val(PGrid.CurrentRow.Cells("Inclrate").Value)
            Case TotalWeight.Name
                Try
                    ' A typed total weight is turned into a weight per unit. For example, 30 over
                    ' a quantity of 12 gives 2.5.
                    PGrid.CurrentRow.Cells(Weight.Name).Value = Val(PGrid.CurrentRow.Cells(TotalWeight.Name).Value) / PGrid.CurrentRow.Cells(Quantity.Name).Value
                Catch ex As Exception
                End Try

        End Select
        ' The edited column's name tells Grid_Row_Batch_Less which partner to derive.
        ' RowSummations then recomputes the whole row with the new pair.
        Grid_Row_Batch_Less(PGrid.Columns(e.ColumnIndex).Name)
        RowSummations(PGrid.CurrentRow.Index, PGrid.Columns(e.ColumnIndex).Name)
        Summations("")
        ' The checks run on the row that holds the current cell after the edit.
        Check_Error_Grid(PGrid.CurrentCell.RowIndex)
    End Sub

    Private Sub PGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PGrid.KeyDown
        HeaderIn = False
        Grid_Search_By = "Body"
        TAB_Enter_By = True
        ' Delete recomputes the footer. The removed row itself is handled by PGrid_RowsRemoved.
        If e.KeyCode = Keys.Delete Then
            Try
                Summations("")
            Catch ex As Exception
            End Try
        ElseIf e.KeyCode = Keys.Enter Then
            If C_E_i_t = 1 Then
                SendKeys.Send("{Left}")
                C_E_i_t = 0
            End If
        End If
        If e.KeyCode = Keys.Enter Then
            Try
                ' Pressing Enter on an empty barcode or product cell also sends a Left key.
                If PGrid.Columns(PGrid.CurrentCell.ColumnIndex).Name.ToLower = "barcode" Or PGrid.Columns(PGrid.CurrentCell.ColumnIndex).Name.ToLower = "product" Then
                    If PGrid.CurrentCell.Value = "" Then
                        SendKeys.Send("{Left}")
                    End If
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' After any removal, the footer is recomputed and every row, including the blank new-entry
    ''' row, is renumbered from 1.
    ''' </summary>
    Private Sub PGrid_RowsRemoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles PGrid.RowsRemoved
        HeaderIn = False
        Grid_Search_By = "Body"
        Summations("")
        For i = 0 To PGrid.Rows.Count - 1
            PGrid.Rows(i).HeaderCell.Value = (i + 1).ToString
        Next
    End Sub

    Private Sub PGrid_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs) Handles PGrid.RowsAdded
        HeaderIn = False
        If DataView = True Then
            For i = 0 To PGrid.Rows.Count - 1
                PGrid.Rows(i).HeaderCell.Value = (i + 1).ToString
            Next
        Else
            ' Outside a view load, only the added row and the blank new-entry row are numbered.
            ' For example, a row added at index 4 shows 5 and the blank row below it shows 6.
            PGrid.Rows(e.RowIndex).HeaderCell.Value = (e.RowIndex + 1).ToString
            If PGrid.Rows.Count > 1 Then PGrid.Rows(PGrid.NewRowIndex).HeaderCell.Value = (PGrid.NewRowIndex + 1).ToString
        End If
    End Sub

    ''' <summary>
    ''' Every lookup row is renumbered from 1 on each add.
    ''' </summary>
    Private Sub CGrid_RowsAdded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles CGrid.RowsAdded
        For i = 0 To CGrid.Rows.Count - 1
            CGrid.Rows(i).HeaderCell.Value = (i + 1).ToString
        Next
    End Sub

    ''' <summary>
    ''' Closing is allowed only when the grid holds just the blank new-entry row. Otherwise the
    ''' close is cancelled and focus returns to the grid.
    ''' </summary>
    Private Sub Master_Sales_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If PGrid.RowCount = 1 Then
            FRMCLOSED = True
            Exit Sub
        End If
        e.Cancel = True
        MsgBox("Please data not cleared in " & Text, MsgBoxStyle.OkOnly)
        PGrid.Focus()
    End Sub

    ''' <summary>
    ''' Enter in the lookup grid copies the highlighted entry into the PGrid column named by
    ''' PGridSearch, when the search came from the grid body. Focus then returns to PGrid.
    ''' </summary>
    Private Sub CGrid_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CGrid.KeyDown
        If e.KeyCode = Keys.Enter Then

            ' Resetting the flag stops PGrid_KeyDown from sending its Left key after a choice made
            ' here.
            C_E_i_t = 0
            If Grid_Search_By = "Body" Then
                TAB_Enter_By = True

                If CGrid Is Nothing = False Then
                    If CGrid.RowCount = 0 Then Exit Sub
                    If PGridSearch = "BENEFIT" Then
                        PGrid.CurrentRow.Cells("BENEFIT").Tag = CGrid.CurrentRow.Cells("ID").Value
                        PGrid.CurrentRow.Cells("BENEFIT").Value = CGrid.CurrentRow.Cells("Name").Value
                        PGrid.Focus()
                    ElseIf PGridSearch = "Product" Then
                        PGrid.CurrentRow.Cells("Product").Tag = CGrid.CurrentRow.Cells("ID").Value
                        PGrid.CurrentRow.Cells("Product").Value = CGrid.CurrentRow.Cells("Name").Value
                        Dim ValuePID As Integer = 0
                        Try
                            ValuePID = Val(PGrid.CurrentRow.Cells("Product").Tag)
                        Catch ex As Exception

                        End Try
                        PGrid.CurrentRow.Cells("Location").Value = SingleString("Select Name From Master_Location Where ID=(Select Location From Master_Product Where ID='" & PGrid.CurrentRow.Cells("Product").Tag & "')")
                        PGrid.Focus()

                        ' For a product, the batch dialog comes first. When it yields no batch,
                        ' which is always the case for a plain product, the row is filled as a
                        ' plain product.
                        If BATCHSEARCH("SELECT", Val(PGrid.CurrentRow.Cells("Product").Tag), "Grid") = False Then
                            PGrid.CurrentRow.Tag = SingleInteger("Select Batch From Master_Product Where ID='" & Val(PGrid.CurrentRow.Cells("Product").Tag) & "'", False)
                            Grid_Row_Clear(PGrid.CurrentRow.Index)
                            Grid_Row_Product_Only(PGrid.CurrentRow.Index, "Grid", ValuePID)
                            Check_Error_Grid(PGrid.CurrentRow.Index)
                        End If

                    ElseIf PGridSearch = "FreeProduct" Then
                        PGrid.CurrentRow.Cells("FreeProduct").Tag = CGrid.CurrentRow.Cells("ID").Value
                        PGrid.CurrentRow.Cells("FreeProduct").Value = CGrid.CurrentRow.Cells("Name").Value
                        PGrid.Focus()
                    ElseIf PGridSearch = "BatchNO" Then
                        ' Only the batch number text is copied. The BatchNO Tag keeps whatever ID
                        ' it had before.
                        PGrid.CurrentRow.Cells("BatchNO").Value = CGrid.CurrentRow.Cells(0).Value
                        PGrid.Focus()
                    ElseIf PGridSearch = "Unit" Then
                        PGrid.CurrentRow.Cells("Unit").Tag = CGrid.CurrentRow.Cells(0).Value
                        PGrid.CurrentRow.Cells("Unit").Value = CGrid.CurrentRow.Cells(1).Value
                        PGrid.CurrentRow.Cells("UnitQty").Tag = CGrid.CurrentRow.Cells(2).Value
                        ' As in the Unit case of CellEndEdit, only plain rows take their rates and
                        ' free product from the unit.
                        If PGrid.CurrentRow.Tag = 0 Then
                            PGrid.CurrentRow.Cells("DiscountRate").Value = CGrid.CurrentRow.Cells(3).Value
                            PGrid.CurrentRow.Cells("Purchaserate").Value = CGrid.CurrentRow.Cells("PurchaseRate").Value
                            PGrid.CurrentRow.Cells("Salesrate").Value = CGrid.CurrentRow.Cells("Salesrate").Value
                            PGrid.CurrentRow.Cells("MRPRate").Value = CGrid.CurrentRow.Cells(5).Value
                            PGrid.CurrentRow.Cells("FreeProduct").Tag = CGrid.CurrentRow.Cells("FP").Value
                            PGrid.CurrentRow.Cells("FreeProduct").Value = SingleString("Select Name From Master_Product Where ID='" & CGrid.CurrentRow.Cells("fp").Value & "'")
                            PGrid.CurrentRow.Cells("FreeProductQty").Tag = Val(CGrid.CurrentRow.Cells("FPQty").Value)
                        End If
                        PGrid.Focus()
                    ElseIf PGridSearch = "TAX" Then
                        PGrid.CurrentRow.Cells("TAX").Tag = CGrid.CurrentRow.Cells(0).Value
                        PGrid.CurrentRow.Cells("TAX").Value = CGrid.CurrentRow.Cells(1).Value
                        PGrid.CurrentRow.Cells("TAXAmount").Tag = CGrid.CurrentRow.Cells(2).Value
                        PGrid.Focus()
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets error texts on the cells of row RowIndex for quantity, product, batch, weight, unit,
    ''' tax and stop-sale. It joins them into the row's ErrorText, such as "Error: Qty;Unit;", which
    ''' Check_Relationship refuses to pass.
    ''' </summary>
    Sub Check_Error_Grid(ByVal RowIndex As Integer)
        Dim Qty_b As Boolean = False
        Dim ERR_Str As String = ""
        If Val(PGrid.Rows(RowIndex).Cells("Quantity").Value) = 0 Then
            ' A zero quantity is allowed only when the PURCHASEZEROQTY option is 1 and the row has
            ' a free quantity. For example, 0 bought with 2 free passes.
            If MAINFORM.GENERAL_OPTIONS_1("PURCHASEZEROQTY") = 1 Then
                If Val(PGrid.Rows(RowIndex).Cells("FreeProductQty").Value) = 0 Then
                    PGrid.Rows(RowIndex).Cells("Quantity").ErrorText = "Invalid Quantity"
                    ERR_Str = "Qty;"
                    Qty_b = True
                Else
                    PGrid.Rows(RowIndex).Cells("Quantity").ErrorText = ""
                End If
            Else
                PGrid.Rows(RowIndex).Cells("Quantity").ErrorText = "Invalid Quantity"
                ERR_Str = "Qty;"
                Qty_b = True
            End If

        Else
            PGrid.Rows(RowIndex).Cells("Quantity").ErrorText = ""
        End If
        ' A product needs both an ID and a name. A typed name with no matching ID is flagged.
        If Val(PGrid.Rows(RowIndex).Cells("Product").Tag) = 0 Or PGrid.Rows(RowIndex).Cells("Product").Value = "" Then
            PGrid.Rows(RowIndex).Cells("Product").ErrorText = "Invalid Product"
            ERR_Str = ERR_Str & "Product;"
            Qty_b = True
        Else
            PGrid.Rows(RowIndex).Cells("Product").ErrorText = ""
        End If
        ' A batch row needs both a batch number and a nonzero batch ID. A plain row is forced to
        ' BASE and never flagged here.
        If Val(PGrid.Rows(RowIndex).Tag) = 1 Then
            If Convert.ToString(PGrid.Rows(RowIndex).Cells("BatchNO").Value) = "" Or Val(PGrid.Rows(RowIndex).Cells("BatchNO").Tag) = 0 Then
                PGrid.Rows(RowIndex).Cells("BatchNO").ErrorText = "Invalid BatchNO"
                ERR_Str = ERR_Str & "BatchNO;"
                Qty_b = True
            Else
                PGrid.Rows(RowIndex).Cells("BatchNO").ErrorText = ""
            End If
        Else
            PGrid.Rows(RowIndex).Cells("BatchNO").Value = "BASE"
            PGrid.Rows(RowIndex).Cells("BatchNO").ErrorText = ""
        End If
        If Val(PGrid.Rows(RowIndex).Cells("Weightscale").Tag) = 1 Then
            ' Only weighed items need a positive weight, and a weight of 0 or below is flagged.
            If Val(PGrid.Rows(RowIndex).Cells("weight").Value) <= 0 Then
                PGrid.Rows(RowIndex).Cells("weight").ErrorText = "Invalid Unit"
                ERR_Str = ERR_Str & "weight;"
                Qty_b = True
            Else
                PGrid.Rows(RowIndex).Cells("weight").ErrorText = ""
            End If
        Else
            PGrid.Rows(RowIndex).Cells("weight").ErrorText = ""
        End If
        ' A unit needs both its price-list ID and its name.
        If Val(PGrid.Rows(RowIndex).Cells("Unit").Tag) = 0 Or PGrid.Rows(RowIndex).Cells("Unit").Value = "" Then
            PGrid.Rows(RowIndex).Cells("Unit").ErrorText = "Invalid Unit"
            ERR_Str = ERR_Str & "Unit;"
            Qty_b = True
        Else
            PGrid.Rows(RowIndex).Cells("Unit").ErrorText = ""
        End If
        Try
            ' If this comparison throws, the tax cell keeps its previous error text.
            If Val(PGrid.Rows(RowIndex).Cells("Tax").Tag) = 0 Or PGrid.Rows(RowIndex).Cells("Tax").Value = 0 Then
                PGrid.Rows(RowIndex).Cells("Tax").ErrorText = "Invalid Tax"
                ERR_Str = ERR_Str & "Tax;"
                Qty_b = True
            Else
                PGrid.Rows(RowIndex).Cells("Tax").ErrorText = ""
            End If
        Catch ex As Exception

        End Try

        Try
            ' A row whose ForeColor is Red is reported as a stop-sale line, using its number
            ' counted from 1.
            If PGrid.Rows(RowIndex).DefaultCellStyle.ForeColor = Color.Red Then

                PGrid.Rows(RowIndex).Cells(Variance.Name).ErrorText = "Stop Sales In " & RowIndex + 1 & " Line;"
                ERR_Str = ERR_Str & "Stop Sales In " & RowIndex + 1 & " Line;"
                Qty_b = True
            Else
                PGrid.Rows(RowIndex).Cells(Variance.Name).ErrorText = ""
            End If
        Catch ex As Exception

        End Try

        If Qty_b = True Then
            PGrid.Rows(RowIndex).ErrorText = "Error: " & ERR_Str
        Else
            PGrid.Rows(RowIndex).ErrorText = ""
        End If
        If Qty_b = True Then
            PGrid.Rows(RowIndex).ErrorText = "Error: " & ERR_Str
        Else
            PGrid.Rows(RowIndex).ErrorText = ""
        End If

    End Sub

    ''' <summary>
    ''' Keeps a numeric cell from being emptied. On begin edit ("B") the value is saved in the
    ''' tooltip. On end edit ("E"), a value that reads as 0 is replaced by the saved one, so
    ''' clearing a rate of 25 restores 25, while a saved 0 stays 0.
    ''' </summary>
    Sub Clear_Un_Releted_GridValue(ByVal I As Integer, ByVal J As Integer, ByVal Tag As String)
        If Tag = "B" Then
            ' Only columns whose DataPropertyName reads as 1 take part, so DataPropertyName serves
            ' as the flag for this behaviour.
            If Val(PGrid.Columns(J).DataPropertyName) = 1 Then
                PGrid.Rows(I).Cells(J).ToolTipText = PGrid.Rows(I).Cells(J).Value
            End If
        ElseIf Tag = "E" Then
            If Val(PGrid.Columns(J).DataPropertyName) = 1 Then
                If Val(PGrid.Rows(I).Cells(J).Value) = 0 Then
                    If Val(PGrid.Rows(I).Cells(J).ToolTipText) = 0 Then
                        PGrid.Rows(I).Cells(J).Value = 0
                    Else
                        PGrid.Rows(I).Cells(J).Value = PGrid.Rows(I).Cells(J).ToolTipText
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Updates the partner of the edited rate and amount pair on the current row. Editing a rate
    ''' derives the amount and editing an amount derives the rate, for discount, cess, deduction and
    ''' both other costs. Unit and TAX edits refresh UnitQty and TAXAmount instead.
    ''' </summary>
    Sub Grid_Row_Batch_Less(ByVal ColumnName As String)
        Try
            Dim Rate, Amount, Multiplier, Weight, DisAmount, DisRate, TaxAmount, TaxPerc As Decimal
            Rate = PGrid.CurrentRow.Cells("Purchaserate").Value
            Multiplier = PGrid.CurrentRow.Cells("UnitQty").Value
            ' The other costs are measured against rate times UnitQty alone, the same base that
            ' Extraamount uses.
            Amount = (Rate * Multiplier)
            Weight = 1

            If Val(PGrid.CurrentRow.Cells("Weightscale").Tag) = 1 Then
                Weight = Val(PGrid.CurrentRow.Cells("weight").Value)
            End If
            If Weight <= 0 Then
                Weight = 1
            End If
            If ColumnName = "DiscountRate" Then
                DisRate = Val(PGrid.CurrentRow.Cells("DiscountRate").Value)
                PGrid.CurrentRow.Cells("DiscountRate").Value = DisRate
                ' The discount and cess bases include weight. A rate of 25, UnitQty 12, weight 2
                ' and 4 percent give 24.
                DisAmount = (Rate * (DisRate / 100) * (Multiplier * Weight))
                PGrid.CurrentRow.Cells("DiscountAmount").Value = DisAmount
            ElseIf ColumnName = "DiscountAmount" Then

                DisAmount = Val(PGrid.CurrentRow.Cells("DiscountAmount").Value)
                PGrid.CurrentRow.Cells("DiscountAmount").Value = DisAmount
                ' In reverse, an amount of 24 on the same base of 600 gives 4 percent. A zero base
                ' throws into the Catch and leaves the rate unchanged.
                DisRate = (DisAmount * 100) / (Rate * (Multiplier * Weight))
                PGrid.CurrentRow.Cells("DiscountRate").Value = DisRate

            ElseIf ColumnName = CessRate.Name Then

                DisRate = Val(PGrid.CurrentRow.Cells("CessRate").Value)
                PGrid.CurrentRow.Cells("CessRate").Value = DisRate
                DisAmount = (Rate * (DisRate / 100) * (Multiplier * Weight))
                PGrid.CurrentRow.Cells("CessAmount").Value = DisAmount

            ElseIf ColumnName = Cessamount.Name Then
                DisAmount = Val(PGrid.CurrentRow.Cells("CessAmount").Value)
                PGrid.CurrentRow.Cells("CessAmount").Value = DisAmount
                DisRate = (DisAmount * 100) / (Rate * (Multiplier * Weight))
                PGrid.CurrentRow.Cells(CessRate.Name).Value = DisRate

            ElseIf ColumnName = "Unit" Then
                ' A new unit changes the unit count in the Tag, so UnitQty is recomputed from the
                ' current quantity. For example, 3 × 12 gives 36.
                PGrid.CurrentRow.Cells("UnitQty").Value = PGrid.CurrentRow.Cells("Quantity").Value * PGrid.CurrentRow.Cells("UnitQty").Tag

            ElseIf ColumnName = "TAX" Then
                ' This tax amount is provisional. RowSummations, called next in CellEndEdit,
                ' recomputes it from the gross.
                PGrid.CurrentRow.Cells("TAXAmount").Value = (Val(PGrid.CurrentRow.Cells("TAXAmount").Tag) / 100) * (PGrid.CurrentRow.Cells("Purchaserate").Value - Val(PGrid.CurrentRow.Cells("DiscountRate").Value))

            ElseIf ColumnName = "deductionrate1" Then
                TaxPerc = Val(PGrid.CurrentRow.Cells("deductionrate1").Value)
                PGrid.CurrentRow.Cells("deductionrate1").Value = TaxPerc
                ' The deduction is measured against ShortCalculation's net, the same base that
                ' Extraamount uses, so both give the same amount for the same rate.
                TaxAmount = ShortCalculation(PGrid.CurrentRow.Index) * (TaxPerc / 100)
                PGrid.CurrentRow.Cells("deductionamount1").Value = TaxAmount

            ElseIf ColumnName = "deductionamount1" Then
                TaxAmount = Val(PGrid.CurrentRow.Cells("deductionamount1").Value)
                PGrid.CurrentRow.Cells("deductionamount1").Value = TaxAmount
                Dim TaxableAmount As Decimal = ShortCalculation(PGrid.CurrentRow.Index)
                TaxPerc = (TaxAmount * 100) / TaxableAmount
                PGrid.CurrentRow.Cells("deductionrate1").Value = TaxPerc

            ElseIf ColumnName = "othercostrate1" Then
                TaxPerc = Val(PGrid.CurrentRow.Cells("othercostrate1").Value)
                PGrid.CurrentRow.Cells("othercostrate1").Value = TaxPerc
                ' For example, 2 percent on a base of 300 gives an other cost of 6.
                TaxAmount = Amount * (TaxPerc / 100)
                PGrid.CurrentRow.Cells("othercostamount1").Value = TaxAmount
            ElseIf ColumnName = "othercostamount1" Then
                TaxAmount = Val(PGrid.CurrentRow.Cells("othercostamount1").Value)
                PGrid.CurrentRow.Cells("othercostamount1").Value = TaxAmount
                TaxPerc = (TaxAmount * 100) / Amount
                PGrid.CurrentRow.Cells("othercostrate1").Value = TaxPerc

            ElseIf ColumnName = "othercostrate2" Then
                TaxPerc = Val(PGrid.CurrentRow.Cells("othercostrate2").Value)
                PGrid.CurrentRow.Cells("othercostrate2").Value = TaxPerc
                TaxAmount = Amount * (TaxPerc / 100)
                PGrid.CurrentRow.Cells("othercostamount2").Value = TaxAmount
            ElseIf ColumnName = "othercostamount2" Then
                TaxAmount = Val(PGrid.CurrentRow.Cells("othercostamount2").Value)
                PGrid.CurrentRow.Cells("othercostamount2").Value = TaxAmount
                TaxPerc = (TaxAmount * 100) / Amount
                PGrid.CurrentRow.Cells("othercostrate2").Value = TaxPerc

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Resolves a scanned or typed code according to the BARCODESEARCH option and fills the grid,
    ''' returning True when a row was filled. BARCODE and SHORTNAME look up the product column of
    ''' that name. BATCH/PRODUCT tries batch numbers and barcodes first, then a barcode of a plain
    ''' product, then the product search dialog.
    ''' </summary>
    Function BARCODESEARCH(ByVal BARCODEVALUE As String, ByVal Indexfrom As String) As Boolean
        ' An empty code returns the default value False.
        If BARCODEVALUE = "" Then Exit Function
        Dim SqlValue As String = Replace(BARCODEVALUE, "'", "''")
        Dim prodid, bid As Integer

        Select Case CStr(MAINFORM.GENERAL_OPTIONS_1("BARCODESEARCH"))
            Case "BARCODE", "SHORTNAME"
                ' The option value itself is used as the column name. Only the two names matched
                ' by this Case reach here.
                prodid = SingleInteger("SELECT ID FROM MASTER_PRODUCT WHERE " & MAINFORM.GENERAL_OPTIONS_1("BARCODESEARCH") & "='" & SqlValue & "'", False)
                If SingleInteger("Select Batch From Master_Product Where ID='" & prodid & "'", False) = 1 Then
                    ' A batch product needs at least one batch, and the batch dialog then opens in
                    ' NEW mode.
                    Dim IDBTH As Integer = SingleInteger("Select Count(*) From Master_BatchList Where Product='" & prodid & "'", False)
                    If IDBTH = 0 Then
                        MsgBox("No Batch Found")
                        Exit Function
                    Else
                        BARCODESEARCH = BATCHSEARCH("NEW", prodid, Indexfrom)
                    End If
                Else
                    If Val(prodid) = 0 Then
                        BARCODESEARCH = False
                    Else
                        Grid_Row_Product_Only(0, Indexfrom, prodid)
                        BARCODESEARCH = True
                    End If
                End If
            Case "BATCH/PRODUCT"
                ' A single "." opens the batch information search instead of looking up a code.
                If BARCODEVALUE = "." Then SEARCHBATCH_INFO("TBatchNo") : Exit Function
                ' A batch is found by its number, its alternate barcode or an extra barcode in
                ' Master_Batchlist_Barcode.
                bid = SingleInteger("SELECT ID FROM MASTER_BATCHLIST WHERE (BATCHNO='" & SqlValue & "' or alternatebarcode='" & SqlValue & "') or Id in (select BatchID  from Master_Batchlist_Barcode where Barcode ='" & SqlValue & "') ", False)
                If Not (bid = 0) Then
                    Dim BatchCount As Integer = SingleInteger("Select Count(*) From Master_BatchList Where ID='" & bid & "' or Id in (select BatchID  from Master_Batchlist_Barcode where Barcode ='" & SqlValue & "') ", False)
                    If BatchCount = 0 Then
                        BARCODESEARCH = BATCHIDSEARCH("NEW", bid, Indexfrom)
                    Else
                        ' With the ALTERNATEBARCODE option, the batch's product ID is passed on
                        ' and the batch dialog opens for that product.
                        If MAINFORM.GENERAL_OPTIONS_1("ALTERNATEBARCODE") = 1 Then
                            bid = SingleInteger("SELECT Product FROM MASTER_BATCHLIST WHERE (BATCHNO='" & SqlValue & "' or alternatebarcode='" & SqlValue & "') or Id in (select BatchID  from Master_Batchlist_Barcode where Barcode ='" & SqlValue & "')", False)
                            BARCODESEARCH = ALTERNATEBARCODE_PRODUCTSEARCH(bid, BARCODEVALUE, Indexfrom)
                        Else
                            BARCODESEARCH = BATCHIDSEARCH("SELECT", bid, Indexfrom)
                        End If
                    End If
                Else
                    If bid = 0 Then
                        ' Only a product without batches (BATCH=0) is matched on its own barcode
                        ' here.
                        bid = SingleInteger("SELECT ID FROM MASTER_PRODUCT WHERE BARCODE='" & SqlValue & "' AND BATCH=0", False)
                        If bid = 0 Then
                            ' The product search dialog is the last resort, and its result becomes
                            ' the return value.
                            If PRODUCTSEARCH(BARCODEVALUE, Indexfrom) = False Then
                                BARCODESEARCH = False
                            Else
                                BARCODESEARCH = True
                            End If
                        Else
                            Grid_Row_Product_Only(0, Indexfrom, bid)
                            BARCODESEARCH = True
                        End If
                    End If
                End If
            Case Else
                BARCODESEARCH = False
        End Select
    End Function

    ''' <summary>
    ''' Opens the search dialog in BATCHINFO mode. On OK, it adds the chosen batch ID to the grid
    ''' and writes the typed text into that row's Barcode cell. It always returns 0.
    ''' </summary>
    Function SEARCHBATCH_INFO(ByVal Str_Name As String) As Integer ' Batch search Id and Value
        Dim intd As Integer
        Dim str As String
        Try
            SEARCHBATCH_INFO = 0
            str = ""
            If Str_Name = "TBatchNo" Then
                Dim dlgres As Windows.Forms.DialogResult
                Using VN As New frmSearchdialog
                    VN.Tag = "BATCHINFO"
                    dlgres = VN.ShowDialog
                    ' The text and tag are read inside the Using block, before the dialog is
                    ' disposed.
                    str = VN.SEARCHTXT.Text
                    intd = VN.SEARCHTXT.Tag
                End Using
                If dlgres = Windows.Forms.DialogResult.OK Then
                    Try
                        Grid_Row_BatchAdd_Only(intd, "Grid", 0)
                        ' Grid_Row_BatchAdd_Only leaves the current cell on the batch's row, so
                        ' the barcode lands on that row.
                        PGrid.CurrentRow.Cells(Barcode.Name).Value = str
                        PGrid.Focus()
                    Catch ex As Exception
                    End Try

                End If
            End If

        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Adds a known batch by ID after three checks: the batch exists, it is not expired when
    ''' EXPIRYPRODUCT is NOT ALLOW, and NEGATIVESTOCK passes.
    ''' </summary>
    Function BATCHIDSEARCH(ByVal AccessDesc As String, ByVal BatchID As Integer, ByVal Indexfrom As String) As Boolean
        Try
            If SingleInteger("Select Count(*) From Master_BatchList Where ID='" & BatchID & "'", False) = 0 Then Return False
            If MAINFORM.GENERAL_OPTIONS_1("EXPIRYPRODUCT") = "NOT ALLOW" Then
                ' Expiry is compared with today's date here, while BATCHSEARCH compares it with
                ' the bill date DateValue. A batch that expires today is not before today, so it
                ' passes.
                If SingleInteger("Select Count(*) From Master_BatchList Where ID='" & BatchID & "' and ExpiryDate<'" & Format(Now, "yyyy-MM-dd") & "'", False) = 1 Then
                    MsgBox("Expiry stock not allowed")
                    Return False
                End If
            End If
            If NEGATIVESTOCK("Master_BatchList", BatchID) = False Then Return False
            ' Quantity 0 lets Grid_Row_BatchAdd_Only keep the row's own quantity or default it to
            ' 1.
            Grid_Row_BatchAdd_Only(BatchID, Indexfrom, 0)
            If Indexfrom = "Grid" Then PGrid.Focus()
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Opens the batch dialog for a batch product and, on OK, adds the chosen batch or batches. It
    ''' returns False with no dialog for a plain or unknown product, and False when the dialog is
    ''' cancelled or a check fails.
    ''' </summary>
    Function BATCHSEARCH(ByVal AccessDesc As String, ByVal ProductID As Integer, ByVal Indexfrom As String) As Boolean
        If SingleInteger("Select count(*) From Master_Product Where Batch=1 and ID='" & ProductID & "'", False) = 0 Then Return False
        Dim BatchDialog As New MASTER_BATCH
        ' The IDs come from the local buttons that Load filled from MAINFORM.
        BatchDialog.CompanyID = Val(BTN_Local_CompanyID.Tag)
        BatchDialog.UserID = Val(BTN_Local_UserID.Tag)
        BatchDialog.VNo = TInvoice.Text
        BatchDialog.GridName = "MASTERBATCH_PURCHASE"
        BatchDialog.AccessibleDescription = AccessDesc
        BatchDialog.Tag = ProductID
        BatchDialog.AccessibleName = SingleString("Select Name From Master_Product Where ID='" & ProductID & "'")
        Try
            If BatchDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                If SingleInteger("Select Count(*) From Master_BatchList Where ID='" & BatchDialog.BATCHTXT.Tag & "'", False) = 0 Then Return False
                If MAINFORM.GENERAL_OPTIONS_1("EXPIRYPRODUCT") = "NOT ALLOW" Then
                    ' The expiry test uses the bill date, so a bill dated back allows batches that
                    ' expired after that date.
                    If SingleInteger("Select Count(*) From Master_BatchList Where ID='" & BatchDialog.BATCHTXT.Tag & "' and ExpiryDate<'" & Format(DateValue, "yyyy-MM-dd") & "'", False) = 1 Then
                        MsgBox("Expiry stock not allowed")
                        Return False
                    End If
                End If
                If TABLE = "PURCHASERETURN" Then
                    If NEGATIVESTOCK("Master_BatchList", BatchDialog.BATCHTXT.Tag) = False Then Return False
                End If
                If BatchDialog.BATCHTXT.AccessibleName Is Nothing Then BatchDialog.BATCHTXT.AccessibleName = ""
                ' When the dialog returns several IDs joined by commas in BATCHTXT.AccessibleName,
                ' all of them are added. Otherwise only the ID in BATCHTXT.Tag is added.
                If BatchDialog.BATCHTXT.AccessibleName.Contains(",") = True Then
                    Grid_Row_BatchAdd_Only(BatchDialog.BATCHTXT.AccessibleName, Indexfrom, 0)
                Else
                    Grid_Row_BatchAdd_Only(BatchDialog.BATCHTXT.Tag, Indexfrom, 0)
                End If
                If Indexfrom = "Grid" Then PGrid.Focus()
                Return True
            End If
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Asks for a product name. An unknown name goes to EDIT_PRODUCT, and if that yields a product
    ''' the flow continues at AFTERNEW. A batch product then opens the batch dialog in NEW mode with
    ''' the scanned code, and a plain product fills the current row.
    ''' </summary>
    Function PRODUCTSEARCH(ByVal BARCODE As String, ByVal INDEXFROM As String) As Boolean
        Dim FRM As New frmSearchdialog
        FRM.Tag = "PRODUCT" : FRM.AccessibleDescription = "STOPENTER"
        FRM.Text = "PRODUCT NAME"
        If FRM.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' A blank name returns the default value False, and so does a cancelled dialog.
            If FRM.SEARCHTXT.Text.Replace(" ", "") = "" Then Exit Function
            ' "#" characters are removed from the name before the lookup.
            FRM.SEARCHTXT.Text = FRM.SEARCHTXT.Text.Replace("#", "")
            If SingleInteger("Select ID From Master_Product Where Name=N'" & FRM.SEARCHTXT.Text.Replace("'", "''") & "'", False) = 0 Then

                Dim C As String = EDIT_PRODUCT(0, FRM.SEARCHTXT.Text)
                If C = "" Then Exit Function Else FRM.SEARCHTXT.Text = C
                FRM.SEARCHTXT.Tag = SingleInteger("Select Id from Master_product where name=N'" & FRM.SEARCHTXT.Text.Replace("'", "''") & "'", False)
                ' If the new product cannot be found by its name, the flow jumps to ENDSEARCH and
                ' returns True without adding a row.
                If Not Val(FRM.SEARCHTXT.Tag) = 0 Then GoTo AFTERNEW Else GoTo ENDSEARCH
            End If
AFTERNEW:
            Dim PID As Integer = FRM.SEARCHTXT.Tag
            Dim OBJ As New MASTER_BATCH
            OBJ.CompanyID = Val(BTN_Local_CompanyID.Tag)
            OBJ.UserID = Val(BTN_Local_UserID.Tag)
            OBJ.VNo = TInvoice.Text
            OBJ.GridName = "MASTERBATCH_PURCHASE"
            OBJ.AccessibleDescription = "NEW" : OBJ.Tag = PID : OBJ.AccessibleName = FRM.SEARCHTXT.Text
            ' The scanned code is handed to the batch dialog through
            ' AccessibleDefaultActionDescription.
            OBJ.AccessibleDefaultActionDescription = BARCODE
            If SingleInteger("Select Batch From Master_Product Where ID='" & PID & "'", False) = 1 Then
                If OBJ.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim Qty As Decimal = 0
                    Try
                        ' The quantity in the first row of the batch dialog becomes the line
                        ' quantity. If that cell is missing, Qty stays 0 and the row keeps or
                        ' defaults its own quantity.
                        Qty = Val(OBJ.DGV.Rows(0).Cells("BQty").Value)
                    Catch ex As Exception
                    End Try
                    Grid_Row_BatchAdd_Only(OBJ.BATCHTXT.AccessibleName, INDEXFROM, Qty)
                Else
                    Exit Function
                End If
            Else
                ' A plain product fills the current row directly. No dialog and no stock check run
                ' here.
                Grid_Row_Product_Only(PGrid.CurrentRow.Index, INDEXFROM, PID)
            End If
        Else
            Exit Function
        End If
ENDSEARCH:
        Return True
    End Function

    ''' <summary>
    ''' Opens the batch dialog for product SearchPID with the scanned barcode and DUPLICATEBATCH on,
    ''' then adds the batch in BATCHTXT.Tag with the dialog's quantity. A plain product returns True
    ''' without adding anything, and only a cancelled dialog returns False.
    ''' </summary>
    Function ALTERNATEBARCODE_PRODUCTSEARCH(ByVal SearchPID As String, ByVal Barcode As String, ByVal INDEXFROM As String) As Boolean

        Dim NAME As String = SingleString("Select Name from master_product where id='" & SearchPID.Replace("'", "''") & "'")
        Dim OBJ As New MASTER_BATCH
        OBJ.CompanyID = Val(BTN_Local_CompanyID.Tag)
        OBJ.UserID = Val(BTN_Local_UserID.Tag)
        OBJ.VNo = TInvoice.Text
        OBJ.GridName = "MASTERBATCH_PURCHASE"
        OBJ.AccessibleDescription = "NEW" : OBJ.Tag = SearchPID : OBJ.AccessibleName = NAME
        OBJ.AccessibleDefaultActionDescription = Barcode
        OBJ.DUPLICATEBATCH = True
        OBJ.BARCODESTRING = Barcode
        If SingleInteger("Select Batch From Master_Product Where ID='" & SearchPID.Replace("'", "''") & "'", False) = 1 Then

            If OBJ.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim Qty As Decimal = 0
                Try
                    Qty = Val(OBJ.DGV.Rows(0).Cells("BQty").Value)
                Catch ex As Exception
                End Try
                ' Unlike PRODUCTSEARCH, only the single ID in BATCHTXT.Tag is added here, not a
                ' comma list.
                Grid_Row_BatchAdd_Only(OBJ.BATCHTXT.Tag, INDEXFROM, Qty)
            Else
                Exit Function
            End If
        End If
        Return True
    End Function
End Class
