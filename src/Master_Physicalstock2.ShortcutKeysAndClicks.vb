' Keyboard shortcuts and click handlers for a stock entry form: the KeyDown handler maps Enter,
' Ctrl+letter and function keys onto the form's button and label handlers. The other handlers open
' search, date, account, message, barcode and grid-layout dialogs and write the chosen values back
' into controls, keeping looked-up database IDs in the controls' Tag properties. Load_Netcharges
' flattens the net charge rows for the current invoice number into one delimited string. The key
' and mouse-enter handlers both record this form in MAINFORM as the current inventory grid form,
' and the key handler clears TAB_Enter_By after each press.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Partial Public Class Master_Physicalstock2
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' The key checks are separate Ifs rather than an ElseIf chain, so one key press can run more
    ''' than one action. Ctrl+U and Ctrl+K first pick a user or company and then also reach the
    ''' Ctrl+N branch further down.
    ''' </summary>
    Private Sub Master_Product_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter is turned into a Tab to move focus onward unless TAB_Enter_By or HeaderIn is
            ' set. TAB_Enter_By is reset at the end of every key press, so it only suppresses this
            ' for one key.
            If TAB_Enter_By = False Then
                If HeaderIn = False Then SendKeys.Send("{TAB }")
            End If
        End If
        Dim CTRLDOWN As Boolean = False
        CTRLDOWN = My.Computer.Keyboard.CtrlKeyDown
        If e.KeyCode = Keys.U And CTRLDOWN = True Then
            Using FORM As New Logon_Search
                FORM.Tag = "Username"
                If FORM.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    BTN_Local_UserID.Text = FORM.SEARCHTXT.Text
                    ' Single quotes are doubled so a name with an apostrophe still matches in the
                    ' SQL literal, e.g. O'Neil becomes O''Neil. The Tag keeps the id that matches
                    ' the chosen name.
                    BTN_Local_UserID.Tag = General_Class.SingleInteger("select id from Master_User where name='" & Replace(FORM.SEARCHTXT.Text, "'", "''") & "'", False)
                End If
            End Using
        End If
        If e.KeyCode = Keys.K And CTRLDOWN = True Then
            Using FORM As New Logon_Search
                FORM.Tag = "Companyname"
                If FORM.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    BTN_Local_CompanyID.Text = FORM.SEARCHTXT.Text
                    BTN_Local_CompanyID.Tag = General_Class.SingleInteger("select id from Master_Company where name='" & Replace(FORM.SEARCHTXT.Text, "'", "''") & "'", False)
                End If
            End Using
        End If
        If e.KeyCode = Keys.S And CTRLDOWN = True Then
            ' BTNSave_Click serves both save and print and is told which one through the sender's
            ' Name. Here the sender is the form itself, whose Name is set.
            sender.Name = "BTNSave"
            BTNSave_Click(sender, e)
        End If
        ' Print fires on Ctrl+P or when the key's name equals the PRINTKEY option, compared
        ' case-insensitively; e.g. an option of "f12" matches Keys.F12, whose ToString is "F12".
        If (e.KeyCode = Keys.P And CTRLDOWN = True) Or MAINFORM.GENERAL_OPTIONS_1("PRINTKEY").ToString.ToUpper = e.KeyCode.ToString.ToUpper Then
            sender.Name = "BTNPrint"
            BTNSave_Click(sender, e)
        End If

        If e.KeyCode = Keys.R And CTRLDOWN = True Then
            RePrintToolStripButton1_Click(sender, e)
        End If
        ' Ctrl+N, Ctrl+U and Ctrl+K all start a new entry through NewSales_Click. For U and K this
        ' runs after the user or company dialog above has closed.
        If (e.KeyCode = Keys.N Or e.KeyCode = Keys.U Or e.KeyCode = Keys.K) And CTRLDOWN = True Then
            NewSales_Click(sender, e, True, False)
        End If
        If e.KeyCode = Keys.D And CTRLDOWN = True Then
            DELETEStripButton1_Click(sender, e)
        End If
        If e.KeyCode = Keys.H And CTRLDOWN = True Then
            BTNSearch_Click(sender, e)
        End If
        If e.KeyCode = Keys.T And CTRLDOWN = True Then
            SaveTemplate_Click(sender, e)
        End If
        If e.KeyCode = Keys.F1 Then
            TAccount_Click(sender, e)
        End If
        If e.KeyCode = Keys.F9 Then
            TDate_Click(sender, e)
        End If
        If e.KeyCode = Keys.F6 Then
            Message_Click(sender, e)
        End If
        ' Runs after every key, whether or not any shortcut matched, and records this form's Tag
        ' in MAINFORM as the current inventory form.
        MAINFORM.Current_Grid_Form = "INVENTORY"
        MAINFORM.InventoryFNO = Me.Tag
        TAB_Enter_By = False
    End Sub
    Function Load_Netcharges() As String
        Dim LineString As String = ""
        Try
            Dim DTNETCHARGE_Body As New DataTable
            ' Each field is followed by a backtick, including the last one, and each row ends with
            ' "~". Two rows of nine fields give 18 backticks and 2 tildes. An error is passed on
            ' to the caller.
            DTNETCHARGE_Body = General_Class.Get_Datatable("Select Type,Account,Amount,Remarks1,Remarks2,Remarks3,Remarks4,Remarks5,Remarks6 From Netcharges_Body Where Vno='" & Replace(TInvoice.Text, "'", "''") & "'")
            ' With no matching rows the loops do nothing and an empty string is returned.
            For q As Integer = 0 To DTNETCHARGE_Body.Rows.Count - 1
                For j As Integer = 0 To DTNETCHARGE_Body.Columns.Count - 1
                    LineString &= DTNETCHARGE_Body.Rows(q).Item(j) & "`"
                Next
                LineString += "~"
            Next
        Catch ex As Exception
            Throw
        End Try

        Return LineString
    End Function
    Private Sub BTN_Refresh_Click(sender As Object, e As EventArgs) Handles BTN_Refresh.Click

        Master_Sales_Load(sender, e)

    End Sub
    Private Sub BTNSearch_Click(sender As Object, e As EventArgs, Optional Search As String = "") Handles BTNSearch.Click
        ' Search only runs when the grid has exactly one row; otherwise the user is told to cancel
        ' or save first.
        If PGrid.RowCount <> 1 Then MsgBox("Please Cancel/Save Records...") : Exit Sub
        Using FORM As New frmSearchdialog
            FORM.Table_Name = TABLE & "_HEADER"
            FORM.Tag = "INVOICE"
            ' Appended to the search filter so that results are limited to the form's DateValue,
            ' formatted month/day/year.
            FORM.AccessibleDescription = " AND DATE='" & Format(DateValue, "MM/dd/yyyy") & "'"
            If FORM.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Goto_Edit receives the view mode through AccessibleName and Mode, and the chosen
                ' invoice through AccessibleDescription. AccessibleName is cleared again once it
                ' returns.
                AccessibleName = "VIEW"
                Mode = "VIEW"
                AccessibleDescription = FORM.SEARCHTXT.Text
                Goto_Edit(sender, e)
                AccessibleName = ""
            End If
        End Using
    End Sub
    Private Sub PGrid_MouseEnter(sender As Object, e As EventArgs) Handles PGrid.MouseEnter
        HeaderIn = False
        MAINFORM.Current_Grid_Form = "INVENTORY"
        MAINFORM.InventoryFNO = Me.Tag
    End Sub


    Private Sub BTNBarcodePrint_Click(sender As Object, e As EventArgs) Handles BTNBarcodePrint.Click
        Dim FRM As New BARCODE_PRINT
        Try
            ' A failure to format the date is swallowed, leaving Packingdate as the dialog's own
            ' value.
            Try : FRM.Packingdate = Format(DateValue, "dd/MM/yyyy") : Catch ex As Exception : End Try
            FRM.DGV = PGrid
            FRM.TITLELabel.Text = Salestype.Text
            If FRM.ShowDialog() = Windows.Forms.DialogResult.OK Then

            End If
        Finally
            ' The Finally block disposes the dialog even if setting it up throws.
            If Not (FRM Is Nothing) Then CType(FRM, IDisposable).Dispose()
        End Try
    End Sub
    Private Sub PGrid_UserDeletingRow(sender As Object, e As DataGridViewRowCancelEventArgs) Handles PGrid.UserDeletingRow
        If MsgBox("Confirm To Delete This Row?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then e.Cancel = True : Exit Sub
    End Sub

    Private Sub Master_Purchase_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        PGrid.Focus()

    End Sub

    Private Sub EditProduct_Click(sender As Object, e As EventArgs) Handles EditProduct.Click, EditBatch.Click
        Dim Sname As String
        Try
            ' CurrentRow is Nothing when no row is current, which throws here and is caught as an
            ' exit. The new-row placeholder also exits, since it has no product or batch to edit.
            If PGrid.NewRowIndex = PGrid.CurrentRow.Index Then Exit Sub
        Catch ex As Exception
            Exit Sub
        End Try
        ' One handler serves both menu items, and the sender's Name picks the branch.
        Sname = sender.Name
        If Sname = "EditProduct" Then
            General_Class.Goto_Info("EditProduct", PGrid.CurrentRow.Cells("Product").Value, Val(BTN_Local_UserID.Tag), 0)
        ElseIf Sname = "EditBatch" Then
            General_Class.Goto_Info("EditBatch", PGrid.CurrentRow.Cells("BatchNo").Value, Val(BTN_Local_UserID.Tag), 0)
            ' After the batch edit, the row's batch is passed on by its cell Tag; Val turns an
            ' empty or non-numeric quantity into 0.
            Grid_Row_BatchAdd_Only(PGrid.CurrentRow.Cells("BatchNo").Tag, "Grid", Val(PGrid.CurrentRow.Cells("Quantity").Value))
        End If
    End Sub
    Private Sub TDate_Click(sender As Object, e As EventArgs) Handles TDate.Click
        ' Only non-admin users are blocked, and only when the option equals 1; admins can always
        ' change the date.
        If MAINFORM.Usertype.Caption <> "ADMIN" Then
            If MAINFORM.GENERAL_OPTIONS_1("SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER") = 1 Then Exit Sub
        End If



        Using FORM As New DATESEARCH
            If FORM.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' TDate only shows the long-form text. DateValue holds the actual date that search
                ' and barcode printing use.
                TDate.Text = Format(FORM.MCalender.SelectionStart.Date, "dddd,  dd , MMMM,  yyyy")
                DateValue = FORM.MCalender.SelectionStart.Date
            End If
        End Using
    End Sub
    Private Sub TAccount_Click(sender As Object, e As EventArgs) Handles TAccount.Click, LAccount.Click
        Using FORM As New SEARCHDIALOG
            FORM.Tag = "ACCOUNT"
            FORM.TITLELabel.Text = "SUPPLIER"
            FORM.AccessibleDescription = " AND accounttype IN (4)"
            If FORM.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' An id of 0 means the name was not found, so the name is passed to
                ' General_Class.EDIT_ACCOUNT with TAccount and account type 4 instead of being
                ' assigned directly.
                If General_Class.SingleInteger("Select Id from Master_Account Where Name='" & Replace(FORM.SEARCHTXT.Text, "'", "''") & "'", False) = 0 Then
                    General_Class.EDIT_ACCOUNT(TAccount, 0, "SUPPLIER", 4, FORM.SEARCHTXT.Text, "")
                Else
                    TAccount.Text = FORM.SEARCHTXT.Text
                    TAccount.Tag = General_Class.SingleInteger("Select Id from Master_Account Where Name='" & Replace(FORM.SEARCHTXT.Text, "'", "''") & "'", False)
                End If

                ' Three single-value lookups by the account id build a three-line block of full
                ' name, address and city, each line ending in a newline.
                LAcccountinformation.Text = General_Class.SingleString("Select FullName from Master_Account Where ID='" & TAccount.Tag & "'") & vbNewLine
                LAcccountinformation.Text += General_Class.SingleString("Select Address1 from Master_Account Where ID='" & TAccount.Tag & "'") & vbNewLine
                LAcccountinformation.Text += General_Class.SingleString("Select City from Master_Account Where ID='" & TAccount.Tag & "'") & vbNewLine
            End If
        End Using
    End Sub
    Private Sub Message_Click(sender As Object, e As EventArgs) Handles Label24.Click, Label27.Click
        Dim MseeaageText As String = TMessage.Text
        ' The current message is passed in as the default text, and whatever the box returns
        ' replaces TMessage.
        MseeaageText = General_Class.Cus_Msg_Box("Message", "Enter Message:", True, MseeaageText, "INPUTOKCANCEL")
        TMessage.Text = MseeaageText
    End Sub

    Private Sub GridAdjustToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GridAdjustToolStripMenuItem.Click
        Using FRM As New Rep_Gridadjust
            FRM.GridName.Text = String.Concat(Salestype.Text, "")
            FRM.Rep_Type = "Rep_Grid."
            FRM.Tag = "grid"
            ' The rights are loaded and the grid settings shown before the dialog opens; the
            ' dialog's result is not used.
            FRM.USER_RIGHTS_Load(sender, e)
            FRM.BTN_SHOW_Click(sender, e)
            If FRM.ShowDialog() = Windows.Forms.DialogResult.OK Then

            End If
        End Using

    End Sub


End Class
