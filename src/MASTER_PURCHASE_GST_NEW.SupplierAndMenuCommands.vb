Imports System.Data.SqlClient
Imports System.Math
Partial Public Class MASTER_PURCHASE_GST_NEW
    Inherits System.Windows.Forms.Form

    Private Sub TAccount_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LAccount.Click, TAccount.Click

        Using f As New frmSearchdialog
            f.Tag = "ACCOUNT"
            f.Text = "SUPPLIER"
            Dim Purchase_Account_Search As String = ""
            Try
                ' If the option lookup throws, the search setting stays empty and the default
                ' account-type list below is used.
                Purchase_Account_Search = MAINFORM.GENERAL_OPTIONS_1("Purchase_Account_Search")
            Catch ex As Exception
            End Try
            ' This default list also covers any option value not matched below, so an unrecognised
            ' setting behaves like "Customer,Supplier Only".
            Dim AccType As String = "3,4,1" '3=CUSTOMER 4=SUPPLIER 

            If Purchase_Account_Search = "Supplier Only" Then
                AccType = "4,1" '3=CUSTOMER 4=SUPPLIER 
            ElseIf Purchase_Account_Search = "Customer,Supplier Only" Then
                AccType = "3,4,1" '3=CUSTOMER 4=SUPPLIER 
            ElseIf Purchase_Account_Search = "Customer,Supplier,Salesman Only" Then
                AccType = "3,4,6,1" '3=CUSTOMER 4=SUPPLIER 
            End If
            Dim Addtional As String = ""
            If COMPANY_WISE_ACCOUNT_TYPE <> "" Then
                ' When company-wise types are set, the search is further limited to those types
                ' belonging to the company whose id is in MAINFORM.CompanyName.Tag.
                Addtional = " And  (Accounttype In (" & COMPANY_WISE_ACCOUNT_TYPE & ") AND cOMPANY='" & MAINFORM.CompanyName.Tag & "') "
            End If
            ' The search dialog receives this SQL filter fragment through AccessibleDescription;
            ' it starts with AND so it can be appended to the dialog's own WHERE clause.
            f.AccessibleDescription = " AND accounttype IN (" & AccType & ") " & Addtional

            If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Apostrophes in the chosen name are doubled so it fits inside the SQL string
                ' literal. A name with no matching account goes to EDIT_ACCOUNT with id 0 and type
                ' 4; otherwise the id is read again and kept in TAccount.Tag, which every later
                ' lookup in this form uses.
                If SingleInteger("Select Id from Master_Account Where Name='" & Replace(f.SEARCHTXT.Text, "'", "''") & "'", False) = 0 Then
                    EDIT_ACCOUNT(TAccount, 0, "SUPPLIER", 4, f.SEARCHTXT.Text, "")
                Else
                    TAccount.Text = f.SEARCHTXT.Text
                    TAccount.Tag = SingleInteger("Select Id from Master_Account Where Name='" & Replace(f.SEARCHTXT.Text, "'", "''") & "'", False)
                End If
                ' An account of type 1 sets the term to CASH and any other type sets CREDIT, which
                ' also becomes the default when the id lookup returns 0.
                If SingleInteger("Select accounttype from Master_Account Where ID='" & TAccount.Tag & "'", False) <> 1 Then
                    LTERM.Text = "CREDIT"
                Else
                    LTERM.Text = "CASH"
                End If

                ' The information label is built as three lines: name, full name and first address
                ' line, each fetched by a separate query on the stored id.
                LAcccountinformation.Text = SingleString("Select Name from Master_Account Where ID='" & TAccount.Tag & "'") & vbNewLine
                LAcccountinformation.Text &= SingleString("Select FullName from Master_Account Where ID='" & TAccount.Tag & "'") & vbNewLine
                LAcccountinformation.Text &= SingleString("Select Address1 from Master_Account Where ID='" & TAccount.Tag & "'") & vbNewLine

                Balanceinfo()
            End If
        End Using
    End Sub
    Sub Balanceinfo()
        ' This default stays when the account is type 1 or when any query fails, because the Catch
        ' is silent.
        LBalance.Text = "Dr 0.00"
        Try
            If SingleString("Select Accounttype from Master_Account Where ID='" & TAccount.Tag & "'") <> 1 Then
                ' Debits minus credits from the ledger, rounded to 2 places. For example, debits
                ' 500 and credits 800 give -300, which is shown as "Cr" followed by 300.
                Dim b As Decimal = SingleDecimal("select Convert(Decimal(15,2),ISNULL (Sum(Debit),0)-ISNULL (Sum(Credit),0)) from S_B_AccountLedger Where Account='" & TAccount.Tag & "'")
                If b < 0 Then
                    LBalance.Text = "Cr " & Math.Abs(b)
                Else
                    LBalance.Text = "Dr " & b
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub Message_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TMessage.Click, LPoint1.Click, Label29.Click
        Dim Str, Str1 As String
        Str1 = TMessage.Text
        ' The dialog opens pre-filled with the current message, and whatever it returns replaces
        ' the message.
        Str = Global.LanvaTec.General_Class.Cus_Multiline_Box("Enter Message:", "Message", True, TMessage.Text, "OK", "OK")
        TMessage.Text = Str
    End Sub

    Private Sub BTNRefVNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label21.Click, RefVNO.Click
        Dim P As New PurchaseForm
        P.TBillNo.Text = RefVNO.Text
        ' RefDate.Tag holds the yyyy-MM-dd form written when the dialog returns below; an empty
        ' Tag means no reference date has been set yet, so the date controls keep their defaults.
        If RefDate.Tag <> "" Then
            Try
                P.TDate.Text = RefDate.Text
                P.TDate.DateTime = RefDate.Tag
            Catch ex As Exception

            End Try
        End If

        P.Supplier.Text = TAccount.Text
        P.Supplier.Tag = TAccount.Tag
        ' Val takes only the leading number of the label text, so a blank label passes 0.
        P.TAmount.Text = Val(EstNetamountLBL.Text)
        P.Taxtype.Text = LTaxType.Text
        P.TType.Text = CommodityCode.Text
        P.TMode.Text = LTERM.Text

        If P.ShowDialog = Windows.Forms.DialogResult.OK Then
            TAccount.Text = P.Supplier.Text
            TAccount.Tag = P.Supplier.Tag
            RefVNO.Text = P.TBillNo.Text
            ' The Tag keeps a sortable yyyy-MM-dd string for the next call, and the Text shows
            ' dd/MM/yyyy.
            RefDate.Tag = Format(P.TDate.DateTime, "yyyy-MM-dd")
            RefDate.Text = Format(P.TDate.DateTime, "dd/MM/yyyy")
            EstNetamountLBL.Text = P.TAmount.Text
            LTaxType.Text = P.Taxtype.Text
            CommodityCode.Text = P.TType.Text
            LTERM.Text = P.TMode.Text
        End If
    End Sub


    Private Sub IToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNInsert.Click
        Try
            ' Inserts one blank row above the current row; with no current row the call throws and
            ' nothing happens.
            PGrid.Rows.Insert(PGrid.CurrentRow.Index, 1)
        Catch ex As Exception

        End Try
    End Sub


    Sub Purchase_Return(ByVal VNO As String, ByVal AMOUNT As Decimal)
        ' Runs only when the form is working on purchase returns, and it skips type-1 accounts
        ' entirely.
        If TABLE.ToLower = "purchasereturn" Then
            If SingleInteger("Select AccountType from Master_Account Where ID='" & TAccount.Tag & "'", False) = 1 Then Exit Sub
            ' Existing adjustments for this voucher are removed before the dialog opens, so saving
            ' again replaces them. If the dialog is cancelled, the voucher is left with no
            ' adjustment rows.
            Dim J11 As Boolean = Cmd_Execute("DELETE FROM RETURNBILLADJUSTMENT_BODY WHERE VNO='" & Replace(VNO, "'", "''") & "'")
            If J11 = True Then
                Using f As New MASTER_RETURNADJUSTMENTS
                    f.TVNo.Text = VNO
                    f.TBILLAMOUNT.Text = AMOUNT
                    f.PARTICULAR = "PURCHASE"
                    f.MODES = "DEBIT"
                    f.Tag = Val(TAccount.Tag)

                    If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Dim SV, TVNO, Amt As String
                        For I As Integer = 0 To f.PGrid.Rows.Count - 1
                            TVNO = f.PGrid.Rows(I).Cells.Item("VNo").Value
                            Amt = Val(f.PGrid.Rows(I).Cells.Item("Amount").Value)

                            ' Grid rows with a zero or non-numeric amount are not stored.
                            If Amt <> 0 Then
                                ' The account and date come from subqueries on
                                ' Purchasereturn_Header, so the return header must already be
                                ' saved under this voucher number before this runs.
                                SV = "INSERT INTO RETURNBILLADJUSTMENT_BODY(" _
                                & "VNO," _
                                & "ACCOUNT," _
                                & "TOWARDSVNO," _
                                & "AMOUNT," _
                                & "TYPE," _
                                & "MODE," _
                                & "date" _
                                & ")" _
                                & "VALUES(" _
                                & "'" & Replace(VNO, "'", "''") & "'," _
                                & "(SELECT account from Purchasereturn_Header  where VNo='" & Replace(VNO, "'", "''") & "')," _
                                & "'" & Replace(TVNO, "'", "''") & "'," _
                                & "" & Amt & "," _
                                & "'" & "PURCHASERETURN" & "'," _
                                & "'" & "DEBIT" & "'," _
                                & "(SELECT date from Purchasereturn_Header  where VNo='" & Replace(VNO, "'", "''") & "')" _
                                & ")"
                                Cmd_Execute(SV)
                            End If
                        Next
                    End If
                End Using
            End If
        End If
    End Sub

    Private Sub LocationAdjustmentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LocationAdjustmentToolStripMenuItem.Click
        Try

            Dim f As New StockLocation_Adjustment
            ' The product cell's Tag carries the product id that is used for the stock lookup.
            f.LProductName.Text = PGrid.CurrentRow.Cells(Product.Name).Value : f.LProductName.Tag = PGrid.CurrentRow.Cells(Product.Name).Tag
            f.Stock.Text = SingleDecimal("Select Quantity from Master_Product where ID='" & Val(f.LProductName.Tag) & "'")

            If f.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            End If
        Catch ex As Exception

        End Try
    End Sub


    Sub OtherCost2Amount()
        Dim Include_GST As String = MAINFORM.GENERAL_OPTIONS_2("Purchase_Net_Charges_Include_GST")
        ' The option selects which other-cost column receives the spread; the two values are
        ' exclusive, so at most one branch runs.
        If Include_GST = "OTHERCOST1" Then


            Dim AMOUNT2, Charges, Charges1, CHARGES2, Temp, j, P1, P2 As Decimal
            ' The total is read once before the loop, so each row's share uses the net total as it
            ' stood before any row was recomputed. For example, net 1000, charges 50 and row net
            ' 200 give a row share of 10.
            AMOUNT2 = Val(NetAmountLBL.Text) ' COMPARE PART
            Charges = Val(NetchargeLBL.Text)

            ' Count - 2 leaves out the last grid row, matching Summations. There is no Try here,
            ' so a zero net total throws to the caller.
            For i = 0 To PGrid.Rows.Count - 2
                P1 = Val(PGrid.Rows(i).Cells(NetAmount.Name).Value) / Val(AMOUNT2)
                Charges1 = Val(Charges) * P1
                PGrid.Rows(i).Cells("othercostamount1").Value = Charges1
                RowSummations(i, "")
            Next

            Summations("")
        End If
        If Include_Gst = "OTHERCOST2" Then
            Dim AMOUNT_2, Charges_1, Charges_2, Temp_2, j_1, P1_1, P2_2 As Decimal
            AMOUNT_2 = Val(NetAmountLBL.Text) ' COMPARE PART
            Charges_1 = Val(NetchargeLBL.Text)
            For i = 0 To PGrid.Rows.Count - 2
                P1_1 = Val(PGrid.Rows(i).Cells(NetAmount.Name).Value) / Val(AMOUNT_2)
                Charges_2 = Val(Charges_1) * P1_1
                PGrid.Rows(i).Cells("othercostamount2").Value = Charges_2
                RowSummations(i, "")
            Next
            Summations("")
        End If
    End Sub


    Private Sub C_Discount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LDiscount_II.Click, LBL_Discount_II.Click
        Try

            ' AccessibleName records the mode: "%" means the discount is held as a percentage in
            ' the Tag, and "" means an amount in the Text. The prompt is pre-filled with whichever
            ' one matches the mode.
            If LDiscount_II.AccessibleName Is Nothing Then LDiscount_II.AccessibleName = "%"
            Dim discount As Decimal = Nothing
            If LDiscount_II.AccessibleName.Contains("%") = False Then
                LDiscount_II.AccessibleName = ""
                discount = LDiscount_II.Text
            Else
                discount = LDiscount_II.Tag
                LDiscount_II.AccessibleName = "%"
            End If

            discount = Math.Round(discount, 2)

            Dim judge1 As String = InputBox("ENTER DISCOUNT:", "DISCOUNT", Val(discount) & LDiscount_II.AccessibleName)
            ' InputBox returns an empty string on Cancel, which leaves the discount unchanged.
            If judge1 = "" Then Exit Sub
            Dim judge As Decimal = Val(judge1)

            Try

                ' An entry without % is an amount. It is stored in Text and converted to a
                ' percentage of net for the Tag, so 50 on a net of 1000 becomes 5. An entry with %
                ' is kept as a percentage, and Text is not changed here.
                If judge1.Contains("%") = False Then
                    LDiscount_II.AccessibleName = ""
                    Dim discount_P As Decimal = Val(judge) / Val(NetAmountLBL.Text) * 100
                    LDiscount_II.Text = judge
                    judge = discount_P

                Else
                    LDiscount_II.AccessibleName = "%"
                End If
            Catch ex As Exception

            End Try

            ' With option 1 the discount is spread over the rows. Otherwise the per-row shares are
            ' cleared, including the last row, so that Summations subtracts the discount from the
            ' total once when that option is 0.
            If Val(MAINFORM.GENERAL_OPTIONS_1("Purchase_NET_Discount_Include_GST")) = 1 Then
                OtherDisc2Amount()

            Else

                For J = 0 To PGrid.RowCount - 1
                    PGrid.Rows(J).Cells(deductionamount2.Name).Value = 0
                Next

            End If

            LDiscount_II.Tag = judge
            Summations("")
        Catch ex As Exception

        End Try


    End Sub
    Sub OtherDisc2Amount()
        Try
            Dim Discount_Amount, Tmp1, Charges, Tmp2, Tmp3 As Decimal
            ' Shares are in proportion to row gross. For example, gross total 2000, discount 100
            ' and row gross 500 give 25. A zero gross total throws, and the Catch stops the spread
            ' at that row.
            Tmp3 = Val(GrossLBL.Text) ' COMPARE PART
            Discount_Amount = Val(LDiscount_II.Text)
            For i = 0 To PGrid.Rows.Count - 2
                Tmp1 = Val(PGrid.Rows(i).Cells(Gross.Name).Value) / Val(Tmp3)
                Charges = Val(Discount_Amount) * Tmp1
                PGrid.Rows(i).Cells(deductionamount2.Name).Value = Charges
                RowSummations(i, "")
            Next
            Summations("")
        Catch ex As Exception

        End Try
    End Sub
    Private Sub BTN_Purchaseorder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Purchaseorder.Click
        ' Loading an order is allowed only when the grid holds just its single empty row.
        If PGrid.RowCount <> 1 Then MsgBox("Please Cancel/Save Records...") : Exit Sub
        Using f As New frmSearchdialog
            f.Table_Name = "PURCHASEORDER_HEADER"
            f.Tag = "INVOICE"
            Dim SS1 As String = ""
            ' When user-wise search is enabled for order conversion, only orders whose Username
            ' matches the current user's id are listed.
            If USER_WISE_SEARCH.ToUpper.Contains("PURCHASEORDERCONVERT_") = True Then
                SS1 = "  And Username='" & Val(MAINFORM.Username.Tag) & "'"
            End If
            f.AccessibleDescription = " " & SS1
            If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The chosen order number is kept both in the form's AccessibleDescription and in
                ' Ordervnos before its rows are loaded into the grid.
                Me.AccessibleDescription = f.SEARCHTXT.Text : Ordervnos = f.SEARCHTXT.Text
                VIEWRowAdd("PURCHASEORDER", f.SEARCHTXT.Text, "")
                Me.AccessibleName = ""
                ' The form is marked NEW after loading, so the converted order is handled as a new
                ' purchase entry.
                Me.AccessibleName = "NEW"
                Mode = "NEW"

            End If
        End Using
    End Sub

    Private Sub ChangeunitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeunitToolStripMenuItem.Click
        Try
            Using f As New frmSEARCH
                f.Query = "Select ID,Name from Master_Unit Where Name Like '#values#%'"
                If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' The current row's Unit cell Tag holds the price-list id whose unit is
                    ' replaced by the chosen unit's id.
                    If Cmd_Execute("Update  Master_Pricelist SET Unit='" & f.QuotaID & "' " & "where ID='" & Val(PGrid.CurrentRow.Cells(Unit.Name).Tag) & "'") Then
                    End If
                End If
            End Using
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BTNChangeuser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNChangeuser.Click
        Dim I As frmSEARCH
        Try
            I = New frmSEARCH
            I.Query = "Select Id,Name from Master_User Where Name Like '#values#%'"
            If I.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Reassigns the current row's product, identified by the product cell Tag, to the
                ' selected user's id.
                If Cmd_Execute("Update Master_Product Set Username='" & Val(I.QuotaID) & "' " & "Where ID='" & Val(PGrid.CurrentRow.Cells(Product.Name).Tag) & "'") Then
                    MsgBox("Updated Successfully")
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub MASTER_SALES_GST_NEW_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Roundshapemod.RoundShape(Panel29, 48)
        Roundshapemod.RoundShape(PNL_SUMMARY, 48)
        Roundshapemod.RoundShape(TopPanel, 48)
    End Sub

    Private Sub LTERM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LTERM.Click, Label31.Click
        f3_mode_of_payment()
    End Sub


    Private Sub BTN_Purchase_Verification_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Purchase_Verification.Click

    End Sub


    Private Sub GridAdjustmentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridAdjustmentToolStripMenuItem.Click
        Dim F As New Rep_Gridadjust
        ' The grid layout key is "SM_" followed by the current sales type.
        F.GridName.Text = "SM_" & Salestype.Text & ""
        F.Rep_Type = "Rep_Grid."
        F.Tag = "grid"
        ' Rights are loaded and the grid settings shown before the dialog opens, so it starts
        ' populated.
        F.USER_RIGHTS_Load(sender, e)
        F.BTN_SHOW_Click(sender, e)

        If F.ShowDialog = Windows.Forms.DialogResult.OK Then
        End If
    End Sub

    Private Sub LTcs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LTcs.Click
        Dim Value As Decimal = Cus_Msg_Box("Enter Tcs", "TCS Value", True, Val(LTcs.Text), "OK")
        ' The TCS value is kept to 2 places, and Summations adds it to the rounded invoice amount.
        LTcs.Text = Math.Round(Value, 2)
        Summations("")
    End Sub
End Class
