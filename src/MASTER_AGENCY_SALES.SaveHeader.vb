Imports CarlosAg.ExcelXmlWriter
Imports DevExpress.Spreadsheet
Imports System
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports System.Drawing
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraPrinting
Imports System.Data.SqlClient
Imports System.Math
Imports DevExpress.XtraEditors.Repository

Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraSpreadsheet.Menu
Imports DevExpress.Spreadsheet.Functions
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraCharts
Imports DevExpress.DataAccess.Sql
Imports DevExpress.Data
Imports System.Windows.Forms

Imports System.Xml.XPath
Imports System.Xml.Serialization

Imports System.Data.Sql
Imports Microsoft.SqlServer
Imports Microsoft.SqlServer.Management.Smo
Imports Microsoft.SqlServer.Management.Common

Imports Newtonsoft.Json
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports DevExpress.XtraNavBar
Imports LanvaTec.MASTER_AGENCY_SALES
Imports DevExpress.XtraPivotGrid.XtraPivotGrid
Imports DevExpress.XtraWizard
Imports QRCoder
Imports DevExpress.XtraCharts.Native

Partial Public Class MASTER_AGENCY_SALES
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Checks the bill on the form and stores it as one header row and its line rows in the table
    ''' pair named by TABLE, returning True only when both are written. It first checks the party's
    ''' account type, the grid lines and the cash-receipt rules. It then works out the rounding,
    ''' points and return reference. In NEW mode it inserts the header under a fresh bill number,
    ''' retrying on failure; in VIEW mode it updates the header by number and first copies the old
    ''' lines into edit_body. All line inserts, updates and deletes go to the server as one
    ''' parameterised batch, followed by the profit sync, shipping, net charges, sales-order removal
    ''' and points credit. It reads and sets form-level state (Mode, TABLE, Action, Duedays,
    ''' OrderLocation, CreditCard, PGrid_UP_Deleted), and Action ends as "insert" or "update" for
    ''' later callers.
    ''' </summary>
    Public Function SaveHeader() As Boolean
        Check_Update()
        Dim CASHTYPE As Integer = 0
        CGrid.Visible = False

        ' The party's AccountType decides the cash or credit path below; type 1 is taken as a cash
        ' party throughout this method.
        CASHTYPE = SingleInteger("Select AccountType From Master_Account Where ID='" & TAccount.Tag & "'", False)
        ' When Sales_User_Compulsory_ refuses the account type, nothing is written and the grid
        ' cursor and popup grid are reset, with any error ignored.
        If Sales_User_Compulsory_(CASHTYPE) = False Then

            Try
                PGrid.Cursor = Cursors.Default
                CGrid.Visible = False
            Catch ex As Exception

            End Try
            Return False
        End If
        ' Only a non-cash party gets due days, and only when none are set yet, so due days already
        ' on the form are kept. A null Duedays column reads as 0.
        If CASHTYPE <> 1 And Duedays = 0 Then Duedays = SingleInteger("Select isnull(Duedays,0)  from Master_Account  Where ID='" & TAccount.Tag & "'", False)
        ' The order location falls back to the bill's location only when it is still 0.
        If OrderLocation = 0 Then OrderLocation = Val(LLocation.Tag)
        Dim Pointsadd2 As Decimal = 0

        ' Every row loop in this method stops at Count - 2, so the grid's last row is never
        ' checked or saved. A line with no product id stops the save at the first such row,
        ' marking it before the general error scan below runs.
        For RIDDELETE = 0 To PGrid.Rows.Count - 2
            If Val(PGrid.Rows(RIDDELETE).Cells(Product.Name).Tag) = 0 Then
                PGrid.Rows(RIDDELETE).ErrorText = "Invalid Rows"
                Return False
            End If
        Next
        ' Any row still carrying error text stops the save, and the first such text is shown in
        ' the status label.
        For RIDDELETE = 0 To PGrid.Rows.Count - 2
            If Not (PGrid.Rows(RIDDELETE).ErrorText = "") Then
                Lstatus.Text = PGrid.Rows(RIDDELETE).ErrorText
                Return False
            End If
        Next
        ' Stock errors on the allocation cell block a sale only when negative location stock is
        ' checked. A sales order is blocked only when sales orders are also removed after sale.
        If (NEGATIVELOCATION_STOCK = 1 And TABLE = "SALES") Or (NEGATIVELOCATION_STOCK = 1 And DELETE_SALES_ORDER_AFTER_SALES = 1 And TABLE = "SALESORDER") Then
            For RIDDELETE = 0 To PGrid.Rows.Count - 2
                If Not (PGrid.Rows(RIDDELETE).Cells(Allocation.Name).ErrorText = "") Then
                    Return False
                End If
            Next
        End If

        ' An empty grid cannot be saved, even though the loops above pass it.
        If PGrid.RowCount = 0 Then Return False
        Dim PREFIX As String = ""
        Action = ""
        Dim CASHACCOUNT As String = "", CASHRECEIPT As Decimal = 0
        If Val(TAccount.Tag) = 0 Then Return False
        ' A zero bill value is allowed only when free quantity makes up the bill.
        If Val(LInvoicevalue.Text) = 0 Then
            If (Val(LFreeQty.Text) <> 0) Then
            Else
                Lstatus.Text = "Zero Netamount Not Allowed!.." & LInvoicevalue.Text
                Return False
            End If
        End If
        ' The card amount is held here and stored later as the header's BankReceipt.
        Dim BankAccount As Decimal = Val(LCard.Text)
        If CASHTYPE = 1 Then
            ' A zero receipt on a sale is blanked, so the cashier must type the amount rather than
            ' accept 0.
            If Val(TCashreceipt.Text) = 0 And TABLE.ToUpper = "SALES" Then TCashreceipt.Text = ""

            ' When no receipt is needed, or on a sales order, the receipt is whatever the card
            ' leaves unpaid: bill 1000 with card 300 gives 700.
            If NO_NEED_SALES_CASHRECEIPT = 1 Or TABLE.ToUpper = "SALESORDER" Then
                TCashreceipt.Text = Val(LInvoicevalue.Text) - Val(LCard.Text)
            End If

            ' On a CASH-term bill that is not on hold, receipt plus card must cover the bill:
            ' receipt 600 and card 300 against 1000 is refused.
            If Val(TCashreceipt.Text) + Val(LCard.Text) < Val(LInvoicevalue.Text) And TABLE <> "HOLD" And LTERM.Text = "CASH" Then
                Lstatus.Text = "Cashbill Not Allow Less Than " & LInvoicevalue.Text
                TCashreceipt.SelectAll()
                TCashreceipt.Focus()
                Return False
            End If
            ' A receipt box tagged "old" costs one save attempt: the tag is cleared and focus
            ' moved, so only the next attempt goes on.
            If TCashreceipt.Tag = "old" Then
                TCashreceipt.Focus()
                TCashreceipt.Tag = ""
                Return False
            End If

        Else
            If Val(TCashreceipt.Text) = 0 And TABLE.ToUpper = "SALES" Then TCashreceipt.Text = ""
            ' For a credit party with no receipt needed, or on a sales order, a CREDIT term forces
            ' the receipt to 0.
            If NO_NEED_SALES_CASHRECEIPT = 1 Or TABLE.ToUpper = "SALESORDER" Then
                If LTERM.Text = "CREDIT" Then TCashreceipt.Text = 0
            Else
                ' Otherwise the receipt box's NavajoWhite back colour is the mark that lets a
                ' credit bill pass; any other colour stops the save with focus on the box.
                If Not TCashreceipt.BackColor = Color.NavajoWhite Then
                    TCashreceipt.Focus()
                    Return False
                End If
            End If
        End If
        CASHRECEIPT = Val(TCashreceipt.Text)
        ' The cash ledger is the lowest-id non-group type-1 account. It is kept as text and put
        ' into the SQL unquoted.
        CASHACCOUNT = SingleInteger("Select Min(ID) From Master_Account Where AccountType=1 and isgroup=0", False)
        Dim DISCOUNTACCOUNT As String = SingleInteger("Select Min(ID) From Master_Account Where AccountType=16", False)
        ' Ids of 0 become the literal Null so the unquoted SQL value stays valid; the points
        ' customer and salesman below follow the same rule.
        If Val(DISCOUNTACCOUNT) = 0 Then DISCOUNTACCOUNT = "Null"
        Dim POINTSEXECUTIVE As String = Val(Pointscustomer.Tag)
        If Val(POINTSEXECUTIVE) = 0 Then POINTSEXECUTIVE = "Null"
        Dim SALESMAN As String = "NULL"
        Try
            SALESMAN = Val(LSalesman.Tag)
            If Val(SALESMAN) = 0 Then SALESMAN = "Null"
        Catch ex As Exception

        End Try
        Dim Authcheck As Boolean = False
        ' Despite its name, this holds the bill date as yyyy-MM-dd text for the Date and
        ' billing-time columns.
        Dim SQLCOMMAND As String = Format(DateValue, "yyyy-MM-dd")
        Dim Now_Time As String = Format(Now, "hh:mm tt")
        ' The stored InvoiceValue is the bill rounded to a whole number with Decimal's default
        ' banker's rounding, so 1234.5 gives 1234 and 1235.5 gives 1236.
        Dim RoundOFF As Decimal = Math.Round(CDec(LInvoicevalue.Text), 0)
        Dim Decliration As Decimal = 0
        ' Net charges enter the rounding only when the option says they do not already include
        ' GST.
        If Val(MAINFORM.GENERAL_OPTIONS_1("Sales_Net_Charges_Include_GST")) = 0 Then Decliration = Val(NetchargeLBL.Text)

        ' Rounding difference: rounded 1000 plus second discount 10, less net amount 1009.60 and
        ' charges 0, gives 0.40.
        Dim ROUNDEDOFF_PAISE As Decimal = RoundOFF + CDec(LDiscount_II.Text) - CDec(LNetAmount.Text) - Decliration

        ' Points are only worked out when the points customer box is shown and holds a customer
        ' id.
        Dim PointsDiscount As Integer = 0
        If Pointscustomer.Visible = True Then
            If Not Val(Pointscustomer.Tag) = 0 Then
                Try
                    Dim POINTS1 As Double = Val(MAINFORM.GENERAL_OPTIONS_2("POINTS"))
                    Dim POINTS2 As Double = Val(MAINFORM.GENERAL_OPTIONS_3("POINTS"))

                    ' Points are bill value / POINTS1 * POINTS2; bill 1000 with 100 and 1 gives
                    ' 10. SPOTPOINTDISCOUNT stores them as a point discount, any other setting as
                    ' points earned. A POINTS1 of 0 divides to infinity, fails the conversion in
                    ' the empty Catch and leaves both at 0.
                    If MAINFORM.GENERAL_OPTIONS_4("POINTS") = "SPOTPOINTDISCOUNT" Then
                        PointsDiscount = Val(LInvoicevalue.Text) / POINTS1 * POINTS2
                    Else
                        Pointsadd2 = Val(LInvoicevalue.Text) / POINTS1 * POINTS2

                    End If
                Catch ex As Exception
                End Try
            End If
        End If

        Dim ConsideringVno As String = ""
        ' Held bills are counted per user, so the duplicate-number check below only looks at this
        ' user's holds.
        If TABLE = "HOLD" Then
            ConsideringVno = " AND USERNAME='" & Val(MAINFORM.Username.Tag) & "'"
        End If
        ' Counts retries of the header insert shared by the GoTo jumps below.
        Dim SAVECOUNT As Integer = 0

        Dim SESSION_OUT As String = ""
        Dim Session_Ref As String = ""
        If TABLE.ToUpper = "SALESRETURN" Then

            ' For returns in bill-wise mode, any party but account 37 must match a bill through
            ' Sales_Return. An empty answer refuses the return.
            If BILLWISEONLY = 1 And Not Val(TAccount.Tag) = 37 Then
                Dim Resp As String = Sales_Return(TInvoice.Text, Val(LInvoicevalue.Text))
                If Resp = "" Then
                    MsgBox("WITHOUT BILL NOT TO BE RETURN")
                    Return False
                Else
                    ' The answer is split on "$": the first part is stored as TowardsVNo and the
                    ' second as RefDate, in both the insert and the update.
                    SESSION_OUT = Resp.Split("$")(0)

                    Session_Ref = Resp.Split("$")(1)
                End If

            End If
        End If
        Dim POINTSCUSTOMERAllocation As String = "Null"
        Try
            If Not Val(LDoctor.Tag) = 0 Then
                POINTSCUSTOMERAllocation = "'" & LDoctor.Tag & "'"
            End If
        Catch ex As Exception

        End Try
        Dim SALESREPALLOCATION As String = "Null"
        Try
            If Not Val(LSalesrep.Tag) = 0 Then
                SALESREPALLOCATION = "'" & LSalesrep.Tag & "'"
            End If
        Catch ex As Exception

        End Try
        ' CreditCard becomes the literal NULL when it holds no id, since it goes unquoted into the
        ' BankAccount column.
        If Val(CreditCard) = 0 Then CreditCard = "NULL"
        Dim LOCATION As String = "NULL"
        ' The bill's location is quoted text or NULL. The same variable is later reused for each
        ' line's location.
        If Not Val(LLocation.Tag) = 0 Then LOCATION = "'" & Val(LLocation.Tag) & "'"
        If Mode = "NEW" Then
            ' A blank AccessibleDescription means no number was typed to insert, so InvoiceID
            ' supplies the next one.
            If TInvoice.AccessibleDescription = "" Then TInvoice.Text = InvoiceID(Salestype.Text, TABLE & "_Header", Val(MAINFORM.Username.Tag), "", Val(TAccount.Tag), Format(DateValue, "dd/MM/yy"), TInvoice.Tag)

            ' The existence check counts header rows with the same number, limited to the user for
            ' HOLD.
            If Sql_Decimal("Select Count(*) From " & TABLE & "_Header Where VNO=@P0 " & ConsideringVno, TInvoice.Text) <> 0 Then
                ' A typed number marked "Insert" that already exists is refused, and the box is
                ' given a fresh number for the next try.
                If TInvoice.AccessibleDescription = "Insert" Then
                    MsgBox("Cannot Insert V.No " & TInvoice.Text & ",V.No Already Exist!")
                    TInvoice.Text = InvoiceID(Salestype.Text, TABLE & "_Header", Val(MAINFORM.Username.Tag), "", Val(TAccount.Tag), Format(DateValue, "dd/MM/yy"), TInvoice.Tag)
                    TInvoice.AccessibleDescription = ""
                    Return False
                End If
