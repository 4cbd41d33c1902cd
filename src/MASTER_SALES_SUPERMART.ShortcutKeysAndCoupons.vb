' Maps keyboard shortcuts on the sales-entry form to its existing handlers, dialogs and lookup
' queries, and keeps coupon totals and per-row delivery flags. ME_KeyDown tests each key in its
' own If block and reads Ctrl and Alt from My.Computer.Keyboard rather than from e.Modifiers.
' Because the blocks are independent, one press can run several actions unless an Exit Sub stops
' it. Coupen_Sales_Load hands the coupon state to a dialog and takes it back. DeliveryItems and
' ViewDeliveryItems keep a row's DeliveryItem cell and its header colour in step.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

Partial Public Class MASTER_SALES_SUPERMART
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Label that holds the assign and clear instructions for the points customer; Ctrl+F1 writes
    ''' those instructions back into it.
    ''' </summary>
    Private WithEvents LPointscustomerdetails As Label

    ''' <summary>
    ''' Dispatches key presses; the same key can do different things with and without Ctrl, e.g. F1
    ''' versus Ctrl+F1.
    ''' </summary>
    Private Sub ME_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            TBatchNo.Focus()
        End If
        ' End saves with the "PRINT" option, while Home and Ctrl+S pass an empty option to the
        ' same save routine.
        If e.KeyCode = Keys.End Then
            BTNSave_Click(sender, e, "PRINT")
        End If
        If e.KeyCode = Keys.Home Then
            BTNSave_Click(sender, e, "")
        End If
        ' Ctrl+Alt+G opens the dialog and ignores its result. Ctrl is also down, so the Ctrl+G
        ' totals block further on runs too.
        If My.Computer.Keyboard.AltKeyDown And My.Computer.Keyboard.CtrlKeyDown Then
            If e.KeyCode = Keys.G Then
                Dim frm As New frmPurchaseproducts
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                End If
            End If
        End If
        If My.Computer.Keyboard.CtrlKeyDown() = True Then
            Try
                ' Clears the points customer by setting the Tag to "0" and the text to empty, then
                ' passes 0 to ADDPOINTS. The Exit Sub stops the plain F1 handler further down from
                ' running for the same press.
                If e.KeyCode = Keys.F1 Then
                    LPointsCustomer.Tag = "0"
                    LPointsCustomer.Text = ""
                    LPointscustomerdetails.Text = ""
                    LPointscustomerdetails.Text = "POINTS CUSTOMER HERE" + vbNewLine + "PRESS->(F1) TO ASSIGN" + vbNewLine + "CLEAR->(CTRL+F1)"
                    ADDPOINTS(Val(LPointsCustomer.Tag))
                    Exit Sub
                End If
            Catch ex As Exception

            End Try
        End If

        If My.Computer.Keyboard.CtrlKeyDown() = True Then
            If e.KeyCode = Keys.J Then
                BTN_WeightSticker_Click(sender, e)
            End If
            ' Ctrl+1 to Ctrl+9 select hold1 to hold9, and Ctrl+0 selects hold10, matching the
            ' order of the number row.
            If e.KeyCode = Keys.D1 Then
                HOLDCLICK_Click(hold1, e)
            End If
            If e.KeyCode = Keys.D2 Then
                HOLDCLICK_Click(hold2, e)
            End If
            If e.KeyCode = Keys.D3 Then
                HOLDCLICK_Click(hold3, e)
            End If
            If e.KeyCode = Keys.D4 Then
                HOLDCLICK_Click(hold4, e)
            End If
            If e.KeyCode = Keys.D5 Then
                HOLDCLICK_Click(hold5, e)
            End If
            If e.KeyCode = Keys.D6 Then
                HOLDCLICK_Click(hold6, e)
            End If
            If e.KeyCode = Keys.D7 Then
                HOLDCLICK_Click(hold7, e)
            End If
            If e.KeyCode = Keys.D8 Then
                HOLDCLICK_Click(hold8, e)
            End If
            If e.KeyCode = Keys.D9 Then
                HOLDCLICK_Click(hold9, e)
            End If
            If e.KeyCode = Keys.D0 Then
                HOLDCLICK_Click(hold10, e)
            End If

            If e.KeyCode = Keys.S Then
                BTNSave_Click(sender, e, "")
            End If

            If e.KeyCode = Keys.G Then
                ' Only for the "sales" user caption: totals InvoiceValue for the user id in Tag,
                ' once for the current DateValue and once for its month. The month test builds
                ' year-month text without zero padding on both sides, so month 3 is compared as
                ' "3" in SQL and in VB alike.
                If MAINFORM.Username.Caption.ToLower = "sales" Then
                    Try
                        Dim V = SingleDecimal("Select Sum(InvoiceValue) from Sales_Header Where Username='" & Val(MAINFORM.Username.Tag) & "' And Date='" & Format(DateValue, "yyyy-MM-dd") & "' ")
                        Dim V1 = SingleDecimal("Select Sum(InvoiceValue) from Sales_Header Where Username='" & Val(MAINFORM.Username.Tag) & "' And Convert(NVarchar(20),YEAR(Date))+'-'+Convert(NVarchar(20),Month(Date))='" & Year(DateValue) & "-" & Month(DateValue) & "' ")
                        MsgBox("Today:" & V & vbNewLine & "This Month:" & V1)

                    Catch ex As Exception

                    End Try
                End If

            End If

            If e.KeyCode = Keys.M Then
                Coupen_Sales_Load()
            End If
            If e.KeyCode = Keys.N Then
                BTNNew_Click(sender, e)
            End If
            If e.KeyCode = Keys.H Then
                PRICELIST_CHANGE()
            End If
            ' Ctrl+D and Ctrl+R work only while the matching button is visible, so the shortcut
            ' cannot bypass the button being hidden.
            If BTNDELETE.Visible Then
                If e.KeyCode = Keys.D Then
                    BTNDELETE_Click(sender, e)
                End If
            End If
            If Me.BTNReprint.Visible Then
                If e.KeyCode = Keys.R Then
                    Call BTNReprint_Click(sender, e)
                End If
            End If
            If e.KeyCode = Keys.L Then
                BTNCancel_Click(sender, e)
            End If
            If e.KeyCode = Keys.B Then
                BTNDeliveryboy_CLick(sender, e)
            End If
            ' Ctrl+T lets the user pick an invoice from the header table, limited to the current
            ' DateValue. It then lists the default bill layouts for the current Salestype and
            ' passes the chosen dialog's Quota with that invoice to Set_BillPrintInfo. Cancelling
            ' either dialog prints nothing.
            If e.KeyCode = Keys.T Then
                Dim INV As String = ""
                Using frm As New frmSearchdialog
                    frm.Table_Name = TABLE & "_HEADER"
                    frm.Tag = "INVOICE"
                    frm.AccessibleDescription = " AND DATE='" + Format(DateValue, "yyyy-MM-dd") + "'"
                    If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                        INV = frm.SEARCHTXT.Text
                    End If
                End Using
                If Not INV = "" Then
                    Dim frmsearch As New frmSEARCH

                    frmsearch.DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
                    frmsearch.Query = "Select ID,BillName  from GUI_Page_Settings Where BillFor ='" & Salestype.Text & "' And  SetDefault =1  "
                    If frmsearch.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Try
                            Set_BillPrintInfo(frmsearch.Quota, INV, False)
                        Catch ex As Exception

                        End Try

                    End If
                    frmsearch.Dispose()
                End If
            End If

        End If
        If e.KeyCode = Keys.F1 Then
            LPoint_Click(sender, e)
        End If
        If e.KeyCode = Keys.F2 Then
            TDate_Click(sender, e)
        End If
        If My.Computer.Keyboard.CtrlKeyDown() = True Then
            If e.KeyCode = Keys.E Then
                LVoucher_Click(sender, e)
            End If
        End If
        If e.KeyCode = Keys.F3 Then
            LCard_Click(sender, e)
        End If

        If e.KeyCode = Keys.F12 Then
            LastBill()
        End If
        If e.KeyCode = Keys.F9 Then
            LDiscount_II_Click(sender, e)
        End If
        ' F8 shows the purchase cost of the whole grid, but only when both the usertype check and
        ' the caption or option check pass.
        If e.KeyCode = Keys.F8 Then
            If MAINFORM.Usertype.ToString.ToLower = "admin" Then
                Dim USERTYPECAPTION As String = MAINFORM.Usertype.Caption
                Dim stypee As String = MAINFORM.GENERAL_OPTIONS_1("DISABLE_PURCHASERATE_USER_SALES")
                If USERTYPECAPTION = "ADMIN" Or stypee = "0" Then
                    Dim purchasetotal = 0D
                    For I = 0 To PGrid.RowCount - 1
                        Try
                            ' Per row the cost is quantity × rate. The rate is the SPLInclrate
                            ' cell, or PurchaseRate when that is 0, and a positive Weight
                            ' multiplies the quantity. Example: quantity 2, weight 1.5, SPL rate
                            ' 0, purchase rate 40 gives 3 × 40 = 120. A row that throws adds
                            ' nothing.
                            Dim X As Decimal = Val(PGrid.Rows(I).Cells("Quantity").Value)
                            Dim Weight As Decimal = Val(PGrid.Rows(I).Cells("Weight").Value)
                            Dim y = 0D
                            y = Val(PGrid.Rows(I).Cells(SPLInclrate.Name).Value)
                            If Val(y) = 0 Then
                                y = Val(PGrid.Rows(I).Cells(PurchaseRate.Name).Value)
                            End If
                            If Weight > 0 Then
                                X = Weight * X
                            End If
                            purchasetotal = purchasetotal + (X * y)

                        Catch ex As Exception

                        End Try
                    Next
                    MsgBox(purchasetotal)
                End If
            End If
        End If
        If e.KeyCode = Keys.F7 Then
            Creditaccount_Click(sender, e)

        End If
        If e.KeyCode = Keys.F10 Then
            Cashcustomer_Click(sender, e)
        End If
        If e.KeyCode = Keys.F11 Then
            Try
                ' Asks for a salesman short name and stores the matching Master_Account id in the
                ' cell Tag and the name in the Value. Single quotes are doubled so that names
                ' containing them still match.
                Dim salesmanshort = InputBox("Enter " & PGrid.CurrentRow.Cells("Product").Value & " Salesman!..", "Salesman")
                PGrid.CurrentRow.Cells("Salesman").Tag = SingleInteger("Select id  From Master_Account Where Shortname='" & salesmanshort.Replace("'", "''") & "'", False)
                PGrid.CurrentRow.Cells("Salesman").Value = SingleString("Select Name  From Master_Account Where Shortname='" & salesmanshort.Replace("'", "''") & "'")
            Catch ex As Exception

            End Try

        End If
        If e.KeyCode = Keys.F6 Then
            Try
                ' CDec throws on non-numeric input, and the Catch then leaves the row unchanged.
                ' Otherwise the row total is recalculated and checked before the form-wide
                ' Summations, so the grand total uses the new row figures.
                Dim Weight = CDec(InputBox("Enter " & PGrid.CurrentRow.Cells("Product").Value & " Weight!..", "Weight"))
                PGrid.CurrentRow.Cells("Weight").Value = Val(Weight)
                Call RowSummations(PGrid.CurrentRow.Index, "")
                Call Check_Error_Grid(PGrid.CurrentRow.Index)
                Call Summations("")
            Catch ex As Exception

            End Try

        End If
        If e.KeyCode = Keys.F4 Then
            Try
                If MAINFORM.Usertype.ToString.ToLower = "admin" Then
                    ' Returns the batch's SPLInclRate as text with a V suffix when it differs from
                    ' Purchaserate. If that text is blank after spaces are removed, the plain
                    ' Purchaserate is shown instead.
                    Dim Batchrate As String = SingleString("Select Convert(Nvarchar(20),SPLInclRate)+(Case When SPLInclrate<>Purchaserate Then 'V' Else '' End ) from Master_Batchlist   where ID='" & Val(PGrid.CurrentRow.Cells(BatchNO.Name).Tag) & "'")
                    If Batchrate.ToString.Replace(" ", "") = "" Then
                        Batchrate = SingleString("Select Purchaserate from Master_Batchlist   where ID='" & Val(PGrid.CurrentRow.Cells(BatchNO.Name).Tag) & "'")
                    End If
                    MsgBox(Batchrate, , "Sales")
                End If
            Catch ex As Exception

            End Try

        End If
        ' Ctrl+W toggles the delivery flag on the current row.
        If My.Computer.Keyboard.CtrlKeyDown() = True Then
            If e.KeyCode = Keys.W Then
                Try
                    DeliveryItems(PGrid.CurrentRow.Index)
                Catch ex As Exception

                End Try
            End If
        End If
    End Sub

