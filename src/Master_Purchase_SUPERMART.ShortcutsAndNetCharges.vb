' Handles the purchase form's keyboard shortcuts, header pickers and per-voucher net charges. The
' form-level KeyDown maps Ctrl and function keys onto the other handlers, then records this form
' on MAINFORM as the current grid form. Net charges travel as one string held in
' NetchargeLBL.AccessibleDescription: Load_Netcharges builds it from Netcharges_Body,
' BTNNetcharges_Click rebuilds it from the charges dialog, and Save_Netcharges splits it into
' insert statements keyed by TInvoice.Text and then clears it. Fields in a charge are separated by
' a backtick and every charge ends with a tilde. SqlText doubles single quotes in each value
' spliced into SQL text.
Partial Public Class Master_Purchase_SUPERMART
    Inherits System.Windows.Forms.Form

    Private WithEvents TInvoice As System.Windows.Forms.Label
    Private WithEvents TMessage As System.Windows.Forms.Label
    Private WithEvents NetchargeLBL As System.Windows.Forms.Label

    Private Sub Master_Product_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter moves focus like Tab through SendKeys, except when TAB_Enter_By is set or the
            ' focus is in the header (HeaderIn).
            If TAB_Enter_By = False Then
                If Not HeaderIn = True Then : SendKeys.Send("{TAB }") : End If
            End If
        End If
        Dim FLAG_Crtl As Boolean = False
        ' Ctrl state is read from the keyboard itself rather than from e, and each Ctrl shortcut
        ' below tests this one value.
        FLAG_Crtl = My.Computer.Keyboard.CtrlKeyDown
        If e.KeyCode = Keys.U And FLAG_Crtl = True Then 'U
            Dim SEARCH As New Logon_Search
            SEARCH.Tag = "Username"
            If SEARCH.ShowDialog() = Windows.Forms.DialogResult.OK Then
                BTN_Local_UserID.Text = SEARCH.SEARCHTXT.Text
                ' The Tag keeps the Master_User id looked up by the chosen name, while Text shows
                ' the name.
                BTN_Local_UserID.Tag = SingleInteger("select id from Master_User where name='" & SqlText(SEARCH.SEARCHTXT.Text) & "'", False)
            End If
        End If


        If e.KeyCode = Keys.B And FLAG_Crtl = True Then 'B
            Try
                BTNBarcodePrint_Click(sender, e)
            Catch ex As Exception
            End Try
        End If
        If e.KeyCode = Keys.K And FLAG_Crtl = True Then 'K
            Dim SEARCH As New Logon_Search
            SEARCH.Tag = "Companyname"
            If SEARCH.ShowDialog() = Windows.Forms.DialogResult.OK Then
                BTN_Local_CompanyID.Text = SEARCH.SEARCHTXT.Text
                BTN_Local_CompanyID.Tag = SingleInteger("select id from Master_Company where name='" & SqlText(SEARCH.SEARCHTXT.Text) & "'", False)
            End If
        End If
        If e.KeyCode = Keys.S And FLAG_Crtl = True Then 'S
            ' Save and print share BTNSave_Click, and only the Name written onto sender differs
            ' between the two.
            sender.Name = "BTNSave"
            BTNSave_Click(sender, e)
        End If
        ' Print also fires without Ctrl when the key's name matches the PRINTKEY option, compared
        ' case-insensitively; for example, an option of "f12" matches Keys.F12, whose name is
        ' "F12".
        If (e.KeyCode = Keys.P And FLAG_Crtl = True) Or (MAINFORM.GENERAL_OPTIONS_1("PRINTKEY").ToString.ToUpper = e.KeyCode.ToString.ToUpper) Then 'P
            sender.Name = "BTNPrint"
            BTNSave_Click(sender, e)
        End If
        If e.KeyCode = Keys.R And FLAG_Crtl = True Then 'R
            RePrintToolStripButton1_Click(sender, e)
        End If
        ' Ctrl+U and Ctrl+K also land here, so NewSales_Click runs after their pickers as well as
        ' for Ctrl+N.
        If (e.KeyCode = Keys.N Or e.KeyCode = Keys.U Or e.KeyCode = Keys.K) And FLAG_Crtl = True Then
            NewSales_Click(sender, e, True, False)
        End If

        If e.KeyCode = Keys.D And FLAG_Crtl = True Then 'D
            DELETEStripButton1_Click(sender, e)
        End If

        If e.KeyCode = Keys.H And FLAG_Crtl = True Then 'H
            BTNSearch_Click(sender, e, "")
        End If

        If e.KeyCode = Keys.T And FLAG_Crtl = True Then 'T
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
        If e.KeyCode = Keys.F5 Then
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

        ' Runs after every key, shortcut or not. Resetting TAB_Enter_By lets the next Enter send
        ' Tab again.
        MAINFORM.Current_Grid_Form = "PURCHASE"
        MAINFORM.PurchaseFNO = Me.Tag
        TAB_Enter_By = False

    End Sub
    Private Sub BTNNetcharges_Click(sender As Object, e As System.EventArgs)
        ' The dialog is seeded with the voucher number, the sales type and the current charges
        ' string, so earlier entries reappear.
        Dim FRM As New MASTER_NETCHARGES
        FRM.TVNo.Text = TInvoice.Text
        FRM.Tag = Salestype.Text
        FRM.NetchargeLBL.AccessibleDescription = Load_Netcharges()

        If FRM.ShowDialog() = Windows.Forms.DialogResult.OK Then
            NetchargeLBL.AccessibleDescription = ""
            ' Stops one short of RowCount and skips the grid's last row.
            For J As Integer = 0 To FRM.DGV.RowCount - 2
                ' Each row adds nine backtick-separated values and a closing tilde, with the
                ' account taken from the cell's Tag. A row Add / 12 / 50 with blank remarks gives
                ' "Add`12`50``````~".
                NetchargeLBL.AccessibleDescription &= FRM.DGV.Rows(J).Cells("type").Value & "`" _
                                        & FRM.DGV.Rows(J).Cells("Account").Tag & "`" _
                                        & FRM.DGV.Rows(J).Cells("Amount").Value & "`" _
                                        & FRM.DGV.Rows(J).Cells("Remarks1").Value & "`" _
                                        & FRM.DGV.Rows(J).Cells("Remarks2").Value & "`" _
                                        & FRM.DGV.Rows(J).Cells("Remarks3").Value & "`" _
                                        & FRM.DGV.Rows(J).Cells("Remarks4").Value & "`" _
                                        & FRM.DGV.Rows(J).Cells("Remarks5").Value & "`" _
                                        & FRM.DGV.Rows(J).Cells("Remarks5").Value & "~"
            Next
            ' Val turns the dialog's total into a number, and non-numeric text becomes 0. The
            ' total is stored before Summations runs.
            NetchargeLBL.Text = Val(FRM.NetchargeLBL.Text)
            Summations("")
        End If
        FRM.Close()
    End Sub
    Sub Save_Netcharges(acttype As Integer)

        Try
            If NetchargeLBL.AccessibleDescription <> "" Then
                ' Existing rows for the voucher are deleted first, so saving again replaces the
                ' charges instead of adding to them.
                Cmd_Execute("Delete from Netcharges_Body Where VNo='" & SqlText(TInvoice.Text) & "'")
                Dim cmd As String
                cmd = " Insert Into Netcharges_Body(VNo,Contra,Account,Type,Debit,Credit,Amount,Remarks1,Remarks2,Remarks3,Remarks4,Remarks5,Remarks6,Date)"
                Dim msti As String()
                Dim vl As String()


                msti = NetchargeLBL.AccessibleDescription.Split("~")

                Dim i As Integer
                ' The trailing tilde leaves an empty last element after Split, so it is skipped.
                ' For example, "a~b~" splits into three parts and two are inserted.
                For i = 0 To msti.Length - 2
                    Dim mst As String
                    ' The Contra column takes Salestype.Tag for every charge row.
                    mst = " Values ('" & SqlText(TInvoice.Text) & "','" & Salestype.Tag & "'"

                    vl = msti(i).Split("`")
                    mst += ",'" & SqlText(vl(1)) & "','" & SqlText(vl(0)) & "'"
                    ' Picks the Debit or Credit side. In a purchase return, an "add" charge goes
                    ' to Credit and anything else to Debit. Elsewhere, "less" goes to Credit and
                    ' the rest to Debit, so a purchase charge Less/20 gives Debit '0' and Credit
                    ' '20'.
                    If TABLE.ToLower = "purchasereturn" Then
                        If vl(0).ToLower = "add" Then
                            mst += ",'0'"
                            mst += ",'" & SqlText(vl(2)) & "'"
                        Else
                            mst += ",'" & SqlText(vl(2)) & "'"
                            mst += ",'0'"
                        End If
                    Else
                        If vl(0).ToLower = "less" Then
                            mst += ",'0'"
                            mst += ",'" & SqlText(vl(2)) & "'"
                        Else
                            mst += ",'" & SqlText(vl(2)) & "'"
                            mst += ",'0'"
                        End If
                    End If

                    ' Amount repeats the charge value whichever side it was booked on.
                    mst += ",'" & SqlText(vl(2)) & "'"
                    Dim j As Integer
                    ' Every field from the fourth onward is appended in order as the remark
                    ' values.
                    For j = 3 To vl.Length - 1
                        mst += ",'" & SqlText(vl(j)) & "'"
                    Next
                    ' Date is written as yyyy-MM-dd from DateValue, the form's chosen date.
                    mst += ",'" & Format(DateValue, "yyyy-MM-dd") & "'"

                    Dim CMD2 As Boolean = Cmd_Execute(cmd & mst & ")")
                Next
            Else
                ' An empty string means there are no charges, so any stored rows for the voucher
                ' are removed.
                Cmd_Execute("Delete from Netcharges_Body Where VNo='" & SqlText(TInvoice.Text) & "'")
            End If
            ' Cleared after saving so the next voucher starts without charges.
            NetchargeLBL.AccessibleDescription = ""
        Catch ex As Exception

        Finally
        End Try


    End Sub
    Function Load_Netcharges() As String
        Dim LoadString As String = ""
        Try
            Dim DT As New DataTable
            ' Rows for the current voucher are read in the same field order that Save_Netcharges
            ' parses: type, account, amount, then the remarks.
            DT = Get_Datatable("Select Type,Account,Amount,Remarks1,Remarks2,Remarks3,Remarks4,Remarks5,Remarks6 From Netcharges_Body Where Vno='" & SqlText(TInvoice.Text) & "'")
            For i As Integer = 0 To DT.Rows.Count - 1
                For J As Integer = 0 To DT.Columns.Count - 1
                    ' Every column value is followed by a backtick, and every row then ends with a
                    ' tilde.
                    LoadString &= DT.Rows(i)(J) & "`"
                Next
                LoadString += "~"
            Next
            ' With no stored rows, the in-memory string is returned instead, so charges entered
            ' but not yet saved survive reopening the dialog.
            If DT.Rows.Count = 0 Then : Return NetchargeLBL.AccessibleDescription : End If
        Catch ex As Exception
        Finally
        End Try
        ' If the query throws, whatever was built so far is returned, which may be empty.
        Return LoadString

    End Function
    Private Sub TInvoice_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            Dim VNO_STRING As String
            ' Manual voucher numbering applies only when the PURCHASE_MANUAL_VNO option is 1 and
            ' the table is PURCHASE.
            If MAINFORM.GENERAL_OPTIONS_1("PURCHASE_MANUAL_VNO") = 1 And TABLE = "PURCHASE" Then
                ' A voucher number that already exists in the header table is rejected and focus
                ' stays in the box.
                If SingleString("SELECT COUNT(*) FROM " & TABLE & "_HEADER WHERE VNO='" & SqlText(TInvoice.Text) & "'") > 0 Then
                    MsgBox("ALREADY EXIST") : TInvoice.Focus() : Exit Sub
                End If
                Try
                    If TInvoice.Text.Length > 1 Then
                        ' A trailing hyphen marks a prefix to complete. The next number is the
                        ' prefix plus the largest numeric remainder plus one, so "PB-" with PB-7
                        ' and PB-12 stored becomes "PB-13". Length above 1 ensures something comes
                        ' before the hyphen.
                        If TInvoice.Text.Substring(TInvoice.Text.Length - 1) = "-" Then
                            VNO_STRING = SingleString("SELECT '" & SqlText(TInvoice.Text) & "'+CONVERT(NVARCHAR(50),MAX(CONVERT(BIGINT,REPLACE(VNO,'" & SqlText(TInvoice.Text) & "','')))+1) FROM " & TABLE & "_HEADER WHERE VNO LIKE '" & SqlText(TInvoice.Text) & "%'")
                            ' If the lookup returns empty text, or the conversion throws, the
                            ' typed text is kept.
                            If Not VNO_STRING = "" Then : TInvoice.Text = VNO_STRING : End If
                        End If
                    End If
                Catch ex As Exception

                End Try
                If TInvoice.Text = "" Then : TInvoice.Focus() : End If
            End If
        End If
    End Sub
    Private Sub BTN_Refresh_Click(sender As Object, e As System.EventArgs) Handles BTN_Refresh.Click
        Template()
    End Sub
    Private Sub BTNSearch_Click(sender As Object, e As System.EventArgs, Optional Search As String = "")
        ' Searching is refused unless the grid has exactly one row.
        If Not PGrid.RowCount = 1 Then : MsgBox("Please Cancel/Save Records...") : Exit Sub : End If
        Using frm As New frmSearchdialog
            frm.Table_Name = TABLE & "_HEADER"
            frm.Tag = "PURCHASE_BILL_SEARCH"
            ' The search dialog is limited to bills on the form's current DateValue.
            frm.AccessibleDescription = " AND DATE='" & Format(DateValue, "yyyy-MM-dd") & "'"
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' A blank entry, or a VNO not found in the header table, exits without loading
                ' anything.
                If frm.SEARCHTXT.Text.ToString.Replace(" ", "") <> "" Then
                    If SingleInteger("Select Count(*) from " & TABLE & "_HEADER WHERE VNO='" & SqlText(frm.SEARCHTXT.Text) & "'", False) = 0 Then
                        Exit Sub
                    End If
                Else
                    Exit Sub
                End If
                ' AccessibleName and AccessibleDescription carry the VIEW mode and the chosen VNO
                ' into Goto_Edit. AccessibleName is cleared afterwards.
                Me.AccessibleName = "VIEW"
                Mode = "VIEW"
                Me.AccessibleDescription = frm.SEARCHTXT.Text
                Goto_Edit(sender, e)
                Me.AccessibleName = ""
            End If
        End Using
    End Sub
    Private Sub PGrid_MouseEnter(sender As Object, e As System.EventArgs) Handles PGrid.MouseEnter
        ' Entering the grid clears HeaderIn, so Enter in KeyDown again moves focus like Tab.
        HeaderIn = False
        MAINFORM.Current_Grid_Form = "PURCHASE"
        MAINFORM.PurchaseFNO = Me.Tag
    End Sub
    Private Sub BTNBarcodePrint_Click(sender As Object, e As System.EventArgs) Handles BTNBarcodePrint.Click
        Using frm As New BARCODE_PRINT
            Try
                ' The packing date is passed in two formats, one with a four-digit year and one
                ' with a two-digit year.
                frm.Packingdate = Format(DateValue, "dd/MM/yyyy")
                frm.Pkdate = Format(DateValue, "dd/MM/yy")
            Catch ex As Exception

            End Try

            ' The dialog receives the purchase grid itself, so every line is offered for printing.
            frm.DGV = PGrid
            frm.Text = Salestype.Text
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            End If
        End Using
    End Sub
    Private Sub BTNSingleLineBarcodePrint_Click(sender As Object, e As System.EventArgs)
        Try
            Using frm As New BARCODE_PRINT
                Try
                    frm.Packingdate = Format(DateValue, "dd/MM/yyyy")
                    frm.Pkdate = Format(DateValue, "dd/MM/yy")
                Catch ex As Exception

                End Try
                Dim RowIndex As Integer
                ' Only the current row is copied. With no current row, the exception is absorbed
                ' by the outer Try.
                RowIndex = PGrid.CurrentRow.Index
                frm.DGV.DataSource = Nothing
                frm.DGV.AllowUserToAddRows = True
                For j As Integer = 0 To PGrid.Columns.Count - 1
                    ' The dialog's grid gets columns named after PGrid's, and values are then
                    ' copied by column index into its single new row.
                    frm.DGV.Columns.Add(PGrid.Columns(j).Name, PGrid.Columns(j).Name)
                Next
                frm.DGV.Rows.Add()
                For j As Integer = 0 To PGrid.Columns.Count - 1
                    frm.DGV.Rows(0).Cells(j).Value = PGrid.Rows(RowIndex).Cells(j).Value
                Next

                frm.Text = Salestype.Text
                If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                End If
            End Using
        Catch ex As Exception

        End Try
    End Sub
    Private Sub PGrid_UserDeletingRow(sender As Object, e As System.Windows.Forms.DataGridViewRowCancelEventArgs) Handles PGrid.UserDeletingRow
        ' Answering No cancels the row deletion.
        If MsgBox("Confirm To Delete This Row?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then : e.Cancel = True
        End If

    End Sub
    Private Sub Master_Purchase_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        PGrid.Focus()
    End Sub
    Private Sub EditProduct_Click(sender As Object, e As System.EventArgs) Handles EditProduct.Click, EditBatch.Click
        Dim S As String

        Try

            ' Nothing is edited on the new-entry row, and an exception here (no current row) also
            ' exits.
            If PGrid.NewRowIndex = PGrid.CurrentRow.Index Then : Exit Sub : End If
        Catch ex As Exception
            Exit Sub
        End Try
        ' One handler serves both menu items and tells them apart by the sender's Name.
        S = sender.Name
        If S = "EditProduct" Then
            Goto_Info("EditProduct", PGrid.CurrentRow.Cells("Product").Value, Val(BTN_Local_UserID.Tag), 0)
        ElseIf S = "EditBatch" Then
            Goto_Info("EditBatch", PGrid.CurrentRow.Cells("BatchNo").Value, Val(BTN_Local_UserID.Tag), Val(PGrid.CurrentRow.Cells("BatchNo").Tag))
            ' After the batch edit, the row is passed to Grid_Row_BatchAdd_Only with the batch Tag
            ' and the row's quantity.
            Grid_Row_BatchAdd_Only(PGrid.CurrentRow.Cells("BatchNo").Tag, "Grid", Val(PGrid.CurrentRow.Cells("Quantity").Value))
        End If

    End Sub
    Private Sub TDate_Click(sender As Object, e As System.EventArgs) Handles TDate.Click
        ' ADMIN users may always change the date. When SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER is
        ' 1, other users are stopped unless ALLOW_OFFICE_DATE_CHANGE is 1 and the user type is
        ' OFFICE.
        If Not MAINFORM.Usertype.Caption = "ADMIN" Then
            If MAINFORM.GENERAL_OPTIONS_1("SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER") = 1 Then
                If MAINFORM.GENERAL_OPTIONS_1("ALLOW_OFFICE_DATE_CHANGE") = 1 And MAINFORM.Usertype.Caption = "OFFICE" Then
                Else : Exit Sub
                End If
            End If
        End If
        Dim frm As New DATESEARCH
        Try

            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' TDate shows a long display format, while DateValue keeps the date used for
                ' saving charges and filtering searches.
                TDate.Text = Format(frm.MCalender.SelectionStart.Date, "dddd,  dd , MMMM,  yyyy")
                DateValue = frm.MCalender.SelectionStart.Date
            End If
        Finally
            If Not frm Is Nothing Then : frm.Dispose()

            End If
        End Try
    End Sub
    Private Sub TAccount_Click(sender As Object, e As System.EventArgs) Handles TAccount.Click, LAccount.Click
        Using frm As New frmSearchdialog
            frm.Tag = "ACCOUNT"
            frm.Text = "SUPPLIER"
            ' The picker is limited to accounts of type 4, shown as SUPPLIER.
            frm.AccessibleDescription = " AND accounttype IN (4)"

            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' A name with no account id opens EDIT_ACCOUNT to create the supplier. Otherwise
                ' the name and its id are put on TAccount.
                If SingleInteger("Select Id from Master_Account Where Name='" & SqlText(frm.SEARCHTXT.Text) & "'", False) = 0 Then
                    EDIT_ACCOUNT(TAccount, 0, "SUPPLIER", 4, frm.SEARCHTXT.Text, "")
                Else
                    TAccount.Text = frm.SEARCHTXT.Text
                    TAccount.Tag = SingleInteger("Select Id from Master_Account Where Name='" & SqlText(frm.SEARCHTXT.Text) & "'", False)

                End If
                ' Full name, address and city are fetched by the id in TAccount.Tag and shown one
                ' per line.
                LAcccountinformation.Text = SingleString("Select FullName from Master_Account Where ID='" & TAccount.Tag & "'") & vbCrLf
                LAcccountinformation.Text += SingleString("Select Address1 from Master_Account Where ID='" & TAccount.Tag & "'") & vbCrLf
                LAcccountinformation.Text += SingleString("Select City from Master_Account Where ID='" & TAccount.Tag & "'") & vbCrLf
            End If

        End Using
    End Sub

    Private Sub Message_Click(sender As Object, e As System.EventArgs)
        Dim VNO_STRING As String
        Dim Default_String As String
        Default_String = TMessage.Text
        ' InputBox returns an empty string on Cancel, so cancelling clears the message.
        VNO_STRING = InputBox("Enter Message:", Title:="Message", DefaultResponse:=Default_String)
        TMessage.Text = VNO_STRING
    End Sub

    Private Shared Function SqlText(Value As String) As String
        ' Appending "" turns Nothing into an empty string before quotes are doubled, so it's
        ' becomes it''s.
        Return (Value & "").Replace("'", "''")
    End Function
End Class
