' Backs a sales entry form with click handlers that pick accounts (points customer, salesman,
' sales rep) through frmSearchdialog and keep the chosen name in a label's Text and its
' Master_Account Id in the label's Tag. Other handlers set or renumber the invoice number in
' TInvoice, either typed in, built with a new prefix by General_Class.InvoiceID, or moved to
' another company. Several routines share PGrid, TABLE, Mode and TAccount.Tag. Grid routines write
' values into every data row, call RowSummations for each row and then call Summations once for
' the totals. Sales_Return and the sales-order import read other forms' results back into this
' one.
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports DevExpress
Partial Public Class MASTER_AGENCY_SALES
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' LOrderTaken and the two staff labels store what the handlers below choose. LDiscount_II's
    ''' Text is the total that OtherDisc2Amount spreads across the rows.
    ''' </summary>
    Private WithEvents LOrderTaken As System.Windows.Forms.Label
    Private WithEvents Pointscustomer As System.Windows.Forms.Label
    Private WithEvents LSalesman As System.Windows.Forms.Label
    Private WithEvents LDiscount_II As System.Windows.Forms.Label
    Private WithEvents LSalesrep As System.Windows.Forms.Label


    ''' <summary>
    ''' Does nothing while the label is hidden. The account types offered depend on the
    ''' Sales_POS_Search option.
    ''' </summary>
    Private Sub Pointscustomer_Click(sender As Object, e As EventArgs) Handles Pointscustomer.Click
        If Pointscustomer.Visible = True Then
            Using SELECT_ACCOUNT As New frmSearchdialog
                SELECT_ACCOUNT.Tag = "ACCOUNT"
                SELECT_ACCOUNT.Text = "Points of Customer"

                Dim ACCOUNT_TRIGER As String = ""
                Try
                    ' If the option can't be read, ACCOUNT_TRIGER stays "". That value, like any
                    ' unlisted one, keeps the default type list "3,4,6,14".
                    ACCOUNT_TRIGER = CType(MAINFORM.GENERAL_OPTIONS_1.Item("Sales_POS_Search"), String)
                Catch ex As Exception

                End Try

                ' Each option maps to a fixed list of account types, e.g. "POSCustomer,Salesman
                ' Only" gives "6,14".
                Dim ACCOUNTTYPE As String = "3,4,6,14"
                If ACCOUNT_TRIGER = "POSCustomer Only" Then
                    ACCOUNTTYPE = "14"
                ElseIf ACCOUNT_TRIGER = "POSCustomer,Customer Only" Then
                    ACCOUNTTYPE = "3,14"
                ElseIf ACCOUNT_TRIGER = "Customer Only" Then
                    ACCOUNTTYPE = "3"
                ElseIf ACCOUNT_TRIGER = "POSCustomer,Salesman Only" Then
                    ACCOUNTTYPE = "6,14"
                ElseIf ACCOUNT_TRIGER = "POSCustomer,Customer,Salesman Only" Then
                    ACCOUNTTYPE = "3,6,14"
                ElseIf ACCOUNT_TRIGER = "POSCustomer,Customer,Salesman,Supplier Only" Then
                    ACCOUNTTYPE = "3,4,6,14"
                End If
                Dim ACCOUNT_WISE_FILTER As String
                ' With no company-wise types, ACCOUNT_WISE_FILTER stays Nothing, and concatenating
                ' it adds no text to the filter.
                If COMPANY_WISE_ACCOUNT_TYPE <> "" Then
                    ACCOUNT_WISE_FILTER = " And  (Accounttype In (" & COMPANY_WISE_ACCOUNT_TYPE & ") AND cOMPANY='" & MAINFORM.CompanyName.Tag & "') "
                End If
                ' The dialog receives the extra WHERE text through AccessibleDescription, so both
                ' the type filter and the company filter start with AND.
                SELECT_ACCOUNT.AccessibleDescription = " AND accounttype IN (" & ACCOUNTTYPE & ") " & ACCOUNT_WISE_FILTER

                If SELECT_ACCOUNT.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' Typing NONE jumps straight to the clearing code under NOCLIENT.
                    If SELECT_ACCOUNT.SEARCHTXT.Text.ToUpper = "NONE" Then GoTo NOCLIENT

                    ' An Id of 0 means no account has that exact name. The typed name is then
                    ' passed to EDIT_ACCOUNT with type 14 and this label, in place of a direct
                    ' assignment.
                    Dim ACCOUNTID As Integer = General_Class.SingleInteger("Select Id from Master_Account Where Name='" & SELECT_ACCOUNT.SEARCHTXT.Text.Replace("'", "''") & "'", False)
                    If ACCOUNTID = 0 Then
                        General_Class.EDIT_ACCOUNT(Pointscustomer, 0, "POINTSCUSTOMER", 14, SELECT_ACCOUNT.SEARCHTXT.Text, "")
                    Else
                        Pointscustomer.Text = SELECT_ACCOUNT.SEARCHTXT.Text
                        Pointscustomer.Tag = General_Class.SingleInteger("Select Id from Master_Account Where Name='" & SELECT_ACCOUNT.SEARCHTXT.Text.Replace("'", "''") & "'", False)
                    End If
                    PGrid.Focus()
                End If


                ' Also runs when the dialog is cancelled, so an empty search text clears any
                ' earlier choice and resets Tag to 0.
                If SELECT_ACCOUNT.SEARCHTXT.Text.ToUpper = "NONE" Or SELECT_ACCOUNT.SEARCHTXT.Text = "" Then

