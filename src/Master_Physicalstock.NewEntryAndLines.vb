' The physical stock screen's load and new entry, the relationship check, the party's defaults, edit, the extra
' amounts, the product and batch lines (Grid_Row_Product_Only, Grid_Row_BatchAdd_Only), the close check and the
' negative stock check.
Partial Public Class Master_Physicalstock

    ''' <summary>
    ''' Load passes the whole setup to Master_Sales_Load, which ends by choosing between viewing a
    ''' voucher and starting a new one.
    ''' </summary>
    Private Sub Master_Physicalstock_Load(sender As Object, e As EventArgs) Handles Me.Load
        Master_Sales_Load(sender, e)
    End Sub

    ''' <summary>
    ''' The New button starts a blank voucher using the same reset that load uses.
    ''' </summary>
    Private Sub BTNNew_Click(sender As Object, e As EventArgs) Handles BTNNew.Click
        NewSales_Click(sender, e, True, False)
    End Sub

    ''' <summary>
    ''' A pending view request. When EditMode is "VIEW", Goto_Edit opens the voucher numbered
    ''' EditVNo instead of a new entry, then clears both fields so this happens only once.
    ''' </summary>
    Private EditMode As String = ""
    Private EditVNo As String = ""

    ''' <summary>
    ''' Returns True only when an account is set (or the account box is hidden), no line row carries
    ''' an error text, and at least one real line exists. Only the row and empty-grid checks show a
    ''' message.
    ''' </summary>
    Function Check_Relationship() As Boolean
        ' The Tag may be DBNull, Nothing or the text "Null" (set below for a hidden box). All
        ' three become 0 so the numeric comparison below can run.
        If IsDBNull(TAccount.Tag) Then TAccount.Tag = 0

        PricelistS = "STANDARD"
        If TAccount.Tag Is Nothing Then TAccount.Tag = 0
        If TAccount.Tag.ToString = "Null" Then TAccount.Tag = 0

        ' VB's Or evaluates both sides, so a blank name fails even when the Tag is not 0.
        If TAccount.Tag = 0 Or TAccount.Text.Replace(" ", "") = "" Then
            If Not TAccount.Visible Then
                ' A hidden account box cannot be filled, so its Tag is marked "Null" and the check
                ' goes on to the rows. The next call turns it back into 0.
                TAccount.Tag = "Null"
            Else
                ' When the ID found for the typed name equals the stored Tag, TAccount_Click runs.
                ' Either way the check fails here.
                If SingleInteger("Select ID From Master_Account Where Name='" & TAccount.Text.Replace("'", "''") & "'", False) = Val(TAccount.Tag) Then
                    TAccount_Click(Nothing, Nothing)
                End If
                Return False
            End If
        End If

        ' Count - 2 leaves out the last row, the empty new row kept by AllowUserToAddRows.
        For i As Integer = 0 To PGrid.Rows.Count - 2
            If PGrid.Rows(i).ErrorText <> "" Then
                MsgBox("Error In " & (i + 1) & " Row.")
                Return False
            End If
        Next


        ' RowCount 1 means only the empty new row is left, so there is nothing to save.
        If PGrid.RowCount - 1 = 0 Or PGrid.RowCount = 0 Then MsgBox("No Rows Found") : Return False
        Return True
    End Function

    ''' <summary>
    ''' The order matters: the user and company come from MAINFORM, Template lays out the columns
    ''' before the grid is cleared, and Goto_Edit runs last to choose between viewing and a new
    ''' entry.
    ''' </summary>
    Private Sub Master_Sales_Load(sender As Object, e As EventArgs)
        Try
            ' The voucher type text is "NAME_ID", so the part before the first underscore,
            ' lowercased, becomes the transaction type: "PURCHASE_201" gives "purchase". A failure
            ' leaves TransactionType as it was.
            TransactionType = Salestype.Text.Split("_")(0).ToLower()
        Catch ex As Exception

        End Try
        BTN_Local_UserID.Tag = Val(MAINFORM.Username.Tag)
        BTN_Local_UserID.Text = MAINFORM.Username.Caption
        BTN_Local_CompanyID.Tag = Val(MAINFORM.CompanyName.Tag)
        BTN_Local_CompanyID.Text = MAINFORM.CompanyName.Caption
        ' Keeps the empty new row at the bottom of the grid. The row counts in Check_Relationship
        ' and the close check rely on it.
        PGrid.AllowUserToAddRows = True
        Template()
        Footerclear()
        HeaderClear()
        PGrid.RowTemplate.Height = MAINFORM.GENERAL_OPTIONS_1("GRID_ROW_HEIGHT")
        Goto_Edit(sender, e)
    End Sub

    Sub Accountinfor()
        Try
            Try
                ' A missing or 0 Tag falls back to the first account of type 1 by name. A failure
                ' here is ignored and the three lookups below still run.
                If TAccount.Tag Is Nothing Then TAccount.Tag = SingleInteger("Select Top(1) Id From Master_Account Where AccountType=1  Order By Name", False)
                If Val(TAccount.Tag) = 0 Then TAccount.Tag = SingleInteger("Select Top(1) Id From Master_Account Where AccountType=1  Order By Name", False)
            Catch ex As Exception

            End Try
            ' The text is rebuilt as three lines for the current account: its name, then full name
            ' with address, then phone with city.
            LAcccountinformation.Text = ""
            LAcccountinformation.Text += SingleString("Select Name  from Master_Account Where ID='" & Val(TAccount.Tag.ToString) & "'") + vbNewLine
            LAcccountinformation.Text += SingleString("Select FullName +','+Address1  from Master_Account where ID ='" & Val(TAccount.Tag.ToString) & "'") + vbNewLine
            LAcccountinformation.Text += SingleString("Select Phone1 +','+City  from Master_Account where ID ='" & Val(TAccount.Tag.ToString) & "'") + vbNewLine
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Keeps the party an account of type 1. Any other account, or none, is replaced by the first
    ''' type-1 account that Accountinfor picks, and that account's name goes into the box.
    ''' </summary>
    Sub Account_Default_Values()
        If SingleInteger("Select AccountType From Master_Account Where ID='" & TAccount.Tag & "'", False) <> 1 Then
            TAccount.Tag = 0
            Accountinfor()
            TAccount.Text = SingleString("Select Name From Master_Account Where ID='" & TAccount.Tag & "'")
        End If
    End Sub

    ''' <summary>
    ''' Resets the screen for a new voucher. Delete and re-print are hidden because they apply to a
    ''' saved voucher; then the mode is set to NEW, the date to today, the lines and header are
    ''' cleared, and the default party is chosen.
    ''' </summary>
    Private Sub NewSales_Click(sender As Object, e As EventArgs, Optional End_Of_Sales As Boolean = True, Optional ManualVNo As Boolean = False)
        BTNDELETE.Visible = False
        BTNReprint.Visible = False
        Mode = "NEW"

        ' Display text only; DateValue holds the actual date.
        TDate.Text = Format(Now, "dddd,  dd , MMMM,  yyyy")
        DateValue = Now

        Footerclear()
        HeaderClear()
        Account_Default_Values()
    End Sub

    Public Sub Goto_Edit(ByVal sender As Object, ByVal e As System.EventArgs)

        ' AccessibleName "VIEW" means the screen was opened for a single voucher, whose number is
        ' in AccessibleDescription.
        If Me.AccessibleName = "VIEW" Then
            TInvoice.Text = Me.AccessibleDescription
            Mode = "VIEW"
            Call ViewDataInfo()
        Else
            If EditMode = "VIEW" Then

                TInvoice.Text = EditVNo
                Mode = "VIEW"
                Call ViewDataInfo()
                EditMode = ""
                EditVNo = ""
            Else
                NewSales_Click(sender, e, True, False)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Works on the current row only and writes the derived rates and amounts back into it;
    ''' inclamount is not read. Each block has its own catch, so a failure in one block does not
    ''' stop the others.
    ''' </summary>
    Sub Extraamount(ByVal inclamount As Decimal)
        Dim Taxamount, TaxPerc As Decimal

        Dim Rate As Decimal = PGrid.CurrentRow.Cells("Purchaserate").Value

        Dim Multiplier As Decimal = PGrid.CurrentRow.Cells("UnitQty").Value
        Dim Weight As Decimal = 1

        ' Weight counts only for weight-scale products. A missing or non-positive weight counts as
        ' 1, so the cess below is never multiplied by zero weight.
        If Val(PGrid.CurrentRow.Cells("Weightscale").Tag) = 1 Then
            Weight = Val(PGrid.CurrentRow.Cells("weight").Value)
        End If
        If Weight <= 0 Then
            Weight = 1
        End If

        ' Amount is the rate times UnitQty (the quantity in base units): rate 20 with UnitQty 36
        ' gives 720.
        Dim Amount As Decimal = Rate * Multiplier
        Try
            Taxamount = Val(PGrid.CurrentRow.Cells("othercostamount2").Value)
            PGrid.CurrentRow.Cells("othercostamount2").Value = Taxamount
            ' Other cost 2 becomes a percentage of Amount: 36 on 720 gives 5.00. When Amount is 0
            ' the Decimal division throws, and the catch leaves the rate cell as it was.
            TaxPerc = (Taxamount * 100) / Amount
            PGrid.CurrentRow.Cells("othercostrate2").Value = Math.Round(TaxPerc, 2)
        Catch ex As Exception

        End Try
        Try


            Taxamount = Val(PGrid.CurrentRow.Cells("othercostamount1").Value)
            PGrid.CurrentRow.Cells("othercostamount1").Value = Taxamount
            ' Same as the block above for other cost 1, except this rate is stored unrounded.
            TaxPerc = (Taxamount * 100) / Amount
            PGrid.CurrentRow.Cells("othercostrate1").Value = TaxPerc

        Catch ex As Exception

        End Try
        Try


            TaxPerc = Val(PGrid.CurrentRow.Cells("deductionrate1").Value)
            PGrid.CurrentRow.Cells("deductionrate1").Value = TaxPerc
            ' The deduction is the rate applied to ShortCalculation's taxable amount for this row:
            ' 2 percent of 500 gives 10.
            Dim TaxableAmount As Decimal = ShortCalculation(PGrid.CurrentRow.Index)
            Taxamount = TaxableAmount * (TaxPerc / 100)
            PGrid.CurrentRow.Cells("deductionamount1").Value = Taxamount

        Catch ex As Exception

        End Try
        ''''''''''''''''CESS'''''''''''''''''''
        Try

            TaxPerc = Val(PGrid.CurrentRow.Cells("CessRate").Value)

            PGrid.CurrentRow.Cells("CessRate").Value = TaxPerc

            ' Cess is the rate times base units times weight: rate 20, cess 1 percent, UnitQty 36
            ' and weight 1 give 7.2.
            Taxamount = (Rate * (TaxPerc / 100)) * (Multiplier * Weight)


            PGrid.CurrentRow.Cells("Cessamount").Value = Taxamount


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Empties every line cell except the product, so callers clear the product themselves when
    ''' needed. A row Tag of 0 marks a product without batches, whose batch number stays "BASE".
    ''' </summary>
    Sub Grid_Row_Clear(ByVal RN As Integer)
        PGrid.Rows(RN).Cells("Package").Value = ""
        PGrid.Rows(RN).Cells("BatchNO").Value = ""
        If PGrid.Rows(RN).Tag = 0 Then
            PGrid.Rows(RN).Cells("BatchNO").Value = "BASE"
        End If
        PGrid.Rows(RN).Cells("Quantity").Value = 0
        PGrid.Rows(RN).Cells("UnitQty").Value = 0
        PGrid.Rows(RN).Cells("UnitQty").Tag = 0
        PGrid.Rows(RN).Cells("Unit").Value = ""
        PGrid.Rows(RN).Cells("Unit").Tag = ""
        PGrid.Rows(RN).Cells("SalesRate").Value = ""
        PGrid.Rows(RN).Cells("MRPRate").Value = ""
        PGrid.Rows(RN).Cells("Code").Value = ""
        PGrid.Rows(RN).Cells("PurchaseRate").Value = 0
        PGrid.Rows(RN).Cells("DiscountAmount").Value = 0
        PGrid.Rows(RN).Cells("DiscountRate").Value = 0
        PGrid.Rows(RN).Cells("TaxAmount").Value = 0
        PGrid.Rows(RN).Cells("Tax").Value = ""
        PGrid.Rows(RN).Cells("Tax").Tag = ""
        PGrid.Rows(RN).Cells("FreeProduct").Value = ""
        PGrid.Rows(RN).Cells("FreeProduct").Tag = ""
        PGrid.Rows(RN).Cells("FreeProductQty").Value = 0
        PGrid.Rows(RN).Cells("Gross").Value = 0
        PGrid.Rows(RN).Cells("NetAmount").Value = 0
        PGrid.Rows(RN).Cells("OrderDeliveryVNo").Value = ""
        PGrid.Rows(RN).Cells("Variance").Value = 0
        PGrid.Rows(RN).Cells("Remarks1").Value = 0
        PGrid.Rows(RN).Cells("BExpiryDate").Value = ""
        PGrid.Rows(RN).Cells("BDescription").Value = ""
        PGrid.Rows(RN).Cells("BMFRDate").Value = ""

    End Sub

    ''' <summary>
    ''' Loads product ProductID into row I: name, company, package, batch and weight-scale flags,
    ''' default unit with its rates, discount and tax. It then recomputes the row and voucher
    ''' totals. When the product is not found, the row is left unchanged.
    ''' </summary>
    Public Sub Grid_Row_Product_Only(ByVal I As Integer, Optional ByVal Indexfrom As String = "", Optional ByVal ProductID As String = "")
        Try
            DT = General_Class.Get_Datatable("Select ID as Product,Name,Parent,Package ,IsNull(InclRate,0) As InclRate ,IsNull(Weightscale,0) As Weightscale,DiscountRate,MRP,SalesRate ,Tax,PurchaseRate ,0 as Code,IsNull((Select Freeproductqty from Master_PriceList Where ID=MP.DefaultUnit),0) As Freeproductqty from Master_Product mp Where ID='" & Replace(ProductID, "'", "''") & "' ")
            Dim UNITID As Integer
            Dim PRATE, DRATE, UQTY, DisAmount As Decimal
            Dim I1 As Integer
            If DT.Rows.Count = 0 Then Exit Sub


            If Indexfrom = "Grid" And ProductID = "" Then
                ProductID = PGrid.Rows(I).Cells("Product").Tag
                If NEGATIVESTOCK("MASTER_PRODUCT", ProductID) = False Then Exit Sub
            ElseIf Indexfrom = "Grid" And I = 0 And (Not ProductID = "") Then
                I = PGrid.CurrentRow.Index
                If TABLE = "PURCHASERETURN" Then
                    If NEGATIVESTOCK("MASTER_PRODUCT", ProductID) = False Then Exit Sub
                End If
            End If

            PGrid.CurrentCell = PGrid.Rows(I).Cells("Product")
            PGrid.Rows(I).Cells("Product").Tag = DT.Rows(0)("Product")
            PGrid.Rows(I).Cells("BALANCEQTY").Value = General_Class.SingleDouble("Select Quantity From Master_Product Where ID='" & DT.Rows(0)("Product") & "'")
            PGrid.Rows(I).Cells("Company").Value = DT.Rows(0)("Parent")
            PGrid.Rows(I).Cells("Product").Value = DT.Rows(0)("Name")
            PGrid.Rows(I).Cells("Package").Value = DT.Rows(0)("Package")
            PGrid.Rows(I).Cells("Code").Value = DT.Rows(0)("Code")
            ' The row Tag holds the product's Batch flag. A value of 0 gives batch number "BASE";
            ' otherwise the batch is filled in later.
            PGrid.Rows(I).Tag = General_Class.SingleInteger("Select  Batch From Master_Product Where ID='" & DT.Rows(0)("Product") & "'", False)
            PGrid.Rows(I).Cells("Weightscale").Tag = General_Class.SingleInteger("Select Weightscale From Master_Product Where ID='" & DT.Rows(0)("Product") & "'", False)
            PGrid.Rows(I).Cells("inclrate").Tag = General_Class.SingleInteger("Select inclrate From Master_Product Where ID='" & DT.Rows(0)("Product") & "'", False)

            If PGrid.Rows(I).Tag = 0 Then PGrid.Rows(I).Cells("BatchNO").Value = "BASE" Else PGrid.Rows(I).Cells("BatchNO").Value = ""
            ' Weight is editable only for weight-scale products. Other products get 0 in a
            ' read-only cell.
            If PGrid.Rows(I).Cells("Weightscale").Tag = 0 Then PGrid.Rows(I).Cells("Weight").ReadOnly = True : PGrid.Rows(I).Cells("Weight").Value = 0 Else PGrid.Rows(I).Cells("Weight").ReadOnly = False

            ' UnitQty.Tag is the pack size of the product's default unit.
            PGrid.Rows(I).Cells("UnitQty").Tag = General_Class.SingleDouble("Select Qty from  Master_Pricelist Where  ID=( Select DefaultUnit from Master_Product Where ID ='" & DT.Rows(0)("Product") & "')")
            ' An existing quantity is kept. Otherwise the product's DefaultQty is used, or 1 when
            ' that is also 0.
            If Val(PGrid.Rows(I).Cells("Quantity").Value) = 0 Then
                PGrid.Rows(I).Cells("Quantity").Value = General_Class.SingleDouble("Select DefaultQty from Master_Product Where ID ='" & DT.Rows(0)("Product") & "'")
                If Val(PGrid.Rows(I).Cells("Quantity").Value) = 0 Then PGrid.Rows(I).Cells("Quantity").Value = 1
            End If

            ' Base-unit quantity: 3 packs of 12 give a UnitQty of 36.
            PGrid.Rows(I).Cells("UnitQty").Value = PGrid.Rows(I).Cells("Quantity").Value * PGrid.Rows(I).Cells("UnitQty").Tag
            UNITID = General_Class.SingleInteger("Select DefaultUnit from Master_Product Where ID ='" & DT.Rows(0)("Product") & "'", False)

            Dim DT1 As New DataTable

            PGrid.Rows(I).Cells("Unit").Value = General_Class.SingleString("Select (Select NAME From Master_Unit Where ID=P.Unit) from  Master_Pricelist P Where  ID=" & UNITID)
            PGrid.Rows(I).Cells("Unit").Tag = UNITID

            DT1 = General_Class.Get_Datatable("Select IsNull(SalesRate,0) As SalesRate,IsNull(SalesRate1,0) as SalesRate1,IsNull(SalesRate2,0) As SalesRate2,IsNull(SalesRate3,0) As SalesRate3,IsNull(PurchaseRate,0) As PurchaseRate,IsNull(MRPRate,0) AS MRPRate,IsNull(DiscountRate,0) AS DiscountRate,IsNull(Freeproduct,0) AS Freeproduct  From Master_PriceList Where ID='" & UNITID & "'")
            ' When the default unit has a price-list row, its rates, rounded to 4 places, replace
            ' the row's rates. With no such row, the rates stay as they were.
            For I1 = 0 To DT1.Rows.Count - 1
                PricelistS = "STANDARD"
                PGrid.Rows(I).Cells("PurchaseRate").Value = Decimal.Round(DT1.Rows(0)("PurchaseRate"), 4)
                PGrid.Rows(I).Cells("SalesRate").Value = Decimal.Round(DT1.Rows(0)("SalesRate"), 4)
                PGrid.Rows(I).Cells("MRPRate").Value = Decimal.Round(DT1.Rows(0)("MRPRate"), 4)
                PGrid.Rows(I).Cells("DiscountRate").Value = Decimal.Round(DT1.Rows(0)("DiscountRate"), 4)
            Next

            PRATE = PGrid.Rows(I).Cells("Purchaserate").Value()
            DRATE = PGrid.Rows(I).Cells("DiscountRate").Value()
            UQTY = PGrid.Rows(I).Cells("UnitQty").Value()
            PGrid.Rows(I).Cells("inclrate").ToolTipText = PRATE
            ' The line discount is rate × percent × base units: rate 50 at 10 percent on 36 units
            ' gives 180.00.
            DisAmount = PRATE * (DRATE / 100) * UQTY
            PGrid.Rows(I).Cells("DiscountAmount").Value = Decimal.Round(DisAmount, 2)

            ' TAX.Tag holds the product's tax account, and TAXAmount.Tag holds that account's tax
            ' rate.
            PGrid.Rows(I).Cells("TAX").Tag = DT.Rows(0)("TAX")
            PGrid.Rows(I).Cells("TAXAmount").Tag = General_Class.SingleDouble("Select TaxRate From Master_Account Where ID='" & DT.Rows(0)("TAX") & "'")
            PGrid.Rows(I).Cells("TAXAmount").Value = (Val(PGrid.Rows(I).Cells("TAXAmount").Tag) / 100) * (PGrid.Rows(I).Cells("SalesRate").Value - Val(PGrid.Rows(I).Cells("DiscountRate").Value))
            PGrid.Rows(I).Cells("TAX").Value = General_Class.SingleString("Select Name From Master_Account Where ID='" & PGrid.Rows(I).Cells("TAX").Tag & "'")
            ' Row totals are computed first, then the voucher totals built from them.
            RowSummations(PGrid.Rows(I).Index, "")
            Call Summations("")

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The screen closes only when the grid holds just its empty new row. Otherwise closing is
    ''' cancelled and focus returns to the lines.
    ''' </summary>
    Private Sub Master_Sales_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If PGrid.RowCount = 1 Then
            FRMCLOSED = True
            Exit Sub
        End If
        e.Cancel = True
        MsgBox("Please data not cleared in " & Text, MsgBoxStyle.OkOnly)
        PGrid.Focus()
    End Sub

    ''' <summary>
    ''' Returns False, with a message, only for a new "sales" entry when the NEGATIVESTOCK option is
    ''' "NOT ALLOW" and stock plus qty is below 0.01. Every other case returns True. For example,
    ''' stock 0.005 with qty 0 is refused.
    ''' </summary>
    Public Function NEGATIVESTOCK(ByVal TABLEs As String, ByVal STOCKID As Integer, Optional ByVal qty As Decimal = 0) As Boolean
        Dim PSTOCK As Decimal = 0
        If TABLE.ToLower = "sales" And MODE = "NEW" Then
            If MAINFORM.GENERAL_OPTIONS_1("NEGATIVESTOCK") = "NOT ALLOW" Then
                If Convert.ToDouble(General_Class.SingleDecimal("Select Quantity From " & TABLEs & " Where ID='" & STOCKID & "' ") + qty) < 0.01 Then
                    MsgBox("Negative stock not allowed")
                    Return False
                End If
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Puts each batch of BatchValue (one Master_BatchList ID, or IDs joined by commas as the batch
    ''' dialog returns them) on PGrid: a batch already on the grid keeps its row, else the current
    ''' row (from the grid) or a new row is used. Product, unit, tax and location come from
    ''' Grid_Row_Product_Only; batch number, code and rates from the batch. A Qty other than 0
    ''' becomes the row's quantity.
    ''' </summary>
    Public Sub Grid_Row_BatchAdd_Only(ByVal BatchValue As Object, ByVal Indexfrom As String, Optional ByVal Qty As Decimal = 0)
        Try
            ' "12,15" places two batches. Empty parts, 0, and text that Val reads as 0 are
            ' skipped.
            Dim BatchText As String = Convert.ToString(BatchValue)
            If BatchText.Trim = "" Then Exit Sub
            ' Only the first batch placed may take the current row; later batches get rows of
            ' their own.
            Dim UseCurrent As Boolean = (Indexfrom = "Grid")
            For Each BatchPart As String In BatchText.Split(","c)
                Dim BatchID As Integer = CInt(Val(BatchPart))
                If BatchID = 0 Then Continue For
                Dim BDT As DataTable = Sql_Table("Select Product,IsNull(BatchNo,'') As BatchNo,IsNull(Code,'') As Code,IsNull(Purchaserate,0) As Purchaserate,IsNull(SalesRate,0) As SalesRate,IsNull(Mrp,0) As Mrp,IsNull(BDescription,'') As BDescription,ExpiryDate From Master_BatchList Where ID=@P0", BatchID)
                If BDT.Rows.Count = 0 Then Continue For
                ' 10001 marks "no row found yet".
                Dim RN As Integer = 10001
                For a As Integer = 0 To PGrid.Rows.Count - 1
                    ' The new row is skipped. A match on BatchNO.Tag reuses that row, so the same
                    ' batch is not listed twice.
                    If Not PGrid.Rows(a).IsNewRow AndAlso Val(PGrid.Rows(a).Cells("BatchNO").Tag) = BatchID Then RN = a : Exit For
                Next
                If RN = 10001 Then
                    If UseCurrent AndAlso PGrid.CurrentRow IsNot Nothing AndAlso Not PGrid.CurrentRow.IsNewRow Then
                        RN = PGrid.CurrentRow.Index
                    Else
                        ' With AllowUserToAddRows, the added row sits above the empty new row,
                        ' which stays last, so stepping back one index picks the added row. For
                        ' example, 3 rows become 4: the new row is at index 3 and the added row at
                        ' index 2.
                        PGrid.Rows.Add()
                        RN = PGrid.Rows.Count - 1
                        If PGrid.AllowUserToAddRows AndAlso RN > 0 AndAlso PGrid.Rows(RN).IsNewRow Then RN -= 1
                    End If
                End If
                UseCurrent = False
                Dim OldQty As Decimal = Val(PGrid.Rows(RN).Cells("Quantity").Value)
                ' A row holding another product is reloaded from the batch's product. The quantity
                ' is zeroed first so that Grid_Row_Product_Only fills in the default quantity.
                If Val(PGrid.Rows(RN).Cells("Product").Tag) <> Val(BDT.Rows(0)("Product")) Then
                    PGrid.Rows(RN).Cells("Quantity").Value = 0
                    Grid_Row_Product_Only(RN, "", CStr(BDT.Rows(0)("Product")))
                End If
                PGrid.Rows(RN).Cells("BatchNO").Value = BDT.Rows(0)("BatchNo")
                PGrid.Rows(RN).Cells("BatchNO").Tag = BatchID
                ' The batch's rates replace the price-list rates that Grid_Row_Product_Only set.
                PGrid.Rows(RN).Cells("PurchaseRate").Value = Math.Round(CDec(BDT.Rows(0)("Purchaserate")), 4)
                PGrid.Rows(RN).Cells("SalesRate").Value = Math.Round(CDec(BDT.Rows(0)("SalesRate")), 4)
                PGrid.Rows(RN).Cells("MRPRate").Value = Math.Round(CDec(BDT.Rows(0)("Mrp")), 4)
                If BDT.Rows(0)("Code").ToString <> "" Then PGrid.Rows(RN).Cells("Code").Value = BDT.Rows(0)("Code")
                Try
                    PGrid.Rows(RN).Cells("BDescription").Value = BDT.Rows(0)("BDescription")
                    If Not IsDBNull(BDT.Rows(0)("ExpiryDate")) Then PGrid.Rows(RN).Cells("BExpiryDate").Value = Format(BDT.Rows(0)("ExpiryDate"), "dd/MM/yyyy")
                Catch ex As Exception
                End Try
                ' Quantity rule: a given Qty wins; otherwise the earlier quantity returns if the
                ' row now shows 0; otherwise a row still at 0 gets 1.
                If Qty <> 0 Then
                    PGrid.Rows(RN).Cells("Quantity").Value = Qty
                ElseIf OldQty <> 0 And Val(PGrid.Rows(RN).Cells("Quantity").Value) = 0 Then
                    PGrid.Rows(RN).Cells("Quantity").Value = OldQty
                ElseIf Val(PGrid.Rows(RN).Cells("Quantity").Value) = 0 Then
                    PGrid.Rows(RN).Cells("Quantity").Value = 1
                End If
                ' A pack size of 0 is taken as 1, so UnitQty equals the quantity.
                If Val(PGrid.Rows(RN).Cells("UnitQty").Tag) = 0 Then PGrid.Rows(RN).Cells("UnitQty").Tag = 1
                PGrid.Rows(RN).Cells("UnitQty").Value = Val(PGrid.Rows(RN).Cells("Quantity").Value) * Val(PGrid.Rows(RN).Cells("UnitQty").Tag)
                RowSummations(RN, "")
                ' The cursor ends on the quantity of the last batch placed.
                PGrid.CurrentCell = PGrid.Rows(RN).Cells("Quantity")
            Next
            Summations("")
        Catch ex As Exception
            ' Errors are logged through General_Class.Error_Update rather than shown in a message
            ' box.
            General_Class.Error_Update("Grid_Row_BatchAdd_Only: " & ex.Message)
        End Try
    End Sub

End Class
