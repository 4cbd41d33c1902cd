' Runs a purchase voucher form's net charges, voucher-number entry, search, barcode printing, row
' deletion, company switching and date picking. Net charges live as one string in
' NetchargeLBL.AccessibleDescription: records end with "~" and fields are split by "`" in the
' order type, account, amount, then six remarks. Save_Netcharges turns that string into
' Netcharges_Body rows keyed by TInvoice.Text, and Load_Netcharges rebuilds the same string from
' those rows. Most methods read shared form state (TABLE, DateValue, TAccount.Tag, TInvoice.Text)
' and build SQL by concatenation, doubling quotes through SqlText.
Imports DevExpress.XtraEditors.Repository

Imports System.Drawing.Printing

Partial Public Class MASTER_PURCHASE_GST_NEW
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Doubling each single quote lets the value sit inside a quoted SQL literal; Convert.ToString
    ''' turns Nothing into an empty string, so null tags give ''.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As Object) As String
        Return Convert.ToString(value).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Works only when TABLE is "purchasereturn" in any case: it returns the chosen adjustment
    ''' voucher's VNo on OK, "" on cancel or for other tables, and "xxx" when the account's
    ''' AccountType is 1.
    ''' </summary>
    Function Sales_Return(ByVal VNO As String, ByVal AMOUNT As Decimal) As String
        If TABLE.ToLower = "purchasereturn" Then
            Dim returnstring As String = ""

            ' The "xxx" result lets callers tell this account-type case apart from "", which means
            ' no adjustment was picked.
            If General_Class.SingleInteger("Select AccountType from Master_Account Where id='" & TAccount.Tag & "'", False) = 1 Then Return "xxx"
            Using SFORM As New MASTER_RETURNADJUSTMENTS
                SFORM.TVNo.Text = VNO
                SFORM.TBILLAMOUNT.Text = AMOUNT
                SFORM.PARTICULAR = "PURCHASE"
                SFORM.MODES = "DEBIT"
                SFORM.Tag = Val(TAccount.Tag)
                If SFORM.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' The dialog's grid is read after ShowDialog returns, so the VNo comes from
                    ' whichever row was current when it closed.
                    returnstring = SFORM.PGrid.CurrentRow.Cells("VNo").Value
                End If
            End Using
            Return returnstring
        End If

        Return ""
    End Function
    ''' <summary>
    ''' Rows for the voucher are always deleted first and then reinserted, so saving again replaces
    ''' the earlier charges instead of adding to them; an empty description leaves the voucher with
    ''' no charges.
    ''' </summary>
    Sub Save_Netcharges(ByVal acttype As Integer)
        Try
            If NetchargeLBL.AccessibleDescription <> "" Then
                Cmd_Execute("Delete from Netcharges_Body Where VNo='" & SqlText(TInvoice.Text) & "'")
                Dim Mquery As String
                Dim Values As String
                Dim QS() As String
                Dim Detail() As String

                Mquery = " Insert Into Netcharges_Body(VNo,Contra,Account,Type,Debit,Credit,Amount,Remarks1,Remarks2,Remarks3,Remarks4,Remarks5,Remarks6,Date)"
                ' Each record ends with "~", so Split yields one empty last item, which the loop
                ' skips by stopping at Length - 2; "a`..~b`..~" gives three items and two inserts.
                Detail = NetchargeLBL.AccessibleDescription.Split(New Char() {"~"c})
                For i = 0 To Detail.Length - 2
                    Values = " Values ('" & SqlText(TInvoice.Text) & "','" & SqlText(Salestype.Tag) & "'"
                    ' A record needs at least nine fields (indexes 0 to 8); a shorter one throws,
                    ' the empty Catch stops the loop, and rows already inserted stay.
                    QS = Detail(i).Split(New Char() {"`"c})

                    Values += ",'" & SqlText(QS(1)) & "','" & SqlText(QS(0)) & "'"

                    ' The sign rule flips with the table: in a purchase return "add" goes to
                    ' Credit, while in other tables "less" does; e.g. a purchase record
                    ' "less`X`50" stores Debit 0, Credit 50.
                    If TABLE.ToLower = "purchasereturn" Then
                        If QS(0).ToLower = "add" Then
                            Values += ",'0'"
                            Values += ",'" & SqlText(QS(2)) & "'"
                        Else
                            Values += ",'" & SqlText(QS(2)) & "'"
                            Values += ",'0'"
                        End If
                    Else
                        If QS(0).ToLower = "less" Then
                            Values += ",'0'"
                            Values += ",'" & SqlText(QS(2)) & "'"
                        Else
                            Values += ",'" & SqlText(QS(2)) & "'"
                            Values += ",'0'"
                        End If
                    End If
                    ' Amount always holds the unsigned value whichever side it was posted to.
                    Values += ",'" & SqlText(QS(2)) & "'"
                    For Index As Integer = 3 To 8
                        Values += ",'" & QS(Index).Replace("'", "''") & "'"
                    Next
                    ' Every charge row takes the form's DateValue, not the current date.
                    Values += ",'" & Format(DateValue, "yyyy-MM-dd") & "'"
                    Dim FLAG As Boolean = Cmd_Execute(Mquery & Values & ")")
                Next
            Else
                Cmd_Execute("Delete from Netcharges_Body Where VNo='" & SqlText(TInvoice.Text) & "'")
            End If
        Catch ex As Exception

        Finally

        End Try
    End Sub
    ''' <summary>
    ''' Columns are selected in the same order Save_Netcharges reads them (type, account, amount,
    ''' remarks 1-6), so the rebuilt string can be saved again unchanged. Each field gets a trailing
    ''' "`" and each row a trailing "~".
    ''' </summary>
    Function Load_Netcharges() As String
        Dim netchargestring As String = ""
        Try
            Dim Dt1 As New DataTable
            Dt1 = Get_Datatable("Select Type,Account,Amount,Remarks1,Remarks2,Remarks3,Remarks4,Remarks5,Remarks6 From Netcharges_Body Where Vno='" & SqlText(TInvoice.Text) & "'")
            For Rows As Integer = 0 To Dt1.Rows.Count - 1
                For Columns As Integer = 0 To Dt1.Columns.Count - 1
                    netchargestring += Dt1.Rows(Rows).Item(Columns) & "`"
                Next
                netchargestring += "~"
            Next
            ' With no saved rows the label's current string is returned, so charges entered but
            ' not yet saved are kept.
            If Dt1.Rows.Count = 0 Then
                Return NetchargeLBL.AccessibleDescription
            End If

        Catch ex As Exception

        Finally

        End Try
        Return netchargestring
    End Function
    ''' <summary>
    ''' On Enter, only when the PURCHASE_MANUAL_VNO option is 1 and TABLE is exactly "PURCHASE"
    ''' (case-sensitive here), a typed voucher number is checked and may be completed.
    ''' </summary>
    Private Sub TInvoice_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TInvoice.KeyDown
        If e.KeyCode = Keys.Enter Then

            If MAINFORM.GENERAL_OPTIONS_1.Item("PURCHASE_MANUAL_VNO") = 1 And TABLE = "PURCHASE" Then
                ' A number already in the header table is rejected and focus stays in the box.
                If SingleString("SELECT COUNT(*) FROM " + TABLE + "_HEADER WHERE VNO='" + TInvoice.Text.Replace("'", "''") + "'") > 0 Then
                    MsgBox("ALREADY EXIST")
                    TInvoice.Focus()
                    Exit Sub
                End If
                Dim ResValue As String
                Try
                    If TInvoice.Text.Length > 1 Then
                        ' Text ending in "-" is taken as a prefix and the next number after it is
                        ' found; with PB-7 and PB-12 stored, "PB-" becomes "PB-13". A suffix that
                        ' is not numeric makes the query fail, and the empty Catch leaves the text
                        ' as typed.
                        If TInvoice.Text.Substring(TInvoice.Text.Length - 1) = "-" Then
                            ResValue = SingleString("SELECT '" + TInvoice.Text.Replace("'", "''") + "'+CONVERT(NVARCHAR(50),MAX(CONVERT(BIGINT,REPLACE(VNO,'" + TInvoice.Text.Replace("'", "''") + "','')))+1) FROM " + TABLE + "_HEADER WHERE VNO LIKE '" + TInvoice.Text.Replace("'", "''") + "%'")
                            ' An empty result leaves the typed prefix unchanged.
                            If ResValue <> "" Then
                                TInvoice.Text = ResValue
                            End If
                        End If
                    End If
                Catch ex As Exception

                End Try
                If TInvoice.Text = "" Then
                    TInvoice.Focus()
                    Exit Sub
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Setting AccessibleName to "NEW" and clearing AccessibleDescription before Master_Sales_Load
    ''' makes the load start a fresh voucher.
    ''' </summary>
    Private Sub BTN_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Refresh.Click
        Me.AccessibleDescription = "" '  this refers the flag of the next vouchertype
        Me.AccessibleName = "NEW"  ' Form Current Mode

        EditMode = "NEW"
        Master_Sales_Load(sender, e)

    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it runs only when called directly. It refuses to search unless the
    ''' grid has exactly one row.
    ''' </summary>
    Private Sub BTNSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs, Optional ByVal Search As String = "")
        If PGrid.RowCount <> 1 Then
            MsgBox("Please Cancel/Save Records...")
            Exit Sub
        End If

        Using SEARCHFORM As New frmSearchdialog

            SEARCHFORM.Table_Name = TABLE + "_HEADER"
            SEARCHFORM.Tag = "INVOICE"

            ' Filters are added to AccessibleDescription as extra SQL conditions: the form's date
            ' when DATESEARCH is 1, and the user's id for non-admins when user-wise search covers
            ' purchase.
            If MAINFORM.GENERAL_OPTIONS_1.Item("DATESEARCH") = 1 Then SEARCHFORM.AccessibleDescription = " AND DATE='" & Format(DateValue, "yyyy-MM-dd") & "'"
            Dim QRYSTR As String
            QRYSTR = ""
            If USER_WISE_SEARCH.ToUpper.Contains("PURCHASE_") Then
                If MAINFORM.Usertype.Caption <> "ADMIN" Then
                    QRYSTR = "  And Username='" & Val(MAINFORM.Username.Tag) & "'"
                End If
            End If
            SEARCHFORM.AccessibleDescription += QRYSTR
            If SEARCHFORM.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The chosen number is checked again against the header table before loading, so a
                ' number with no header row is ignored.
                If General_Class.SingleInteger("Select count(*) from " & TABLE & "_header where vno='" + SEARCHFORM.SEARCHTXT.Text.Replace("'", "''") + "'", False) <> 0 Then 'Checking Again To Avoid Same Billnumber For Different Transaction
                    Me.AccessibleName = "VIEW"
                    Mode = "VIEW"
                    ' Goto_Edit reads the voucher number from AccessibleDescription with "*"
                    ' removed and sees AccessibleName "VIEW", which is cleared once it returns.
                    Me.AccessibleDescription = SEARCHFORM.SEARCHTXT.Text.ToString.Replace("*", "")
                    Goto_Edit(sender, e)
                    Me.AccessibleName = ""
                End If
            End If
        End Using
    End Sub
    ''' <summary>
    ''' Tells MAINFORM that this purchase form's grid is active, storing the form's Tag as
    ''' PurchaseFNO.
    ''' </summary>
    Private Sub PGrid_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PGrid.MouseEnter
        HeaderIn = False
        MAINFORM.Current_Grid_Form = "PURCHASE"
        MAINFORM.PurchaseFNO = Tag
    End Sub

    Private Sub BTNBarcodePrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNBarcodePrint.Click

        Using ENTRY As New BARCODE_PRINT
            Try
                ' The dialog gets the voucher date in three formats plus a date three months
                ' later. An error here skips the remaining assignments, but the dialog still
                ' opens.
                ENTRY.Packingdate = Format(DateValue, "dd-MM-yyyy")
                ENTRY.Pkdate = Format(DateValue, "dd-MM-yy")
                ENTRY.Pdate = Format(DateValue, "ddMMyy")
                Try
                    ENTRY.EXPDATE3M = Format(DateValue.AddMonths(3), "dd-MM-yyyy")
                Catch ex As Exception

                End Try

                ' The supplier is the account in TAccount, so its short name goes on the labels.
                ENTRY.Supcode = SingleString("Select shortname from Master_account where id='" & TAccount.Tag & "'") ' TACCOUNT = Supplier

            Catch ex As Exception

            End Try
            ' The whole purchase grid is passed, so every line is available for printing.
            ENTRY.DGV = PGrid
            ENTRY.Text = Salestype.Text
            ENTRY.TITLELabel.Text = Salestype.Text

            If ENTRY.ShowDialog = Windows.Forms.DialogResult.OK Then

            End If
        End Using

    End Sub
    ''' <summary>
    ''' Same as the full barcode print, but only the current row is copied into a grid built inside
    ''' the dialog.
    ''' </summary>
    Private Sub BTNSingleLineBarcodePrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_SinglelineBarcode.Click
        Try

            Using ENTRY As New BARCODE_PRINT
                Try
                    ENTRY.Packingdate = Format(DateValue, "dd-MM-yyyy")
                    ENTRY.Pkdate = Format(DateValue, "dd-MM-yy")
                    ENTRY.Pdate = Format(DateValue, "ddMMyy")
                    Try
                        ENTRY.EXPDATE3M = Format(DateValue.AddMonths(3), "dd-MM-yyyy")
                    Catch ex As Exception

                    End Try

                    ENTRY.Supcode = SingleString("Select shortname from Master_account where id='" & TAccount.Tag & "'") ' TACCOUNT = Supplier

                Catch ex As Exception

                End Try
                Dim Row As Integer
                Row = PGrid.CurrentRow.Index
                ' DataSource is cleared so that Columns.Add and Rows.Add are allowed on the
                ' dialog's grid.
                ENTRY.DGV.DataSource = Nothing
                ENTRY.DGV.AllowUserToAddRows = True
                For index = 0 To PGrid.Columns.Count - 1
                    ENTRY.DGV.Columns.Add(PGrid.Columns(index).Name, PGrid.Columns(index).Name)
                Next
                ENTRY.DGV.Rows.Add()

                ' Values are copied by index, which works because columns were just added in
                ' PGrid's order.
                For index = 0 To PGrid.Columns.Count - 1
                    ENTRY.DGV.Rows(0).Cells(index).Value = PGrid.Rows(Row).Cells(index).Value
                Next
                ENTRY.Text = Salestype.Text
                ENTRY.TITLELabel.Text = Salestype.Text
                If ENTRY.ShowDialog = Windows.Forms.DialogResult.OK Then

                End If
            End Using
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Cancelling keeps the row. When deletion is confirmed, a non-zero ID (a row already saved) is
    ''' queued in DeleteAL, so unsaved rows leave nothing to delete in the database.
    ''' </summary>
    Private Sub PGrid_UserDeletingRow(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowCancelEventArgs) Handles PGrid.UserDeletingRow
        If MsgBox("Confirm To Delete This Row?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            e.Cancel = True
            Exit Sub
        Else
            Try
                Dim RowId As Integer
                RowId = PGrid.Rows(e.Row.Index).Cells(ID.Name).Value
                If Val(RowId) <> 0 Then DeleteAL.Add(RowId)
            Catch ex As Exception

            End Try
        End If
    End Sub
    Private Sub Master_Purchase_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        PGrid.Focus()
    End Sub
    ''' <summary>
    ''' Serves both menu items and branches on sender.Name. It does nothing on the grid's new row,
    ''' or when there is no current row and the check throws.
    ''' </summary>
    Private Sub EditProduct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditProduct.Click, EditBatch.Click
        Try
            If PGrid.NewRowIndex = PGrid.CurrentRow.Index Then
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try
        Dim flagStr As String
        flagStr = sender.Name
        If flagStr = "EditProduct" Then
            General_Class.Goto_Info("EditProduct", PGrid.CurrentRow.Cells("Product").Value, Val(BTN_Local_UserID.Tag), 0)
        ElseIf flagStr = "EditBatch" Then
            Try
                ' A row whose Tag is 0 has no batch to edit. After editing, the batch is shown
                ' again for the row's quantity.
                If Val(PGrid.CurrentRow.Tag) = 0 Then Exit Sub
                General_Class.Goto_Info("EditBatch", PGrid.CurrentRow.Cells("BatchNo").Value, Val(BTN_Local_UserID.Tag), 0)
                Dim QTY As Decimal = Val(PGrid.CurrentRow.Cells("Quantity").Value)
                'Showing the batch
                Grid_Row_BatchAdd_Only(PGrid.CurrentRow.Cells("BatchNo").Tag, "Grid", QTY)
            Catch ex As Exception

            End Try

        End If
    End Sub

    ''' <summary>
    ''' Clearing CList first lets this run again without listing names twice.
    ''' </summary>
    Sub LoadCompany()
        Try
            Dim Dtr As New DataTable
            CList.Clear()
            Dtr = Get_Datatable("Select Name from Master_Company")
            For index As Integer = 0 To Dtr.Rows.Count - 1
                CList.Add(Dtr.Rows(index).Item(0))
            Next
        Catch ex As Exception

        End Try
    End Sub
    Sub Change_Company()
        ' Switching happens only on a voucher with VNoId 0 that is not an estimate. If the current
        ' name is not in CList, IndexOf gives -1 and the search starts at the first entry.
        If VNoId = 0 And Not Me.AccessibleName = "ESTIMATED" Then
            Try

                Dim CName As String = ""
                ' The first company after the current one in the list whose name differs is chosen,
                ' wrapping round, so with A, B and C the order is A, B, C, A.
                Dim startIndex As Integer = CList.IndexOf(MAINFORM.CompanyName.Caption) + 1
                For index As Integer = 0 To CList.Count - 1
                    CName = MAINFORM.CompanyName.Caption
                    If CName <> CList.Item((startIndex + index) Mod CList.Count) Then

                        MAINFORM.CompanyName.Caption = CList.Item((startIndex + index) Mod CList.Count)
                        CName = MAINFORM.CompanyName.Caption
                        Exit For
                    End If
                Next
                ' After the switch, the company id, the voucher prefix and a fresh invoice number
                ' are all taken again, so the number matches the new company.
                MAINFORM.CompanyName.Tag = SingleInteger("Select id from master_company where Name='" + SqlText(MAINFORM.CompanyName.Caption) + "'", False)
                TInvoice.Tag = SingleString("select Defaultprefix from settings_voucherprefix Where formname='" & Salestype.Text & "'")
                TInvoice.Text = InvoiceID(Salestype.Text, TABLE + "_Header", Val(MAINFORM.Username.Tag), "", Val(TAccount.Tag), Format(DateValue, "dd/MM/yy"), TInvoice.Tag)
            Catch ex As Exception

            End Try
        End If
    End Sub
    Private Sub TDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TDate.Click
        ' Non-admins cannot change the date when SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER is 1.
        If MAINFORM.Usertype.Caption <> "ADMIN" Then
            If MAINFORM.GENERAL_OPTIONS_1.Item("SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER") = 1 Then Exit Sub
        End If

        Using DATECALID As New frmMonthCalender
            If DATECALID.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Me.TDate.Text = Format(DATECALID.MCalender.SelectionStart.Date, "dddd,  dd , MMMM,  yyyy")
                ' DateValue is the value that saving, searching and barcode printing read; the
                ' label text is only for display.
                Me.DateValue = DATECALID.MCalender.SelectionStart.Date
            End If
        End Using
    End Sub

End Class
