''' <summary>
''' Fills the DGV grid with product rows and opens the dialogs that edit products, batches, groups
''' and related masters. Both row sources build a SQL query, pass it to SearchInfo, which fetches a
''' DataTable through General_Class.Get_Datatable, and then GridSettings draws the rows. The startup
''' query lists the newest products under one "Recent Items" heading, and the group search lists the
''' products of one chosen parent. SGroup keeps the chosen group, so that after a successful edit
''' EDITPRODUCT reloads the same view. Heading rows have a LightGreen back color and no row Tag, and
''' the click handlers use this to tell them apart from product rows.
''' </summary>
Public Class Master_Products_Inventory
    Dim GridSearch As Boolean = False
    Dim QUERY As String = ""
    Dim Qry As String = ""
    Dim S_txt_count As Integer = 0
    Dim ID As Integer = 0
    Dim SGroup As String = ""

    Sub GridSettings(ByVal dt As DataTable)
        DGV.Rows.Clear()
        Dim J As Integer = 0
        Dim STR As String = ""
        For I As Integer = 0 To dt.Rows.Count - 1
            If dt.Rows(I)("Parent") <> STR Then
                DGV.Rows.Add()

                DGV.Rows(J).Cells(Product.Name).Value = dt.Rows(I)("Parent")
                DGV.Rows(J).Cells(Nosil.Name).Value = ""

                DGV.Rows(J).DefaultCellStyle.BackColor = Color.LightGreen
                DGV.Rows(J).DefaultCellStyle.ForeColor = Color.DarkBlue


                Try
                    DGV.Rows(J).DefaultCellStyle.Font = New Font(DGV.DefaultCellStyle.Font, FontStyle.Bold)
                Catch ex As Exception
                End Try
                ' The heading's parent name is kept in the Tag of its Product cell, and item rows
                ' below copy the same Tag.
                DGV.Rows(J).Cells(Product.Name).Tag = dt.Rows(I)("Parent")
                STR = dt.Rows(I)("Parent")
                J += 1
            End If

            DGV.Rows.Add()
            ' The row Tag holds the product ID that the Enter key and the click handler read.
            ' Heading rows never get one.
            DGV.Rows(J).Tag = Val(dt.Rows(I)("ID"))
            DGV.Rows(J).Cells(Product.Name).Value = dt.Rows(I)("Name")
            DGV.Rows(J).Cells(Product.Name).Tag = dt.Rows(I)("Parent")
            DGV.Rows(J).Cells(Groupname.Name).Value = dt.Rows(I)("Groupname")
            DGV.Rows(J).Cells(Shortname.Name).Value = dt.Rows(I)("Shortname")

            DGV.Rows(J).Cells(Barcode.Name).Value = dt.Rows(I)("BarCode")
            DGV.Rows(J).Cells(Tax.Name).Value = dt.Rows(I)("Tax")
            DGV.Rows(J).Cells(SalesRate.Name).Value = dt.Rows(I)("Salesrate")
            DGV.Rows(J).Cells(PurchaseRate.Name).Value = dt.Rows(I)("PurchaseRate")
            DGV.Rows(J).Cells(MRP.Name).Value = dt.Rows(I)("MRP")
            DGV.Rows(J).Cells(Stock.Name).Value = dt.Rows(I)("stock")
            DGV.Rows(J).Cells(Nosil.Name).Value = "Edit Product"

            ' Serial numbers come from I, so heading rows are skipped: the items above are
            ' numbered 1, 2, 3.
            DGV.Rows(J).Cells(Sno.Name).Value = I + 1
            J += 1


        Next

        ' Counts data rows only, so headings are left out: 3 in the example.
        LabelControl1.Text = dt.Rows.Count
    End Sub
    Private Sub DGV_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellEnter
        ' Errors, such as having no current row, are ignored, which leaves the name and ID boxes
        ' as they were.
        Try
            MPName.Text = DGV.CurrentRow.Cells(Product.Name).Value
            MPID.Text = DGV.CurrentRow.Tag
        Catch ex As Exception
        End Try

    End Sub
    Private Sub DGV_KeyDown(sender As Object, e As KeyEventArgs) Handles DGV.KeyDown
        If e.KeyCode = Keys.Enter Then
            ID = Val(DGV.CurrentRow.Tag)
            ' ID 0 is kept for a new product (see BTN_Newproduct_Click), so a row with no ID does
            ' not open the editor.
            If ID <> 0 Then
                EDITPRODUCT(ID)
            End If
        End If
    End Sub
    Private Sub MASTER_PRODUCT_II_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        DGV.DataSource = Nothing
    End Sub

    Private Sub Master_Products_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If My.Computer.Keyboard.CtrlKeyDown = True Then

            If e.KeyCode = Keys.N Then BTN_Newproduct_Click(sender, e)
            If e.KeyCode = Keys.G Then MPGroup_Click(sender, e)
            If e.KeyCode = Keys.S Then BTN_Searchproduct_Click(sender, e)
            If e.KeyCode = Keys.S Then BTN_Searchproduct_Click(sender, e)
            If e.KeyCode = Keys.S Then BTNSearch_Group_Click(sender, e)
            If e.KeyCode = Keys.R Then BTN_Refresh_Click(sender, e)
        End If
    End Sub
    Private Sub MASTER_PRODUCT_II_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Clearing the group makes EDITPRODUCT refresh back to this recent list rather than to a
        ' group search.
        SGroup = ""

        ' Takes the 50 newest non-group products, leaving out three roots, and gives them all the
        ' parent 'Recent Items' so GridSettings draws one heading. The real group goes to
        ' Groupname. A batch product takes its rates from its highest-Id batch row, and any other
        ' product from the price-list entry of its DefaultUnit. Stock is receipts minus issues in
        ' StockLedger, or 0 when there are none.
        Qry = "select Top(50) ID,1 as Order_ID,Name,ShortName , 'Recent Items' as Parent,Package as Hsncode,Parent as Groupname,BarCode,(Select Name from master_account where m.Tax=id) as Tax,Case When Batch=1 then (Select Convert(Decimal(15,2),Salesrate) from Master_Batchlist where ID=(Select Max(Id) from Master_Batchlist Where Product=M.ID) ) else (Select Convert(Decimal(15,2),Salesrate) from Master_Pricelist  where ID=M.DefaultUnit  ) end  as Salesrate,Case When Batch=1 then (Select Convert(Decimal(15,2),PurchaseRate ) from Master_Batchlist where ID=(Select Max(Id) from Master_Batchlist Where Product=M.ID) ) else (Select Convert(Decimal(15,2),PurchaseRate ) from Master_Pricelist  where ID=M.DefaultUnit  ) end   as Purchaserate,MarginPricelist  as MRP,convert(decimal(15,0),IsNull((Select IsNull(Sum(Receipt),0)-IsNull(Sum(Issued),0) from StockLedger Where Product=M.ID),0)) as Stock from Master_Product m Where root not in('KOTPRODUCT','ROOM CHARGES','RESIDENCYFOOD') and IsGroup=0 Order By Id Desc"

        SearchInfo(Qry)


    End Sub
    Sub SearchInfo(ByVal qry As String)
        GridSettings(General_Class.Get_Datatable(qry))
    End Sub
    ''' <summary>
    ''' ID 0 opens the form for a new product, and any other value opens that product for editing.
    ''' </summary>
    Sub EDITPRODUCT(ByVal ID As Integer)
        Dim SelectedGroup As String = ""
        ' Takes the group from the current row. A heading row has no Groupname value, which
        ' compares equal to "" and leads to the database lookup below.
        If DGV.Rows.Count <> 0 Then
            SelectedGroup = DGV.CurrentRow.Cells(Groupname.Name).Value
        End If

        Using F As New frm_Product_Inventory
            F.IDTxt.Text = ID
            F.GroupNameTxt.Tag = SelectedGroup

            ' Without a group from the grid, the group is read from the product's Parent column.
            If SelectedGroup = "" Then F.GroupNameTxt.Tag = General_Class.SingleString("Select Parent from Master_Product where ID='" & ID & "'")
            If F.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' After a save, a chosen group is searched again with SG True so that no search
                ' dialog appears. Otherwise the recent list is reloaded.
                If SGroup <> "" Then
                    BTNSearch_Group_Click(Nothing, Nothing, True)
                Else
                    MASTER_PRODUCT_II_Load(Nothing, Nothing)
                End If
            End If
        End Using

    End Sub

    Private Sub DGV_MouseClick(sender As Object, e As MouseEventArgs) Handles DGV.MouseClick

        Try
            ' A click in the Nosil column of a heading row opens MASTER_NOSIL for that parent
            ' name, and on a product row it opens the product editor. Any exception, such as
            ' having no current cell, is ignored.
            If DGV.Columns(DGV.CurrentCell.ColumnIndex).Name = Nosil.Name And DGV.CurrentRow.DefaultCellStyle.BackColor = Color.LightGreen Then
                Using F As New MASTER_NOSIL
                    F.NosilTypetxt.Text = DGV.CurrentRow.Cells(Product.Name).Value
                    F.ShowDialog()
                    F.Close()
                End Using
            ElseIf DGV.Columns(DGV.CurrentCell.ColumnIndex).Name = Nosil.Name Then
                ID = Val(DGV.CurrentRow.Tag)
                If ID <> 0 Then
                    EDITPRODUCT(ID)
                End If
            End If
        Catch ex As Exception
        End Try

    End Sub
    Private Sub DGV_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs) Handles DGV.RowsAdded

    End Sub

    Private Sub MPGroup_Click(sender As System.Object, e As System.EventArgs) Handles MPGroup.Click
        Using F As New PRODUCTGROUP
            If F.ShowDialog = Windows.Forms.DialogResult.OK Then
            End If
        End Using

    End Sub

    Private Sub BTN_Newproduct_Click(sender As System.Object, e As System.EventArgs) Handles BTN_Newproduct.Click
        EDITPRODUCT(0)
    End Sub

    Private Sub BTN_Tax_Click(sender As System.Object, e As System.EventArgs) Handles BTN_Tax.Click
        Using F As New MASTER_TAX
            F.ShowDialog()
            F.Close()
        End Using
    End Sub
    Private Sub BTN_Searchproduct_Click(sender As System.Object, e As System.EventArgs) Handles BTN_Searchproduct.Click
        Dim sel As New frmSearchdialog
        sel.Tag = "PRODUCT"

        ' In PRODUCT mode the search dialog returns the chosen product ID in SEARCHTXT.Tag.
        If sel.ShowDialog = Windows.Forms.DialogResult.OK Then EDITPRODUCT(Val(sel.SEARCHTXT.Tag))

    End Sub

    Private Sub BTN_Refresh_Click(sender As System.Object, e As System.EventArgs) Handles BTN_Refresh.Click
        MASTER_PRODUCT_II_Load(sender, e)
    End Sub
    Sub LoadManualStock()
        ' Keeps the decimal in the button's Tag and shows it in the caption through Val.
        BTN_Unit.Tag = General_Class.SingleDecimal("Select Creditlimit from Master_Account Where iD=21")
        BTN_Unit.Text = "Manual Cl.Stock:" & Val(BTN_Unit.Tag)

    End Sub
    Private Sub SimpleButton1_Click(sender As System.Object, e As System.EventArgs) Handles BTN_Unit.Click
        Using F As New MASTER_UNIT
            F.ShowDialog()
            F.Close()
        End Using
    End Sub

    Private Sub BTN_Location_Click(sender As System.Object, e As System.EventArgs) Handles BTN_Location.Click
        Using F As New MASTER_LOCATION
            If F.ShowDialog = Windows.Forms.DialogResult.OK Then

            End If
        End Using

    End Sub

    Private Sub BTN_Repair_ProductStock_Click(sender As System.Object, e As System.EventArgs) Handles BTN_Repair_ProductStock.Click
        Using F As New Update_Profit
            F.Tag = "Product"
            F.Text = "Repair Product"
            If F.ShowDialog = Windows.Forms.DialogResult.OK Then

            End If
        End Using
    End Sub

    Private Sub BTN_Repair_Profit_Click(sender As System.Object, e As System.EventArgs) Handles BTN_Repair_Profit.Click
        Using F As New Update_Profit
            F.Tag = "Profit"
            F.Text = "Repair Profit"
            If F.ShowDialog = Windows.Forms.DialogResult.OK Then

            End If
        End Using
    End Sub

    Private Sub BTNBulk_Update_Click(sender As Object, e As EventArgs) Handles BTNBulk_Update.Click

        Dim FrmSearch As New frmSearchdialog
        FrmSearch.Tag = "GROUPPRODUCT"
        If FrmSearch.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim F As New MASTER_BULK_UNIT_RATE
            ' The chosen group name is passed to the bulk rate form as its product label.
            F.LPRODUCTNAME.Text = FrmSearch.SEARCHTXT.Text
            F.BTN_TYPE.Text = "MASTER_BULK_UNIT_RATE"
            If F.ShowDialog = Windows.Forms.DialogResult.OK Then

            End If
        End If
    End Sub

    Private Sub BTNSearch_Batch_Click(sender As System.Object, e As System.EventArgs) Handles BTNSearch_Batch.Click
        Using FrmSearch As New frmSearchdialog
            FrmSearch.Tag = "BATCH"
            If FrmSearch.ShowDialog = Windows.Forms.DialogResult.OK Then
                Using F As New MASTER_BATCH
                    ' SEARCHTXT.Tag holds the chosen batch ID. The form's Tag gets the product
                    ' that owns the batch, BatchIdinfo adds a filter for that one batch, and
                    ' AccessibleName gets the product's name.
                    F.Tag = General_Class.SingleInteger("Select Product From Master_BatchList Where ID='" & FrmSearch.SEARCHTXT.Tag & "'", False)
                    F.BatchIdinfo = " AND ID=" & FrmSearch.SEARCHTXT.Tag
                    F.AccessibleName = General_Class.SingleString("Select Name From Master_Product Where ID =(Select Product From Master_BatchList Where ID='" & FrmSearch.SEARCHTXT.Tag & "')")
                    F.AccessibleDescription = "EDIT"
                    F.GridName = "MASTERBATCH_PRODUCT"
                    F.ShowDialog()
                    F.Close()
                End Using
            End If
        End Using

    End Sub

    Private Sub BTNSearch_Group_Click(sender As System.Object, e As System.EventArgs, Optional SG As Boolean = False) Handles BTNSearch_Group.Click
        ' SG True is used when EDITPRODUCT reloads, so the group already in SGroup is searched
        ' again without a dialog.
        If SG = True Then
        Else
            Dim FrmSearch As New frmSearchdialog
            FrmSearch.Tag = "GROUPPRODUCT"
            If FrmSearch.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub

            SGroup = FrmSearch.SEARCHTXT.Text
        End If


        ' Lists up to 500 products whose Parent is SGroup, with single quotes doubled inside the
        ' literal. Since every row has the same parent, GridSettings draws one heading. Unlike the
        ' recent list, MRP here comes from the latest batch or from the price list's MRPRate.
        Qry = "select Top(500) ID,1 as Order_ID,Name,ShortName,Parent,BarCode,Package as Hsncode,Parent as Groupname,(Select Name from master_account where m.tax=id) as Tax,Case When Batch=1 then (Select Convert(Decimal(15,2),Salesrate) from Master_Batchlist where ID=(Select Max(Id) from Master_Batchlist Where Product=M.ID) ) else (Select Convert(Decimal(15,2),Salesrate) from Master_Pricelist  where ID=M.DefaultUnit  ) end  as Salesrate,Case When Batch=1 then (Select Convert(Decimal(15,2),PurchaseRate ) from Master_Batchlist where ID=(Select Max(Id) from Master_Batchlist Where Product=M.ID) ) else (Select Convert(Decimal(15,2),PurchaseRate ) from Master_Pricelist  where ID=M.DefaultUnit  ) end   as Purchaserate,Case When Batch=1 then (Select Convert(Decimal(15,2),MRP ) from Master_Batchlist where ID=(Select Max(Id) from Master_Batchlist Where Product=M.ID) ) else (Select Convert(Decimal(15,2),MRPRate ) from Master_Pricelist  where ID=M.DefaultUnit  ) end  as MRP,convert(decimal(15,0),IsNull((Select IsNull(Sum(Receipt),0)-IsNull(Sum(Issued),0) from StockLedger Where Product=M.ID),0)) as Stock from Master_Product m Where IsGroup=0 And Parent='" & Replace(SGroup, "'", "''") & "' Order By Id Desc"

        SearchInfo(Qry)
    End Sub

    Private Sub BTN_Bulk_Batchupdate_Click(sender As Object, e As EventArgs) Handles BTN_Bulk_Batchupdate.Click

        Using F As New PASSWORDFORM
            If F.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Opens the bulk update only when the entered password matches at least one ADMIN
                ' or MANAGER user. A count of 0 leaves the form closed.
                If 0 <> General_Class.SingleInteger("select Count(*) from Master_User Where UserType IN ('ADMIN','MANAGER') And Password='" & Replace(F.TextBox1.Text, "'", "''") & "'", False) Then

                    Dim sel As New frmBULKProductUpdate
                    If sel.ShowDialog = Windows.Forms.DialogResult.OK Then

                    End If
                End If

            End If
        End Using

    End Sub
    Private Sub BTNSubProduct_Click(sender As System.Object, e As System.EventArgs)
        Dim F As New MASTER_SUBPRODUCT
        ' Shows the sub-product form as a dialog, and nothing in this class depends on its result.
        If F.ShowDialog() = Windows.Forms.DialogResult.OK Then
        End If
    End Sub

End Class
