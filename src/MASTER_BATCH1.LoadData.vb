Partial Public Class MASTER_BATCH1
    Inherits DevExpress.XtraEditors.XtraForm


    Public Sub LOADDATA()
        DGV.Rows.Clear()
        Dim dtproduct As DataTable
        Dim SATCHEIDSTR As String = ""
        ' Single quotes are removed from the search text, not doubled, before it is placed inside
        ' the quoted SQL literals below, so a search for O'Neil matches stored text ONeil.
        BATCHTXT.Text = BATCHTXT.Text.Replace("'", "")
        Dim STRSTOPSALES As String = ""
        ' In EDIT mode SATCHEIDSTR stays empty, so the query returns the product's batches limited
        ' only by BatchIdinfo and TOP(50), with no ORDER BY.
        If AccessibleDescription = "EDIT" Then

        ElseIf AccessibleDescription = "SELECT" Then
            ' When batches are picked for sales, batches flagged Stopsales are left out;
            ' STRSTOPSALES is appended only in the Else branch and the duplicate-batch branch, not
            ' in the hide-zero-quantity branch.
            If Callbatchfrom = "Sales" Then

                STRSTOPSALES = "  AND IsNull(Stopsales,0)=0 "


            End If
            ' With the option set to 1, a batch matches when the text appears anywhere in its
            ' batch number or equals one of its barcodes, and only batches with positive quantity
            ' are kept; this branch appends no ORDER BY.
            If Val(MAINFORM.GENERAL_OPTIONS_1.Item("BATCHSELECTHIDEZEROQTY")) = 1 Then

                SATCHEIDSTR = " AND (BATCHNO LIKE '%" & BATCHTXT.Text & "%' or ID In (Select BatchID from Master_Batchlist_Barcode Where Barcode='" & BATCHTXT.Text & "')) AND QUANTITY>0"
                ' The purchase grid narrows the batch-number match to a prefix and also keeps
                ' empty batches, for example a new batch with Purchase=0 and Quantity=0 still
                ' shows.
                If GridName = "MASTERBATCH_PURCHASE" Then
                    SATCHEIDSTR = " AND ((BATCHNO LIKE '" & BATCHTXT.Text & "%' Or ID In (Select BatchID from Master_Batchlist_Barcode Where Barcode='" & BATCHTXT.Text & "'))  AND (Purchase=0 or OpeningStock=0 or QUANTITY>0)"
                End If
            Else
                ' Otherwise the text is matched as an exact barcode, as a prefix of batch number,
                ' MRP or weight, or anywhere in package or description; newest batches come first,
                ' and higher quantity first within one date. Empty text turns every LIKE into '%',
                ' so all batches with a non-null value in any of those columns pass.
                SATCHEIDSTR = " AND (  ID In (Select BatchID from Master_Batchlist_Barcode Where Barcode='" & BATCHTXT.Text & "') or BATCHNO LIKE '" & BATCHTXT.Text & "%' OR Package LIKE '%" & BATCHTXT.Text & "%' OR BDescription LIKE '%" & BATCHTXT.Text & "%' Or MRP  LIKE '" & BATCHTXT.Text & "%' Or BWeight Like '" & BATCHTXT.Text & "%' ) " & STRSTOPSALES & " Order By Batchdate Desc,Quantity Desc"
            End If

            ' A duplicate-batch lookup replaces whatever filter was built above and matches the
            ' scanned code exactly against the batch number with '#' removed, the alternate
            ' barcode, or the barcode list.
            If DUPLICATEBATCH = True Then
                Dim SAFEBARCODE As String = BARCODESTRING
                ' Doubling quotes keeps any apostrophe in the barcode as a literal character
                ' inside the SQL string.
                If SAFEBARCODE IsNot Nothing Then SAFEBARCODE = SAFEBARCODE.Replace("'", "''")
                SATCHEIDSTR = " AND (REPLACE(BATCHNO,'#','')='" & SAFEBARCODE & "' OR Alternatebarcode='" & SAFEBARCODE & "' Or ID In (Select BatchID from Master_Batchlist_Barcode Where Barcode='" & SAFEBARCODE & "') )" & STRSTOPSALES & " Order By Batchdate Desc,Quantity Desc"
            End If

        End If
        ' The flag and barcode are cleared on every load, in any mode, so a duplicate lookup
        ' affects only the one load that follows it.
        DUPLICATEBATCH = False
        BARCODESTRING = ""
        dtproduct = New DataTable
        ' Names for unit, taxes, manufacturer, size, colour, pattern, style and free product come
        ' from correlated subqueries on their IDs, and ExpiryDate becomes text in SQL Server style
        ' 103 (dd/mm/yyyy). BatchIdinfo goes before SATCHEIDSTR, so any ORDER BY in SATCHEIDSTR
        ' ends the statement.
        dtproduct = General_Class.Get_Datatable("SELECT TOP(50) ID,IsNull(WSQty,0) as WSQty,IsNull(Unit,0) as Unit,(Select Name from Master_Unit Where ID=B.Unit) as UnitName,IsNull(Unitqty,0) as UnitQty,BATCHNO,IsNull(Alternatebarcode,'') as Alternatebarcode,IsNull(SPLInclRate,0) as SPLInclRate,IsNull(Freedescriptions,'') as Freedescriptions,PACKAGE,IsNull(BDescription,'') as BDescription,IsNull(FreeManualQty,0) as FreeManualQty,IsNull(BWeight,'') as BWeight,SALESRATE,SALESRATE1,SALESRATE2,SALESRATE3,PURCHASERATE,MRP,CONVERT(NVARCHAR(20),EXPIRYDATE,103) AS EXPIRYDATE,STAX,PTAX,DISCOUNT,MANUFACTURER,COLOR,STYLE,SIZE,PATTERN,(Select Name From Master_Account Where ID=B.STax)As TaxName,(Select Name From Master_Account Where ID=B.PTax)As PTaxName,(Select Name From Master_Manufacturer Where ID=B.Manufacturer)As ManufacturerName,(Select Name From Master_Size Where ID=B.Size) As SizeName,(Select Name From Master_Color Where ID=B.Color) As CoLoRName,(Select Name From Master_Pattern Where ID=B.Pattern) As Patternname,(Select Name From Master_Style Where ID=B.Style) As StyleName,FreePRODUCT,(Select Name From Master_Product Where ID=B.FreePRODUCT) As FreePRODUCTName,FreePRODUCTQty,IsNull(OpeningStock,0) As OpeningStock,IsNull(Sales,0) As Sales,IsNull(SalesReturn,0) As SalesReturn,IsNull(Purchase,0) As Purchase,IsNull(PurchaseReturn,0) As PurchaseReturn,IsNull(Receipt,0) As Receipt,IsNull(Issued,0) As Issued,IsNull(Quantity,0) As Quantity,Comment1,Comment2,Comment3,IsNull(Stopsales,0) as Stopsales FROM MASTER_BATCHLIST B WHERE PRODUCT='" & LID.Text.Replace("'", "''") & "' " & BatchIdinfo & SATCHEIDSTR)
        For i As Integer = 0 To dtproduct.Rows.Count - 1
            DGV.Rows.Add()
            ' The row Tag keeps the batch ID while the visible cells show batch details.
            DGV.Rows(i).Tag = dtproduct.Rows(i)("ID")
            DGV.Rows(i).Cells("BatchNo").Value = dtproduct.Rows(i)("BatchNo")
            DGV.Rows(i).Cells("BDescription").Value = dtproduct.Rows(i)("BDescription")
            DGV.Rows(i).Cells("BPackage").Value = dtproduct.Rows(i)("Package")

            DGV.Rows(i).Cells("BSalesRate").Value = Val(dtproduct.Rows(i)("SalesRate"))
            DGV.Rows(i).Cells("BSalesRate1").Value = Val(dtproduct.Rows(i)("SalesRate1"))
            DGV.Rows(i).Cells("BSalesRate2").Value = Val(dtproduct.Rows(i)("SalesRate2"))
            DGV.Rows(i).Cells("BSalesRate3").Value = Val(dtproduct.Rows(i)("SalesRate3"))
            DGV.Rows(i).Cells("BPurchaseRate").Value = Val(dtproduct.Rows(i)("PurchaseRate"))
            DGV.Rows(i).Cells("BOpeningStock").Value = Val(dtproduct.Rows(i)("OpeningStock"))
            DGV.Rows(i).Cells("WSQty").Value = Val(dtproduct.Rows(i)("WSQty"))

            ' The Unit cell shows the unit name, and its Tag keeps the numeric unit ID, which the
            ' query turns into 0 when null.
            DGV.Rows(i).Cells(Unit.Name).Value = dtproduct.Rows(i)("UnitName")
            DGV.Rows(i).Cells(Unit.Name).Tag = Val(dtproduct.Rows(i)(Unit.Name))
            DGV.Rows(i).Cells("UnitQty").Value = Val(dtproduct.Rows(i)("UnitQty"))
            DGV.Rows(i).Cells("BSales").Value = Val(dtproduct.Rows(i)("Sales"))
            DGV.Rows(i).Cells("BSalesReturn").Value = Val(dtproduct.Rows(i)("SalesReturn"))
            DGV.Rows(i).Cells("BPurchase").Value = Val(dtproduct.Rows(i)("Purchase"))
            DGV.Rows(i).Cells("BPurchaseReturn").Value = Val(dtproduct.Rows(i)("PurchaseReturn"))
            DGV.Rows(i).Cells("BReceipt").Value = Val(dtproduct.Rows(i)("Receipt"))
            DGV.Rows(i).Cells("BIssued").Value = Val(dtproduct.Rows(i)("Issued"))
            DGV.Rows(i).Cells("BQuantity").Value = Val(dtproduct.Rows(i)("Quantity"))
            DGV.Rows(i).Cells("BMrp").Value = Val(dtproduct.Rows(i)("Mrp"))

            ' Expiry dates are shown only for products marked as expiry products; for other
            ' products the column stays empty.
            If ExpiryProduct = True Then
                DGV.Rows(i).Cells("BExpiryDate").Value = dtproduct.Rows(i)("ExpiryDate")
            End If
            DGV.Rows(i).Cells("BDiscount").Value = Val(dtproduct.Rows(i)("Discount"))
            ' Sales tax, like purchase tax, size, style, pattern, colour and free product below,
            ' keeps the ID in the cell Tag and the name in the cell Value.
            DGV.Rows(i).Cells("BSTax").Tag = dtproduct.Rows(i)("STax")
            DGV.Rows(i).Cells("BSTax").Value = dtproduct.Rows(i)("TaxName")
            Try
                DGV.Rows(i).Cells(SPLInclrate.Name).Value = Val(dtproduct.Rows(i)(SPLInclrate.Name))

            Catch ex As Exception

            End Try

            Try
                ' IncludeMargin is how far the sales rate lies above SPLInclRate, as a percent:
                ' SPLInclRate 80 and SalesRate 100 give (100-80)/80 = 0.25, shown as 25. When
                ' SPLInclRate is 0, the Decimal division throws and the cell is left unset.
                Dim INCLMARGIN As Decimal = CDec(Val(DGV.Rows(i).Cells(SPLInclrate.Name).Value))
                Dim SPLRATE As Decimal = CDec(Val(DGV.Rows(i).Cells(BSalesrate.Name).Value))
                Dim INCLMARGINPER As Decimal = CDec((SPLRATE - INCLMARGIN) / INCLMARGIN)

                DGV.Rows(i).Cells(IncludeMargin.Name).Value = Math.Round(CDec(INCLMARGINPER * 100), 2)
            Catch ex As Exception

            End Try


            Try
                DGV.Rows(i).Cells(FreeManualQty.Name).Value = Val(dtproduct.Rows(i)("FreeManualQty"))

            Catch ex As Exception

            End Try
            Try
                DGV.Rows(i).Cells("BPTax").Tag = dtproduct.Rows(i)("PTax")
                DGV.Rows(i).Cells("BPTax").Value = dtproduct.Rows(i)("PTaxName")

            Catch ex As Exception

            End Try
            DGV.Rows(i).Cells("BSize").Tag = dtproduct.Rows(i)("Size")
            DGV.Rows(i).Cells("BStyle").Tag = dtproduct.Rows(i)("Style")
            DGV.Rows(i).Cells("BPattern").Tag = dtproduct.Rows(i)("Pattern")
            DGV.Rows(i).Cells("BColor").Tag = dtproduct.Rows(i)("Color")
            DGV.Rows(i).Cells("BFREEPRODUCT").Tag = dtproduct.Rows(i)("FreePRODUCT")
            DGV.Rows(i).Cells("BManufacturer").Value = dtproduct.Rows(i)("ManufacturerName")
            DGV.Rows(i).Cells("BSize").Value = dtproduct.Rows(i)("SizeName")
            DGV.Rows(i).Cells("BStyle").Value = dtproduct.Rows(i)("StyleName")
            DGV.Rows(i).Cells("BPattern").Value = dtproduct.Rows(i)("PatternName")
            DGV.Rows(i).Cells("BColor").Value = dtproduct.Rows(i)("ColorName")
            DGV.Rows(i).Cells("BFREEPRODUCT").Value = dtproduct.Rows(i)("FreePRODUCTName")
            ' A null free quantity is shown as 0, so the free check further down reads it as no
            ' quantity.
            If IsDBNull(dtproduct.Rows(i)("FreePRODUCTQty")) = True Then
                DGV.Rows(i).Cells("BFREEPRODUCTQty").Value = 0
            Else
                DGV.Rows(i).Cells("BFREEPRODUCTQty").Value = dtproduct.Rows(i)("FreePRODUCTQty")
            End If
            DGV.Rows(i).Cells("BComment1").Value = dtproduct.Rows(i)("Comment1")
            DGV.Rows(i).Cells("BComment2").Value = dtproduct.Rows(i)("Comment2")
            DGV.Rows(i).Cells("BComment3").Value = dtproduct.Rows(i)("Comment3")
            DGV.Rows(i).Cells("BWeight").Value = dtproduct.Rows(i)("BWeight")
            DGV.Rows(i).Cells("Alternatebarcode").Value = dtproduct.Rows(i)("Alternatebarcode")
            Try
                ' Batches flagged Stopsales are drawn in red.
                If Val(dtproduct.Rows(i)("Stopsales")) = 1 Then
                    DGV.Rows(i).DefaultCellStyle.ForeColor = Color.Red

                End If

            Catch ex As Exception

            End Try
            Try
                DGV.Rows(i).Cells(Freedescriptions.Name).Value = dtproduct.Rows(i)("Freedescriptions")

            Catch ex As Exception

            End Try



            'BMargin
            Try
                ' Only in EDIT mode is Margin filled. Val reads the leading number of the purchase
                ' tax name once '%' is removed: purchase rate 100 with tax "12%" gives
                ' InclPurchase 112, and a sales rate of 140 then gives (140-112)/112*100 = 25. If
                ' the name holds no leading number, the tax counts as 0.
                If AccessibleDescription = "EDIT" Then
                    Try
                        Dim P_Rate As Decimal = CDec(Val(DGV.Rows(i).Cells(BPurchaserate.Name).Value))

                        Dim TAXPEr As Decimal = CDec(Val(DGV.Rows(i).Cells(BPTax.Name).Value.ToString.Replace("%", "")))
                        Dim PurTax As Decimal = P_Rate * (TAXPEr / 100)
                        Dim PurchasePrice As Decimal = P_Rate + PurTax
                        DGV.Rows(i).Cells(InclPurchase.Name).Value = PurchasePrice

                        Dim S_Rate As Decimal = CDec(Val(DGV.Rows(i).Cells(BSalesrate.Name).Value))
                        Dim SalePrice As Decimal = CDec(Val(PurchasePrice))
                        Dim PerVal As Decimal = S_Rate - SalePrice
                        PerVal = CDec((PerVal / SalePrice) * 100)
                        DGV.Rows(i).Cells(Margin.Name).Value = Math.Round(PerVal, 2)
                    Catch ex As Exception

                    End Try

                End If
            Catch ex As Exception

            End Try


            Try
                ' A row counts as free when it has a free product ID, a non-zero free quantity, or
                ' a free description that is not blank.
                Dim FREEDESCRIPTION As String = DGV.Rows(i).Cells(Freedescriptions.Name).Value


                Dim FREELIST As Integer = 0
                Dim PRODUCT As String
                If IsDBNull(DGV.Rows(i).Cells(BFREEPRODUCT.Name).Tag) = True Then
                    FREELIST = 0
                Else
                    Try
                        ' ToString never returns DBNull, so any Tag that is not DBNull, including
                        ' 0, sets FREELIST to 1.
                        PRODUCT = DGV.Rows(i).Cells(BFREEPRODUCT.Name).Tag.ToString
                        If IsDBNull(PRODUCT) = False Then
                            FREELIST = 1
                        End If
                    Catch ex As Exception

                    End Try
                End If
                If Val(FREELIST) <> 0 Or Val(DGV.Rows(i).Cells(BFREEPRODUCTQTY.Name).Value) <> 0 Or FREEDESCRIPTION.ToString.Replace(" ", "") <> "" Then
                    ' The "Free" tooltip is the marker that ASIGNINDEX checks so that it keeps
                    ' this label instead of writing a row number.
                    DGV.Rows(i).HeaderCell.Value = "free"
                    DGV.Rows(i).HeaderCell.ToolTipText = "Free"
                End If

            Catch ex As Exception

            End Try

        Next
        ' Row numbering runs only after every row is filled, because it depends on the free
        ' markers set in the loop.
        ASIGNINDEX()

    End Sub
    ''' <summary>
    ''' Turns off sorting on every column and numbers row headers by position, starting at 1,
    ''' leaving free rows as they are; with three rows where the middle one is free, the headers
    ''' read "1", "free", "3".
    ''' </summary>
    Public Sub ASIGNINDEX()
        If DGV IsNot Nothing Then
            For j As Integer = 0 To DGV.ColumnCount - 1
                DGV.Columns(j).SortMode = DataGridViewColumnSortMode.NotSortable
            Next
            For i As Integer = 0 To DGV.Rows.Count - 1
                If DGV.Rows(i).HeaderCell.ToolTipText <> "Free" Then
                    DGV.Rows(i).HeaderCell.Value = (i + 1).ToString()
                End If
            Next

        End If


    End Sub

    ''' <summary>
    ''' Colours the current row header orange once editing starts, and sends each lookup column to
    ''' GET_MASTER with its master type; the sales and purchase tax columns both use "TAX", and the
    ''' Unit column is matched by its literal name.
    ''' </summary>
    Private Sub DGV_CellBeginEdit(sender As Object, e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles DGV.CellBeginEdit
        DGV.CurrentRow.HeaderCell.Style.BackColor = Color.Orange
        If DGV.Columns(e.ColumnIndex).Name = "BSTax" Then
            GET_MASTER(e.RowIndex, e.ColumnIndex, "TAX")


        ElseIf DGV.Columns(e.ColumnIndex).Name = "Unit" Then

            GET_MASTER(e.RowIndex, e.ColumnIndex, "UNIT")
        ElseIf DGV.Columns(e.ColumnIndex).Name = "BPTax" Then
            GET_MASTER(e.RowIndex, e.ColumnIndex, "TAX")


        ElseIf DGV.Columns(e.ColumnIndex).Name = "BSize" Then
            GET_MASTER(e.RowIndex, e.ColumnIndex, "SIZE")


        ElseIf DGV.Columns(e.ColumnIndex).Name = "BPattern" Then
            GET_MASTER(e.RowIndex, e.ColumnIndex, "PATTERN")


        ElseIf DGV.Columns(e.ColumnIndex).Name = "BStyle" Then
            GET_MASTER(e.RowIndex, e.ColumnIndex, "STYLE")


        ElseIf DGV.Columns(e.ColumnIndex).Name = "BColor" Then
            GET_MASTER(e.RowIndex, e.ColumnIndex, "COLOR")

        ElseIf DGV.Columns(e.ColumnIndex).Name = "BManufacturer" Then
            GET_MASTER(e.RowIndex, e.ColumnIndex, "MANUFACTURER")


        ElseIf DGV.Columns(e.ColumnIndex).Name = "BFREEPRODUCT" Then


            GET_MASTER(e.RowIndex, e.ColumnIndex, "PRODUCT")

        ElseIf "BFREEPRODUCTQTY" = DGV.Columns(e.ColumnIndex).Name Then

            ' A free quantity needs a free product: if the product Tag is DBNull or has the value
            ' 0, the cell is reset to 0. The edit is not cancelled; only the value is overwritten.
            If IsDBNull(DGV.Rows(e.RowIndex).Cells("BFREEPRODUCT").Tag) = True Then
                DGV.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = 0
                Exit Sub
            ElseIf Val(DGV.Rows(e.RowIndex).Cells("BFREEPRODUCT").Tag) = 0 Then
                DGV.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = 0
            End If
        End If
    End Sub

End Class
