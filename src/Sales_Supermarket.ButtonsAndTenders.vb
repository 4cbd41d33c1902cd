Partial Public Class Sales_Supermarket
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Deletes the voucher shown in TInvoice. The Delete button is visible only after SearchVNO
    ''' loads a saved bill, and Clear hides it again, so this runs only for a bill that was loaded
    ''' for viewing.
    ''' </summary>
    Sub Delete_Click()
        If C_D_Delete.Visible = False Then Exit Sub
        Dim CHECKOK As Boolean = False
        Using PASSWORD As New PASSWORDFORM
            If PASSWORD.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The typed password must match at least one user of type ADMIN or MANAGER, and a
                ' count of 0 means no match. Quotes in the password are doubled before it goes
                ' into the query.
                If General_Class.SingleInteger("select Count(*) from Master_User Where UserType IN ('ADMIN','MANAGER') And Password='" & PASSWORD.TextBox1.Text.Replace("'", "''") & "'", False) = 0 Then
                    ' A wrong password also discards the loaded bill, because New_Click starts a
                    ' fresh one.
                    MsgBox("Wrong Password! Can't Delete It") : New_Click(C_N_New.Name) : Exit Sub
                Else
                    ' If StopVoucher returns True, the method stops before the confirmation is
                    ' shown and nothing is deleted.
                    If StopVoucher(TInvoice.Text) = True Then Exit Sub
                    If MSG_BOX("YESNO", "Delete", "Confirm To Delete This " & TInvoice.Text & " Voucher?", Windows.Forms.DialogResult.Yes) = Windows.Forms.DialogResult.Yes Then
                        ' The three deletes run in this order: charges, then body rows, then
                        ' header. AndAlso skips every later delete once one fails, so the header
                        ' is removed only after both body deletes succeed.
                        CHECKOK = General_Class.Cmd_Execute("Delete From Netcharges_Body Where VNo='" & TInvoice.Text & "'")
                        CHECKOK = CHECKOK AndAlso General_Class.Cmd_Execute("Delete From " & TABLE & "_Body Where VNo='" & TInvoice.Text & "'")
                        CHECKOK = CHECKOK AndAlso General_Class.Cmd_Execute("Delete From " & TABLE & "_Header Where VNo='" & TInvoice.Text & "'")
                        If CHECKOK = False Then MsgBox("Delete Failed") : Exit Sub
                        ' Action is set to "delete" before Send_sms, because Send_sms receives it
                        ' as the event type.
                        MsgBox("Deleted Successfully") : Action = "delete"
                        General_Class.Send_sms(Salestype.Text, Action, TInvoice.Text)
                        New_Click(C_N_New.Name)
                    End If
                End If
            End If
        End Using
    End Sub
    ''' <summary>
    ''' Reprints a bill chosen from the current date's bills. For a non-admin user, an option value
    ''' of 1 or -1 blocks the reprint. If the option cannot be read, the error is swallowed and the
    ''' reprint goes ahead.
    ''' </summary>
    Sub Re_Print_Click()
        Try
            If MAINFORM.Username.Caption <> "ADMIN" Then
                If Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1("DISABLE_REPRINT_EXCEPT_ADMIN"))) = 1 Then Exit Sub
            End If
        Catch ex As Exception
        End Try
        Using SearchForm As New SEARCHDIALOG
            SearchForm.Table_Name = TABLE & "_HEADER" : SearchForm.Tag = "INVOICE"
            ' The search covers only bills on DateValue that were made by the logged-in user,
            ' whose ID is held in Username.Tag.
            SearchForm.AccessibleDescription = " AND DATE='" & Format(DateValue, "yyyy-MM-dd") & "' AND Username='" & MAINFORM.Username.Tag & "'"
            If SearchForm.ShowDialog() = Windows.Forms.DialogResult.OK Then General_Class.Set_PrintInfo(Salestype.Text, SearchForm.SEARCHTXT.Text, True, "", 0, "")
        End Using
    End Sub

    ''' <summary>
    ''' Opens the batch master as a picker for product SearchPID, with the product ID in Tag and its
    ''' name in AccessibleName. A chosen batch is added to the grid in the same way as in
    ''' F5_Product_Search_Info.
    ''' </summary>
    Sub Double_Batch(SearchPID As Int32, DuplicateBatch As Boolean)
        Using frm As New MASTER_BATCH
            frm.Panel_Search_V = False
            frm.BTN_New.Visible = False
            frm.GridName = "MASTERBATCH_SALES"
            frm.AccessibleDescription = "SELECT" : frm.Tag = SearchPID
            Try
                ' A failure while setting Callbatchfrom is ignored, and the dialog still opens.
                frm.Callbatchfrom = "Sales"
            Catch ex As Exception
            End Try
            frm.Cancel_Stop_Enter = True
            ' In duplicate mode, the dialog also receives the barcode already typed in TBatchNo.
            If DuplicateBatch = True Then frm.double_batch_from_sales = True : frm.DUPLICATEBATCH = DuplicateBatch : frm.BARCODESTRING = TBatchNo.Text
            frm.DialogResult = Windows.Forms.DialogResult.None
            frm.AccessibleName = General_Class.SingleString("Select Name From Master_Product Where ID='" & SearchPID & "'")
            Try
                If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' The picked batch text and ID go into TBatchNo. Grid_Row_BatchAdd_Only then
                    ' adds a row from the ID in the tag.
                    TBatchNo.Text = frm.BATCHTXT.Text : TBatchNo.Tag = frm.BATCHTXT.Tag : TBatchNo.Focus()
                    Grid_Row_BatchAdd_Only(TBatchNo.Tag, "Textbox")
                End If
            Catch ex As Exception
            End Try
        End Using
    End Sub
    ''' <summary>
    ''' The dialog result is kept in MM. The text and the tag are copied before the Using block
    ''' disposes the dialog, so they can still be read after it closes.
    ''' </summary>
    Sub F5_Product_Search_Info()
        Try
            Dim Batchid As Int32 = 0, Productname As String = ""
            Dim MM As Object
            Using BatchSearch As New frmSearchdialog
                BatchSearch.Tag = "BATCHINFO"
                MM = BatchSearch.ShowDialog
                Productname = BatchSearch.SEARCHTXT.Text
                Batchid = BatchSearch.SEARCHTXT.Tag
                ' The stock check runs whatever the dialog result was. If it returns False, the
                ' method leaves without adding a row.
                If NEGATIVESTOCK("Master_BatchList", Batchid, 0) = False Then Exit Sub
            End Using
            If MM = Windows.Forms.DialogResult.OK Then
                Try
                    TBatchNo.Text = Productname : TBatchNo.Tag = Batchid : TBatchNo.Focus()
                    Grid_Row_BatchAdd_Only(TBatchNo.Tag, "Textbox")
                Catch ex As Exception

                End Try
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Each button's Name is the key for dispatch, so Button_Details can also be called directly
    ''' with the same name strings.
    ''' </summary>
    Private Sub Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles C_N_New.Click, C_D_Delete.Click, C_S_Save.Click, C_P_Print.Click, C_R_Reprint.Click, F1_Customer.Click, C_H_Search.Click, C_G_Refresh.Click, C_T_Date.Click, C_B_Location.Click, C_K_Pricelist.Click, C_L_LastBill.Click, C_Y_DeliveryInfo.Click, C_U_Salesman.Click
        Dim STR1 As String = sender.Name
        Button_Details(STR1)
    End Sub
    ''' <summary>
    ''' Compares Str with each control name, runs the first match, and exits. Customer and delivery
    ''' always refresh visibility, but location and salesman refresh it only when their dialog
    ''' returns True.
    ''' </summary>
    Sub Button_Details(ByVal Str As String)
        If Str = F1_Customer.Name Then
            Creditaccount_Click()
            Visibility_Details(Str) : Exit Sub
        End If
        If Str = C_Y_DeliveryInfo.Name Then
            DeliveryInfo() : Visibility_Details(Str) : Exit Sub
        End If
        If Str = C_B_Location.Name Then
            If LocationInfo() = True Then Visibility_Details(Str)
            Exit Sub
        End If
        If Str = C_U_Salesman.Name Then
            If SalesmanInfo() = True Then Visibility_Details(Str)
            Exit Sub
        End If
        If Str = C_L_LastBill.Name Then
            Lastbill() : Exit Sub
        End If
        If Str = C_K_Pricelist.Name Then
            PRICELIST_CHANGE() : Exit Sub
        End If
        If Str = C_H_Search.Name Then
            SearchVNO() : Exit Sub
        End If
        If Str = C_G_Refresh.Name Then
            ' Refresh reruns the form's Load handler, passing Nothing for the sender and the event
            ' arguments.
            MASTER_SALES_SUPERMART_Load(Nothing, Nothing) : Exit Sub
        End If
        If Str = C_T_Date.Name Then
            SETDate() : Exit Sub
        End If

        ' Print and Save share Save_SalesData, and only the "PRINT" argument tells them apart.
        If Str = C_P_Print.Name Then
            Save_SalesData("PRINT") : Exit Sub
        End If

        If Str = C_S_Save.Name Then
            Save_SalesData("") : Exit Sub
        End If
        If Str = C_N_New.Name Then
            New_Click(Str) : Exit Sub
        End If
        If Str = C_D_Delete.Name Then
            Delete_Click() : Exit Sub
        End If
        If Str = C_R_Reprint.Name Then
            Re_Print_Click() : Exit Sub
        End If
    End Sub

    Private Sub Tender_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles F2_Cash.Click, F3_Card.Click, F4_Credit.Click, F6_UPI.Click, F7_Cheque.Click, F8_Sales_return.Click, F9_Wallet.Click, F10_Coupen.Click, F11_PointsDiscount.Click
        Dim STR1 As String = sender.Name
        Tender_Receipt(STR1)
    End Sub

    ''' <summary>
    ''' Opens the dialog for one tender type with the amount still due, and stores the amount
    ''' entered. It then adds up all tenders again and sets Balance or Refund. An early Exit Sub
    ''' skips that recalculation.
    ''' </summary>
    Sub Tender_Receipt(ByVal Str As String)
        Dim BALANCEAMT As Decimal = 0
        ' The amount due starts as the balance only when BGroup shows "Balance". When a refund is
        ' shown, it starts at 0.
        If BGroup.Text = "Balance" Then BALANCEAMT = Val(LRefund.Text)
        If Str = F2_Cash.Name Then
            If Val(LCash.Text) <> 0 Then
                If BALANCEAMT = 0 Then
                    ' This tender already has an amount and nothing is due, so the amount offered
                    ' is the invoice less the other tenders. For example, invoice 500, tender 600
                    ' and cash 400 give 500 - (600 - 400) = 300.
                    BALANCEAMT = Val(LInvoicevalue.Text) - (Val(LTender.Text) - Val(LCash.Text))
                Else
                    ' While a balance is due, this tender's own amount is added to it. For
                    ' example, cash 200 and a balance of 100 offer 300.
                    BALANCEAMT = Val(LCash.Text) + Val(LRefund.Text)
                End If
            End If
            ' With nothing due and no cash entered, no dialog opens.
            If BALANCEAMT = 0 And Val(LCash.Text) = 0 Then Exit Sub
            Dim RESCASH As New frmCash
            RESCASH.LInvoicevalue.Text = BALANCEAMT : RESCASH.TCashreceipt.Text = Val(LCash.Text)
            ' OK replaces the cash amount, and Cancel keeps the old one.
            If RESCASH.ShowDialog() = Windows.Forms.DialogResult.OK Then LCash.Text = Val(RESCASH.TCashreceipt.Text)
            RESCASH.Dispose()
        End If
        If Str = F3_Card.Name Then
            Dim RES5 As New frmCard
            If Val(LCard.Text) <> 0 Then
                If BALANCEAMT = 0 Then
                    BALANCEAMT = Val(LInvoicevalue.Text) - (Val(LTender.Text) - Val(LCard.Text))
                Else
                    BALANCEAMT = Val(LCard.Text) + Val(LRefund.Text)
                End If
            End If
            ' The card dialog is created before this check, so it is disposed here too.
            If BALANCEAMT = 0 And Val(LCard.Text) = 0 Then RES5.Dispose() : Exit Sub


            RES5.LInvoicevalue.Text = BALANCEAMT
            RES5.Banknames = CardBank : RES5.CardTypes = CardType
            RES5.TAmount.Text = Val(LCard.Text)
            If RES5.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' The bank text is read as Name~Id, and the part after the first "~" is stored as
                ' CardBankID.
                CardBank = RES5.Bankname.Text : CardBankID = RES5.Bankname.Text.Split("~")(1) : CardType = RES5.CardType.Text : LCard.Text = Val(RES5.TAmount.Text)
            End If
            RES5.Dispose()
        End If
        If Str = F4_Credit.Name Then
            If Val(LCredit.Text) <> 0 Then
                If BALANCEAMT = 0 Then
                    BALANCEAMT = Val(LInvoicevalue.Text) - (Val(LTender.Text) - Val(LCredit.Text))
                Else
                    BALANCEAMT = Val(LCredit.Text) + Val(LRefund.Text)
                End If
            End If
            If BALANCEAMT = 0 And Val(LCredit.Text) = 0 Then Exit Sub
            ' The credit dialog opens only when Customer_accountType is 3. Otherwise the method
            ' exits, and the totals are not recalculated.
            If Customer_accountType <> 3 Then Exit Sub
            Dim RES4 As New frmCredit
            RES4.LInvoicevalue.Text = BALANCEAMT : RES4.TAmount.Text = Val(LCredit.Text)
            If RES4.ShowDialog() = Windows.Forms.DialogResult.OK Then LCredit.Text = Val(RES4.TAmount.Text)
            RES4.Dispose()
        End If
        If Str = F6_UPI.Name Then
            If Val(LUPI.Text) <> 0 Then
                If BALANCEAMT = 0 Then
                    BALANCEAMT = Val(LInvoicevalue.Text) - (Val(LTender.Text) - Val(LUPI.Text))
                Else
                    BALANCEAMT = Val(LUPI.Text) + Val(LRefund.Text)
                End If
            End If
            If BALANCEAMT = 0 And Val(LUPI.Text) = 0 Then Exit Sub
            Dim UPI As New frmUPI
            UPI.LInvoicevalue.Text = BALANCEAMT
            UPI.Banknames = UPI_Bank : UPI.CardTypes = UPI_CardType
            UPI.TAmount.Text = Val(LUPI.Text)
            If UPI.ShowDialog() = Windows.Forms.DialogResult.OK Then
                UPI_Bank = UPI.Bankname.Text : UPI_Bankid = UPI.Bankname.Text.Split("~")(1) : UPI_CardType = UPI.CardType.Text : LUPI.Text = Val(UPI.TAmount.Text)
            End If
            UPI.Dispose()
        End If
        If Str = F7_Cheque.Name Then
            If Val(LCheque.Text) <> 0 Then
                If BALANCEAMT = 0 Then
                    BALANCEAMT = Val(LInvoicevalue.Text) - (Val(LTender.Text) - Val(LCheque.Text))
                Else
                    BALANCEAMT = Val(LCheque.Text) + Val(LRefund.Text)
                End If
            End If
            If BALANCEAMT = 0 And Val(LCheque.Text) = 0 Then Exit Sub

            Dim RES8_1 As New frmCheque
            ' The cheque dialog starts with the last cheque number and date. On OK, LCheque is
            ' taken from the dialog's LInvoicevalue, so it gets the amount offered unless the
            ' dialog changed it.
            RES8_1.LInvoicevalue.Text = BALANCEAMT : RES8_1.ChequeNo.Text = Cheque_No : RES8_1.ChequeDate.EditValue = Cheque_Date
            If RES8_1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Cheque_Bank = RES8_1.Bankname.Text : Cheque_BankID = Val(RES8_1.Bankname.Text.Split("~")(1)) : Cheque_No = RES8_1.ChequeNo.Text : Cheque_Date = RES8_1.ChequeDate.EditValue : LCheque.Text = Val(RES8_1.LInvoicevalue.Text)
            End If
            RES8_1.Dispose()
        End If
        If Str = F9_Wallet.Name Then
            If Val(LVoucher.Text) <> 0 Then
                If BALANCEAMT = 0 Then
                    BALANCEAMT = Val(LInvoicevalue.Text) - (Val(LTender.Text) - Val(LVoucher.Text))
                Else
                    BALANCEAMT = Val(LVoucher.Text) + Val(LRefund.Text)
                End If
            End If
            If BALANCEAMT = 0 And Val(LVoucher.Text) = 0 Then Exit Sub
            Dim VOUCHERPAY As New frmWallet
            VOUCHERPAY.LInvoicevalue.Text = BALANCEAMT : VOUCHERPAY.TAmount.Text = Val(LVoucher.Text)
            If VOUCHERPAY.ShowDialog() = Windows.Forms.DialogResult.OK Then LVoucher.Text = Val(VOUCHERPAY.TAmount.Text)
            VOUCHERPAY.Dispose()
        End If
        ' Any error in the coupon branch is swallowed. Control then reaches the recalculation
        ' below, unless an Exit Sub inside the Try has already left.
        If Str = F10_Coupen.Name Then
            Try
                If Val(LCoupenValue.Text) <> 0 Then
                    If BALANCEAMT = 0 Then
                        BALANCEAMT = Val(LInvoicevalue.Text) - (Val(LTender.Text) - Val(LCoupenValue.Text))
                    Else
                        BALANCEAMT = Val(LCoupenValue.Text) + Val(LRefund.Text)
                    End If
                End If
                If BALANCEAMT = 0 And Val(LCoupenValue.Text) = 0 Then Exit Sub
                Dim RES9 As New frmCoupensales
                ' The previous coupon selection goes to the dialog through AccessibleDescription,
                ' and the dialog's updated selection is stored back on OK.
                RES9.AccessibleDescription = LCoupenValue.AccessibleDescription
                If RES9.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    CoupenQty.Text = Val(RES9.Qty.Text)
                    LCoupenValue.Text = Val(RES9.Amount.Text)
                    LCoupenValue.AccessibleDescription = RES9.AccessibleDescription
                End If
                RES9.Dispose()
            Catch ex As Exception

            End Try

        End If
        If Str = F11_PointsDiscount.Name Then
            If Val(LPointsDiscount.Text) <> 0 Then
                If BALANCEAMT = 0 Then
                    BALANCEAMT = Val(LInvoicevalue.Text) - (Val(LTender.Text) - Val(LPointsDiscount.Text))
                Else
                    BALANCEAMT = Val(LPointsDiscount.Text) + Val(LRefund.Text)
                End If
            End If
            If BALANCEAMT = 0 And Val(LPointsDiscount.Text) = 0 Then Exit Sub
            Dim RESPOINTSDISCOUNT As New frmPointsdiscount
            RESPOINTSDISCOUNT.LInvoicevalue.Text = BALANCEAMT : RESPOINTSDISCOUNT.TAmount.Text = Val(LPointsDiscount.Text)
            If RESPOINTSDISCOUNT.ShowDialog() = Windows.Forms.DialogResult.OK Then LPointsDiscount.Text = Val(RESPOINTSDISCOUNT.TAmount.Text)
            RESPOINTSDISCOUNT.Dispose()
        End If
        ' The tender total is the sum of every tender label plus LReturnvalue, which has no dialog
        ' in this method.
        LTender.Text = Val(LCash.Text) + Val(LCard.Text) + Val(LCredit.Text) + Val(LCheque.Text) + Val(LUPI.Text) + Val(LVoucher.Text) + Val(LPointsDiscount.Text) + Val(LCoupenValue.Text) + Val(LReturnvalue.Text)
        Dim BAL As Decimal = Val(LInvoicevalue.Text) - Val(LTender.Text)
        ' A positive difference means money is still due. Zero or a negative difference shows as
        ' "Refund". For example, invoice 500 and tender 450 give Balance 50, and tender 520 gives
        ' Refund 20.
        If BAL > 0 Then BGroup.Text = "Balance" Else BGroup.Text = "Refund"
        LRefund.Text = Math.Abs(BAL)
        Visibility_Details("")
    End Sub


End Class
