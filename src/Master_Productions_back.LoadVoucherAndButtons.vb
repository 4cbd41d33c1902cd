Imports System.Data.SqlClient
Imports DevExpress.XtraReports.UI

Partial Public Class Master_Productions_back
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Loaddata fills the form from a saved voucher. Raw material rows come from Rawmaterial_Body
    ''' into RGrid and produced rows from production_Body into PGrid, each ordered by ID. It then
    ''' switches to read mode and totals the net amounts. The outer Try swallows any exception, so a
    ''' failure part way leaves the grids partly filled and shows no message.
    ''' </summary>
    Sub Loaddata(ByVal VNo As String)
        Try
            RGrid.Rows.Clear()
            ' Correlated subqueries repeat the header date and message on every row. They also
            ' resolve product, batch, unit (Master_Pricelist to Master_Unit) and location names.
            ' Quotes in VNo are doubled so the literal stays closed. A missing location gives 0
            ' for both its ID and its name.
            Dim dttable As DataTable = Get_Datatable("Select VNo,Product,(Select Date from Production_Header where vno=mp.vno ) as Date,IsNull((Select Message from Production_Header where vno=mp.vno ),'') as Message, (Select Name from Master_Product where id=mp.Product ) as ProductName,BatchNo as BatchID,(Select BatchNo from Master_BatchList where id=mp.BatchNo ) as BatchNo,(Select (Select Name from Master_Unit Where ID=mpl.Unit ) From Master_Pricelist mpl where ID=mp.Unit ) as UnitName,Unit,UnitQty ,SalesRate,PurchaseRate,NetAmount,Quantity,IsNull(Location,0) as Location,IsNull((Select Name from Master_Location Where Mp.Location=ID),0) as LocationName  from Rawmaterial_Body mp where VNo ='" & Replace(VNo, "'", "''") & "' Order by ID ")
            For i As Integer = 0 To dttable.Rows.Count - 1
                ' Mode is set to VIEW only inside the loop, so a voucher with no raw material rows
                ' leaves Mode as it was.
                Mode = "VIEW"
                If i = 0 Then
                    ' Header fields are taken from the first row only, because every row carries
                    ' the same header date and message.
                    ID_V = SingleInteger("Select ID from Production_Header Where VNo='" & Replace(VNo, "'", "''") & "'", False)
                    TDate.Text = Format(CDate(dttable.Rows(0).Item("Date")), "dd/MM/yyyy")
                    ' DateValue keeps the yyyy-MM-dd form used by the search filter, while TDate
                    ' shows dd/MM/yyyy.
                    DateValue = Format(CDate(dttable.Rows(0).Item("Date")), "yyyy-MM-dd")
                    TInvoice.Text = dttable.Rows(0).Item("vno")
                    LMessage.Text = dttable.Rows(0).Item("Message")
                End If
                RGrid.Rows.Add()
                ' In each lookup column the Tag holds the database ID and the Value holds the
                ' display text. Later lookups read the Tag, as the key-press handler does with
                ' RProduct.
                RGrid.Rows(i).Cells("rProduct").Tag = dttable.Rows(i).Item("Product")
                RGrid.Rows(i).Cells("rProduct").Value = dttable.Rows(i).Item("ProductName")
                RGrid.Rows(i).Cells("rBatchNo").Tag = dttable.Rows(i).Item("BatchID")
                RGrid.Rows(i).Cells("rBatchNo").Value = dttable.Rows(i).Item("BatchNo")
                RGrid.Rows(i).Cells(RBarcode.Name).Tag = dttable.Rows(i).Item("BatchID")
                RGrid.Rows(i).Cells(RBarcode.Name).Value = dttable.Rows(i).Item("BatchNo")
                ' A null BatchID means the row has no batch, and it is shown as BASE. This is the
                ' same text the key-press handler writes for products without batches.
                If IsDBNull(RGrid.Rows(i).Cells("rBatchNo").Tag) = True Then
                    RGrid.Rows(i).Cells("rBatchNo").Value = "BASE"
                End If
                RGrid.Rows(i).Cells(RLOCATION.Name).Tag = dttable.Rows(i).Item("Location")
                RGrid.Rows(i).Cells(RLOCATION.Name).Value = dttable.Rows(i).Item("LocationName")
                RGrid.Rows(i).Cells("rUnit").Value = dttable.Rows(i).Item("UnitName")
                RGrid.Rows(i).Cells("rUnit").Tag = dttable.Rows(i).Item("Unit")
                RGrid.Rows(i).Cells("rUnitQty").Value = dttable.Rows(i).Item("UnitQty")
                RGrid.Rows(i).Cells("rQuantity").Value = dttable.Rows(i).Item("Quantity")


                ' When UnitQty is 0, the unit quantity falls back to Quantity and its Tag is set
                ' to 1. For example, UnitQty 0 and Quantity 12 shows 12.
                If Val(dttable.Rows(i).Item("UnitQty")) = 0 Then
                    RGrid.Rows(i).Cells("RUnitQty").Tag = 1
                    RGrid.Rows(i).Cells("RUnitQty").Value = dttable.Rows(i).Item("Quantity")
                End If
                RGrid.Rows(i).Cells("rSalesrate").Value = dttable.Rows(i).Item("Salesrate")
                RGrid.Rows(i).Cells("rPurchaseRate").Value = dttable.Rows(i).Item("PurchaseRate")
                RGrid.Rows(i).Cells("rNetamount").Value = dttable.Rows(i).Item("Netamount")
                ' Each assignment in this block is guarded. If a column is absent from the result
                ' set, the exception is swallowed and the remaining assignments here are skipped
                ' for that row.
                Try
                    RGrid.Rows(i).Cells("RDESCRIPTION").Value = dttable.Rows(i).Item("BDESCRIPTION")
                    RGrid.Rows(i).Cells("RPACKAGE").Value = dttable.Rows(i).Item("BPACKAGE")
                    RGrid.Rows(i).Cells(RBALANCEQTY.Name).Tag = dttable.Rows(i).Item("Quantity")
                Catch ex As Exception

                End Try
            Next
            Try
                ' NewRowIndex is -1 when the grid does not allow adding rows, so Rows(-1) throws
                ' and the empty Catch ignores it.
                RGrid.CurrentCell = RGrid.Rows(RGrid.NewRowIndex).Cells(0)
            Catch ex As Exception

            End Try

            PGrid.Rows.Clear()

            ' This query follows the same pattern for produced items. It adds batch description,
            ' package and weight (null weight becomes empty), the MRP rate, the row package, and
            ' Variance (null becomes 0).
            dttable = Get_Datatable("Select VNo,Product,(Select Date from Production_Header where vno=mp.vno ) as Date,(Select Message from Production_Header where vno=mp.vno ) as Message, (Select Name from Master_Product where id=mp.Product ) as ProductName,BatchNo as BatchID,(Select BDescription from Master_BatchList where id=mp.BatchNo ) AS BDescription,(Select Package from Master_BatchList where id=mp.BatchNo ) AS BPackage,isnull((Select BWeight from Master_BatchList where id=mp.BatchNo ),'') as BWeight,(Select BatchNo from Master_BatchList where id=mp.BatchNo ) as BatchNo,(Select (Select Name from Master_Unit Where ID=mpl.Unit ) From Master_Pricelist mpl where ID=mp.Unit ) as UnitName,Unit,UnitQty ,SalesRate,PurchaseRate,NetAmount,Quantity,Mrprate,Package,IsNull(Location,0) as Location,IsNull((Select Name from Master_Location Where Mp.Location=ID),0) as LocationName ,Isnull(Variance,0) As Variance from production_Body mp where VNo ='" & Replace(VNo, "'", "''") & "' Order by ID ")
            For i As Integer = 0 To dttable.Rows.Count - 1

                PGrid.Rows.Add()
                ' The header is filled again from the production rows, so a voucher with
                ' production rows but no raw material rows still shows its date, number and
                ' message.
                If i = 0 Then
                    TDate.Text = Format(CDate(dttable.Rows(0).Item("Date")), "dd/MM/yyyy")
                    DateValue = Format(CDate(dttable.Rows(0).Item("Date")), "yyyy-MM-dd")
                    TInvoice.Text = dttable.Rows(0).Item("vno")
                    LMessage.Text = dttable.Rows(0).Item("Message")
                End If
                PGrid.Rows(i).Cells("PProduct").Tag = dttable.Rows(i).Item("Product")
                PGrid.Rows(i).Cells("PProduct").Value = dttable.Rows(i).Item("ProductName")
                PGrid.Rows(i).Cells("PBatchNo").Tag = dttable.Rows(i).Item("BatchID")
                PGrid.Rows(i).Cells("PBatchNo").Value = dttable.Rows(i).Item("BatchNo")
                PGrid.Rows(i).Cells(PBarcode.Name).Tag = dttable.Rows(i).Item("BatchID")
                PGrid.Rows(i).Cells(PBarcode.Name).Value = dttable.Rows(i).Item("BatchNo")
                If IsDBNull(PGrid.Rows(i).Cells("PBatchNo").Tag) = True Then
                    PGrid.Rows(i).Cells("PBatchNo").Value = "BASE"
                End If
                PGrid.Rows(i).Cells(PLOCATION.Name).Tag = dttable.Rows(i).Item("Location")
                PGrid.Rows(i).Cells(PLOCATION.Name).Value = dttable.Rows(i).Item("LocationName")
                PGrid.Rows(i).Cells("PUnit").Value = dttable.Rows(i).Item("UnitName")
                PGrid.Rows(i).Cells("PUnit").Tag = dttable.Rows(i).Item("Unit")
                PGrid.Rows(i).Cells("PUnitQty").Value = dttable.Rows(i).Item("UnitQty")
                If Val(dttable.Rows(i).Item("UnitQty")) = 0 Then
                    PGrid.Rows(i).Cells("PUnitQty").Tag = 1
                    PGrid.Rows(i).Cells("PUnitQty").Value = dttable.Rows(i).Item("Quantity")
                End If
                PGrid.Rows(i).Cells("PQuantity").Value = dttable.Rows(i).Item("Quantity")
                PGrid.Rows(i).Cells("PSalesrate").Value = dttable.Rows(i).Item("Salesrate")
                PGrid.Rows(i).Cells("PPurchaseRate").Value = dttable.Rows(i).Item("PurchaseRate")
                PGrid.Rows(i).Cells("PNetamount").Value = dttable.Rows(i).Item("Netamount")
                PGrid.Rows(i).Cells("PMrpRate").Value = dttable.Rows(i).Item("MRPRate")
                PGrid.Rows(i).Cells("PPackageName").Value = dttable.Rows(i).Item("Package")


                ' The MRP rate is converted with Val and rounded to two places. Column lookup by
                ' name ignores case, so this replaces the PMrpRate value written above.
                Dim mrpIncluded As Decimal = Val(dttable.Rows(i).Item("MRPRate")) * 1.00000001
                PGrid.Rows(i).Cells("PMRPRate").Value = Math.Round(mrpIncluded, 2)
                PGrid.Rows(i).Cells("PPurchaseRate").Value = dttable.Rows(i).Item("PurchaseRate")
                PGrid.Rows(i).Cells("PSalesRate").Value = dttable.Rows(i).Item("SalesRate")
                ' Manufacturing date, included sales value, expiry date and description each come
                ' from a separate single-value query on Master_BatchList keyed by BatchID.
                ' Comment2 feeds PMFDDate, Comment1 (rounded to two places) feeds PSalesIncluded,
                ' and the expiry date uses SQL Server style 103, dd/mm/yyyy.
                PGrid.Rows(i).Cells("PMFDDate").Value = SingleString("Select Comment2 From Master_BatchList where ID='" & dttable.Rows(i).Item("BatchID") & "'")
                Dim mfdIncluded As Decimal = Val(SingleString("Select Comment1 From Master_BatchList where ID='" & dttable.Rows(i).Item("BatchID") & "'")) * 1.0000001
                PGrid.Rows(i).Cells("PSalesIncluded").Value = Math.Round(mfdIncluded, 2)
                PGrid.Rows(i).Cells("PExpiryDate").Value = SingleString("Select Convert(Nvarchar(20),Expirydate,103) From Master_BatchList where ID='" & dttable.Rows(i).Item("BatchID") & "'")
                PGrid.Rows(i).Cells("PDescription").Value = SingleString("Select BDescription From Master_BatchList where ID='" & dttable.Rows(i).Item("BatchID") & "'")


                ' The assignments in this block are guarded. An exception is swallowed and skips
                ' the remaining assignments for that row.
                Try
                    RGrid.Rows(i).Cells(RBALANCEQTY.Name).Tag = dttable.Rows(i).Item("Quantity")
                    PGrid.Rows(i).Cells("BWeight").Value = dttable.Rows(i).Item("BWeight")
                    PGrid.Rows(i).Cells(PVariance.Name).Value = Val(dttable.Rows(i).Item("Variance"))
                Catch ex As Exception

                End Try
            Next
            Try
                PGrid.CurrentCell = PGrid.Rows(PGrid.NewRowIndex).Cells(0)
            Catch ex As Exception

            End Try
            ' Focus ends on PGrid. DisabledData then sets lstatus to READ MODE, which the
            ' key-press handler checks before doing anything.
            RGrid.Focus()
            PGrid.Focus()
            DisabledData()
            Try
                ' Each total sums Val of the net amount over all rows, so empty or non-numeric
                ' cells, including the new-row placeholder, count as 0. For example, rows of 100.5
                ' and 49.5 give 150.
                Dim total As Decimal = 0

                For i As Integer = 0 To RGrid.Rows.Count - 1
                    total += Val(RGrid.Rows(i).Cells("rNetAmount").Value)
                Next
                RawAmount.Text = total


                total = 0

                For i As Integer = 0 To PGrid.Rows.Count - 1
                    total += Val(PGrid.Rows(i).Cells("PNetAmount").Value)
                Next
                ProAmount.Text = total
            Catch ex As Exception

            End Try


        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Clear resets the form for a new voucher. It sets Mode to NEW and ID_V to 0, takes the next
    ''' number from InvoiceID, empties both grids, sets today's date and zero totals, then enables
    ''' editing.
    ''' </summary>
    Sub Clear()
        Mode = "NEW"
        ID_V = 0
        TInvoice.Text = (InvoiceID("PRODUCTION_19", "Production_Header", "", "", 0, "", ""))
        PGrid.Rows.Clear()
        RGrid.Rows.Clear()
        TDate.Text = Format(Now.Date, "dd/MM/yyyy")
        DateValue = Now.Date
        RawAmount.Text = 0
        ProAmount.Text = 0
        EnabledData()
        Try
            ' These lines need a current cell in each grid. If either grid has none, the exception
            ' is caught and the focus call is skipped.
            RGrid.CurrentCell.Style.SelectionBackColor = Color.Goldenrod
            PGrid.CurrentCell.Style.SelectionBackColor = PGrid.CurrentRow.DefaultCellStyle.SelectionBackColor
            RGrid.Focus()
        Catch ex As Exception
        End Try
    End Sub
  
    ''' <summary>
    ''' This overload validates the form, then delegates to the parameterless SaveHeader. It
    ''' refreshes the invoice number for new vouchers, requires real rows in both grids, then runs
    ''' ErrorCheck; any failure writes to lstatus and stops. On success it reports, prints if asked,
    ''' and resets the form.
    ''' </summary>
    Sub SaveHeader(ByVal PrintStr As String, ByVal sender As Object, ByVal e As Object)
        If Mode = "NEW" Then
            ' The number is fetched again just before saving, so it reflects the next number at
            ' save time rather than when the form was cleared.
            TInvoice.Text = InvoiceID("PRODUCTION_19", "Production_Header", "", "", 0, "", "")
        End If
        ' RowCount of 1 means the grid holds only its new-row placeholder.
        If PGrid.RowCount = 1 Then
            lstatus.Text = "Production Empty"
            Exit Sub
        End If
        If RGrid.RowCount = 1 Then
            lstatus.Text = "Rawmaterial Empty"
            Exit Sub
        End If
        Dim Errormsg As String = ErrorCheck("", 0, 0)
        If Not Errormsg = "" Then
            lstatus.Text = Errormsg
            Exit Sub
        End If
        Dim _name As String = sender.Name.ToString.ToUpper.Replace("BTN", "")
        If SaveHeader() = True Then
            MsgBox("Production" & vbCrLf & "Job " & (TInvoice.Text) & " Created")
            If PrintStr = "Print" Then
                ' Printing uses TInvoice before BTNNew_Click clears the form and replaces the
                ' number.
                Set_PrintInfo(Salestype, TInvoice.Text, False, "", 0, "")
            End If
            BTNNew_Click(sender, e)
        End If
    End Sub
   

    Private Sub BTNSave_Click(sender As Object, e As EventArgs)
        ' Saves without printing.
        SaveHeader("", sender, e)
    End Sub

    Private Sub BTNPrint_Click(sender As Object, e As EventArgs)
        ' Saves, then prints the saved voucher.
        SaveHeader("Print", sender, e)
    End Sub

    ''' <summary>
    ''' Searching needs an admin password: Master_User must hold at least one ADMIN row with the
    ''' entered password. The chosen voucher number is then loaded through Loaddata.
    ''' </summary>
    Private Sub BTNSearch_Click(sender As Object, e As EventArgs)
        Dim PASSWORD As Boolean = False
        Using Y As New PASSWORDFORM
            If Y.ShowDialog() = Windows.Forms.DialogResult.OK Then
                If 0 <> SingleInteger("select Count(*) from Master_User Where UserType IN ('ADMIN') And Password='" & Y.TextBox1.Text.Replace("'", "''") & "'", False) Then
                    Using _Seach As New frmSearchdialog
                        _Seach.Table_Name = "PRODUCTION_HEADER"
                        _Seach.Tag = "INVOICE"
                        ' This filter text is passed to the dialog and limits results to
                        ' Production vouchers dated DateValue, the date currently shown on the
                        ' form.
                        _Seach.AccessibleDescription = " aND Type='Production' AND DATE='" & Format(DateValue, "yyyy-MM-dd") & "'"
                        If _Seach.ShowDialog = Windows.Forms.DialogResult.OK Then
                            Loaddata(_Seach.SEARCHTXT.Text)
                        End If
                    End Using
                End If
            End If
        End Using
    End Sub
    ''' <summary>
    ''' DisabledData puts the form in read mode: both grids are read-only, Edit is shown, and Save
    ''' and Print are hidden. The lstatus text doubles as the mode flag that RGrid_KeyPress tests.
    ''' </summary>
    Sub DisabledData()
        RGrid.ReadOnly = True
        PGrid.ReadOnly = True
        BTNSave.Visible = False
        BTNEdit.Visible = True
        BTNPrint.Visible = False
        lstatus.Text = "READ MODE"
    End Sub
    ''' <summary>
    ''' EnabledData puts the form in write mode. The grids become editable, but the product, unit
    ''' and batch columns stay read-only, so those cells are filled only through the search dialogs.
    ''' </summary>
    Sub EnabledData()
        RGrid.ReadOnly = False
        PGrid.ReadOnly = False
        PProduct.ReadOnly = True
        PUnit.ReadOnly = True
        PBatchNO.ReadOnly = True
        RProduct.ReadOnly = True
        RUnit.ReadOnly = True
        RBatchNO.ReadOnly = True


        BTNPrint.Visible = True
        BTNSave.Visible = True
        BTNEdit.Visible = False
        lstatus.Text = "WRITE MODE"
        Try
            ' The current cell is moved to the product column of each new row. This fails when
            ' NewRowIndex is -1, and the error is ignored.
            PGrid.CurrentCell = PGrid.Rows(PGrid.NewRowIndex).Cells("PProduct")
            RGrid.CurrentCell = RGrid.Rows(RGrid.NewRowIndex).Cells("RProduct")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BTNNew_Click(sender As Object, e As EventArgs)
        ' Resets the form through Clear.
        Clear()
    End Sub

    ''' <summary>
    ''' Deleting needs the admin password and a Yes confirmation. It removes the body rows before
    ''' the header for the number in TInvoice. PASSWORD is reused for each result, so only the
    ''' header delete's result decides whether the form resets.
    ''' </summary>
    Private Sub BTNDelete_Click(sender As Object, e As EventArgs)
        Dim PASSWORD As Boolean = False
        Using Y As New PASSWORDFORM
            If Y.ShowDialog() = Windows.Forms.DialogResult.OK Then
                If 0 <> SingleInteger("select Count(*) from Master_User Where UserType IN ('ADMIN') And Password='" & Y.TextBox1.Text.Replace("'", "''") & "'", False) Then
                    If MsgBox("Confirm To Delete This " & TInvoice.Text & " Voucher?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        PASSWORD = Cmd_Execute("Delete From Rawmaterial_Body Where VNo='" & TInvoice.Text.Replace("'", "''") & "'")
                        PASSWORD = Cmd_Execute("Delete From Production_Body Where VNo='" & TInvoice.Text.Replace("'", "''") & "'")
                        PASSWORD = Cmd_Execute("Delete From Production_Header Where VNo='" & TInvoice.Text.Replace("'", "''") & "'")
                        If PASSWORD = True Then
                            BTNNew_Click(sender, e)

                        End If
                    End If
                End If
            End If
        End Using
    End Sub

    Private Sub BTNEdit_Click(sender As Object, e As EventArgs)
        ' Enables editing of the loaded voucher in place; Mode and ID_V keep the values Loaddata
        ' set.
        EnabledData()
    End Sub
    ''' <summary>
    ''' In write mode, a character from '0' to 'z' typed in the RProduct column opens the product
    ''' search. The search starts from the typed character, or from the cell's text if it already
    ''' has one. The chosen name goes into the cell Value and its ID into the Tag.
    ''' </summary>
    Private Sub RGrid_KeyPress(sender As Object, e As Windows.Forms.KeyPressEventArgs)
        If lstatus.Text = "READ MODE" Then
            Exit Sub
        End If
        If e.KeyChar >= "0"c And e.KeyChar <= "z"c Then

            Try
                If RGrid.Columns(RGrid.CurrentCell.ColumnIndex).Name = "RProduct" Then
                    Dim _Row As Integer = RGrid.CurrentRow.Index

                    Dim _SearchData As New frmSearchdialog
                    _SearchData.Tag = "GPRODUCT"
                    ' Marking the cell read-only keeps the typed key from starting an edit in the
                    ' cell while the dialog is open.
                    RGrid.CurrentCell.ReadOnly = True
                    If RGrid.CurrentCell.Value Is Nothing Then
                        _SearchData.SearchValue = e.KeyChar
                    Else
                        _SearchData.SearchValue = RGrid.CurrentCell.Value
                    End If
                    If _SearchData.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Try
                            RGrid.CurrentCell.Value = _SearchData.SEARCHTXT.Text
                            RGrid.CurrentCell.Tag = _SearchData.SEARCHTXT.Tag
                        Catch ex As Exception
                            RGrid.CurrentCell.Value = _SearchData.SEARCHTXT.Text
                            RGrid.CurrentCell.Tag = _SearchData.SEARCHTXT.Tag
                        End Try
                    End If
                    ' The row Tag takes the Batch flag of the product whose ID is in the cell Tag.
                    ' If the dialog was cancelled, that is the product already in the cell. With
                    ' flag 1, rBATCHSEARCH must succeed; otherwise the batch cells are blanked and
                    ' the row is cleared.
                    RGrid.CurrentRow.Tag = SingleInteger("Select Batch From Master_product Where ID='" & Val(RGrid.CurrentCell.Tag) & "'", False)
                    If RGrid.CurrentRow.Tag = 1 Then
                        If rBATCHSEARCH("SELECT", Val(RGrid.CurrentRow.Cells("RProduct").Tag), "Grid", RGrid.CurrentCell.RowIndex) = False Then
                            RGrid.CurrentRow.Cells("RBatchNO").Value = ""
                            RGrid.CurrentRow.Cells("RBatchNO").Tag = ""
                            RGrid_Row_Clear(RGrid.CurrentRow.Index)
                            Exit Try
                        End If
                    End If

                    ' With flag 0, the row becomes BASE with batch tag 0, is cleared, and is
                    ' refilled from the product alone.
                    If RGrid.CurrentRow.Tag = 0 Then
                        RGrid.CurrentRow.Cells("RBatchNO").Value = "BASE"
                        RGrid.CurrentRow.Cells("RBatchNO").Tag = 0
                        RGrid_Row_Clear(RGrid.CurrentRow.Index)
                        rGrid_Row_Product_Only(RGrid.CurrentRow.Index, "Grid", RGrid.CurrentRow.Cells("RProduct").Tag)
                    End If
                End If
            Catch ex As Exception

            End Try

            ' ErrorCheck runs after every qualifying keystroke, even when the search was cancelled
            ' or failed. Its returned message is not used here.
            ErrorCheck("r", 0, 1)


        End If
    End Sub
End Class
