' Wires the purchase form's keyboard shortcuts and click handlers to dialogs and to the form's
' save, print, delete and template routines. Net charges travel as one string kept in
' NetchargeLBL.AccessibleDescription. The net-charges dialog writes that string, Save_Netcharges
' turns it into Netcharges_Body rows, and Load_Netcharges reads saved rows back for the dialog.
' DateValue, TAccount.Tag and BTN_Local_UserID_Tag are form state that the date, supplier and user
' pickers fill and later steps read. Every key press also registers this form, by its Tag number,
' as MAINFORM's current purchase grid form.
Imports System.Net.Mail
Partial Public Class frmPurchaseinfo
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Handles keys at form level, so every shortcut below reaches this handler whichever control
    ''' has focus. Enter becomes Tab unless TAB_Enter_By is set or HeaderIn is true, and the mouse
    ''' entering PGrid sets HeaderIn back to false.
    ''' </summary>
    Private Sub Master_Product_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            If TAB_Enter_By = False Then
                If HeaderIn = False Then
                    SendKeys.Send("{TAB }")
                End If
            End If
        End If
        Dim CTRLKEY As Boolean = False
        CTRLKEY = My.Computer.Keyboard.CtrlKeyDown
        ' Ctrl+U picks the local user, storing the name as text and the Master_User id as tag; an
        ' unknown name gives whatever SingleInteger returns for no row.
        If e.KeyCode = Keys.U And CTRLKEY = True Then
            Dim newSearch As Logon_Search = New Logon_Search
            newSearch.Tag = "Username"
            If newSearch.ShowDialog() = Windows.Forms.DialogResult.OK Then
                BTN_Local_UserID_Text = newSearch.SEARCHTXT.Text
                BTN_Local_UserID_Tag = SingleInteger("select id from Master_User where name='" & newSearch.SEARCHTXT.Text.Replace("'", "''") & "'", False)
            End If
        End If
        ' Any failure inside barcode printing is swallowed, so the shortcut never raises an error
        ' to the user.
        If e.KeyCode = Keys.B And CTRLKEY = True Then
            Try
                BTNBarcodePrint_Click(sender, e)
            Catch ex As Exception
            End Try
        End If

        If e.KeyCode = Keys.K And CTRLKEY = True Then
            Dim newSearch As Logon_Search = New Logon_Search
            newSearch.Tag = "Companyname"
            If newSearch.ShowDialog() = Windows.Forms.DialogResult.OK Then
                BTN_Local_CompanyID_Text = newSearch.SEARCHTXT.Text
                BTN_Local_CompanyID_Tag = SingleInteger("select id from Master_Company where name='" & newSearch.SEARCHTXT.Text.Replace("'", "''") & "'", False)
            End If
        End If
        If e.KeyCode = Keys.S And CTRLKEY = True Then
            ' Because this handler is for Me.KeyDown, sender is the form, so the form's own Name
            ' is set before the shared save handler is called with it.
            sender.Name = "BTNSave"
            BTNSave_Click(sender, e)
        End If
        ' And binds tighter than Or, so this reads as (Ctrl+P) or a key whose name matches the
        ' PRINTKEY option, with or without Ctrl; for example an option value of "f12" matches F12
        ' after both sides are upper-cased.
        If e.KeyCode = Keys.P And CTRLKEY = True Or MAINFORM.GENERAL_OPTIONS_1.Item("PRINTKEY").ToString.ToUpper = e.KeyCode.ToString.ToUpper Then
            sender.Name = "BTNPrint"
            BTNSave_Click(sender, e)
        End If
        If e.KeyCode = Keys.R And CTRLKEY = True Then
            RePrintToolStripButton1_Click(sender, e)
        End If
        ' Ctrl+U and Ctrl+K also land here, so choosing a user or company runs NewSales_Click
        ' right after its dialog closes.
        If (e.KeyCode = Keys.N Or e.KeyCode = Keys.U Or e.KeyCode = Keys.K) And CTRLKEY = True Then
            NewSales_Click(sender, e, True, False)
        End If
        If e.KeyCode = Keys.D And CTRLKEY = True Then
            DELETEStripButton1_Click(sender, e)
        End If
        If e.KeyCode = Keys.T And CTRLKEY = True Then
            SaveTemplate_Click(sender, e)
        End If
        If e.KeyCode = Keys.F1 Then
            TAccount_Click(sender, e)
        End If
        If e.KeyCode = Keys.F9 Then
            TDate_Click(sender, e)
        End If
        If e.KeyCode = Keys.F3 Then
            RefVNO_Click(sender, e)
        End If
        If e.KeyCode = Keys.F4 Then
            BTN_Estimate_Netamount_Click(sender, e)
        End If
        If e.KeyCode = Keys.F6 Then
            Message_Click(sender, e)
        End If
        If e.KeyCode = Keys.F8 Then
            CashDiscounttxt_Click(sender, e)
        End If
        If e.KeyCode = Keys.F7 Then
            BTNNetcharges_Click(sender, e)
        End If

        ' Runs after every key, shortcut or not. It resets TAB_Enter_By, so any suppression of
        ' Enter-as-Tab lasts for one key only.
        MAINFORM.Current_Grid_Form = "PURCHASE"
        MAINFORM.PurchaseFNO = CInt(Me.Tag)
        TAB_Enter_By = False
    End Sub
    ''' <summary>
    ''' Seeds the dialog with the voucher number, purchase type and the current charges, from the
    ''' database or still unsaved. On OK, each grid row becomes nine backtick-separated fields ended
    ''' by "~": type, account id from the cell Tag, amount, then Remarks1 to Remarks6. For example,
    ''' "Less`12`50`a`b`c`d`e`f~".
    ''' </summary>
    Private Sub BTNNetcharges_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NetchargeLBL.Click
        Dim FORM As New MASTER_NETCHARGES
        FORM.TVNo.Text = TInvoice.Text
        FORM.Tag = Salestype.Text
        FORM.NetchargeLBL.AccessibleDescription = Load_Netcharges()
        If FORM.ShowDialog = Windows.Forms.DialogResult.OK Then
            NetchargeLBL.AccessibleDescription = ""
            ' RowCount - 2 skips the grid's trailing new-row placeholder.
            For I As Integer = 0 To FORM.DGV.RowCount - 2
                NetchargeLBL.AccessibleDescription &= FORM.DGV.Rows(I).Cells("type").Value & "`" & FORM.DGV.Rows(I).Cells("Account").Tag & "`" & FORM.DGV.Rows(I).Cells("Amount").Value & "`" & FORM.DGV.Rows(I).Cells("Remarks1").Value & "`" & FORM.DGV.Rows(I).Cells("Remarks2").Value & "`" & FORM.DGV.Rows(I).Cells("Remarks3").Value & "`" & FORM.DGV.Rows(I).Cells("Remarks4").Value & "`" & FORM.DGV.Rows(I).Cells("Remarks5").Value & "`" & FORM.DGV.Rows(I).Cells("Remarks6").Value & "~"
            Next
            ' Val turns a non-numeric total into 0; Summations then recomputes the form totals
            ' with the new charge.
            NetchargeLBL.Text = Val(FORM.NetchargeLBL.Text)
            Summations("")
        End If
        FORM.Close()
    End Sub
    ''' <summary>
    ''' Replaces every Netcharges_Body row for the voucher with the pending charge string. If
    ''' nothing is pending, it only deletes. Any exception is swallowed and the pending string is
    ''' then left in place.
    ''' </summary>
    Public Sub Save_Netcharges(ByVal acttype As Integer)
        Try ' Begin Saving Handling
            If Not NetchargeLBL.AccessibleDescription = "" Then
                Call Cmd_Execute("Delete from Netcharges_Body Where VNo='" & TInvoice.Text.Replace("'", "''") & "'")

                Dim Query As String = " Insert Into Netcharges_Body(VNo,Contra,Account,Type,Debit,Credit,Amount,Remarks1,Remarks2,Remarks3,Remarks4,Remarks5,Remarks6,Date)"
                ' The string ends with "~", so the split's last element is empty and the loop
                ' stops at Length - 2.
                Dim values() As String = NetchargeLBL.AccessibleDescription.Split("~")
                For I As Integer = 0 To values.Length - 2
                    ' Column order is VNo, Contra (Salestype.Tag), Account, Type, Debit, Credit,
                    ' Amount, six remarks and Date, so each entry must carry exactly six remark
                    ' fields after its first three.
                    Dim newquery As String = " Values ('" & TInvoice.Text.Replace("'", "''") & "','" & Salestype.Tag & "'"
                    Dim values2() As String = values(I).Split("`")
                    newquery &= ",'" & values2(1).Replace("'", "''") & "','" & values2(0).Replace("'", "''") & "'"
                    Dim amountValue As String = values2(2).Replace("'", "''")
                    ' Picks the side: on purchase returns "add" is a credit, otherwise a debit;
                    ' elsewhere "less" is a credit. For example, a purchase entry "Less`12`50"
                    ' inserts Debit '0', Credit '50', Amount '50'.
                    If TABLE.ToLower = "purchasereturn" Then
                        If values2(0).ToLower = "add" Then
                            newquery &= ",'0'"
                            newquery &= ",'" & amountValue & "'"
                        Else
                            newquery &= ",'" & amountValue & "'"
                            newquery &= ",'0'"
                        End If
                    Else
                        If values2(0).ToLower = "less" Then
                            newquery &= ",'0'"
                            newquery &= ",'" & amountValue & "'"
                        Else
                            newquery &= ",'" & amountValue & "'"
                            newquery &= ",'0'"
                        End If
                    End If
                    newquery &= ",'" & amountValue & "'"
                    For J As Integer = 3 To values2.Length - 1
                        newquery &= ",'" & values2(J).Replace("'", "''") & "'"
                    Next
                    newquery &= ",'" & Format(DateValue, "yyyy-MM-dd") & "'"
                    ' The result of each insert is not checked, so a failed row is skipped
                    ' silently and the loop continues.
                    Dim executed As Boolean = Cmd_Execute(Query & newquery & ")")
                Next
            Else
                Call Cmd_Execute("Delete from Netcharges_Body Where VNo='" & TInvoice.Text.Replace("'", "''") & "'")
            End If
            ' Clearing the pending string makes the next Load_Netcharges read the saved rows
            ' instead.
            NetchargeLBL.AccessibleDescription = ""
        Catch ns As Exception
        Finally
        End Try ' End of Insertion code
    End Sub
    ''' <summary>
    ''' Serializes the saved charges for this voucher in dialog order, putting a backtick after
    ''' every field, the last included, then "~" per row. With no saved rows it returns the unsaved
    ''' pending string, so reopening the dialog before saving still shows earlier edits. On error it
    ''' returns whatever was built so far.
    ''' </summary>
    Public Function Load_Netcharges() As String
        Dim value As String = ""
        Try
            Dim datatable As New DataTable
            datatable = Get_Datatable("Select Type,Account,Amount,Remarks1,Remarks2,Remarks3,Remarks4,Remarks5,Remarks6 From Netcharges_Body Where Vno='" & TInvoice.Text.Replace("'", "''") & "'")
            For I As Integer = 0 To datatable.Rows.Count - 1
                For J As Integer = 0 To datatable.Columns.Count - 1
                    value &= datatable.Rows(I).Item(J) & "`"
                Next
                value &= "~"
            Next
            If datatable.Rows.Count = 0 Then Return NetchargeLBL.AccessibleDescription
        Catch ex As Exception
        Finally
        End Try
        Return value
    End Function
    Private Sub TInvoice_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TInvoice.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Only applies when manual voucher numbers are on and the table is PURCHASE. An
            ' existing number is rejected before any expansion.
            If MAINFORM.GENERAL_OPTIONS_1.Item("PURCHASE_MANUAL_VNO") = 1 And TABLE = "PURCHASE" Then
                If CDbl(SingleString("SELECT COUNT(*) FROM " & TABLE & "_HEADER WHERE VNO='" & TInvoice.Text.Replace("'", "''") & "'")) > 0 Then
                    MsgBox("ALREADY EXIST", , )
                    TInvoice.Focus()
                    Exit Sub
                End If
                Try
                    If TInvoice.Text.Length > 1 Then
                        ' A trailing "-" asks for the next number in that series: every VNO
                        ' starting with the prefix has the prefix removed, is cast to BIGINT, and
                        ' the maximum plus one is appended. For example, "INV-" with INV-7 and
                        ' INV-12 gives "INV-13".
                        If TInvoice.Text.Substring(TInvoice.Text.Length - 1) = "-" Then

                            Dim VNO As String = SingleString("SELECT '" & TInvoice.Text.Replace("'", "''") & "'+CONVERT(NVARCHAR(50),MAX(CONVERT(BIGINT,REPLACE(VNO,'" & TInvoice.Text.Replace("'", "''") & "','')))+1) FROM " & TABLE & "_HEADER WHERE VNO LIKE '" & TInvoice.Text.Replace("'", "''") & "%'")
                            ' With no match MAX is NULL, and a non-numeric suffix makes the
                            ' CONVERT fail into the empty Catch; in both cases the text is only
                            ' replaced when a non-empty value returns.
                            If VNO <> "" Then TInvoice.Text = VNO
                        End If
                    End If
                Catch ex As Exception
                End Try
                If TInvoice.Text = "" Then TInvoice.Focus()
            End If
        End If
    End Sub
    Private Sub BTN_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Refresh.Click
        Template()
    End Sub
    Private Sub PGrid_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PGrid.MouseEnter
        HeaderIn = False
        MAINFORM.Current_Grid_Form = "PURCHASE"
        MAINFORM.PurchaseFNO = CInt(Me.Tag)
    End Sub
    ''' <summary>
    ''' Hands the whole purchase grid to the barcode dialog, with the voucher date in two formats.
    ''' The dialog result is ignored and the dialog is always disposed.
    ''' </summary>
    Private Sub BTNBarcodePrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNBarcodePrint.Click
        Dim newSearch As BARCODE_PRINT = New BARCODE_PRINT
        Try
            Try
                newSearch.Packingdate = Format(DateValue, "dd/MM/yyyy")
                newSearch.Pkdate = Format(DateValue, "dd/MM/yy")
            Catch ex As Exception
            End Try
            newSearch.DGV = PGrid
            newSearch.Text = Salestype.Text
            If newSearch.ShowDialog() = Windows.Forms.DialogResult.OK Then
            End If
        Finally
            If Not newSearch Is Nothing Then newSearch.Dispose()
        End Try

    End Sub
    ''' <summary>
    ''' Prints labels for the current grid row only. It copies the columns by name and the values by
    ''' index into a one-row grid on the dialog. With no current row, the NullReferenceException
    ''' ends up in the outer empty Catch and nothing opens.
    ''' </summary>
    Private Sub BTNSingleLineBarcodePrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_SinglelineBarcode.Click
        Try
            Dim newSearch As BARCODE_PRINT = New BARCODE_PRINT
            Try
                Try
                    newSearch.Packingdate = Format(DateValue, "dd/MM/yyyy")
                    newSearch.Pkdate = Format(DateValue, "dd/MM/yy")
                Catch ex As Exception
                End Try
                Dim RowIndex As Integer = PGrid.CurrentRow.Index
                newSearch.DGV.DataSource = Nothing
                ' Rows.Add needs AllowUserToAddRows on for the unbound grid, and the copied row
                ' then sits at index 0.
                newSearch.DGV.AllowUserToAddRows = True

                For I As Integer = 0 To PGrid.Columns.Count - 1
                    newSearch.DGV.Columns.Add(PGrid.Columns.Item(I).Name, PGrid.Columns.Item(I).Name)
                Next
                newSearch.DGV.Rows.Add()
                For I As Integer = 0 To PGrid.Columns.Count - 1
                    newSearch.DGV.Rows.Item(0).Cells(I).Value = PGrid.Rows(RowIndex).Cells(I).Value
                Next
                newSearch.Text = Salestype.Text
                If newSearch.ShowDialog() = Windows.Forms.DialogResult.OK Then
                End If
            Finally
                If Not newSearch Is Nothing Then newSearch.Dispose()
            End Try
        Catch ex As Exception
        End Try
    End Sub
    Private Sub PGrid_UserDeletingRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowCancelEventArgs) Handles PGrid.UserDeletingRow
        If MsgBox("Confirm To Delete This Row?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton1) = MsgBoxResult.No Then
            e.Cancel = True
        End If
    End Sub
    Private Sub Master_Purchase_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        PGrid.Focus()
    End Sub
    ''' <summary>
    ''' The new-row placeholder, or no current row at all, which throws inside the Try, stops the
    ''' edit. The sender's Name decides between product and batch editing.
    ''' </summary>
    Private Sub EditProduct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditProduct.Click, EditBatch.Click
        Try
            If PGrid.NewRowIndex = PGrid.CurrentRow.Index Then Exit Sub
        Catch ex As Exception
            Exit Sub
        End Try
        Dim sendername As String = sender.Name
        If sendername = "EditProduct" Then
            Goto_Info("EditProduct", PGrid.CurrentRow.Cells("Product").Value, Val(BTN_Local_UserID_Tag), 0)
        ElseIf sendername = "EditBatch" Then
            Goto_Info("EditBatch", PGrid.CurrentRow.Cells("BatchNo").Value, Val(BTN_Local_UserID_Tag), Val(PGrid.CurrentRow.Cells("BatchNo").Tag))
            ' After a batch edit the batch is reapplied to the grid row with its current quantity,
            ' so the row reflects the edited batch.
            Grid_Row_BatchAdd_Only(PGrid.CurrentRow.Cells("BatchNo").Tag, "Grid", Val(PGrid.CurrentRow.Cells("Quantity").Value))
        End If
    End Sub
    Private Sub TDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TDate.Click
        ' Admins may always change the date. Other users are blocked when
        ' SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER is 1, unless ALLOW_OFFICE_DATE_CHANGE is 1 and
        ' the user type is OFFICE.
        If MAINFORM.Usertype.Caption <> "ADMIN" Then
            If MAINFORM.GENERAL_OPTIONS_1("SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER") = 1 Then
                If MAINFORM.GENERAL_OPTIONS_1("ALLOW_OFFICE_DATE_CHANGE") = 1 And MAINFORM.Usertype.Caption = "OFFICE" Then
                Else
                    Exit Sub
                End If
            End If
        End If
        Dim FORM As New DATESEARCH
        Try
            If FORM.ShowDialog() = Windows.Forms.DialogResult.OK Then

                TDate.Text = Format(FORM.MCalender.SelectionStart.Date, "dddd,  dd , MMMM,  yyyy")
                ' DateValue, not the display text, is what the net-charge rows and barcode dates
                ' use.
                DateValue = FORM.MCalender.SelectionStart.Date
            End If
        Finally
            If Not FORM Is Nothing Then
                FORM.Dispose()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' The search is limited to account type 4 by appending a filter clause. A name not found in
    ''' Master_Account opens EDIT_ACCOUNT to create it; otherwise the name and id go into TAccount.
    ''' </summary>
    Private Sub TAccount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TAccount.Click
        Dim NewSearch As New frmSearchdialog
        Try
            NewSearch.Tag = "ACCOUNT"
            NewSearch.Text = "SUPPLIER"
            NewSearch.AccessibleDescription = " AND accounttype IN (4)"
            If NewSearch.ShowDialog() = DialogResult.OK Then
                If SingleInteger("Select Id from Master_Account Where Name='" & NewSearch.SEARCHTXT.Text.Replace("'", "''") & "'", False) = 0 Then
                    Call EDIT_ACCOUNT(TAccount, 0, "SUPPLIER", 4, NewSearch.SEARCHTXT.Text, "")
                Else
                    TAccount.Text = NewSearch.SEARCHTXT.Text
                    TAccount.Tag = SingleInteger("Select Id from Master_Account Where Name='" & NewSearch.SEARCHTXT.Text.Replace("'", "''") & "'", False)
                End If

                ' The name, address and city labels are read by TAccount.Tag, so they follow the
                ' account just chosen or created.
                LFullName.Text = SingleString("Select FullName from Master_Account Where ID='" & TAccount.Tag & "'")
                LAddress.Text = SingleString("Select Address1 from Master_Account Where ID='" & TAccount.Tag & "'")
                LCity.Text = SingleString("Select City from Master_Account Where ID='" & TAccount.Tag & "'")
            End If
        Finally
            If Not NewSearch Is Nothing Then
                NewSearch.Dispose()
            End If
        End Try
    End Sub
    Private Sub Message_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles F6_Message.Click, TMessage.Click
        Dim strPrompt As String
        Dim strValue As String

        strPrompt = TMessage.Text
        ' InputBox returns an empty string on Cancel, so cancelling clears the message.
        strValue = InputBox("Enter Message:", "Message", strPrompt)

        TMessage.Text = strValue
    End Sub
    Private Sub BTN_Estimate_Netamount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EstNetamountLBL.Click, CommodityCode.Click
        Dim strPrompt As String
        Dim strValue As String
        strPrompt = InputBox("Enter Estimate Amount", "Netamount", EstNetamountLBL.Text)
        ' A blank or cancelled amount exits before the code prompt and leaves both values
        ' unchanged. Non-numeric input is stored as 0 through Val.
        If strPrompt.Replace(" ", "") = "" Then Exit Sub
        EstNetamountLBL.Text = Val(strPrompt)

        ' Cancelling this second prompt clears CommodityCode, because InputBox returns an empty
        ' string.
        strValue = InputBox("Enter Type", "Code", CommodityCode.Text)
        CommodityCode.Text = strValue
    End Sub
End Class
