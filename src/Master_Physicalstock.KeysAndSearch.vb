' Routes the keyboard shortcuts and small lookup dialogs of a stock-entry form to its save, print,
' search, delete and new-entry handlers, and keeps what those dialogs return on the form's labels.
' A name picked in a dialog goes into a label's Text, and the matching database id, found by a
' query on that name, goes into its Tag. DateValue holds the picked date, and both the invoice
' search and the barcode print read it. Each key press, and the mouse entering the grid, records
' this form as the inventory grid form on MAINFORM. Opening a found invoice goes through Goto_Edit
' with Mode and AccessibleName set to VIEW first.
Partial Public Class Master_Physicalstock
    Inherits DevExpress.XtraEditors.XtraForm

    Private WithEvents LAcccountinformation As System.Windows.Forms.Label
    Private WithEvents TDate As System.Windows.Forms.Label
    ''' <summary>
    ''' For each of these two labels, Text holds the chosen name and Tag holds the id looked up by
    ''' that name.
    ''' </summary>
    Public WithEvents BTN_Local_CompanyID As System.Windows.Forms.Label
    Public WithEvents BTN_Local_UserID As System.Windows.Forms.Label
    Private WithEvents TMessage As System.Windows.Forms.Label

    Private Sub Master_Product_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Enter sends a Tab keystroke to move focus forward, but only when neither TAB_Enter_By
        ' nor HeaderIn is set.
        If e.KeyCode = Keys.Enter Then
            If TAB_Enter_By = False Then
                If HeaderIn = False Then SendKeys.Send("{TAB }")
            End If
        End If
        Dim CtrlKeyDown As Boolean = False
        CtrlKeyDown = My.Computer.Keyboard.CtrlKeyDown
        ' Ctrl+U and Ctrl+K also match the check for Ctrl+N further down. So after this dialog
        ' closes, whether confirmed or cancelled, NewSales_Click still runs and a new entry
        ' starts.
        If e.KeyCode = Keys.U And CtrlKeyDown = True Then
            Dim OBJ As New Logon_Search
            OBJ.Tag = "Username"
            If OBJ.ShowDialog = Windows.Forms.DialogResult.OK Then
                BTN_Local_UserID.Text = OBJ.SEARCHTXT.Text
                BTN_Local_UserID.Tag = SingleInteger("select id from Master_User where name='" & Replace(OBJ.SEARCHTXT.Text, "'", "''") & "'", False)
            End If
            OBJ.Dispose()
        End If
        If e.KeyCode = Keys.K And CtrlKeyDown = True Then
            Dim OBJ As New Logon_Search
            OBJ.Tag = "Companyname"
            If OBJ.ShowDialog = Windows.Forms.DialogResult.OK Then
                BTN_Local_CompanyID.Text = OBJ.SEARCHTXT.Text
                BTN_Local_CompanyID.Tag = SingleInteger("select id from Master_Company where name='" & Replace(OBJ.SEARCHTXT.Text, "'", "''") & "'", False)
            End If
            OBJ.Dispose()
        End If

 
        If e.KeyCode = Keys.S And CtrlKeyDown = True Then
            ' BTNSave_Click serves both save and print and tells them apart by the sender's Name,
            ' so the name must be set before the call.
            sender.Name = "BTNSave"
            BTNSave_Click(sender, e)
        End If
        ' The general options can also set a print key. It matches when its text equals the key's
        ' name in any case, so an option of "f12" matches Keys.F12.
        If (e.KeyCode = Keys.P And CtrlKeyDown = True) Or MAINFORM.GENERAL_OPTIONS_1("PRINTKEY").ToString.ToUpper = e.KeyCode.ToString.ToUpper Then
            sender.Name = "BTNPrint"
            BTNSave_Click(sender, e)
        End If
        If e.KeyCode = Keys.R And CtrlKeyDown = True Then RePrintToolStripButton1_Click(sender, e)
        If (e.KeyCode = Keys.N Or e.KeyCode = Keys.U Or e.KeyCode = Keys.K) And CtrlKeyDown = True Then NewSales_Click(sender, e, True, False)
        If e.KeyCode = Keys.D And CtrlKeyDown = True Then DELETEStripButton1_Click(sender, e)
        If e.KeyCode = Keys.H And CtrlKeyDown = True Then BTNSearch_Click(sender, e, "")

        If e.KeyCode = Keys.T And CtrlKeyDown = True Then SaveTemplate_Click(sender, e)

        If e.KeyCode = Keys.F1 Then
            TAccount_Click(sender, e)
        End If
        If e.KeyCode = Keys.F9 Then
            TDate_Click(sender, e)
        End If
      
        If e.KeyCode = Keys.F6 Then
            Message_Click(sender, e)
        End If

        ' This runs after every key press, whatever the key handled, so TAB_Enter_By is cleared
        ' each time.
        MAINFORM.Current_Grid_Form = "INVENTORY"
        MAINFORM.InventoryFNO = Me.Tag
        TAB_Enter_By = False

    End Sub

    ''' <summary>
    ''' Each field is followed by a backtick and each row by a tilde. For example, two rows of nine
    ''' columns give 18 backticks and 2 tildes. No rows gives "". An error is passed on to the
    ''' caller.
    ''' </summary>
    Public Function Load_Netcharges() As String
        Dim ITEMS As String = ""
        Try
            Dim Netcharges_TABLE As New DataTable
            ' The column order in this query fixes the field order in the result: Type, Account,
            ' Amount, then the six remarks.
            Netcharges_TABLE = Get_Datatable("Select Type,Account,Amount,Remarks1,Remarks2,Remarks3,Remarks4,Remarks5,Remarks6 " & _
                                             "From Netcharges_Body " & _
                                             "Where Vno='" & Replace(TInvoice.Text, "'", "''") & "'")
            For b = 0 To Netcharges_TABLE.Rows.Count - 1
                For c = 0 To Netcharges_TABLE.Columns.Count - 1
                    ITEMS = ITEMS & Netcharges_TABLE.Rows(b).Item(c) & "`"
                Next
                ITEMS = ITEMS & "~"
            Next
        Catch ex As Exception
            ' Rethrowing keeps the original stack trace, and the caller never gets a half-built
            ' string.
            Throw
        Finally
        End Try
        Return ITEMS
    End Function


    Private Sub BTN_Refresh_Click(sender As Object, e As EventArgs) Handles BTN_Refresh.Click
        Master_Sales_Load(sender, e)
    End Sub

    Private Sub BTNSearch_Click(sender As System.Object, e As System.EventArgs, Optional Search As String = "")
        ' A search is allowed only when the grid holds a single row, so lines that are not yet
        ' saved are not replaced by the loaded invoice.
        If PGrid.RowCount <> 1 Then MsgBox("Please Cancel/Save Records...") : Exit Sub
        Dim OBJ As New SEARCHDIALOG
        Try
            OBJ.Table_Name = TABLE & "_HEADER"
            OBJ.Tag = "INVOICE"
            ' The list is limited to invoices on the form's current DateValue, written month first
            ' to match the query format.
            OBJ.AccessibleDescription = " AND DATE='" & Format(DateValue, "MM/dd/yyyy") & "'"
            If OBJ.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The VIEW mark on AccessibleName lasts only while Goto_Edit runs, but Mode stays
                ' VIEW afterwards. The chosen invoice number reaches Goto_Edit through
                ' AccessibleDescription.
                Me.AccessibleName = "VIEW"
                Mode = "VIEW"
                Me.AccessibleDescription = OBJ.SEARCHTXT.Text
                Goto_Edit(sender, e)
                Me.AccessibleName = ""
            End If
        Finally
            If Not OBJ Is Nothing Then OBJ.Dispose()
        End Try
    End Sub

    Private Sub PGrid_MouseEnter(sender As Object, e As System.EventArgs) Handles PGrid.MouseEnter
        HeaderIn = False
        MAINFORM.Current_Grid_Form = "INVENTORY"
        MAINFORM.InventoryFNO = Me.Tag
    End Sub

    Private Sub BTNBarcodePrint_Click(sender As Object, e As System.EventArgs) Handles BTNBarcodePrint.Click
        Dim OBJ As New BARCODE_PRINT
        Try
            Try
                ' A failure to format the date is swallowed, so the barcode dialog still opens,
                ' just without a packing date.
                OBJ.Packingdate = Format(DateValue, "dd/MM/yyyy")
            Catch ex As Exception
            End Try
            OBJ.DGV = PGrid
            OBJ.TITLELabel.Text = Salestype.Text
            ' The dialog result is not used, and the grid is handed over before the dialog is
            ' shown.
            If OBJ.ShowDialog() = Windows.Forms.DialogResult.OK Then
            End If
        Finally
            If Not OBJ Is Nothing Then OBJ.Dispose()
        End Try

    End Sub

    Private Sub PGrid_UserDeletingRow(sender As System.Object, e As System.Windows.Forms.DataGridViewRowCancelEventArgs) Handles PGrid.UserDeletingRow
        If MsgBox("Confirm To Delete This Row?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then e.Cancel = True
    End Sub
    Private Sub Master_Purchase_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        PGrid.Focus()
    End Sub
    Private Sub EditProduct_Click(sender As System.Object, e As System.EventArgs) Handles EditProduct.Click, EditBatch.Click
        Try
            ' If there is no current row, reading CurrentRow.Index throws and the catch exits. The
            ' empty new row at the bottom of the grid also exits here.
            If PGrid.NewRowIndex = PGrid.CurrentRow.Index Then Exit Sub
        Catch ex As Exception
            Exit Sub
        End Try
        Dim sendername As String = sender.Name
        If sendername = "EditProduct" Then
            Goto_Info("EditProduct", PGrid.CurrentRow.Cells("Product").Value, Val(BTN_Local_UserID.Tag), 0)
        ElseIf sendername = "EditBatch" Then
            Goto_Info("EditBatch", PGrid.CurrentRow.Cells("BatchNo").Value, Val(BTN_Local_UserID.Tag), 0)
            ' After a batch edit, the row is refreshed from the batch id held in the cell's Tag
            ' and the row's quantity. Val turns empty or non-numeric text into 0.
            Grid_Row_BatchAdd_Only(PGrid.CurrentRow.Cells("BatchNo").Tag, "Grid", Val(PGrid.CurrentRow.Cells("Quantity").Value))
        End If
    End Sub

    Private Sub TDate_Click(sender As Object, e As EventArgs)
        ' Users other than ADMIN cannot change the date when that general option equals 1. Admins
        ' can always change it.
        If Not MAINFORM.Usertype.Caption = "ADMIN" Then If MAINFORM.GENERAL_OPTIONS_1("SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER") = 1 Then Exit Sub
        Dim OBJ As New DATESEARCH
        Try
            If OBJ.ShowDialog = Windows.Forms.DialogResult.OK Then
                TDate.Text = Format(OBJ.MCalender.SelectionStart.Date, "dddd,  dd , MMMM,  yyyy")
                DateValue = OBJ.MCalender.SelectionStart.Date
            End If
        Finally
            If Not OBJ Is Nothing Then OBJ.Dispose()
        End Try
    End Sub
    Private Sub TAccount_Click(sender As Object, e As EventArgs)
        Dim OBJ As New SEARCHDIALOG
        Try
            OBJ.Tag = "ACCOUNT"
            OBJ.TITLELabel.Text = "SUPPLIER"
            OBJ.AccessibleDescription = " AND accounttype IN (4)"
            If OBJ.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' An id of 0 means no account has that name. EDIT_ACCOUNT is then opened to create
                ' a supplier, with account type 4 and the typed name filled in, and it is given
                ' TAccount to fill.
                If SingleInteger("Select Id from Master_Account Where Name='" & Replace(OBJ.SEARCHTXT.Text, "'", "''") & "'", False) = 0 Then
                    EDIT_ACCOUNT(TAccount, 0, "SUPPLIER", 4, OBJ.SEARCHTXT.Text, "")
                Else
                    TAccount.Text = OBJ.SEARCHTXT.Text
                    TAccount.Tag = SingleInteger("Select Id from Master_Account Where Name='" & Replace(OBJ.SEARCHTXT.Text, "'", "''") & "'", False)
                End If
                ' Three separate queries on the account id build three lines of text, each ending
                ' in a newline: full name, first address line and city.
                LAcccountinformation.Text = SingleString("Select FullName from Master_Account Where ID='" & TAccount.Tag & "'") & vbNewLine
                LAcccountinformation.Text &= SingleString("Select Address1 from Master_Account Where ID='" & TAccount.Tag & "'") & vbNewLine
                LAcccountinformation.Text &= SingleString("Select City from Master_Account Where ID='" & TAccount.Tag & "'") & vbNewLine
            End If
        Finally
            If Not OBJ Is Nothing Then OBJ.Dispose()
        End Try
    End Sub
    Private Sub Message_Click(sender As Object, e As EventArgs)
        Dim OLD As String = TMessage.Text
        ' InputBox returns an empty string on Cancel, so cancelling clears the message.
        Dim OBJ As String = InputBox("Enter Message:", "Message", OLD)
        TMessage.Text = OBJ
    End Sub


    Private Sub GridAdjustToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Dim OBJ As New Rep_Gridadjust
        OBJ.GridName.Text = Salestype.Text & ""
        OBJ.Rep_Type = "Rep_Grid."
        OBJ.Tag = "grid"
        ' The user's rights and the grid list are loaded before the dialog opens, so it shows with
        ' its data already in place.
        OBJ.USER_RIGHTS_Load(sender, e)
        OBJ.BTN_SHOW_Click(sender, e)
        If OBJ.ShowDialog = Windows.Forms.DialogResult.OK Then
        End If
        OBJ.Dispose()
    End Sub


    Private Sub BTNImportProduction_Click(sender As Object, e As EventArgs)

    End Sub
End Class
