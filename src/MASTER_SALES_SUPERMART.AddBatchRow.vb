' Adds one stock batch to the sales grid PGrid as a new or existing row, based on a batch ID typed
' or scanned by the operator. A single query loads the batch, its product and its tax details into
' the form-level table DT. The method then fills the row's cells, using each cell's Tag for hidden
' IDs and rates and its Value for what is displayed. Batches numbered "*" ask the operator for
' their own name and rate. The method ends by recalculating the row, then the bill totals, then
' running the grid checks and colours, in that order.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports System.Drawing.Printing
Imports System.Math
Imports System.Drawing.Imaging

Partial Public Class MASTER_SALES_SUPERMART
    Inherits Form

    ''' <summary>
    ''' Fills one grid row from batch BatchValue; Indexfrom is not read here, and ExistQty is the
    ''' mode passed to BATCHEXIST when looking up the row. Any exception is caught by the outer Try
    ''' with no message, so the row may be left partly filled.
    ''' </summary>
    Sub Grid_Row_BatchAdd_Only(ByVal BatchValue As String, ByVal Indexfrom As String, Optional ByVal ExistQty As String = "ExistQty")
        Try
            If BatchValue = "" Then Exit Sub
            ' DT is not declared in this method, so each call replaces what it held. SP_Rate uses
            ' the special inclusive rate when it is non-zero; otherwise it is the purchase rate
            ' plus its tax, so purchase 100 at 5% gives 105. The PL_ columns come from the
            ' product's default price-list entry, and single quotes in the batch ID are doubled.
            DT = Get_Datatable("Select B.ID as BatchID,IsNull(P.Points,0) as Points,IsNull(WSQty,0) as WSQty,IsNull(Freedescriptions,'') as Freedescriptions,IsNull(P.MinQty,0) as MinQty,B.Product,B.Quantity,IsNull(P.Weightscale,0) as Weightscale,P.Batch,P.Name,IsNull(P.InclRate,0) as InclRate,ISNull(B.SPlInclrate,0) as SPlInclrate,P.Parent,B.Package,B.BatchNO,B.Discount,B.MRP,B.SalesRate,B.SalesRate1,B.SalesRate2,B.SalesRate3,IsNull((Select ID from Master_Account Where ID=B.PTax And Accounttype=50),34) as STax,B.PurchaseRate,B.Code,B.FreeProduct,(Select Name From Master_Product Where ID=B.FreeProduct) AS FreeProductName,IsNull((Select Name From Master_Size Where ID=B.Size),'') AS BSize,IsNull((Select Name From Master_Style Where ID=B.Style),'') AS BStyle,IsNull((Select Name From Master_Color Where ID=B.Color),'') AS BColor,IsNull((Select Name From Master_Pattern Where ID=B.Pattern),'') AS BPattern,B.FreeProductQty,IsNull(B.BDescription,'') as BDescription,IsNull(B.BWeight,'') as BWeight,IsNull((Select Name from Master_Location Where p.location=id),'') as Location ,IsNull(P.Points,'') as Points,IsNull((Select MIN(Qty) From  Master_Pricelist Where ID=P.DefaultUnit ),0) as PL_Qty,IsNull((Select MIN(Unit) From  Master_Pricelist Where ID=P.DefaultUnit),0) as PL_Unit,IsNull((Select Name from Master_UNIT Where ID=(Select MIN(Unit) From  Master_Pricelist Where ID=P.DefaultUnit)),'') as PL_UName,IsNull(P.DefaultUnit,0) as PL_DefaultID,(case when isnull(b.splinclrate,0)<>0 then  b.splinclrate else b.purchaserate+b.purchaserate*isnull((select Taxrate*0.01 from master_account where id=IsNull(b.PTAX,34) And Accounttype=50),0) end) as SP_Rate,IsNull((Select TaxRate From Master_Account Where ID=IsNull(B.pTax,34) And Accounttype=50),0.00) as TaxRate,IsNull((Select Name From Master_Account Where ID= IsNull(B.PTax,34) And Accounttype=50),'0%') as Tax ,IsNull(P.Description,'') as Description,IsNull(B.BWeight,'') as BWeight,(Select name from Master_Company Where ID=IsNull(B.Companyname,1)) as Companyname, IsNull(Companyname,1) as Company,IsNull(B.Cess,0) as Cess  From Master_BatchList B Left Join Master_Product P On B.Product=P.ID Where B.ID = '" & BatchValue.Replace("'", "''") & "' ")
            ' An unknown batch ID leaves the grid unchanged.
            If DT.Rows.Count = 0 Then
                Exit Sub
            End If
            Dim PRICE_DIFFER_SALES_PURCHASE As Decimal
            Dim PRICE_DIFFER As Decimal
            ' Warns about price problems, and answering Yes cancels the add. For example, purchase
            ' 120 with sales 100 gives the third prompt. If reading either rate throws, the checks
            ' are skipped.
            Try
                PRICE_DIFFER = Val(DT.Rows(0)("SalesRate"))
                PRICE_DIFFER_SALES_PURCHASE = Val(DT.Rows(0)("PurchaseRate"))
                If 0 = PRICE_DIFFER Then
                    If MsgBox("Sales Rate Zero? Cancel!..Press Yes!", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then Exit Sub
                ElseIf PRICE_DIFFER_SALES_PURCHASE = PRICE_DIFFER Then
                    If MsgBox("Purchase Rate Are Equal To Sales Rate? Cancel!..Press Yes!", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then Exit Sub
                ElseIf PRICE_DIFFER_SALES_PURCHASE > PRICE_DIFFER Then
                    If MsgBox("Purchase Rate Are Greater Than Sales Rate? Cancel!..Press Yes!", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then Exit Sub
                End If
            Catch ex As Exception
            End Try


            Dim Rowindex As Integer = 0
            Rowindex = BATCHEXIST(DT.Rows(0)("BatchID"), 0, ExistQty)
            Dim BATCHEXIST_BATCHNO As String = DT.Rows(0)("BatchNO")
            Dim Manual_Tamil_Product As String = ""
            Dim Manual_Tamil_Rate As Decimal = 0

            ' A batch number of "*" always gets a new row and needs a name and rate typed by the
            ' operator.
            If BATCHEXIST_BATCHNO = "*" Then
                Rowindex = 10001
ENTERTAMILNAME:
                ' Manual_Tamil_Dummy_Product = 1 uses the frmTamilproduct dialog instead of a
                ' plain InputBox. If the dialog is not confirmed with OK, the name stays blank.
                If Manual_Tamil_Dummy_Product = 1 Then
                    Dim NEW_TAMIL_KEYBOARD As New frmTamilproduct
                    If NEW_TAMIL_KEYBOARD.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Manual_Tamil_Product = NEW_TAMIL_KEYBOARD.Nametxt.Text
                    End If
                    NEW_TAMIL_KEYBOARD.Close()
                    NEW_TAMIL_KEYBOARD.Dispose()
                Else
                    Manual_Tamil_Product = InputBox("Enter Productname?", "Own Description")
                End If
                ' A blank or all-space name asks again. A cancelled InputBox returns an empty
                ' string, so the prompt repeats until a name is given.
                If Manual_Tamil_Product.Replace(" ", "") = "" Then GoTo ENTERTAMILNAME
ENTERTAMILRATE:
                Manual_Tamil_Rate = Val(InputBox("Enter " & Manual_Tamil_Product & " Rate?", "Own Salesrate"))
                ' A rate that Val reads as 0, such as "abc", asks again.
                If Val(Manual_Tamil_Rate) = 0 Then GoTo ENTERTAMILRATE

            End If

            ' Appends a row and points Rowindex at it, the last index.
            If Rowindex = 10001 Then PGrid.Rows.Add() : Rowindex = PGrid.Rows.Count - 1

            TBatchNo.Clear()
            Dim Qty As Double = 0

            ' The quantity box is used only while it is hidden and non-zero. Hidden with "3" gives
            ' 3; visible, or hidden with 0, gives 1.
            If Val(TQuantity.Text) = 0 Or TQuantity.Visible = True Then Qty = 1 Else Qty = Val(TQuantity.Text)

            If Not BATCHEXIST_BATCHNO = "*" Then
                ' An existing batch gets its quantity from BATCHEXIST in "Qty" mode, while
                ' own-description rows are fixed at 1.
                PGrid.Rows(Rowindex).Cells("Quantity").Value = BATCHEXIST(DT.Rows(0)("BatchID"), Qty, "Qty")
            Else
                PGrid.Rows(Rowindex).Cells("Quantity").Value = 1
            End If

            DT.Rows(0)("FreeProductQty") = BATCHEXIST(DT.Rows(0)("BatchID"), Val(DT.Rows(0)("FreeProductQty")), "FQty")

            PGrid.Rows(Rowindex).Cells("Product").Tag = DT.Rows(0)("Product")
            PGrid.CurrentCell = PGrid.Rows(Rowindex).Cells("Product")
            Dim AvlQty As Decimal = Val(DT.Rows(0)("Quantity"))
            Dim WORKINGDECIMAL As Integer = CInt(Abs(Val(DT.Rows(0)("Weightscale"))))
            Dim BATCHID As Integer = CInt(Val(DT.Rows(0)("Batch")))
            PGrid.Rows(Rowindex).Cells("BALANCEQTY").Value = AvlQty
            Try
                PGrid.Rows(Rowindex).Cells("BALANCEQTY").Tag = Val(DT.Rows(0)("MinQty"))
            Catch ex As Exception
            End Try
            Try
                PGrid.Rows(Rowindex).Cells(Package.Name).Tag = (DT.Rows(0)("Points"))
            Catch ex As Exception
            End Try
            PGrid.Rows(Rowindex).Cells("Weightscale").Tag = WORKINGDECIMAL

            PGrid.Rows(Rowindex).Cells("Company").Value = DT.Rows(0)("Parent")
            PGrid.Rows(Rowindex).Cells("Product").Value = DT.Rows(0)("Name")
            PGrid.Rows(Rowindex).Cells("Package").Value = DT.Rows(0)("Package")
            PGrid.Rows(Rowindex).Cells("BatchNO").Value = DT.Rows(0)("BatchNO")
            PGrid.Rows(Rowindex).Cells("BatchNO").Tag = DT.Rows(0)("BatchID")

            ' The inclusive-rate flag is stored without its sign.
            PGrid.Rows(Rowindex).Cells("inclrate").Tag = System.Math.Abs(Val(DT.Rows(0)("Inclrate")))

            Try
                PGrid.Rows(Rowindex).Cells(SPLInclrate.Name).Value = Val(DT.Rows(0)("SPlInclrate"))
            Catch ex As Exception
            End Try
            Try
                PGrid.Rows(Rowindex).Cells(LOCATION.Name).Value = DT.Rows(0)(LOCATION.Name)
            Catch ex As Exception
            End Try

            PGrid.Rows(Rowindex).Cells("Package").Tag = DT.Rows(0)("Points")
            PGrid.Rows(Rowindex).Tag = BATCHID
            Dim PL_QTY As Integer = DT.Rows(0)("Pl_Qty")
            Dim PL_UNIT As Integer = DT.Rows(0)("Pl_Unit")
            Dim PL_UNITNAME As String = DT.Rows(0)("Pl_UName")
            Dim PL_DEFAULTID As Integer = DT.Rows(0)("Pl_DefaultID")
            ' When the product has no default unit, the price list is searched by product ID. The
            ' code takes the smallest Qty, then the smallest Unit at that Qty, then that unit's
            ' name and its price-list ID.
            If DT.Rows(0)("PL_DefaultID") = 0 Then
                PL_QTY = SingleInteger("Select MIN(Qty) From  Master_Pricelist Where ProductName ='" & PGrid.Rows(Rowindex).Cells("Product").Tag & "'", False)
                PL_UNIT = SingleInteger("Select MIN(Unit) From  Master_Pricelist Where ProductName ='" & PGrid.Rows(Rowindex).Cells("Product").Tag & "' And Qty='" & PL_QTY & "'", False)
                PL_UNITNAME = SingleString("Select Name From Master_Unit Where ID ='" & PL_UNIT & "'")
                PL_DEFAULTID = SingleInteger("Select ID From  Master_Pricelist Where ProductName ='" & PGrid.Rows(Rowindex).Cells("Product").Tag & "' And Unit='" & PL_UNIT & "'", False)
            End If
            ' Unit.Tag holds the price-list ID, and UnitQty keeps the pack quantity in both Value
            ' and Tag.
            PGrid.Rows(Rowindex).Cells("Unit").Tag = PL_DEFAULTID ' PRODUCT TABLE - PRICELIST.ID
            PGrid.Rows(Rowindex).Cells("Unit").Value = PL_UNITNAME
            PGrid.Rows(Rowindex).Cells("UnitQty").Value = PL_QTY
            PGrid.Rows(Rowindex).Cells("UnitQty").Tag = PL_QTY

            PGrid.Rows(Rowindex).Cells("PRICELIST").Value = TPricelist.Text.ToUpper
            ' The price-list name picks the sales-rate column: standard/retail uses SalesRate,
            ' PRICE1/wholesale SalesRate1, PRICE2/special SalesRate2, and PRICE3 SalesRate3. Each
            ' is rounded to 2 places.
            If TPricelist.Text = "STANDARD" Or TPricelist.Text = "RETAIL SALE" Then
                PGrid.Rows(Rowindex).Cells("SalesRate").Value = Decimal.Round(DT.Rows(0)("SalesRate"), 2)
            ElseIf TPricelist.Text = "PRICE1" Or TPricelist.Text = "WHOLE SALE" Then
                PGrid.Rows(Rowindex).Cells("SalesRate").Value = Decimal.Round(DT.Rows(0)("SalesRate1"), 2)
            ElseIf TPricelist.Text = "PRICE2" Or TPricelist.Text = "SPECIAL SALE" Then
                PGrid.Rows(Rowindex).Cells("SalesRate").Value = Decimal.Round(DT.Rows(0)("SalesRate2"), 2)
            ElseIf TPricelist.Text = "PRICE3" Then
                PGrid.Rows(Rowindex).Cells("SalesRate").Value = Decimal.Round(DT.Rows(0)("SalesRate3"), 2)
            Else
                ' Any other name resets the price-list box to its default, chosen by WRSFORMAT,
                ' and uses SalesRate.
                If WRSFORMAT = 1 Then
                    TPricelist.Text = "RETAIL SALE"
                Else
                    TPricelist.Text = "STANDARD"
                End If
                PGrid.Rows(Rowindex).Cells("SalesRate").Value = Decimal.Round(DT.Rows(0)("SalesRate"), 2)
            End If
            Try
                If PGrid.Rows(Rowindex).Cells("Weightscale").Tag = 0 Then
                    PGrid.Rows(Rowindex).Cells("Weight").ReadOnly = True
                Else
                    PGrid.Rows(Rowindex).Cells("Weight").ReadOnly = False
                    ' With VEGITABLEREAD = 1, a weighable item takes its weight from W_S_Value.
                    If VEGITABLEREAD = 1 Then PGrid.Rows(Rowindex).Cells("Weight").Value = Val(W_S_Value)
                End If
            Catch ex As Exception
            End Try
            Try
                PGrid.Rows(Rowindex).Cells("BWeight").Value = DT.Rows(0)("BWeight")
                PGrid.Rows(Rowindex).Cells("BDescription").Value = DT.Rows(0)("BDescription")
            Catch ex As Exception
            End Try

            PGrid.Rows(Rowindex).Cells("PRICELIST").Value = TPricelist.Text
            PGrid.Rows(Rowindex).Cells("MRPRate").Value = Decimal.Round(CDec(Val(DT.Rows(0)("MRP"))), 2)
            PGrid.Rows(Rowindex).Cells("Code").Value = DT.Rows(0)("Code")
            PGrid.Rows(Rowindex).Cells("PurchaseRate").Value = DT.Rows(0)("PurchaseRate")

            ' In medical or pack-quantity mode, the purchase rate and MRP are shown per piece.
            ' Package 10 with purchase 50 shows 5, and a package of 0 or less divides by 1.
            If MAINFORM.GENERAL_OPTIONS_1("MEDICAL") = 1 Or MAINFORM.GENERAL_OPTIONS_1("PACKQTY") = 1 Then
                Dim GetPackageQty As Decimal = Val(DT.Rows(0)("Package"))
                If GetPackageQty <= 0 Then GetPackageQty = 1
                PGrid.Rows(Rowindex).Cells("PurchaseRate").Value = Val(DT.Rows(0)("PurchaseRate")) / GetPackageQty
                PGrid.Rows(Rowindex).Cells("MRPRate").Value = Val(Decimal.Round(CDec(Val(DT.Rows(0)("MRP"))), 2)) / GetPackageQty
            End If

            Dim SalesRate As Decimal = Decimal.Round(PGrid.Rows(Rowindex).Cells("SalesRate").Value, 2)
            Dim Discount_Rate As Decimal = 0
            Try
                Discount_Rate = Val(DT.Rows(0)("Discount"))
            Catch ex As Exception
            End Try
            PGrid.Rows(Rowindex).Cells("DiscountRate").Value = Discount_Rate
            Dim UnitQty As Decimal = PGrid.Rows(Rowindex).Cells("UnitQty").Value
            Try
                If IsDBNull(DT.Rows(0)("STAX")) Then
                    PGrid.Rows(Rowindex).Cells("TAX").Tag = 0
                Else
                    PGrid.Rows(Rowindex).Cells("TAX").Tag = DT.Rows(0)("STAX")
                End If
            Catch ex As Exception
            End Try
            ' A missing or zero tax account falls back to the lowest-ID tax account (type 50) with
            ' a zero rate.
            If PGrid.Rows(Rowindex).Cells("TAX").Tag Is Nothing Then
                PGrid.Rows(Rowindex).Cells("TAX").Tag = SingleInteger("Select Min(ID) From Master_Account Where AccountType=50  AND TAXRATE=0", False)
            Else
                If Val(PGrid.Rows(Rowindex).Cells("TAX").Tag) = 0 Then
                    PGrid.Rows(Rowindex).Cells("TAX").Tag = SingleInteger("Select Min(ID) From Master_Account Where AccountType=50  AND TAXRATE=0", False)
                End If
            End If




            Try
                ' A zero cess uses that same zero-rate account. Otherwise Cess.Tag holds the cess
                ' account ID, and Cessamount.Tag holds that account's rate.
                If Val(DT.Rows(0)("Cess")) = 0 Then
                    PGrid.Rows(Rowindex).Cells("Cess").Tag = SingleInteger("Select Min(ID) From Master_Account Where AccountType=50  AND TAXRATE=0", False)
                Else
                    PGrid.Rows(Rowindex).Cells("Cess").Tag = DT.Rows(0)("Cess")
                    PGrid.Rows(Rowindex).Cells(Cessamount.Name).Tag = SingleDecimal("Select TaxRate from Master_Account Where ID='" & Val(PGrid.Rows(Rowindex).Cells("Cess").Tag) & "'")
                End If
            Catch ex As Exception
            End Try

            PGrid.Rows(Rowindex).Cells("inclrate").ToolTipText = SalesRate

            PGrid.Rows(Rowindex).Cells(SP_Rate.Name).Tag = Val(DT.Rows(0)("SP_Rate"))
            PGrid.Rows(Rowindex).Cells("TAXAmount").Tag = Val(DT.Rows(0)("TaxRate"))

            ' Tax per unit is the rate/100 × (sales rate − discount). For example, 5% on 100 with
            ' a discount of 10 gives 4.5.
            PGrid.Rows(Rowindex).Cells("TAXAmount").Value = (Val(PGrid.Rows(Rowindex).Cells("TAXAmount").Tag) / 100) * (PGrid.Rows(Rowindex).Cells("SalesRate").Value - Val(PGrid.Rows(Rowindex).Cells("DiscountRate").Value))
            ' Val reads the leading number of the tax account name, so "5%" shows 5.
            PGrid.Rows(Rowindex).Cells("TAX").Value = Val(DT.Rows(0)("Tax"))

            PGrid.Rows(Rowindex).Cells("FreeProduct").Tag = DT.Rows(0)("FreeProduct")
            PGrid.Rows(Rowindex).Cells("FreeProduct").Value = DT.Rows(0)("FreeProductName")
            PGrid.Rows(Rowindex).Cells("FreeProductQty").Value = DT.Rows(0)("FreeProductQty")
            PGrid.Rows(Rowindex).Cells("FreeProductQty").Tag = DT.Rows(0)("FreeProductQty")

            PGrid.Rows(Rowindex).Cells("CODE").Value = General_Class.Get_Code(PGrid.Rows(Rowindex).Cells("PurchaseRate").Value)
            Try
                PGrid.Rows(Rowindex).Cells("BSize").Value = DT.Rows(0)("BSize")
                PGrid.Rows(Rowindex).Cells("Company").Tag = DT.Rows(0)("Company")
                PGrid.Rows(Rowindex).Cells("Company").Value = DT.Rows(0)("CompanyName")
                PGrid.Rows(Rowindex).Cells("BPattern").Value = DT.Rows(0)("BPattern")
                PGrid.Rows(Rowindex).Cells("BColor").Value = DT.Rows(0)("BColor")
                PGrid.Rows(Rowindex).Cells("BStyle").Value = DT.Rows(0)("BStyle")
            Catch ex As Exception
            End Try
            Dim BATCHweight As String = ""
            Try

                BATCHweight = DT.Rows(0)("BWeight")
                PGrid.Rows(Rowindex).Cells("Description").Value = DT.Rows(0)("Description")
            Catch ex As Exception
            End Try
            Try
                PGrid.Rows(Rowindex).Cells(Quantity.Name).Tag = DT.Rows(0)("WSQty")
            Catch ex As Exception
            End Try
            ' Own-description rows show the typed name in both description cells and use the typed
            ' rate.
            If BATCHEXIST_BATCHNO = "*" Then
                PGrid.Rows(Rowindex).Cells("Description").Value = Manual_Tamil_Product
                PGrid.Rows(Rowindex).Cells(OwnDescription.Name).Value = Manual_Tamil_Product
                PGrid.Rows(Rowindex).Cells(Me.SalesRate.Name).Value = Val(Manual_Tamil_Rate)
            End If
            Try
                PGrid.Rows(Rowindex).Cells(FreeProductQty.Name).ToolTipText = DT.Rows(0)("Freedescriptions")
            Catch ex As Exception
            End Try
            ErrorLable.Text = ""
            ' With the sales alert on, a rate at or below purchase is marked as a loss with red
            ' strikeout. Otherwise, a balance of 0 or less is marked as negative stock with a red
            ' underline. Only one label is shown: sales 90 against purchase 100 shows the loss
            ' label even when stock is negative.
            If MAINFORM.GENERAL_OPTIONS_1("SALESALERT") = 1 Then
                If PGrid.Rows(Rowindex).Cells("SalesRate").Value <= PGrid.Rows(Rowindex).Cells("PurchaseRate").Value Then
                    PGrid.Rows(Rowindex).DefaultCellStyle.ForeColor = Drawing.Color.Red
                    PGrid.Rows(Rowindex).DefaultCellStyle.Font = New Drawing.Font(PGrid.DefaultCellStyle.Font, Drawing.FontStyle.Strikeout)
                    ErrorLable.Text = "LOSS OF SALE"
                ElseIf PGrid.Rows(Rowindex).Cells("BALANCEQTY").Value <= 0 Then
                    PGrid.Rows(Rowindex).DefaultCellStyle.ForeColor = Drawing.Color.Red
                    PGrid.Rows(Rowindex).DefaultCellStyle.Font = New Drawing.Font(PGrid.DefaultCellStyle.Font, Drawing.FontStyle.Underline)
                    ErrorLable.Text = "NEGATIVE STOCK"
                End If
            End If
            Try
                ' In textiles mode, the row's salesman defaults to the lowest-ID account of type
                ' 6.
                If MAINFORM.GENERAL_OPTIONS_1("TEXTILES") = 1 Then
                    PGrid.Rows(Rowindex).Cells("Salesman").Tag = SingleInteger("Select Min(ID) from Master_Account Where AccountType=6", False)
                    PGrid.Rows(Rowindex).Cells("Salesman").Value = SingleString("Select Name from Master_Account Where ID=" & Val(PGrid.Rows(Rowindex).Cells("Salesman").Tag) & "")
                End If
            Catch ex As Exception
            End Try
            Try
                ' SalesRate.Tag keeps the rate as set, and its tooltip shows the SalesRate1 price
                ' from the batch.
                PGrid.Rows(Rowindex).Cells("SalesRate").Tag = Val(PGrid.Rows(Rowindex).Cells("SalesRate").Value)
                PGrid.Rows(Rowindex).Cells("SalesRate").ToolTipText = Val(DT.Rows(0)("Salesrate1"))
            Catch ex As Exception
            End Try
            ' Totals and checks run only after every cell is filled, so the row figures are done
            ' before the bill totals are summed.
            RowSummations(Rowindex, "")
            Summations("")
            Check_Error_Grid(Rowindex)
            Warningcolors(Rowindex)
        Catch ex As Exception
        End Try
    End Sub

End Class
