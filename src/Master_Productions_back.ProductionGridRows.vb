' Fills rows of the PGrid production grid, either from a batch record or from a product's default
' price-list unit, and then recomputes each row's amount and the form's running total. Both fill
' methods keep database IDs in cell Tags and display text in cell Values. They also put the
' product's Batch flag in the row Tag, and when they succeed they finish by calling
' PGrid_RowSummations. That summation depends on the row Tag and the PUnitQty Tag set by the
' fillers, so those Tags must be set before it runs. Each fill call overwrites the shared DT
' field.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.DataRow
Imports System.Data.DataTable
Imports System.Data.SqlClient
Imports System.Math
Imports System.Linq
Partial Public Class Master_Productions_back
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Loads the batch whose ID matches BatchValue into row r. The qty argument seeds the quantity,
    ''' variance and unit-quantity cells, and L is the location ID used when stock is kept per
    ''' location. The outer Try swallows any error, so a failure midway can leave the row partly
    ''' filled.
    ''' </summary>
    Public Sub PGrid_Row_BatchAdd_Only(ByVal BatchValue As String, ByVal Indexfrom As String, ByVal r As Integer, Optional ByVal qty As Decimal = 0, Optional ByVal L As Integer = 0)
        Try
            If BatchValue = "" Then Exit Sub

            ' Only the first returned row is read. Every later lookup uses its Product and
            ' BatchID.
            DT = Get_Datatable("Select B.ID as BatchID,B.Product,P.Name,P.Parent,B.Package,B.BatchNO,B.Discount,B.MRP,B.SalesRate,B.SalesRate1,B.SalesRate2,B.SalesRate3,B.STax,B.PurchaseRate,B.Code,B.FreeProduct,(Select Name From Master_Product Where ID=B.FreeProduct) AS FreeProductName,IsNull((Select Name From Master_Size Where ID=B.Size),'') AS BSize,IsNull(B.BWeight,'') AS BWeight,IsNull((Select Name From Master_Style Where ID=B.Style),'') AS BStyle,IsNull((Select Name From Master_Color Where ID=B.Color),'') AS BColor,IsNull((Select Name From Master_Pattern Where ID=B.Pattern),'') AS BPattern,B.FreeProductQty,B.Quantity From Master_BatchList B Left Join Master_Product P On B.Product=P.ID Where B.ID Like  '" & Replace(BatchValue, "'", "''") & "' ")
            If DT.Rows.Count = 0 Then Exit Sub
            Dim h As Integer = 0

            ' For Kitting, r = 0 first clears the grid, and every call appends one row. The row
            ' written is still row r, so callers must pass the index of the row just added. For
            ' other callers, row r must already exist.
            If Indexfrom = "Kitting" Then
                If r = 0 Then PGrid.Rows.Clear()
                PGrid.Rows.Add()
            End If
            h = r

            PGrid.Rows(h).Cells("PProduct").Tag = DT.Rows(0).Item("Product")
            PGrid.CurrentCell = PGrid.Rows(h).Cells("PProduct")
            PGrid.Rows(h).Cells("PProduct").Value = DT.Rows(0).Item("Name")
            PGrid.Rows(h).Cells("PPackageName").Value = DT.Rows(0).Item("Package")
            PGrid.Rows(h).Cells("PBatchNO").Value = DT.Rows(0).Item("BatchNO")
            PGrid.Rows(h).Cells("PBatchNO").Tag = DT.Rows(0).Item("BatchID")
            ' The product's Batch value goes into the row Tag. PGrid_RowSummations treats a Tag of
            ' 1 as meaning that quantity is multiplied by units per pack.
            PGrid.Rows(h).Tag = SingleInteger("Select Batch From Master_Product Where ID='" & DT.Rows(0).Item("Product") & "'", False)
            ' Chooses the price-list entry with the smallest Qty, then the smallest Unit among
            ' those entries. For entries (Qty 12, Unit 3) and (Qty 1, Unit 5), MinQty is 1 and
            ' MinUnit is 5.
            Dim MinQty As Integer = SingleInteger("Select MIN(Qty) From  Master_Pricelist Where ProductName ='" & PGrid.Rows(h).Cells("PProduct").Tag & "'", False)
            Dim MinUnit As Integer = SingleInteger("Select MIN(Unit) From  Master_Pricelist Where ProductName ='" & PGrid.Rows(h).Cells("PProduct").Tag & "' And Qty='" & MinQty & "'", False)
            Dim Unit As String = SingleString("Select Name From Master_Unit Where ID ='" & MinUnit & "'")
            Dim PLID As Integer = SingleInteger("Select ID From  Master_Pricelist Where ProductName ='" & PGrid.Rows(h).Cells("PProduct").Tag & "' And Unit='" & MinUnit & "'", False)
            PGrid.Rows(h).Cells("PUnit").Tag = PLID
            PGrid.Rows(h).Cells("PUnit").Value = Unit
            ' The Tag keeps units per entry and the Value holds the total units. With MinQty 12
            ' and qty 2, the Value is 24 and the Tag is 12.
            PGrid.Rows(h).Cells("PUnitQty").Value = MinQty * qty
            PGrid.Rows(h).Cells("PUnitQty").Tag = MinQty

            Dim LocationID As String = ""
            Dim BatchQTY As Decimal = 0
            ' When LOCATION_WISE_STOCK_MAINTAIN is 1, location L is recorded and LocationID
            ' becomes a prefix for the stock query's Where clause.
            If LOCATION_WISE_STOCK_MAINTAIN = 1 Then
                PGrid.Rows(h).Cells(PLOCATION.Name).Tag = L
                PGrid.Rows(h).Cells(PLOCATION.Name).Value = SingleString("Select Name from Master_Location Where ID='" & L & "'")
                LocationID = " Location='" & PGrid.Rows(h).Cells(PLOCATION.Name).Tag & "' And "
            End If

            Try
                If LOCATION_WISE_STOCK_MAINTAIN = 1 Then
                    ' The balance is summed receipts minus summed issues in StockLedger for this
                    ' batch, and for this location when per-location stock is on. Otherwise it is
                    ' the batch's own Quantity column. On any failure, the cell is cleared.
                    BatchQTY = SingleDecimal("Select IsNull(Sum(Receipt),0)-IsNull(Sum(Issued),0) from StockLedger Where " & LocationID & " BatchNo='" & DT.Rows(0).Item("BatchID") & "' ")
                Else
                    BatchQTY = Val(DT.Rows(0).Item("Quantity"))
                End If
                PGrid.Rows(h).Cells(PBALANCEQTY.Name).Value = BatchQTY
            Catch ex As Exception
                PGrid.Rows(h).Cells(PBALANCEQTY.Name).Value = Nothing
            End Try

            Try
                ' The tiny multiplier lifts exact halves above the midpoint before banker's
                ' rounding. 2.345 would round to 2.34, but 2.3450000235 rounds to 2.35.
                Dim M As Decimal = (Val(DT.Rows(0).Item("MRP")) * 1.00000001)
                PGrid.Rows(h).Cells("PMRPRate").Value = Decimal.Round(M, 2)

            Catch ex As Exception

            End Try

            ' Quantity and variance both start at qty.
            PGrid.Rows(h).Cells(PQuantity.Name).Value = qty
            PGrid.Rows(h).Cells(PVariance.Name).Value = qty
            PGrid.Rows(h).Cells("PPurchaseRate").Value = DT.Rows(0).Item("PurchaseRate")
            Dim t As Decimal = (Val(DT.Rows(0).Item("SalesRate")) * 1.00000001)
            PGrid.Rows(h).Cells("PSalesRate").Value = Math.Round(t, 2)
            PGrid.Rows(h).Cells("PMFDDate").Value = SingleString("Select Comment2 From Master_BatchList where ID='" & DT.Rows(0).Item("BatchID") & "'")
            ' SalesIncluded is read from the batch's Comment1 column and the MFD date from
            ' Comment2. Val turns non-numeric text into 0. The expiry date below uses SQL Server
            ' style 103, which is dd/mm/yyyy.
            Dim SalesIncluded As Decimal = Val(SingleString("Select Comment1 From Master_BatchList where ID='" & DT.Rows(0).Item("BatchID") & "'")) * 1.0000001
            PGrid.Rows(h).Cells("PSalesIncluded").Value = Math.Round(SalesIncluded, 2)
            PGrid.Rows(h).Cells("PExpiryDate").Value = SingleString("Select Convert(Nvarchar(20),Expirydate,103) From Master_BatchList where ID='" & DT.Rows(0).Item("BatchID") & "'")
            PGrid.Rows(h).Cells("PDescription").Value = SingleString("Select BDescription From Master_BatchList where ID='" & DT.Rows(0).Item("BatchID") & "'")

            Try
                PGrid.Rows(h).Cells("BWeight").Value = DT.Rows(0).Item("BWeight")
            Catch ex As Exception

            End Try
            ' Recomputes this row's net amount and the form total.
            PGrid_RowSummations(h)
        Catch ex As Exception

        End Try
    End Sub

