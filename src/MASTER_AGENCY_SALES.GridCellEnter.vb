' Fills the lookup grid CGrid with candidate rows for whichever column of the entry grid PGrid has
' just received focus. The query is built from the text already typed in that cell, from settings
' in MAINFORM.GENERAL_OPTIONS_1 and from form fields such as TAccount, CompanyWise and
' LOCATION_WISE_STOCK_MAINTAIN. Each query's result goes through Get_Datatable. The handler also
' moves a highlight between cells by remembering the previous cell in OLDCellRIndex and
' OLDCellCIndex.
Imports LanvaTec.General_Class
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.Windows
Imports System.Math
Imports CarlosAg.ExcelXmlWriter
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.DataAccess.ConnectionParameters
Imports DevExpress.DataAccess.Sql
Imports Newtonsoft.Json
Imports MySql.Data.MySqlClient

Partial Public Class MASTER_AGENCY_SALES
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Turns Nothing into an empty string by concatenating with "", then doubles each single quote,
    ''' so O'Brien becomes O''Brien inside a quoted SQL literal. Only quotes are changed, so % and _
    ''' typed by the user still act as LIKE wildcards.
    ''' </summary>
    Private Function EscapeSqlText(Value As Object) As String
        Return CStr(Value & "").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Fills CGrid with lookup rows for the column just entered, filtered by the text already typed
    ''' in that cell. CGrid is hidden first (not while the cell is being edited, when the typing refills it) and
    ''' only the Allocation and Quantity branches show it again; PGrid_CellBeginEdit shows it for a lookup column.
    ''' </summary>
    Private Sub PGrid_CellENTER(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles PGrid.CellEnter
        ' In edit mode the lookup grid is left as it is, so a list already shown for the cell
        ' being typed into stays visible.
        If Not PGrid.IsCurrentCellInEditMode Then CGrid.Visible = False
        PGrid.CurrentCell.Style.SelectionBackColor = Color.Goldenrod
        ' Restores the default selection colour of the previously highlighted cell. The row-count
        ' check skips this when that row no longer exists, for example after rows were removed.
        If PGrid.Rows.Count > OLDCellRIndex Then PGrid.Rows(OLDCellRIndex).Cells(OLDCellCIndex).Style.SelectionBackColor = PGrid.CurrentRow.DefaultCellStyle.SelectionBackColor
        OLDCellCIndex = PGrid.CurrentCell.ColumnIndex
        OLDCellRIndex = PGrid.CurrentCell.RowIndex
        ' These shared flags are reset on every cell entry, so other handlers that read them see
        ' the body grid as the current search source.
        HeaderIn = False
        Grid_Search_By = "Body"
        Dim ColNam As String = PGrid.Columns(PGrid.CurrentCell.ColumnIndex).Name
        If ColNam = "BENEFIT" Then
            CGrid.DataSource = Get_Datatable("Select TOP(" & MAINFORM.GENERAL_OPTIONS_1.Item("TOPSEARCH") & ") MP.ID, MP.Name,MP.Description1, MP.Description2,MP.Description3 " & _
                                                               " From Master_Benefit MP " & _
                                                               " Where Mp.NAME Like '%" & EscapeSqlText(PGrid.CurrentRow.Cells(ColNam).Value) & "%' Order By MP.Name")
            If CGrid.DataSource IsNot Nothing Then
                CGrid.Columns("ID").Visible = False
            End If
        ElseIf ColNam = "Product" Then
            CGrid.DataSource = Nothing
            Dim SubCon As String = "''"
            ' With no group chosen, SubCon stays as an empty SQL literal and the later clause
            ' reads ('' = '' Or Parent=''), which is always true, so products are not filtered by
            ' group. With group X it becomes ('X'='' Or Parent='X') and only that group's products
            ' match.
            If PGrid.CurrentRow.Cells("groupname").Value <> "" Then SubCon = "'" & EscapeSqlText(PGrid.CurrentRow.Cells("groupname").Value) & "'"
            Dim UserCon As String = ""
            Try
                ' Non-admin users under multi-user billing get an extra Username filter. Any
                ' lookup error leaves UserCon empty, so no user filter is applied.
                If Val(MAINFORM.GENERAL_OPTIONS_1.Item("MULTIUSER_BILLING")) = 1 And MAINFORM.Usertype.Caption <> "ADMIN" Then
                    UserCon = " And Username='" & Val(MAINFORM.Username.Tag) & "'"
                Else
                    UserCon = ""
                End If
            Catch ex As Exception

            End Try
            Dim PRICECOLUMN As String = ""
            ' PRICELIST_COUNT picks the extra price columns. For example, 2 adds SRate1 and
            ' SRate2, while any value other than 1 to 3 shows MRP instead.
            If Val(MAINFORM.GENERAL_OPTIONS_1.Item("PRICELIST_COUNT")) = 1 Then
                PRICECOLUMN = "  ,Convert(Decimal(15,2),SRate1) as SRate1"
            ElseIf Val(MAINFORM.GENERAL_OPTIONS_1.Item("PRICELIST_COUNT")) = 2 Then
                PRICECOLUMN = "  ,Convert(Decimal(15,2),SRate1) as SRate1,Convert(Decimal(15,2),SRate2) as SRate2"
            ElseIf Val(MAINFORM.GENERAL_OPTIONS_1.Item("PRICELIST_COUNT")) = 3 Then
                PRICECOLUMN = "  ,Convert(Decimal(15,2),SRate1) as SRate1,Convert(Decimal(15,2),SRate2) as SRate2,Convert(Decimal(15,2),SRate3) as SRate3"
            Else
                PRICECOLUMN = "  ,Convert(Decimal(15,2),MRP) as MRP"
            End If
            Dim BarC As String = ",BN "
            Dim TableC As String = ",Description as Tamil "
            Dim StocK As String = ",Convert(Decimal(15,2),SRate) as SRate  " & PRICECOLUMN & " ,Convert(Decimal(15,2),Stock) as Stock "
            Dim Cp As String = ",Convert(Decimal(15,2),CP) as CP "
            Try
                Try
                    ' The setting is upper-cased so that the Contains checks further down can
                    ' match tokens such as TAMIL, BN, CP, BATCH and STOCK. A missing setting
                    ' becomes an empty string, which hides every optional column.
                    Sales_Search_Visible = MAINFORM.GENERAL_OPTIONS_1.Item("Sales_Search_Visible").ToString().ToUpper()
                Catch ex As Exception
                    Sales_Search_Visible = ""
                End Try
                If Sales_Search_Visible Is Nothing Then Sales_Search_Visible = ""
            Catch ex As Exception

            End Try
            Dim ColName As String = "Name"
            ' When this option is 1, the Description column is returned under the alias Name. The
            ' rest of the code therefore still reads a column called Name.
            If Val(MAINFORM.GENERAL_OPTIONS_1.Item("Description_Instead_Of_Name_ProductSearch")) = 1 Then ColName = "Description"
            Dim LOCC As String = ""
            ' The Stock>0 condition is added only for location-wise stock on the SALES table.
            ' Service rows still pass because of the trailing Or.
            If LOCATION_WISE_STOCK_MAINTAIN = 1 Then
                If TABLE = "SALES" Then
                    LOCC = " Stock>0 and "
                End If
            End If
            ' Unions non-batch products, priced from their BASE price-list row, with batch
            ' products from batches that are not stop-sales. For non-batch items, CP is the
            ' purchase rate plus tax: a rate of 100 with Taxrate 5 gives 105.00. The Or
            ' producttype='Service' sits outside the parenthesised filter, so services match
            ' whatever was typed or whichever group is chosen. TOP caps the row count.
            Dim SqlQry As String = "Select TOP(" & MAINFORM.GENERAL_OPTIONS_1.Item("TOPSEARCH") & ") ID, " & ColName & " as Name " & TableC & BarC & Cp & " " & StocK & ", batchno as bno" & " from (Select M.ID,M.NAME,M.Description,M.Parent,M.Shortname as SN,M.BarCode as BN,Convert(Decimal(15,2),MP.Purchaserate*(1+isnull(Taxrate,0)*0.01)) as CP,MP.Salesrate as SRate,MP.Salesrate1 as SRate1,MP.Salesrate2 as SRate2,MP.Salesrate3 as SRate3,M.Quantity as Stock,MP.MRPRate as MRP,'' as batchno,m.producttype from Master_Pricelist Mp " & _
                " Join Master_Product M On M.id =Mp.productname  where Mp.TYPE='BASE' and m.Batch =0 and isgroup=0 UNION ALL" & _
                            " Select M.ID,M.NAME,M.Description,M.Parent,M.Shortname,M.BarCode as BN,MP.SPLInclRate as CP,MP.Salesrate as SRate,MP.Salesrate1 as SRate1,MP.Salesrate2 as SRate2,MP.Salesrate3 as SRate3,M.Quantity as Stock,MP.MRP,mp.batchno,m.producttype from Master_Batchlist Mp " & _
                " Join Master_Product M On M.id =Mp.Product   where m.Batch =1 and isgroup=0  and mp.ID in ( select ID from Master_BatchList where IsNull(Stopsales,0) =0 and M.id=product ))M " & _
                " Where (" & LOCC & " " & " (Name Like '%" & EscapeSqlText(PGrid.CurrentRow.Cells(ColNam).Value) & "%' ) " & _
                " And " & " (" & SubCon & "='' Or Parent=" & SubCon & ") " & UserCon & ") or producttype='Service' Order By M.Name"
            CGrid.DataSource = Get_Datatable(SqlQry)
            If CGrid.DataSource IsNot Nothing Then
                Try
                    CGrid.Columns("ID").Visible = False
                Catch ex As Exception

                End Try
                ' The widths below are relative fill weights. Name at 300 against CP at 80 gives
                ' Name most of the width.
                CGrid.Columns("Name").FillWeight = 300
                ' Contains is a substring test, so one comma- or space-separated setting string
                ' can switch several columns on at once.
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
                        ' The BN column is hidden on the lookup grid of the sales form at
                        ' MAINFORM.SalesFNO, not on this form's CGrid. Any error from that lookup
                        ' is ignored.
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
                    CGrid.Columns("bno").FillWeight = 50
                Else
                    CGrid.Columns("bno").Visible = False
                End If
                If Sales_Search_Visible.Contains("STOCK") Then
                    CGrid.Columns("Stock").FillWeight = 50
                Else
                    CGrid.Columns("Stock").Visible = False
                End If
                Try
                    ' Puts the current cell back on the Product column of this row. Failures are
                    ' ignored.
                    PGrid.CurrentCell = PGrid.CurrentRow.Cells(Product.Name)
                Catch ex As Exception

                End Try
            End If
        ElseIf ColNam = Allocation.Name Then
            CGrid.DataSource = Nothing
            Dim BTN As String = ""
            ' A non-zero row Tag narrows the stock figure to the batch held in the batchno cell's
            ' Tag.
            If Val(PGrid.CurrentRow.Tag) <> 0 Then BTN = " And Batchno='" & Val(PGrid.CurrentRow.Cells("batchno").Tag) & "'"
            Dim COMP As String = ""
            If CompanyWise = 1 Then COMP = " And Company='" & MAINFORM.CompanyName.Tag & "'"
            ' Stock per location is receipts minus issues in StockLedger for the row's product: 50
            ' received and 20 issued gives 30. The outer IsNull shows 0 for locations with no
            ' ledger rows. With CompanyWise set, only the current company's locations are listed.
            CGrid.DataSource = Get_Datatable("Select ID,NAME,IsNull((Select IsNull(Sum(Receipt),0)-IsNull(Sum(Issued),0) from StockLedger Where Product='" & Val(PGrid.CurrentRow.Cells("Product").Tag) & "'  And Location=Mp.ID  " & BTN & " ),0) as Stock From Master_Location MP  Where    MP.Name   Like '%" & EscapeSqlText(PGrid.CurrentRow.Cells(ColNam).Value) & "%'  " & COMP & "  Order By name")
            If CGrid.DataSource IsNot Nothing Then
                CGrid.Columns("ID").Visible = False
                CGrid.Visible = True
            End If
        ElseIf ColNam = "FreeProduct" Then
            CGrid.DataSource = Nothing
            ' Typed text is matched anywhere in the short name, the parent or the name, and
            ' results are ordered by short name.
            CGrid.DataSource = Get_Datatable("Select TOP(" & MAINFORM.GENERAL_OPTIONS_1.Item("TOPSEARCH") & ") MP.ID,MP.Name From Master_Product MP " & _
                                            " Where (Mp.ShortName Like '%" & EscapeSqlText(PGrid.CurrentRow.Cells(ColNam).Value) & "%' Or MP.Parent   Like '%" & EscapeSqlText(PGrid.CurrentRow.Cells(ColNam).Value) & "%' OR MP.Name   Like '%" & EscapeSqlText(PGrid.CurrentRow.Cells(ColNam).Value) & "%' )  Order By MP.Shortname")
            If CGrid.DataSource IsNot Nothing Then
                CGrid.Columns("ID").Visible = False
            End If
        ElseIf ColNam = Groupname.Name Then
            CGrid.DataSource = Nothing
            ' Only group records (IsGroup=1) are listed. Short name matches anywhere, but Name
            ' must start with the typed text: typing OIL finds OIL SEEDS by name, while CRUDE OIL
            ' is found only through its short name.
            CGrid.DataSource = Get_Datatable("Select TOP(" & MAINFORM.GENERAL_OPTIONS_1.Item("TOPSEARCH") & ") MP.ID,MP.NAME,MP.SHORTNAME as SN,MP.Barcode as BN " & _
                                             " From Master_Product MP " & _
                                            " Where (Mp.ShortName Like '%" & EscapeSqlText(PGrid.CurrentRow.Cells(ColNam).Value) & "%' OR MP.Name   Like '" & EscapeSqlText(PGrid.CurrentRow.Cells(ColNam).Value) & "%' ) And IsGroup=1  Order By MP.Shortname")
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
                    ' Keeps focus on the group cell after the list is filled.
                    PGrid.CurrentCell = PGrid.CurrentRow.Cells(Groupname.Name)
                    PGrid.Focus()
                Catch ex As Exception

                End Try
            End If
        ElseIf ColNam = "Quantity" Then
            Try
                Dim HisQry As String = ""
                ' With the None setting no history is shown, and CGrid stays hidden from the start
                ' of the handler.
                If Sales_History_Qty_Entry.Contains("None") Then
                    Exit Sub
                End If
                ' An empty setting behaves like Last Sales. The query returns the five newest
                ' sales lines of this product to the account in TAccount.Tag. Rate is
                ' Netamount/Quantity, so 250 over 10 gives 25.00.
                If Sales_History_Qty_Entry.Contains("Last Sales") Or Sales_History_Qty_Entry = "" Then
                    HisQry &= "SELECT Top(5) 1 as ID,(SELECT Convert(NVarchar(20),Date,3) FROM Sales_Header  WHERE SH.VNo =VNo ) AS Date,VNo,Convert(Decimal(15,2),Netamount) as Amount,Convert(Decimal(15,2),Quantity) as Qty,Convert(Decimal(15,2),Netamount/Quantity) as Rate,Convert(decimal(15,2),IsNull(DiscountRate,0)) as [Disc%]  FROM Sales_body SH Where (Select Account from Sales_Header  where VNo =SH.VNo )='" & TAccount.Tag & "' and product='" & Val(PGrid.Rows(e.RowIndex).Cells(Product.Name).Tag) & "' order by (Select Date FROM sales_Header  WHERE SH.VNo =VNo ) desc"
                End If
                If Sales_History_Qty_Entry.Contains("Last Purchase") Then
                    If HisQry <> "" Then HisQry &= " Union All "
                    ' Returns the five newest purchase lines for the product from any supplier,
                    ' tagged with ID 2.
                    HisQry &= "SELECT Top(5) 2 as ID,(SELECT Convert(NVarchar(20),Date,3) FROM Purchase_Header  WHERE SH.VNo =VNo ) AS Date,VNo,Convert(Decimal(15,2),Netamount) as Amount,Convert(Decimal(15,2),Quantity) as Qty,Convert(Decimal(15,2),Inclrate) as Rate,Convert(decimal(15,2),IsNull(DiscountRate,0)) as [Disc%]  FROM Purchase_body SH Where  product='" & Val(PGrid.Rows(e.RowIndex).Cells(Product.Name).Tag) & "'   order by (Select Date FROM Purchase_Header  WHERE SH.VNo =VNo ) desc"
                End If
                If HisQry <> "" Then
                    ' The wrapper orders by the source tag, so the sales rows (ID 1) come before
                    ' the purchase rows (ID 2).
                    HisQry = " Select * from ( " & HisQry & ")T Order By ID"
                End If
                CGrid.DataSource = Get_Datatable(HisQry)
                ' The history list is shown only when it has rows and the account tag is not 37.
                If CGrid.Rows.Count <> 0 And TAccount.Tag <> 37 Then CGrid.Visible = True
                If CGrid.Columns.Count <> 0 Then CGrid.Columns("id").Visible = False
            Catch ex As Exception

            End Try
        ElseIf ColNam = "Unit" Then
            ' Lists the price-list units of the product stored in the row's Product Tag. The typed
            ' text is not used to filter them.
            CGrid.DataSource = Get_Datatable("Select TOP(" & MAINFORM.GENERAL_OPTIONS_1.Item("TOPSEARCH") & ") ID,(Select Name From Master_Unit Where ID=P.Unit) As Name,Qty,DiscountRate,Purchaserate ,MRPRate,Salesrate  From  Master_Pricelist P Where ProductName ='" & PGrid.CurrentRow.Cells("Product").Tag & "' Order By Name ")
            If CGrid.DataSource IsNot Nothing Then
                CGrid.Columns("ID").Visible = False
                ' Leaves only the unit name and quantity visible, in a 70:30 width split.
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
        ElseIf ColNam = "Salesman" Then
            ' Takes the first TOPSEARCH salesmen (AccountType 6, non-group) whose name contains
            ' the text. Names starting with the text are listed first, then the rest. Typing RA
            ' puts RAJ ahead of KARAN.
            CGrid.DataSource = Get_Datatable("With T As (Select TOP(" & MAINFORM.GENERAL_OPTIONS_1.Item("TOPSEARCH") & ") ROW_NUMBER () Over (Order By Name) as TID, ID,Name,Fullname,Parent as Status From Master_Account Where AccountType=6 AND ISGROUP=0 And Name Like '%" & EscapeSqlText(PGrid.CurrentRow.Cells(ColNam).Value) & "%' " & _
                                             " ) Select ID,Name,Fullname, Status  From T Where Name Like '" & EscapeSqlText(PGrid.CurrentRow.Cells(ColNam).Value) & "%'" & _
                                             " Union All Select ID,Name,Fullname, Status From T Where ID Not In (Select ID From T Where Name Like '" & EscapeSqlText(PGrid.CurrentRow.Cells(ColNam).Value) & "%')")
            If CGrid.DataSource IsNot Nothing Then CGrid.Columns("ID").Visible = False
        ElseIf ColNam = "TAX" Then
            ' Uses the same prefix-first ordering over AccountType 50 accounts, returning their
            ' TaxRate.
            CGrid.DataSource = Get_Datatable("With T As (Select TOP(" & MAINFORM.GENERAL_OPTIONS_1.Item("TOPSEARCH") & ") ROW_NUMBER () Over (Order By Name) as TID, ID,Name,TaxRate From Master_Account Where AccountType=50 And Name Like '%" & EscapeSqlText(PGrid.CurrentRow.Cells(ColNam).Value) & "%'" & _
                                             " ) Select ID,Name,TaxRate From T Where Name Like '" & EscapeSqlText(PGrid.CurrentRow.Cells(ColNam).Value) & "%'" & _
                                             " Union All Select ID,Name,TaxRate From T Where ID Not In (Select ID From T Where Name Like '" & EscapeSqlText(PGrid.CurrentRow.Cells(ColNam).Value) & "%')")
            If CGrid.DataSource IsNot Nothing Then CGrid.Columns("ID").Visible = False
        ElseIf ColNam = "Cess" Then
            ' Runs the same query as TAX, so Cess choices come from the same AccountType 50
            ' accounts.
            CGrid.DataSource = Get_Datatable("With T As (Select TOP(" & MAINFORM.GENERAL_OPTIONS_1.Item("TOPSEARCH") & ") ROW_NUMBER () Over (Order By Name) as TID, ID,Name,TaxRate From Master_Account Where AccountType=50 And Name Like '%" & EscapeSqlText(PGrid.CurrentRow.Cells(ColNam).Value) & "%'" & _
                                             " ) Select ID,Name,TaxRate From T Where Name Like '" & EscapeSqlText(PGrid.CurrentRow.Cells(ColNam).Value) & "%'" & _
                                             " Union All Select ID,Name,TaxRate From T Where ID Not In (Select ID From T Where Name Like '" & EscapeSqlText(PGrid.CurrentRow.Cells(ColNam).Value) & "%')")
            If CGrid.DataSource IsNot Nothing Then CGrid.Columns("ID").Visible = False
        Else
            ' Any other column gets an empty lookup grid.
            CGrid.Columns.Clear()
        End If
        If ColNam = Product.Name Then
            ' When a group is chosen but no product has been entered yet, F2 is sent to start
            ' editing the product cell straight away.
            If PGrid.CurrentRow.Cells("groupname").Value <> "" And PGrid.CurrentRow.Cells(Product.Name).Value = "" Then SendKeys.Send("{F2}")
        End If
    End Sub

End Class
