Partial Public Class frmHOTEL_KOT
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Defaults to 3; at 3 or more the cycle includes LINE SALE, below 3 it alternates STANDARD and
    ''' PARCEL only.
    ''' </summary>
    Dim PRICELIST_COUNT As Integer = 3
    ''' <summary>
    ''' When this is 1 the price list may change while the order has lines; otherwise it changes
    ''' only on an empty order.
    ''' </summary>
    Dim Pricelist_Change_Each_Sales_Row As Integer
    ' VNo of the stored bill on screen (Sales_Header); empty for a new order.
    Dim Bill_VNo As String = ""

    ''' <summary>
    ''' Lists the orders held (KOT saved, not billed) with their table, waiter and amount. The row
    ''' Tag is the hold number; a click recalls the order.
    ''' </summary>
    Sub Load_KOT_Grid()
        DGV.Rows.Clear()
        ' Only Hold_Header rows numbered KH-, oldest first by ID; the table name comes from Doctor
        ' and the waiter from Salesman.
        Dim Dt As DataTable = Sql_Table("Select VNo,IsNull((Select Name from Master_Account Where ID=H.Doctor),'') as TableName,IsNull((Select Name from Master_Account Where ID=H.Salesman),'') as Waiter,IsNull(NetAmount,0) as NetAmount from Hold_Header H Where VNo Like @p0 Order By ID", "KH-%")
        For Each R As DataRow In Dt.Rows
            Dim i As Integer = DGV.Rows.Add()
            ' The hold number sits in the row Tag, which DGV_CellClick reads to recall the order.
            DGV.Rows(i).Tag = R("VNo").ToString
            DGV.Rows(i).Cells(KTable.Name).Value = R("TableName")
            DGV.Rows(i).Cells(KWaiter.Name).Value = R("Waiter")
            DGV.Rows(i).Cells(KAmount.Name).Value = Format(Val(R("NetAmount").ToString), "0.00")
        Next
    End Sub

    ''' <summary>Cycles the price list STANDARD, PARCEL, LINE SALE (the lists Product_Add_Rows reads).</summary>
    Sub PRICELIST_CHANGE()
        Try
            ' Example with PRICELIST_COUNT 2: STANDARD goes to PARCEL, and PARCEL falls to the
            ' Else and returns to STANDARD.
            If PGrid.RowCount = 0 Or Pricelist_Change_Each_Sales_Row = 1 Then
                If TPricelist.Text = "STANDARD" Then
                    TPricelist.Text = "PARCEL"
                ElseIf TPricelist.Text = "PARCEL" And PRICELIST_COUNT >= 3 Then
                    TPricelist.Text = "LINE SALE"
                Else
                    TPricelist.Text = "STANDARD"
                End If
            End If
        Catch ds As Exception
        End Try
    End Sub

    Private Function Next_VNo(ByVal Table As String, ByVal Prefix As String) As String
        ' Strips the prefix, converts the rest to a bigint and takes the numeric maximum, so KOT-9
        ' and KOT-10 compare as 9 and 10; with KOT-17 highest the result is KOT-18. Table selects
        ' Sales_Header or Hold_Header.
        Dim Last As Decimal = Sql_Decimal("Select Max(Convert(Bigint,Replace(VNo,@p0,''))) from " & Table & "_Header Where VNo Like @p1", Prefix, Prefix & "%")
        Return Prefix & (Last + 1).ToString
    End Function

    ''' <summary>Empties the order for the next one.</summary>
    Sub New_KOT()
        PGrid.Rows.Clear()
        CGrid.Visible = False
        Bill_VNo = ""
        ' Clearing Mode lets LoadAccountInfo set the term again for a new customer.
        Mode = ""
        LTable.Text = "" : LTable.Tag = 0
        LSalesman.Text = "" : LSalesman.Tag = 0
        TAccount.Text = "Customer" : TAccount.Tag = ""
        LBookingNo.Text = "" : LBookingNo.Tag = 0
        TProduct.Text = "" : TQty.Text = "" : TRate.Text = ""
        LDiscount.Text = "0.00"
        LCardAmount.Text = "0.00"
        Cashreceipt.Text = "0.00"
        LTerm.Text = "CASH"
        BTN_Hold.Visible = True
        DeleteBTN.Visible = False
        ' Text is shown day-first; the Tag holds the month-first form that the saves pass to
        ' CDate.
        TDate.Text = Format(Now, "dd/MM/yyyy") : TDate.Tag = Format(Now, "MM/dd/yyyy")
        ' The number shown is only a preview; Save_Bill draws a fresh number for a new bill at
        ' save time.
        LVNo.Text = Next_VNo("Sales", "KOT-")
        ' Totals are recomputed after the lines, discount, card and cash have been reset, so every
        ' figure shows zero.
        Summation()
        ' Refreshed because the order just held or recalled changes the list of holds.
        Load_KOT_Grid()
        LTable.Focus()
    End Sub

    Private Function Order_Ready() As Boolean
        If PGrid.Rows.Count = 0 Then
            MsgBox("No Items")
            Return False
        End If
        ' An order needs either a table or a room booking; a booking with no table ID still
        ' passes.
        If Val(LTable.Tag) = 0 And Val(LBookingNo.Tag) = 0 Then
            MsgBox("Table Required")
            LTable.Focus()
            Return False
        End If
        Return True
    End Function

    Private Sub Save_Lines(ByVal Table As String, ByVal VNo As String)
        ' One body row per grid line: the product ID comes from the Product cell Tag, the unit
        ' from the Qty cell Tag, the tax account from the Tax cell Tag and the tax rate from its
        ' Value; salesman and customer are repeated on every line.
        For i As Integer = 0 To PGrid.Rows.Count - 1
            Sql_Execute("Insert Into " & Table & "_Body(VNo,Date,Product,Unit,Quantity,SalesRate,NetAmount,Tax,TaxRate,TaxAmount,Salesman,Account)Values(@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10,@p11)", VNo, CDate(TDate.Tag), Val(PGrid.Rows(i).Cells(Product.Name).Tag), Val(PGrid.Rows(i).Cells(Qty.Name).Tag), Val(PGrid.Rows(i).Cells(Qty.Name).Value), Val(PGrid.Rows(i).Cells(Rate.Name).Value), Val(PGrid.Rows(i).Cells(Amount.Name).Value), Val(PGrid.Rows(i).Cells(Tax.Name).Tag), Val(PGrid.Rows(i).Cells(Tax.Name).Value), Val(PGrid.Rows(i).Cells(Taxamount.Name).Value), Val(LSalesman.Tag), Val(TAccount.Tag))
        Next
    End Sub

    ''' <summary>
    ''' Holds the order as a KOT of its table (or room): stored in Hold_Header/Hold_Body and sent to
    ''' the kitchen printer. Lines recalled from a hold are held again together with the new ones.
    ''' </summary>
    Sub Save_Hold()
        If Not Order_Ready() Then Exit Sub
        Dim HNo As String = Next_VNo("Hold", "KH-")
        ' Lines are written only when the header insert reports success; the table name is also
        ' stored in Remarks1 and the booking ID in Patient.
        If Sql_Execute("Insert Into Hold_Header(VNo,Date,Billingtime,Account,Doctor,Salesman,Patient,Term,Discount1,NetAmount,Remarks1,Username,Company)Values(@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10,@p11,@p12)", HNo, CDate(TDate.Tag), Now, Val(TAccount.Tag), Val(LTable.Tag), Val(LSalesman.Tag), Val(LBookingNo.Tag), LTerm.Text, Val(LDiscount.Text), Val(LAmount.Text), LTable.Text, Val(MAINFORM.Username.Tag), Val(MAINFORM.CompanyName.Tag)) Then
            Save_Lines("Hold", HNo)
            ' The print request uses the hold number, then New_KOT clears the screen and reloads
            ' the hold list, which now includes this hold.
            General_Class.Set_PrintInfo("KOT", HNo, False, "", 0, "")
            New_KOT()
        End If
    End Sub

    ''' <summary>
    ''' Bills the order: a sales voucher numbered KOT-n with the table, waiter, term and receipts; a
    ''' room order carries the booking in Patient so the checkout bill adds it.
    ''' </summary>
    Sub Save_Bill()
        If Not Order_Ready() Then Exit Sub
        ' A recalled bill is deleted and written again under its own number, so editing keeps the
        ' bill number.
        If Bill_VNo <> "" Then
            Sql_Execute("Delete from Sales_Body Where VNo=@p0", Bill_VNo)
            Sql_Execute("Delete from Sales_Header Where VNo=@p0", Bill_VNo)
            LVNo.Text = Bill_VNo
        Else
            LVNo.Text = Next_VNo("Sales", "KOT-")
        End If
        Dim Cash As Decimal = Val(Cashreceipt.Text)
        ' For a CASH bill with no cash entered, cash is taken as amount less card: amount 500 with
        ' card 200 stores 300.
        If LTerm.Text = "CASH" And Cash = 0 Then Cash = Val(LAmount.Text) - Val(LCardAmount.Text)
        If Sql_Execute("Insert Into Sales_Header(VNo,Date,Billingtime,Account,Doctor,Salesman,Patient,Term,Discount1,NetAmount,CashReceipt,CardReceipt,Remarks1,Username,Company)Values(@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10,@p11,@p12,@p13,@p14)", LVNo.Text, CDate(TDate.Tag), Now, Val(TAccount.Tag), Val(LTable.Tag), Val(LSalesman.Tag), Val(LBookingNo.Tag), LTerm.Text, Val(LDiscount.Text), Val(LAmount.Text), Cash, Val(LCardAmount.Text), LTable.Text, Val(MAINFORM.Username.Tag), Val(MAINFORM.CompanyName.Tag)) Then
            Save_Lines("Sales", LVNo.Text)
            ' The print prompt appears only after header and lines are saved.
            If MsgBox("Press Yes To Print?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                General_Class.Set_PrintInfo("KOTBILL", LVNo.Text, False, "", 0, "")
            End If
            New_KOT()
        End If
    End Sub

    Private Sub frmHOTEL_KOT_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Missing options are caught and the defaults kept; Math.Abs keeps the values
            ' non-negative.
            Pricelist_Change_Each_Sales_Row = Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1.Item("Pricelist_Change_Each_Sales_Row")))
        Catch ex As Exception
        End Try
        Try
            ' A zero or absent option leaves the count at 3.
            If Val(MAINFORM.GENERAL_OPTIONS_1.Item("PRICELIST_COUNT")) <> 0 Then PRICELIST_COUNT = Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1.Item("PRICELIST_COUNT")))
        Catch ex As Exception
        End Try
        New_KOT()
    End Sub

    Private Sub BTNNew_Click(sender As Object, e As EventArgs) Handles BTNNew.Click
        New_KOT()
    End Sub

    Private Sub BTN_Hold_Click(sender As Object, e As EventArgs) Handles BTN_Hold.Click
        Save_Hold()
    End Sub

    Private Sub BTN_Save_Click(sender As Object, e As EventArgs) Handles BTN_Save.Click
        Save_Bill()
    End Sub

    Private Sub frmHOTEL_KOT_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' Shortcuts: Home holds, End bills, F6 cycles the price list, F7 goes to the table, F8 to
        ' the waiter and F5 opens the customer search.
        If e.KeyCode = Keys.Home Then Save_Hold()
        If e.KeyCode = Keys.End Then Save_Bill()
        If e.KeyCode = Keys.F6 Then PRICELIST_CHANGE()
        If e.KeyCode = Keys.F7 Then LTable.Focus()
        If e.KeyCode = Keys.F8 Then LSalesman.Focus()
        If e.KeyCode = Keys.F5 Then TAccount_Click(sender, e)
    End Sub

    Private Sub DeleteBTN_Click(sender As Object, e As EventArgs) Handles DeleteBTN.Click
        ' Delete applies only to a recalled bill, since only PR_Search_Click sets Bill_VNo.
        If Bill_VNo = "" Then Exit Sub
        If MsgBox("Delete Bill " & Bill_VNo & "?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Sql_Execute("Delete from Sales_Body Where VNo=@p0", Bill_VNo)
            Sql_Execute("Delete from Sales_Header Where VNo=@p0", Bill_VNo)
            New_KOT()
        End If
    End Sub

    Private Sub BTN_PRICELIST_Click(sender As Object, e As EventArgs) Handles BTN_PRICELIST.Click, TPricelist.Click, Label3.Click
        PRICELIST_CHANGE()
    End Sub

    Private Sub DGV_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellClick
        If e.RowIndex < 0 Then Exit Sub
        ' Concatenating with "" turns a missing Tag into an empty string, so rows without a hold
        ' number are ignored.
        Dim HNo As String = "" & DGV.Rows(e.RowIndex).Tag
        If HNo = "" Then Exit Sub
        ' The order on screen (a new one or one recalled, whose hold is gone) is held again first.
        If PGrid.Rows.Count > 0 And Bill_VNo = "" Then
            ' The hold number is read before this save because Save_Hold rebuilds DGV through
            ' New_KOT.
            Save_Hold()
            ' A successful hold clears PGrid; lines still present mean Order_Ready refused, so the
            ' recall stops and the current lines are kept.
            If PGrid.Rows.Count > 0 Then Exit Sub
        End If
        PGrid.Rows.Clear()
        ' The booking comes from Patient, the table from Doctor and the customer from Account;
        ' Load_Rows then fills the waiter and lines and deletes the hold.
        LBookingNo.Tag = Sql_Decimal("Select IsNull(Patient,0) from Hold_Header Where VNo=@p0", HNo)
        LBookingNo.Text = Sql_String("Select VNo from HotelBooking_Body Where ID=@p0", Val(LBookingNo.Tag))
        LTable.Tag = Sql_Decimal("Select IsNull(Doctor,0) from Hold_Header Where VNo=@p0", HNo)
        LTable.Text = Sql_String("Select Name from Master_Account Where ID=@p0", Val(LTable.Tag))
        TAccount.Tag = Sql_Decimal("Select IsNull(Account,0) from Hold_Header Where VNo=@p0", HNo)
        If Val(TAccount.Tag) <> 0 Then LoadAccountInfo()
        Load_Rows("hold", HNo)
    End Sub

    ''' <summary>Table (F7): a table or room of the table master; a room brings in its checked-in booking.</summary>
    Private Sub LTable_KeyDown(sender As Object, e As KeyEventArgs) Handles LTable.KeyDown
        If e.KeyCode <> Keys.Enter Then Exit Sub
        ' First tries an exact match on Name or ShortName among non-group accounts under the TABLE
        ' root; only then opens the search dialog limited to account type 17.
        Dim Dt As DataTable = Sql_Table("Select ID,Name,IsNull(Parent,'') as Parent from Master_Account Where Root='TABLE' And IsNull(IsGroup,0)=0 And (Name=@p0 Or ShortName=@p0)", LTable.Text.Trim)
        If Dt.Rows.Count = 0 Then
            Using k As New SEARCHDIALOG
                k.Tag = "ACCOUNT"
                k.TITLELabel.Text = "Table"
                k.AccessibleDescription = " And Accounttype In (17)"
                If k.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    Dt = Sql_Table("Select ID,Name,IsNull(Parent,'') as Parent from Master_Account Where Root='TABLE' And Name=@p0", k.SEARCHTXT.Text)
                End If
            End Using
        End If
        If Dt.Rows.Count = 0 Then
            ' When nothing matches or the dialog is cancelled, the table is cleared.
            LTable.Text = "" : LTable.Tag = 0
            Exit Sub
        End If
        LTable.Tag = Val(Dt.Rows(0)("ID").ToString)
        LTable.Text = Dt.Rows(0)("Name")
        ' A table whose Parent is ROOM fills booking and customer through RoomNo; the warning does
        ' not clear the table.
        If Dt.Rows(0)("Parent").ToString.ToUpper = "ROOM" Then
            RoomNo(LTable.Text)
            If Val(LBookingNo.Tag) = 0 Then MsgBox("Room Not Checked In")
        End If
        LSalesman.Focus()
    End Sub

    Private Sub LSalesman_KeyDown(sender As Object, e As KeyEventArgs) Handles LSalesman.KeyDown
        If e.KeyCode <> Keys.Enter Then Exit Sub
        ' Looks up a waiter of AccountType 6 by name or short name; the dialog is shown only when
        ' that lookup gives 0.
        Dim W As Decimal = Sql_Decimal("Select ID from Master_Account Where AccountType=6 And (Name=@p0 Or ShortName=@p0)", LSalesman.Text.Trim)
        If W = 0 Then
            Using k As New SEARCHDIALOG
                k.Tag = "ACCOUNT"
                k.TITLELabel.Text = "Waiter"
                k.AccessibleDescription = " AND accounttype IN (6)"
                If k.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    W = Sql_Decimal("Select ID from Master_Account Where Name=@p0", k.SEARCHTXT.Text)
                End If
            End Using
        End If
        ' If nothing was found or chosen, W is still 0 and the Tag becomes 0.
        LSalesman.Tag = W
        LSalesman.Text = Sql_String("Select Name from Master_Account Where ID=@p0", W)
        TProduct.Focus()
    End Sub

    Private Sub TAccount_Click(sender As Object, e As EventArgs) Handles TAccount.Click, Label4.Click
        Using k As New SEARCHDIALOG
            k.Tag = "ACCOUNT"
            k.TITLELabel.Text = "Customer"
            k.AccessibleDescription = " AND accounttype IN (3)"
            If k.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                ' The customer ID is found by the name chosen in the dialog, which is limited to
                ' account type 3.
                TAccount.Tag = Sql_Decimal("Select ID from Master_Account Where Name=@p0", k.SEARCHTXT.Text)
                LoadAccountInfo()
            End If
        End Using
    End Sub

    ''' <summary>KOT products whose name or code starts with the text typed, for the pick list.</summary>
    Private Sub TProduct_TextChanged(sender As Object, e As EventArgs) Handles TProduct.TextChanged
        ' Hides the pick list when the text changes from code, such as clearing after a line is
        ' added, or when it is empty.
        If Not TProduct.Focused Or TProduct.Text.Trim = "" Then
            CGrid.Visible = False
            Exit Sub
        End If
        ' ID holds the product's default unit and Rate the highest SalesRate among that unit's
        ' price rows; CGrid_KeyDown reads the Product, ID and ProductName columns.
        Dim Dt As DataTable = Sql_Table("Select Top 20 P.DefaultUnit as ID,P.ID as Product,P.Name as ProductName,(Select Convert(Decimal(15,2),Max(Salesrate)) from Master_Pricelist Where ID=P.DefaultUnit) as Rate from Master_Product P Where P.Root='KOTPRODUCT' And IsNull(P.IsGroup,0)=0 And (P.Name Like @p0 Or P.Barcode=@p1 Or P.Shortname=@p1) Order By P.Name", TProduct.Text.Trim & "%", TProduct.Text.Trim)
        CGrid.DataSource = Dt
        CGrid.Visible = Dt.Rows.Count > 0
        If CGrid.Visible Then CGrid.BringToFront()
    End Sub

    Private Sub TProduct_KeyDown(sender As Object, e As KeyEventArgs) Handles TProduct.KeyDown
        ' Down moves into the pick list; Enter takes its current row, or the first; Enter on an
        ' empty product box with lines holds the order.
        If e.KeyCode = Keys.Down And CGrid.Visible Then
            CGrid.Focus()
        ElseIf e.KeyCode = Keys.Enter And CGrid.Visible And CGrid.Rows.Count > 0 Then
            If CGrid.CurrentRow Is Nothing Then CGrid.CurrentCell = CGrid.Rows(0).Cells(0)
            CGrid_KeyDown(CGrid, New KeyEventArgs(Keys.Return))
        ElseIf e.KeyCode = Keys.Enter And TProduct.Text = "" And PGrid.Rows.Count > 0 Then
            Save_Hold()
        End If
    End Sub

    Private Sub TQty_KeyDown(sender As Object, e As KeyEventArgs) Handles TQty.KeyDown
        If e.KeyCode <> Keys.Enter Then Exit Sub
        ' A product must have been picked through CGrid_KeyDown, which sets the Tag; an empty
        ' quantity becomes 1.
        If Val(TProduct.Tag) = 0 Then Exit Sub
        If Val(TQty.Text) = 0 Then TQty.Text = "1"
        ' The unit ID was placed in AccessibleName by CGrid_KeyDown.
        Product_Add_Rows(Val(TProduct.AccessibleName), Val(TProduct.Tag))
        ' A typed rate overrides the list rate on the row just added; T_Qty 0 leaves its quantity
        ' unchanged.
        If Val(TRate.Text) <> 0 Then Calculation(PGrid.Rows.Count - 1, 0, Val(TRate.Text))
        TProduct.Text = "" : TProduct.Tag = 0 : TRate.Text = ""
        TProduct.Focus()
    End Sub

    Private Sub TRate_KeyDown(sender As Object, e As KeyEventArgs) Handles TRate.KeyDown
        If e.KeyCode = Keys.Enter Then TQty_KeyDown(sender, e)
    End Sub

    Private Sub TQty_TextChanged(sender As Object, e As EventArgs) Handles TQty.TextChanged, TRate.TextChanged
        ' Non-numeric entries are wiped, e.g. "12a" becomes empty; "" and "." are allowed so a
        ' decimal can be started.
        If Not IsNumeric(sender.Text) And sender.Text <> "" And sender.Text <> "." Then sender.Text = ""
    End Sub

    Private Sub PGrid_RowsRemoved(sender As Object, e As DataGridViewRowsRemovedEventArgs) Handles PGrid.RowsRemoved
        ' Totals follow line deletions.
        Summation()
    End Sub

    Private Sub PGrid_GotFocus(sender As Object, e As EventArgs) Handles PGrid.GotFocus
        CGrid.Visible = False
    End Sub

    Private Sub PGrid_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles PGrid.CellEndEdit
        ' An edited quantity or rate recomputes the amount and tax for that line.
        Calculation(e.RowIndex)
    End Sub

    ''' <summary>Recalls a stored KOT bill by its number.</summary>
    Private Sub PR_Search_Click(sender As Object, e As EventArgs) Handles PR_Search.Click, LVNo.Click
        Dim F As New frmSEARCH
        ' Lists the newest 50 KOT bills by ID, with the table name taken from Doctor.
        F.Query = "Select Top(50) ID,VNo,(Select Name from Master_Account Where ID=H.Doctor) as TableName,NetAmount from Sales_Header H Where VNo Like 'KOT-%' And VNo Like '%#values#%' Order By ID Desc"
        If F.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            ' The bill is looked up by the chosen ID, falling back to F.Quota when that gives
            ' nothing.
            Dim VNo As String = Sql_String("Select VNo from Sales_Header Where ID=@p0", Val(F.QuotaID))
            If VNo = "" Then VNo = F.Quota
            If VNo = "" Then Exit Sub
            PGrid.Rows.Clear()
            ' Mode is set before LoadAccountInfo so the stored term is not replaced by CREDIT.
            Mode = "Edit"
            Bill_VNo = VNo
            LVNo.Text = VNo
            TAccount.Tag = Sql_Decimal("Select IsNull(Account,0) from Sales_Header Where VNo=@p0", VNo)
            If Val(TAccount.Tag) <> 0 Then LoadAccountInfo()
            LBookingNo.Tag = Sql_Decimal("Select IsNull(Patient,0) from Sales_Header Where VNo=@p0", VNo)
            LBookingNo.Text = Sql_String("Select VNo from HotelBooking_Body Where ID=@p0", Val(LBookingNo.Tag))
            Load_Rows("Sales", VNo)
        End If
    End Sub

    Private Sub LDiscount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LDiscount.Click, Label11.Click
        Dim LDiscounttext As New Decimal
        Dim Result As String = InputBox("Enter Discount", "Discount")
        ' Input with "%" is a percentage of the gross amount: "10%" on 400 gives 40; Val reads the
        ' leading 10. Otherwise the figure is a plain amount, and a cancelled box gives 0.
        If Result.Contains("%") Then
            LDiscounttext = Val(LNetamount.Text) * (Val(Result) / 100)
        Else
            LDiscounttext = Val(Result)
        End If
        LDiscount.Text = Val(LDiscounttext)
        Summation()
    End Sub

    Private Sub Term_Click(sender As Object, e As EventArgs) Handles LTerm.Click
        ' Cycles CASH, CARD, CREDIT; any other text returns to CASH.
        If LTerm.Text = "CASH" Then
            LTerm.Text = "CARD"
        ElseIf LTerm.Text = "CARD" Then
            LTerm.Text = "CREDIT"
        Else
            LTerm.Text = "CASH"
        End If
    End Sub

    Private Sub LCardAmount_Click(sender As Object, e As EventArgs) Handles LCardAmount.Click, Label10.Click
        ' The prompt starts at the full bill amount.
        Dim Result As String = InputBox("Enter Card Amount", "Card", Val(LAmount.Text))
        LCardAmount.Text = Format(Val(Result), "0.00")
        Summation()
    End Sub

    Private Sub Cashreceipt_Click(sender As Object, e As EventArgs) Handles Cashreceipt.Click, Label16.Click
        ' The prompt starts at the remaining balance.
        Dim Result As String = InputBox("Enter Cash Received", "Cash", Val(LBalance.Text))
        Cashreceipt.Text = Format(Val(Result), "0.00")
        Summation()
    End Sub

End Class
