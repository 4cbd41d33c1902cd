' Loads a saved doctor's product order into the sales grid, sets the payment term from the
' invoice, card and cash figures, cycles the active price list and re-prices existing rows, and
' handles a few form buttons. The handlers share the grid PGrid and the summary labels
' LInvoicevalue, LCard, TCashreceipt, LCBalance, LRefund and LTERM. The card dialog's bank,
' transaction number and payment mode are kept in CreditCard, Transno and GPay between calls.
' Every change to the card amount or to row prices is followed by Summations, so the totals that
' TCashreceipt_TextChanged reads stay current.
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository

Partial Public Class MASTER_AGENCY_SALES_old
    Inherits DevExpress.XtraEditors.XtraForm

    Private WithEvents PNL_SUMMARY As System.Windows.Forms.Panel
    Private WithEvents TPricelist As System.Windows.Forms.Label
    Private WithEvents LRefund As System.Windows.Forms.Label

    Private Sub BTN_Doctor_consultant_Click(sender As Object, e As EventArgs)
        Try
            ' Loading is refused once the grid holds a committed row, so loaded order lines start
            ' at row 0 and grid row i always matches order row i below.
            If PGrid.Rows.Count > 0 AndAlso Not PGrid.Rows(0).IsNewRow Then Lstatus.Text = "Please Save/Clear Data..." : Exit Sub
            Using SearchFORM As New Doctor_Consultant
            If SearchFORM.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim dttableOver As New DataTable
                ' The chosen voucher number is kept on the Sales Order button's Tag, and single
                ' quotes are doubled before it goes into the query text.
                BTN_Sales_Order.Tag = SearchFORM.Text
                dttableOver = General_Class.Get_Datatable("select VNo,Account as AccountID,Product as ProductID ,qty as Quantity,Isnull(Doctor,0) as Doctor,Isnull((Select Fullname from Master_Account Where ID=M.Doctor),'') as DoctorName from Doctor_ProductOrder M Where Vno='" & SearchFORM.Text.Replace("'", "''") & "'")
                Dim Batchcatchvalue As Decimal = 0
                For i As Integer = 0 To (dttableOver.Rows.Count - 1)
                    ' Only the first order row sets the customer, the payment mode and the doctor,
                    ' so every line is taken to belong to that row's account.
                    If i = 0 Then
                        TAccount.Tag = Val(dttableOver.Rows(i).Item("AccountID"))
                        Accountinfo()
                        f3_mode_of_payment()
                        LDoctor.Text = dttableOver.Rows(i).Item("Doctorname")
                        LDoctor.Tag = Val(dttableOver.Rows(i).Item("Doctor"))
                    End If
                    PGrid.Rows.Add()
                    Batchcatchvalue = Val(dttableOver.Rows(i).Item("Quantity"))
                    ' The order quantity is passed on as the batch quantity, so the batch search
                    ' below gets the same number.
                    Grid_Row_Product_Only(i, "", Val(dttableOver.Rows(i).Item("ProductID")), Batchcatchvalue)
                    ' Rows tagged 1 must get a batch. If BATCHSEARCH fails, that row is cleared
                    ' and the whole load stops, leaving earlier rows in the grid and later order
                    ' lines unloaded.
                    If PGrid.Rows(i).Tag = 1 Then
                        PGrid.CurrentCell = PGrid.Rows(i).Cells(Product.Name)
                        If BATCHSEARCH("SELECT", Val(PGrid.Rows(i).Cells("Product").Tag), "Grid", i, Convert.ToInt32(Batchcatchvalue)) = False Then
                            PGrid.Rows(i).Cells("BatchNO").Value = "" : PGrid.Rows(i).Cells("BatchNO").Tag = ""
                            Check_Error_Grid(PGrid.Rows(i).Index)
                            Grid_Row_Clear(PGrid.Rows(i).Index)
                            Exit Sub
                        End If
                    End If

                    ' Rows tagged 0 get the fixed batch "BASE" with tag 0 instead of a batch
                    ' search.
                    If PGrid.Rows(i).Tag = 0 Then
                        PGrid.Rows(i).Cells("BatchNO").Value = "BASE" : PGrid.Rows(i).Cells("BatchNO").Tag = 0
                    End If
                Next
            End If
            End Using
        Catch ex As Exception
            General_Class.Cus_Msg_Box("Error", ex.Message, False, "", "OK")
        End Try
    End Sub
    ''' <summary>
    ''' Shared focus handler: the control that gains focus is highlighted with NavajoWhite on blue
    ''' text.
    ''' </summary>
    Private Sub Data_GotFocus(sender As Object, e As EventArgs)
        sender.BackColor = Color.NavajoWhite
        sender.ForeColor = Color.Blue
    End Sub

    Private Sub TCashreceipt_KeyDown(sender As Object, e As KeyEventArgs)
        ' Home saves without printing. End saves with "PRINT", but only while the cash-receipt box
        ' is shown.
        If e.KeyCode = Keys.Home Then BTNSave_Click(sender, e, "")
        If TCashreceipt.Visible = True Then
            If e.KeyCode = Keys.End Then BTNSave_Click(sender, e, "PRINT") : SendKeys.Send("{HOME}")
            If e.KeyCode = Keys.Home Then
                If e.KeyCode = Keys.S Then BTNSave_Click(sender, e, "") : SendKeys.Send("{HOME}")
            End If
        End If
        ' Enter moves input to the grid's new row, on the Barcode cell when that column is visible
        ' and otherwise on Product.
        If e.KeyCode = Keys.Enter Then
            If Barcode.Visible = True Then
                PGrid.CurrentCell = PGrid.Rows(PGrid.NewRowIndex).Cells(Barcode.Name)
            Else
                PGrid.CurrentCell = PGrid.Rows(PGrid.NewRowIndex).Cells(Product.Name)
            End If
            PGrid.Focus()
            Try
                ' A failure while colouring the current cell is ignored, so the focus move still
                ' stands.
                PGrid.CurrentCell.Style.SelectionBackColor = Color.Goldenrod
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Restores the default colours and empties the text of whatever control lost focus.
    ''' </summary>
    Private Sub Data_LostFocus(sender As Object, e As EventArgs)
        sender.BackColor = Color.Azure
        sender.ForeColor = Color.Black
        sender.Text = ""
    End Sub
    Private Sub TCashreceipt_TextChanged(sender As System.Object, e As System.EventArgs)
        ' Balance is invoice minus cash minus card. For example, invoice 1000, cash 600 and card
        ' 300 give 100 still owed; cash 800 would give -100, shown below as a refund of 100.
        Dim cashbalances As Decimal = Val(LInvoicevalue.Text) - Val(TCashreceipt.Text) - Val(LCard.Text)
        ' With a zero invoice the handler exits before the labels are reset, so earlier balance
        ' and refund values stay on screen.
        If Val(LInvoicevalue.Text) = 0 Then
            Exit Sub
        End If
        LCBalance.Text = 0 : LRefund.Text = 0
        ' When the cash box is hidden, the term drives the figures: CASH takes the whole non-card
        ' part as cash, and CREDIT leaves it all as balance.
        If TCashreceipt.Visible = False Then
            If LTERM.Text = "CASH" Then
                LCBalance.Text = 0
                TCashreceipt.Text = Val(LInvoicevalue.Text) - Val(LCard.Text)
            ElseIf LTERM.Text = "CREDIT" Then
                TCashreceipt.Text = 0
                LCBalance.Text = cashbalances
            ElseIf Val(LInvoicevalue.Text) = Val(LCard.Text) Then
                LTERM.Text = "CREDITCARD"
                LCBalance.Text = 0
                TCashreceipt.Text = 0
            ElseIf LTERM.Text = "CREDITCARD" And Val(LInvoicevalue.Text) <> Val(LCard.Text) Then
                ' For a part-card payment, accounts whose AccessibleDescription is not 1 carry the
                ' rest as credit; an account marked 1 pays the rest in cash instead.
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
            ' A negative balance means overpayment; it goes to LRefund and the balance stays 0.
            If cashbalances >= 0 Then
                LCBalance.Text = cashbalances
            Else
                LRefund.Text = Math.Abs(cashbalances)
            End If
            If Val(TAccount.AccessibleDescription) = 1 Then
                If Val(LInvoicevalue.Text) = Val(LCard.Text) Then
                    LTERM.Text = "CREDITCARD"
                Else
                    LTERM.Text = "CASH"
                End If
            Else
                ' For accounts not marked 1, any remaining balance, or a zero invoice, makes the
                ' term CREDIT.
                If Val(LCBalance.Text) <> 0 Or Val(LInvoicevalue.Text) = 0 Then
                    LTERM.Text = "CREDIT"
                ElseIf Val(LInvoicevalue.Text) = Val(LCard.Text) And Val(LInvoicevalue.Text) <> 0 Then
                    LTERM.Text = "CREDITCARD"
                Else
                    LTERM.Text = "CASH"
                End If
            End If
        End If
    End Sub

    Private Sub MASTER_SALES_GST_NEW_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Re-applies the rounded outline, radius 48, to three panels after every resize, since the
        ' region depends on the panel's current size.
        Roundshapemod.RoundShape(Panel29, 48)
        Roundshapemod.RoundShape(PNL_SUMMARY, 48)
        Roundshapemod.RoundShape(TopPanel, 48)
    End Sub

    Private Sub LCard_Click(sender As System.Object, e As System.EventArgs)

        ' Card entry is offered only when the form's table is "sales".
        If TABLE.ToLower = "sales" Then
            Try
                Using SearchFORM As New frmCardsales
                SearchFORM.TAmount.Text = Val(LCard.Text)
                DirectCast(SearchFORM.TMode, DevExpress.XtraEditors.TextEdit).Text = GPay
                SearchFORM.TransactionNo.Text = Transno
                ' With no card amount yet, the bank defaults to the card account with short name
                ' Creditcard, then to any non-group account of type 5. Otherwise the earlier bank,
                ' mode and transaction number are put back.
                If Val(LCard.Text) = 0 Then
                    SearchFORM.LoadBank()
                    DirectCast(SearchFORM.Tbank, DevExpress.XtraEditors.TextEdit).Text = General_Class.SingleString("Select Max(Name) from Master_Account Where ( Shortname='Creditcard') And Accounttype=5 and isgroup=0")
                    If DirectCast(SearchFORM.Tbank, DevExpress.XtraEditors.TextEdit).Text = "" Then
                        DirectCast(SearchFORM.Tbank, DevExpress.XtraEditors.TextEdit).Text = General_Class.SingleString("Select Max(Name) from Master_Account Where  Accounttype=5 and isgroup=0")
                    End If
                    SearchFORM.TMode.SelectedIndex = 0
                Else
                    SearchFORM.LoadBank()
                    DirectCast(SearchFORM.TMode, DevExpress.XtraEditors.TextEdit).Text = GPay
                    DirectCast(SearchFORM.Tbank, DevExpress.XtraEditors.TextEdit).Text = General_Class.SingleString("Select Name from Master_Account Where ID='" & CreditCard & "'")
                    SearchFORM.TransactionNo.Text = Transno
                End If
                If SearchFORM.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    LCard.Text = Val(SearchFORM.TAmount.Text)
                    Dim CreditCashBalances As Decimal = 0
                    CreditCashBalances = Val(LInvoicevalue.Text) - Val(LCard.Text) - Val(TCashreceipt.Text)
                    If TCashreceipt.Visible = False Then
                        ' When the cash box is hidden, card overpayment is taken out of the cash
                        ' part. For example, invoice 1000, cash 700 and card 500 give -200; cash
                        ' becomes 500 and the balance becomes 0.
                        If CreditCashBalances < 0 Then
                            If Val(TCashreceipt.Text) >= Math.Abs(CreditCashBalances) Then
                                TCashreceipt.Text = Val(TCashreceipt.Text) + CreditCashBalances
                                CreditCashBalances = 0
                            End If
                        Else
                        End If
                    End If
                    ' If the card amount still exceeds what is owed, the card amount is reset to
                    ' 0, yet the chosen bank, transaction number and mode are still stored below.
                    If Val(CreditCashBalances) < 0 Then
                        LCard.Text = 0
                        General_Class.Cus_Msg_Box("Invalid Card Amount", "Invalid Card Amount", False, "", "OK")
                    End If
                    ' The chosen bank name is turned back into its account ID, with quotes
                    ' doubled, and kept in CreditCard for the next time the dialog opens.
                    CreditCard = General_Class.SingleInteger("Select ID from Master_Account Where Name='" & DirectCast(SearchFORM.Tbank, DevExpress.XtraEditors.TextEdit).Text.Replace("'", "''") & "'", False)
                    Transno = SearchFORM.TransactionNo.Text
                    GPay = DirectCast(SearchFORM.TMode, DevExpress.XtraEditors.TextEdit).Text
                    Summations("")
                End If
                End Using
            Catch ex As Exception
                General_Class.Cus_Msg_Box("Error", ex.Message, False, "", "OK")
            End Try
        End If
    End Sub

    Private Sub LTERM_Click(sender As System.Object, e As System.EventArgs)
        f3_mode_of_payment()
    End Sub

    ''' <summary>
    ''' Toggles the button between its SET and NOW texts, and shows the NOW text in Lstatus2 while
    ''' it is active.
    ''' </summary>
    Private Sub BTN_Sales_Tax_In_Basic_Rate_Click(sender As Object, e As EventArgs)
        If BTN_Sales_Tax_In_Basic_Rate.Text = "SET_Sales_Tax_In_Basic_Rate" Then
            BTN_Sales_Tax_In_Basic_Rate.Text = "NOW_Sales_Tax_In_Basic_Rate"
            Lstatus2.Text = BTN_Sales_Tax_In_Basic_Rate.Text
        Else
            Lstatus2.Text = "" : BTN_Sales_Tax_In_Basic_Rate.Text = "SET_Sales_Tax_In_Basic_Rate"
        End If
    End Sub

    Private Sub Click_Pricelist_info(sender As System.Object, e As System.EventArgs)

        If (PGrid.RowCount <> 0) Then
            ' With rows present, "FIRST PRODUCT ONLY" blocks any change. "" or the update-all
            ' setting first asks the user to confirm re-pricing all existing rows.
            If Pricelist_Changes_for = "FIRST PRODUCT ONLY" Then
                Exit Sub
            ElseIf Pricelist_Changes_for = "CHANGE PRICELIST UPDATE RATE ALL PRODUCT" Or Pricelist_Changes_for = "" Then
                If Not General_Class.Cus_Msg_Box("Price Change", "Already Some product added! " & vbCrLf & "If you change pricelist  " & vbCrLf & "then Price will change all existing product " & vbCrLf & "Do you want update?", False, "", "YESNO") = "YES" Then
                    Exit Sub
                End If
            End If
        End If

        ' Pricing option standard cycle
        If DISABLE_PRICELIST_TO_CASHIER = 0 Then
            ' While the cashier may change price lists, each click moves STANDARD to PRICE1 and on
            ' up to PRICE<count>, then back to STANDARD. A label beyond the count (PRICE3 with
            ' count 2) stays unchanged.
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
        End If

        ' In "EACH PRODUCT" mode only the label changes and existing rows keep their prices.
        If Pricelist_Changes_for = "EACH PRODUCT" Then
            Exit Sub
        End If
        If (PGrid.RowCount <> 0) Then
            For J As Integer = 0 To PGrid.RowCount - 1 Step +1
                Dim Qry As String = ""
                ' Rows tagged 1 are priced from the batch list by batch ID, and other rows from
                ' the price list by unit ID. PRICE4 reads the SPLINCLRATE column.
                If Val(PGrid.Rows(J).Tag) = 1 Then
                    Qry = "select Case When '" & TPricelist.Text & "' = 'STANDARD' then SalesRate When '" & TPricelist.Text & "' = 'PRICE1' then SalesRate1 When '" & TPricelist.Text & "' = 'PRICE2' then SalesRate2 When '" & TPricelist.Text & "' = 'PRICE3' then SalesRate3 When '" & TPricelist.Text & "' = 'PRICE4' then SPLINCLRATE END from master_batchlist WHERE ID='" & Val(PGrid.Rows(J).Cells(BatchNO.Name).Tag) & "'"
                Else
                    Qry = "select Case When '" & TPricelist.Text & "' = 'STANDARD' then SalesRate When '" & TPricelist.Text & "' = 'PRICE1' then SalesRate1 When '" & TPricelist.Text & "' = 'PRICE2' then SalesRate2 When '" & TPricelist.Text & "' = 'PRICE3' then SalesRate3 When '" & TPricelist.Text & "' = 'PRICE4' then SPLINCLRATE END from master_pricelist WHERE ID='" & Val(PGrid.Rows(J).Cells(Unit.Name).Tag) & "'"
                End If
                Dim DatatableBATCH As New DataTable
                DatatableBATCH = General_Class.Get_Datatable(Qry)
                If DatatableBATCH.Rows.Count <> 0 Then
                    ' Rows whose Inclrate cell is tagged 1 get the new rate only as a tooltip, and
                    ' their SalesRate is left as it was.
                    If Val(PGrid.Rows(J).Cells("Inclrate").Tag) = 1 Then
                        PGrid.Rows(J).Cells(Inclrate.Name).ToolTipText = Val(DatatableBATCH.Rows(0).Item(0))
                    Else
                        PGrid.Rows(J).Cells(SalesRate.Name).Value = Val(DatatableBATCH.Rows(0).Item(0))
                    End If
                    Grid_Row_Batch_Less("DiscountRate", J)
                    RowSummations(J, "")
                End If
                ' Totals are recomputed after each row, so they are current even when a row's rate
                ' lookup finds nothing.
                Summations("")
            Next
        End If
    End Sub

    ' Multiple print
    Private Sub BTN_Multiple_Print_Click(sender As System.Object, e As System.EventArgs)
        Try
            ' The print dialog's result is not used, and any error from it is swallowed.
            Dim SearchFORM As New frmSalesprint()
            If SearchFORM.ShowDialog() = Windows.Forms.DialogResult.OK Then

            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridAdjustToolStripMenuItem_Click(sender As Object, e As EventArgs)
        ' Sets up the grid-adjust report under the current sales type's name, loads rights and
        ' data, then shows it as a dialog.
        Dim GRIDRES As New Rep_Gridadjust()
        GRIDRES.GridName.Text = Salestype.Text
        GRIDRES.Rep_Type = "Rep_Grid."
        GRIDRES.Tag = "grid"
        GRIDRES.USER_RIGHTS_Load(sender, e)
        GRIDRES.BTN_SHOW_Click(sender, e)
        If GRIDRES.ShowDialog() = Windows.Forms.DialogResult.OK Then

        End If
    End Sub

End Class
