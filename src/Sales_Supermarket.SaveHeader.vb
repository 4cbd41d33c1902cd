Imports System.Data.SqlClient
Imports DevExpress.PivotGrid
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraNavBar
Imports Newtonsoft.Json

Partial Public Class Sales_Supermarket
    Inherits XtraForm

    ''' <summary>
    ''' Returns True only after the header row and every grid line are stored. Save_Conditions
    ''' failing returns False with nothing written. Which path runs depends on MODE and on TABLE:
    ''' NEW inserts, VIEW updates, and HOLD inserts or updates depending on whether this user
    ''' already holds the VNo.
    ''' </summary>
    Public Function SaveHeader() As Boolean
        Dim I As Integer
        Dim IsIntegrated As Boolean
        Dim BillTime, Querys, InvoicedDate As String
        SaveHeader = False
        If Save_Conditions() = False Then Exit Function
        Querys = ""
        IsIntegrated = False
        ' The stored date comes from DateValue, which is set when the form loads, not from the
        ' current clock. BillTime is the current time in 12-hour form, for example "04:15 PM".
        InvoicedDate = Format(DateValue, "yyyy-MM-dd")
        BillTime = Format(Now, "hh:mm tt")
        Dim TDosage As Integer = 0
        Dim Tagsessionid As String = ""
        ' A held bill is keyed by VNo plus Username. If this user has no row for the invoice, it
        ' is inserted; otherwise it is updated in place. In both cases the MODE checks below are
        ' skipped.
        If TABLE = "HOLD" Then
            If SingleInteger("Select Count(*) From " & TABLE & "_Header Where VNO='" & SqlText(TInvoice.Text) & "' And Username=" & Val(MAINFORM.Username.Tag), False) = 0 Then
                GoTo Save
            Else
                GoTo ReUpdate
            End If
        End If
        ' RegInsert counts retries. After five retries the sixth failed insert gives up, so at
        ' most six inserts are attempted.
        Dim SNo As Integer = 0
        Dim RegInsert As Integer = 0
        If MODE = "NEW" Then
            ' A fresh number is drawn from the sales type, the header table, the user, the account
            ' and the short date. If that number already exists in the header table, it is drawn
            ' once more before the insert.
            TInvoice.Text = InvoiceID(Salestype.Text, TABLE & "_Header", Val(MAINFORM.Username.Tag), TInvoice.Tag, Val(TAccount.Tag), Format(DateValue, "dd/MM/yy"), "")
            If SingleInteger("Select Count(*) From " & TABLE & "_Header Where VNO='" & SqlText(TInvoice.Text) & "' ", False) <> 0 Then
ReInsert:
                TInvoice.Text = InvoiceID(Salestype.Text, TABLE & "_Header", Val(MAINFORM.Username.Tag), TInvoice.Tag, Val(TAccount.Tag), Format(DateValue, "dd/MM/yy"), "")
            End If