NOCLIENT:
                    Pointscustomer.Text = ""
                    Pointscustomer.Tag = 0

                End If
            End Using
        End If
    End Sub


    ''' <summary>
    ''' Returns "VNo$date" for the bill picked in the return-adjustment dialog, and returns "" when
    ''' TABLE isn't salesreturn or the account's type is 1.
    ''' </summary>
    Public Function Sales_Return(ByVal VNO As String, ByVal AMOUNT As Decimal) As String
        If TABLE.ToLower = "salesreturn" Then
            Dim BILLDATE As String = ""
            Dim VNO_ As String = ""
            If General_Class.SingleInteger("Select AccountType from Master_Account Where Id='" & Val(TAccount.Tag) & "'", False) = 1 Then Return ""
            Using Return_Adjustment As New MASTER_RETURNADJUSTMENTS
                With Return_Adjustment
                    .TVNo.Text = VNO
                    .TBILLAMOUNT.Text = AMOUNT
                    .PARTICULAR = "SALES"
                    .MODES = "CREDIT"
                    .Tag = Val(TAccount.Tag)
                    If Return_Adjustment.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Try
                            ' CurrentRow may be Nothing and throw, so the first grid row is tried
                            ' next. If that fails too, VNO_ stays "".
                            VNO_ = Return_Adjustment.PGrid.CurrentRow.Cells("VNo").Value
                        Catch EX As Exception
                            Try
                                VNO_ = Return_Adjustment.PGrid.Rows(0).Cells("VNo").Value
                            Catch ex2 As Exception

                            End Try
                        End Try
                        ' Style 106 gives "dd mon yyyy". Replacing the spaces yields dd-mon-yyyy
                        ' for the latest Balancevoucher date of that number.
                        BILLDATE = General_Class.SingleString("Select  Replace(Convert(NVarchar(20),Max(Date),106),' ','-')from Balancevoucher where VNo='" & Convert.ToString(VNO_).Replace("'", "''") & "'")
                    End If
                End With
            End Using
            ' A cancelled dialog still returns "$", an empty number and an empty date.
            Return VNO_ & "$" & BILLDATE
        End If
        Return ""
    End Function
    ''' <summary>
    ''' Writes the chosen unit's QuotaID into the Master_Pricelist row whose ID sits in the current
    ''' row's Unit cell Tag. Any error, such as a missing current row, is swallowed.
    ''' </summary>
    Private Sub ChangeunitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ChangeunitToolStripMenuItem.Click
        Try
            Using SEARCH As New frmSEARCH
                SEARCH.Query = "Select ID,Name from Master_Unit Where Name Like '#values#%'"
                If SEARCH.ShowDialog = Windows.Forms.DialogResult.OK Then
                    General_Class.Cmd_Execute("Update  Master_Pricelist SET Unit='" & SEARCH.QuotaID & "' where ID='" & Val(PGrid.CurrentRow.Cells(Unit.Name).Tag) & "'")
                End If
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Offers only type-6 accounts. An unknown name goes to EDIT_ACCOUNT as STAFF with type 6.
    ''' </summary>
    Private Sub Salesman_Click(sender As Object, e As EventArgs) Handles LSalesman.Click

        Using SELECT_ACCOUNT As New frmSearchdialog
            SELECT_ACCOUNT.Tag = "ACCOUNT"
            SELECT_ACCOUNT.Text = "SALES MAN"
            SELECT_ACCOUNT.AccessibleDescription = " AND accounttype IN (6)"
            If SELECT_ACCOUNT.ShowDialog = Windows.Forms.DialogResult.OK Then

                Dim ACCOUNTID As Integer = General_Class.SingleInteger("Select Id from Master_Account Where Name='" & SELECT_ACCOUNT.SEARCHTXT.Text.Replace("'", "''") & "'", False)
                If ACCOUNTID = 0 Then
                    General_Class.EDIT_ACCOUNT(LSalesman, 0, "STAFF", 6, SELECT_ACCOUNT.SEARCHTXT.Text, "")
                Else
                    LSalesman.Text = SELECT_ACCOUNT.SEARCHTXT.Text
                    LSalesman.Tag = General_Class.SingleInteger("Select Id from Master_Account Where Name='" & SELECT_ACCOUNT.SEARCHTXT.Text.Replace("'", "''") & "'", False)
                End If
                PGrid.Focus()
            End If
        End Using
    End Sub
    ''' <summary>
    ''' Same flow as the salesman pick, but fills LSalesrep.
    ''' </summary>
    Private Sub SalesmanREP_Click(sender As Object, e As EventArgs) Handles LSalesrep.Click

        Using SELECT_ACCOUNT As New frmSearchdialog
            SELECT_ACCOUNT.Tag = "ACCOUNT"
            SELECT_ACCOUNT.Text = "SALES REP"
            SELECT_ACCOUNT.AccessibleDescription = " AND accounttype IN (6)"
            If SELECT_ACCOUNT.ShowDialog = Windows.Forms.DialogResult.OK Then

                Dim ACCOUNTID As Integer = General_Class.SingleInteger("Select Id from Master_Account Where Name='" & SELECT_ACCOUNT.SEARCHTXT.Text.Replace("'", "''") & "'", False)
                If ACCOUNTID = 0 Then
                    General_Class.EDIT_ACCOUNT(LSalesrep, 0, "STAFF", 6, SELECT_ACCOUNT.SEARCHTXT.Text, "")
                Else
                    LSalesrep.Text = SELECT_ACCOUNT.SEARCHTXT.Text
                    LSalesrep.Tag = General_Class.SingleInteger("Select Id from Master_Account Where Name='" & SELECT_ACCOUNT.SEARCHTXT.Text.Replace("'", "''") & "'", False)
                End If
                PGrid.Focus()
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Sets Master_Product.Username to the chosen user's Id for the product in the current row's
    ''' Product cell Tag. A message appears only when Cmd_Execute returns True.
    ''' </summary>
    Private Sub BTNChangeuser_Click(sender As Object, e As EventArgs) Handles BTNChangeuser.Click
        Try
            Using SEARCH As New frmSEARCH
            SEARCH.Query = "Select Id,Name from Master_User Where Name Like '#values#%'"
            If SEARCH.ShowDialog = Windows.Forms.DialogResult.OK Then
                If General_Class.Cmd_Execute("Update Master_Product Set Username='" & Val(SEARCH.QuotaID) & "' Where ID='" & Val(PGrid.CurrentRow.Cells(Product.Name).Tag) & "'") Then
                    MsgBox("Updated Successfully")
                End If
            End If
            End Using
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Works only in NEW mode. For SALES, the text before the first hyphen is kept as the prefix
    ''' and a new number is asked for: "AB-17" with input 25 becomes "AB-25".
    ''' </summary>
    Private Sub InsertManualBillToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InsertManualBillToolStripMenuItem.Click
        If Mode = "NEW" Then
            If MsgBox("Insert VNo?,Press Yes...", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                If TABLE = "SALES" And TInvoice.Text.Contains("-") = True Then
                    Try
                        Dim FULLVNO As String() = TInvoice.Text.Split("-"c)
                        If FULLVNO(0) <> "" Then
                            ' Val turns blank or non-numeric input into 0, and 0 leaves the
                            ' invoice unchanged. AccessibleDescription "Insert" marks the number
                            ' as typed in.
                            Dim InputNumber As Integer = Val(InputBox("Enter VNo " & FULLVNO(0) & "-", "BILL"))
                            If InputNumber <> 0 Then
                                TInvoice.Text = FULLVNO(0) & "-" & InputNumber
                                TInvoice.AccessibleDescription = "Insert"
                                Mode = "NEW"
                            End If
                        End If
                    Catch ex As Exception
                    End Try


                ElseIf TABLE = "SALESORDER" Or TABLE = "SALESPERFORMA" Then
                    ' The prefix must be non-empty, non-numeric and free of hyphens. The number
                    ' isn't checked, so blank input gives "PREFIX-0".
                    Dim PREFIX As String = InputBox("Enter Prefix", "Prefix").ToUpper
                    If IsNumeric(PREFIX) = False And PREFIX <> "" And PREFIX.Contains("-") = False Then

                        Dim InputNumber As Integer = Val(InputBox("Enter VNo " & PREFIX & "-", "BILL"))
                        TInvoice.Text = PREFIX & "-" & InputNumber
                        TInvoice.AccessibleDescription = "Insert"
                    End If


                End If
            End If
        Else
            MsgBox("ONLY FOR NEW BILL")
        End If
    End Sub
    ''' <summary>
    ''' Only a Yes answer acts, and only while the current VNo isn't yet in TABLE_Header. A No
    ''' answer ends the handler.
    ''' </summary>
    Private Sub ChangeBillPrefixToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ChangeBillPrefixToolStripMenuItem.Click
        If MsgBox("Insert VNo?,Press Yes  And Change Prefix? Press No..", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            If General_Class.SingleInteger("Select Count(*) from " & TABLE & "_Header Where VNo='" & TInvoice.Text.Replace("'", "''") & "'", False) = 0 Then
                Dim PREFIX As String = InputBox("Enter User Prefix", "VNO Prefix", TInvoice.Tag)
                ' The upper-cased prefix is kept in TInvoice.Tag. It is the prompt's default next
                ' time and InvoiceID's last argument.
                TInvoice.Tag = PREFIX.ToUpper
                TInvoice.Text = General_Class.InvoiceID(Salestype.Text, TABLE & "_Header", Val(MAINFORM.Username.Tag), "", CInt(Val(TAccount.Tag)), Format(DateValue, "dd/MM/yy"), TInvoice.Tag)
                PGrid.Focus()
                ' Moving to the Product cell fails when there is no current row, and that failure
                ' is ignored.
                Try
                    PGrid.CurrentCell = PGrid.CurrentRow.Cells(Product.Name)
                Catch ex As Exception

                End Try

            End If
        End If
    End Sub
    ''' <summary>
    ''' Clicking this label runs TaxType.
    ''' </summary>
    Private Sub Label30_Click(sender As Object, e As EventArgs) Handles Label30.Click
        TaxType()
    End Sub

    ''' <summary>
    ''' Warns when the entered order number already appears in TABLE_Header.Ordertaken. Answering No
    ''' keeps the old text. A cancelled prompt returns "", which is checked and stored like any
    ''' value.
    ''' </summary>
    Private Sub LOrderTaken_Click(sender As Object, e As EventArgs) Handles LOrderTaken.Click
        Try
            Dim Datas As String = InputBox("Enter Order No", "Data", LOrderTaken.Text)
            If General_Class.SingleInteger("Select count(*) from " & TABLE & "_Header Where Ordertaken=N'" & Datas.Replace("'", "''") & "'", False) <> 0 Then
                If MsgBox(Datas & " Already Exist , Will Allow It Press Yes Continue...", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
            End If
            LOrderTaken.Text = Datas
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same check as the order number, against the Remarks3 column where the e-way bill is kept.
    ''' </summary>
    Private Sub EwayBilltxt_Click(sender As Object, e As EventArgs) Handles EWayBilltxt.Click
        Try
            Dim Datas As String = InputBox("Enter EWay Bill", "Data", EWayBilltxt.Text)
            If General_Class.SingleInteger("Select count(*) from " & TABLE & "_Header Where Remarks3=N'" & Datas.Replace("'", "''") & "'", False) <> 0 Then
                If MsgBox(Datas & " Already Exist , Will Allow It Press Yes Continue...", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
            End If
            EWayBilltxt.Text = Datas
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Puts the entered text, e.g. "5%" or "20", into DiscountRate of every row but the last (the
    ''' new-entry row). Each row is recalculated by Grid_Row_Batch_Less and RowSummations, then
    ''' Summations updates the totals once.
    ''' </summary>
    Sub GrosslessDiscountPercent()
        Dim Amount As Decimal
        Dim PRATE As String = InputBox("Enter Gross Less Discount Rate", "Rate")
        Dim ROWPERCENTAGE As Decimal = 0
        For ROW As Int16 = 0 To PGrid.Rows.Count - 2
            If PRATE.Contains("%") Then Amount = Val(PRATE)
            PGrid.Rows(ROW).Cells("DiscountRate").Value = PRATE
            Grid_Row_Batch_Less("DiscountRate", ROW)
            RowSummations(ROW, "")
        Next
        Summations("")
    End Sub

    ''' <summary>
    ''' Errors from the prompt or recalculation are swallowed.
    ''' </summary>
    Private Sub TotalDiscount_Click(sender As Object, e As EventArgs) Handles LDiscount.Click
        Try
            GrosslessDiscountPercent()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Moves the current bill to another company. The new number is built from that company's
    ''' Prefix plus the SALES_1 default prefix, and the rename query comes from the ChangeVNo
    ''' setting.
    ''' </summary>
    Private Sub BTN_ChangeVNo_Click(sender As Object, e As EventArgs) Handles BTN_ChangeVNo.Click
        Try
            Dim CVN As String = My.Settings.ChangeVNo
            Dim CompanyID As Integer = 0
            Using COMPANY_SEARCH As New frmSearchdialog
            COMPANY_SEARCH.TABLENAME = "Company"
            COMPANY_SEARCH.Tag = "Company"
            ' Lists every company but the current one. Cancelling leaves the handler, and Using
            ' still disposes the dialog.
            COMPANY_SEARCH.AccessibleDescription = "  ID<>" & Val(MAINFORM.CompanyName.Tag)

            If COMPANY_SEARCH.ShowDialog() = Windows.Forms.DialogResult.OK Then
                CompanyID = Val(COMPANY_SEARCH.SEARCHTXT.Tag)
            Else
                Exit Sub
            End If
            End Using

            Dim NEWVNO As String = ""
            Dim PREFIX = General_Class.SingleString("select Prefix from Master_Company Where ID='" & Val(CompanyID) & "'")
            Dim DEFAULTPREFIX = General_Class.SingleString("Select Defaultprefix from Settings_VoucherPrefix Where Subform='SALES_1'")
            Dim OVNO As String = TInvoice.Text

            Do
                NEWVNO = PREFIX & DEFAULTPREFIX
                Dim NVNO As String = General_Class.InvoiceID(Salestype.Text, TABLE & "_Header", Val(MAINFORM.Username.Tag), "", CInt(Val(TAccount.Tag)), Format(DateValue, "dd/MM/yy"), NEWVNO)
                ' @NVNO and @OVNO are replaced by quoted values with single quotes doubled, so O'B
                ' becomes 'O''B'.
                Dim Query As String = CVN.Replace("@NVNO", "'" & NVNO.Replace("'", "''") & "'").Replace("@OVNO", "'" & OVNO.Replace("'", "''") & "'")
                If MsgBox("Confirm To Change " & OVNO & " TO " & NVNO, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    ' If the new number already exists, the loop asks InvoiceID again and repeats
                    ' the confirmation. Answering No leaves the loop.
                    If General_Class.SingleInteger("Select count(*) from  " & TABLE & "_Header Where VNo='" & NVNO.Replace("'", "''") & "'", False) = 0 Then
                        Dim Result As String = General_Class.Server_Update(Query)
                        ' Server_Update reports success as the string "True". Anything else is
                        ' shown as the error text.
                        If Result = "True" Then
                            Try
                                ' These run after the rename, so they filter on the new number. A
                                ' failure is shown in a message.
                                If Not (General_Class.Cmd_Execute("Update Sales_Header Set Company='" & CompanyID & "' Where VNo='" & NVNO.Replace("'", "''") & "'") AndAlso
                                        General_Class.Cmd_Execute("Update Sales_Body Set Company='" & CompanyID & "' Where VNo='" & NVNO.Replace("'", "''") & "'")) Then MsgBox("Company Update Failed For " & NVNO)
                            Catch ex As Exception

                            End Try

                            ' After a successful move the form is reset for a new bill.
                            BTNNew_Click(sender, e)
                        Else
                            MsgBox(Result)
                        End If
                        Exit Do
                    End If
                Else
                    Exit Do
                End If
            Loop
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Splits NetchargeLBL over the rows by each row's share of LNetAmount. With a total of 1000, a
    ''' charge of 50 and a row of 200, that row gets 0.2 × 50 = 10.
    ''' </summary>
    Sub OtherCost2Amount()
        Dim TotalNetAmount As Decimal = Val(LNetAmount.Text)
        Dim NetCharge As Decimal = Val(NetchargeLBL.Text)
        For ROW As Integer = 0 To PGrid.Rows.Count - 2
            ' Val returns Double, so a zero total gives a non-finite quotient, and converting it
            ' to Decimal throws.
            Dim PerRowAmountOnNetAmount As Decimal = (Val(PGrid.Rows(ROW).Cells(NetAmount.Name).Value) / Val(TotalNetAmount))
            Dim RowNetCharge As Decimal = Val(NetCharge) * PerRowAmountOnNetAmount
            PGrid.Rows(ROW).Cells(othercostamount2.Name).Value = RowNetCharge
            RowSummations(ROW, "")
        Next
        Summations("")
    End Sub
    ''' <summary>
    ''' Same proportional split as OtherCost2Amount, using LDiscount_II and writing to
    ''' Deductionamount2.
    ''' </summary>
    Sub OtherDisc2Amount()
        Dim TotalNetAmount As Decimal = Val(LNetAmount.Text)
        Dim NetCharge As Decimal = Val(LDiscount_II.Text)
        For ROW As Integer = 0 To PGrid.Rows.Count - 2
            Dim PerRowAmountOnNetAmount As Decimal = (Val(PGrid.Rows(ROW).Cells(NetAmount.Name).Value) / Val(TotalNetAmount))
            Dim RowNetCharge As Decimal = Val(NetCharge) * PerRowAmountOnNetAmount
            PGrid.Rows(ROW).Cells(Deductionamount2.Name).Value = RowNetCharge
            RowSummations(ROW, "")
        Next
        Summations("")
    End Sub
    ''' <summary>
    ''' Only allowed while the grid holds just its empty entry row, so imported lines never mix with
    ''' unsaved ones.
    ''' </summary>
    Private Sub BTN_Purchaseorder_Click(sender As Object, e As EventArgs) Handles BTN_Salesorder.Click
        If PGrid.RowCount <> 1 Then
            MsgBox("Please Cancel/Save Records...")
            Exit Sub
        End If

        Using SELECT_PURCHASE As New frmSearchdialog

            SELECT_PURCHASE.Table_Name = "SALESORDER_HEADER"
            SELECT_PURCHASE.Tag = "INVOICE"
            Dim USER_WISE_FILTER As String = ""
            ' When USER_WISE_SEARCH has SALESORDERCONVERT_, only the current user's orders are
            ' listed.
            If USER_WISE_SEARCH.ToUpper.Contains("SALESORDERCONVERT_") = True Then
                USER_WISE_FILTER = "  And Username='" & Val(MAINFORM.Username.Tag) & "'"
            End If
            SELECT_PURCHASE.AccessibleDescription = " " & USER_WISE_FILTER
            If SELECT_PURCHASE.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' AccessibleName is "NEW" only while VIEWRowAdd loads the order. The order number
                ' is kept in Purchase_Order and AccessibleDescription.
                Me.AccessibleName = "NEW"
                Mode = "NEW"
                Me.Purchase_Order = SELECT_PURCHASE.SEARCHTXT.Text
                Me.AccessibleDescription = SELECT_PURCHASE.SEARCHTXT.Text
                ' Date, date value and reference Tag are saved before the load and restored after
                ' it, so the new bill keeps the form's current date.
                Dim TEMP_DATE As String = TDate.Text
                Dim TEMP_DATEVALUE As Date = DateValue
                Dim TEMP_REFERENCEID As String = TDate.Tag

                VIEWRowAdd("SALESORDER", SELECT_PURCHASE.SEARCHTXT.Text, "")
                TDate.Text = TEMP_DATE
                DateValue = TEMP_DATEVALUE
                TDate.Tag = TEMP_REFERENCEID
                Me.AccessibleName = ""
            End If
        End Using

    End Sub
End Class
