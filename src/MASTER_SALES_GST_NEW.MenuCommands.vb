' A sales entry form's menu and label handlers pick accounts, salesmen, units and users through
' modal search dialogs, reset or replace the invoice number, capture order and e-way bill
' references, spread header-level amounts across grid rows, and load saved or online orders into
' the grid. The lookup handlers follow one pattern: open a dialog, find an Id by name with a SQL
' string, then put the name on a label's Text and the Id on its Tag, where other code such as
' Accountinfo can read it. Grid-wide edits stop one short of the last grid row, recompute each row
' with RowSummations and then call Summations once for the totals. State is shared through form
' members such as TABLE, Mode, TInvoice and TAccount.Tag. TABLE must hold the header table prefix
' before any handler that builds a "_Header" table name runs.
Partial Public Class MASTER_SALES_GST_NEW
    Inherits DevExpress.XtraEditors.XtraForm

    Private WithEvents LOrderTaken As System.Windows.Forms.Label
    Private WithEvents Pointscustomer As System.Windows.Forms.Label
    Private WithEvents LSalesman As System.Windows.Forms.Label
    Private WithEvents TDate As System.Windows.Forms.Label
    Private WithEvents LDiscount_II As System.Windows.Forms.Label

    ''' <summary>
    ''' Doubles each single quote so a value can sit inside a '...' SQL literal, so "it's" becomes
    ''' "it''s"; Convert.ToString turns Nothing into an empty string.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As Object) As String
        Return Convert.ToString(value).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Acts only while the label is visible, and the search is limited to accounttype 14. When the
    ''' lookup returns 0 (no Master_Account row has the typed name), EDIT_ACCOUNT gets type 14 and
    ''' the typed text; otherwise the name and its Id go onto the label's Text and Tag. Accountinfo
    ''' runs in both cases.
    ''' </summary>
    Private Sub Pointscustomer_Click(sender As Object, e As EventArgs)
        If Pointscustomer.Visible = True Then
            Using searchEmp As New SEARCHDIALOG
                searchEmp.Tag = "ACCOUNT"
                searchEmp.TITLELabel.Text = "POINTSCUSTOMER"
                searchEmp.AccessibleDescription = " AND accounttype IN (14)"
                If searchEmp.ShowDialog = Windows.Forms.DialogResult.OK Then
                    If SingleInteger("Select Id from Master_Account Where Name='" & searchEmp.SEARCHTXT.Text.Replace("'", "''") & "'", False) = 0 Then
                        EDIT_ACCOUNT(Pointscustomer, 0, "POINTSCUSTOMER", 14, searchEmp.SEARCHTXT.Text, "")
                    Else
                        Pointscustomer.Text = searchEmp.SEARCHTXT.Text
                        ' The same name lookup runs a second time, here to fill the Tag.
                        Pointscustomer.Tag = SingleInteger("Select Id from Master_Account Where Name='" & searchEmp.SEARCHTXT.Text.Replace("'", "''") & "'", False)
                    End If
                    Call Accountinfo()
                    PGrid.Focus()
                End If
            End Using
        End If
    End Sub
    ''' <summary>
    ''' Returns "NVNO$OVNO" only when TABLE equals "salesreturn" ignoring case and the account in
    ''' TAccount.Tag is not type 1; in every other case it returns an empty string. If the
    ''' adjustment dialog is cancelled, both parts stay empty and the result is "$".
    ''' </summary>
    Public Function Sales_Return(ByVal VNO As String, ByVal AMOUNT As Decimal) As String
        If TABLE.ToLower = "salesreturn" Then
            Dim OVNO As String = ""
            Dim NVNO As String = ""

            If SingleInteger("Select AccountType from Master_Account Where Id='" & Val(TAccount.Tag) & "'", False) <> 1 Then
                Using Mrv As New MASTER_RETURNADJUSTMENTS
                    Mrv.TVNo.Text = VNO
                    Mrv.TBILLAMOUNT.Text = CType(AMOUNT, String)
                    Mrv.PARTICULAR = "SALES"
                    Mrv.MODES = "CREDIT"
                    Mrv.Tag = Val(TAccount.Tag)
                    If Mrv.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Try
                            ' Takes VNo from the dialog's current row and falls back to its first
                            ' row. If both reads fail, NVNO stays empty and the date query below
                            ' runs with an empty VNo.
                            NVNO = Mrv.PGrid.CurrentRow.Cells("VNo").Value
                        Catch ex As Exception
                            Try
                                NVNO = Mrv.PGrid.Rows(0).Cells("VNo").Value
                            Catch ex1 As Exception

                            End Try
                        End Try
                        ' Style 106 gives "dd mon yyyy", and replacing spaces makes it
                        ' "dd-mon-yyyy", taken from the latest Balancevoucher date for that VNo.
                        OVNO = SingleString("Select  Replace(Convert(NVarchar(20),Max(Date),106),' ','-')from Balancevoucher where VNo='" & SqlText(NVNO) & "'")

                    End If
                End Using
                Sales_Return = NVNO & "$" & OVNO
            Else
                Sales_Return = ""
            End If
        Else
            Sales_Return = ""
        End If

    End Function

    ''' <summary>
    ''' Sets the Unit of the Master_Pricelist row whose ID is kept in the current row's Unit cell
    ''' Tag to the chosen QuotaID. Any exception, such as no current row, is swallowed, so nothing
    ''' is reported.
    ''' </summary>
    Private Sub ChangeunitToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Try
            Using ss As New frmSEARCH
                ss.Query = "Select ID,Name from Master_Unit Where Name Like '#values#%'"
                If ss.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Cmd_Execute("Update  Master_Pricelist SET Unit='" & ss.QuotaID & "' where ID='" & Val(PGrid.CurrentRow.Cells(Unit.Name).Tag) & "'")
                End If
            End Using
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Uses the same lookup pattern as the points customer, but for accounttype 6 and the "STAFF"
    ''' kind. It has no visibility check and does not call Accountinfo.
    ''' </summary>
    Private Sub Salesman_Click(sender As Object, e As EventArgs)
        Using searchEmp As New SEARCHDIALOG
            searchEmp.Tag = "ACCOUNT"
            searchEmp.TITLELabel.Text = "SALES MAN"
            searchEmp.AccessibleDescription = " AND accounttype IN (6)"
            If searchEmp.ShowDialog = Windows.Forms.DialogResult.OK Then
                If SingleInteger("Select Id from Master_Account Where Name='" & searchEmp.SEARCHTXT.Text.Replace("'", "''") & "'", False) = 0 Then
                    EDIT_ACCOUNT(LSalesman, 0, "STAFF", 6, searchEmp.SEARCHTXT.Text, "")
                Else
                    LSalesman.Text = searchEmp.SEARCHTXT.Text
                    LSalesman.Tag = SingleInteger("Select Id from Master_Account Where Name='" & searchEmp.SEARCHTXT.Text.Replace("'", "''") & "'", False)
                End If
                PGrid.Focus()
            End If
        End Using
    End Sub
    ''' <summary>
    ''' Stores the chosen user Id in Master_Product.Username for the product held in the current
    ''' row's Product cell Tag. Val makes non-numeric text 0, and the message appears only when
    ''' Cmd_Execute returns True.
    ''' </summary>
    Private Sub BTNChangeuser_Click(sender As Object, e As EventArgs)
        Try
            Using SS As New frmSEARCH
            SS.Query = "Select Id,Name from Master_User Where Name Like '#values#%'"
            If SS.ShowDialog = Windows.Forms.DialogResult.OK Then
                If Cmd_Execute("Update Master_Product Set Username='" & Val(SS.QuotaID) & "' Where ID='" & Val(PGrid.CurrentRow.Cells(Product.Name).Tag) & "'") Then
                    MsgBox("Updated Successfully")
                End If
            End If
            End Using
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Lets a NEW bill take a typed number. For SALES, the part before the first hyphen is kept, so
    ''' "INV-12" with 40 entered becomes "INV-40". A blank, non-numeric or 0 entry leaves the number
    ''' unchanged. AccessibleDescription "Insert" marks the number as typed by hand.
    ''' </summary>
    Private Sub InsertManualBillToolStripMenuItem_Click(sender As Object, e As EventArgs)
        If Mode = "NEW" Then
            If MsgBox("Insert VNo?,Press Yes...", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                If TABLE = "SALES" And TInvoice.Text.Contains("-") Then
                    Try
                        Dim Vno() As String = TInvoice.Text.Split("-"c)
                        If Vno(0) <> "" Then
                            Dim InsertVNO As Integer = Val(InputBox("Enter VNo " & Vno(0) & "-", "BILL"))
                            If InsertVNO <> 0 Then

                                TInvoice.Text = Vno(0) & "-" & InsertVNO
                                TInvoice.AccessibleDescription = "Insert"
                                Mode = "NEW"
                            End If
                        End If
                    Catch ex As Exception

                    End Try
                ElseIf TABLE = "SALESORDER" Or TABLE = "SALESPERFORMA" Then
                    ' The prefix is uppercased and is rejected when it is blank, numeric or
                    ' contains a hyphen. A hyphen would break the split that the SALES branch
                    ' relies on.
                    Dim Prefix As String = InputBox("Enter Prefix", "Prefix").ToUpper
                    If IsNumeric(Prefix) = False And Prefix <> "" And Prefix.Contains("-") = False Then
                        Dim InsertVNO As Integer = Val(InputBox("Enter VNo " & Prefix & "-", "BILL"))
                        If InsertVNO <> 0 Then
                            TInvoice.Text = Prefix & "-" & InsertVNO
                            TInvoice.AccessibleDescription = "Insert"
                        End If
                    End If
                End If
            End If
        Else
            MsgBox("ONLY FOR NEW BILL")
        End If
    End Sub

    Private Sub ChangeBillPrefixToolStripMenuItem_Click(sender As Object, e As EventArgs)
        If MsgBox("Insert VNo?,Press Yes  And Change Prefix? Press No..", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' Runs only while the current number is not yet saved in the header table. The new
            ' prefix defaults to the current Tag and is stored back uppercased, and InvoiceID then
            ' builds a new number from it.
            If SingleInteger("Select Count(*) from " & TABLE & "_Header Where VNo='" & SqlText(TInvoice.Text) & "'", False) = 0 Then
                Dim Pref As String = InputBox("Enter User Prefix", "VNO Prefix", TInvoice.Tag)
                TInvoice.Tag = Pref.ToUpper()
                TInvoice.Text = InvoiceID(Salestype.Text, TABLE & "_Header", Val(MAINFORM.Username.Tag), "", Val(TAccount.Tag), Format(DateValue, "dd/MM/yy"), TInvoice.Tag)
                PGrid.Focus()
                Try
                    ' Moving to the Product cell fails when there is no current row, and that
                    ' failure is ignored.
                    PGrid.CurrentCell = PGrid.CurrentRow.Cells(Product.Name)
                Catch ex As Exception

                End Try

            End If

        End If
    End Sub
    Private Sub Label30_Click(sender As Object, e As EventArgs)
        Call TaxType()
    End Sub
    Private Sub LOrderTaken_Click(sender As Object, e As EventArgs)
        Try
            Dim Order_Taken As String = InputBox("Enter Order No", "Data", LOrderTaken.Text)
            ' The count is converted to Boolean, so any nonzero count counts as a duplicate, which
            ' the user can still accept. A cancelled InputBox returns an empty string, which is
            ' checked and written like any other value.
            If SingleInteger("Select count(*) from " & TABLE & "_Header Where Ordertaken=N'" & Order_Taken.Replace("'", "''") & "'", False) Then
                If MsgBox(Order_Taken & " Already Exist , Will Allow It Press Yes Continue...", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If
            LOrderTaken.Text = Order_Taken
        Catch ex As Exception

        End Try

    End Sub

    Private Sub EwayBilltxt_Click(sender As Object, e As EventArgs)
        Try
            Dim ewayBill As String = InputBox("Enter EWay Bill", "Data", EWayBilltxt.Text)
            ' Applies the same duplicate check as the order number, against the Remarks3 column.
            If SingleInteger("Select count(*) from " & TABLE & "_Header Where Remarks3=N'" & ewayBill.Replace("'", "''") & "'", False) Then
                If MsgBox(ewayBill & " Already Exist , Will Allow It Press Yes Continue...", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If
            EWayBilltxt.Text = ewayBill
        Catch ex As Exception

        End Try

    End Sub
    Sub GrosslessDiscountPercent()
        ' The entered text, such as "5%" or "5", is copied as-is into every row's DiscountRate
        ' cell. RowSummations then turns it into row amounts before Summations refreshes the
        ' totals.
        Dim Rate As String = InputBox("Enter Gross Less Discount Rate", "Rate")

        Dim DiscountTotal As Decimal = 0.0
        For ROW As Int16 = 0 To PGrid.Rows.Count - 2
            If Rate.Contains("%") Then
                DiscountTotal = Val(Rate)
            End If
            PGrid.Rows(ROW).Cells("DiscountRate").Value = Rate
            Call RowSummations(ROW, "")
        Next
        Call Summations("")
    End Sub
    Private Sub TotalDiscount_Click(sender As Object, e As EventArgs)
        Try
            ' Errors from the input or the recalculation are swallowed.
            Call GrosslessDiscountPercent()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub BTN_ChangeVNo_Click(sender As Object, e As EventArgs)
        Try
            ' The settings template must hold @NVNO and @OVNO tokens; they are replaced below with
            ' quoted, escaped voucher numbers.
            Dim Change_VNo As String = My.Settings.ChangeVNo
            Using Search As New frmSearchdialog
            Search.TABLENAME = "Company"
            Search.Tag = "Company"
            ' Leaves the current company out, so a number can only be moved to another company.
            Search.AccessibleDescription = "  ID<>" & Val(MAINFORM.CompanyName.Tag)
            Dim Com As Integer = 0
            If Search.ShowDialog = Windows.Forms.DialogResult.OK Then
                Com = Val(Search.SEARCHTXT.Tag)
            Else
                Exit Sub
            End If
            Dim NVNO As String = ""
            ' The seed for the new number is the target company's Prefix followed by the SALES_1
            ' default prefix, and InvoiceID builds the full number from it.
            Dim Prefix As String = SingleString("select Prefix from Master_Company Where ID='" & Val(Com) & "'")
            Dim VP As String = SingleString("Select Defaultprefix from Settings_VoucherPrefix Where Subform='SALES_1'")
            Dim OVNO As String = TInvoice.Text
' Each pass builds a new number and asks again. The loop ends only on a save attempt for a number
' not already in the header table, or when the user declines.
Start:
            NVNO = Prefix & VP

            NVNO = InvoiceID(Salestype.Text, TABLE & "_Header", Val(MAINFORM.Username.Tag), "", Val(TAccount.Tag), Format(DateValue, "dd/MM/yy"), NVNO)
            Dim query As String = Change_VNo.Replace("@NVNO", "'" & SqlText(NVNO) & "'").Replace("@OVNO", "'" & SqlText(OVNO) & "'")
            If MsgBox("Confirm To Change " & OVNO & " TO " & NVNO, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                If SingleInteger("Select count(*) from  " & TABLE & "_Header Where VNo='" & SqlText(NVNO) & "'", False) = 0 Then
                    Dim ERR As String = Server_Update(query)
                    ' Server_Update reports success as the string "True"; any other text is shown
                    ' as the error. After success, the Sales_Header and Sales_Body rows are given
                    ' the new company, and the form is reset through BTNNew_Click.
                    If ERR = "True" Then
                        Try
                            Cmd_Execute("Update Sales_Header Set Company='" & Com & "' Where VNo='" & SqlText(NVNO) & "'")
                            Cmd_Execute("Update Sales_Body Set Company='" & Com & "' Where VNo='" & SqlText(NVNO) & "'")
                        Catch ex As Exception

                        End Try
                        Call BTNNew_Click(sender, e)
                        Exit Sub
                    Else
                        MsgBox(ERR)
                        Exit Sub
                    End If
                Else
                    GoTo Start
                End If
            Else
                Exit Sub
            End If
            End Using
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Splits the charge total in NetchargeLBL across rows by each row's share of LNetAmount. With
    ''' a net total of 1000, a charge of 50 and a row net of 200, the row gets 0.2 × 50 = 10. A zero
    ''' net total makes the Double division give infinity or NaN, and converting that to Decimal
    ''' throws OverflowException.
    ''' </summary>
    Sub OtherCost2Amount()
        Dim _grossRate As Decimal = Val(LNetAmount.Text)
        Dim _TotalDeductionAmount As Decimal = Val(NetchargeLBL.Text)
        For I As Int32 = 0 To PGrid.Rows.Count - 2
            Dim _row_Grosspercnt As Decimal = Val(PGrid.Rows(I).Cells(NetAmount.Name).Value) / Val(_grossRate)
            Dim dedAmt As Decimal = Val(_TotalDeductionAmount) * _row_Grosspercnt
            PGrid.Rows(I).Cells(othercostamount2.Name).Value = dedAmt
            Call RowSummations(I, "")
        Next
        Call Summations("")
    End Sub
    ''' <summary>
    ''' Uses the same proportional split, applied to the LDiscount_II amount and written to
    ''' Deductionamount2.
    ''' </summary>
    Sub OtherDisc2Amount()
        Dim _grossRate As Decimal = Val(LNetAmount.Text)
        Dim _DeductionAmount2 As Decimal = Val(LDiscount_II.Text)
        For I As Int32 = 0 To PGrid.Rows.Count - 2
            Dim _row_Grosspercnt As Decimal = Val(PGrid.Rows(I).Cells(NetAmount.Name).Value) / Val(_grossRate)
            Dim dedAmt As Decimal = Val(_DeductionAmount2) * _row_Grosspercnt
            PGrid.Rows(I).Cells(Deductionamount2.Name).Value = dedAmt
            Call RowSummations(I, "")
        Next
        Call Summations("")
    End Sub
    Private Sub BTN_Purchaseorder_Click(sender As Object, e As EventArgs)
        ' A count of 1 means the grid holds only its empty row, so nothing unsaved is overwritten.
        If PGrid.RowCount <> 1 Then
            MsgBox("Please Cancel/Save Records...")
            Exit Sub
        End If
        Using Searchorder As New SEARCHDIALOG
            Searchorder.Table_Name = "SALESORDER_HEADER"
            Searchorder.Tag = "INVOICE"
            If Searchorder.ShowDialog = Windows.Forms.DialogResult.OK Then
                Purchase_Order = Searchorder.SEARCHTXT.Text
                Me.AccessibleDescription = Searchorder.SEARCHTXT.Text
                ' VIEWRowAdd loads the order's header and rows, including its date. The form's
                ' date text, DateValue and Tag are saved first and restored afterwards, so the
                ' bill keeps its own date. Mode "NEW" makes the loaded order save as a new bill.
                Dim Tdate_text As String = TDate.Text
                Dim DateValue_date As Date = DateValue
                Dim TDate_Tag As String = TDate.Tag
                VIEWRowAdd("SALESORDER", Searchorder.SEARCHTXT.Text, "")
                TDate.Text = Tdate_text
                DateValue = DateValue_date
                TDate.Tag = TDate_Tag
                Me.AccessibleName = ""
                Me.AccessibleName = "NEW"
                Mode = "NEW"
            End If
        End Using
    End Sub

    Private Sub BTN_Sales_Order_Click(sender As Object, e As EventArgs)
        Try
            If PGrid.Rows.Count <> 1 Then
                Lstatus.Text = "Please Save/Clear Data..."
                Exit Sub
            End If

            ' Each online order line adds one grid row. The first line's AccountID sets the
            ' account and runs Accountinfo.
            Using SEARCH As New Online_Salesorder
            If SEARCH.ShowDialog = DialogResult.OK Then
                Dim DT As New DataTable
                BTN_Sales_Order.Tag = Val(SEARCH.Text)
                DT = Get_Datatable("select VNo,AccountID,ProductID ,Quantity as qtys from onlinesales_order Where Vno='" & SqlText(SEARCH.Text) & "'")
                Dim Qty As Decimal = 0
                For i As Int16 = 0 To DT.Rows.Count - 1
                    If i = 0 Then
                        TAccount.Tag = Val(DT.Rows(i)("AccountID"))
                        Call Accountinfo()
                    End If
                    PGrid.Rows.Add()
                    Qty = Val(DT.Rows(i)("qtys"))
                    Grid_Row_Product_Only(i, "", Val(DT.Rows(i)("ProductID")), Qty)
                    ' A row Tag of 1 needs a batch. If BATCHSEARCH fails, that row is cleared and
                    ' loading stops, leaving earlier rows in place. A Tag of 0 gets the "BASE"
                    ' batch.
                    If PGrid.Rows(i).Tag = 1 Then
                        PGrid.CurrentCell = PGrid.Rows(i).Cells(Product.Name)
                        If BATCHSEARCH("SELECT", Val(PGrid.Rows(i).Cells("Product").Tag), "Grid", i, Qty) = False Then
                            PGrid.Rows(i).Cells("BatchNO").Value = ""
                            PGrid.Rows(i).Cells("BatchNO").Tag = ""
                            Call Check_Error_Grid(PGrid.Rows(i).Index)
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
            End Using

        Catch ex As Exception

        End Try
    End Sub

End Class