#Region " POSTING"

    Public Sub Coupen_Sales_Load()
        Try
            ' Runs only when the account text is "coupensales", ignoring case.
            ' AccessibleDescription goes into the dialog and comes back on OK, so the coupon
            ' details carry over between openings. Val turns a non-numeric quantity or amount into
            ' 0.
            If TAccount.Text.ToLower = "coupensales" Then
                Dim frm As New frmCoupensales
                frm.AccessibleDescription = CoupenValue.AccessibleDescription
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    CoupenQty.Text = Val(frm.Qty.Text)
                    CoupenValue.Text = Val(frm.Amount.Text)
                    CoupenValue.AccessibleDescription = frm.AccessibleDescription
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Only paints flagged rows black and never resets unflagged ones, so it suits freshly loaded
    ''' rows; toggling is left to DeliveryItems.
    ''' </summary>
    Public Sub ViewDeliveryItems(I As Integer)
        Try
            If PGrid.Rows(I).Cells(DeliveryItem.Name).Value = "Yes" Then
                PGrid.Rows(I).HeaderCell.Style.BackColor = Color.Black
                PGrid.Rows(I).HeaderCell.Style.SelectionBackColor = Color.Black
            End If
        Catch ex As Exception

        End Try

    End Sub
    Public Sub DeliveryItems(i As Integer)
        Try
            ' An empty cell, which under VB string comparison also covers Nothing, becomes "Yes"
            ' with a black header. Any other value, not only "Yes", is cleared and the header goes
            ' back to white with the grid's default selection colour.
            If PGrid.Rows(i).Cells(DeliveryItem.Name).Value = "" Then
                PGrid.Rows(i).Cells(DeliveryItem.Name).Value = "Yes"
                PGrid.Rows(i).HeaderCell.Style.BackColor = Color.Black
                PGrid.Rows(i).HeaderCell.Style.SelectionBackColor = Color.Black

            Else
                PGrid.Rows(i).Cells(DeliveryItem.Name).Value = ""
                PGrid.Rows(i).HeaderCell.Style.BackColor = Color.White
                PGrid.Rows(i).HeaderCell.Style.SelectionBackColor = PGrid.RowsDefaultCellStyle.SelectionBackColor
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region


End Class