' Labels are not case-sensitive in VB, so the GoTo INVOICENO jumps below land here to pick a new
' number before inserting again.
InvoiceNo:
                TInvoice.Text = InvoiceID(Salestype.Text, TABLE & "_Header", Val(MAINFORM.Username.Tag), "", Val(TAccount.Tag), Format(DateValue, "dd/MM/yy"), TInvoice.Tag)
                If TInvoice.Text = "-1" Then
                    Lstatus.Text = "Invalid voucher,Please check it"
                    Return False
                End If
            End If

            ' Parameters run @P0 number, @P1 price list, @P2 system name, @P3 return bill, @P4
            ' GPay (Remarks1), @P5 message, @P6 Transno (Remarks4), @P7 tax type, @P8 term, @P9
            ' order taken, @P10-@P12 messages, @P13 sales-order tag (REFVNo), @P14 RefDate, @P15
            ' e-way bill (Remarks3), @P16 printer (Remarks2). New headers get Status 1.
            Authcheck = Cmd_Execute("INSERT INTO " & TABLE & "_Header(VNo, Account,Contra,Salesrep,Pricelist,Date,BillTime,Quantity,FreeProductQty,TotalItems,Tax,Discount,Discount1,Points,PointDiscount,PointsCustomer,NetAmount,Salesman,Systemname,Username,Status,CashAccount,CashReceipt,RoundedPaise,InvoiceValue,TowardsVNo,DiscountID,Gross,Netcharges,Company,Remarks1,CashRefund,Billingtime,Message,Remarks4,Remarks5,TaxType,TERM,ORDERTAKEN,Message1,Message2,Message3,REFVNo,BankReceipt,RefDate,Remarks3,Doctor,Cessamount,TCS,TCSAmount,BankAccount,Location,Remarks2,OrderLocation,DueDays)" & "VALUES (@P0 ," & TAccount.Tag & " ," & Salestype.Tag & " , " & SALESREPALLOCATION & " ,@P1,'" & SQLCOMMAND & "' ,'" & Now_Time & "' ,'" & Val(LQty.Text) & "','" & Val(LFreeQty.Text) & "','" & Val(PGrid.RowCount) & "','" & Val(LTax.Text) & "','" & Val(LDiscount.Text) & "','" & Val(LDiscount_II.Text) & "'," & Val(Pointsadd2) & "," & Val(PointsDiscount) & "," & POINTSEXECUTIVE & ",'" & Val(LNetAmount.Text) & "', " & SALESMAN & ", @P2,'" & Val(MAINFORM.Username.Tag) & "',1," & CASHACCOUNT & ",'" & CASHRECEIPT & "','" & ROUNDEDOFF_PAISE & "','" & RoundOFF & "',@P3," & DISCOUNTACCOUNT & ",'" & Val(LGross.Text) & "','" & Val(NetchargeLBL.Text) & "' ,'" & Val(MAINFORM.CompanyName.Tag) & "',@P4,'" & Val(LRefund.Text) & "','" & SQLCOMMAND & Format(Now, " hh:mm:ss ttt") & "',@P5 ,@P6,N'" & Val(LAdditional.Text) & "' ,@P7 ,@P8 ,@P9,@P10,@P11,@P12,@P13,'" & Val(BankAccount) & "',@P14,@P15," & POINTSCUSTOMERAllocation & ",'" & TOT_Cessamount & "','" & Val(LTCS.Text) & "','" & Val(LTCSAmount.Text) & "'," & CreditCard & "," & LOCATION & ",@P16,'" & OrderLocation & "','" & Duedays & "')", TInvoice.Text, TPricelist.Text, MAINFORM.Systemname.Caption, SESSION_OUT, GPay, TMessage.Text, Transno, LTaxType.Text, LTERM.Text, LOrderTaken.Text, Message1, Message2, Message3, Convert.ToString(BTN_Sales_Order.Tag), Session_Ref, EWayBilltxt.Text, TPrinter.Text)
            If Authcheck = True Then TInvoice.AccessibleDescription = ""

            ' A failed insert retries with a new number while SAVECOUNT is 0 or 1. Counting 0, 1
            ' and then 2 allows three tries in all before the message.
            If Authcheck = False Then
                If SAVECOUNT <= 1 Then
                    SAVECOUNT = SAVECOUNT + 1
                    GoTo INVOICENO
                Else
                    MsgBox(TInvoice.Text & " Is In Problem,Check/Tri-Again...")
                    Return False
                End If
            End If
            Action = "insert"
        ElseIf Mode = "VIEW" Then

            ' The edit keeps the time of day in BILLINGTIME but moves it to the form's date, and
            ' resets Status to 0. Systemname takes the server name up to its backslash, so
            ' "PC1\SQLEXPRESS" gives "PC1". Parameters run from @P0 price list to @P15 bill
            ' number.
            Authcheck = Cmd_Execute("UPDATE " & TABLE & "_Header SET Cessamount='" & TOT_Cessamount & "',Doctor=" & POINTSCUSTOMERAllocation & ",Remarks5=N'" & Val(LAdditional.Text) & "',Contra='" & Val(Salestype.Tag) & "',Account=" & TAccount.Tag & ",Salesrep=" & SALESREPALLOCATION & ",Pricelist=@P0,Date='" & SQLCOMMAND & "',BILLINGTIME=CAST('" & SQLCOMMAND & "' AS DATETIME) + CAST(BILLINGTIME AS TIME),Quantity='" & Val(LQty.Text) & "',FreeProductQty='" & Val(LFreeQty.Text) & "',TotalItems='" & Val(PGrid.RowCount) & "',Tax='" & Val(LTax.Text) & "',Salesman=" & SALESMAN & ",Discount='" & Val(LDiscount.Text) & "',Discount1='" & Val(LDiscount_II.Text) & "',PointDiscount='" & Val(PointsDiscount) & "',PointsCustomer=" & POINTSEXECUTIVE & ",NetAmount='" & Val(LNetAmount.Text) & "',InvoiceValue='" & RoundOFF & "',RoundedPaise='" & ROUNDEDOFF_PAISE & "',Systemname=@P1,Status=0,RefDate=@P2,TowardsVNo=@P3,DiscountID=" & DISCOUNTACCOUNT & ",Gross='" & Val(LGross.Text) & "',Netcharges='" & Val(NetchargeLBL.Text) & "',CashAccount=" & CASHACCOUNT & ",Remarks1=@P4,CashReceipt='" & CASHRECEIPT & "',CashRefund='" & Val(LRefund.Text) & "',Message=@P5, TaxType=@P6, TERM=@P7, ORDERTAKEN=@P8,Message1=@P9,Message2=@P10,Message3=@P11,BankReceipt='" & Val(BankAccount) & "',Remarks3=@P12,TCS='" & Val(LTCS.Text) & "',TCSAmount='" & Val(LTCSAmount.Text) & "' ,BankAccount=" & CreditCard & ",Remarks4=@P13,Location=" & LOCATION & ",REMARKS2=@P14,OrderLocation='" & OrderLocation & "',Duedays='" & Duedays & "'  Where VNo=@P15", TPricelist.Text, MAINFORM.SERVERNAME.Caption.Split("\")(0), Session_Ref, SESSION_OUT, GPay, TMessage.Text, LTaxType.Text, LTERM.Text, LOrderTaken.Text, Message1, Message2, Message3, EWayBilltxt.Text, Transno, TPrinter.Text, TInvoice.Text)
            If Authcheck = True Then
                ' This runs before the lines are rewritten, so edit_body keeps the lines as they
                ' stood before this edit.
                Cmd_Execute("Insert into edit_body (VNo,Product,Package,BatchNo,SalesRate,MRPRate,Purchaserate,Gross,Quantity,Pricelist,UnitQty,Unit,FreeProduct,FreeProductQty,Salesman,DiscountRate,DiscountAmount,Tax,TaxAmount,NetAmount,Variance,Weightscale,Weight,Inclrate,Company,Systemname,Username,Remarks1,deductionrate1,deductionamount1,deductionrate2,deductionamount2,Remarks2,Othercostamount1,Othercostamount2,OthercostRate1,OthercostRate2,Remarks3,Inc_GrossRate, Inc_GrossDiscount,Inc_Rate,Taxable,Location,TotalWS,SP_Rate,NSP_Rate,Profit,Cess,CessAmount)  select VNo,Product,Package,BatchNo,SalesRate,MRPRate,Purchaserate,Gross,Quantity,Pricelist,UnitQty,Unit,FreeProduct,FreeProductQty,Salesman,DiscountRate,DiscountAmount,Tax,TaxAmount,NetAmount,Variance,Weightscale,Weight,Inclrate,Company,Systemname,Username,Remarks1,deductionrate1,deductionamount1,deductionrate2,deductionamount2,Remarks2,Othercostamount1,Othercostamount2,OthercostRate1,OthercostRate2,Remarks3,Inc_GrossRate, Inc_GrossDiscount,Inc_Rate,Taxable,Location,TotalWS,SP_Rate,NSP_Rate,Profit,Cess,CessAmount from " & TABLE & "_body where vno=@P0", TInvoice.Text)
            End If
            Action = "update"
        Else
            ' Any other mode is saved as a new bill through the retry label. That first jump uses
            ' one count, so only two insert tries remain.
            Mode = "NEW"
            If SAVECOUNT <= 1 Then
                SAVECOUNT = SAVECOUNT + 1
                GoTo INVOICENO
            End If
        End If
        Dim PostDeleteString As String = ""
        ' The lines' text goes as parameters of the one batch: @P0 the bill number, @P1 the system name, then six a line.
        Dim PostValues As New List(Of Object) From {TInvoice.Text, MAINFORM.Systemname.Caption}
        If Authcheck = True Then
            For RowIndex As Integer = 0 To PGrid.RowCount - 2
                AssignInfo(RowIndex)
                ' Null cells are given blanks or 0 so the Convert and Val calls below get a value.
                If (IsDBNull(PGrid.Rows(RowIndex).Cells("Weight").Value)) Then PGrid.Rows(RowIndex).Cells("Weight").Value = ""
                If (IsDBNull(PGrid.Rows(RowIndex).Cells("WeightScale").Value)) Then PGrid.Rows(RowIndex).Cells("WeightScale").Value = ""
                If (IsDBNull(PGrid.Rows(RowIndex).Cells("inclrate").Value)) Then PGrid.Rows(RowIndex).Cells("inclrate").Value = 0
                Dim ID_Val As Integer = Val(PGrid.Rows(RowIndex).Cells(RID.Name).Value)
                ' A line with an id updates its own body row; held bills always insert every line
                ' afresh.
                If TABLE = "HOLD" Then ID_Val = 0
                ' The Inc_GrossVat tooltip carries three comma-separated incentive rates, for
                ' POSRate, SMRate and SRepRate in that order.
                Dim ADD_ON_VAL As String = ",0,0,0"
                Try
                    Dim INCL_VAL() As String
                    ' With no tooltip, inserts get three zeros. A tooltip "5,3,2" gives ",5,3,2"
                    ' on insert and ",POSRate=5,SMRate=3 , SRepRate = 2" on update.
                    If Not PGrid.Rows(RowIndex).Cells(Inc_GrossVat.Name).ToolTipText = "" Then
                        If ID_Val = 0 Then
                            ADD_ON_VAL = "," & PGrid.Rows(RowIndex).Cells(Inc_GrossVat.Name).ToolTipText
                        Else
                            Try
                                INCL_VAL = PGrid.Rows(RowIndex).Cells(Inc_GrossVat.Name).ToolTipText.Split(",")
                                ' A tooltip with fewer than three parts fails the indexing, and
                                ' the empty result leaves the update's incentive columns alone.
                                ADD_ON_VAL = ",POSRate=" & INCL_VAL(0) & ",SMRate=" & INCL_VAL(1) & " , SRepRate = " & INCL_VAL(2)
                            Catch ex As Exception
                                ADD_ON_VAL = ""
                            End Try

                        End If
                    End If
                Catch ex As Exception
                End Try
                ' A zero cess id is turned into the literal NULL for the unquoted Cess value.
                If Val(PGrid.Rows(RowIndex).Cells(Cess.Name).Tag) = 0 Then PGrid.Rows(RowIndex).Cells(Cess.Name).Tag = "NULL"
                ' A line with no location picked (a batch line) is stored at the bill's location, else at its product's own,
                ' as Grid_Row_Product_Only gives a line one; never at the line before's.
                If Val(PGrid.Rows(RowIndex).Cells(Allocation.Name).Tag) = 0 Then PGrid.Rows(RowIndex).Cells(Allocation.Name).Tag = If(Val(LLocation.Tag) <> 0, Val(LLocation.Tag), Val(Sql_Scalar("Select Location From Master_Product Where ID=@P0", Val(PGrid.Rows(RowIndex).Cells("Product").Tag))))
                ' A stored location of 3 gives '3'; a 0 gives NULL.
                LOCATION = If(Val(PGrid.Rows(RowIndex).Cells(Allocation.Name).Tag) = 0, "NULL", "'" & Val(PGrid.Rows(RowIndex).Cells(Allocation.Name).Tag) & "'")
                ' P is the first parameter index for this line's six text values: the first line
                ' gets @P2-@P7 and the next @P8-@P13. They are Package, Pricelist, WeightScale,
                ' Remarks1, Remarks2 and UnderUnit, in that order.
                Dim P As Integer = PostValues.Count
                PostValues.AddRange({Convert.ToString(PGrid.Rows(RowIndex).Cells("Package").Value), Convert.ToString(PGrid.Rows(RowIndex).Cells("Pricelist").Value), Convert.ToString(PGrid.Rows(RowIndex).Cells("WeightScale").Value), Convert.ToString(PGrid.Rows(RowIndex).Cells("Remarks1").Value), Convert.ToString(PGrid.Rows(RowIndex).Cells(Remarks2.Name).Value), Convert.ToString(PGrid.Rows(RowIndex).Cells(UnderUnit.Name).Value)})
                ' Each new line's statement maps cells to columns, including Taxable from the
                ' Gross tag, Remarks3 from WeightPlusQty and TotalWS from the Weight tag. Profit
                ' here is net amount less the SP value, which the sync after the batch replaces.
                If ID_Val = 0 Then
                    PREFIX = " " & "INSERT INTO " & TABLE & "_Body (VNo,Product,Package,BatchNo,SalesRate,MRPRate,Purchaserate,Gross,Quantity,Pricelist,UnitQty,Unit,FreeProduct,FreeProductQty,Salesman,DiscountRate,DiscountAmount,Tax,TaxAmount,NetAmount,Variance,Weightscale,Weight,Inclrate,Company,Systemname,Username,Remarks1,deductionrate1,deductionamount1,deductionrate2,deductionamount2,Remarks2,Othercostamount1,Othercostamount2,OthercostRate1,OthercostRate2,Remarks3,Inc_GrossRate, Inc_GrossDiscount,Inc_Rate,Taxable,Location,TotalWS,SP_Rate,NSP_Rate,Profit,Cess,CessAmount,UnderUnit,POSRate,SMRate ,SRepRate) VALUES (" & "@P0,'" & PGrid.Rows(RowIndex).Cells("Product").Tag & "',@P" & P & "," & PGrid.Rows(RowIndex).Cells("BatchNO").Tag & ",'" & Val(PGrid.Rows(RowIndex).Cells("Salesrate").Value) & "','" & Val(PGrid.Rows(RowIndex).Cells("MRPRate").Value) & "' ,'" & Val(PGrid.Rows(RowIndex).Cells("Purchaserate").Value) & "','" & Val(PGrid.Rows(RowIndex).Cells("Gross").Value) & "','" & Val(PGrid.Rows(RowIndex).Cells("Quantity").Value) & "',@P" & P + 1 & ",'" & Val(PGrid.Rows(RowIndex).Cells("UnitQty").Value) & "','" & Val(PGrid.Rows(RowIndex).Cells("Unit").Tag) & "'," & PGrid.Rows(RowIndex).Cells("FreeProduct").Tag & ",'" & Val(PGrid.Rows(RowIndex).Cells("FreeProductQty").Value) & "'," & PGrid.Rows(RowIndex).Cells("Salesman").Tag & ",'" & Val(PGrid.Rows(RowIndex).Cells("DiscountRate").Value) & "','" & Val(PGrid.Rows(RowIndex).Cells("DiscountAmount").Value) & "'," & PGrid.Rows(RowIndex).Cells("Tax").Tag & ",'" & Val(PGrid.Rows(RowIndex).Cells("TaxAmount").Value) & "','" & Val(PGrid.Rows(RowIndex).Cells("NetAmount").Value) & "','" & Val(PGrid.Rows(RowIndex).Cells("Variance").Value) & "',@P" & P + 2 & ",'" & Val(PGrid.Rows(RowIndex).Cells("Weight").Value) & "','" & Val(PGrid.Rows(RowIndex).Cells("inclrate").Value) & "','" & Val(MAINFORM.CompanyName.Tag) & "',@P1,'" & Val(MAINFORM.Username.Tag) & "',@P" & P + 3 & ",'" & Val(PGrid.Rows(RowIndex).Cells("deductionrate1").Value) & "','" & Val(PGrid.Rows(RowIndex).Cells("deductionamount1").Value) & "','" & Val(PGrid.Rows(RowIndex).Cells("deductionrate2").Value) & "','" & Val(PGrid.Rows(RowIndex).Cells("deductionamount2").Value) & "',@P" & P + 4 & ",'" & Val(PGrid.Rows(RowIndex).Cells(Othercostamount1.Name).Value) & "','" & Val(PGrid.Rows(RowIndex).Cells(othercostamount2.Name).Value) & "','" & Val(PGrid.Rows(RowIndex).Cells(Othercostrate1.Name).Value) & "','" & Val(PGrid.Rows(RowIndex).Cells(othercostrate2.Name).Value) & "','" & Val(PGrid.Rows(RowIndex).Cells(WeightPlusQty.Name).Value) & "','" & Val(PGrid.Rows(RowIndex).Cells(Inc_GrossVat.Name).Value) & "', '" & Val(PGrid.Rows(RowIndex).Cells(Inc_GrossDiscount.Name).Value) & "','" & Val(PGrid.Rows(RowIndex).Cells(Inc_Rate.Name).Value) & "','" & Val(PGrid.Rows(RowIndex).Cells(Gross.Name).Tag) & "'," & LOCATION & ",'" & Val(PGrid.Rows(RowIndex).Cells("Weight").Tag) & "','" & Val(PGrid.Rows(RowIndex).Cells(SP_Rate.Name).Tag) & "','" & Math.Round(Val(PGrid.Rows(RowIndex).Cells(SP_Rate.Name).Value), 2) & "','" & Math.Round(Val(PGrid.Rows(RowIndex).Cells(NetAmount.Name).Value) - Val(PGrid.Rows(RowIndex).Cells(SP_Rate.Name).Value), 4) & "'," & PGrid.Rows(RowIndex).Cells(Cess.Name).Tag & "," & Math.Round(Val(PGrid.Rows(RowIndex).Cells(CessAmount.Name).Value), 2) & ",@P" & P + 5 & ADD_ON_VAL & " ) " & vbCrLf

                Else
                    ' The zero incentive values fit only the INSERT's value list; an UPDATE with no incentives leaves them.
                    If ADD_ON_VAL = ",0,0,0" Then ADD_ON_VAL = ""
                    ' Existing lines are rewritten by their body id with the same column mapping
                    ' as the insert.
                    PREFIX = " Update " & TABLE & "_Body SET Product='" & PGrid.Rows(RowIndex).Cells("Product").Tag & "',Package=@P" & P & ",BatchNo=" & PGrid.Rows(RowIndex).Cells("BatchNO").Tag & ",SalesRate='" & Val(PGrid.Rows(RowIndex).Cells("Salesrate").Value) & "',MRPRate='" & Val(PGrid.Rows(RowIndex).Cells("MRPRate").Value) & "',Purchaserate='" & Val(PGrid.Rows(RowIndex).Cells("Purchaserate").Value) & "',Gross='" & Val(PGrid.Rows(RowIndex).Cells("Gross").Value) & "',Quantity='" & Val(PGrid.Rows(RowIndex).Cells("Quantity").Value) & "',Pricelist=@P" & P + 1 & ",UnitQty='" & Val(PGrid.Rows(RowIndex).Cells("UnitQty").Value) & "',Unit='" & Val(PGrid.Rows(RowIndex).Cells("Unit").Tag) & "',FreeProduct=" & PGrid.Rows(RowIndex).Cells("FreeProduct").Tag & ",FreeProductQty='" & Val(PGrid.Rows(RowIndex).Cells("FreeProductQty").Value) & "',Salesman=" & PGrid.Rows(RowIndex).Cells("Salesman").Tag & ",DiscountRate='" & Val(PGrid.Rows(RowIndex).Cells("DiscountRate").Value) & "',DiscountAmount='" & Val(PGrid.Rows(RowIndex).Cells("DiscountAmount").Value) & "',Tax=" & PGrid.Rows(RowIndex).Cells("Tax").Tag & ",TaxAmount='" & Val(PGrid.Rows(RowIndex).Cells("TaxAmount").Value) & "',NetAmount='" & Val(PGrid.Rows(RowIndex).Cells("NetAmount").Value) & "',Variance='" & Val(PGrid.Rows(RowIndex).Cells("Variance").Value) & "',Weightscale=@P" & P + 2 & ",Weight='" & Val(PGrid.Rows(RowIndex).Cells("Weight").Value) & "',Inclrate='" & Val(PGrid.Rows(RowIndex).Cells("inclrate").Value) & "',Company='" & Val(MAINFORM.CompanyName.Tag) & "',Systemname=@P1,Username='" & Val(MAINFORM.Username.Tag) & "',Remarks1=@P" & P + 3 & ",deductionrate1='" & Val(PGrid.Rows(RowIndex).Cells("deductionrate1").Value) & "',deductionamount1='" & Val(PGrid.Rows(RowIndex).Cells("deductionamount1").Value) & "',deductionrate2='" & Val(PGrid.Rows(RowIndex).Cells("deductionrate2").Value) & "',deductionamount2='" & Val(PGrid.Rows(RowIndex).Cells("deductionamount2").Value) & "',Remarks2=@P" & P + 4 & ",Othercostamount1='" & Val(PGrid.Rows(RowIndex).Cells(Othercostamount1.Name).Value) & "',Othercostamount2='" & Val(PGrid.Rows(RowIndex).Cells(othercostamount2.Name).Value) & "',OthercostRate1='" & Val(PGrid.Rows(RowIndex).Cells(Othercostrate1.Name).Value) & "',OthercostRate2='" & Val(PGrid.Rows(RowIndex).Cells(othercostrate2.Name).Value) & "',Remarks3='" & Val(PGrid.Rows(RowIndex).Cells(WeightPlusQty.Name).Value) & "',Inc_GrossRate='" & Val(PGrid.Rows(RowIndex).Cells(Inc_GrossVat.Name).Value) & "', Inc_GrossDiscount='" & Val(PGrid.Rows(RowIndex).Cells(Inc_GrossDiscount.Name).Value) & "',Inc_Rate='" & Val(PGrid.Rows(RowIndex).Cells(Inc_Rate.Name).Value) & "',Taxable='" & Val(PGrid.Rows(RowIndex).Cells(Gross.Name).Tag) & "',Location=" & LOCATION & ",TotalWS='" & Val(PGrid.Rows(RowIndex).Cells("Weight").Tag) & "',SP_Rate='" & Val(PGrid.Rows(RowIndex).Cells(SP_Rate.Name).Tag) & "',NSP_Rate='" & Math.Round(Val(PGrid.Rows(RowIndex).Cells(SP_Rate.Name).Value), 2) & "',Profit='" & Math.Round(Val(PGrid.Rows(RowIndex).Cells(NetAmount.Name).Value) - Val(PGrid.Rows(RowIndex).Cells(SP_Rate.Name).Value), 4) & "',Cess=" & PGrid.Rows(RowIndex).Cells(Cess.Name).Tag & ",CessAmount=" & Math.Round(Val(PGrid.Rows(RowIndex).Cells(CessAmount.Name).Value), 2) & ",UnderUnit=@P" & P + 5 & " " & ADD_ON_VAL & " Where ID='" & ID_Val & "' " & vbCrLf
                End If
                PostDeleteString = PostDeleteString & PREFIX
            Next

            ' Lines removed from the grid during the edit are deleted by id in the same batch,
            ' after the inserts and updates.
            For RowIndex As Integer = 0 To PGrid_UP_Deleted.Count - 1
                PostDeleteString = PostDeleteString & " Delete from " & TABLE & "_Body Where id=" & PGrid_UP_Deleted(RowIndex) & vbCrLf
            Next

            If Authcheck = True Then
                ProductCommision()
                ' All line statements and their collected values go in one call, so a failure
                ' reports the lines as unsaved.
                If Not Cmd_Execute(PostDeleteString, PostValues.ToArray()) = True Then
                    ' Only a new bill is removed on a failed batch. An edited bill keeps its
                    ' updated header and its edit_body copy.
                    If Action = "insert" Then
                        Authcheck = Cmd_Execute("Delete from " & TABLE & "_Body where vno=@P0", TInvoice.Text)
                        Authcheck = Cmd_Execute("Delete from " & TABLE & "_header where vno=@P0", TInvoice.Text)
                    End If
                    MsgBox(TInvoice.Text & " rows details can't stored!")
                    Return False
                Else
                    StoreShipping(TInvoice.Text)
                    ' Each line's profit is its taxable amount less its cost, and it carries the bill's date, party and value
                    ' (the bulk invoice list reads them); the bill's taxable amount is its lines'.
                    Sql_Execute("Update B Set Profit=B.Taxable-IsNull(B.Purchaserate,0)*B.Quantity,Date=H.Date,Account=H.Account,InvoiceValue=H.InvoiceValue From " & TABLE & "_Body B Join " & TABLE & "_Header H On H.VNo=B.VNo Where B.VNo=@P0 Update " & TABLE & "_Header Set Taxable=(Select Sum(Taxable) From " & TABLE & "_Body Where VNo=@P0) Where VNo=@P0", TInvoice.Text)
                    ' These follow-up steps run only after the lines are stored, in this order,
                    ' and the method then returns True.
                    Save_Netcharges(CASHTYPE)
                    Delete_Sales_Order(Purchase_Order)
                    ' The points customer's pointscredit is set to the points earned on this bill,
                    ' replacing the value it held.
                    If Pointscustomer.Visible = True Then Cmd_Execute("update master_account set pointscredit=" & Val(Pointsadd2) & " Where Id='" & Val(Pointscustomer.Tag) & "'")
                    Return True
                End If
            Else
                MsgBox(TInvoice.Text & " Detailed Information,Can't Store,Check Your System Settings")
                Return False
            End If
        Else
            ' Reached when the VIEW-mode header update fails; failed inserts have already returned
            ' through the retry message.
            MsgBox(TInvoice.Text & " Header Information,Can't Store,Check Your System Settings")
            Return False
        End If
    End Function

End Class
