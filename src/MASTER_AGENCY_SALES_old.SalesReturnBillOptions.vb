' Handlers that let the user adjust the sales voucher open in this form. They cover adjusting
' against a return voucher, choosing salesmen, renumbering or re-prefixing the invoice, recording
' order and e-way numbers, spreading bill-level charges and discounts over grid rows, and
' importing rows from a sales order or an online order. Most handlers open a modal search or input
' dialog, check the choice with a single SQL lookup through General_Class, and write to form
' controls, where Text holds the display value and Tag holds the ID. Grid edits are followed by
' RowSummations for each changed row and then one Summations call for the totals. Many handlers
' swallow exceptions, so a failure shows no message.
Imports System.Data.SqlClient
Imports System.Drawing.Text
Imports DevExpress.XtraPrinting

Partial Public Class MASTER_AGENCY_SALES_old
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Works only when TABLE is "salesreturn" (compared in lower case); otherwise it returns "".
    ''' The result is the chosen return VNo and its date joined by "$". If the dialog is cancelled,
    ''' both parts are empty and the result is just "$", so callers must split on "$" and test each
    ''' part.
    ''' </summary>
    Public Function Sales_Return(ByVal VNO As String, ByVal AMOUNT As Decimal) As String
        If TABLE.ToLower = "salesreturn" Then
            Dim CurrentDate As String = "", SalesReturnVNo As String = ""
            ' Accounts whose AccountType is 1 get "" and the adjustment dialog never opens.
            If General_Class.SingleInteger("Select AccountType from Master_Account Where Id='" & Val(TAccount.Tag) & "'", False) = 1 Then Return ""
            Using SalesReturn As New MASTER_RETURNADJUSTMENTS
                SalesReturn.TVNo.Text = VNO
                SalesReturn.TBILLAMOUNT.Text = AMOUNT
                SalesReturn.PARTICULAR = "SALES"
                SalesReturn.MODES = "CREDIT"
                SalesReturn.Tag = Val(TAccount.Tag)
                If SalesReturn.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Try
                        ' Uses the selected row first. If that read throws, for example because no
                        ' row is current, it falls back to the first row. If both reads fail,
                        ' SalesReturnVNo stays "" and the date lookup runs with an empty VNo.
                        SalesReturnVNo = SalesReturn.PGrid.CurrentRow.Cells("VNo").Value
                    Catch ex As Exception
                        Try
                            SalesReturnVNo = SalesReturn.PGrid.Rows(0).Cells("VNo").Value
                        Catch ex1 As Exception
                        End Try
                    End Try
                    ' Takes the latest Date in Balancevoucher for that VNo. Style 106 gives day,
                    ' abbreviated month and year separated by spaces, and Replace turns the spaces
                    ' into hyphens.
                    CurrentDate = General_Class.SingleString("Select  Replace(Convert(NVarchar(20),Max(Date),106),' ','-')from Balancevoucher where VNo='" & Convert.ToString(SalesReturnVNo).Replace("'", "''") & "'")
                End If
            End Using
            Return SalesReturnVNo & "$" & CurrentDate
        End If
        Return ""
    End Function

    ''' <summary>
    ''' Sets the Unit of the Master_Pricelist record whose ID is stored in the Tag of the current
    ''' row's Unit cell. Any error, such as having no current row, is swallowed.
    ''' </summary>
    Private Sub ChangeunitToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Try
            Using S As New frmSEARCH
                ' The query keeps the #values# marker followed by % for a prefix LIKE match.
                S.Query = "Select ID,Name from Master_Unit Where Name Like '#values#%'"
                If S.ShowDialog = Windows.Forms.DialogResult.OK Then
                    General_Class.Cmd_Execute("Update  Master_Pricelist SET Unit='" & Convert.ToString(S.QuotaID).Replace("'", "''") & "' where ID='" & Val(PGrid.CurrentRow.Cells(Unit.Name).Tag) & "'")
                End If
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user pick an account of type 6 as salesman. If the typed name has no Master_Account
    ''' match, EDIT_ACCOUNT is opened to create a STAFF account with that name, targeting LSalesman.
    ''' Otherwise the name and ID go into LSalesman's Text and Tag.
    ''' </summary>
    Private Sub Salesman_Click(sender As Object, e As EventArgs)
        Using SEARCH As New SEARCHDIALOG
            SEARCH.Tag = "ACCOUNT"
            SEARCH.TITLELabel.Text = "SALES MAN"
            SEARCH.AccessibleDescription = " AND accounttype IN (6)"
            If SEARCH.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Comparing an Integer with Nothing is a test for zero. The same lookup runs again
                ' when the Tag is filled.
                If General_Class.SingleInteger("Select Id from Master_Account Where Name='" & SEARCH.SEARCHTXT.Text.Replace("'", "''") & "'", False) = Nothing Then
                    General_Class.EDIT_ACCOUNT(LSalesman, 0, "STAFF", 6, SEARCH.SEARCHTXT.Text, "")
                Else
                    LSalesman.Text = SEARCH.SEARCHTXT.Text
                    LSalesman.Tag = General_Class.SingleInteger("Select Id from Master_Account Where Name='" & SEARCH.SEARCHTXT.Text.Replace("'", "''") & "'", False)
                End If
                Me.PGrid.Focus()
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Same flow as Salesman_Click, but it fills LSalesrep. It is wired to Label50.
    ''' </summary>
    Private Sub SalesmanREP_Click(sender As Object, e As EventArgs) Handles Label50.Click
        Using SEARCH As New SEARCHDIALOG
            SEARCH.Tag = "ACCOUNT"
            SEARCH.TITLELabel.Text = "SALES MAN"
            SEARCH.AccessibleDescription = " AND accounttype IN (6)"
            If SEARCH.ShowDialog = Windows.Forms.DialogResult.OK Then
                If General_Class.SingleInteger("Select Id from Master_Account Where Name='" & SEARCH.SEARCHTXT.Text.Replace("'", "''") & "'", False) = Nothing Then
                    General_Class.EDIT_ACCOUNT(LSalesrep, 0, "STAFF", 6, SEARCH.SEARCHTXT.Text, "")
                Else
                    LSalesrep.Text = SEARCH.SEARCHTXT.Text
                    LSalesrep.Tag = General_Class.SingleInteger("Select Id from Master_Account Where Name='" & SEARCH.SEARCHTXT.Text.Replace("'", "''") & "'", False)
                End If
                PGrid.Focus()
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Writes the chosen user ID into the Username column of the Master_Product record tagged on
    ''' the current row's Product cell. The success message appears only when Cmd_Execute returns
    ''' True.
    ''' </summary>
    Private Sub BTNChangeuser_Click(sender As Object, e As EventArgs)
        Try
            Using S As New frmSEARCH
            S.Query = "Select Id,Name from Master_User Where Name Like '#values#%'"
            If S.ShowDialog = Windows.Forms.DialogResult.OK Then
                If General_Class.Cmd_Execute("Update Master_Product Set Username='" & Val(S.QuotaID) & "' Where ID='" & Val(PGrid.CurrentRow.Cells(Product.Name).Tag) & "'") = True Then
                    MsgBox("Updated Successfully")
                End If
            End If
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Lets a new bill take a hand-typed number. Any other mode only shows a message.
    ''' </summary>
    Private Sub InsertManualBillToolStripMenuItem_Click(sender As Object, e As EventArgs)
        If Mode = "NEW" Then
            If MsgBox("Insert VNo?,Press Yes...", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' For SALES, the text before the first hyphen is kept as the prefix. For example,
                ' "AB-17" with input 5 becomes "AB-5". Blank or non-numeric input gives Val = 0,
                ' which leaves the number unchanged. "Insert" in AccessibleDescription marks the
                ' number as manually entered.
                If TABLE = "SALES" And TInvoice.Text.Contains("-") = True Then
                    Try
                        ' Split on "-" means "A-B-3" keeps only "A" as the prefix.
                        Dim VNo() As String = TInvoice.Text.Split("-")
                        If VNo(0) <> "" Then
                            Dim Bill As Integer = Val(InputBox("Enter VNo " & VNo(0) & "-", "BILL"))
                            If Bill <> 0 Then
                                TInvoice.Text = VNo(0) & "-" & Bill
                                TInvoice.AccessibleDescription = "Insert"
                                Mode = "NEW"
                            End If
                        End If
                    Catch ex As Exception
                    End Try
                ElseIf TABLE = "SALESORDER" Or TABLE = "SALESPERFORMA" Then
                    ' For orders and proformas, the prefix must be non-empty, non-numeric and free
                    ' of hyphens. The number is not checked here, so blank input gives "PREFIX-0".
                    Dim Prefix As String = InputBox("Enter Prefix", "Prefix", "").ToUpper
                    If IsNumeric(Prefix) = False And Prefix <> "" And Prefix.Contains("-") = False Then
                        Dim Bill As Integer = Val(InputBox("Enter VNo " & Prefix & "-", "BILL"))
                        TInvoice.Text = Prefix & "-" & Bill
                        TInvoice.AccessibleDescription = "Insert"
                    End If
                End If
            End If
        Else
            MsgBox("ONLY FOR NEW BILL")
        End If
    End Sub

    ''' <summary>
    ''' Only the Yes answer does anything. The prefix can change only while the current invoice
    ''' number is not yet stored in TABLE_Header.
    ''' </summary>
    Private Sub ChangeBillPrefixToolStripMenuItem_Click(sender As Object, e As EventArgs)
        If MsgBox("Insert VNo?,Press Yes  And Change Prefix? Press No..", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            If General_Class.SingleInteger("Select Count(*) from " & TABLE & "_Header Where VNo='" & TInvoice.Text.Replace("'", "''") & "'", False) = 0 Then
                ' The prompt defaults to the current prefix in TInvoice.Tag. The uppercased answer
                ' is saved back there and passed to InvoiceID together with the sales type, header
                ' table, user, account and bill date to build the new number.
                Dim CHangeVNO As String = InputBox("Enter User Prefix", "VNO Prefix", TInvoice.Tag)
                TInvoice.Tag = CHangeVNO.ToUpper
                TInvoice.Text = General_Class.InvoiceID(Salestype.Text, TABLE & "_Header", Val(MAINFORM.Username.Tag), "", Val(TAccount.Tag), Format(DateValue, "dd/MM/yy"), TInvoice.Tag)

                PGrid.Focus()
                Try
                    ' Returns the cursor to the Product cell. This is skipped silently when there
                    ' is no current row.
                    PGrid.CurrentCell = PGrid.CurrentRow.Cells(Product.Name)
                Catch ex As Exception
                End Try
            End If
        End If
    End Sub

    Private Sub Label30_Click(sender As Object, e As EventArgs)
        TaxType()
    End Sub

    Private Sub LOrderTaken_Click(sender As Object, e As EventArgs)
        Try
            Dim OrderUniqueID As String = InputBox("Enter Order No", "Data", LOrderTaken.Text)
            ' A non-zero count converts to True, so any existing header with this order number
            ' triggers the confirmation. No keeps the old value.
            If General_Class.SingleInteger("Select count(*) from " & TABLE & "_Header Where Ordertaken=N'" & OrderUniqueID.Replace("'", "''") & "'", False) Then
                If MsgBox(OrderUniqueID & " Already Exist , Will Allow It Press Yes Continue...", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
            End If
            LOrderTaken.Text = OrderUniqueID
        Catch ex As Exception
        End Try
    End Sub
    Private Sub EwayBilltxt_Click(sender As Object, e As EventArgs)
        Try
            Dim EwayBillNo As String = InputBox("Enter EWay Bill", "Data", EWayBilltxt.Text)
            ' Same duplicate check as the order number, but matched against Remarks3.
            If General_Class.SingleInteger("Select count(*) from " & TABLE & "_Header Where Remarks3=N'" & EwayBillNo.Replace("'", "''") & "'", False) Then
                If MsgBox(EwayBillNo & " Already Exist , Will Allow It Press Yes Continue...", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
            End If
            EWayBilltxt.Text = EwayBillNo
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Asks once for a discount rate and writes the raw text, such as "5" or "5%", into
    ''' DiscountRate on every row except the grid's final row. Each row is recalculated through
    ''' Grid_Row_Batch_Less and RowSummations, then the bill totals through Summations. The Int16
    ''' counter limits the loop to 32767 rows.
    ''' </summary>
    Sub GrosslessDiscountPercent()
        Dim Value As String, DISCOUNT As Decimal
        Value = InputBox("Enter Gross Less Discount Rate", "Rate")
        DISCOUNT = 0
        For I As Int16 = 0 To PGrid.Rows.Count - 2
            If Value.Contains("%") = True Then DISCOUNT = Val(Value)
            PGrid.Rows(I).Cells("DiscountRate").Value = Value
            Grid_Row_Batch_Less("DiscountRate", I)
            RowSummations(I, "")
        Next
        Summations("")
    End Sub
    Private Sub TotalDiscount_Click(sender As Object, e As EventArgs)
        Try
            ' Any exception from the input or the recalculation is dropped.
            GrosslessDiscountPercent()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Moves the current invoice to another company by renumbering it. The user picks a company
    ''' other than the current one. Its Prefix plus the SALES_1 default prefix is passed to
    ''' InvoiceID. The SQL template stored in My.Settings.ChangeVNo then runs with the old and new
    ''' numbers.
    ''' </summary>
    Private Sub BTN_ChangeVNo_Click(sender As Object, e As EventArgs)
        Try
            Dim ChangeVNo As String = My.Settings.ChangeVNo
            Dim SEARCH As New frmSearchdialog
            SEARCH.TABLENAME = "Company"
            SEARCH.Tag = "Company"
            SEARCH.AccessibleDescription = "  ID<>" & Val(MAINFORM.CompanyName.Tag)
            Dim Companyid As Integer = 0
            If SEARCH.ShowDialog = Windows.Forms.DialogResult.OK Then
                Companyid = Val(SEARCH.SEARCHTXT.Tag)
                SEARCH.Dispose()
            Else
                SEARCH.Dispose()
                Exit Sub
            End If
            Dim AVNO As String = ""
            Dim Prefix As String = General_Class.SingleString("select Prefix from Master_Company Where ID='" & Val(Companyid) & "'")
            Dim Defaultprefix As String = General_Class.SingleString("Select Defaultprefix from Settings_VoucherPrefix Where Subform='SALES_1'")
            Dim OVNO As String = TInvoice.Text, NVNO As String
            Do
                AVNO = Prefix & Defaultprefix
                NVNO = General_Class.InvoiceID(Salestype.Text, TABLE & "_Header", Val(MAINFORM.Username.Tag), "", Val(TAccount.Tag), Format(DateValue, "dd/MM/yy"), AVNO)
                ' @NVNO and @OVNO are replaced with quoted literals that have single quotes
                ' doubled. For example, O'1 becomes 'O''1'.
                Dim SQLCommand As String = ChangeVNo.Replace("@NVNO", "'" & NVNO.Replace("'", "''") & "'").Replace("@OVNO", "'" & OVNO.Replace("'", "''") & "'")
                If MsgBox("Confirm To Change " & OVNO & " TO " & NVNO, MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Do
                ' If the new number is already used, the loop builds a number again and asks for
                ' confirmation again. Answering No ends it.
                If General_Class.SingleInteger("Select count(*) from  " & TABLE & "_Header Where VNo='" & NVNO.Replace("'", "''") & "'", False) = Nothing Then
                    Dim Status As String = General_Class.Server_Update(SQLCommand)
                    ' Server_Update reports success as the string "True"; any other text is shown
                    ' to the user as the error.
                    If Status = "True" Then
                        Try
                            ' Because of AndAlso, Sales_Body is updated only if the Sales_Header
                            ' update succeeded.
                            If Not (General_Class.Cmd_Execute("Update Sales_Header Set Company='" & Companyid & "' Where VNo='" & NVNO.Replace("'", "''") & "'") AndAlso
                                    General_Class.Cmd_Execute("Update Sales_Body Set Company='" & Companyid & "' Where VNo='" & NVNO.Replace("'", "''") & "'")) Then MsgBox("Company Update Failed For " & NVNO)
                        Catch ex As Exception
                            MsgBox(ex.Message)
                        End Try
                        ' After a successful renumber, the form is reset through the New button
                        ' handler.
                        BTNNew_Click(sender, e)
                    Else
                        MsgBox(Status)
                    End If
                    Exit Do
                End If
            Loop
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shares the bill-level charge in NetchargeLBL among rows in proportion to each row's
    ''' NetAmount over LNetAmount. For example, with a net total of 1000, a row of 250 and a charge
    ''' of 40, the row gets 0.25 × 40 = 10. A zero LNetAmount makes the ratio non-finite, which
    ''' Decimal cannot hold, so the method throws.
    ''' </summary>
    Public Sub OtherCost2Amount()
        Dim AMOUNT As Decimal, ALL_AMOUNT As Decimal, Value As Decimal
        AMOUNT = Val(LNetAmount.Text)
        ALL_AMOUNT = Val(NetchargeLBL.Text)
        For I As Integer = 0 To PGrid.Rows.Count - 2
            Value = (Val(PGrid.Rows(I).Cells(NetAmount.Name).Value) / Val(AMOUNT))
            PGrid.Rows(I).Cells(othercostamount2.Name).Value = CDec(Val(ALL_AMOUNT) * Value)
            RowSummations(I, "")
        Next
        Summations("")
    End Sub
    ''' <summary>
    ''' Same proportional split as OtherCost2Amount, but it spreads the LDiscount_II total into
    ''' Deductionamount2.
    ''' </summary>
    Public Sub OtherDisc2Amount()
        Dim AMOUNT As Decimal, ALL_AMOUNT As Decimal, Value As Decimal
        AMOUNT = Val(LNetAmount.Text)
        ALL_AMOUNT = Val(LDiscount_II.Text)
        For I As Integer = 0 To PGrid.Rows.Count - 2
            Value = (Val(PGrid.Rows(I).Cells(NetAmount.Name).Value) / Val(AMOUNT))
            PGrid.Rows(I).Cells(Deductionamount2.Name).Value = CDec(Val(ALL_AMOUNT) * Value)
            RowSummations(I, "")
        Next
        Summations("")
    End Sub

    Private Sub BTN_Purchaseorder_Click(sender As Object, e As EventArgs)
        ' The grid must hold only its single starting row before an order can be loaded.
        If (PGrid.RowCount <> 1) Then
            MsgBox("Please Cancel/Save Records...")
        Else
            Using SEARCH As New frmSearchdialog
                SEARCH.Table_Name = "SALESORDER_HEADER"
                SEARCH.Tag = "INVOICE"

                Dim Condition As String = ""
                ' When USER_WISE_SEARCH contains SALESORDERCONVERT_, the search lists only orders
                ' created by the current user.
                If USER_WISE_SEARCH.ToUpper.Contains("SALESORDERCONVERT_") Then
                    Condition = "  And Username='" & Val(MAINFORM.Username.Tag) & "'"
                End If

                SEARCH.AccessibleDescription = " " & Condition
                If SEARCH.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' AccessibleName is "NEW" only while VIEWRowAdd runs and is cleared
                    ' afterwards. The order VNo is kept in Purchase_Order and
                    ' AccessibleDescription.
                    Me.AccessibleName = "NEW"
                    Mode = "NEW"
                    Purchase_Order = SEARCH.SEARCHTXT.Text
                    Me.AccessibleDescription = SEARCH.SEARCHTXT.Text
                    Dim [CDate] As String
                    Dim CDateValue As Date
                    Dim CTDateTag As String
                    ' The bill's date text, value and tag are saved before loading and restored
                    ' afterwards, so any date VIEWRowAdd sets from the order does not stick.
                    [CDate] = TDate.Text
                    CDateValue = DateValue
                    CTDateTag = TDate.Tag
                    VIEWRowAdd("SALESORDER", SEARCH.SEARCHTXT.Text, "")
                    TDate.Text = [CDate]
                    DateValue = CDateValue
                    TDate.Tag = CTDateTag
                    Me.AccessibleName = ""
                End If
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Imports an online order into an empty grid. BTN_Sales_Order.Tag keeps Val of the order
    ''' number. The first data row sets the account and refreshes its details through Accountinfo.
    ''' </summary>
    Private Sub BTN_Sales_Order_Click(sender As Object, e As EventArgs)
        Try
            If PGrid.Rows.Count <> 1 Then
                Lstatus.Text = "Please Save/Clear Data..."
                Exit Sub
            End If
            Using OrderWindow As New Online_Salesorder
            If OrderWindow.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim Dt As New DataTable
                BTN_Sales_Order.Tag = Val(OrderWindow.Text)
                Dt = General_Class.Get_Datatable("select VNo,AccountID,ProductID ,Quantity as qtys from onlinesales_order Where Vno='" & OrderWindow.Text.Replace("'", "''") & "'")
                Dim Quantity As Decimal = 0
                For I As Integer = 0 To Dt.Rows.Count - 1
                    If I = 0 Then
                        TAccount.Tag = Val(Dt.Rows(I)("AccountID"))
                        Accountinfo()
                    End If
                    PGrid.Rows.Add()
                    Quantity = Val(Dt.Rows(I)("qtys"))
                    Grid_Row_Product_Only(I, "", Val(Dt.Rows(I)("ProductID")), Quantity)
                    If PGrid.Rows(I).Tag = 1 Then
                        PGrid.CurrentCell = PGrid.Rows(I).Cells(Product.Name)
                        ' A product-row Tag of 1 requires choosing a batch. The quantity is
                        ' converted with Convert.ToInt32, which rounds half to even, so 2.5
                        ' becomes 2. If no batch is chosen, the row is cleared and the import
                        ' stops, keeping the rows already added.
                        If BATCHSEARCH("SELECT", Val(PGrid.Rows(I).Cells("Product").Tag), "Grid", I, Convert.ToInt32(Quantity)) = False Then
                            PGrid.Rows(I).Cells("BatchNO").Value = ""
                            PGrid.Rows(I).Cells("BatchNO").Tag = ""
                            Check_Error_Grid(PGrid.Rows(I).Index)
                            Grid_Row_Clear(PGrid.Rows(I).Index)
                            Exit Sub
                        End If
                    End If
                    ' Rows with Tag 0 get the "BASE" batch and batch tag 0.
                    If PGrid.Rows(I).Tag = 0 Then
                        PGrid.Rows(I).Cells("BatchNO").Value = "BASE"
                        PGrid.Rows(I).Cells("BatchNO").Tag = 0
                    End If
                Next
            End If
            End Using
        Catch ex As Exception
            ' Unlike most handlers here, this one shows the exception text.
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