Save:   '---------------------------------Master Details-------------------------------------
            ' CashAccount, CreditCard, Voucher, CardBankID, Cheque_BankID, UPI_Bankid, DeliveryID
            ' and the Tag values are concatenated without quotes. Each must therefore hold a
            ' number or the literal Null, as Template sets for CreditCard and Voucher. Status is
            ' written as 1 and Remarks6 gets SNo, which is 0. Billingtime joins the invoice date
            ' with the current time.
            IsIntegrated = Cmd_Execute("INSERT INTO " & TABLE & "_Header(VNo, Account,Contra,Doctor,Patient,Pricelist,Date,BillTime,Quantity,FreeProductQty,TotalItems,Gross,Discount,Taxable,Tax,NetAmount,Discount1,OtherCharges,NetValue,RoundedPaise,InvoiceValue,CashAccount,CashReceipt,CardDescription,CoupenQty,CoupenValue,BankReceipt,BankAccount,Voucher,VoucherAccount,CardReceipt,CardBank,CardType,ChequeNo,ChequeBank,ChequeDate,ChequeReceipt,UPIBank,UPIType,UPIReceipt,PointDiscount,Salesman,Systemname,Username,Status,TowardsVNo,Netcharges,Company,Remarks1,CashRefund,Billingtime,Remarks6,Remarks2,Remarks3,Points,Pointsvalue,DeliveryBoy,Remarks5,TaxType) " &
                                                 "VALUES ('" & SqlText(TInvoice.Text) & "' ," & TAccount.Tag & " ," & Salestype.Tag & " ,NULL ,NULL ,'" & SqlText(TPricelist.Text) & "','" & InvoicedDate & "' ,'" & BillTime & "' ,'" & Val(LQty.Text) & "','" & Val(LFreeQty.Text) & "','" & Val(PGrid.RowCount) & "','" & Val(Grossamount) & "','" & Val(LDiscount.Text) & "','" & Val(LTaxable.Text) & "','" & Val(LTax.Text) & "','" & Val(LNetamount.Text) & "','" & Val(LDiscount_II.Text) & "','" & Val(LOtherCharges.Text) & "','" & Val(LInvoiceamount.Text) & "','" & Val(LRoundoff.Text) & "','" & Val(LInvoicevalue.Text) & "'," & CashAccount & ",'" & Val(LCash.Text) & "','" & SqlText(LCoupenValue.AccessibleDescription) & "','" & Val(CoupenQty.Text) & "','" & Val(LCoupenValue.Text) & "','" & Val(LCard.Text) & "'," & CreditCard & " ,'" & Val(LVoucher.Text) & "'," & Voucher & ",'" & Val(LCard.Text) & "'," & CardBankID & ",'" & SqlText(CardType) & "','" & SqlText(Cheque_No) & "'," & Cheque_BankID & ",'" & SqlText(Cheque_Date) & "','" & Val(LCheque.Text) & "'," & UPI_Bankid & ",'" & SqlText(UPI_CardType) & "', '" & Val(LUPI.Text) & "','" & Val(LPointsDiscount.Text) & "', " & LSalesman.Tag & ", '" & SqlText(MAINFORM.Systemname.Caption) & "','" & Val(MAINFORM.Username.Tag) & "',1,'','" & 0 & "' ,'" & Val(MAINFORM.CompanyName.Tag) & "','','" & Val(LRefund.Text) & "','" & InvoicedDate & Format(Now, " hh:mm:ss ttt") & "','" & Val(SNo) & "',N'" & Replace(LName.Text, "'", "''") & "',N'" & Replace(LAddress, "'", "''") & "',N'" & SqlText(LCurrentpoints.Text) & "',N'" & SqlText(LPointsvalue) & "'," & DeliveryID & ",'" & SqlText(DeliveryPackages) & "','STATE TAX' )")
            ' A failed insert jumps back to ReInsert, which draws a new invoice number before
            ' trying again.
            If IsIntegrated = False Then
                If RegInsert < 5 Then
                    RegInsert = RegInsert + 1
                    GoTo ReInsert
                Else
                    ' After the sixth failure the user is told, and nothing is written to the body
                    ' table.
                    MsgBox(TInvoice.Text & " Stored Failed/Tri-Again?")
                    SaveHeader = False
                    Exit Function
                End If
            Else
                Action = "insert"
            End If
        ElseIf MODE = "VIEW" Then
