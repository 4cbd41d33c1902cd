' Handles two batch actions on the current grid row of the batch master form: moving a batch to a
' different product, and marking a batch as stopped for sales. For a product change, the user
' picks the new product in a search dialog. The code then reads the batch's quantity for each
' movement type, moves those amounts from the old product's running totals in Master_Product to
' the new product, and repoints the batch row and its transaction body lines. Both actions take
' the batch ID from the current row's Tag. The product change reports success through the
' Changeproduct flag and the form's DialogResult.
Imports System.Drawing.Color
Partial Public Class MASTER_BATCH
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub BTN_Changeproduct_Click(sender As Object, e As EventArgs) Handles BTN_Changeproduct.Click
        ' Reset first so that any early exit, cancel or exception leaves the flag False; it
        ' becomes True only after all the updates have run.
        Changeproduct = False
        ' The whole action does nothing unless the general option ALLOW_CHANGE_BATCH_PRODUCT
        ' equals 1.
        If MAINFORM.GENERAL_OPTIONS_1("ALLOW_CHANGE_BATCH_PRODUCT") = 1 Then
            Try
                ' Rows whose batch number is TEMPBATCH, in any letter case, cannot be reassigned.
                If DGV.CurrentRow.Cells("BatchNo").Value.ToString.ToUpper = "TEMPBATCH" Then Exit Sub
                ' id is the current (old) product's ID, taken from the LID label; it drives every
                ' subtraction and every Where Product= filter below.
                Dim id As Integer = Val(LID.Text)
                Dim PRODUCTName As String = ""
                Dim values
                Dim pid
                ' The dialog is tagged PRODUCT, and its search text is read inside the Using
                ' block, so the chosen product name is captured before the dialog is disposed.
                Using searchdialog As New frmSearchdialog
                    searchdialog.Tag = "PRODUCT"
                    values = searchdialog.ShowDialog
                    PRODUCTName = searchdialog.SEARCHTXT.Text
                End Using
                If values = DialogResult.OK Then
                    ' The chosen name is resolved to an ID; if the target product's Batch column
                    ' is 0, the change is abandoned without a message.
                    pid = Get_TableID("Master_Product", "Name", PRODUCTName)
                    If SingleInteger("Select Batch From Master_Product Where ID='" & pid & "'", False) = 0 Then Exit Sub

                    ' Picking the product the batch already has does nothing.
                    If pid <> id Then
                        Dim results As Boolean = MsgBox("Confirm To Change " & DGV.CurrentRow.Cells("BatchNo").Value & " ; " & LPRODUCT.Text & "  To " & PRODUCTName & " ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes

                        If results = True Then


                            Dim OS_SALES, OS_SRETURN, OS_PURCHASE, OS_PRETURN, OS_OS, OS_PHSI, OS_PRODISS, OS_PRORECIEPT, OS_SHORTAGES, OS_EXCESS, OS_DAMAGED, OS_INTERNAL As Decimal
                            ' These five amounts come from the grid row's cells and are exactly
                            ' the quantities moved between the two products' totals below.
                            OS_SALES = Val(DGV.CurrentRow.Cells(BSales.Name).Value)
                            OS_SRETURN = Val(DGV.CurrentRow.Cells(BSalesreturn.Name).Value)
                            OS_PURCHASE = Val(DGV.CurrentRow.Cells(BPurchase.Name).Value)
                            OS_PRETURN = Val(DGV.CurrentRow.Cells(BPurchasereturn.Name).Value)
                            OS_OS = Val(DGV.CurrentRow.Cells(BOpeningstock.Name).Value)
                            ' Physical stock is the batch's own (Master_BatchList); production receipt,
                            ' issue and damage are summed from this batch's lines. The rest are kept per
                            ' product only (their lines hold no quantity) and are read from the old
                            ' product's Master_Product row. All must be read before the updates below.
                            OS_PHSI = Sql_Decimal("select Physicalstock  from Master_BatchList Where ID=@P0", Val(DGV.CurrentRow.Tag))
                            OS_PRORECIEPT = Sql_Decimal("select IsNull(Sum(UnitQty),0)  from Production_Body Where Product=@P0 And BatchNo=@P1", id, Val(DGV.CurrentRow.Tag))
                            OS_PRODISS = Sql_Decimal("select IsNull(Sum(UnitQty),0)  from Rawmaterial_Body Where Product=@P0 And BatchNo=@P1", id, Val(DGV.CurrentRow.Tag))
                            OS_INTERNAL = SingleDecimal("select InternalConsumption  from Master_Product Where ID='" & id & "'")
                            OS_SHORTAGES = SingleDecimal("select Shortages  from Master_Product Where ID='" & id & "'")
                            OS_EXCESS = SingleDecimal("select Excess  from Master_Product Where ID='" & id & "'")
                            OS_DAMAGED = Sql_Decimal("select IsNull(Sum(UnitQty),0)+IsNull(Sum(FreeProductQty),0)  from Damaged_Body Where Product=@P0 And BatchNo=@P1", id, Val(DGV.CurrentRow.Tag))
                            ' Unit on each moved line is set to the new product's Master_Pricelist
                            ' ID, e.g. priceID 17 gives Unit=17. When the lookup yields 0, the
                            ' text NULL is written unquoted into the updates, so Unit becomes SQL
                            ' NULL.
                            Dim priceID As String = SingleInteger("select ID from Master_Pricelist  Where Productname='" & pid & "'", False)
                            If Val(priceID) = Nothing Then priceID = "NULL"
                            Dim BID As Integer = Val(DGV.CurrentRow.Tag)
                            ' The batch row now belongs to the new product; the body updates below
                            ' still filter on the old id plus BID, so they touch only this batch's
                            ' lines.
                            Cmd_Execute("Update Master_BatchList Set Product='" & pid & "'  Where ID='" & BID & "'")


                            ' Each movement type follows the same three steps: subtract the batch
                            ' amount from the old product's total, add it to the new product's
                            ' total, then repoint the matching body lines. IsNull treats a missing
                            ' total as 0. Example: batch physical stock 40, old total 100, new
                            ' total 25 gives 60 and 65.
                            Cmd_Execute("Update Master_Product Set Physicalstock=IsNull(Physicalstock,0)-" & OS_PHSI & " Where ID='" & id & "'")
                            Cmd_Execute("Update Master_Product Set Physicalstock=IsNull(Physicalstock,0)+" & OS_PHSI & " Where ID='" & pid & "'")
                            Cmd_Execute("Update Physicalstock_Body Set Product='" & pid & "',Unit=" & priceID & " Where Product='" & id & "' And BatchNo='" & BID & "'")
                            Cmd_Execute("Update Master_Product Set Openingstock=IsNull(Openingstock,0)-" & OS_OS & " Where ID='" & id & "'")
                            Cmd_Execute("Update Master_Product Set Openingstock=IsNull(Openingstock,0)+" & OS_OS & " Where ID='" & pid & "'")

                            Cmd_Execute("Update Openingstock_Body Set Product='" & pid & "',Unit=" & priceID & " Where Product='" & id & "'  And BatchNo='" & BID & "'")


                            Cmd_Execute("Update Master_Product Set Sales=IsNull(Sales,0)-" & OS_SALES & " Where ID='" & id & "'")
                            Cmd_Execute("Update Master_Product Set Sales=IsNull(Sales,0)+" & OS_SALES & " Where ID='" & pid & "'")
                            Cmd_Execute("Update Sales_Body Set Product='" & pid & "',Unit=" & priceID & " Where Product='" & id & "'  And BatchNo='" & BID & "'")

                            Cmd_Execute("Update Master_Product Set Salesreturn=IsNull(Salesreturn,0)-" & OS_SRETURN & " Where ID='" & id & "'")
                            Cmd_Execute("Update Master_Product Set Salesreturn=IsNull(Salesreturn,0)+" & OS_SRETURN & " Where ID='" & pid & "'")
                            Cmd_Execute("Update Salesreturn_Body Set Product='" & pid & "',Unit=" & priceID & " Where Product='" & id & "'  And BatchNo='" & BID & "'")

                            Cmd_Execute("Update Master_Product Set Purchase=IsNull(Purchase,0)-" & OS_PURCHASE & " Where ID='" & id & "'")
                            Cmd_Execute("Update Master_Product Set Purchase=IsNull(Purchase,0)+" & OS_PURCHASE & " Where ID='" & pid & "'")
                            Cmd_Execute("Update Purchase_Body Set Product='" & pid & "',Unit=" & priceID & " Where Product='" & id & "'  And BatchNo='" & BID & "'")

                            Cmd_Execute("Update Master_Product Set Purchasereturn=IsNull(Purchasereturn,0)-" & OS_PRETURN & " Where ID='" & id & "'")
                            Cmd_Execute("Update Master_Product Set Purchasereturn=IsNull(Purchasereturn,0)+" & OS_PRETURN & " Where ID='" & pid & "'")
                            Cmd_Execute("Update Purchasereturn_Body Set Product='" & pid & "',Unit=" & priceID & " Where Product='" & id & "'  And BatchNo='" & BID & "'")

                            Cmd_Execute("Update Master_Product Set InternalConsumption=IsNull(InternalConsumption,0)-" & OS_INTERNAL & " Where ID='" & id & "'")
                            Cmd_Execute("Update Master_Product Set InternalConsumption=IsNull(InternalConsumption,0)+" & OS_INTERNAL & " Where ID='" & pid & "'")
                            Cmd_Execute("Update InternalConsumption_Body Set Product='" & pid & "',Unit=" & priceID & " Where Product='" & id & "'  And BatchNo='" & BID & "'")

                            Cmd_Execute("Update Master_Product Set ProductionIssued=IsNull(ProductionIssued,0)-" & OS_PRODISS & " Where ID='" & id & "'")
                            Cmd_Execute("Update Master_Product Set ProductionIssued=IsNull(ProductionIssued,0)+" & OS_PRODISS & " Where ID='" & pid & "'")
                            ' Production issue lines are kept in Rawmaterial_Body, so
                            ' ProductionIssued is paired with that table, just as OS_PRODISS was
                            ' summed from it.
                            Cmd_Execute("Update Rawmaterial_Body Set Product='" & pid & "',Unit=" & priceID & " Where Product='" & id & "'  And BatchNo='" & BID & "'")

                            Cmd_Execute("Update Master_Product Set ProductionReceipt=IsNull(ProductionReceipt,0)-" & OS_PRORECIEPT & " Where ID='" & id & "' ")
                            Cmd_Execute("Update Master_Product Set ProductionReceipt=IsNull(ProductionReceipt,0)+" & OS_PRORECIEPT & " Where ID='" & pid & "'")
                            Cmd_Execute("Update Production_Body Set Product='" & pid & "',Unit=" & priceID & " Where Product='" & id & "'  And BatchNo='" & BID & "'")

                            Cmd_Execute("Update Master_Product Set Shortages=IsNull(Shortages,0)-" & OS_SHORTAGES & " Where ID='" & id & "'")
                            Cmd_Execute("Update Master_Product Set Shortages=IsNull(Shortages,0)+" & OS_SHORTAGES & " Where ID='" & pid & "'")
                            Cmd_Execute("Update Shortages_Body Set Product='" & pid & "',Unit=" & priceID & " Where Product='" & id & "'  And BatchNo='" & BID & "'")

                            Cmd_Execute("Update Master_Product Set Excess=IsNull(Excess,0)-" & OS_EXCESS & " Where ID='" & id & "'")
                            Cmd_Execute("Update Master_Product Set Excess=IsNull(Excess,0)+" & OS_EXCESS & " Where ID='" & pid & "'")
                            Cmd_Execute("Update Excess_Body Set Product='" & pid & "',Unit=" & priceID & " Where Product='" & id & "'  And BatchNo='" & BID & "'")

                            Cmd_Execute("Update Master_Product Set Damaged=IsNull(Damaged,0)-" & OS_DAMAGED & " Where ID='" & id & "'")
                            Cmd_Execute("Update Master_Product Set Damaged=IsNull(Damaged,0)+" & OS_DAMAGED & " Where ID='" & pid & "'")
                            Cmd_Execute("Update Damaged_Body Set Product='" & pid & "',Unit=" & priceID & " Where Product='" & id & "'  And BatchNo='" & BID & "'")
                            ' Setting DialogResult closes the form when it was opened with
                            ' ShowDialog, so the caller sees OK together with Changeproduct =
                            ' True.
                            Changeproduct = True
                            Me.DialogResult = DialogResult.OK
                        End If
                    End If

                End If
            Catch ex As Exception
                ' Any exception, such as having no current row, is only shown as a message.
                MsgBox(ex.Message)
            End Try
        End If
    End Sub
    Private Sub BATCHTXT_GotFocus(sender As Object, e As EventArgs) Handles BATCHTXT.GotFocus
        ' Highlights the batch text box while it has focus; nothing here restores the colour when
        ' focus leaves.
        BATCHTXT.BackColor = Color.Bisque
    End Sub

    Private Sub BATCHTXT_KeyPress(sender As Object, e As KeyPressEventArgs) Handles BATCHTXT.KeyPress
        Dim TXT As String = e.KeyChar
    End Sub

    Private Sub BTNStopsales_Click(sender As Object, e As EventArgs) Handles BTNStopsales.Click
        Try
            ' The row's Tag holds the Master_BatchList ID, the same key the product change uses as
            ' BID.
            Dim BID As Integer = Val(DGV.CurrentRow.Tag)
            ' Stopsales is stored as '1'. The row turns red only when Cmd_Execute returns True;
            ' otherwise a message says sales were not stopped.
            If Cmd_Execute("Update Master_BatchList Set Stopsales='1'  Where ID='" & BID & "'") Then
                ' Only the grid row's display style changes; the grid is not reloaded.
                DGV.CurrentRow.DefaultCellStyle.ForeColor = Color.Red
            Else
                MsgBox("Sales could not be stopped for this batch.")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
