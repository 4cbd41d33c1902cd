' Handles the customer side of a supermarket sales form: picking a credit customer or a points
' customer, showing their details and balance, and deriving the price list, discount and loyalty
' points from them. Customer rows come from Master_Account by name or ID. Extra values are kept on
' control properties such as Tag, AccessibleName and AccessibleDescription, and PRICELIST_DISCOUNT
' reads them back from there. Picking a points customer runs ADDPOINTS, which loads balances and
' then calls LoadPoints to work out points. The form also saves grid column layouts, steps line
' quantities with + and -, saves and resets invoices, and finds saved invoices to view them, using
' MODE and AccessibleName as flags.
Partial Public Class MASTER_SALES_SUPERMART
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the credit customer's name, address and old balance. When CREDIT_LIMIT is 1, its Tag
    ''' holds the ledger balance and its AccessibleName holds the credit limit.
    ''' </summary>
    Public WithEvents LAcccountinformation As System.Windows.Forms.Label
    ''' <summary>
    ''' Holds the current invoice number, which is the key for the header, points and cash_body
    ''' queries.
    ''' </summary>
    Public WithEvents TInvoice As System.Windows.Forms.Label

    ''' <summary>
    ''' Saves each PGrid column's layout to GridAdjustment under one template name per sales type. A
    ''' column with no row yet gets a full insert. A column that already has a row only gets its
    ''' width updated.
    ''' </summary>
    Private Sub BTNSaveTemplate_Click(sender As Object, e As EventArgs) Handles BTNSaveTemplate.Click
        Dim SqlStringQuery = ""
        Dim Result As Boolean = True
        Dim k As Integer = 0
        ' For example, a Salestype of RETAIL gives the template name SM_RETAIL. Single quotes are
        ' doubled because the value is placed inside SQL string literals.
        Dim GridName As String = ("SM_" & Salestype.Text).Replace("'", "''")
        For Column_Index = 0 To PGrid.ColumnCount - 1
            Dim FieldName As String = PGrid.Columns(Column_Index).Name.Replace("'", "''")

            SqlStringQuery = "Select Count(*) From GridAdjustment Where Field='" & FieldName & "' And GridName='" & GridName & "'"
            If SingleInteger(SqlStringQuery, False) = 0 Then

                SqlStringQuery = "Insert Into GridAdjustment(GridName,Field,Width,LabelName,Visiblity,Display_at)Values(" & _
                             "'" & GridName & "'," & _
                             "'" & FieldName & "'," & _
                             "'" & PGrid.Columns(Column_Index).Width & "'," & _
                              "'" & If(PGrid.Columns(Column_Index).HeaderText, "").Replace("'", "''") & "'," & _
                             "'" & PGrid.Columns(Column_Index).Visible & "'," & _
                             "'" & PGrid.Columns(Column_Index).DisplayIndex & "'" & _
                             ")"
                ' Cmd_Execute is called before it is And-ed with Result, so a failed column does
                ' not stop the later columns from being written.
                Result = Cmd_Execute(SqlStringQuery) And Result

            Else

                ' Header text, visibility and display order already stored for this column are
                ' left as they are, and only the width changes.
                SqlStringQuery = "Update GridAdjustment Set Width='" & PGrid.Columns(Column_Index).Width & "'" & _
                                 " Where Field='" & FieldName & "'" & _
                                 " And GridName='" & GridName & "'"
                Result = Cmd_Execute(SqlStringQuery) And Result

            End If
        Next
        k = 0
        ' Result stays True only when every column's command succeeded.
        If Result Then
            MsgBox("Template Saved")

        Else
            MsgBox("Try Again! Failed")

        End If
    End Sub
    ''' <summary>
    ''' Lets + and - in the batch box change the quantity on the current grid row, then recalculates
    ''' that row and the invoice totals.
    ''' </summary>
    Private Sub TBatchNo_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TBatchNo.KeyPress
        Try
            ' Any other key, or an empty grid, returns at once, so the key is typed into the box
            ' as usual.
            If PGrid.RowCount = 0 Or Not (e.KeyChar = "-" Or e.KeyChar = "+") Then Exit Sub

            If e.KeyChar = "+" Then
                PGrid.CurrentRow.Cells("Quantity").Value = Val(PGrid.CurrentRow.Cells("Quantity").Value) + 1

            ElseIf e.KeyChar = "-" Then

                ' When the SHIFTMINUS option is 1, minus does nothing and the character is typed
                ' normally.
                If MAINFORM.GENERAL_OPTIONS_1("SHIFTMINUS") = 1 Then
                    Exit Sub
                End If
                ' The quantity is kept from dropping below 1 by this step: 3 becomes 2, but 1
                ' stays 1 and the key is swallowed.
                If Val(PGrid.CurrentRow.Cells("Quantity").Value) = 1 Then
                    e.KeyChar = ""
                    Exit Sub
                End If
                PGrid.CurrentRow.Cells("Quantity").Value = Val(PGrid.CurrentRow.Cells("Quantity").Value) - 1
            End If

            RowSummations(PGrid.CurrentRow.Index, "")
            Summations("")

            ' Clearing KeyChar stops the + or - from landing in the batch box text.
            e.KeyChar = ""
        Catch ex As Exception

        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Picks the loyalty points customer from a search dialog. A name not found in Master_Account
    ''' is handed to EDIT_ACCOUNT, and a known name sets the label text and its Tag to the account
    ''' ID.
    ''' </summary>
    Private Sub LPoint_Click(sender As System.Object, e As System.EventArgs)
        Using SearchDialog As New frmSearchdialog
            SearchDialog.Tag = "POINTSCUSTOMER"
            SearchDialog.Text = SearchDialog.Tag
            If SearchDialog.ShowDialog = System.Windows.Forms.DialogResult.OK Then

                If SingleInteger("Select Id from Master_Account Where Name='" & SearchDialog.SEARCHTXT.Text.Replace("'", "''") & "'", False) = 0 Then
                    EDIT_ACCOUNT(LPointsCustomer, 0, "POINTSCUSTOMER", 14, SearchDialog.SEARCHTXT.Text, "")
                Else
                    LPointsCustomer.Text = SearchDialog.SEARCHTXT.Text
                    LPointsCustomer.Tag = SingleInteger("Select Id from Master_Account Where Name='" & SearchDialog.SEARCHTXT.Text.Replace("'", "''") & "'", False)
                End If
                Summations("")
                ' ADDPOINTS takes the ID from the Tag set just above, so that must happen first.
                ' PRICELIST_DISCOUNT then reads the price list and discount that ADDPOINTS stores.
                ADDPOINTS(LPointsCustomer.Tag)
                PRICELIST_DISCOUNT()
                If TBatchNo.Visible Then TBatchNo.Focus()
            End If
        End Using
    End Sub
    ''' <summary>
    ''' Fills the points labels from LPointsvalue when the POINTS option is on. The formula used
    ''' depends on the points mode chosen in GENERAL_OPTIONS_4.
    ''' </summary>
    Public Sub LoadPoints()

        If MAINFORM.GENERAL_OPTIONS_1("POINTS") = 1 Then

            Dim Points_Mode As String
            If MAINFORM.GENERAL_OPTIONS_1("POINTS") = 1 Then
                Points_Mode = MAINFORM.GENERAL_OPTIONS_4("POINTS")
                If MAINFORM.GENERAL_OPTIONS_4("POINTS") = "SPOTPOINTDISCOUNT" Then

                    Dim PointUp As Double = Val(MAINFORM.GENERAL_OPTIONS_2("POINTS"))
                    Dim PointDown As Double = Val(MAINFORM.GENERAL_OPTIONS_3("POINTS"))
                    Dim PointsValue As Double = Val(MAINFORM.GENERAL_OPTIONS_1("POINTSDISCOUNT"))

                    ' Spot mode rounds to whole units using .NET's default to-even rounding. With
                    ' a value of 250, PointUp 100 and PointDown 1, Round(2.5) gives 2 points. All
                    ' of these are issued now, with no old points.
                    LCurrentpoints.Text = Math.Round((Val(LPointsvalue.Text) / PointUp), 0) * PointDown
                    LOldpoints.Text = 0
                    LBalancepoint.Text = Val(LCurrentpoints.Text)
                    LIssuedpoints.Text = Val(LCurrentpoints.Text)

                ElseIf MAINFORM.GENERAL_OPTIONS_4("POINTS") = "CREDITPOINTDISCOUNT" Then

                    Dim PointUp As Double = Val(MAINFORM.GENERAL_OPTIONS_2("POINTS"))
                    Dim PointDown As Double = Val(MAINFORM.GENERAL_OPTIONS_3("POINTS"))
                    Dim PointsValue As Double = Val(MAINFORM.GENERAL_OPTIONS_1("POINTSDISCOUNT"))

                    ' Credit mode keeps two decimals, so the same numbers give 2.5 points.
                    LCurrentpoints.Text = Math.Round((Val(LPointsvalue.Text) / PointUp), 2) * PointDown

                    ' Point_Balance is the account's stored balance. Point_Header_Balance is the
                    ' points already saved on this invoice, both loaded by ADDPOINTS.
                    Dim Edit_Points As Decimal = Point_Balance
                    Dim Balance_Points As Decimal = Point_Header_Balance
                    If MODE = "VIEW" Then
                        LEditpoints.Text = Balance_Points
                    End If
                    If TABLE.ToUpper = "SALESRETURN" Then
                        ' Take a balance of 10, saved points of 2.5 and current points of 2.5. A
                        ' return gives old points of 12.5 and then a balance of 10. A sale gives
                        ' old points of 7.5 and also a balance of 10, so re-opening a saved
                        ' invoice does not count its points twice.
                        LOldpoints.Text = Edit_Points + Balance_Points
                        LBalancepoint.Text = (-Val(LCurrentpoints.Text)) + Val(LOldpoints.Text)
                    Else
                        LOldpoints.Text = Edit_Points - Balance_Points
                        LBalancepoint.Text = Val(LCurrentpoints.Text) + Val(LOldpoints.Text)
                    End If
                    LIssuedpoints.Text = 0
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Loads a points customer's details and balances, then calls LoadPoints. It only runs for the
    ''' SALES, HOLD and SALESRETURN tables, and an ID of 0 does nothing.
    ''' </summary>
    Sub ADDPOINTS(ByVal pc As Integer)
        If Not (TABLE.ToUpper = "SALES" Or TABLE.ToUpper = "HOLD" Or TABLE.ToUpper = "SALESRETURN") Then Exit Sub
        If Not Val(pc) = 0 Then
            LPointsCustomer.Text = SingleString("Select Name from Master_Account Where ID='" & pc & "'")
            LPointsCustomer.Tag = pc

            LPointscustomerdetails.Text = SingleString("Select FullName from Master_Account Where ID='" & pc & "'") & vbCrLf
            LPointscustomerdetails.Text &= SingleString("Select Address1 from Master_Account Where ID='" & pc & "'") & vbCrLf
            LPointscustomerdetails.Text &= SingleString("Select City +' '+ Phone1 from Master_Account Where ID='" & pc & "'")
            LPointscustomerdetails.Tag &= SingleString("Select PRICELIST from Master_Account Where ID='" & pc & "'")
            ' These two values are what PRICELIST_DISCOUNT uses when its options point at
            ' POINTSCUSTOMER.
            LPointsCustomer.AccessibleName = SingleString("Select PRICELIST from Master_Account Where ID='" & pc & "'")
            LPointsCustomer.AccessibleDescription = SingleDecimal("Select DISCOUNT from Master_Account Where ID='" & pc & "'")
            Point_Balance = SingleDecimal("Select Balance from Master_Account  where  Id ='" & pc & "'")
            ' The header table is chosen by TABLE, for example SALES_Header, and is matched on the
            ' current invoice number.
            Point_Header_Balance = SingleDecimal("Select Points from " & TABLE & "_Header where vno='" & TInvoice.Text.Replace("'", "''") & "'")

            LoadPoints()
        End If
    End Sub
    ''' <summary>
    ''' Runs only after SaveHeader returns True. Printing happens only when PStr is PRINT.
    ''' </summary>
    Private Sub BTNSave_Click(sender As System.Object, e As System.EventArgs, Optional PStr As String = "")
        If SaveHeader() Then
            TBatchNo.Focus()
            If PStr = "PRINT" Then
                Try
                    Set_PrintInfo(Salestype.Text, TInvoice.Text, False, "", 0, "")
                Catch ex As Exception
                    Error_Update(ex.Message)
                End Try
            End If
            ' Each follow-up step has its own Try, so a failed print or SMS is logged through
            ' Error_Update and the reset still happens.
            Try
                Send_sms(Salestype.Text, Action, TInvoice.Text)
            Catch ex As Exception
                Error_Update(ex.Message)
            End Try
            Try
                ' The save's sender is passed on, so unless that sender is named BTNNew or
                ' BTNCancel, the form is reset without asking for confirmation.
                BTNNew_Click(sender, e)
            Catch ex As Exception
                Error_Update(ex.Message)
            End Try
            Try
                Clear()
            Catch ex As Exception
                Error_Update(ex.Message)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Chooses the credit customer for the invoice, then shows the customer's details and old
    ''' balance and applies the price list and discount.
    ''' </summary>
    Private Sub Creditaccount_Click(sender As System.Object, e As System.EventArgs) Handles TAccount.Click, Label78.Click
        Try
            ' A viewed invoice that already has a receipt in cash_body cannot change customer. The
            ' message shows the receipt voucher and its date in dd/mm/yyyy form.
            If MODE = "VIEW" Then
                If Not SingleInteger("Select COUNT(*) from cash_body Where TowardsVNo='" & TInvoice.Text.Replace("'", "''") & "'", False) = 0 Then
                    Dim Narration As String = SingleString("select '*(1).VNo:'+vno+',On Date:'+Convert(NVarchar(20),Date,103)   as Descr from cash_body Where TowardsVNo='" & TInvoice.Text.Replace("'", "''") & "'")
                    MSG_BOX("OK", "CREDIT ACCOUNT", "This Bill Already Amount Received!" & vbCrLf + Narration, DialogResult.OK)
                    Exit Sub
                End If
            End If
        Catch ex As Exception

        End Try
        If TABLE.ToLower = "salesreturn" Then
            Try
                ' For sales returns, the customer cannot be changed here when bill-wise
                ' transactions are on. If reading that option fails, the picker still opens.
                If MAINFORM.GENERAL_OPTIONS_1("BILL_WISE_TRANSACTION") = 1 Then Exit Sub
            Catch ex As Exception

            End Try
        End If
        Using SearchDialog As New frmSearchdialog
            SearchDialog.Tag = "ACCOUNTSALES"
            SearchDialog.Text = "CREDIT CUSTOMER"
            ' This text is appended to the dialog's account filter, so only non-group accounts of
            ' these types appear.
            SearchDialog.AccessibleDescription = " AND (accounttype IN (3,6,1) Or (Lower(Parent)='expensessales' And AccountType=9)) And IsGroup=0"
            If SearchDialog.ShowDialog = System.Windows.Forms.DialogResult.OK Then

                If SingleInteger("Select Id from Master_Account Where Name='" & SearchDialog.SEARCHTXT.Text.Replace("'", "''") & "'", False) = 0 Then
                    EDIT_ACCOUNT(TAccount, 0, "CUSTOMER", 3, SearchDialog.SEARCHTXT.Text, "")
                Else
                    TAccount.Text = SearchDialog.SEARCHTXT.Text
                    TAccount.Tag = SingleInteger("Select Id from Master_Account Where Name='" & SearchDialog.SEARCHTXT.Text.Replace("'", "''") & "'", False)
                End If

                LAcccountinformation.Text = SingleString("Select FullName from Master_Account Where ID='" & TAccount.Tag & "'") & vbCrLf
                LAcccountinformation.Text &= SingleString("Select Address1 from Master_Account Where ID='" & TAccount.Tag & "'") & vbCrLf
                LAcccountinformation.Text &= SingleString("Select City from Master_Account Where ID='" & TAccount.Tag & "'")
                ' These replace what was there before. PRICELIST_DISCOUNT then checks the price
                ' list with Contains.
                TAccount.AccessibleName = SingleString("Select PRICELIST from Master_Account Where ID='" & TAccount.Tag & "'")
                TAccount.AccessibleDescription = SingleString("Select DISCOUNT from Master_Account Where ID='" & TAccount.Tag & "'")
                Customer_accountType = SingleInteger("Select AccountType from Master_Account Where ID='" & TAccount.Tag & "'", False)

                PRICELIST_DISCOUNT()
                TBatchNo.Focus()
                Dim Current_AccountType As Integer = SingleString("Select accounttype from Master_Account Where ID='" & TAccount.Tag & "'")
                ' Accounts of type 1 skip the balance display and keep black text.
                If Not Current_AccountType = 1 Then

                    ' The balance is debit minus credit in the ledger. A debit of 500 and a credit
                    ' of 200 shows Dr.300, while -150 shows Cr.150. A zero balance falls to the
                    ' Cr. branch.
                    Dim CurrentAccountBalance As Decimal = Val(SingleDecimal("select ISNULL (SUM(dEBIT),0)-ISNULL (SUM(cREDIT),0) from S_B_AccountLedger wHERE Account ='" & TAccount.Tag & "'"))
                    Dim Old_Balance As String = ""

                    If CurrentAccountBalance > 0 Then
                        Old_Balance = vbCrLf & "OLD BALANCE=" & "Dr." & Math.Abs(CurrentAccountBalance)
                    Else
                        Old_Balance = vbCrLf & "OLD BALANCE=" & "Cr." & Math.Abs(CurrentAccountBalance)

                    End If
                    LAcccountinformation.Text &= Old_Balance
                    If CREDIT_LIMIT = 1 Then
                        LAcccountinformation.Tag = CurrentAccountBalance
                        LAcccountinformation.AccessibleName = SingleDecimal("SELECT ISNULL(CREDITLIMIT,0) FROM MASTER_ACCOUNT WHERE ID='" & Val(TAccount.Tag) & "'")


                    End If

                    LAcccountinformation.ForeColor = Color.Brown

                    ' A credit customer has the cash receipt set to zero.
                    TCashreceipt.Text = 0
                Else
                    LAcccountinformation.ForeColor = Color.Black
                End If
            End If
        End Using
    End Sub
    ''' <summary>
    ''' Sets the price list name and the extra discount rate from whichever source the SM_PRICELIST
    ''' and SM_DISCOUNT options name. Any exception is dropped, leaving whatever was already set.
    ''' </summary>
    Sub PRICELIST_DISCOUNT()
        'PRICELIST DISCOUNT

        Try
            If MAINFORM.GENERAL_OPTIONS_1("SM_PRICELIST") = "CUSTOMER" Then
                TPricelist.Text = TAccount.AccessibleName

            ElseIf MAINFORM.GENERAL_OPTIONS_1("SM_PRICELIST") = "POINTSCUSTOMER" Then

                TPricelist.Text = LPointsCustomer.AccessibleName
            Else
                TPricelist.Text = "STANDARD"
            End If
            TPricelist.Text = TPricelist.Text.ToUpper
            ' Because Contains is used, "price2" becomes PRICE2 and is kept, while a name such as
            ' WHOLESALE falls back to STANDARD.
            If Not (TPricelist.Text.Contains("STANDARD") Or TPricelist.Text.Contains("PRICE1") Or TPricelist.Text.Contains("PRICE2") Or TPricelist.Text.Contains("PRICE3")) Then
                TPricelist.Text = "STANDARD"
            End If
            ' This runs after the check above, so RETAIL SALE always wins when WRSFORMAT is 1.
            If WRSFORMAT = 1 Then TPricelist.Text = "RETAIL SALE"

            If MAINFORM.GENERAL_OPTIONS_1("SM_DISCOUNT") = "CUSTOMER" Then
                ' Val turns the stored discount text into a number, and text that is not a number
                ' gives 0.
                LDiscount_II.Tag = Val(TAccount.AccessibleDescription)
            ElseIf MAINFORM.GENERAL_OPTIONS_1("SM_DISCOUNT") = "POINTSCUSTOMER" Then
                LDiscount_II.Tag = Val(LPointsCustomer.AccessibleDescription)
            ElseIf MAINFORM.GENERAL_OPTIONS_1("SM_DISCOUNT") = "MANUALDISCOUNT" Then
                LDiscount_II.Tag = Val(MAINFORM.GENERAL_OPTIONS_1("SM_MANUALDISCOUNT"))
            Else
                LDiscount_II.Tag = 0
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Resets the form to a new invoice. The sender's Name decides whether the user must confirm
    ''' first.
    ''' </summary>
    Private Sub BTNNew_Click(sender As System.Object, e As System.EventArgs)
        Dim SENDR As String = sender.Name
        If SENDR = "BTNNew" Or SENDR = "BTNCancel" Then
            ' For the New and Cancel buttons, an empty grid means there is nothing to clear, so no
            ' prompt is shown.
            If PGrid.RowCount = 0 Then Exit Sub
            If MSG_BOX("YESNO", "NEW", "Confirm To Clear Data?", Windows.Forms.DialogResult.Yes) = Windows.Forms.DialogResult.Yes Then
                MODE = "NEW"
                Clear()
            End If
        Else
            MODE = "NEW"
            Clear()
        End If

    End Sub
    ''' <summary>
    ''' Opens a saved invoice from the current day for viewing. It is refused while the grid still
    ''' holds unsaved rows.
    ''' </summary>
    Private Sub BTNSearch_Click(sender As System.Object, e As System.EventArgs)
        If Not PGrid.RowCount = 0 Then
            LStatus.Text = "Cancel/Save Current Records!, Can't Search"
            Exit Sub
        End If
        MODE = "EDIT"
        Using SearchDialog = New frmSearchdialog
            SearchDialog.Table_Name = TABLE & "_HEADER"
            SearchDialog.Tag = "INVOICE"
            ' The search is limited to invoices dated on the form's DateValue, formatted as
            ' yyyy-MM-dd.
            SearchDialog.AccessibleDescription = " AND DATE='" & Format$(Me.DateValue, "yyyy-MM-dd") & "'"
            If SearchDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim Voucher_EXISTS As String = SingleString("Select VNo From " & TABLE & "_Header Where VNo='" & SearchDialog.SEARCHTXT.Text.Replace("'", "''") & "'")
                ' A number the dialog returns that is not in the header table leaves the form as
                ' it is.
                If Voucher_EXISTS = "" Then Exit Sub
                ' AccessibleName is set to VIEW only for the length of the Goto_Edit call, which
                ' checks it, and is cleared straight after.
                Me.AccessibleName = "VIEW"
                MODE = "VIEW"
                Me.AccessibleDescription = SearchDialog.SEARCHTXT.Text
                TInvoice.Text = SearchDialog.SEARCHTXT.Text
                Goto_Edit(sender, e)
                BTNDELETE.Visible = True
                Me.AccessibleName = ""
            End If
        End Using

    End Sub
    ''' <summary>
    ''' When called from a search, loads the saved invoice rows. Otherwise it falls back to the
    ''' reset in BTNNew_Click.
    ''' </summary>
    Sub Goto_Edit(sender As Object, e As EventArgs)
        If Me.AccessibleName = "VIEW" Then
            VIEWRowAdd(TABLE, TInvoice.Text, "")
        Else
            BTNNew_Click(sender, e)
        End If
    End Sub
    ''' <summary>
    ''' Locks the invoice number and upper-cases it before loading that invoice's rows, and clears
    ''' the VIEWDATA flag.
    ''' </summary>
    Sub ViewDataInfo()
        TInvoice.Enabled = False
        VIEWDATA = False
        TInvoice.Text = TInvoice.Text.ToUpper
        VIEWRowAdd(TABLE, TInvoice.Text, "")
    End Sub
End Class
