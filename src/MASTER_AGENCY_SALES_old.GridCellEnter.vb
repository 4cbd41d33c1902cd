' Fills the lookup grid CGrid whenever a cell of the item grid PGrid is entered. The handler first
' moves the highlight from the previous cell to the new one. It then runs a SQL query chosen by
' the entered column's name and filtered by that cell's current text, and shows the result in
' CGrid. Row limits, extra price columns and which result columns stay visible come from
' MAINFORM.GENERAL_OPTIONS_1 settings. OLDCellRIndex and OLDCellCIndex carry the previously
' entered cell from one call to the next. ViewDataInfo reloads rows for the current invoice
' number, and TaxType flips the tax caption between its two values.
Partial Public Class MASTER_AGENCY_SALES_old
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Clears ViewData and then asks VIEWRowAdd to load rows of TABLE for the invoice number shown
    ''' in TInvoice, with an empty third argument.
    ''' </summary>
    Public Sub ViewDataInfo()
        ViewData = False
        VIEWRowAdd(TABLE, TInvoice.Text, "")

    End Sub

    ''' <summary>
    ''' Runs on each cell entry in PGrid. CGrid starts hidden, and only the Quantity case below can
    ''' make it visible again.
    ''' </summary>
    Private Sub PGrid_CellENTER(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        Dim CName, SalesRateQuery, SalesStockQuery, DescriptionQuery, CostPriceQuery As String
        CGrid.Visible = False
        ' The new cell gets a goldenrod selection colour. The cell remembered from the last call
        ' goes back to the row's default colour. The row-count check skips that reset when rows
        ' have been removed since then.
        PGrid.CurrentCell.Style.SelectionBackColor = Color.Goldenrod
        If PGrid.Rows.Count > OLDCellRIndex Then
            PGrid.Rows(OLDCellRIndex).Cells(OLDCellCIndex).Style.SelectionBackColor = PGrid.CurrentRow.DefaultCellStyle.SelectionBackColor
        End If
        ' These indices are kept for the next call, so only one cell at a time carries the
        ' goldenrod highlight.
        OLDCellCIndex = PGrid.CurrentCell.ColumnIndex
        OLDCellRIndex = PGrid.CurrentCell.RowIndex

        ' Marks the search as coming from the body grid rather than the header, for code that
        ' reads HeaderIn and Grid_Search_By.
        HeaderIn = False
        Grid_Search_By = "Body"
        Dim ColumnName As String = PGrid.Columns(PGrid.CurrentCell.ColumnIndex).Name
        ' Prefixing "" turns an empty or Nothing cell value into a string. Doubling apostrophes
        ' keeps the text inside the SQL quotes, so O'Neil becomes O''Neil.
        Dim SearchText As String = ("" & PGrid.CurrentRow.Cells(ColumnName).Value).Replace("'", "''")
        ' Some cases match literal column names and others match the Name property of designer
        ' columns. Any column not listed clears CGrid's columns.
        Select Case ColumnName
            Case "BENEFIT"
                ' The TOPSEARCH option caps the row count, and names containing the typed text
                ' match anywhere.
                CGrid.DataSource = Get_Datatable("Select TOP(" & MAINFORM.GENERAL_OPTIONS_1("TOPSEARCH") & ") MP.ID, MP.Name,MP.Description1, MP.Description2,MP.Description3  From Master_Benefit MP  Where Mp.NAME Like '%" & SearchText & "%' Order By MP.Name")
                If CGrid.DataSource IsNot Nothing Then
                    CGrid.Columns("ID").Visible = False
                End If
            Case "Product"
                CGrid.DataSource = Nothing
                Dim Pnameref, PcodeV, Qstr, SalesType As String
                Pnameref = "''"
                ' With no group chosen, Pnameref is the literal '' and the test ''='' is always
                ' true, so the group filter drops out. With group Tea, the test becomes 'Tea'=''
                ' Or Parent='Tea', which keeps only that group.
                If PGrid.CurrentRow.Cells("groupname").Value <> "" Then Pnameref = "'" & ("" & PGrid.CurrentRow.Cells("groupname").Value).Replace("'", "''") & "'"
                PcodeV = ""
                Try
                    ' A user filter is added only when MULTIUSER_BILLING is 1 and the user type is
                    ' not ADMIN. Any error while reading these settings leaves the filter empty.
                    If Val(MAINFORM.GENERAL_OPTIONS_1("MULTIUSER_BILLING")) = 1 And MAINFORM.Usertype.Caption <> "ADMIN" Then
                        PcodeV = " And Username='" & Val(MAINFORM.Username.Tag) & "'"
                    Else
                        PcodeV = ""
                    End If
                Catch ex As Exception
                End Try
                SalesRateQuery = ""
                ' PRICELIST_COUNT of 1, 2 or 3 adds that many SRate columns, so a value of 2 gives
                ' SRate1 and SRate2. Any other value shows MRP instead.
                If Val(MAINFORM.GENERAL_OPTIONS_1("PRICELIST_COUNT")) = 1 Then
                    SalesRateQuery = "  ,Convert(Decimal(15,2),SRate1) as SRate1"
                ElseIf Val(MAINFORM.GENERAL_OPTIONS_1("PRICELIST_COUNT")) = 2 Then
                    SalesRateQuery = "  ,Convert(Decimal(15,2),SRate1) as SRate1,Convert(Decimal(15,2),SRate2) as SRate2"
                ElseIf Val(MAINFORM.GENERAL_OPTIONS_1("PRICELIST_COUNT")) = 3 Then
                    SalesRateQuery = "  ,Convert(Decimal(15,2),SRate1) as SRate1,Convert(Decimal(15,2),SRate2) as SRate2,Convert(Decimal(15,2),SRate3) as SRate3"
                Else
                    SalesRateQuery = "  ,Convert(Decimal(15,2),MRP) as MRP"
                End If

                DescriptionQuery = ",BN "
                SalesType = ",Description as Tamil "
                SalesStockQuery = ",Convert(Decimal(15,2),SRate) as SRate  " & SalesRateQuery & " ,Convert(Decimal(15,2),Stock) as Stock "
                CostPriceQuery = ",Convert(Decimal(15,2),CP) as CP "
                Try
                    Try
                        ' The upper-cased option acts as a keyword list for the Contains checks
                        ' below. If it is missing or unreadable it becomes "", which hides every
                        ' optional column.
                        Sales_Search_Visible = MAINFORM.GENERAL_OPTIONS_1("Sales_Search_Visible").ToString.ToUpper
                    Catch ex As Exception
                        Sales_Search_Visible = ""
                    End Try
                    If Sales_Search_Visible Is Nothing Then Sales_Search_Visible = ""
                Catch ex As Exception
                End Try

                CName = "Name"
                ' With this option set to 1, the product's Description is shown under the Name
                ' heading.
                If Val(MAINFORM.GENERAL_OPTIONS_1("Description_Instead_Of_Name_ProductSearch")) = 1 Then CName = "Description"
                Dim SubQ As String = ""
                ' Out-of-stock items are excluded only when stock is kept per location and the
                ' form works on the SALES table.
                If LOCATION_WISE_STOCK_MAINTAIN = 1 Then
                    If TABLE = "SALES" Then
                        SubQ = " Stock>0 and "
                    End If
                End If
                ' The inner UNION joins two sources. Non-batch products come from BASE price-list
                ' rows, with CP as purchase rate plus tax percent, so 100 at Taxrate 5 gives
                ' 105.00. Batch products come from batches whose Stopsales is not set, with CP
                ' taken from SPLInclRate. Because of the trailing OR, Service products pass
                ' regardless of the name, group, stock and user filters.
                Qstr = "Select TOP(" & MAINFORM.GENERAL_OPTIONS_1("TOPSEARCH") & ") ID, " & CName & " as Name " & SalesType & DescriptionQuery & CostPriceQuery & " " & SalesStockQuery & ", batchno as bno from (Select M.ID,M.NAME,M.Description,M.Parent,M.Shortname as SN,M.BarCode as BN,Convert(Decimal(15,2),MP.Purchaserate*(1+isnull(Taxrate,0)*0.01)) as CP,MP.Salesrate as SRate,MP.Salesrate1 as SRate1,MP.Salesrate2 as SRate2,MP.Salesrate3 as SRate3,M.Quantity as Stock,MP.MRPRate as MRP,'' as batchno,m.producttype from Master_Pricelist Mp  Join Master_Product M On M.id =Mp.productname  where Mp.TYPE='BASE' and m.Batch =0 and isgroup=0 " _
                        & "UNION ALL Select M.ID,M.NAME,M.Description,M.Parent,M.Shortname,M.BarCode as BN,MP.SPLInclRate as CP,MP.Salesrate as SRate,MP.Salesrate1 as SRate1,MP.Salesrate2 as SRate2,MP.Salesrate3 as SRate3,M.Quantity as Stock,MP.MRP,mp.batchno,m.producttype from Master_Batchlist Mp  Join Master_Product M On M.id =Mp.Product   where m.Batch =1 and isgroup=0  and mp.ID in ( select ID from Master_BatchList where IsNull(Stopsales,0) =0 and M.id=product ))M  Where (" & SubQ & "  (Name Like '%" & SearchText & "%' )  And  (" & Pnameref & "='' Or Parent=" & Pnameref & ") " & PcodeV & ") or producttype='Service' Order By M.Name"
                CGrid.DataSource = Get_Datatable(Qstr)
                If CGrid.DataSource IsNot Nothing Then
                    Try
                        CGrid.Columns("ID").Visible = False
                    Catch ex As Exception
                    End Try
                    ' Contains is a substring test, so an option value holding (NAME) hides the
                    ' Name column.
                    CGrid.Columns("Name").FillWeight = 300
                    If Sales_Search_Visible.Contains("TAMIL") Then
                        CGrid.Columns("Tamil").FillWeight = 210
                    Else
                        CGrid.Columns("Tamil").Visible = False
                    End If
                    If Sales_Search_Visible.Contains("(NAME)") Then
                        CGrid.Columns("NAME").Visible = False
                    End If
                    If Sales_Search_Visible.Contains("BN") Then
                        CGrid.Columns("BN").FillWeight = 80
                    Else
                        Try
                            MAINFORM.SalesList(MAINFORM.SalesFNO).CGrid.Columns("BN").VISIBLE = False
                        Catch ex As Exception
                        End Try
                    End If
                    If Sales_Search_Visible.Contains("CP") Then
                        CGrid.Columns("CP").FillWeight = 80
                    Else
                        CGrid.Columns("CP").Visible = False
                    End If

                    If Sales_Search_Visible.Contains("BATCH") Then
                        CGrid.Columns("Bno").FillWeight = 50
                    Else
                        CGrid.Columns("Bno").Visible = False
                    End If

                    If Sales_Search_Visible.Contains("STOCK") Then
                        CGrid.Columns("STOCK").FillWeight = 50
                    Else
                        CGrid.Columns("STOCK").Visible = False
                    End If
                    Try
                        ' Re-selects the Product cell of the current row, and any error is
                        ' ignored.
                        PGrid.CurrentCell = PGrid.CurrentRow.Cells(Product.Name)
                    Catch ex As Exception
                    End Try
                End If
            Case Allocation.Name
                CGrid.DataSource = Nothing
                ' Lists locations whose name contains the text, with the summed quantity of the
                ' current product at each one. The inner and outer IsNull turn a location with no
                ' stock rows into 0. The product ID comes from the Product cell Tag of the grid at
                ' MAINFORM.SalesList(MAINFORM.SalesFNO).
                CGrid.DataSource = Get_Datatable("Select id,NAME,IsNull((Select IsNull(sum(qty),0) from Stock_Location Where Product='" & Val(MAINFORM.SalesList(MAINFORM.SalesFNO).PGrid.CurrentRow.Cells("Product").Tag) & "'  And Location=Mp.ID),0) as Stock From Master_Location MP  Where    MP.Name   Like '%" & SearchText & "%'  Order By name")
                If CGrid.DataSource IsNot Nothing Then
                    CGrid.Columns("ID").Visible = False
                End If
            Case "FreeProduct"
                CGrid.DataSource = Nothing
                ' Matches the text anywhere in short name, parent or name, across all products.
                CGrid.DataSource = Get_Datatable("Select TOP(" & MAINFORM.GENERAL_OPTIONS_1("TOPSEARCH") & ") MP.ID,MP.Name From Master_Product MP  Where (Mp.ShortName Like '%" & SearchText & "%' Or MP.Parent   Like '%" & SearchText & "%' OR MP.Name   Like '%" & SearchText & "%' )  Order By MP.Shortname")
                If CGrid.DataSource IsNot Nothing Then
                    CGrid.Columns("ID").Visible = False
                End If
            Case Groupname.Name
                CGrid.DataSource = Nothing
                ' Short name matches anywhere, but name matches only as a prefix, and only group
                ' rows (IsGroup=1) are listed.
                CGrid.DataSource = Get_Datatable("Select TOP(" & MAINFORM.GENERAL_OPTIONS_1("TOPSEARCH") & ") MP.ID,MP.NAME,MP.SHORTNAME as SN,MP.Barcode as BN  From Master_Product MP  Where (Mp.ShortName Like '%" & SearchText & "%' OR MP.Name   Like '" & SearchText & "%' ) And IsGroup=1  Order By MP.Shortname")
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
                        ' Keeps the cursor on the Groupname cell, with focus returned to PGrid,
                        ' while the group list is shown.
                        PGrid.CurrentCell = PGrid.CurrentRow.Cells(Groupname.Name)
                        PGrid.Focus()
                    Catch ex As Exception
                    End Try
                End If
            Case "Quantity"
                ' Shows the five most recent sale lines, newest ID first, of this row's product to
                ' the account in TAccount.Tag. Date uses conversion style 3, and Rate is Netamount
                ' divided by Quantity, so 250 over 10 gives 25.00. The product is read from
                ' e.RowIndex, not from CurrentRow.
                CGrid.DataSource = Get_Datatable("SELECT Top(5) (SELECT Convert(NVarchar(20),Date,3) FROM Sales_Header  WHERE SH.VNo =VNo ) AS Date,VNo,Convert(Decimal(15,2),Netamount) as Amount,Convert(Decimal(15,2),Quantity) as Qty,Convert(Decimal(15,2),Netamount/Quantity) as Rate,Convert(decimal(15,2),IsNull(DiscountRate,0)) as [Disc%]   FROM Sales_body SH Where (Select Account from Sales_Header  where VNo =SH.VNo )='" & ("" & TAccount.Tag).Replace("'", "''") & "' and product='" & Val(PGrid.Rows(e.RowIndex).Cells(Product.Name).Tag) & "' order by ID Desc")
                ' This is the only case that shows CGrid, and only when history rows exist and the
                ' account tag is not 37.
                If CGrid.Rows.Count <> 0 And TAccount.Tag <> 37 Then
                    CGrid.Visible = True

                End If
            Case "Unit"
                ' Lists the price-list rows for the row's product with their unit names. The price
                ' columns are then hidden, leaving Name and Qty.
                CGrid.DataSource = Get_Datatable("Select TOP(" & MAINFORM.GENERAL_OPTIONS_1("TOPSEARCH") & ") ID,(Select Name From Master_Unit Where ID=P.Unit) As Name,Qty,DiscountRate,Purchaserate ,MRPRate,Salesrate  From  Master_Pricelist P Where ProductName ='" & ("" & PGrid.CurrentRow.Cells("Product").Tag).Replace("'", "''") & "' Order By Name ")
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
            Case "Salesman"
                ' The CTE takes up to TOPSEARCH salesman accounts whose name contains the text.
                ' Prefix matches are returned first, then the remaining matches, so searching "an"
                ' lists Anil before Karan.
                CGrid.DataSource = Get_Datatable("With T As (Select TOP(" & MAINFORM.GENERAL_OPTIONS_1("TOPSEARCH") & ") ROW_NUMBER () Over (Order By Name) as TID, ID,Name,Fullname,Parent as Status From Master_Account Where AccountType=6 AND ISGROUP=0 And Name Like '%" & SearchText & "%'  ) Select ID,Name,Fullname, Status  From T Where Name Like '" & SearchText & "%' Union All Select ID,Name,Fullname, Status From T Where ID Not In (Select ID From T Where Name Like '" & SearchText & "%')")
                If CGrid.DataSource IsNot Nothing Then
                    CGrid.Columns("ID").Visible = False
                End If
            Case "TAX"
                ' Same prefix-first pattern as Salesman, applied to tax accounts with their
                ' TaxRate.
                CGrid.DataSource = Get_Datatable("With T As (Select TOP(" & MAINFORM.GENERAL_OPTIONS_1("TOPSEARCH") & ") ROW_NUMBER () Over (Order By Name) as TID, ID,Name,TaxRate From Master_Account Where AccountType=50 And Name Like '%" & SearchText & "%' ) Select ID,Name,TaxRate From T Where Name Like '" & SearchText & "%' Union All Select ID,Name,TaxRate From T Where ID Not In (Select ID From T Where Name Like '" & SearchText & "%')")
                If CGrid.DataSource IsNot Nothing Then
                    CGrid.Columns("ID").Visible = False
                End If
            Case "Cess"
                ' Runs exactly the same query as the TAX case.
                CGrid.DataSource = Get_Datatable("With T As (Select TOP(" & MAINFORM.GENERAL_OPTIONS_1("TOPSEARCH") & ") ROW_NUMBER () Over (Order By Name) as TID, ID,Name,TaxRate From Master_Account Where AccountType=50 And Name Like '%" & SearchText & "%' ) Select ID,Name,TaxRate From T Where Name Like '" & SearchText & "%' Union All Select ID,Name,TaxRate From T Where ID Not In (Select ID From T Where Name Like '" & SearchText & "%')")
                If CGrid.DataSource IsNot Nothing Then
                    CGrid.Columns("ID").Visible = False
                End If
            Case Else
                ' Clearing the columns leaves no stale lookup from an earlier column.
                CGrid.Columns.Clear()
        End Select
        If ColumnName = Product.Name Then
            ' If a group is chosen but the Product cell is still empty, an F2 keystroke is sent to
            ' the focused control so its F2 handling runs without the user pressing it.
            If PGrid.CurrentRow.Cells("groupname").Value <> "" And PGrid.CurrentRow.Cells(Product.Name).Value = "" Then
                System.Windows.Forms.SendKeys.Send("{F2}")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Any caption other than "STATE TAX", including an empty one, becomes "STATE TAX".
    ''' </summary>
    Sub TaxType()
        If LTaxType.Text = "STATE TAX" Then
            LTaxType.Text = "INTER STATE TAX"
        Else
            LTaxType.Text = "STATE TAX"
        End If
    End Sub
End Class
