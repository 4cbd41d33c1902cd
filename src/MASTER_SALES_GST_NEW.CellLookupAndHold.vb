' Adds cell-driven lookups and voucher holding to the sales entry form. Entering a PGrid cell
' moves a highlight from the previously entered cell to the new one. It then fills CGrid with rows
' matching the typed text, choosing the query by the column's name. HOLDCLICK_Click either saves
' the current entry into the hold tables or reloads a held voucher and deletes it from them. It
' does this by swapping the shared TABLE, TInvoice and Mode state and restoring it afterwards.
' TaxType flips LTaxType between two captions.
Partial Public Class MASTER_SALES_GST_NEW
    Inherits DevExpress.XtraEditors.XtraForm

    Private WithEvents LTaxType As System.Windows.Forms.Label
    Private Sub PGrid_CellENTER(sender As Object, e As DataGridViewCellEventArgs)
        ' CGrid starts hidden on every cell entry; only the Quantity branch can show it again.
        CGrid.Visible = False
        PGrid.CurrentCell.Style.SelectionBackColor = Color.Goldenrod
        ' Restores the default selection colour of the last entered cell. The row-count check
        ' skips this when that row no longer exists, e.g. stored row 5 after the grid shrank to 3
        ' rows.
        If PGrid.Rows.Count > OLDCellRIndex Then PGrid.Rows(OLDCellRIndex).Cells(OLDCellCIndex).Style.SelectionBackColor = PGrid.CurrentRow.DefaultCellStyle.SelectionBackColor
        OLDCellCIndex = PGrid.CurrentCell.ColumnIndex
        OLDCellRIndex = PGrid.CurrentCell.RowIndex
        ' Marks the lookup as driven from the body grid rather than the header; these shared
        ' fields are read outside this method.
        HeaderIn = False
        Grid_Search_By = "Body"
        Dim GRIDCOL As String = PGrid.Columns(PGrid.CurrentCell.ColumnIndex).Name
        If GRIDCOL = "BENEFIT" Then

            ' Substring match on benefit name, capped at the TOPSEARCH option row count.
            CGrid.DataSource = General_Class.Get_Datatable("Select TOP(" & MAINFORM.GENERAL_OPTIONS_1("TOPSEARCH") & ") MP.ID, MP.Name,MP.Description1, MP.Description2,MP.Description3  From Master_Benefit MP  Where Mp.NAME Like '%" & SqlText(PGrid.CurrentRow.Cells(GRIDCOL).Value) & "%' Order By MP.Name")

            ' Column setup only runs when a result table was bound, since Columns("ID") exists
            ' only then.
            If CGrid.DataSource IsNot Nothing Then
                CGrid.Columns("ID").Visible = False
            End If

        ElseIf GRIDCOL = "Product" Then
            CGrid.DataSource = Nothing
            ' value2 is a quoted SQL literal of the row's group. An empty group gives '' so the
            ' later "''='' Or Parent=''" test passes for every product. A group "Oil" gives
            ' 'Oil'='' which is false, so Parent must equal 'Oil'.
            Dim value2 As String = "''"
            If PGrid.CurrentRow.Cells("groupname").Value <> "" Then
                value2 = "'" & SqlText(PGrid.CurrentRow.Cells("groupname").Value) & "'"
            End If
            Dim ACCOUNTSCHECK As String = ""

            Try
                ' With multi-user billing on, non-admin users see only rows whose Username equals
                ' their tag. If an option is missing, the Try leaves the filter empty.
                If Val(MAINFORM.GENERAL_OPTIONS_1("MULTIUSER_BILLING")) = 1 And MAINFORM.Usertype.Caption <> "ADMIN" Then
                    ACCOUNTSCHECK = " And Username='" & Val(MAINFORM.Username.Tag) & "'"
                Else : ACCOUNTSCHECK = ""
                End If
            Catch ex As Exception

            End Try
            Dim SPLINCLUDE As String = ""
            ' PRICELIST_COUNT 1, 2 or 3 adds that many SRate columns. Any other value shows MRP
            ' instead.
            If Val(MAINFORM.GENERAL_OPTIONS_1("PRICELIST_COUNT")) = 1 Then
                SPLINCLUDE = "  ,Convert(Decimal(15,2),SRate1) as SRate1"
            ElseIf Val(MAINFORM.GENERAL_OPTIONS_1("PRICELIST_COUNT")) = 2 Then
                SPLINCLUDE = "  ,Convert(Decimal(15,2),SRate1) as SRate1,Convert(Decimal(15,2),SRate2) as SRate2"
            ElseIf Val(MAINFORM.GENERAL_OPTIONS_1("PRICELIST_COUNT")) = 3 Then
                SPLINCLUDE = "  ,Convert(Decimal(15,2),SRate1) as SRate1,Convert(Decimal(15,2),SRate2) as SRate2,Convert(Decimal(15,2),SRate3) as SRate3"
            Else
                SPLINCLUDE = "  ,Convert(Decimal(15,2),MRP) as MRP"
            End If
            Dim BARCODELEAD As String = ",BN "
            Dim TAMILLEAD As String = ",Description as Tamil "
            ' SPLINCLUDE and Stock are embedded in SRATE, so clearing SRATE when CP_SR_STOCK_SALES
            ' is 0 drops all rate and stock columns together.
            Dim SRATE As String = ",Convert(Decimal(15,2),SRate) as SRate  " & SPLINCLUDE & " ,Convert(Decimal(15,2),Stock) as Stock "
            Dim CPRATE As String = ",Convert(Decimal(15,2),CP) as CP "
            Try
                If Val(MAINFORM.GENERAL_OPTIONS_1("CP_SR_STOCK_SALES")) = 0 Then
                    SRATE = ""
                End If
                If Val(MAINFORM.GENERAL_OPTIONS_1("CP_Rate_Display_Visible")) = 0 Then
                    CPRATE = ""
                End If

                If Val(MAINFORM.GENERAL_OPTIONS_1("Tamil_Search_SALES")) = 0 Then
                    TAMILLEAD = ""
                End If
                ' Barcode column BN is removed when this option is 1 and kept when it is 0,
                ' matching the FillWeight check below.
                If Val(MAINFORM.GENERAL_OPTIONS_1("Sales_Barcode_Search_Visible")) = 1 Then
                    BARCODELEAD = ""
                End If
            Catch ex As Exception

            End Try
            Dim DESCLEAD_NAME As String = "Name"
            ' Description is shown under the alias Name, so later column lookups by "Name" still
            ' work. The Where and Order By still use the product name.
            If Val(MAINFORM.GENERAL_OPTIONS_1("Description_Instead_Of_Name_ProductSearch")) = 1 Then
                DESCLEAD_NAME = "Description"
            End If
            ' The inner union has two kinds of rows. Non-batch products take the BASE price list,
            ' with CP as purchase rate plus tax (100 at 18% gives 118). Batch products take only
            ' their highest-ID batch not stopped from sales, with CP from SPLInclRate.
            Dim SALESSTR As String = "Select TOP(" & MAINFORM.GENERAL_OPTIONS_1("TOPSEARCH") & ") ID, " & DESCLEAD_NAME & " as Name " & TAMILLEAD & BARCODELEAD & CPRATE & " " & SRATE & "  from (Select M.ID,M.NAME,M.Description,M.Parent,M.Shortname as SN,M.BarCode as BN,MP.Purchaserate*(1+Taxrate*0.01) as CP,MP.Salesrate as SRate,MP.Salesrate1 as SRate1,MP.Salesrate2 as SRate2,MP.Salesrate3 as SRate3,M.Quantity as Stock,MP.MRPRate as MRP from Master_Pricelist Mp  Join Master_Product M On M.id =Mp.productname  where Mp.TYPE='BASE' and m.Batch =0 and isgroup=0 UNION ALL Select M.ID,M.NAME,M.Description,M.Parent,M.Shortname,M.BarCode as BN,MP.SPLInclRate as CP,MP.Salesrate as SRate,MP.Salesrate1 as SRate1,MP.Salesrate2 as SRate2,MP.Salesrate3 as SRate3,M.Quantity as Stock,MP.MRP from Master_Batchlist Mp  Join Master_Product M On M.id =Mp.Product   where m.Batch =1 and isgroup=0  and mp.ID in ( select Max(ID) from Master_BatchList where IsNull(Stopsales,0) =0 and M.id=product Group By Product ))M Where (Name Like '%" & SqlText(PGrid.CurrentRow.Cells(GRIDCOL).Value) & "%' )  And  (" & value2 & "='' Or Parent=" & value2 & ") " & ACCOUNTSCHECK & " Order By M.Name"

            CGrid.DataSource = General_Class.Get_Datatable(SALESSTR)

            If CGrid.DataSource IsNot Nothing Then
                CGrid.Columns("Name").FillWeight = 300
                ' The Tamil column exists only when TAMILLEAD was kept in the select list.
                If Not TAMILLEAD = "" Then
                    CGrid.Columns("Tamil").FillWeight = 200
                End If

                If Val(MAINFORM.GENERAL_OPTIONS_1("Sales_Barcode_Search_Visible")) = 0 Then
                    CGrid.Columns("BN").FillWeight = 150

                End If

                CGrid.Columns("ID").Visible = False

                Try

                    ' Keeps the current cell on the product column; any failure while reassigning
                    ' it inside the enter event is ignored.
                    PGrid.CurrentCell = PGrid.CurrentRow.Cells(Product.Name)
                Catch ex As Exception

                End Try

            End If
        ElseIf GRIDCOL = Me.Allocation.Name Then
            CGrid.DataSource = Nothing
            ' Lists locations with the stock held at each for the product tagged in the current
            ' row of the sales form at MAINFORM.SalesFNO. That row is read from that form's grid,
            ' not directly from this PGrid.
            CGrid.DataSource = General_Class.Get_Datatable("Select id,NAME,IsNull((Select IsNull(sum(qty),0) from Stock_Location Where Product='" & Val(MAINFORM.SalesList(MAINFORM.SalesFNO).PGrid.CurrentRow.Cells("Product").Tag) & "'  And Location=Mp.ID),0) as Stock From Master_Location MP  Where    MP.Name   Like '%" & SqlText(PGrid.CurrentRow.Cells(GRIDCOL).Value) & "%'  Order By name")
            If CGrid.DataSource IsNot Nothing Then
                CGrid.Columns("ID").Visible = False
            End If
        ElseIf GRIDCOL = "FreeProduct" Then
            CGrid.DataSource = Nothing
            ' Free-product search matches the typed text anywhere in short name, parent or name.
            CGrid.DataSource = General_Class.Get_Datatable("Select TOP(" & MAINFORM.GENERAL_OPTIONS_1("TOPSEARCH") & ") MP.ID,MP.Name From Master_Product MP  Where (Mp.ShortName Like '%" & SqlText(PGrid.CurrentRow.Cells(GRIDCOL).Value) & "%' Or MP.Parent   Like '%" & SqlText(PGrid.CurrentRow.Cells(GRIDCOL).Value) & "%' OR MP.Name   Like '%" & SqlText(PGrid.CurrentRow.Cells(GRIDCOL).Value) & "%' )  Order By MP.Shortname")

            If CGrid.DataSource IsNot Nothing Then
                CGrid.Columns("ID").Visible = False
            End If

        ElseIf GRIDCOL = Me.Groupname.Name Then
            CGrid.DataSource = Nothing
            ' Group search matches short name anywhere but name only as a prefix, and is limited
            ' to group records.
            CGrid.DataSource = General_Class.Get_Datatable("Select TOP(" & MAINFORM.GENERAL_OPTIONS_1("TOPSEARCH") & ") MP.ID,MP.NAME,MP.SHORTNAME as SN,MP.Barcode as BN  From Master_Product MP  Where (Mp.ShortName Like '%" & SqlText(PGrid.CurrentRow.Cells(GRIDCOL).Value) & "%' OR MP.Name   Like '" & SqlText(PGrid.CurrentRow.Cells(GRIDCOL).Value) & "%' ) And IsGroup=1  Order By MP.Shortname")
            If CGrid.DataSource IsNot Nothing Then
                CGrid.Columns("ID").Visible = False
                Try

                    CGrid.Columns("SN").FillWeight = 15
                    CGrid.Columns("BN").FillWeight = 15

                    CGrid.Columns("Name").FillWeight = 70
                Catch ex As Exception

                End Try

            End If
            If CGrid.DataSource IsNot Nothing Then

                Try
                    ' Returns focus to the group cell so typing continues there after the list
                    ' loads.
                    PGrid.CurrentCell = PGrid.CurrentRow.Cells(Groupname.Name)
                    PGrid.Focus()
                Catch ex As Exception

                End Try

            End If

        ElseIf GRIDCOL = "Quantity" Then
            ' Fetches the last five sales lines of this product to the account in TAccount.Tag,
            ' newest line ID first. Rate is net amount divided by quantity. The product comes from
            ' e.RowIndex rather than CurrentRow.
            CGrid.DataSource = General_Class.Get_Datatable("SELECT Top(5) (SELECT Convert(NVarchar(20),Date,3) FROM Sales_Header  WHERE SH.VNo =VNo ) AS Date,VNo,Convert(Decimal(15,2),Netamount) as Amount,Convert(Decimal(15,2),Quantity) as Qty,Convert(Decimal(15,2),Netamount/Quantity) as Rate,Convert(decimal(15,2),IsNull(DiscountRate,0)) as [Disc%]   FROM Sales_body SH Where (Select Account from Sales_Header  where VNo =SH.VNo )='" & TAccount.Tag & "' and product='" & Val(PGrid.Rows(e.RowIndex).Cells(Product.Name).Tag) & "' order by ID Desc")
            ' History is shown only when rows exist and the account tag is not 37.
            If CGrid.Rows.Count <> 0 And TAccount.Tag <> 37 Then
                CGrid.Visible = True

            End If
        ElseIf GRIDCOL = "Unit" Then


            ' Lists the product's price-list units with their quantity. The rate columns are
            ' fetched but hidden below.
            CGrid.DataSource = General_Class.Get_Datatable("Select TOP(" & MAINFORM.GENERAL_OPTIONS_1("TOPSEARCH") & ") ID,(Select Name From Master_Unit Where ID=P.Unit) As Name,Qty,DiscountRate,Purchaserate ,MRPRate,Salesrate  From  Master_Pricelist P Where ProductName ='" & PGrid.CurrentRow.Cells("Product").Tag & "' Order By Name ")



            If CGrid.DataSource IsNot Nothing Then
                CGrid.Columns("ID").Visible = False
                Try
                    CGrid.Columns("DiscountRate").Visible = False
                    CGrid.Columns("Salesrate").Visible = False
                    CGrid.Columns("MRPRate").Visible = False
                    CGrid.Columns("Purchaserate").Visible = False
                    CGrid.Columns("Name").FillWeight = 70
                    CGrid.Columns("Qty").FillWeight = 30

                Catch ex As Exception

                End Try
            End If
        ElseIf GRIDCOL = "Salesman" Then
            ' The CTE takes up to TOPSEARCH substring matches, then returns prefix matches first
            ' and the remaining substring matches after. For example, "AB" lists "ABC" before
            ' "XAB".
            CGrid.DataSource = General_Class.Get_Datatable("With T As (Select TOP(" & MAINFORM.GENERAL_OPTIONS_1("TOPSEARCH") & ") ROW_NUMBER () Over (Order By Name) as TID, ID,Name,Fullname,Parent as Status From Master_Account Where AccountType=6 AND ISGROUP=0 And Name Like '%" & SqlText(PGrid.CurrentRow.Cells(GRIDCOL).Value) & "%'  ) Select ID,Name,Fullname, Status  From T Where Name Like '" & SqlText(PGrid.CurrentRow.Cells(GRIDCOL).Value) & "%' Union All Select ID,Name,Fullname, Status From T Where ID Not In (Select ID From T Where Name Like '" & SqlText(PGrid.CurrentRow.Cells(GRIDCOL).Value) & "%')")
            If CGrid.DataSource IsNot Nothing Then
                CGrid.Columns("ID").Visible = False
            End If
        ElseIf GRIDCOL = "TAX" Then
            ' TAX and Cess run the same query over AccountType 50 accounts, using the same
            ' prefix-first ordering as Salesman.
            CGrid.DataSource = General_Class.Get_Datatable("With T As (Select TOP(" & MAINFORM.GENERAL_OPTIONS_1("TOPSEARCH") & ") ROW_NUMBER () Over (Order By Name) as TID, ID,Name,TaxRate From Master_Account Where AccountType=50 And Name Like '%" & SqlText(PGrid.CurrentRow.Cells(GRIDCOL).Value) & "%' ) Select ID,Name,TaxRate From T Where Name Like '" & SqlText(PGrid.CurrentRow.Cells(GRIDCOL).Value) & "%' Union All Select ID,Name,TaxRate From T Where ID Not In (Select ID From T Where Name Like '" & SqlText(PGrid.CurrentRow.Cells(GRIDCOL).Value) & "%')")
            If CGrid.DataSource IsNot Nothing Then
                CGrid.Columns("ID").Visible = False
            End If
        ElseIf GRIDCOL = "Cess" Then
            CGrid.DataSource = General_Class.Get_Datatable("With T As (Select TOP(" & MAINFORM.GENERAL_OPTIONS_1("TOPSEARCH") & ") ROW_NUMBER () Over (Order By Name) as TID, ID,Name,TaxRate From Master_Account Where AccountType=50 And Name Like '%" & SqlText(PGrid.CurrentRow.Cells(GRIDCOL).Value) & "%' ) Select ID,Name,TaxRate From T Where Name Like '" & SqlText(PGrid.CurrentRow.Cells(GRIDCOL).Value) & "%' Union All Select ID,Name,TaxRate From T Where ID Not In (Select ID From T Where Name Like '" & SqlText(PGrid.CurrentRow.Cells(GRIDCOL).Value) & "%')")
            If CGrid.DataSource IsNot Nothing Then
                CGrid.Columns("ID").Visible = False
            End If

        Else
            ' Columns with no lookup leave CGrid with no columns.
            CGrid.Columns.Clear()
        End If

        If GRIDCOL = Product.Name Then
            ' With a group chosen and the product cell still empty, an F2 keystroke is queued to
            ' the focused control.
            If PGrid.CurrentRow.Cells("groupname").Value <> "" And PGrid.CurrentRow.Cells(Product.Name).Value = "" Then
                SendKeys.Send("{F2}")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Any caption other than "STATE TAX", including an empty one, becomes "STATE TAX".
    ''' </summary>
    Public Sub TaxType()
        If LTaxType.Text = "STATE TAX" Then
            LTaxType.Text = "INTER STATE TAX"

        Else
            LTaxType.Text = "STATE TAX"
        End If
    End Sub
    ''' <summary>
    ''' str "search" unholds a chosen voucher. Any other value, "add" or empty included, holds the
    ''' current entry.
    ''' </summary>
    Private Sub HOLDCLICK_Click(Optional ByVal str As String = "")
        Dim VNo As String
        VNo = ""
        If str = "search" Then '----for holded vouchers
            Dim objSaveFileDialog As New frmSEARCH
            ' The dialog substitutes the typed text for #values#, and the chosen VNo is read back
            ' from Quota. Cancelling leaves without changes.
            objSaveFileDialog.Query = "Select ID,VNo,(Select Name from Master_account where id=s.account) AS nAME,Convert(NVarchar(20),Date,103) as Date from Hold_Header s where VNo Like '%#values#%'"
            If objSaveFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                VNo = objSaveFileDialog.Quota

            Else
                Exit Sub
            End If
        ElseIf str = "add" Then
        End If
        Try
            ' Unholding needs a grid with exactly one row; otherwise a status message is shown and
            ' nothing is loaded.
            If PGrid.RowCount <> 1 And str = "search" Then
                Lstatus.Text = "Cancel/Save Current Record and UnHold Records"
                Exit Sub
            End If
        Catch ex As Exception

        End Try
        Dim OLDTABLE As String
        ' TABLE and the invoice text are saved here and restored at the end, which also runs after
        ' an exception because the Try swallows it.
        OLDTABLE = TABLE
        Dim AOVNO As String
        AOVNO = TInvoice.Text
        Try
            TABLE = "HOLD"


            TInvoice.Text = str

            If str = "search" Then
                ' Loads the held voucher and resets the date to now. Its hold rows are then
                ' deleted, so each held voucher can be restored only once.
                VIEWRowAdd(TABLE, VNo, "")
                DateValue = Now
                TDate.Text = Format(DateValue, "dddd,  dd , MMMM,  yyyy")
                General_Class.Cmd_Execute("delete from hold_header where vno='" & SqlText(VNo) & "' ")
                General_Class.Cmd_Execute("delete from hold_body where vno='" & SqlText(VNo) & "' ")
                Lstatus.Text = ""
            Else
                ' With TABLE set to "HOLD", SaveHeader writes into the hold tables. On success the
                ' form is reset for a new entry.
                If SaveHeader() = True Then
                    BTNNew_Click(Nothing, Nothing)
                End If
            End If
        Catch ex As Exception
        End Try
        ' Mode is forced to NEW whichever path ran.
        Mode = "NEW"
        TInvoice.Text = AOVNO
        TABLE = OLDTABLE
    End Sub

End Class
