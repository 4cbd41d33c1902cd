Imports System.Math
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports System.Windows.Forms.DataGridViewCellStyle
Partial Public Class MASTER_PURCHASE_GST_NEW
    Inherits System.Windows.Forms.Form

    Private Sub DELETEStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNDELETE.Click
        ' The Ctrl+D shortcut calls this handler directly, so a hidden button is checked here as
        ' well.
        If BTNDELETE.Visible = False Then Exit Sub
        Dim t As Boolean = False
        If My.Forms.PASSWORDFORM.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The typed password must match at least one user of type ADMIN or MANAGER. A count of
            ' 0 refuses the delete and resets the voucher form.
            If SingleInteger("select Count(*) from Master_User Where UserType IN ('ADMIN','MANAGER') And Password='" & SqlText(My.Forms.PASSWORDFORM.TextBox1.Text) & "'", False) = 0 Then
                MsgBox("Wrong Password! Can't Delete It")
                NewSales_Click(sender, e, True, False)
                Exit Sub
            End If
        Else
            Exit Sub
        End If
        If MsgBox("Confirm To Delete This " & TInvoice.Text & " Voucher?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' Removes the body rows, the header and the net charge rows of the voucher in one
            ' transaction. With XACT_ABORT ON, an error in any statement rolls back all three.
            ' TABLE picks the table pair, e.g. "PURCHASE" gives PURCHASE_Body and PURCHASE_Header.
            t = Cmd_Execute("Set XACT_ABORT ON; Begin Tran; Delete From " & TABLE & "_Body Where VNo='" & SqlText(TInvoice.Text) & "'; " & _
                "Delete From " & TABLE & "_Header Where VNo='" & SqlText(TInvoice.Text) & "'; " & _
                "Delete from Netcharges_Body Where VNo='" & SqlText(TInvoice.Text) & "'; Commit Tran; Set XACT_ABORT OFF")
            If t Then
                MsgBox("Deleted Successfully")
                NewSales_Click(sender, e, True, False)
            Else
                MsgBox("Can't Delete It")
            End If
        End If
    End Sub


    Private Sub CancelStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNCancel.Click
        NewSales_Click(sender, e, True, False)
    End Sub

    Private Sub RePrintToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNReprint.Click
        ' The Ctrl+R shortcut reaches here too, so a hidden button is checked.
        If BTNReprint.Visible = False Then Exit Sub
        Set_PrintInfo(Salestype.Text, TInvoice.Text, False, "", 0, "")
    End Sub

    Private Sub CMSDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMSDelete.Click
        ' Errors are ignored, for example when there is no current row.
        Try : PGrid.Rows.RemoveAt(PGrid.CurrentRow.Index) : Catch ex As Exception : End Try
    End Sub

    Private Sub PGrid_CellENTER(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles PGrid.CellEnter
        ' The suggestion grid CGrid stays visible only while the cell is in edit mode.
        If Not PGrid.IsCurrentCellInEditMode Then CGrid.Visible = False
        PGrid.CurrentCell.Style.SelectionBackColor = Color.Goldenrod
        ' The previous cell's highlight is restored only if its row still exists, since rows may
        ' have been removed since it was entered.
        If PGrid.Rows.Count > OLDCellRIndex Then
            PGrid.Rows.Item(OLDCellRIndex).Cells(OLDCellCIndex).Style.SelectionBackColor = PGrid.CurrentRow.DefaultCellStyle.SelectionBackColor
        End If
        ' The stored indices make the next CellEnter reset this cell's colour.
        OLDCellCIndex = PGrid.CurrentCell.ColumnIndex
        OLDCellRIndex = PGrid.CurrentCell.RowIndex
        ' Clearing HeaderIn lets the Enter key in Master_Product_KeyDown move on with TAB.
        HeaderIn = False
        Grid_Search_By = "Body"
        PGridSearch = PGrid.Columns(PGrid.CurrentCell.ColumnIndex).Name

        ' Each searchable column fills CGrid with candidates that match the text in the current
        ' cell. The TOPSEARCH option caps the row count in most cases.
        Select Case PGrid.Columns(PGrid.CurrentCell.ColumnIndex).Name
            Case "BENEFIT"
                CGrid.DataSource = Get_Datatable("Select TOP(" & MAINFORM.GENERAL_OPTIONS_1("TOPSEARCH") & ") MP.ID, MP.Name,MP.Description1, MP.Description2,MP.Description3  From Master_Benefit MP  Where Mp.NAME Like '%" & SqlText(PGrid.CurrentRow.Cells(PGrid.Columns(PGrid.CurrentCell.ColumnIndex).Name).Value) & "%' Order By MP.Name")
                If Not CGrid.DataSource Is Nothing Then CGrid.Columns("ID").Visible = False
            Case "Product"
                Dim STR As String = "''"
                ' With no group in the row, STR is '' and the condition ''='' lets every product
                ' through. With group "OILS", only products whose Parent is 'OILS' are listed.
                If PGrid.CurrentRow.Cells("groupname").Value <> "" Then STR = "'" & SqlText(PGrid.CurrentRow.Cells("groupname").Value) & "'"
                CGrid.DataSource = Nothing
                ' Lists only active products (Status null or 0) that are not groups and whose
                ' short name or name contains the typed text. The text is passed as parameter @P0.
                CGrid.DataSource = Sql_Table("Select TOP(" & MAINFORM.GENERAL_OPTIONS_1("TOPSEARCH") & ") MP.ID,Barcode as BN,MP.NAME " & _
                    "From Master_Product MP  Where (" & STR & "='' Or Parent=" & STR & ") and IsNull(Status,0)=0 and Isgroup=0" & _
                    " And (MP.ShortName Like @P0 Or MP.Name Like @P0) Order By MP.Shortname", "%" & Convert.ToString(PGrid.CurrentRow.Cells("Product").Value) & "%")
                If Not CGrid.DataSource Is Nothing Then CGrid.Columns("ID").Visible = False : CGrid.Columns("BN").FillWeight = 25 : CGrid.Columns("NAME").FillWeight = 75
            Case "FreeProduct"
                CGrid.DataSource = Nothing
                CGrid.DataSource = Get_Datatable("Select TOP(" & MAINFORM.GENERAL_OPTIONS_1("TOPSEARCH") & ") MP.ID,MP.NAME,MP.SHORTNAME,MP.PARENT,MP.DESCRIPTION,MP.QUANTITY AS BALANCE " & _
                    " From Master_Product MP  Where (Mp.ShortName Like '%" & SqlText(PGrid.CurrentRow.Cells(PGrid.Columns(PGrid.CurrentCell.ColumnIndex).Name).Value) & "%' Or MP.Parent   Like '%" & SqlText(PGrid.CurrentRow.Cells(PGrid.Columns(PGrid.CurrentCell.ColumnIndex).Name).Value) & "%' OR MP.Name   Like '%" & SqlText(PGrid.CurrentRow.Cells(PGrid.Columns(PGrid.CurrentCell.ColumnIndex).Name).Value) & "%' ) " & _
                    " Order By MP.Shortname")
                If Not CGrid.DataSource Is Nothing Then CGrid.Columns("ID").Visible = False
            Case Allocation.Name
                CGrid.DataSource = Nothing
                ' Allocation lists matching locations with no row cap.
                CGrid.DataSource = Get_Datatable("Select id,NAME From Master_Location MP  Where  MP.Name   Like '%" & SqlText(PGrid.CurrentRow.Cells(PGrid.Columns(PGrid.CurrentCell.ColumnIndex).Name).Value) & "%'" & _
                  "   Order By name")
                If Not CGrid.DataSource Is Nothing Then CGrid.Columns("ID").Visible = False
            Case Groupname.Name
                CGrid.DataSource = Nothing
                ' A group matches when its short name contains the text or its name starts with
                ' it. Only rows with IsGroup=1 are listed.
                CGrid.DataSource = Get_Datatable("Select TOP(" & MAINFORM.GENERAL_OPTIONS_1("TOPSEARCH") & ") MP.ID,MP.NAME,MP.SHORTNAME as SN,MP.Barcode as BN " & _
                   " From Master_Product MP  Where (Mp.ShortName Like '%" & SqlText(PGrid.CurrentRow.Cells(PGrid.Columns(PGrid.CurrentCell.ColumnIndex).Name).Value) & "%' OR MP.Name   Like '" & SqlText(PGrid.CurrentRow.Cells(PGrid.Columns(PGrid.CurrentCell.ColumnIndex).Name).Value) & "%' ) And IsGroup=1 " & _
                   " Order By MP.Shortname")
                If Not CGrid.DataSource Is Nothing Then
                    CGrid.Columns("ID").Visible = False
                    ' Any error while setting column widths is ignored.
                    Try
                        CGrid.Columns("SN").FillWeight = 15
                        CGrid.Columns("BN").FillWeight = 15
                        CGrid.Columns("Name").FillWeight = 70
                    Catch ex As Exception
                    End Try
                End If
            Case "Quantity"
                Dim Str As String = ""
                If ENABLE_LAST_YEAR_PURCHASE_HISTORY = 1 Then
                    ' When last-year history is enabled, the same purchase query against the other
                    ' database is appended with UNION ALL, so both years feed the list.
                    Str = " Union All SELECT  VNo,(Select convert(nvarchar(20),Date,103) as Date From " & ENABLE_LAST_YEAR_PURCHASE_HISTORY_DATABASE & ".dbo.PURCHASE_Header Where VNo=SB.VNo ) As Date,(Select Date From " & ENABLE_LAST_YEAR_PURCHASE_HISTORY_DATABASE & ".dbo.PURCHASE_Header Where VNo=SB.VNo ) As VDate,convert(decimal(15,2),Quantity) as Qty,CONVERT(DECIMAL(15,2),netamount/quantity) as Rate FROM " & ENABLE_LAST_YEAR_PURCHASE_HISTORY_DATABASE & ".dbo.PURCHASE_Body SB WHERE SB.Product ='" & Val(PGrid.CurrentRow.Cells("Product").Tag) & "'  "
                End If
                ' Shows the ten latest purchases of the row's product, newest first. Date is text
                ' in style 103 for display, while VDate keeps the real date for sorting. Rate is
                ' net amount over quantity to two places, e.g. 250 over 4 gives 62.50.
                CGrid.DataSource = Get_Datatable("Select Top(10) VNo,Date,Qty,Rate from" & _
                " (SELECT  VNo,(Select convert(nvarchar(20),Date,103) as Date From PURCHASE_Header Where VNo=SB.VNo ) As Date,(Select Date From PURCHASE_Header Where VNo=SB.VNo ) As VDate,convert(decimal(15,2),Quantity) as Qty,CONVERT(DECIMAL(15,2),netamount/quantity) as Rate FROM PURCHASE_Body SB WHERE SB.Product ='" & Val(PGrid.CurrentRow.Cells("Product").Tag) & "' " & Str & "  )T Order By VDate Desc")


            Case "Unit"
                ' Price list rows are matched on the product held in the Product cell Tag. Below,
                ' only unit name and quantity are left visible.
                CGrid.DataSource = Get_Datatable("Select TOP(" & MAINFORM.GENERAL_OPTIONS_1("TOPSEARCH") & ") ID,(Select Name From Master_Unit Where ID=P.Unit) As Name,Qty,DiscountRate,Purchaserate ,MRPRate,Salesrate,Freeproductqty as FPQty,Freeproduct as FP  From  Master_Pricelist P Where ProductName ='" & SqlText(PGrid.CurrentRow.Cells("Product").Tag) & "'  Order By Name ")
                If Not CGrid.DataSource Is Nothing Then CGrid.Columns("ID").Visible = False
                Try
                    CGrid.Columns("DiscountRate").Visible = False
                    CGrid.Columns("PurchaseRate").Visible = False
                    CGrid.Columns("MRPRate").Visible = False
                    CGrid.Columns("SalesRate").Visible = False
                    CGrid.Columns("FP").Visible = False
                    CGrid.Columns("FPQty").Visible = False
                    CGrid.Columns("Name").FillWeight = 70
                    CGrid.Columns("Qty").FillWeight = 30
                Catch ex As Exception
                End Try

            Case "TAX"
                ' Takes up to TOPSEARCH tax accounts (AccountType 50) whose names contain the
                ' text. The first UNION ALL branch has the names that start with the text, and the
                ' second has the rest.
                CGrid.DataSource = Get_Datatable("With T As (Select TOP(" & MAINFORM.GENERAL_OPTIONS_1("TOPSEARCH") & ") ROW_NUMBER () Over (Order By Name) as TID, ID,Name,TaxRate From Master_Account Where AccountType=50 And Name Like '%" & SqlText(PGrid.CurrentRow.Cells(PGrid.Columns(PGrid.CurrentCell.ColumnIndex).Name).Value) & "%' ) Select ID,Name,TaxRate From T " & _
                                                 "Where Name Like '" & SqlText(PGrid.CurrentRow.Cells(PGrid.Columns(PGrid.CurrentCell.ColumnIndex).Name).Value) & "%' Union All Select ID,Name,TaxRate From T " & _
                                                 "Where ID Not In (Select ID From T Where Name Like '" & SqlText(PGrid.CurrentRow.Cells(PGrid.Columns(PGrid.CurrentCell.ColumnIndex).Name).Value) & "%')")
                If Not CGrid.DataSource Is Nothing Then CGrid.Columns("ID").Visible = False

            Case "Cess"
                ' Cess offers the same tax account list as TAX.
                CGrid.DataSource = Get_Datatable("With T As (Select TOP(" & MAINFORM.GENERAL_OPTIONS_1("TOPSEARCH") & ") ROW_NUMBER () Over (Order By Name) as TID, ID,Name,TaxRate From Master_Account Where AccountType=50 And Name Like '%" & SqlText(PGrid.CurrentRow.Cells(PGrid.Columns(PGrid.CurrentCell.ColumnIndex).Name).Value) & "%' ) Select ID,Name,TaxRate From T " & _
                                               "Where Name Like '" & SqlText(PGrid.CurrentRow.Cells(PGrid.Columns(PGrid.CurrentCell.ColumnIndex).Name).Value) & "%' Union All Select ID,Name,TaxRate From T " & _
                                               "Where ID Not In (Select ID From T Where Name Like '" & SqlText(PGrid.CurrentRow.Cells(PGrid.Columns(PGrid.CurrentCell.ColumnIndex).Name).Value) & "%')")
                If Not CGrid.DataSource Is Nothing Then CGrid.Columns("ID").Visible = False
            Case Else
                ' Any other column empties the suggestion grid.
                CGrid.Columns.Clear()
        End Select

    End Sub

    Private Sub Master_Product_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim CTRL_KEY As Boolean = False
        CTRL_KEY = My.Computer.Keyboard.CtrlKeyDown
        If e.KeyCode = Windows.Forms.Keys.U And My.Computer.Keyboard.CtrlKeyDown = True Then
            Change_Company()
        End If
        If e.KeyCode = Keys.Enter Then
            ' Enter acts as TAB unless TAB_Enter_By is set or focus is in the header. TAB_Enter_By
            ' is cleared after every key below, so it holds for one key only.
            If TAB_Enter_By = False Then
                If HeaderIn = False Then
                    SendKeys.Send("{TAB }")
                End If
            End If
        End If
        If e.KeyCode = Keys.R And CTRL_KEY = True Then
            RePrintToolStripButton1_Click(sender, e)
        End If

        ' Ctrl+K resets the voucher first. When the grid is editable, it then opens the company
        ' picker below.
        If (e.KeyCode = Keys.N Or e.KeyCode = Keys.U Or e.KeyCode = Keys.K) And CTRL_KEY = True Then NewSales_Click(sender, e, True, False)
        If e.KeyCode = Keys.D And CTRL_KEY = True Then
            DELETEStripButton1_Click(sender, e)
        End If
        If e.KeyCode = Keys.H And CTRL_KEY = True Then
            BTNSearch_Click(sender, e, "")
        End If
        If e.KeyCode = Keys.I And CTRL_KEY = True Then
            TaxType()
        End If

        ' The shortcuts below work only while the grid is editable. Ctrl+E at the end makes it
        ' editable again.
        If PGrid.ReadOnly = False Then
            If e.KeyCode = Keys.S And CTRL_KEY = True Then
                ' Here sender is the form raising KeyDown. Its Name is set to BTNSave or BTNPrint
                ' before the shared save routine is called.
                sender.Name = "BTNSave" : BTNSave_Click(sender, e)
            End If
            If e.KeyCode = Keys.P And CTRL_KEY = True Then
                sender.Name = "BTNPrint" : BTNSave_Click(sender, e)
            End If

            If e.KeyCode = Keys.F11 Then
                If MAINFORM.Usertype.Caption = "ADMIN" Then
                    ' Admin users open the product named in the current row for editing.
                    Goto_Info("EditProduct", PGrid.CurrentRow.Cells("Product").Value, Val(BTN_Local_UserID.Tag), 0)
                End If
            End If


            If e.KeyCode = Keys.K And CTRL_KEY = True Then
                Dim F As New Logon_Search
                F.Tag = "Companyname"
                If F.ShowDialog = Windows.Forms.DialogResult.OK Then
                    BTN_Local_CompanyID.Text = F.SEARCHTXT.Text
                    ' The company name is shown in the button text, and its ID goes into Tag,
                    ' where the batch dialog and the user code read it.
                    BTN_Local_CompanyID.Tag = SingleInteger("select id from " & _
                    "Master_Company where name='" & SqlText(F.SEARCHTXT.Text) & "'", False)
                End If
            End If
            If e.KeyCode = Keys.F3 Then
                f3_mode_of_payment()
            End If
            If e.KeyCode = Keys.T And CTRL_KEY = True Then
                TDate_Click(sender, e)
            End If
            If e.KeyCode = Keys.F1 Then
                TAccount_Click(sender, e)
            End If
            If e.KeyCode = Keys.F9 Then
                C_Discount_Click(sender, e)
            End If
            If e.KeyCode = Keys.F6 Then
                BTNRefVNo_Click(sender, e)
            End If
            If e.KeyCode = Keys.F7 Then
                Message_Click(sender, e)
            End If
            If e.KeyCode = Keys.F12 Then
                BTNNetcharges_Click(sender, e, 0)
            End If
        End If
        ' Every key press records this form in the main form as the current purchase grid.
        MAINFORM.Current_Grid_Form = "PURCHASE"
        MAINFORM.PurchaseFNO = Me.Tag
        TAB_Enter_By = False
        If My.Computer.Keyboard.AltKeyDown = True Then
            If e.KeyCode = Keys.A Then
                If MAINFORM.Usertype.Caption.ToUpper = "ADMIN" Then EDIT_ACCOUNT(Nothing, 0, "unknown", 3, TAccount.Text, "")
            End If
        End If
        ' Ctrl+E clears the status text and re-enables editing, Save and Print.
        If e.KeyCode = Keys.E And My.Computer.Keyboard.CtrlKeyDown = True Then LStatus.Text = "" : PGrid.ReadOnly = False : BTNSave.Enabled = True : BTNPrint.Enabled = True
    End Sub

    Private Sub BTNNetcharges_Click(ByVal sender As System.Object, ByVal e As System.EventArgs, Optional ByVal SaveCall As Integer = 0)
        ' SaveCall 1 skips the dialog and only recalculates and stores the charges already held.
        If SaveCall <> 1 Then
            Dim F As New MASTER_NETCHARGES3
            F.TVNo.Text = TInvoice.Text
            F.Tag = Salestype.Text
            F.SType = "Purchase"
            ' The dialog starts from the charges currently held in this form.
            F.NetchargeLBL.AccessibleDescription = Load_Netcharges()


            Dim cnt As Integer = 1
            ' When the dialog grid allows adding rows, its last row is the blank new-entry row, so
            ' the loop stops one row earlier.
            If F.DGV.AllowUserToAddRows = True Then cnt = 2

            If F.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
            NetchargeLBL.AccessibleDescription = ""
            For i As Integer = 0 To F.DGV.RowCount - cnt
                ' Each charge row becomes backtick-separated fields ending with a tilde: type,
                ' account ID, amount, then the remarks.
                NetchargeLBL.AccessibleDescription += F.DGV.Rows(i).Cells("type").Value & "`" & F.DGV.Rows(i).Cells("Account").Tag & "`" & F.DGV.Rows(i).Cells("Amount").Value & "`" & F.DGV.Rows(i).Cells("Remarks1").Value & "`" & F.DGV.Rows(i).Cells("Remarks2").Value & "`" & F.DGV.Rows(i).Cells("Remarks3").Value & "`" & F.DGV.Rows(i).Cells("Remarks4").Value & "`" & F.DGV.Rows(i).Cells("Remarks5").Value & "`" & F.DGV.Rows(i).Cells("Remarks5").Value & "~"
            Next
            ' Reads the total after the '=' in the dialog's label, e.g. "Total = 150" gives 150.
            NetchargeLBL.Text = Val(F.NetchargeLBL.Text.ToString.Split("=")(1))
        End If
        ' Costs and totals are recomputed after any change to the charges.
        OtherCost2Amount()
        Summations("")

        ' The charges are written only when the voucher header already exists. For an unsaved
        ' voucher they stay in the label until the voucher is saved.
        If SingleInteger("Select Count(*) from " & TABLE & "_header Where vno='" & SqlText(TInvoice.Text) & "'", False) <> 0 Then
            Save_Netcharges(0)
        End If
    End Sub


End Class
