Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout.Utils
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors.Repository
Imports System.Math
Partial Public Class MASTER_BATCH
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Fills the DGV grid with at most 50 batch rows for the product whose ID is in LID.Text, using
    ''' one SQL query run through General_Class.Get_Datatable. AccessibleDescription picks the WHERE
    ''' clause. In "EDIT" mode only the product and BatchIdinfo restrict the rows. In "SELECT" mode
    ''' a filter is built from BATCHTXT, or from BARCODESTRING when DUPLICATEBATCH is set, and both
    ''' flags are reset on every call. Each result row is copied into grid cells, with IDs in cell
    ''' Tags and display names in Values; in EDIT mode the margin columns are then recomputed from
    ''' those cells, and ASIGNINDEX runs once at the end.
    ''' </summary>
    Sub LOADDATA()
        ' Clearing first means grid row a always matches DataTable row a, because the loop below
        ' adds exactly one grid row per result row, in order.
        DGV.Rows.Clear()
        Dim DT As DataTable
        Dim Filter As String = ""
        ' Single quotes are removed from the search box itself, not a copy, because its text is
        ' concatenated inside quoted SQL literals in the filters below.
        BATCHTXT.Text = BATCHTXT.Text.Replace("'", "")
        Dim Condition As String = ""
        ' The EDIT branch is empty, so Filter stays "" and only the product ID and BatchIdinfo
        ' limit the query.
        If Me.AccessibleDescription = "EDIT" Then
        ElseIf Me.AccessibleDescription = "SELECT" Then
            ' Condition hides stopped batches when called from Sales, but only the filters at 34
            ' and 36 append it; the two filters under the zero-quantity option do not.
            If Callbatchfrom = "Sales" Then Condition = "  AND IsNull(Stopsales,0)=0 "
            If Val(MAINFORM.GENERAL_OPTIONS_1.Item("BATCHSELECTHIDEZEROQTY")) = 1 Then

                ' Matches batch numbers containing the text anywhere or an exact barcode in
                ' Master_Batchlist_Barcode, and keeps only rows with QUANTITY above zero; no Order
                ' By is added, so the server chooses which 50 rows TOP returns.
                Filter = " AND (BATCHNO LIKE '%" & BATCHTXT.Text & "%' or ID In (Select BatchID from Master_Batchlist_Barcode Where Barcode='" & BATCHTXT.Text & "')) AND QUANTITY>0"
                ' For the purchase grid the batch number must start with the text, and a batch is
                ' kept when Purchase or OpeningStock is 0 or it has quantity, so batches with no
                ' purchase yet remain selectable.
                If GridName = "MASTERBATCH_PURCHASE" Then Filter = " AND ((BATCHNO LIKE '" & BATCHTXT.Text & "%' Or ID In (Select BatchID from Master_Batchlist_Barcode Where Barcode='" & BATCHTXT.Text & "'))  AND (Purchase=0 or OpeningStock=0 or QUANTITY>0)"
            Else
                ' The broad search ORs an exact barcode with prefix matches on batch number, MRP
                ' and weight and contains-matches on package and description. For example, text
                ' "12" matches batch "12A", MRP 120 and package "box of 12". Newest batch date and
                ' then larger quantity come first, so TOP(50) keeps the most recent batches.
                Filter = " AND (  ID In (Select BatchID from Master_Batchlist_Barcode Where Barcode='" & BATCHTXT.Text & "') or BATCHNO LIKE '" & BATCHTXT.Text & "%' OR Package LIKE '%" & BATCHTXT.Text & "%' OR BDescription LIKE '%" & BATCHTXT.Text & "%' Or MRP  LIKE '" & BATCHTXT.Text & "%' Or BWeight Like '" & BATCHTXT.Text & "%' ) " & Condition & " Order By Batchdate Desc,Quantity Desc"
            End If
            ' When set, this replaces any filter built above with exact matches only: batch number
            ' with '#' removed, alternate barcode, or barcode table. Quotes are doubled rather
            ' than stripped, so a barcode containing a quote still matches itself.
            If DUPLICATEBATCH = True Then Filter = " AND (REPLACE(BATCHNO,'#','')='" & Replace(BARCODESTRING, "'", "''") & "' OR Alternatebarcode='" & Replace(BARCODESTRING, "'", "''") & "' Or ID In (Select BatchID from Master_Batchlist_Barcode Where Barcode='" & Replace(BARCODESTRING, "'", "''") & "') )" & Condition & " Order By Batchdate Desc,Quantity Desc"
        End If

        ' Both flags are cleared after one use, so the next call falls back to the text search
        ' unless the caller sets them again.
        DUPLICATEBATCH = False
        BARCODESTRING = ""


        DT = New DataTable

        ' BatchIdinfo is inserted verbatim before Filter, so it must be empty or start with "
        ' AND"; Filter goes last because it may end in Order By. Quantity is ledger receipts minus
        ' issues for the batch, 0 when it has no ledger rows, and Unit is the name of the highest
        ' BASE unit ID in the product's price list.
        DT = General_Class.Get_Datatable("SELECT TOP(50) ID,IsNull(GMonth,0) as GMonth,iSNULL(PackQty,0) as PackQty,IsNull(DMonth,0) as DMonth,IsNull(SMonth,0) as SMonth, IsNull(WSQty,0) as WSQty,BATCHNO,IsNull(Alternatebarcode,'') as Alternatebarcode,IsNull(SPLInclRate,0) as SPLInclRate,IsNull(Freedescriptions,'') as Freedescriptions,PACKAGE,IsNull(BDescription,'') as BDescription,IsNull(FreeManualQty,0) as FreeManualQty,IsNull(BWeight,'') as BWeight,SALESRATE,isnull(SALESRATE1,0) as Salesrate1,isnull(SALESRATE2,0) as SALESRATE2 ,IsNull(SALESRATE3,0) as SALESRATE3,PURCHASERATE,MRP,CONVERT(NVARCHAR(20),EXPIRYDATE,103) AS EXPIRYDATE,STAX,PTAX,DISCOUNT,MANUFACTURER,COLOR,STYLE,SIZE,PATTERN,(Select Name From Master_Account Where ID=B.STax)As TaxName,(Select Name From Master_Account Where ID=B.PTax)As PTaxName,(Select Name From Master_Account Where ID=B.Cess)As Cessname,IsNull(Cess,0) as Cess,(Select Name From Master_Manufacturer Where ID=B.Manufacturer)As ManufacturerName,(Select Name From Master_Size Where ID=B.Size) As SizeName,(Select Name From Master_Color Where ID=B.Color) As CoLoRName,(Select Name From Master_Pattern Where ID=B.Pattern) As Patternname,(Select Name From Master_Style Where ID=B.Style) As StyleName,FreePRODUCT,(Select Name From Master_Product Where ID=B.FreePRODUCT) As FreePRODUCTName,FreePRODUCTQty,IsNull(OpeningStock,0) As OpeningStock,IsNull(Sales,0) As Sales,IsNull(SalesReturn,0) As SalesReturn,IsNull(Purchase,0) As Purchase,IsNull(PurchaseReturn,0) As PurchaseReturn,IsNull(Receipt,0) As Receipt,IsNull(Issued,0) As Issued,IsNull((Select Sum(Receipt)-Sum(Issued) from Stockledger where Batchno=B.ID),0) As Quantity,Comment1,Comment2,Comment3,IsNull(Stopsales,0) as Stopsales,IsNull(Location,0) as Location,isNull((Select Name from Master_Location Where ID=B.Location),'') as LocationName,IsNull(BasicRate,0) as BasicRate,IsNull(Charges,0) as Charges,IsNull(SMargin,0) as SMargin,IsNull(S1Margin,0) as S1Margin, IsNull(ExpenseRate,0) as ExpenseRate,(Select Name from Master_Unit Where ID=(Select Max(Unit) from Master_Pricelist where Productname=B.Product and Type='BASE') ) as Unit,IsNull(Comment4,'') as Comment4,IsNull(Comment5,'') as Comment5,IsNull(Comment6,'') as Comment6,IsNull(Comment7,'') as Comment7,IsNull(Comment8,'') as Comment8,IsNull(Comment9,'') as Comment9,IsNull(QtyDiscount,'') as QtyDiscount  FROM MASTER_BATCHLIST B WHERE PRODUCT='" & Replace(LID.Text, "'", "''") & "' " & BatchIdinfo & Filter)
        For a = 0 To DT.Rows.Count - 1
            DGV.Rows.Add()
            ' The row Tag carries the batch ID, so a selected row can be traced back to its
            ' MASTER_BATCHLIST record.
            DGV.Rows(a).Tag = DT.Rows(a)("ID")
            DGV.Rows(a).Cells("BatchNo").Value = DT.Rows(a)("BatchNo")
            DGV.Rows(a).Cells("BDescription").Value = DT.Rows(a)("BDescription")
            DGV.Rows(a).Cells("BPackage").Value = DT.Rows(a)("Package")
            DGV.Rows(a).Cells("BSalesRate").Value = Val(DT.Rows(a)("SalesRate"))
            DGV.Rows(a).Cells("BSalesRate1").Value = Val(DT.Rows(a)("SalesRate1"))
            DGV.Rows(a).Cells("BSalesRate2").Value = Val(DT.Rows(a)("SalesRate2"))
            DGV.Rows(a).Cells("BSalesRate3").Value = Val(DT.Rows(a)("SalesRate3"))
            DGV.Rows(a).Cells("BPurchaseRate").Value = Val(DT.Rows(a)("PurchaseRate"))
            DGV.Rows(a).Cells("BOpeningStock").Value = Val(DT.Rows(a)("OpeningStock"))
            DGV.Rows(a).Cells("WSQty").Value = Val(DT.Rows(a)("WSQty"))
            DGV.Rows(a).Cells(QtyDiscount.Name).Value = Val(DT.Rows(a)("Qtydiscount"))
            DGV.Rows(a).Cells("PackQty").Value = Val(DT.Rows(a)("PackQty"))

            DGV.Rows(a).Cells("BSales").Value = Val(DT.Rows(a)("Sales"))
            DGV.Rows(a).Cells("BSalesReturn").Value = Val(DT.Rows(a)("SalesReturn"))
            DGV.Rows(a).Cells("BPurchase").Value = Val(DT.Rows(a)("Purchase"))
            DGV.Rows(a).Cells("BPurchaseReturn").Value = Val(DT.Rows(a)("PurchaseReturn"))
            DGV.Rows(a).Cells("BReceipt").Value = Val(DT.Rows(a)("Receipt"))
            DGV.Rows(a).Cells("BIssued").Value = Val(DT.Rows(a)("Issued"))
            DGV.Rows(a).Cells("BQuantity").Value = Val(DT.Rows(a)("Quantity"))

            DGV.Rows(a).Cells("BMrp").Value = Val(DT.Rows(a)("Mrp"))
            ' The same Tag/Value pair is used for location, taxes, cess, size, style, pattern,
            ' colour and free product: Tag holds the ID and Value the name shown.
            DGV.Rows(a).Cells(BLocation.Name).Tag = Val(DT.Rows(a)("Location"))
            DGV.Rows(a).Cells(BLocation.Name).Value = DT.Rows(a)("LocationName")
            ' Expiry text is already dd/mm/yyyy through CONVERT style 103; other products leave
            ' the cell empty.
            If ExpiryProduct = True Then
                DGV.Rows(a).Cells("BExpiryDate").Value = DT.Rows(a)("ExpiryDate")
            End If
            DGV.Rows(a).Cells("BDiscount").Value = Val(DT.Rows(a)("Discount"))
            DGV.Rows(a).Cells("BSTax").Tag = DT.Rows(a)("STax")
            DGV.Rows(a).Cells("BSTax").Value = DT.Rows(a)("TaxName")
            DGV.Rows(a).Cells("CHarges").Value = DT.Rows(a)("Charges")
            DGV.Rows(a).Cells("BasicRate").Value = DT.Rows(a)("BasicRate")
            DGV.Rows(a).Cells(ExpenseRate.Name).Value = DT.Rows(a)(ExpenseRate.Name)
            ' Each Try block around optional cells swallows any exception, so one failing cell
            ' never stops the rest of the row or the loop.
            Try
                DGV.Rows(a).Cells(Unit.Name).Value = DT.Rows(a)(Unit.Name)
            Catch ex As Exception

            End Try

            Try
                DGV.Rows(a).Cells(DMonth.Name).Value = Val(DT.Rows(a)("DMonth"))
                DGV.Rows(a).Cells(GMonth.Name).Value = Val(DT.Rows(a)("GMonth"))
                DGV.Rows(a).Cells(SMonth.Name).Value = Val(DT.Rows(a)("SMonth"))
            Catch ex As Exception

            End Try

            Try
                DGV.Rows(a).Cells(SPLInclrate.Name).Value = Val(DT.Rows(a)(SPLInclrate.Name))

            Catch ex As Exception

            End Try
            ' Include margin is the percentage by which the sales rate exceeds the special
            ' inclusive rate. For example, Rate 110 and Incl 100 give (110-100)/100 = 0.1, stored
            ' as 10. When Incl is 0, Decimal division throws, the Catch swallows it and the cell
            ' is left as it was.
            Try

                Dim Incl, Rate, Mrgn As Decimal
                Incl = Val(DGV.Rows(a).Cells(SPLInclrate.Name).Value)
                Rate = Val(DGV.Rows(a).Cells(BSalesrate.Name).Value)
                Mrgn = (Rate - Incl) / Incl
                DGV.Rows(a).Cells(IncludeMargin.Name).Value = Math.Round(Mrgn * 100, 2)
            Catch ex As Exception

            End Try


            Try
                DGV.Rows(a).Cells(FreeManualQty.Name).Value = Val(DT.Rows(a)("FreeManualQty"))
            Catch ex As Exception

            End Try

            Try
                DGV.Rows(a).Cells("BPTax").Tag = DT.Rows(a)("PTax")
                DGV.Rows(a).Cells("BPTax").Value = DT.Rows(a)("PTaxName")
            Catch ex As Exception

            End Try
            Try
                DGV.Rows(a).Cells(Cess.Name).Tag = DT.Rows(a)("Cess")
                DGV.Rows(a).Cells(Cess.Name).Value = DT.Rows(a)("CessName")
            Catch ex As Exception

            End Try


            DGV.Rows(a).Cells("BSize").Tag = DT.Rows(a)("Size")
            DGV.Rows(a).Cells("BStyle").Tag = DT.Rows(a)("Style")
            DGV.Rows(a).Cells("BPattern").Tag = DT.Rows(a)("Pattern")
            DGV.Rows(a).Cells("BColor").Tag = DT.Rows(a)("Color")
            DGV.Rows(a).Cells("BFREEPRODUCT").Tag = DT.Rows(a)("FreePRODUCT")
            DGV.Rows(a).Cells("BManufacturer").Value = DT.Rows(a)("ManufacturerName")
            DGV.Rows(a).Cells("BSize").Value = DT.Rows(a)("SizeName")
            DGV.Rows(a).Cells("BStyle").Value = DT.Rows(a)("StyleName")
            DGV.Rows(a).Cells("BPattern").Value = DT.Rows(a)("PatternName")
            DGV.Rows(a).Cells("BColor").Value = DT.Rows(a)("ColorName")
            DGV.Rows(a).Cells("BFREEPRODUCT").Value = DT.Rows(a)("FreePRODUCTName")
            ' FreePRODUCTQty is the one quantity column the query does not wrap in IsNull, so
            ' DBNull is mapped to 0 here.
            If IsDBNull(DT.Rows(a)("FreePRODUCTQty")) Then
                DGV.Rows(a).Cells("BFREEPRODUCTQty").Value = 0
            Else
                DGV.Rows(a).Cells("BFREEPRODUCTQty").Value = DT.Rows(a)("FreePRODUCTQty")
            End If

            DGV.Rows(a).Cells("BComment1").Value = DT.Rows(a)("Comment1")
            DGV.Rows(a).Cells("BComment2").Value = DT.Rows(a)("Comment2")
            DGV.Rows(a).Cells("BComment3").Value = DT.Rows(a)("Comment3")
            Try
                DGV.Rows(a).Cells("BComment4").Value = DT.Rows(a)("Comment4")
                DGV.Rows(a).Cells("BComment5").Value = DT.Rows(a)("Comment5")
                DGV.Rows(a).Cells("BComment6").Value = DT.Rows(a)("Comment6")
                DGV.Rows(a).Cells("BComment7").Value = DT.Rows(a)("Comment7")
                DGV.Rows(a).Cells("BComment8").Value = DT.Rows(a)("Comment8")
                DGV.Rows(a).Cells("BComment9").Value = DT.Rows(a)("Comment9")
            Catch ex As Exception

            End Try
            DGV.Rows(a).Cells("BWeight").Value = DT.Rows(a)("BWeight")
            ' The stored SMargin is loaded first; in EDIT mode the block below may overwrite it
            ' with a recomputed value.
            DGV.Rows(a).Cells(Margin.Name).Value = DT.Rows(a)("Smargin")
            DGV.Rows(a).Cells("S1margin").Value = DT.Rows(a)("S1margin")
            DGV.Rows(a).Cells("Alternatebarcode").Value = DT.Rows(a)("Alternatebarcode")
            Try
                ' Batches stopped for sales are drawn in red in every mode, even though the Sales
                ' filter hides them in SELECT mode.
                If Val(DT.Rows(a)("Stopsales")) = 1 Then
                    DGV.Rows(a).DefaultCellStyle.ForeColor = Color.Red
                End If
            Catch ex As Exception

            End Try
            Try
                DGV.Rows(a).Cells(Freedescriptions.Name).Value = DT.Rows(a)("Freedescriptions")
            Catch ex As Exception

            End Try

            ' These calculations read back cells filled earlier in this iteration, so they must
            ' stay after those assignments. InclRate is the purchase rate plus purchase tax. The
            ' tax percent comes from the tax name with "%" removed and read by Val, so "18%" gives
            ' 18 and PRate 100 gives InclRate 118.
            Try
                If Me.AccessibleDescription = "EDIT" Then
                    Try
                        Dim PRate, SRate, TaxPer, InclRate As Decimal
                        PRate = Val(DGV.Rows(a).Cells(BPurchaserate.Name).Value)
                        SRate = Val(DGV.Rows(a).Cells(BSalesrate.Name).Value)
                        TaxPer = Val(DGV.Rows(a).Cells(BPTax.Name).Value.ToString.Replace("%", ""))
                        InclRate = (PRate * (TaxPer / 100)) + PRate
                        DGV.Rows(a).Cells(InclPurchase.Name).Value = Math.Round(InclRate, 2)
                        Dim MarginPer, ExpRate, SalesRate, MrpRate, BaseRate, MarginValue As Decimal
                        ' If CDec cannot convert either cell, the rest of the block is skipped and
                        ' only InclPurchase has been updated for this row.
                        MarginPer = CDec(DGV.Rows(a).Cells(Margin.Name).Value)
                        ExpRate = CDec(DGV.Rows(a).Cells(ExpenseRate.Name).Value)
                        SalesRate = Val(DGV.Rows(a).Cells(BSalesrate.Name).Value)
                        MrpRate = Val(DGV.Rows(a).Cells(BMrp.Name).Value)
                        BaseRate = Val(InclRate)
                        MarginValue = SalesRate - BaseRate
                        MarginValue = (MarginValue / BaseRate) * 100
                        ' In this mode the stored margin and expense rate are only rounded to two
                        ' places and written back.
                        If BATCH_SALES_MARGIN_CALCULATE = "PURCHASERATE(P+M+E+T=S)" Then
                            Dim TaxFactor As Decimal
                            TaxFactor = TaxPer * 0.01 + 1
                            MarginValue = (MarginValue / PRate) * 100
                            DGV.Rows(a).Cells(Margin.Name).Value = Math.Round(MarginPer, 2)
                            DGV.Rows(a).Cells(ExpenseRate.Name).Value = Math.Round(ExpRate, 2)
                        ElseIf BATCH_SALES_MARGIN_CALCULATE = "PURCHASEINCLUSIVE" Or BATCH_SALES_MARGIN_CALCULATE = "" Then
                            Dim InclTaxFactor As Decimal
                            InclTaxFactor = TaxPer * 0.01 + 1
                            MarginValue = (SRate / InclTaxFactor) - PRate
                            MarginValue = (MarginValue / PRate) * 100
                            DGV.Rows(a).Cells(Margin.Name).Value = Math.Round(MarginValue, 2)
                        End If
                        ' MRP margin is measured against the tax-inclusive purchase rate. For
                        ' example, MRP 150 against BaseRate 118 gives 27.12.
                        MarginValue = ((MrpRate - BaseRate) / BaseRate) * 100
                        DGV.Rows(a).Cells(MRPMargin.Name).Value = Math.Round(MarginValue, 2)
                        Dim Sales1Rate, S1MarginValue As Decimal
                        Sales1Rate = Val(DGV.Rows(a).Cells(BSalesrate1.Name).Value)
                        S1MarginValue = Sales1Rate - BaseRate
                        S1MarginValue = (S1MarginValue / BaseRate) * 100
                        ' A blank Sales1 rate would otherwise show -100; it is forced to 0.
                        If Sales1Rate = 0 Then S1MarginValue = 0
                        DGV.Rows(a).Cells(S1Margin.Name).Value = Math.Round(S1MarginValue, 2)
                    Catch ex As Exception

                    End Try
                End If
            Catch ex As Exception

            End Try

            ' The row header reads "free" when the batch has a free product, a nonzero free
            ' quantity, or a description that is not blank after removing spaces.
            Try
                Dim FreeDesc As String = CStr(DGV.Rows(a).Cells(Freedescriptions.Name).Value)
                Dim FreeProduct As Integer = 0
                If IsDBNull(DGV.Rows(a).Cells(BFREEPRODUCT.Name).Tag) = 1 Then
                    FreeProduct = 0
                Else
                    Try
                        Dim FreeProductID As String = DGV.Rows(a).Cells(BFREEPRODUCT.Name).Tag.ToString
                        If IsDBNull(FreeProductID) <> 0 Then FreeProduct = 1
                    Catch ex As Exception

                    End Try
                End If
                If Val(FreeProduct) <> 0 Or Val(DGV.Rows(a).Cells(BFREEPRODUCTQTY.Name).Value) <> 0 Or FreeDesc.ToString.Replace(" ", "") <> "" Then
                    DGV.Rows(a).HeaderCell.Value = "free"
                    DGV.Rows(a).HeaderCell.ToolTipText = "Free"
                End If
            Catch ex As Exception

            End Try

        Next
        ' Runs once, after every batch row has been added and styled.
        ASIGNINDEX()
    End Sub

End Class
