' Builds and totals the order lines of a hotel kitchen-order screen held in PGrid. Lines come
' either from a product picked in CGrid, or from a saved voucher's body table through Load_Rows.
' Both paths go through Product_Add_Rows, which fills a row and calls Calculation. Calculation
' sets the row amount and the tax inside it, then calls Summation to refresh the net and
' discounted totals. Account and room lookups fill the customer fields that other code reads back
' from TAccount.
Partial Public Class frmHOTEL_KOT_Qty
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Account type of the selected customer, set by LoadAccountInfo.
    ''' </summary>
    Private Customer_accountType As Integer
    ''' <summary>
    ''' Compared with "Edit" in LoadAccountInfo, where it stops the term being forced to CREDIT.
    ''' </summary>
    Private Mode As String

    Public Function Product_Add_Rows(ByVal Unit_ID As Integer, ByVal Product_ID As Integer, Optional ByVal Description As String = "", Optional ByVal SRate As Decimal = 0, Optional ByVal I As Integer = 100000, Optional ByVal Q_ty As Decimal = 0, Optional ByVal S_Tax As Integer = 0) As Boolean
        Dim toqty = 0
        If I = 100000 Then
            PGrid.Rows.Add()
            I = PGrid.Rows.Count - 1
            PGrid.CurrentCell = PGrid.Rows.Item(I).Cells(0)
            ' The price column depends on the price list: PARCEL uses SalesRate1, LINE SALE uses
            ' SalesRate2, and anything else uses SalesRate.
            Dim srt As String = "Convert(Decimal(15,2),SalesRate)"
            If TPricelist.Text = "PARCEL" Then
                srt = "Convert(Decimal(15,2),SalesRate1)"
            ElseIf TPricelist.Text = "LINE SALE" Then
                srt = "Convert(Decimal(15,2),SalesRate2)"
            Else
                srt = "Convert(Decimal(15,2),SalesRate)"
            End If
            SRate = SingleDecimal("Select " & srt & " from Master_Pricelist Where TYPE='BASE' And Productname='" & Product_ID & "' And ID='" & Unit_ID & "'")
            Description = SingleString("Select Case When Description='0' or Replace(Description,' ','')=' ' Then Name Else Description End from Master_Product Where ID='" & Product_ID & "' ")
            S_Tax = SingleDecimal("Select Tax from Master_Product Where ID='" & Product_ID & "'")
        End If
        PGrid.Rows(I).Cells(Product.Name).Value = Description
        PGrid.Rows(I).Cells(Product.Name).Tag = Product_ID
        PGrid.Rows(I).Cells(Qty.Name).Tag = Unit_ID
        PGrid.Rows(I).Cells(Rate.Name).Value = SRate
        PGrid.Rows(I).Cells(Tax.Name).Tag = S_Tax
        'Finding tax rates
        PGrid.Rows(I).Cells(Tax.Name).Value = SingleDecimal("Select TaxRate from Master_Account Where ID='" & Val(PGrid.Rows(I).Cells(Tax.Name).Tag) & "'")
        ' toqty records whether a quantity was passed in. Only when none was (0) is the TQty box
        ' cleared after use.
        toqty = Convert.ToInt32(Q_ty)
        ' A zero quantity falls back to the amount typed in TQty.
        If Q_ty = 0 Then Q_ty = Val(TQty.Text)
        PGrid.Rows(I).Cells(Qty.Name).Value = Val(Q_ty)
        Calculation(I)
        If toqty = 0 Then
            TQty.Text = ""
        End If
        TQty.Focus()
        Return True
    End Function
    Public Sub Load_Rows(ByVal Table As String, ByVal HNo As String)
        HNo = Replace(HNo, "'", "''")
        LSalesman.Tag = SingleInteger("Select Salesman from " & Table & "_Header where VNo='" & HNo & "'", False)
        LSalesman.Text = SingleString("Select Name from Master_Account Where id ='" & Val(LSalesman.Tag) & "'")
        Dim DTab As New DataTable : Dim I As Integer
        ' Rows with the same product, rate, unit and tax are merged, with their quantities and net
        ' amounts summed. A null tax is replaced by 34.
        DTab = Get_Datatable("Select (Select Case When Description='0' or Replace(Description,' ','')=' ' Then Name Else Description End from Master_Product Where ID=S.Product) as Name,Product,Unit,Convert(Decimal(15,0),Sum(Quantity)) as Quantity,Convert(Decimal(15,2),Salesrate) as Salesrate,Convert(Decimal(15,2),Sum(Netamount)) as Netamount,IsNull(Tax,34) as Tax from " & Table & "_Body s Where VNo ='" & HNo & "'  Group By Product,Salesrate,Unit,Tax ")
        For I = 0 To DTab.Rows.Count - 1
            PGrid.Rows.Add()
            If Not Product_Add_Rows(Val(DTab.Rows(I)("Unit")), Val(DTab.Rows(I)("Product")), DTab.Rows(I)("Name"), Val(DTab.Rows(I)("Salesrate")), I, Val(DTab.Rows(I)("Quantity")), Val(DTab.Rows(I)("Tax"))) Then Exit Sub
            ' Marks loaded rows with "*" and grey styling so they can be told apart from newly
            ' added lines.
            PGrid.Rows(I).Cells(Amount.Name).Tag = "*"
            PGrid.Rows(I).DefaultCellStyle.BackColor = Color.LightGray
            PGrid.Rows(I).DefaultCellStyle.ForeColor = Color.White
        Next
        ' Held orders are deleted once loaded, so a hold is taken over by this screen. Other
        ' tables keep their records and also load discount, table and term.
        If Table = "hold" Then
            Cmd_Execute("Delete from Hold_Body Where VNo='" & HNo & "'")
            Cmd_Execute("Delete from Hold_Header Where VNo='" & HNo & "'")
        Else
            BTN_Hold.Visible = False
            DeleteBTN.Visible = True
            LDiscount.Text = SingleDecimal("Select Convert(Decimal(15,2),Discount1) from " & Table & "_Header where VNo='" & HNo & "'")
            LTable.Tag = SingleInteger("Select Doctor from " & Table & "_Header where VNo='" & HNo & "'", False)
            LTerm.Text = SingleString("Select Term from " & Table & "_Header where VNo='" & HNo & "'")
            LTable.Text = SingleString("Select Name from Master_Account Where id ='" & Val(LTable.Tag) & "'")
        End If
        Load_KOT_Grid()
        Try
            ' The try guards the case where no rows were loaded, so there is no last row to
            ' select.
            PGrid.CurrentCell = PGrid.Rows(PGrid.Rows.Count - 1).Cells(0)
        Catch ex As Exception
        End Try
        Summation()
        TQty.Focus()
    End Sub
    ''' <summary>
    ''' A T_Qty or T_Rate above zero overrides the cell first; zero leaves the cell as it is. Any
    ''' error is swallowed.
    ''' </summary>
    Public Sub Calculation(ByVal i As Integer, Optional ByVal T_Qty As Decimal = 0, Optional ByVal T_Rate As Decimal = 0)
        Try
            If T_Qty > 0 Then PGrid.Rows(i).Cells(Qty.Name).Value = T_Qty
            If T_Rate > 0 Then PGrid.Rows(i).Cells(Rate.Name).Value = T_Rate
            PGrid.Rows(i).Cells(Amount.Name).Value = Val(PGrid.Rows(i).Cells(Rate.Name).Value) * Val(PGrid.Rows(i).Cells(Qty.Name).Value)
            ' The tax is treated as included in the amount. Amount 112 at tax 12 gives a base of
            ' 112 / 1.12 = 100, kept in the Tag, and a tax of 12 in the Value.
            PGrid.Rows(i).Cells(Taxamount.Name).Tag = Val(PGrid.Rows(i).Cells(Amount.Name).Value) / ((Val(PGrid.Rows(i).Cells(Tax.Name).Value) * 0.01) + 1)
            PGrid.Rows(i).Cells(Taxamount.Name).Value = Val(PGrid.Rows(i).Cells(Amount.Name).Value) - Val(PGrid.Rows(i).Cells(Taxamount.Name).Tag)
            Summation()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Amounts 100 and 50 with discount 10 give LNetamount 150 and LAmount 140.
    ''' </summary>
    Public Sub Summation()
        LAmount.Text = 0
        LNetamount.Text = 0
        For i = 0 To PGrid.Rows.Count - 1
            LNetamount.Text += Val(PGrid.Rows(i).Cells(Amount.Name).Value)
        Next
        LAmount.Text = Val(LNetamount.Text) - Val(LDiscount.Text)
    End Sub
    Private Sub CGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CGrid.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    ' Enter adds the highlighted product with the row's ID as the unit. The
                    ' default index makes Product_Add_Rows append a row and look up the price.
                    If Not Product_Add_Rows(Val(CGrid.CurrentRow.Cells("ID").Value), Val(CGrid.CurrentRow.Cells("Product").Value)) Then
                        Exit Sub
                    End If
                Case Else
            End Select
        Catch ex As Exception

        End Try
    End Sub
    Private Sub Data_GotFocus(sender As System.Object, e As System.EventArgs) Handles TQty.GotFocus, TProduct.GotFocus, LTable.GotFocus, LSalesman.GotFocus, TRate.GotFocus
        sender.BackColor = Color.NavajoWhite
        sender.ForeColor = Color.Blue
    End Sub
    Private Sub Data_LostFocus(sender As System.Object, e As System.EventArgs) Handles TQty.LostFocus, TProduct.LostFocus, LTable.LostFocus, LSalesman.LostFocus, TRate.LostFocus
        ' Of the handled controls, only TRate has its text cleared on leaving. LSalesman and
        ' LTable get their own resting colours.
        sender.BackColor = Color.Azure : sender.ForeColor = Color.Black : Dim Name As String = sender.nAME
        If Name <> TQty.Name And Name <> TProduct.Name And Name <> LSalesman.Name And Name <> LTable.Name Then sender.Text = ""
        If Name = LSalesman.Name Then sender.BackColor = Color.AntiqueWhite : sender.ForeColor = Color.Green
        If Name = LTable.Name Then sender.BackColor = Color.AliceBlue : sender.ForeColor = Color.Peru
    End Sub
    Public Sub LoadAccountInfo()
        ' Outside Edit mode, a customer whose account type is not 1 gets the CREDIT term.
        If Mode <> "Edit" AndAlso SingleInteger("select Accounttype from master_account where id='" & TAccount.Tag & "'", False) <> 1 Then LTerm.Text = "CREDIT"
        TAccount.Text = SingleString("Select IsNull(Name,'') +' '+IsNull(Phone1,'')+' '+IsNull(Address1,'')+' '+IsNull(City,'') FullName from Master_Account Where ID='" & TAccount.Tag & "'") & vbNewLine
        ' The customer's price list and discount are kept in TAccount's accessibility properties
        ' for other code to read.
        TAccount.AccessibleName = SingleString("Select PRICELIST from Master_Account Where ID='" & TAccount.Tag & "'")
        TAccount.AccessibleDescription = SingleString("Select DISCOUNT from Master_Account Where ID='" & TAccount.Tag & "'")
        Customer_accountType = SingleInteger("Select AccountType from Master_Account Where ID='" & TAccount.Tag & "'", False)
    End Sub
    Public Sub RoomNo(ByVal Roomno As String)
        Try
            Dim DTab As New DataTable
            ' Finds checked-in bookings whose room matches the given room number. The room number
            ' has its quotes doubled before it goes into the query.
            DTab = Get_Datatable("select ID,VNO,ACCOUNTID from HotelBooking_Body B where status='CHECKIN' AND ID IN (SELECT VNo FROM HotelRoomBooking_Body  WHERE RoomNo =(SELECT ID FROM MASTER_ROOM WHERE ROOMNO='" & Replace(Roomno, "'", "''") & "')) ")
            For I = 0 To DTab.Rows.Count - 1
                ' Every pass reads row 0, so the first matching booking fills the account and
                ' booking fields.
                TAccount.Tag = DTab.Rows(0).Item(2)
                LoadAccountInfo()
                LBookingNo.Text = DTab.Rows(0).Item(1)
                LBookingNo.Tag = DTab.Rows(0).Item(0)
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