#Region "new barcode"

    Public Sub PGrid_Row_Product_Only(ByVal I As Integer, Optional ByVal Indexfrom As String = "", Optional ByVal ProductID As String = "")

        Try
            Dim PLID As Integer
            DT = Get_Datatable("Select ID as Product,Name,Parent,Package ,IsNull(InclRate,0) As InclRate ,IsNull(Weightscale,0) As Weightscale,DiscountRate,MRP,SalesRate ,Tax,PurchaseRate ,0 as Code,IsNull((Select Freeproductqty from Master_PriceList Where ID=MP.DefaultUnit),0) As Freeproductqty,Description from Master_Product mp Where ID='" & Replace(ProductID, "'", "''") & "' ")
            If DT.Rows.Count = 0 Then
                Exit Sub
            End If


            Try

            Catch ex As Exception

            End Try


            PGrid.Rows(I).Cells("PProduct").Tag = DT.Rows(0).Item("Product")
            PGrid.CurrentCell = PGrid.Rows(I).Cells("pProduct")
            PGrid.Rows(I).Cells("PProduct").Value = DT.Rows(0).Item("Name")
            PGrid.Rows(I).Cells("PPackageName").Value = DT.Rows(0).Item("Package")
            PGrid.Rows(I).Tag = SingleInteger("Select  Batch From Master_Product Where ID='" & DT.Rows(0).Item("Product") & "'", False)
            ' A Batch flag of 0 marks the row as non-batch, shown with the batch number BASE.
            If PGrid.Rows(I).Tag = 0 Then
                PGrid.Rows(I).Cells("PBatchNO").Value = "BASE"
            End If
            ' Units per pack come from the Qty of the product's default price-list entry.
            PGrid.Rows(I).Cells("PUnitQty").Tag = SingleDouble("Select Qty from  Master_Pricelist Where  ID=( Select DefaultUnit from Master_Product Where ID ='" & DT.Rows(0).Item("Product") & "')")
            PGrid.Rows(I).Cells("PQuantity").Value = 0
            Try
                PGrid.Rows(I).Cells("PCompany").Tag = SingleString("Select Company From Master_Product where ID='" & DT.Rows(0).Item("Product") & "'")
                PGrid.Rows(I).Cells("PCompany").Value = SingleString("Select Name From Master_Company where ID='" & Val(PGrid.Rows(I).Cells("PCompany").Tag) & "'")
            Catch ex As Exception

            End Try

            ' Quantity is 0 here, so this gives 0 until the user enters a quantity.
            PGrid.Rows(I).Cells("PUnitQty").Value = PGrid.Rows(I).Cells("PQuantity").Value * PGrid.Rows(I).Cells("PUnitQty").Tag
            ' Picks the price-list entry in order: the product's default unit, else its entry with
            ' Qty 1, else its lowest ID. Each fallback runs only when the previous step gave 0.
            PLID = SingleInteger("Select DefaultUnit from Master_Product Where ID ='" & DT.Rows(0).Item("Product") & "'", False)
            If PLID = 0 Then PLID = SingleInteger("Select ID From Master_Pricelist where ProductName='" & DT.Rows(0).Item("Product") & "' And Qty=1", False)
            If PLID = 0 Then PLID = SingleInteger("Select Min(ID) From Master_Pricelist where ProductName='" & DT.Rows(0).Item("Product") & "'", False)

            Dim DT1 As New System.Data.DataTable

            PGrid.Rows(I).Cells("PUnit").Value = SingleString("Select (Select NAME From Master_Unit Where ID=P.Unit) from  Master_Pricelist P Where  ID=" & PLID)
            PGrid.Rows(I).Cells("PUnit").Tag = PLID

            DT1 = Get_Datatable("Select IsNull(SalesRate,0) As SalesRate,IsNull(SalesRate1,0) as SalesRate1,IsNull(SalesRate2,0) As SalesRate2,IsNull(SalesRate3,0) As SalesRate3,IsNull(PurchaseRate,0) As PurchaseRate,IsNull(MRPRate,0) AS MRPRate,IsNull(DiscountRate,0) AS DiscountRate,IsNull(Freeproduct,0) AS Freeproduct,IsNull(Freeproductqty,0) AS Freeproductqty  From Master_PriceList Where ID='" & PLID & "'")
            ' Every pass reads row 0, so the rates come from that single price-list entry. If the
            ' table has no rows, the rate cells keep their old values.
            For RowIndex As Integer = 0 To DT1.Rows.Count - 1

                PGrid.Rows(I).Cells("PSalesRate").Value = Decimal.Round(CDec(Val(DT1.Rows(0).Item("SalesRate"))), 2)
                PGrid.Rows(I).Cells("PMRPRate").Value = Decimal.Round(CDec(Val(DT1.Rows(0).Item("MRPRate"))), 2)
                PGrid.Rows(I).Cells("PPurchaseRate").Value = Decimal.Round(CDec(Val(DT1.Rows(0).Item("PurchaseRate"))), 2)
            Next
            PGrid_RowSummations(PGrid.Rows(I).Index)

        Catch ex As Exception

        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Sets row RN's net amount to purchase rate times quantity, then sums PNetAmount over every
    ''' row into ProAmount.
    ''' </summary>
    Public Sub PGrid_RowSummations(ByVal RN As Integer, Optional ByVal Sender As String = "")

        Dim TAX, SDiscount, NetAmount, NetTotal, UnitQty, InclRate As Decimal
        NetTotal = 0 : InclRate = 0 : SDiscount = 0 : UnitQty = 0 : NetAmount = 0 : TAX = 0
        Dim TR, TC As Decimal : TR = 0 : TC = 0
        Dim QTY As Decimal = 0

        Try
            PGrid.Rows(RN).Cells("PUnitQty").Value = Val(PGrid.Rows(RN).Cells("PQuantity").Value) * Val(PGrid.Rows(RN).Cells("PUnitQty").Tag)

            NetAmount = Val(PGrid.Rows(RN).Cells("PPurchaserate").Value)
            ' A missing or zero units-per-pack Tag is treated as 1 and the unit quantity is
            ' recomputed. For example, quantity 3 with Tag 0 gives a Tag of 1 and PUnitQty 3.
            If Val(PGrid.Rows(RN).Cells("PUnitQty").Tag) = 0 Then
                PGrid.Rows(RN).Cells("PUnitQty").Tag = 1
            End If
            PGrid.Rows(RN).Cells("PUnitQty").Value = Val(PGrid.Rows(RN).Cells("PQuantity").Value) * Val(PGrid.Rows(RN).Cells("PUnitQty").Tag)

            UnitQty = Val(PGrid.Rows(RN).Cells("PUnitQty").Value)
            ' Rows with Tag 1 are priced on total units, and other rows on quantity. With quantity
            ' 2, Tag 12 and rate 5, a Tag-1 row gives 24 × 5 = 120, while any other row gives 2 ×
            ' 5 = 10.
            If PGrid.Rows(RN).Tag = 1 Then
                QTY = Val(PGrid.Rows(RN).Cells("PUnitQty").Value)
            Else
                QTY = Val(PGrid.Rows(RN).Cells("PQuantity").Value)
            End If

            NetTotal = QTY * NetAmount

            PGrid.Rows(RN).Cells("PNetAmount").Value = NetTotal
        Catch EX As Exception

        Finally
            ' The Finally block runs even when the row step fails, so ProAmount is always
            ' re-summed across all rows. Blank or non-numeric cells count as 0 through Val.
            NetTotal = 0
            For RW As Integer = 0 To PGrid.Rows.Count - 1
                NetTotal = NetTotal + Val(PGrid.Rows(RW).Cells("PNetAmount").Value)
            Next
            ProAmount.Text = NetTotal
        End Try
    End Sub

End Class
