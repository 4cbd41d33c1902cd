' Handlers of this transfer screen's buttons and menu items: import of a purchase bill or a sales order as
' transfer lines, status line cleared, re-print, line value on edit, re-load of stock and change of a line's
' location.
Partial Public Class frmInternaltransfer
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Loads the lines of bill vno of BodyTable (SALESORDER, PURCHASE: its _Body table) as a new
    ''' transfer, each from the location the line (or else its product) names, with the stock there.
    ''' </summary>
    Sub ImportBill(ByVal BodyTable As String, ByVal vno As String)
        ' Any error is logged with the method name, and the lines added before it stay in the
        ' grid.
        Try
            ' Clear starts a new voucher with a fresh number, an empty grid and ID_V 0, so
            ' imported lines never mix with an earlier transfer and the save inserts rather than
            ' updates.
            Clear()
            ' The source bill's number is kept in towardsvno only after Clear has run.
            towardsvno = vno
            ' The table name is BodyTable followed by "_Body", so "PURCHASE" reads PURCHASE_Body;
            ' vno goes in as the @P0 parameter. Location falls back to the product's own location,
            ' and quantity falls back from UnitQty to Quantity. Lines come in ID order.
            Dim dt As DataTable = Sql_Table("Select B.Product,(Select Name From Master_Product Where ID=B.Product) As ProductName,B.BatchNo As BatchID," &
                "(Select BatchNo From Master_BatchList Where ID=B.BatchNo) As BatchNo,IsNull(B.Location,(Select Location From Master_Product Where ID=B.Product)) As Location," &
                "B.Unit,(Select Name From Master_Unit Where ID=(Select Unit From Master_Pricelist Where ID=B.Unit)) As UnitName,IsNull(B.UnitQty,B.Quantity) As Quantity," &
                "IsNull(B.Purchaserate,0) As Purchaserate From " & BodyTable & "_Body B Where B.VNo=@P0 Order By B.ID", vno)
            For i As Integer = 0 To dt.Rows.Count - 1
                Dim r As Integer = Pgrid.Rows.Add()
                Pgrid.Rows(r).Cells(MProduct.Name).Tag = dt.Rows(i)("Product")
                Pgrid.Rows(r).Cells(MProduct.Name).Value = dt.Rows(i)("ProductName")
                Pgrid.Rows(r).Cells(MBatchNo.Name).Tag = dt.Rows(i)("BatchID")
                ' A batchless line shows "BASE" while its Tag stays DBNull. The stock choice below
                ' and in RowStock reads that as no batch, and SaveHeader stores BASE lines with a
                ' NULL batch.
                Pgrid.Rows(r).Cells(MBatchNo.Name).Value = If(IsDBNull(dt.Rows(i)("BatchID")), "BASE", dt.Rows(i)("BatchNo"))
                Pgrid.Rows(r).Cells(MLocation.Name).Tag = dt.Rows(i)("Location")
                ' Each line needs separate lookups of its location's name and company.
                Pgrid.Rows(r).Cells(MLocation.Name).Value = Convert.ToString(Sql_Scalar("Select Name From Master_Location Where ID=@P0", Val(dt.Rows(i)("Location").ToString)))
                ' The line's company is the one its location belongs to, and its name is then read
                ' from this Tag.
                Pgrid.Rows(r).Cells(Company.Name).Tag = Sql_Scalar("Select Company From Master_Location Where ID=@P0", Val(dt.Rows(i)("Location").ToString))
                Pgrid.Rows(r).Cells(Company.Name).Value = Convert.ToString(Sql_Scalar("Select Name From Master_Company Where ID=@P0", Val(Convert.ToString(Pgrid.Rows(r).Cells(Company.Name).Tag))))
                Pgrid.Rows(r).Cells(MUnit.Name).Tag = dt.Rows(i)("Unit")
                Pgrid.Rows(r).Cells(MUnit.Name).Value = dt.Rows(i)("UnitName")
                ' If both UnitQty and Quantity are null, CDec raises an error and the import stops
                ' at this line.
                Dim Qty As Decimal = Math.Round(CDec(dt.Rows(i)("Quantity")), 2)
                Pgrid.Rows(r).Cells(MQty.Name).Value = Qty
                Dim Stock As Object
                ' Stock is read from the batch's ledger when the line has a batch, and from the
                ' product's otherwise, limited to the line's location in both cases. RowStock
                ' applies the same rule.
                If IsDBNull(dt.Rows(i)("BatchID")) Then
                    Stock = Sql_Scalar("Select IsNull(Sum(Receipt),0)-IsNull(Sum(Issued),0) From StockLedger Where Product=@P0 And Location=@P1", dt.Rows(i)("Product"), dt.Rows(i)("Location"))
                Else
                    Stock = Sql_Scalar("Select IsNull(Sum(Receipt),0)-IsNull(Sum(Issued),0) From StockLedger Where BatchNo=@P0 And Location=@P1", dt.Rows(i)("BatchID"), dt.Rows(i)("Location"))
                End If
                ' Convert.ToString followed by Val turns a null result into 0.
                Pgrid.Rows(r).Cells(MStock.Name).Value = Math.Round(CDec(Val(Convert.ToString(Stock))), 2)
                Pgrid.Rows(r).Cells(Rate.Name).Value = Math.Round(CDec(dt.Rows(i)("Purchaserate")), 2)
                ' The value is the rounded quantity times the unrounded rate. For example, 2.5 ×
                ' 10.333 = 25.8325, which rounds to 25.83, while the Rate cell shows 10.33.
                Pgrid.Rows(r).Cells(Netvalue.Name).Value = Math.Round(Qty * CDec(dt.Rows(i)("Purchaserate")), 2)
            Next
            ' Totals are recomputed once, after all lines are in.
            Calcul()
        Catch ex As Exception
            General_Class.Error_Update("ImportBill: " & ex.Message)
        End Try
    End Sub


    Private Sub BTNImport_Purchase_Click(sender As Object, e As EventArgs) Handles BTNImport_Purchase.Click
        Using F As New frmSearchdialog
            F.Table_Name = "PURCHASE_HEADER"
            F.Tag = "INVOICE"
            ' Only on OK is the text picked in the dialog taken as the purchase bill number.
            If F.ShowDialog() = Windows.Forms.DialogResult.OK Then ImportBill("PURCHASE", F.SEARCHTXT.Text)
        End Using
    End Sub

    Private Sub LabelControl9_Click(sender As Object, e As EventArgs) Handles LabelControl9.Click
        Using F As New frmSearchdialog
            F.Table_Name = "SALESORDER_HEADER"
            F.Tag = "INVOICE"
            ' The same flow reads SALESORDER_Body. Unlike LoadOrders, this path does not set
            ' salesorderno.
            If F.ShowDialog() = Windows.Forms.DialogResult.OK Then ImportBill("SALESORDER", F.SEARCHTXT.Text)
        End Using
    End Sub

    ' The status line gathers the codes a scan did not find and the save's refusals; a click clears it.
    Private Sub lstatus_Click(sender As Object, e As EventArgs) Handles lstatus.Click
        lstatus.Text = ""
    End Sub

    Private Sub BTNReprint_Click(sender As Object, e As EventArgs) Handles BTNReprint.Click
        ' Only a voucher that has been saved or loaded (ID_V nonzero) is reprinted, by its voucher
        ' number.
        If ID_V = 0 Then Exit Sub
        Set_PrintInfo("Internaltransfer", TInvoice.Text, False, "", 0, "")
    End Sub

    Private Sub Pgrid_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles Pgrid.CellEndEdit
        If e.RowIndex < 0 Then Exit Sub
        Dim Row As DataGridViewRow = Pgrid.Rows(e.RowIndex)
        ' Only edits to Qty or Rate recompute the line. For example, 3 × 12.50 = 37.50, and text
        ' that is not a number counts as 0. The totals then follow.
        If Pgrid.Columns(e.ColumnIndex).Name = MQty.Name Or Pgrid.Columns(e.ColumnIndex).Name = Rate.Name Then
            Row.Cells(Netvalue.Name).Value = Math.Round(CDec(Val(Convert.ToString(Row.Cells(MQty.Name).Value))) * CDec(Val(Convert.ToString(Row.Cells(Rate.Name).Value))), 2)
            Calcul()
        End If
    End Sub

    ''' <summary>Stock of a row at its location: by batch when it has one, else by product.</summary>
    Private Sub RowStock(ByVal r As Integer)
        Dim Row As DataGridViewRow = Pgrid.Rows(r)
        Dim Stock As Object
        ' A DBNull Tag becomes "" and then 0, and the "Null" text that SaveHeader leaves also
        ' gives Val 0, so both cases read product stock.
        If Val(Convert.ToString(Row.Cells(MBatchNo.Name).Tag)) = 0 Then
            Stock = Sql_Scalar("Select IsNull(Sum(Receipt),0)-IsNull(Sum(Issued),0) From StockLedger Where Product=@P0 And Location=@P1", Val(Convert.ToString(Row.Cells(MProduct.Name).Tag)), Val(Convert.ToString(Row.Cells(MLocation.Name).Tag)))
        Else
            Stock = Sql_Scalar("Select IsNull(Sum(Receipt),0)-IsNull(Sum(Issued),0) From StockLedger Where BatchNo=@P0 And Location=@P1", Val(Convert.ToString(Row.Cells(MBatchNo.Name).Tag)), Val(Convert.ToString(Row.Cells(MLocation.Name).Tag)))
        End If
        ' The stock is shown to 2 places, and an empty result counts as 0.
        Row.Cells(MStock.Name).Value = Math.Round(CDec(Val(Convert.ToString(Stock))), 2)
    End Sub

    Private Sub ReLoadToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReLoadToolStripMenuItem.Click
        ' The new-row placeholder is skipped, and each other row runs one ledger query.
        For r As Integer = 0 To Pgrid.Rows.Count - 1
            If Not Pgrid.Rows(r).IsNewRow Then RowStock(r)
        Next
    End Sub

    Private Sub ChangeLocationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ChangeLocationToolStripMenuItem.Click
        ' A real current row is needed before a location can be changed.
        If Pgrid.CurrentRow Is Nothing OrElse Pgrid.CurrentRow.IsNewRow Then Exit Sub
        Using F As New frmSearchdialog
            F.Tag = "Location"
            F.AccessibleName = Convert.ToString(Pgrid.CurrentRow.Cells(MProduct.Name).Tag)
            If F.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' The location ID comes from the dialog's Tag and the name from its Text. Stock is
                ' refreshed so that ErrorCheck compares against the new location. At save, the
                ' line's company is taken from this location, not from the Company cell.
                Pgrid.CurrentRow.Cells(MLocation.Name).Tag = F.SEARCHTXT.Tag
                Pgrid.CurrentRow.Cells(MLocation.Name).Value = F.SEARCHTXT.Text
                RowStock(Pgrid.CurrentRow.Index)
            End If
        End Using
    End Sub

End Class
