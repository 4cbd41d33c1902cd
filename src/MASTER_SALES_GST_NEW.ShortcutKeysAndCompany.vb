' Handles keyboard shortcuts for a GST sales voucher form and the helper routines they drive.
' These routines switch the billing company or user, toggle the payment term, reopen a saved bill
' for editing and show profit or purchase-history lookups. Master_Product_KeyDown is the one
' dispatcher, and most keys call click handlers defined elsewhere in the class. LoadCompany must
' fill CList before Change_Company can cycle companies. Company and user switches both end by
' rebuilding TInvoice.Text through General_Class.InvoiceID.
Imports System.Windows.Forms
Imports CarlosAg.ExcelXmlWriter
Imports System.Drawing.Printing
Imports Newtonsoft.Json
Imports DevExpress.XtraReports.UI

Partial Public Class MASTER_SALES_GST_NEW
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Shown by Ctrl+Q and filled with the current product's ten most recent purchases.
    ''' </summary>
    Public WithEvents CGrid As MyDataGridView
    Private WithEvents TAccount As System.Windows.Forms.Label
    Private WithEvents BTNPrint As System.Windows.Forms.Label
    Public WithEvents BTNReprint As System.Windows.Forms.Label
    Private WithEvents LInvoicevalue As System.Windows.Forms.Label
    Private WithEvents LTERM As System.Windows.Forms.Label
    Private WithEvents Label31 As System.Windows.Forms.Label
    Private WithEvents LCBalance As System.Windows.Forms.Label
    Private WithEvents LCard As System.Windows.Forms.Label
    Private WithEvents LAdditional As System.Windows.Forms.Label

    Sub f3_mode_of_payment()
        Dim Account_Type As Integer
        ' Payment-term changes apply only while Label31 is visible and the account's type is not
        ' 1. The looked-up type is also cached on TAccount.AccessibleDescription.
        If Label31.Visible = True Then
            Account_Type = SingleInteger("Select accounttype from Master_Account Where ID='" & Replace(CStr(TAccount.Tag), "'", "''") & "'", False)
            TAccount.AccessibleDescription = Account_Type
            If Account_Type = 1 Then
            Else
                ' Take an invoice of 1000 with 200 on card. A nonzero balance moves 800 into the
                ' cash receipt and sets CASH. The next F3 finds a zero balance, moves 800 back to
                ' the balance and sets CREDIT, so repeated presses alternate. If the card amount
                ' equals the invoice and the balance is zero, the term becomes CREDITCARD instead.
                If TCashreceipt.Visible = False Then
                    If Val(LInvoicevalue.Text) <> 0 Then
                        If Val(LCBalance.Text) <> 0 Then
                            TCashreceipt.Text = Val(LInvoicevalue.Text) - Val(LCard.Text)
                            LCBalance.Text = 0
                            LTERM.Text = "CASH"
                        ElseIf Val(LInvoicevalue.Text) = Val(LCard.Text) Then
                            LTERM.Text = "CREDITCARD"
                        Else
                            TCashreceipt.Text = 0
                            LCBalance.Text = Val(LInvoicevalue.Text) - Val(LCard.Text)
                            LTERM.Text = "CREDIT"
                        End If
                    Else
                        ' With a zero invoice value no amounts are recomputed and only the term
                        ' flips: CREDIT becomes CASH, and any other term becomes CREDIT.
                        If (LTERM.Text = "CREDIT") Then
                            LTERM.Text = "CASH"
                        Else
                            LTERM.Text = "CREDIT"
                        End If
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Locks the NetAmount column and puts the cursor on the row before the grid's last row. With
    ''' fewer than two rows the index is negative and the exception is swallowed, so only the column
    ''' lock takes effect.
    ''' </summary>
    Sub Edit_SET_Cursor()
        Try
            NetAmount.ReadOnly = True
            PGrid.CurrentCell = PGrid.Rows(PGrid.Rows.Count - 2).Cells(NetAmount.Name)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Builds CList in the order the query returns names, and Change_Company cycles through that
    ''' order.
    ''' </summary>
    Sub LoadCompany()
        Dim DT As New DataTable
        CList.Clear()
        DT = Get_Datatable("Select Name from Master_Company")
        For i As Integer = 0 To DT.Rows.Count - 1
            CList.Add(DT.Rows(i).Item(0))
        Next
    End Sub
    Sub Change_Company()
        Dim Name As String, Index As Integer
        ' Runs only when VNoId is zero and the form is not in ESTIMATED mode; otherwise Ctrl+U
        ' leaves the company as it is.
        If VNoId = 0 And AccessibleName <> "ESTIMATED" Then
            Try
                Name = ""
                ' Picks the first company after the current one in the list whose name differs,
                ' wrapping round, so with A, B and C Ctrl+U goes A, B, C, A.
                Dim StartIndex As Integer = CList.IndexOf(MAINFORM.CompanyName.Caption) + 1
                ' If the current caption is not in CList, IndexOf gives -1 and the search starts
                ' at the first entry. An empty list skips the loop and keeps the caption.
                For Index = 0 To CList.Count - 1
                    Name = MAINFORM.CompanyName.Caption
                    If (Name <> CList((StartIndex + Index) Mod CList.Count)) Then
                        MAINFORM.CompanyName.Caption = CList((StartIndex + Index) Mod CList.Count)
                        Name = MAINFORM.CompanyName.Caption
                        Exit For
                    End If
                Next
                ' The company id, voucher prefix and invoice number are re-read for whatever
                ' caption is now set, even if it did not change. Any failure here is swallowed.
                MAINFORM.CompanyName.Tag = SingleInteger("Select id from master_company where Name='" & Replace(MAINFORM.CompanyName.Caption, "'", "''") & "'", False)
                TInvoice.Tag = SingleString("select Defaultprefix from settings_voucherprefix Where formname='" & Replace(Salestype.Text, "'", "''") & "'")
                TInvoice.Text = General_Class.InvoiceID(Salestype.Text, TABLE & "_Header", Val(MAINFORM.Username.Tag), "", Val(TAccount.Tag), Format(DateValue, "dd/MM/yy"), TInvoice.Tag)
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Several independent If blocks can fire for one key; for example, Ctrl+U runs both
    ''' Change_Company and, further down, Loadinfo. Ctrl and Shift are read from
    ''' My.Computer.Keyboard at handling time rather than from the event arguments.
    ''' </summary>
    Private Sub Master_Product_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.U And My.Computer.Keyboard.CtrlKeyDown = True Then
            Change_Company()
        End If
        If e.KeyCode = Keys.Enter Then

        End If
        If My.Computer.Keyboard.CtrlKeyDown = True Then
            If (e.KeyCode = Keys.J) Then
                HOLDCLICK_Click("add")
            ElseIf (e.KeyCode = Keys.K) Then
                HOLDCLICK_Click("search")
            End If
            If (e.KeyCode = Keys.G) Then
                Lship_Click(sender, e)
            End If
            If (e.KeyCode = Keys.H) Then
                BTNSearch_Click(sender, e, "")
            End If
            If (e.KeyCode = Keys.I) Then
                TaxType()
            End If
            If (e.KeyCode = Keys.C) Then
                btnincentives_Click(sender, e)
            End If
            If (e.KeyCode = Keys.B) Then
                LCard_Click(sender, e)
            End If
        End If
        If My.Computer.Keyboard.CtrlKeyDown = True Then
            If (e.KeyCode = Keys.Q) Then
                Try
                    CGrid.Visible = True
                    ' The date uses SQL Server style 3 (dd/mm/yy), the rate is net amount per
                    ' unit, and rows are sorted newest purchase first. If there is no current row
                    ' or the query fails, the exception is swallowed but the grid has already been
                    ' made visible.
                    CGrid.DataSource = Get_Datatable("SELECT Top(10) (SELECT Convert(NVarchar(20),Date,3) FROM Purchase_Header  WHERE SH.VNo =VNo ) AS Date,Convert(Decimal(15,2),Netamount/Quantity) as Rate,Convert(Decimal(15,2),Quantity) as Qty   FROM Purchase_body SH Where  product='" & Val(PGrid.CurrentRow.Cells(Product.Name).Tag) & "' order by (SELECT Date FROM Purchase_Header  WHERE SH.VNo =VNo ) Desc")
                Catch ex As Exception
                End Try

            End If
        End If
        ' End only acts while the bill is editable. With the cash-receipt box hidden it saves and
        ' prints, then sends Home. With the box shown it only moves focus there.
        If PGrid.ReadOnly = False Then
            If TCashreceipt.Visible = False Then
                If e.KeyCode = Keys.End Then
                    BTNSave_Click(sender, e, "PRINT")
                    System.Windows.Forms.SendKeys.Send("{HOME}")

                End If
            Else
                If e.KeyCode = Keys.End Then
                    TCashreceipt.Focus()
                End If
            End If
        End If
        If My.Computer.Keyboard.CtrlKeyDown = True Then
            ' Save and save-and-print need an editable bill, while the other Ctrl shortcuts below
            ' work in either state.
            If PGrid.ReadOnly = False Then

                If (e.KeyCode = Keys.S) Then
                    BTNSave_Click(sender, e, "")

                End If

                If (e.KeyCode = Keys.P) Then
                    BTNSave_Click(sender, e, "PRINT")
                End If
            End If
            If (e.KeyCode = Keys.N) Then
                BTNNew_Click(sender, e)
            End If
            If (e.KeyCode = Keys.D) Then
                BTNDelete_click(sender, e)
            End If
            If (e.KeyCode = Keys.Y) Then
                EwayBilltxt_Click(sender, e)
            End If
            ' Ctrl+R reprints only while the reprint button is visible.
            If BTNReprint.Visible Then
                If (e.KeyCode = Keys.R) Then
                    BTNReprint_Click(sender, e)
                End If
            End If
            If (e.KeyCode = Keys.L) Then
                BTNCancel_Click(sender, e)
            End If

        End If

        If My.Computer.Keyboard.CtrlKeyDown = True Then
            If (e.KeyCode = Keys.T) Then
                TDate_Click(sender, e)
            End If
            If (e.KeyCode = Keys.W) Then
                TotalDiscount_Click(sender, e)
            End If
        End If
        If (e.KeyCode = Keys.F12) Then
            BTNNetcharges_Click(sender, e)
        End If
        If (e.KeyCode = Keys.F1) Then
            TMessage_Click(sender, e)
        End If
        If (e.KeyCode = Keys.F3) Then
            f3_mode_of_payment()
        End If

        If (e.KeyCode = Keys.F4) Then
            Pointscustomer_Click(sender, e)
        End If
        If My.Computer.Keyboard.CtrlKeyDown = True Then
            If (e.KeyCode = Keys.U) Then
                Loadinfo()
            End If
            If (e.KeyCode = Keys.O) Then
                LOrderTaken_Click(sender, e)
            End If
        End If
        If (e.KeyCode = Keys.F9) Then
            LDiscount_II_Click(sender, e)
        End If
        If (e.KeyCode = Keys.F11) Then
            Salesman_Click(sender, e)
        End If
        ' Admin only; sums NetAmount minus SP_Rate over every row except the last and ignores
        ' negative differences. Net amounts of 120 and 90 against an SP_Rate of 100 give 20 + 0 =
        ' 20. A row that throws is skipped.
        If (e.KeyCode = Keys.F8) And My.Computer.Keyboard.CtrlKeyDown = False Then
            Dim Profit As Decimal, TotalProfit As Decimal, i As Integer, GrossAmt As Decimal, QTY As Decimal, NetAmt As Decimal
            Dim Usertypeadmin As String = MAINFORM.Usertype.Caption
            If Usertypeadmin = "ADMIN" Then
                TotalProfit = 0
                For i = 0 To PGrid.RowCount - 2
                    Try
                        QTY = Val(PGrid.Rows(i).Cells(Quantity.Name).Value)
                        GrossAmt = Val(PGrid.Rows(i).Cells(SP_Rate.Name).Value)
                        NetAmt = Val(PGrid.Rows(i).Cells(NetAmount.Name).Value)
                        Profit = NetAmt - GrossAmt
                        If Profit >= 0 Then
                            TotalProfit += Profit
                        End If
                    Catch ex As Exception
                    End Try
                Next
                MsgBox(Math.Round(TotalProfit, 2))
            End If
        End If
        ' Ctrl+F8 does the same for the current row only and shows the product with its
        ' difference. A negative difference shows as 0.
        If (e.KeyCode = Keys.F8) And My.Computer.Keyboard.CtrlKeyDown = True Then
            Dim Profit As Decimal, TotalProfit As Decimal, i As Integer, GrossAmt As Decimal, QTY As Decimal, NetAmt As Decimal
            Dim Usertypeadmin As String = MAINFORM.Usertype.Caption
            If Usertypeadmin = "ADMIN" Then
                TotalProfit = 0
                i = PGrid.CurrentRow.Index
                Try
                    QTY = Val(PGrid.Rows(i).Cells(UnitQty.Name).Value)
                    GrossAmt = Val(PGrid.Rows(i).Cells(SP_Rate.Name).Value)
                    NetAmt = Val(PGrid.Rows(i).Cells(NetAmount.Name).Value)
                    Profit = NetAmt - GrossAmt
                    If Profit >= 0 Then
                        TotalProfit += Profit

                    End If
                Catch ex As Exception
                End Try
                MsgBox(PGrid.Rows(i).Cells(Product.Name).Value & vbNewLine & Math.Round(TotalProfit, 2))
            End If
        End If
        If (e.KeyCode = Keys.F7) Then
            Creditaccount_Click(sender, e)

        End If
        If (e.KeyCode = Keys.F5) Then

            Try
                ' The additional percentage can only be set while the grid has a single row. The
                ' Integer variable rounds the input to a whole number, so 12.5 gives 12. A
                ' negative value is ignored, while cancelling gives 0, which is accepted.
                If PGrid.RowCount = 1 Then
                    Dim AdditionalPercentage As Integer = Val(InputBox("Additional Sales % ", "Additional?", Val(LAdditional.Text)))
                    If AdditionalPercentage >= 0 Then
                        LAdditional.Text = AdditionalPercentage
                    End If
                Else
                    Lstatus.Text = "Additional Rate Avail On First Row"
                End If
            Catch ex As Exception

            End Try
        End If
        ' F6 opens the price list on a bill with one row, or at any time when
        ' NEWBILL_PRICELIST_CHANGE is 0.
        If (PGrid.RowCount = 1) Or (NEWBILL_PRICELIST_CHANGE = 0) Then
            If (e.KeyCode = Keys.F6) Then
                Click_Pricelist_info(Nothing, Nothing)
            End If
        End If
        If (e.KeyCode = Keys.M) And My.Computer.Keyboard.ShiftKeyDown = True And My.Computer.Keyboard.CtrlKeyDown = True Then ' Edit Master
            EDIT_PRODUCT(0, "")
        End If
        ' Runs on every key press, so MAINFORM records this form as the active sales grid and
        ' resets TAB_Enter_By.
        MAINFORM.Current_Grid_Form = "SALES"
        MAINFORM.SalesFNO = Me.Tag
        TAB_Enter_By = False
        If Set_ReadOnly_User_Search_Bill = 0 Then
            If e.KeyCode = Keys.E And My.Computer.Keyboard.CtrlKeyDown = True Then
                ' A bill with an IRN code cannot be reopened, and either answer to the message
                ' exits.
                If IRNCode.Text <> "" Then
                    If Cus_Msg_Box("E-INVOICE BILL", "Can't Edit E-Invoice Bill", False, "", "OK") = "OK" Then
                        Exit Sub
                    Else
                        Exit Sub
                    End If
                End If
                ' When this option is 0, the empty branch falls through to Editpassed with no
                ' password. Otherwise the entered password must match an ADMIN or MANAGER user,
                ' and the user must confirm.
                If MAINFORM.GENERAL_OPTIONS_1("Edit_With_Admin_Password") = 0 Then
                ElseIf PASSWORDFORM.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    If 0 <> SingleInteger("select Count(*) from Master_User Where UserType IN ('ADMIN','MANAGER') And Password='" & Replace(PASSWORDFORM.TextBox1.Text, "'", "''") & "'", False) Then
                        If MsgBox("Confirm To Edit This " & TInvoice.Text & " Voucher?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                            GoTo Editpassed
                        End If
                    End If
                    Exit Sub
                Else
                    Exit Sub
                End If
' Unlocks the grid, cash receipt, save and print, so the loaded bill can be changed and saved
' again.
Editpassed:
                Edit_SET_Cursor()
                Lstatus.Text = ""
                PGrid.ReadOnly = False
                TCashreceipt.Enabled = True
                BTNSave.Enabled = True
                BTNPrint.Enabled = True
            End If
        End If
    End Sub



    ''' <summary>
    ''' For non-admin users with multiuser billing, Ctrl+U steps through MAINFORM.UList, whose
    ''' entries are split on "~" into id, name and type. K wraps back to 0 past the end. If the
    ''' chosen entry's type is ADMIN, the guard fails on the next press and cycling stops.
    ''' </summary>
    Sub Loadinfo()
        If MULTIUSER_BILLING = 1 And MAINFORM.Usertype.Caption <> "ADMIN" Then
            If MAINFORM.UList.Count > K Then
                BTN_Username.Text = MAINFORM.UList.Item(K)
                BTN_Username.Tag = MAINFORM.UList(K).ToString.Split("~")(0)
                MAINFORM.Username.Tag = MAINFORM.UList(K).ToString.Split("~")(0)
                MAINFORM.Username.Caption = MAINFORM.UList(K).ToString.Split("~")(1)
                MAINFORM.Usertype.Caption = MAINFORM.UList(K).ToString.Split("~")(2)
                BTN_Username.AccessibleDescription = MAINFORM.Usertype.Caption
                BTN_Username.AccessibleName = MAINFORM.Username.Caption
                K += 1
            Else
                K = 0
                BTN_Username.Text = MAINFORM.UList.Item(K)
                BTN_Username.Tag = MAINFORM.UList(K).ToString.Split("~")(0)
                MAINFORM.Username.Tag = MAINFORM.UList(K).ToString.Split("~")(0)
                MAINFORM.Username.Caption = MAINFORM.UList(K).ToString.Split("~")(1)
                MAINFORM.Usertype.Caption = MAINFORM.UList(K).ToString.Split("~")(2)
                BTN_Username.AccessibleDescription = MAINFORM.Usertype.Caption
                BTN_Username.AccessibleName = MAINFORM.Username.Caption
                K += 1
            End If
            ' The invoice number is rebuilt because the user id is one of InvoiceID's inputs.
            TInvoice.Text = General_Class.InvoiceID(Salestype.Text, TABLE & "_Header", Val(MAINFORM.Username.Tag), "", Val(TAccount.Tag), Format(DateValue, "dd/MM/yy"), TInvoice.Tag)
        End If
    End Sub
    ''' <summary>
    ''' When the user id on BTN_Username differs from MAINFORM's, copies that user's id, type and
    ''' name back into MAINFORM and rebuilds the invoice number. Does nothing for admins or when
    ''' multiuser billing is off.
    ''' </summary>
    Sub Check_Update()
        Dim Usertype As Integer
        If MULTIUSER_BILLING = 1 And MAINFORM.Usertype.Caption <> "ADMIN" Then
            Usertype = Val(MAINFORM.Username.Tag)
            If Val(BTN_Username.Tag) = Usertype Then
            Else
                MAINFORM.Username.Tag = Val(BTN_Username.Tag)
                MAINFORM.Usertype.Caption = BTN_Username.AccessibleDescription
                MAINFORM.Username.Caption = BTN_Username.AccessibleName
                TInvoice.Text = General_Class.InvoiceID(Salestype.Text, TABLE & "_Header", Val(MAINFORM.Username.Tag), "", Val(TAccount.Tag), Format(DateValue, "dd/MM/yy"), TInvoice.Tag)
            End If
        End If
    End Sub
End Class
