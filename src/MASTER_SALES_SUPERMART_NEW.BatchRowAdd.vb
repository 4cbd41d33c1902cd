' Adds one stock batch as a line on the sales grid PGrid of a billing form. The single method
' loads the batch, its product and its price, tax, cess, unit and free-product details with one
' query into DT, a table it does not declare. It then checks the stock and the rates with the user
' and reuses or appends a grid row. It fills that row's cells and tags from DT, from form controls
' such as TQuantity, TPricelist and LLocation, and from global option flags. Finally it hands the
' row to RowSummations, Summations, Check_Error_Grid and Warningcolors.
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports DevExpress.XtraReports.UI
Imports DevExpress.LookAndFeel
Imports DevExpress.Data
Imports DevExpress.XtraEditors


Partial Public Class MASTER_SALES_SUPERMART_NEW
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Puts the batch given by BatchValue on PGrid, reusing the row BATCHEXIST reports or appending
    ''' one. It fills the unit, rate, tax, cess and free-product cells, then recalculates the
    ''' totals. Any error ends the method and shows its message. If the error comes after a new row is
    ''' appended, that row stays partly filled.
    ''' </summary>
    Public Sub Grid_Row_BatchAdd_Only(ByVal BatchValue As String, ByVal Indexfrom As String, Optional ByVal ExistQty As String = "ExistQty")
        Try
            ' An empty batch value returns before any query, leaving the grid untouched.
            If BatchValue = "" Then Exit Sub
            ' STax falls back to account 34 when PTax is not a tax account (Accounttype 50).
            ' SP_Rate is SPlInclrate when that is non-zero, otherwise the purchase rate plus its
            ' tax; for example, purchase 100 at rate 5 gives 105. The PL_ columns come from the
            ' price-list row named by the product's DefaultUnit. Single quotes in BatchValue are
            ' doubled before it is placed in the text.
            DT = General_Class.Get_Datatable("Select B.ID as BatchID,IsNull(P.Points,0) as Points,IsNull(WSQty,0) as WSQty,IsNull(Freedescriptions,'') as Freedescriptions,IsNull(P.MinQty,0) as MinQty,B.Product,B.Quantity,IsNull(P.Weightscale,0) as Weightscale,P.Batch,P.Name,IsNull(P.InclRate,0) as InclRate,ISNull(B.SPlInclrate,0) as SPlInclrate,P.Parent,B.Package,B.BatchNO,B.Discount,B.MRP,B.SalesRate,B.SalesRate1,B.SalesRate2,B.SalesRate3,IsNull((Select ID from Master_Account Where ID=B.PTax And Accounttype=50),34) as STax,B.PurchaseRate,B.Code,B.FreeProduct,(Select Name From Master_Product Where ID=B.FreeProduct) AS FreeProductName,IsNull((Select Name From Master_Size Where ID=B.Size),'') AS BSize,IsNull((Select Name From Master_Style Where ID=B.Style),'') AS BStyle,IsNull((Select Name From Master_Color Where ID=B.Color),'') AS BColor,IsNull((Select Name From Master_Pattern Where ID=B.Pattern),'') AS BPattern,B.FreeProductQty,IsNull(B.BDescription,'') as BDescription,IsNull(B.BWeight,'') as BWeight,IsNull((Select Name from Master_Location Where p.location=id),'') as Location ,IsNull(P.Points,'') as Points,IsNull((Select MIN(Qty) From  Master_Pricelist Where ID=P.DefaultUnit ),0) as PL_Qty,IsNull((Select MIN(Unit) From  Master_Pricelist Where ID=P.DefaultUnit),0) as PL_Unit,IsNull((Select Name from Master_UNIT Where ID=(Select MIN(Unit) From  Master_Pricelist Where ID=P.DefaultUnit)),'') as PL_UName,IsNull(P.DefaultUnit,0) as PL_DefaultID,(case when isnull(b.splinclrate,0)<>0 then  b.splinclrate else b.purchaserate+b.purchaserate*isnull((select Taxrate*0.01 from master_account where id=IsNull(b.PTAX,34) And Accounttype=50),0) end) as SP_Rate,IsNull((Select TaxRate From Master_Account Where ID=IsNull(B.pTax,34) And Accounttype=50),0.00) as TaxRate,IsNull((Select Name From Master_Account Where ID= IsNull(B.PTax,34) And Accounttype=50),'0%') as Tax ,IsNull(P.Description,'') as Description,IsNull(B.BWeight,'') as BWeight,(Select name from Master_Company Where ID=IsNull(B.Companyname,1)) as Companyname, IsNull(Companyname,1) as Company,IsNull(B.Cess,0) as Cess  From Master_BatchList B Left Join Master_Product P On B.Product=P.ID Where B.ID = '" & BatchValue.Replace("'", "''") & "' ")
            ' An unknown batch ID yields no row, and the method ends with the grid unchanged.
            If DT.Rows.Count = 0 Then Exit Sub
            Dim ExistingQty As Decimal = 0
            Dim LOCSTR As String = ""
            ' LOCSTR ends in "And", so it is only ever put in front of another condition in a
            ' WHERE clause, here and in the balance query further down.
            If LOCATION_WISE_STOCK_MAINTAIN = 1 Then LOCSTR = " Location='" & LLocation.Tag & "' And "
            Try
                If NEGATIVE_STOCK = "NOT ALLOW" Then
                    ' Stock is receipts minus issues in StockLedger for this batch ID; receipts 10
                    ' and issues 10 give 0, which blocks the add. An exception anywhere in this
                    ' block is caught, and the add goes on.
                    ExistingQty = General_Class.SingleDecimal("Select IsNull(Sum(Receipt),0)-IsNull(Sum(Issued),0) from StockLedger Where " & LOCSTR & " BatchNo='" & DT.Rows(0)("BatchID") & "' ")
                    If ExistingQty <= 0 Then General_Class.Cus_Msg_Box("NOT Exist", "Stock Not Available In " & LLocation.Text, False, "", "OK") : Exit Sub
                End If
            Catch ex As Exception
            End Try
            Try
                ' Val reads the leading number, so a null or non-numeric rate counts as 0. Only
                ' the first matching case asks. Yes cancels the add and No continues.
                Dim _sPri As Decimal = Val(DT.Rows(0)("SalesRate"))
                Dim _pPri As Decimal = Val(DT.Rows(0)("PurchaseRate"))
                If 0 = _sPri Then
                    If MsgBox("Sales Rate Zero? Cancel!..Press Yes!", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        Exit Sub
                    End If
                ElseIf _pPri = _sPri Then
                    If MsgBox("Purchase Rate Are Equal To Sales Rate? Cancel!..Press Yes!", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        Exit Sub
                    End If
                ElseIf _pPri > _sPri Then
                    If MsgBox("Purchase Rate Are Greater Than Sales Rate? Cancel!..Press Yes!", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        Exit Sub
                    End If
                End If
            Catch ex As Exception

            End Try
            Dim Index As Integer = 0
            ' The result is used as a grid row index, and 10001 marks the batch as not yet on the
            ' grid, which is why the row is appended further down.
            Index = BATCHEXIST(DT.Rows(0)("BatchID"), 0, ExistQty)           'Check Already Exist In The Grid..... 
            Dim BatchNo As String = DT.Rows(0)("BatchNO")
            Dim newDescription As String = ""
            Dim nagaraj1 As Decimal = 0
            Dim RateReply As String = ""
            ' A batch numbered "*" is an open item. Index is forced to 10001, so it always gets a
            ' new row even if the same batch is already listed, and the user supplies its name and
            ' rate.
            If BatchNo = "*" Then
                Index = 10001
' The name is asked again until it has a non-space character. Cancelling InputBox returns an empty
' string, so a cancel also leads back here.
SalesDiscAmt:   If Manual_Tamil_Dummy_Product = 1 Then
                    Dim frm As New frmTamilproduct
                    If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                        newDescription = frm.Nametxt.Text
                    End If
                    frm.Close()
                    frm.Dispose()
                Else
                    newDescription = InputBox("Enter Productname?", "Own Description")
                End If
                If newDescription.Replace(" ", "") = "" Then
                    GoTo SalesDiscAmt
                End If

' A blank or cancelled rate ends the method before any row is added. The reply is converted
' straight to Decimal, so a non-numeric rate throws and the outer handler shows the error. Only a
' numeric zero asks again.
SalesDiscAmt1:  RateReply = InputBox("Enter " & newDescription & " Rate?", "Own Salesrate")
                If RateReply = "" Then Exit Sub
                nagaraj1 = RateReply
                If Val(nagaraj1) = 0 Then
                    GoTo SalesDiscAmt1
                End If
            End If
            ' Either from BATCHEXIST or from an open item, 10001 appends a row, and Index then
            ' points at the last row.
            If Index = 10001 Then                                         'Already Not Exist The Batch 
                PGrid.Rows.Add()
                Index = PGrid.Rows.Count - 1
            End If

            TBatchNo.Clear()
            Dim _Qty As Double = 0                        'Assign Quantity Based On Qty Textbox Value

            ' The quantity is 1 when TQuantity is zero, non-numeric or visible, and its value only
            ' when it is hidden. A hidden box holding "3" gives 3, and the same box shown gives 1.
            If Val(TQuantity.Text) = 0 Or TQuantity.Visible = True Then
                _Qty = 1
            Else
                _Qty = Val(TQuantity.Text)
            End If

            If Not BatchNo = "*" Then
                ' For a listed batch the cell takes whatever BATCHEXIST returns for _Qty in "Qty"
                ' mode. An open item always starts at 1.
                PGrid.Rows(Index).Cells("Quantity").Value = BATCHEXIST(DT.Rows(0)("BatchID"), _Qty, "Qty")
            Else
                PGrid.Rows(Index).Cells("Quantity").Value = 1
            End If
            ' The free quantity is written back into DT so that the FreeProductQty cell and tag
            ' filled later use the adjusted value.
            DT.Rows(0)("FreeProductQty") = BATCHEXIST(DT.Rows(0)("BatchID"), Val(DT.Rows(0)("FreeProductQty")), "FQty")            'Freeproductqty
            PGrid.Rows(Index).Cells("Product").Tag = DT.Rows(0)("Product")                                                           'Category  )
            PGrid.CurrentCell = PGrid.Rows(Index).Cells("Product")

            Dim StockQty As Decimal = Val(DT.Rows(0)("Quantity"))             'Stock Available Quantity
            Dim WeightScale As Integer = Math.Abs(Val(DT.Rows(0)("Weightscale")))         'WeightScale
            Dim Batch As Integer = Val(DT.Rows(0)("Batch"))

            ' Both branches below replace this value with the ledger balance.
            PGrid.Rows(Index).Cells("BALANCEQTY").Value = StockQty

            ' When location-wise, the balance is the stock of the batch at the selected
            ' location.
            If LOCATION_WISE_STOCK_MAINTAIN = 1 Then
                ExistingQty = General_Class.SingleDecimal("Select IsNull(Sum(Receipt),0)-IsNull(Sum(Issued),0) from StockLedger Where " & LOCSTR & " BatchNo='" & DT.Rows(0)("BatchID") & "' ")
                PGrid.Rows(Index).Cells("BALANCEQTY").Value = Val(ExistingQty)
            Else
                ' Without location-wise stock, the balance covers every location.
                ExistingQty = General_Class.SingleDecimal("Select IsNull(Sum(Receipt),0)-IsNull(Sum(Issued),0) from StockLedger Where " & " BatchNo='" & DT.Rows(0)("BatchID") & "' ")
                PGrid.Rows(Index).Cells("BALANCEQTY").Value = Val(ExistingQty)
            End If
            Try
                ' The product's MinQty is kept on the BALANCEQTY tag and the points on the Package
                ' tag.
                PGrid.Rows(Index).Cells("BALANCEQTY").Tag = Val(DT.Rows(0)("MinQty"))
            Catch ex As Exception
            End Try

            Try
                PGrid.Rows(Index).Cells(Package.Name).Tag = DT.Rows(0)("Points")
            Catch ex As Exception

            End Try

            PGrid.Rows(Index).Cells("Weightscale").Tag = WeightScale
            PGrid.Rows(Index).Cells("Company").Value = DT.Rows(0)("Parent")                                     'Company WIse Migration
            PGrid.Rows(Index).Cells("Product").Value = DT.Rows(0)("Name")
            PGrid.Rows(Index).Cells("Package").Value = DT.Rows(0)("Package")
            PGrid.Rows(Index).Cells("BatchNO").Value = DT.Rows(0)("BatchNO")
            PGrid.Rows(Index).Cells("BatchNO").Tag = DT.Rows(0)("BatchID")
            ' InclRate is stored as its absolute value, and the row tag holds the product's Batch
            ' flag.
            PGrid.Rows(Index).Cells("inclrate").Tag = Math.Abs(Val(DT.Rows(0)("Inclrate")))
            Try
                PGrid.Rows(Index).Cells(SPLInclrate.Name).Value = Val(DT.Rows(0)("SPlInclrate"))
            Catch ex As Exception

            End Try
            PGrid.Rows(Index).Cells("Package").Tag = DT.Rows(0)("Points")
            PGrid.Rows(Index).Tag = Batch

            ' These casts read DT directly, and the query's IsNull wrappers keep them from meeting
            ' a null.
            Dim Pl_Qty As Integer = DT.Rows(0)("Pl_Qty")               'Price List Details
            Dim Pl_Unit As Integer = DT.Rows(0)("Pl_Unit")
            Dim Pl_UName As String = DT.Rows(0)("Pl_UName")
            Dim Pl_DefaultID As Integer = DT.Rows(0)("Pl_DefaultID")
            ' Without a default unit, the product's price list gives the smallest Qty, then the
            ' smallest unit at that Qty, then its name and price-list ID. Rows of qty 1 unit 3 and
            ' qty 12 unit 5 give Pl_Qty 1 and Pl_Unit 3.
            If DT.Rows(0)("PL_DefaultID") = 0 Then                          'Price List Not Available Then Default Unitconversion 
                Pl_Qty = General_Class.SingleInteger("Select MIN(Qty) From  Master_Pricelist Where ProductName ='" & PGrid.Rows(Index).Cells("Product").Tag & "'", False)
                Pl_Unit = General_Class.SingleInteger("Select MIN(Unit) From  Master_Pricelist Where ProductName ='" & PGrid.Rows(Index).Cells("Product").Tag & "' And Qty='" & Pl_Qty & "'", False)
                Pl_UName = General_Class.SingleString("Select Name From Master_Unit Where ID ='" & Pl_Unit & "'")
                Pl_DefaultID = General_Class.SingleInteger("Select ID From  Master_Pricelist Where ProductName ='" & PGrid.Rows(Index).Cells("Product").Tag & "' And Unit='" & Pl_Unit & "'", False)
            End If
            ' The Unit tag holds the price-list row ID, not the unit ID. UnitQty keeps Pl_Qty in
            ' both its value and its tag.
            PGrid.Rows(Index).Cells("Unit").Tag = Pl_DefaultID                     'Default Price list unit Assign 
            PGrid.Rows(Index).Cells("Unit").Value = Pl_UName
            PGrid.Rows(Index).Cells("Unit").ToolTipText = General_Class.SingleString("Select Description From Master_Unit Where ID ='" & Pl_Unit & "'")
            PGrid.Rows(Index).Cells("UnitQty").Value = Pl_Qty
            PGrid.Rows(Index).Cells("UnitQty").Tag = Pl_Qty
            ' This upper-cased value is replaced further down by the raw TPricelist text.
            PGrid.Rows(Index).Cells("PRICELIST").Value = TPricelist.Text.ToUpper                  'Pricelist Assign 

            ' The text is compared case-sensitively, and any other text falls back to SalesRate.
            ' Each rate is rounded to two places.
            If TPricelist.Text = "STANDARD" Then
                PGrid.Rows(Index).Cells("SalesRate").Value = Decimal.Round(DT.Rows(0)("SalesRate"), 2)
            ElseIf TPricelist.Text = "PRICE1" Then
                PGrid.Rows(Index).Cells("SalesRate").Value = Decimal.Round(DT.Rows(0)("SalesRate1"), 2)
            ElseIf TPricelist.Text = "PRICE2" Then
                PGrid.Rows(Index).Cells("SalesRate").Value = Decimal.Round(DT.Rows(0)("SalesRate2"), 2)
            ElseIf TPricelist.Text = "PRICE3" Then
                PGrid.Rows(Index).Cells("SalesRate").Value = Decimal.Round(DT.Rows(0)("SalesRate3"), 2)
            Else
                PGrid.Rows(Index).Cells("SalesRate").Value = Decimal.Round(DT.Rows(0)("SalesRate"), 2)
            End If

            Try
                ' Weight can be edited only for weight-scale products. With VEGITABLEREAD set to 1
                ' it is prefilled from W_S_Value.
                If PGrid.Rows(Index).Cells("Weightscale").Tag = 0 Then
                    PGrid.Rows(Index).Cells("Weight").ReadOnly = True
                Else
                    PGrid.Rows(Index).Cells("Weight").ReadOnly = False
                    If VEGITABLEREAD = 1 Then
                        PGrid.Rows(Index).Cells("Weight").Value = Val(W_S_Value)
                    End If
                End If
            Catch ex As Exception

            End Try
            Try
                PGrid.Rows(Index).Cells("BWeight").Value = DT.Rows(0)("BWeight")
                PGrid.Rows(Index).Cells("BDescription").Value = DT.Rows(0)("BDescription")
            Catch ex As Exception

            End Try
            PGrid.Rows(Index).Cells("PRICELIST").Value = TPricelist.Text
            PGrid.Rows(Index).Cells("MRPRate").Value = Decimal.Round(CDec(Val(DT.Rows(0)("MRP"))), 2)
            PGrid.Rows(Index).Cells("Code").Value = DT.Rows(0)("Code")                                      'PTS & PRS Assign
            PGrid.Rows(Index).Cells("PurchaseRate").Value = DT.Rows(0)("PurchaseRate")
            ' With MEDICAL or PACKQTY on, purchase rate and MRP become per-piece by dividing by
            ' Package, where zero, negative or non-numeric counts as 1. Purchase 120 with package
            ' 10 gives 12. The sales rate is not divided.
            If MAINFORM.GENERAL_OPTIONS_1("MEDICAL") = 1 Or MAINFORM.GENERAL_OPTIONS_1("PACKQTY") = 1 Then
                Dim PackQty As Decimal = Val(DT.Rows(0)("Package"))
                If Val(PackQty) <= 0 Then PackQty = 1
                PGrid.Rows(Index).Cells("PurchaseRate").Value = Val(DT.Rows(0)("PurchaseRate")) / PackQty
                PGrid.Rows(Index).Cells("MRPRate").Value = Val(Decimal.Round(CDec(Val(DT.Rows(0)("MRP"))), 2)) / PackQty
            End If

            ' SRate is shown only as the inclrate tooltip.
            Dim SRate As Decimal = Decimal.Round(PGrid.Rows(Index).Cells("SalesRate").Value, 2)             'Excl,Incl,Discount Rate Calculation
            Dim DiscRate As Decimal = 0
            Try
                DiscRate = Val(DT.Rows(0)("Discount"))
            Catch ex As Exception
            End Try
            PGrid.Rows(Index).Cells("DiscountRate").Value = DiscRate
            Dim ExtQty As Decimal = PGrid.Rows(Index).Cells("UnitQty").Value           'Unit Qty Assign 


            Try
                If IsDBNull(DT.Rows(0)("STAX")) Then                                              'Tax Filling 
                    PGrid.Rows(Index).Cells("TAX").Tag = 0
                Else
                    PGrid.Rows(Index).Cells("TAX").Tag = DT.Rows(0)("STAX")                       'Tax Other Wise Else Minimum Value
                End If
            Catch ex As Exception
            End Try
            ' A missing or zero tax falls back to the lowest-ID tax account with rate 0.
            If PGrid.Rows(Index).Cells("TAX").Tag Is Nothing Then
                PGrid.Rows(Index).Cells("TAX").Tag = General_Class.SingleInteger("Select Min(ID) From Master_Account Where AccountType=50  AND TAXRATE=0", False)
            Else
                If Val(PGrid.Rows(Index).Cells("TAX").Tag) = 0 Then
                    PGrid.Rows(Index).Cells("TAX").Tag = General_Class.SingleInteger("Select Min(ID) From Master_Account Where AccountType=50  AND TAXRATE=0", False)
                End If
            End If
            Try
                ' A zero cess gets the same zero-rate account. Otherwise the Cessamount tag takes
                ' the cess account's rate.
                If Val(DT.Rows(0)("Cess")) = 0 Then
                    PGrid.Rows(Index).Cells("Cess").Tag = General_Class.SingleInteger("Select Min(ID) From Master_Account Where AccountType=50  AND TAXRATE=0", False)
                Else
                    PGrid.Rows(Index).Cells("Cess").Tag = DT.Rows(0)("Cess")
                    PGrid.Rows(Index).Cells(Cessamount.Name).Tag = General_Class.SingleDecimal("Select TaxRate from Master_Account Where ID='" & Val(PGrid.Rows(Index).Cells("Cess").Tag) & "'")
                End If
            Catch ex As Exception
            End Try


            PGrid.Rows(Index).Cells("inclrate").ToolTipText = SRate                                  'Assigning all rates
            PGrid.Rows(Index).Cells(SP_Rate.Name).Tag = Val(DT.Rows(0)("SP_Rate"))
            PGrid.Rows(Index).Cells("TAXAmount").Tag = Val(DT.Rows(0)("TaxRate"))
            ' The tax is the rate percent of the sales rate less the discount. Rate 5, sales 200
            ' and discount 20 give 9. For an open item this uses the batch's rate, because the
            ' entered rate is written later.
            PGrid.Rows(Index).Cells("TAXAmount").Value = Val(PGrid.Rows(Index).Cells("TAXAmount").Tag) / 100 * (PGrid.Rows(Index).Cells("SalesRate").Value - Val(PGrid.Rows(Index).Cells("DiscountRate").Value))
            ' Val takes the leading number of the tax account's name, so "5%" gives 5 and a name
            ' with no leading digits gives 0.
            PGrid.Rows(Index).Cells("TAX").Value = Val(DT.Rows(0)("Tax"))
            PGrid.Rows(Index).Cells("FreeProduct").Tag = DT.Rows(0)("FreeProduct")
            PGrid.Rows(Index).Cells("FreeProduct").Value = DT.Rows(0)("FreeProductName")
            PGrid.Rows(Index).Cells("FreeProductQty").Value = DT.Rows(0)("FreeProductQty")
            PGrid.Rows(Index).Cells("FreeProductQty").Tag = DT.Rows(0)("FreeProductQty")
            ' CODE is rebuilt from the purchase rate as it now stands, after any per-piece
            ' division, replacing the Code set earlier.
            PGrid.Rows(Index).Cells("CODE").Value = General_Class.Get_Code(PGrid.Rows(Index).Cells("PurchaseRate").Value)
            Try
                PGrid.Rows(Index).Cells("BSize").Value = DT.Rows(0)("BSize")
                ' Company tag and value replace the Parent value set earlier.
                PGrid.Rows(Index).Cells("Company").Tag = DT.Rows(0)("Company")
                PGrid.Rows(Index).Cells("Company").Value = DT.Rows(0)("CompanyName")
                PGrid.Rows(Index).Cells("BPattern").Value = DT.Rows(0)("BPattern")
                PGrid.Rows(Index).Cells("BColor").Value = DT.Rows(0)("BColor")
                PGrid.Rows(Index).Cells("BStyle").Value = DT.Rows(0)("BStyle")
            Catch ex As Exception

            End Try
            Dim weight As String = ""
            Try
                weight = DT.Rows(0)("BWeight")
                PGrid.Rows(Index).Cells("Description").Value = DT.Rows(0)("Description")
            Catch ex As Exception
            End Try

            Try
                PGrid.Rows(Index).Cells(Quantity.Name).Tag = DT.Rows(0)("WSQty")
            Catch ex As Exception

            End Try
            ' An open item overrides the description, OwnDescription and SalesRate with what the
            ' user entered.
            If BatchNo = "*" Then
                PGrid.Rows(Index).Cells("Description").Value = newDescription
                PGrid.Rows(Index).Cells(OwnDescription.Name).Value = newDescription
                PGrid.Rows(Index).Cells(SalesRate.Name).Value = Val(nagaraj1)
            End If

            Try
                PGrid.Rows(Index).Cells(FreeProductQty.Name).ToolTipText = DT.Rows(0)("Freedescriptions")       ' Free Products Assign 
            Catch ex As Exception

            End Try
            ErrorLable.Text = ""                                                                                        ' Error Message Plot In The Grid
            ' Only one alert applies. A sales rate at or below the purchase rate (red strikeout)
            ' is checked before a balance at or below zero (red underline).
            If MAINFORM.GENERAL_OPTIONS_1("SALESALERT") = 1 Then
                If PGrid.Rows(Index).Cells("SalesRate").Value <= PGrid.Rows(Index).Cells("PurchaseRate").Value Then
                    PGrid.Rows(Index).DefaultCellStyle.ForeColor = Color.Red
                    PGrid.Rows(Index).DefaultCellStyle.Font = New Font(PGrid.DefaultCellStyle.Font, FontStyle.Strikeout)
                    ErrorLable.Text = "LOSS OF SALE"
                ElseIf PGrid.Rows(Index).Cells("BALANCEQTY").Value <= 0 Then
                    PGrid.Rows(Index).DefaultCellStyle.ForeColor = Color.Red
                    PGrid.Rows(Index).DefaultCellStyle.Font = New Font(PGrid.DefaultCellStyle.Font, FontStyle.Underline)
                    ErrorLable.Text = "NEGATIVE STOCK"
                End If
            End If


            Try

                If MAINFORM.GENERAL_OPTIONS_1("TEXTILES") = 1 Then
                    ' Textiles mode defaults the salesman to the lowest-ID account of type 6.
                    PGrid.Rows(Index).Cells("Salesman").Tag = General_Class.SingleInteger("Select Min(ID) from Master_Account Where AccountType=6", False)
                    PGrid.Rows(Index).Cells("Salesman").Value = General_Class.SingleString("Select Name from Master_Account Where ID=" & Val(PGrid.Rows(Index).Cells("Salesman").Tag))
                End If
            Catch ex As Exception
            End Try
            Try
                ' The tag keeps the rate as first filled, and the tooltip shows SalesRate1 for
                ' reference.
                PGrid.Rows(Index).Cells("SalesRate").Tag = Val(PGrid.Rows(Index).Cells("SalesRate").Value)
                PGrid.Rows(Index).Cells("SalesRate").ToolTipText = Val(DT.Rows(0)("Salesrate1"))
            Catch ex As Exception

            End Try
            ' These run last, once every cell and tag of the row is set.
            RowSummations(Index, "")                                                                        'Calculating Grid & Summations
            Summations("")

            Check_Error_Grid(Index)

            Warningcolors(Index)

        Catch ex As Exception
            ' Any error not caught inside ends the method here. A row appended before it stays on
            ' the grid.
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
