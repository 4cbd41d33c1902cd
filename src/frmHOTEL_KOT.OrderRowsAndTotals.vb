Imports LanvaTec.General_Class
Partial Public Class frmHOTEL_KOT
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' When nonzero, Data_LostFocus skips clearing the field; it is reset to 0 on every LostFocus.
    ''' </summary>
    Dim CGridFocus As Integer
    ''' <summary>
    ''' AccountType of the current customer, set by LoadAccountInfo.
    ''' </summary>
    Dim Customer_accountType As Integer
    ''' <summary>
    ''' "Edit" marks a recalled bill; LoadAccountInfo then keeps the stored term, and New_KOT clears
    ''' it.
    ''' </summary>
    Dim Mode As String

    Function Product_Add_Rows(ByVal Unit_ID As Integer, ByVal Product_ID As Integer, Optional Description As String = "", Optional SRate As Decimal = 0, Optional I As Integer = 100000, Optional Q_ty As Decimal = 0, Optional S_Tax As Integer = 0) As Boolean
        Dim Current_Qty As Integer = 0
        If I = 100000 Then
            PGrid.Rows.Add()
            I = PGrid.Rows.Count - 1
            PGrid.CurrentCell = PGrid.Rows(I).Cells(0)
            Dim Price_list As String = "Convert(Decimal(15,2),SalesRate)"
            ' The price list picks the column: STANDARD reads SalesRate, PARCEL SalesRate1, LINE
            ' SALE SalesRate2.
            If TPricelist.Text = "PARCEL" Then
                Price_list = "Convert(Decimal(15,2),SalesRate1)"
            ElseIf TPricelist.Text = "LINE SALE" Then
                Price_list = "Convert(Decimal(15,2),SalesRate2)"
            Else
                Price_list = "Convert(Decimal(15,2),SalesRate)"
            End If
            SRate = SingleDecimal("Select " + Price_list + " from Master_Pricelist Where TYPE='BASE' And Productname='" & Product_ID & "' And ID='" & Unit_ID & "'")
            ' Falls back to the product Name when Description is '0' or only spaces.
            Description = General_Class.SingleString("Select Case When Description='0' or Replace(Description,' ','')=' ' Then Name Else Description End from Master_Product Where ID='" & Product_ID & "' ")
            S_Tax = Convert.ToInt32(SingleDecimal("Select Tax from Master_Product Where ID='" & Product_ID & "'"))
        End If
        PGrid.Rows(I).Cells(Product.Name).Value = Description
        PGrid.Rows(I).Cells(Product.Name).Tag = Product_ID
        PGrid.Rows(I).Cells(Qty.Name).Tag = Unit_ID
        PGrid.Rows(I).Cells(Rate.Name).Value = SRate
        PGrid.Rows(I).Cells(Tax.Name).Tag = S_Tax
        ' The tax rate is read from the Master_Account row whose ID is the product's Tax value.
        PGrid.Rows(I).Cells(Tax.Name).Value = SingleDecimal("Select TaxRate from Master_Account Where ID='" & Val(PGrid.Rows(I).Cells(Tax.Name).Tag) & "'")
        ' Current_Qty is 0 when no quantity was passed, i.e. a typed entry; the quantity then
        ' comes from TQty, which is cleared afterwards.
        Current_Qty = Convert.ToInt32(Q_ty)
        If Q_ty = 0 Then
            Q_ty = Val(TQty.Text)
        End If
        PGrid.Rows(I).Cells(Qty.Name).Value = Val(Q_ty)
        Calculation(I)
        If Current_Qty = 0 Then
            TQty.Text = ""
        End If
        Return True
    End Function

    Sub Load_Rows(ByVal Table As String, ByVal HNo As String)
        ' Quotes are doubled because HNo is built into the SQL text below.
        HNo = Replace(HNo, "'", "''")
        LSalesman.Tag = SingleInteger("Select Salesman from " + Table + "_Header where VNo='" & HNo & "'", False)
        LSalesman.Text = General_Class.SingleString("Select Name from Master_Account Where id ='" & Val(LSalesman.Tag) & "'")
        Dim Data_Table As New DataTable
        ' Lines are grouped by product, rate, unit and tax with quantities and amounts summed, so
        ' 2 and 3 of the same dish at the same rate reload as one line of 5.
        Data_Table = Get_Datatable("Select (Select Case When Description='0' or Replace(Description,' ','')=' ' Then Name Else Description End from Master_Product Where ID=S.Product) as Name,Product,Unit,Convert(Decimal(15,2),Sum(Quantity)) as Quantity,Convert(Decimal(15,2),Salesrate) as Salesrate,Convert(Decimal(15,2),Sum(Netamount)) as Netamount,IsNull(Tax,34) as Tax from " + Table + "_Body s Where VNo ='" & HNo & "'  Group By Product,Salesrate,Unit,Tax ")
        For I As Integer = 0 To Data_Table.Rows.Count - 1
            ' Both callers clear PGrid first, so the row added here has index I, which
            ' Product_Add_Rows then fills.
            PGrid.Rows.Add()
            If Product_Add_Rows(Val(Data_Table.Rows(I)("Unit")), Val(Data_Table.Rows(I)("Product")), Data_Table.Rows(I)("Name"), Val(Data_Table.Rows(I)("Salesrate")), I, Val(Data_Table.Rows(I)("Quantity")), Val(Data_Table.Rows(I)("Tax"))) = False Then
                Exit Sub
            End If
            ' Recalled lines are marked with "*" in the Amount Tag and shown in grey.
            PGrid.Rows(I).Cells(Amount.Name).Tag = "*"
            PGrid.Rows(I).DefaultCellStyle.BackColor = Color.LightGray
            PGrid.Rows(I).DefaultCellStyle.ForeColor = Color.White
        Next
        ' A recalled hold is deleted, so holding again stores all its lines under a new number; a
        ' recalled bill swaps Hold for Delete and loads its discount, table and term.
        If Table = "hold" Then
            Cmd_Execute("Delete from Hold_Body Where VNo='" + HNo + "'")
            Cmd_Execute("Delete from Hold_Header Where VNo='" + HNo + "'")
        Else
            BTN_Hold.Visible = False
            DeleteBTN.Visible = True
            LDiscount.Text = SingleDecimal("Select Convert(Decimal(15,2),Discount1) from " + Table + "_Header where VNo='" & HNo & "'")
            LTable.Tag = SingleInteger("Select Doctor from " + Table + "_Header where VNo='" & HNo & "'", False)
            LTerm.Text = General_Class.SingleString("Select Term from " + Table + "_Header where VNo='" & HNo & "'")
            LTable.Text = General_Class.SingleString("Select Name from Master_Account Where id ='" & Val(LTable.Tag) & "'")
        End If
        ' Refreshes the hold list so a just-removed hold disappears.
        Load_KOT_Grid()
        Try
            ' Makes the last line current; the Catch covers an order with no lines.
            PGrid.CurrentCell = PGrid.Rows(PGrid.Rows.Count - 1).Cells(0)
        Catch ex As Exception

        End Try
        Summation()
        TProduct.Focus()
    End Sub

    Sub Calculation(ByVal i As Integer, Optional ByVal T_Qty As Decimal = 0, Optional ByVal T_Rate As Decimal = 0)
        Try
            If Convert.ToDouble(T_Qty) > 0 Then
                PGrid.Rows(i).Cells(Qty.Name).Value = T_Qty
            End If
            If Convert.ToDouble(T_Rate) > 0 Then
                PGrid.Rows(i).Cells(Rate.Name).Value = T_Rate
            End If
            PGrid.Rows(i).Cells(Amount.Name).Value = Val(PGrid.Rows(i).Cells(Rate.Name).Value) * Val(PGrid.Rows(i).Cells(Qty.Name).Value)
            ' Tax is inside the amount: base = amount / (1 + rate/100), kept in the Tag, and tax =
            ' amount − base. Amount 118 at 18 gives base 100 and tax 18.
            PGrid.Rows(i).Cells(Taxamount.Name).Tag = Val(PGrid.Rows(i).Cells(Amount.Name).Value) / ((Val(PGrid.Rows(i).Cells(Tax.Name).Value) * 0.01) + 1)
            PGrid.Rows(i).Cells(Taxamount.Name).Value = Val(PGrid.Rows(i).Cells(Amount.Name).Value) - Val(PGrid.Rows(i).Cells(Taxamount.Name).Tag)
            Summation()
        Catch ex As Exception

        End Try
    End Sub

    Sub Summation()
        LAmount.Text = 0
        LNetamount.Text = 0
        For I As Integer = 0 To PGrid.Rows.Count - 1
            ' VB's + with a string and a number adds numerically, so this keeps a running total of
            ' line amounts.
            LNetamount.Text += Val(PGrid.Rows(I).Cells(Amount.Name).Value)
        Next
        LAmount.Text = Val(LNetamount.Text) - Val(LDiscount.Text)
        ' Balance = amount − card − cash; a negative result shows as REFUND with its absolute
        ' value: 500 − 200 − 400 = −100 shows REFUND 100.
        LBalance.Text = Val(LAmount.Text) - Val(LCardAmount.Text) - Val(Cashreceipt.Text)
        If Val(LBalance.Text) >= 0 Then
            Label17.Text = "BALANCE"
        Else
            Label17.Text = "REFUND"
        End If
        LBalance.Text = Math.Abs(Val(LBalance.Text))
    End Sub

    Private Sub CGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles CGrid.KeyDown
        Try
            If e.KeyCode = Keys.Return Then
                ' Product ID goes to the Tag, default unit to AccessibleName and name to the text;
                ' the list is hidden after the text is set, which may reopen it.
                TProduct.Tag = Val(CGrid.CurrentRow.Cells("Product").Value)
                TProduct.AccessibleName = Val(CGrid.CurrentRow.Cells("ID").Value)
                TProduct.Text = CGrid.CurrentRow.Cells("ProductName").Value
                CGrid.Visible = False
                TQty.Focus()
            End If
        Catch ex As Exception

        End Try
    End Sub


    Private Sub Data_GotFocus(sender As Object, e As EventArgs) Handles TRate.GotFocus, LSalesman.GotFocus, LTable.GotFocus, TProduct.GotFocus, TQty.GotFocus
        sender.BackColor = Color.NavajoWhite
        sender.ForeColor = Color.Blue
    End Sub

    Private Sub Data_LostFocus(sender As Object, e As EventArgs) Handles TRate.LostFocus, LSalesman.LostFocus, LTable.LostFocus, TProduct.LostFocus, TQty.LostFocus
        sender.BackColor = Color.Azure
        sender.ForeColor = Color.Black
        Dim s As String = sender.nAME
        ' Of the five fields this handles, only TRate is outside the list, so a rate left without
        ' Enter is dropped unless CGridFocus is set.
        If CGridFocus = 0 Then
            If Not (s = TQty.Name Or s = TProduct.Name Or s = LSalesman.Name Or s = LTable.Name) Then sender.Text = ""
        End If
        CGridFocus = 0
        ' Waiter and table take their own colours after leaving.
        If s = LSalesman.Name Then
            sender.BackColor = Color.AntiqueWhite
            sender.ForeColor = Color.Green
        End If
        If s = LTable.Name Then
            sender.BackColor = Color.AliceBlue
            sender.ForeColor = Color.Peru
        End If
    End Sub

    Sub LoadAccountInfo()
        If Mode <> "Edit" Then
            ' For a new order, any customer whose AccountType is not 1 switches the term to
            ' CREDIT.
            If SingleInteger("select Accounttype from master_account where id='" & TAccount.Tag & "'", False) <> 1 Then
                LTerm.Text = "CREDIT"
            End If
        End If
        TAccount.Text = General_Class.SingleString("Select IsNull(Name,'') +' '+IsNull(Phone1,'')+' '+IsNull(Address1,'')+' '+IsNull(City,'') FullName from Master_Account Where ID='" & TAccount.Tag & "'") + vbNewLine
        ' The customer's price list and discount are kept in AccessibleName and
        ' AccessibleDescription.
        TAccount.AccessibleName = General_Class.SingleString("Select PRICELIST from Master_Account Where ID='" & TAccount.Tag & "'")
        TAccount.AccessibleDescription = General_Class.SingleString("Select DISCOUNT from Master_Account Where ID='" & TAccount.Tag & "'")
        Customer_accountType = SingleInteger("Select AccountType from Master_Account Where ID='" & TAccount.Tag & "'", False)
    End Sub
    Sub RoomNo(Roomno As String)
        Try
            ' Booking and customer are cleared first, so a room with no checked-in booking leaves
            ' them empty for LTable_KeyDown's warning.
            LBookingNo.Text = ""
            LBookingNo.Tag = 0
            TAccount.Tag = ""
            TAccount.Text = ""
            Dim Dtable As New DataTable
            ' Finds CHECKIN bookings whose ID appears among the room-booking rows of this room
            ' number; the first row's booking and guest are used.
            Dtable = Get_Datatable("select ID,VNO,ACCOUNTID from HotelBooking_Body B where status='CHECKIN' AND ID IN (SELECT VNo FROM HotelRoomBooking_Body  WHERE RoomNo =(SELECT ID FROM MASTER_ROOM WHERE ROOMNO='" + Replace(Roomno, "'", "''") + "')) ")
            For I As Integer = 0 To Dtable.Rows.Count - 1
                TAccount.Tag = Dtable.Rows(0).Item(2)
                LoadAccountInfo()
                LBookingNo.Text = Dtable.Rows(0).Item(1)
                LBookingNo.Tag = Dtable.Rows(0).Item(0)
            Next
        Catch ex As Exception
            ' Any error is shown in a message box instead of stopping table entry.
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