ReUpdate:
            ' The update leaves VNo, Date and Username as they were, and it resets Status to 0 and
            ' Contra to 1. Systemname takes the part of the server name before the first
            ' backslash. NetValue and Invoicevalue both take LInvoicevalue here.
            IsIntegrated = Cmd_Execute("UPDATE " & TABLE & "_Header SET  Account=" & TAccount.Tag & ",Contra=1,Doctor=NULL,Patient=NULL,Pricelist='" & SqlText(TPricelist.Text) & "',ModifiedTime='" & BillTime & "',Quantity='" & Val(LQty.Text) & "',FreeProductQty='" & Val(LFreeQty.Text) & "',TotalItems='" & Val(PGrid.RowCount) & "',Gross='" & Val(Grossamount) & "',Discount='" & Val(LDiscount.Text) & "',Taxable='" & Val(LTaxable.Text) & "',Tax='" & Val(LTax.Text) & "',NetAmount='" & Val(LNetamount.Text) & "',Discount1='" & Val(LDiscount_II.Text) & "',OtherCharges='" & Val(LOtherCharges.Text) & "',Netcharges='" & Val(0) & "',NetValue='" & Val(LInvoicevalue.Text) & "',RoundedPaise='" & Val(LRoundoff.Text) & "',Invoicevalue='" & Val(LInvoicevalue.Text) & "',CashAccount='" & SqlText(CashAccount) & "',CashReceipt='" & Val(LCash.Text) & "',CardDescription='" & SqlText(LCoupenValue.AccessibleDescription) & "',CoupenQty='" & Val(CoupenQty.Text) & "',CoupenValue='" & Val(LCoupenValue.Text) & "',BankReceipt='" & Val(LCard.Text) & "',BankAccount=" & CreditCard & ",Voucher='" & Val(LVoucher.Text) & "',VoucherAccount=" & Voucher & ",CardReceipt='" & Val(LCard.Text) & "',CardBank=" & CardBankID & ",CardType='" & SqlText(CardType) & "',ChequeNo='" & SqlText(Cheque_No) & "',ChequeBank=" & Cheque_BankID & ",ChequeDate='" & SqlText(Cheque_Date) & "',ChequeReceipt='" & Val(LCheque.Text) & "',UPIBank=" & UPI_Bankid & ",UPIType='" & SqlText(UPI_CardType) & "',UPIReceipt='" & Val(LUPI.Text) & "',PointDiscount='" & Val(LPointsDiscount.Text) & "',Salesman=" & LSalesman.Tag & ",Systemname='" & SqlText(MAINFORM.SERVERNAME.Caption.Split("\")(0)) & "',Status=0,TowardsVNo='',Remarks1='',Remarks2=N'" & Replace(LName.Text, "'", "''") & "',Remarks3=N'" & Replace(LAddress, "'", "''") & "',Points='" & Val(LCurrentpoints.Text) & "',Pointsvalue='" & Val(LPointsvalue) & "',DeliveryBoy=" & DeliveryID & ",Remarks5='" & SqlText(DeliveryPackages) & "' Where VNo='" & SqlText(TInvoice.Text) & "'")
            If IsIntegrated = True Then
                ' The old lines are removed only when the header update succeeds, so the loop
                ' below re-inserts the grid's current rows as the complete set.
                Cmd_Execute("delete from " & TABLE & "_body where vno='" & SqlText(TInvoice.Text) & "'")
            End If
            ' Action is "update" even if the header update failed. In that case IsIntegrated stays
            ' False and the failure message below is shown instead of saving lines.
            Action = "update"
        Else
            ' Any other MODE is handled as a new bill and jumps to ReInsert, which draws a number
            ' and inserts.
            MODE = "NEW"
            If RegInsert < 5 Then
                RegInsert = RegInsert + 1
                GoTo ReInsert
            End If
        End If
        '------------------------------------------- Body Information---------------------------------------------------
        If IsIntegrated = True Then
            For I = 0 To PGrid.RowCount - 1
                ' AssignInfo runs per row before that row's values are read into the insert.
                Call AssignInfo(I)
                ' DBNull cells are replaced in the grid itself, so the Val and SqlText calls below
                ' see empty text or 0 instead of DBNull.
                If IsDBNull(PGrid.Rows(I).Cells("Weight").Value) Then PGrid.Rows(I).Cells("Weight").Value = ""
                If IsDBNull(PGrid.Rows(I).Cells("WeightScale").Value) Then PGrid.Rows(I).Cells("WeightScale").Value = ""
                If IsDBNull(PGrid.Rows(I).Cells("inclrate").Value) Then
                    PGrid.Rows(I).Cells("inclrate").Value = 0
                End If
                ' Profit is the line's net amount less the special-price value. For example,
                ' NetAmount 100 and SP_Rate 80 store 20.
                Dim nsp_rate As Decimal = Val(PGrid.Rows(I).Cells(NetAmount.Name).Value) - Val(PGrid.Rows(I).Cells(SP_Rate.Name).Value)
                ' A result that is zero or negative and equal to NetAmount means SP_Rate was 0 on
                ' a non-positive line, and it is stored as 0. For example, NetAmount -50 with
                ' SP_Rate 0 stores 0 rather than -50.
                If nsp_rate <= 0 And nsp_rate = Val(PGrid.Rows(I).Cells(NetAmount.Name).Value) Then nsp_rate = 0
                ' Several columns come from cell Tags rather than Values: TaxRate from the
                ' TaxAmount cell, Taxable from the Gross cell, and Tax from the Tax cell. SP_Rate
                ' gets the SP_Rate Tag, while NSP_Rate gets that cell's Value. The BatchNO,
                ' FreeProduct, Tax and Salesman Tags are inserted unquoted, so they must be
                ' numeric or Null.
                Querys = "INSERT INTO " & TABLE & "_Body (VNo,Product,Package,BatchNo,Quantity,Weightscale,Weight,UnitQty,Unit,SalesRate,MRPRate,Gross,DiscountRate,DiscountAmount,Pricelist,FreeProduct,FreeProductQty,TaxRate,Taxable,Tax,TaxAmount,NetAmount,Salesman,Variance,Inclrate,Company,Systemname,Username,Remarks1,SPInclrate,Remarks2,Remarks6,Purchaserate,SP_Rate,NSP_Rate,Profit) " &
                "VALUES ('" & SqlText(TInvoice.Text) & "','" & SqlText(PGrid.Rows(I).Cells("Product").Tag) & "','" & SqlText(PGrid.Rows(I).Cells("Package").Value) & "'," & PGrid.Rows(I).Cells("BatchNO").Tag & ",'" & Val(PGrid.Rows(I).Cells("Quantity").Value) & "','" & SqlText(PGrid.Rows(I).Cells("WeightScale").Value) & "','" & Val(PGrid.Rows(I).Cells("Weight").Value) & "','" & SqlText(PGrid.Rows(I).Cells("UnitQty").Value) & "','" & SqlText(PGrid.Rows(I).Cells("Unit").Tag) & "','" & SqlText(PGrid.Rows(I).Cells("Salesrate").Value) & "','" & SqlText(PGrid.Rows(I).Cells("MRPRate").Value) & "' ,'" & Val(PGrid.Rows(I).Cells("Gross").Value) & "','" & Val(PGrid.Rows(I).Cells("DiscountRate").Value) & "','" & Val(PGrid.Rows(I).Cells("DiscountAmount").Value) & "','" & SqlText(PGrid.Rows(I).Cells("Pricelist").Value) & "'," & PGrid.Rows(I).Cells("FreeProduct").Tag & ",'" & Val(PGrid.Rows(I).Cells("FreeProductQty").Value) & "',N'" & Val(PGrid.Rows(I).Cells(TAXAmount.Name).Tag) & "',N'" & Val(PGrid.Rows(I).Cells(Gross.Name).Tag) & "'," & PGrid.Rows(I).Cells("Tax").Tag & ",'" & Val(PGrid.Rows(I).Cells("TaxAmount").Value) & "','" & Val(PGrid.Rows(I).Cells("NetAmount").Value) & "'," & PGrid.Rows(I).Cells("Salesman").Tag & ",'" & Val(PGrid.Rows(I).Cells("Variance").Value) & "','" & Val(PGrid.Rows(I).Cells("inclrate").Value) & "','" & Val(MAINFORM.CompanyName.Tag) & "','" & SqlText(MAINFORM.Systemname.Caption) & "'," & Val(MAINFORM.Username.Tag) & ",'" & Val(PGrid.Rows(I).Cells("Remarks1").Value) & "','" & Val(PGrid.Rows(I).Cells(SPLInclrate.Name).Value) & "',N'" & SqlText(PGrid.Rows(I).Cells(DeliveryItem.Name).Value) & "',N'" & Replace(Convert.ToString(PGrid.Rows(I).Cells(OwnDescription.Name).Value), "'", "''") & "','" & SqlText(PGrid.Rows(I).Cells("Purchaserate").Value) & "','" & Val(PGrid.Rows(I).Cells(SP_Rate.Name).Tag) & "','" & Val(PGrid.Rows(I).Cells(SP_Rate.Name).Value) & "','" & nsp_rate & "')"
                If Cmd_Execute(Querys) = False Then
                    IsIntegrated = Cmd_Execute("Delete from " & TABLE & "_header where vno='" & SqlText(TInvoice.Text) & "'")
                    LStatus.Text = "Please Check Line No " & I + 1
                    MSG_BOX("OK", "Can't Store", PGrid.Rows(I).Cells("Product").Value & " Can't Store Line @" & CStr(I + 1), DialogResult.OK)
                    SaveHeader = False
                    Exit Function
                End If
            Next
            If IsIntegrated = True Then
                ' The last-saved label shows number, time, value and refund. For example, value
                ' 250 and refund 0 give "…/04:15PM/Rs.250.RF-0". The Tag keeps the bare invoice
                ' number.
                LLastInvoice.Tag = TInvoice.Text
                LLastInvoice.Text = TInvoice.Text & "/" & Format(Now, "hh:mmtt") & "/" & "Rs." & LInvoicevalue.Text & ".RF-" & LRefund.Text
                SaveHeader = True
            Else

            End If
        Else
            ' The header insert or update did not succeed, so no lines were written.
            MsgBox(TInvoice.Text & " Header Information,Can't Store,Check Your System Settings")
            SaveHeader = False
        End If
    End Function

    ''' <summary>
    ''' Nothing and DBNull become empty text. Anything else is converted to a string with each
    ''' single quote doubled for SQL literals, so it's becomes it''s.
    ''' </summary>
    Private Function SqlText(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return Replace(CStr(value), "'", "''")
    End Function

End Class
