' Lets the user move one batch, the current row of the DGV grid, from its product to another
' product, or stop sales of that batch. The row's Tag holds the batch's Master_BatchList ID, and
' LID.Text holds the product it belongs to now. Moving a batch first gathers the batch's quantity
' for each stock kind from the grid row and the database. For each kind it then subtracts the
' quantity from the old product's Master_Product total, adds it to the new product's total, and
' points that kind's body lines for the batch at the new product and its price-list unit. The
' Changeproduct flag becomes True only on the path that issues every update, and the form then
' closes with OK.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports System.Data.SqlClient

Partial Public Class MASTER_BATCH1
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Clearing Changeproduct first means an early exit or an exception leaves it False, so the
    ''' caller sees no change.
    ''' </summary>
    Private Sub BTN_Changeproduct_Click(sender As Object, e As EventArgs) Handles BTN_Changeproduct.Click
        Try
            Changeproduct = False
            ' Everything depends on this general option being 1; with any other value the click
            ' does nothing.
            If MAINFORM.GENERAL_OPTIONS_1.Item("ALLOW_CHANGE_BATCH_PRODUCT") = 1 Then

                ' A batch numbered TEMPBATCH, in any letter case, cannot be moved.
                If DGV.CurrentRow.Cells("BatchNo").Value.ToString.ToUpper = "TEMPBATCH" Then Exit Sub
                ' Val gives 0 for empty or non-numeric text, so a blank label yields product ID 0.
                Dim Productid As Integer = Val(LID.Text)
                Dim NewProduct As String = ""
                Dim R
                ' The dialog, tagged PRODUCT, leaves the chosen product name in SEARCHTXT; the
                ' name is read even on cancel, but the result check below then discards it.
                Using Dlg As New SEARCHDIALOG
                    With Dlg
                        .Tag = "PRODUCT"
                        R = .ShowDialog
                        NewProduct = .SEARCHTXT.Text
                    End With
                End Using
                If R <> Windows.Forms.DialogResult.OK Then Exit Sub

                Dim NewProductid
                ' The chosen name becomes a product ID, and the move is abandoned when that
                ' product's Batch column reads 0, so only products with a nonzero Batch value can
                ' receive the batch.
                NewProductid = Get_TableID("Master_Product", "Name", NewProduct)
                Dim C As Integer = SingleInteger("Select Batch From Master_Product Where ID='" & NewProductid & "'", False)
                If C = 0 Then Exit Sub

                ' Picking the product the batch already has ends the click without a prompt or any
                ' update.
                If NewProductid <> Productid Then
                    If MsgBox("Confirm To Change " & DGV.CurrentRow.Cells("BatchNo").Value & " ; " & LProduct.Text & "  To " & NewProduct & " ?",
                              MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        Dim Val_Openingstock As Decimal = 0
                        Dim Val_Purchase As Decimal = 0
                        Dim Val_Purchasereturn As Decimal = 0
                        Dim Val_Sales As Decimal = 0
                        Dim Val_Salesreturn As Decimal = 0
                        Dim Val_InternalConsumption As Decimal = 0
                        Dim Val_ProductionIssued As Decimal = 0
                        Dim Val_ProductionReceipt As Decimal = 0
                        Dim Val_Damaged As Decimal = 0
                        Dim Val_Shortages As Decimal = 0
                        Dim Val_Excess As Decimal = 0
                        Dim Val_PhysicalStock As Decimal = 0

                        ' These five quantities come from the grid row's cells as last loaded, not
                        ' from a new query.
                        Val_Sales = Val(DGV.CurrentRow.Cells(BSales.Name).Value)
                        Val_Salesreturn = Val(DGV.CurrentRow.Cells(BSalesreturn.Name).Value)
                        Val_Purchase = Val(DGV.CurrentRow.Cells(BPurchase.Name).Value)
                        Val_Purchasereturn = Val(DGV.CurrentRow.Cells(BPurchasereturn.Name).Value)
                        Val_Openingstock = Val(DGV.CurrentRow.Cells(BOpeningstock.Name).Value)
                        ' Physical stock is the batch's own (Master_BatchList); production receipt,
                        ' issue and damage are summed from this batch's lines. The other three are
                        ' kept per product only (their lines hold no quantity) and come from the old
                        ' product's Master_Product row.
                        Val_PhysicalStock = Sql_Decimal("select Physicalstock  from Master_BatchList Where ID=@P0", Val(DGV.CurrentRow.Tag))
                        ' Production receipt and issue are sums over this batch's lines still
                        ' filed under the old product, and IsNull turns "no lines" into 0; for
                        ' example, receipt lines of 5 and 3 units give 8.
                        Val_ProductionReceipt = Sql_Decimal("select IsNull(Sum(UnitQty),0)  from Production_Body Where Product=@P0 And BatchNo=@P1", Productid, Val(DGV.CurrentRow.Tag))
                        Val_ProductionIssued = Sql_Decimal("select IsNull(Sum(UnitQty),0)  from Rawmaterial_Body Where Product=@P0 And BatchNo=@P1", Productid, Val(DGV.CurrentRow.Tag))
                        Val_InternalConsumption = SingleDecimal("select InternalConsumption  from Master_Product Where ID='" & Productid & "'")
                        Val_Shortages = SingleDecimal("select Shortages  from Master_Product Where ID='" & Productid & "'")
                        Val_Excess = SingleDecimal("select Excess  from Master_Product Where ID='" & Productid & "'")
                        ' Damaged adds the free quantity to the unit quantity: lines with UnitQty
                        ' 4 and 2 and FreeProductQty 1 give 6 + 1 = 7.
                        Val_Damaged = Sql_Decimal("select IsNull(Sum(UnitQty),0)+IsNull(Sum(FreeProductQty),0)  from Damaged_Body Where Product=@P0 And BatchNo=@P1", Productid, Val(DGV.CurrentRow.Tag))

                        Dim Unit As String

                        ' The new unit is the Master_Pricelist ID whose Productname holds the new
                        ' product ID. When none is found the lookup gives 0, and the literal NULL
                        ' is written into the SQL, so the moved lines' Unit is cleared rather than
                        ' set to 0.
                        Unit = SingleInteger("select ID from Master_Pricelist  Where Productname='" & NewProductid & "'", False)
                        If Val(Unit) = 0 Then
                            Unit = "NULL"
                        End If

                        Dim BatchAutoID As Integer = Val(DGV.CurrentRow.Tag)

                        ' The batch row is repointed first, and then each stock kind follows the
                        ' same three steps: subtract from the old product's total, add to the new
                        ' product's total, move the body lines. IsNull treats a missing total as
                        ' 0. For example, old Sales 100, new Sales 20 and batch sales 30 leave 70
                        ' and 50. Body lines are matched on the old product and this batch, so the
                        ' batch's lines under any other product stay as they are.
                        Cmd_Execute("Update Master_BatchList Set Product='" & NewProductid & "'  Where ID='" & BatchAutoID & "'")
                        'PhysicalStock
                        Cmd_Execute("Update Master_Product Set Physicalstock=IsNull(Physicalstock,0)-" & Val_PhysicalStock & " Where ID='" & Productid & "'")
                        Cmd_Execute("Update Master_Product Set Physicalstock=IsNull(Physicalstock,0)+" & Val_PhysicalStock & " Where ID='" & NewProductid & "'")
                        Cmd_Execute("Update Physicalstock_Body Set Product='" & NewProductid & "',Unit=" & Unit & " Where Product='" & Productid & "' And BatchNo='" & BatchAutoID & "'")
                        'Openingstock
                        Cmd_Execute("Update Master_Product Set Openingstock=IsNull(Openingstock,0)-" & Val_Openingstock & " Where ID='" & Productid & "'")
                        Cmd_Execute("Update Master_Product Set Openingstock=IsNull(Openingstock,0)+" & Val_Openingstock & " Where ID='" & NewProductid & "'")
                        Cmd_Execute("Update Openingstock_Body Set Product='" & NewProductid & "',Unit=" & Unit & " Where Product='" & Productid & "'  And BatchNo='" & BatchAutoID & "'")
                        'Sales
                        Cmd_Execute("Update Master_Product Set Sales=IsNull(Sales,0)-" & Val_Sales & " Where ID='" & Productid & "'")
                        Cmd_Execute("Update Master_Product Set Sales=IsNull(Sales,0)+" & Val_Sales & " Where ID='" & NewProductid & "'")
                        Cmd_Execute("Update Sales_Body Set Product='" & NewProductid & "',Unit=" & Unit & " Where Product='" & Productid & "'  And BatchNo='" & BatchAutoID & "'")
                        'Salesreturn
                        Cmd_Execute("Update Master_Product Set Salesreturn=IsNull(Salesreturn,0)-" & Val_Salesreturn & " Where ID='" & Productid & "'")
                        Cmd_Execute("Update Master_Product Set Salesreturn=IsNull(Salesreturn,0)+" & Val_Salesreturn & " Where ID='" & NewProductid & "'")
                        Cmd_Execute("Update Salesreturn_Body Set Product='" & NewProductid & "',Unit=" & Unit & " Where Product='" & Productid & "'  And BatchNo='" & BatchAutoID & "'")

                        'Purchase
                        Cmd_Execute("Update Master_Product Set Purchase=IsNull(Purchase,0)-" & Val_Purchase & " Where ID='" & Productid & "'")
                        Cmd_Execute("Update Master_Product Set Purchase=IsNull(Purchase,0)+" & Val_Purchase & " Where ID='" & NewProductid & "'")
                        Cmd_Execute("Update Purchase_Body Set Product='" & NewProductid & "',Unit=" & Unit & " Where Product='" & Productid & "'  And BatchNo='" & BatchAutoID & "'")
                        'Purchasereturn
                        Cmd_Execute("Update Master_Product Set Purchasereturn=IsNull(Purchasereturn,0)-" & Val_Purchasereturn & " Where ID='" & Productid & "'")
                        Cmd_Execute("Update Master_Product Set Purchasereturn=IsNull(Purchasereturn,0)+" & Val_Purchasereturn & " Where ID='" & NewProductid & "'")
                        Cmd_Execute("Update Purchasereturn_Body Set Product='" & NewProductid & "',Unit=" & Unit & " Where Product='" & Productid & "'  And BatchNo='" & BatchAutoID & "'")

                        'InternalConsumption
                        Cmd_Execute("Update Master_Product Set InternalConsumption=IsNull(InternalConsumption,0)-" & Val_InternalConsumption & " Where ID='" & Productid & "'")
                        ' Val_InternalConsumption is the old product's whole total, so these steps
                        ' carry all of it over: an old total of 12 becomes 0, and the new product
                        ' gains 12.
                        Cmd_Execute("Update Master_Product Set InternalConsumption=IsNull(InternalConsumption,0)+" & Val_InternalConsumption & " Where ID='" & NewProductid & "'")
                        Cmd_Execute("Update InternalConsumption_Body Set Product='" & NewProductid & "',Unit=" & Unit & " Where Product='" & Productid & "'  And BatchNo='" & BatchAutoID & "'")
                        'ProductionIssued
                        Cmd_Execute("Update Master_Product Set ProductionIssued=IsNull(ProductionIssued,0)-" & Val_ProductionIssued & " Where ID='" & Productid & "'")
                        Cmd_Execute("Update Master_Product Set ProductionIssued=IsNull(ProductionIssued,0)+" & Val_ProductionIssued & " Where ID='" & NewProductid & "'")
                        ' Production-issue lines live in Rawmaterial_Body, the same table summed
                        ' for Val_ProductionIssued, so the moved lines match the amount moved.
                        Cmd_Execute("Update Rawmaterial_Body Set Product='" & NewProductid & "',Unit=" & Unit & " Where Product='" & Productid & "'  And BatchNo='" & BatchAutoID & "'")
                        'ProductionReceipt
                        Cmd_Execute("Update Master_Product Set ProductionReceipt=IsNull(ProductionReceipt,0)-" & Val_ProductionReceipt & " Where ID='" & Productid & "' ")
                        Cmd_Execute("Update Master_Product Set ProductionReceipt=IsNull(ProductionReceipt,0)+" & Val_ProductionReceipt & " Where ID='" & NewProductid & "'")
                        ' Production_Body holds the receipt lines summed earlier, matched on the
                        ' same product and batch.
                        Cmd_Execute("Update Production_Body Set Product='" & NewProductid & "',Unit=" & Unit & " Where Product='" & Productid & "'  And BatchNo='" & BatchAutoID & "'")

                        'Shortages
                        Cmd_Execute("Update Master_Product Set Shortages=IsNull(Shortages,0)-" & Val_Shortages & " Where ID='" & Productid & "'")
                        ' Shortages, and Excess below, move the old product's full totals in the
                        ' same way as internal consumption.
                        Cmd_Execute("Update Master_Product Set Shortages=IsNull(Shortages,0)+" & Val_Shortages & " Where ID='" & NewProductid & "'")
                        Cmd_Execute("Update Shortages_Body Set Product='" & NewProductid & "',Unit=" & Unit & " Where Product='" & Productid & "'  And BatchNo='" & BatchAutoID & "'")

                        'Excess
                        Cmd_Execute("Update Master_Product Set Excess=IsNull(Excess,0)-" & Val_Excess & " Where ID='" & Productid & "'")
                        Cmd_Execute("Update Master_Product Set Excess=IsNull(Excess,0)+" & Val_Excess & " Where ID='" & NewProductid & "'")
                        Cmd_Execute("Update Excess_Body Set Product='" & NewProductid & "',Unit=" & Unit & " Where Product='" & Productid & "'  And BatchNo='" & BatchAutoID & "'")

                        'Damaged
                        Cmd_Execute("Update Master_Product Set Damaged=IsNull(Damaged,0)-" & Val_Damaged & " Where ID='" & Productid & "'")
                        Cmd_Execute("Update Master_Product Set Damaged=IsNull(Damaged,0)+" & Val_Damaged & " Where ID='" & NewProductid & "'")
                        ' Each moved Damaged_Body line carries both its unit and its free
                        ' quantity, matching the combined sum subtracted above.
                        Cmd_Execute("Update Damaged_Body Set Product='" & NewProductid & "',Unit=" & Unit & " Where Product='" & Productid & "'  And BatchNo='" & BatchAutoID & "'")


                        ' Setting DialogResult on a modal form closes it and returns OK to the
                        ' code that showed it.
                        Changeproduct = True
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                    End If

                End If
            End If

        Catch ex As Exception
            ' Any exception, such as the grid having no current row, is only shown as a message,
            ' and Changeproduct stays False.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub BATCHTXT_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BATCHTXT.GotFocus
        ' A Bisque background shows that the batch text box has focus.
        BATCHTXT.BackColor = Color.Bisque
    End Sub

    Private Sub BATCHTXT_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BATCHTXT.KeyPress
        Dim keychar As String = e.KeyChar
    End Sub


    ''' <summary>
    ''' Marks the current batch with Stopsales 1 in Master_BatchList; the result of Cmd_Execute
    ''' decides between colouring the row and showing a failure message.
    ''' </summary>
    Private Sub BTNStopsales_Click(sender As System.Object, e As System.EventArgs) Handles BTNStopsales.Click
        Try
            Dim BatchAutoID As Integer = Val(DGV.CurrentRow.Tag)
            If Cmd_Execute("Update Master_BatchList Set Stopsales='1'  Where ID='" & BatchAutoID & "'") Then
                ' Red text on the whole row shows in the grid that this batch is stopped.
                DGV.CurrentRow.DefaultCellStyle.ForeColor = Color.Red
            Else
                MsgBox("Sales could not be stopped for this batch.")
            End If
        Catch ex As Exception
            ' An exception, such as the grid having no current row, is reported with its message,
            ' and the row keeps its colour.
            MsgBox("Sales could not be stopped: " & ex.Message)
        End Try
    End Sub
End Class
