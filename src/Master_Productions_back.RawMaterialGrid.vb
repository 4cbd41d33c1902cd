' The form's keys, load and first show, and the raw material (RGrid) line routines: batch search, product and
' batch lines, clearing, cell entry and sums.
Partial Public Class Master_Productions_back

    Private Sub Master_Manufacture_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Only Ctrl combinations are handled. Any other key, or Ctrl with a letter not listed
        ' below, leaves this handler without doing anything.
        If Not My.Computer.Keyboard.CtrlKeyDown Then Exit Sub
        Select Case e.KeyCode
            Case Keys.S : BTNSave_Click(sender, e)
            Case Keys.T : TDate_Click(sender, e)
            Case Keys.P : BTNPrint_Click(sender, e)
            Case Keys.H : BTNSearch_Click(sender, e)
            Case Keys.D : BTNDelete_Click(sender, e)
            Case Keys.E : BTNEdit_Click(sender, e)
            Case Keys.N : BTNNew_Click(sender, e)
        End Select
    End Sub

    Private Sub Master_Manufacture_II_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TEMPLATE()
    End Sub

    ''' <summary>
    ''' Row adding is switched on for both grids before BTNNew_Click runs, and Loaddata runs after
    ''' it, so a voucher named in the shared G_VNo is loaded over a cleared form.
    ''' </summary>
    Private Sub MASTER_DAYBOOK_ENTRY_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        RGrid.AllowUserToAddRows = True
        PGrid.AllowUserToAddRows = True
        BTNNew_Click(sender, e)
        If G_VNo <> "" Then Loaddata(G_VNo)
        ' G_VNo is emptied whether it was used or not, so a later showing starts blank unless a
        ' caller sets it again.
        G_VNo = ""
    End Sub

    ''' <summary>
    ''' Returns True only when the user picks a batch that still exists in Master_BatchList and that
    ''' batch has been written into RGrid row r with quantity 0 and location 0. A product with no
    ''' batches, a cancelled dialog, an unknown batch ID or an error inside the Try gives False.
    ''' </summary>
    Function rBATCHSEARCH(ByVal AccessDesc As String, ByVal ProductID As Integer, ByVal Indexfrom As String, r As Integer) As Boolean
        Dim ADV_BATCH As New MASTER_BATCH
        ADV_BATCH.AccessibleDescription = AccessDesc
        ADV_BATCH.GridName = "MASTERBATCH_PURCHASE"
        ADV_BATCH.Tag = ProductID
        ADV_BATCH.Autobatch_Assign = True
        ADV_BATCH.AccessibleName = SingleString("SELECT NAME FROM MASTER_PRODUCT WHERE ID='" & ProductID & "'")
        If SingleInteger("Select Count(*) From Master_BatchList Where Product='" & ProductID & "'", False) = 0 Then Return False
        Try
            If ADV_BATCH.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' BATCHTXT.Tag holds the picked batch ID, and it is checked against
                ' Master_BatchList before any cell is touched.
                If SingleInteger("Select Count(*) From Master_BatchList Where ID='" & ADV_BATCH.BATCHTXT.Tag & "'", False) = 0 Then Return False
                RGrid_Row_BatchAdd_Only(ADV_BATCH.BATCHTXT.Tag, Indexfrom, r, 0, 0)
                If Indexfrom = "Grid" Then RGrid.Focus()
                Return True
            End If
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Sub rGrid_Row_Product_Only(ByVal I As Integer, Optional ByVal Indexfrom As String = "", Optional ByVal ProductID As String = "", Optional ByVal Sender As String = "")

        Try
            Dim PLID As Integer
            DT = Get_Datatable("Select ID as Product,Name,Parent,Package ,IsNull(InclRate,0) As InclRate ,IsNull(Weightscale,0) As Weightscale,DiscountRate,MRP,SalesRate ,Tax,PurchaseRate ,0 as Code,IsNull((Select Freeproductqty from Master_PriceList Where ID=MP.DefaultUnit),0) As Freeproductqty,Description from Master_Product mp Where ID='" & Replace(ProductID, "'", "''") & "' ")
            If DT.Rows.Count = 0 Then
                Exit Sub
            End If


            Try

            Catch ex As Exception

            End Try


            RGrid.Rows(I).Cells("RProduct").Tag = DT.Rows(0).Item("Product")
            RGrid.CurrentCell = RGrid.Rows(I).Cells("RProduct")
            RGrid.Rows(I).Cells("RProduct").Value = DT.Rows(0).Item("Name")
            RGrid.Rows(I).Cells("RPACKAGE").Value = DT.Rows(0).Item("Package")
            ' The product's Batch flag goes into the row Tag, as in RGrid_Row_BatchAdd_Only. A
            ' product with a flag of 0 gets the batch number BASE.
            RGrid.Rows(I).Tag = CInt(Sql_Decimal("Select Batch From Master_Product Where ID=@P0", DT.Rows(0).Item("Product")))
            If RGrid.Rows(I).Tag = 0 Then
                RGrid.Rows(I).Cells("RBatchNO").Value = "BASE"
            End If
            ' This Tag is the default unit's quantity, the multiplier RGrid_RowSummations applies
            ' to the entered quantity.
            RGrid.Rows(I).Cells("RUnitQty").Tag = CDbl(Sql_Decimal("Select Qty from Master_Pricelist Where ID=(Select DefaultUnit from Master_Product Where ID=@P0)", DT.Rows(0).Item("Product")))
            RGrid.Rows(I).Cells("RQuantity").Value = 0
            Try
                ' If a company lookup fails here, the company cells stay as they are and the fill
                ' goes on.
                RGrid.Rows(I).Cells("RCompany").Tag = Sql_String("Select Company From Master_Product where ID=@P0", DT.Rows(0).Item("Product"))
                RGrid.Rows(I).Cells("RCompany").Value = Sql_String("Select Name From Master_Company where ID=@P0", Val(RGrid.Rows(I).Cells("RCompany").Tag))
            Catch ex As Exception

            End Try

            RGrid.Rows(I).Cells("RUnitQty").Value = RGrid.Rows(I).Cells("RQuantity").Value * RGrid.Rows(I).Cells("RUnitQty").Tag
            ' The price list entry is chosen in three steps: DefaultUnit, else the entry with Qty
            ' 1, else the lowest ID. For example, when the DefaultUnit lookup gives 0 and the
            ' entries are 7 (Qty 12) and 9 (Qty 1), entry 9 is used.
            PLID = SingleInteger("Select DefaultUnit from Master_Product Where ID ='" & DT.Rows(0).Item("Product") & "'", False)
            If PLID = 0 Then PLID = SingleInteger("Select ID From Master_Pricelist where ProductName='" & DT.Rows(0).Item("Product") & "' And Qty=1", False)
            If PLID = 0 Then PLID = SingleInteger("Select Min(ID) From Master_Pricelist where ProductName='" & DT.Rows(0).Item("Product") & "'", False)

            Dim DT1 As New System.Data.DataTable

            RGrid.Rows(I).Cells("RUnit").Value = Sql_String("Select (Select NAME From Master_Unit Where ID=P.Unit) from Master_Pricelist P Where ID=@P0", PLID)
            RGrid.Rows(I).Cells("RUnit").Tag = PLID

            DT1 = Get_Datatable("Select IsNull(SalesRate,0) As SalesRate,IsNull(SalesRate1,0) as SalesRate1,IsNull(SalesRate2,0) As SalesRate2,IsNull(SalesRate3,0) As SalesRate3,IsNull(PurchaseRate,0) As PurchaseRate,IsNull(MRPRate,0) AS MRPRate,IsNull(DiscountRate,0) AS DiscountRate,IsNull(Freeproduct,0) AS Freeproduct,IsNull(Freeproductqty,0) AS Freeproductqty  From Master_PriceList Where ID='" & PLID & "'")
            ' Rates come from the first row only, however many rows come back. With no rows, the
            ' rate cells keep their earlier values.
            For RowIndex As Integer = 0 To DT1.Rows.Count - 1

                RGrid.Rows(I).Cells("RSalesRate").Value = Decimal.Round(CDec(Val(DT1.Rows(0).Item("SalesRate"))), 2)
                RGrid.Rows(I).Cells("RPurchaseRate").Value = Decimal.Round(CDec(Val(DT1.Rows(0).Item("PurchaseRate"))), 2)
            Next
            RGrid_RowSummations(RGrid.Rows(I).Index)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Writes batch BatchValue into row r with quantity qty and, when stock is kept by location,
    ''' location L. An empty value or an unknown batch changes nothing. An error leaves the row as
    ''' far as it was filled, with no message.
    ''' </summary>
    Public Sub RGrid_Row_BatchAdd_Only(ByVal BatchValue As String, ByVal Indexfrom As String, ByVal r As Integer, Optional ByVal qty As Decimal = 0, Optional ByVal L As Integer = 0)
        Try
            If BatchValue = "" Then Exit Sub

            DT = Get_Datatable("Select B.ID as BatchID,B.Product,P.Name,P.Parent,B.Package,B.BatchNO,B.Discount,B.MRP,B.SalesRate,B.SalesRate1,B.SalesRate2,B.SalesRate3,B.STax,B.PurchaseRate,B.Code,B.FreeProduct,(Select Name From Master_Product Where ID=B.FreeProduct) AS FreeProductName,IsNull((Select Name From Master_Size Where ID=B.Size),'') AS BSize,IsNull(B.BWeight,'') AS BWeight,IsNull((Select Name From Master_Style Where ID=B.Style),'') AS BStyle,IsNull((Select Name From Master_Color Where ID=B.Color),'') AS BColor,IsNull((Select Name From Master_Pattern Where ID=B.Pattern),'') AS BPattern,B.FreeProductQty,B.Quantity From Master_BatchList B Left Join Master_Product P On B.Product=P.ID Where B.ID Like  '" & Replace(BatchValue, "'", "''") & "' ")
            If DT.Rows.Count = 0 Then Exit Sub
            Dim h As Integer = 0

            ' For kitting, r = 0 empties the grid first and each call adds one row. The cells
            ' written are still those of row r, so row r has to exist by then.
            If Indexfrom = "Kitting" Then
                If r = 0 Then RGrid.Rows.Clear()
                RGrid.Rows.Add()
            End If
            h = r

            RGrid.Rows(h).Cells("RProduct").Tag = DT.Rows(0).Item("Product")
            RGrid.CurrentCell = RGrid.Rows(h).Cells("RProduct")
            RGrid.Rows(h).Cells("RProduct").Value = DT.Rows(0).Item("Name")
            RGrid.Rows(h).Cells("RPACKAGE").Value = DT.Rows(0).Item("Package")
            RGrid.Rows(h).Cells("RBatchNO").Value = DT.Rows(0).Item("BatchNO")
            RGrid.Rows(h).Cells("RBatchNO").Tag = DT.Rows(0).Item("BatchID")
            ' The row Tag keeps the product's Batch flag. RGrid_RowSummations treats a Tag of 1 as
            ' "price on unit quantity".
            RGrid.Rows(h).Tag = CInt(Sql_Decimal("Select Batch From Master_Product Where ID=@P0", DT.Rows(0).Item("Product")))
            ' The unit used is the entry with the smallest Qty, and among those the smallest Unit
            ' ID. For example, (Qty 1, Unit 4), (Qty 1, Unit 2) and (Qty 12, Unit 5) give Qty 1
            ' and Unit 2.
            Dim MinQty As Integer = CInt(Sql_Decimal("Select MIN(Qty) From Master_Pricelist Where ProductName=@P0", RGrid.Rows(h).Cells("RProduct").Tag))
            Dim MinUnit As Integer = CInt(Sql_Decimal("Select MIN(Unit) From Master_Pricelist Where ProductName=@P0 And Qty=@P1", RGrid.Rows(h).Cells("RProduct").Tag, MinQty))
            Dim Unit As String = SingleString("Select Name From Master_Unit Where ID ='" & MinUnit & "'")
            Dim PLID As Integer = CInt(Sql_Decimal("Select ID From Master_Pricelist Where ProductName=@P0 And Unit=@P1", RGrid.Rows(h).Cells("RProduct").Tag, MinUnit))
            RGrid.Rows(h).Cells("RUnit").Tag = PLID
            RGrid.Rows(h).Cells("RUnit").Value = Unit
            ' For example, MinQty 12 and qty 3 give a unit quantity of 36. The Tag keeps 12 so
            ' RGrid_RowSummations can recompute it when the quantity changes.
            RGrid.Rows(h).Cells("RUnitQty").Value = MinQty * qty
            RGrid.Rows(h).Cells("RUnitQty").Tag = MinQty

            Dim LocationID As String = ""
            Dim BatchQTY As Decimal = 0
            ' With location-wise stock, the location cell is filled from L, and the balance query
            ' gains a Location=@P1 condition bound to that cell's Tag.
            If LOCATION_WISE_STOCK_MAINTAIN = 1 Then
                RGrid.Rows(h).Cells(RLOCATION.Name).Tag = L
                RGrid.Rows(h).Cells(RLOCATION.Name).Value = Sql_String("Select Name from Master_Location Where ID=@P0", L)
                LocationID = " Location=@P1 And "
            End If

            Try
                If LOCATION_WISE_STOCK_MAINTAIN = 1 Then
                    ' The balance is the batch's receipts less its issues, so 50 received and 20
                    ' issued give 30. Without location-wise stock it is the batch's stored
                    ' Quantity. An error leaves the cell unset.
                    BatchQTY = Sql_Decimal("Select IsNull(Sum(Receipt),0)-IsNull(Sum(Issued),0) from StockLedger Where " & LocationID & " BatchNo=@P0", DT.Rows(0).Item("BatchID"), RGrid.Rows(h).Cells(RLOCATION.Name).Tag)
                Else
                    BatchQTY = Val(DT.Rows(0).Item("Quantity"))
                End If
                RGrid.Rows(h).Cells(RBALANCEQTY.Name).Value = BatchQTY
            Catch ex As Exception

            End Try

            RGrid.Rows(h).Cells(RQuantity.Name).Value = qty
            RGrid.Rows(h).Cells("RPurchaseRate").Value = DT.Rows(0).Item("PurchaseRate")
            ' The factor lifts exact halves before Math.Round, which on a Decimal rounds halves to
            ' even. For example, 2.345 becomes about 2.34500002 and rounds to 2.35, where 2.345
            ' alone would round to 2.34.
            Dim t As Decimal = (Val(DT.Rows(0).Item("SalesRate")) * 1.00000001)
            RGrid.Rows(h).Cells("RSalesRate").Value = Math.Round(t, 2)
            RGrid.Rows(h).Cells("RDESCRIPTION").Value = Sql_String("Select BDescription From Master_BatchList where ID=@P0", DT.Rows(0).Item("BatchID"))

            RGrid_RowSummations(h)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Resets the batch-derived cells of row RN while the product stays. The BASE test reads the
    ''' Batch flag from the Tag of RGrid.CurrentRow.
    ''' </summary>
    Public Sub RGrid_Row_Clear(RN As Integer)
        RGrid.Rows(RN).Cells("RBatchNO").Value = ""
        If RGrid.CurrentRow.Tag = 0 Then RGrid.Rows(RN).Cells("RBatchNO").Value = "BASE"
        RGrid.Rows(RN).Cells("RQuantity").Value = 0
        RGrid.Rows(RN).Cells("RUnitQty").Value = 0
        RGrid.Rows(RN).Cells("RUnitQty").Tag = 0
        RGrid.Rows(RN).Cells("RUnit").Value = ""
        ' Val reads this empty Tag as 0 in RGrid_RowSummations, which then sets it to 1.
        RGrid.Rows(RN).Cells("RUnit").Tag = ""
        RGrid.Rows(RN).Cells("RSalesRate").Value = ""
        RGrid.Rows(RN).Cells("RPurchaseRate").Value = 0
        RGrid.Rows(RN).Cells("RNetAmount").Value = 0
    End Sub

    ''' <summary>
    ''' Moves the Goldenrod highlight to the current cell. OPRIndex and OPCIndex keep the last
    ''' highlighted cell between calls, and that cell's colour is restored before the new position
    ''' is stored. The row count check skips the restore when that row is gone. Errors, such as
    ''' having no current cell, are ignored.
    ''' </summary>
    Public Sub RGridcellenter()

        Try
            If RGrid.Rows.Count > OPRIndex Then
                RGrid.Rows(OPRIndex).Cells(OPCIndex).Style.SelectionBackColor = RGrid.CurrentRow.DefaultCellStyle.SelectionBackColor
            End If
            RGrid.CurrentCell.Style.SelectionBackColor = Color.Goldenrod
            OPCIndex = RGrid.CurrentCell.ColumnIndex
            OPRIndex = RGrid.CurrentCell.RowIndex

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Recomputes row RN, then totals rNetAmount over every row into RawAmount, even if the row
    ''' step fails. With a row Tag of 1, quantity 3, a unit Tag of 12 and rate 5, the unit quantity
    ''' is 36 and the net amount is 180. With any other Tag, the net amount is 3 × 5 = 15.
    ''' </summary>
    Public Sub RGrid_RowSummations(RN As Integer, Optional ByVal Sender As String = "")
        Dim RUnitQty As Decimal = 0, RQuantity As Decimal = 0
        Dim RNetAmount, Rpurchaserate As Decimal
        Try
            RGrid.Rows(RN).Cells("rUnitQty").Value = Val(RGrid.Rows(RN).Cells("rQuantity").Value) * Val(RGrid.Rows(RN).Cells("rUnitQty").Tag)
            Rpurchaserate = Val(RGrid.Rows(RN).Cells("rPurchaserate").Value)
            ' A zero or missing multiplier becomes 1 and the unit quantity is computed again, so
            ' quantity 3 with no unit Tag gives 3, not 0.
            If Val(RGrid.Rows(RN).Cells("RUnitQty").Tag) = 0 Then RGrid.Rows(RN).Cells("RUnitQty").Tag = 1
            RGrid.Rows(RN).Cells("rUnitQty").Value = Val(RGrid.Rows(RN).Cells("rQuantity").Value) * Val(RGrid.Rows(RN).Cells("rUnitQty").Tag)
            RUnitQty = Val(RGrid.Rows(RN).Cells("rUnitQty").Value)
            If RGrid.Rows(RN).Tag = 1 Then
                RQuantity = Val(RGrid.Rows(RN).Cells("rUnitQty").Value)
            Else
                RQuantity = Val(RGrid.Rows(RN).Cells("rQuantity").Value)
            End If
            RNetAmount = RQuantity * Rpurchaserate
            RGrid.Rows(RN).Cells("rNetAmount").Value = RNetAmount

        Catch ex As Exception

        Finally
            RNetAmount = 0
            For I As Integer = 0 To RGrid.Rows.Count - 1
                RNetAmount += Val(RGrid.Rows(I).Cells("rNetAmount").Value)
            Next
            RawAmount.Text = RNetAmount
        End Try
    End Sub

End Class
