Imports LanvaTec.General_Class

Partial Public Class frmLocationTransfer
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Reads the location-wise stock option before LoadDisplay, because LoadDisplay tests that
    ''' option text to limit the company lists. A missing key is swallowed and leaves the option
    ''' unchanged.
    ''' </summary>
    Private Sub frmSTOCKTally_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            LOCATION_WISE_STOCK_MAINTAIN_OPTIONS = MAINFORM.GENERAL_OPTIONS_2.Item("LOCATION_WISE_STOCK_MAINTAIN")
        Catch ex As Exception

        End Try
        LoadDisplay()
        Try
            ' Ldoff is True only while Status is switched on from the stored
            ' InternalTransfer_Toggle_Status option, where a value of 1 means on.
            Ldoff = True
            If MAINFORM.GENERAL_OPTIONS_1.Item("InternalTransfer_Toggle_Status") = 1 Then
                Status.IsOn = True
            End If
            Ldoff = False
        Catch ex As Exception

        End Try

    End Sub
    Private Sub BTN_Add_Click(sender As Object, e As EventArgs) Handles BTN_Add.Click
        ' The Add button scans with PQty 0, so the new rows get no preset quantity.
        ScanItems(0)
    End Sub

    Private Sub TCode_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TCode.KeyDown
        ' Enter (key code 13) in the code box starts a scan with the default quantity of 0.
        If e.KeyCode = 13 Then
            ScanItems()
        End If
    End Sub
    ''' <summary>
    ''' Resolves the scanned text first as a batch number and then as a product barcode. It reads
    ''' the positive stock balances for that batch or product from Stockledger and appends one grid
    ''' row per batch, product and location. If the item is already in the grid, it only moves focus
    ''' to that row's quantity cell.
    ''' </summary>
    Sub ScanItems(Optional ByVal PQty As Decimal = 0)
        ' Invalid only shows a warning when no source location is chosen; the scan goes on anyway.
        Invalid()
        Dim CodeItemCheck As String = ""
        Dim D3 As New DataTable
        Dim batchno As String = ""
        Dim LocWhere As String
        Dim IDV As Integer

        If TCode.Text = "" Then Exit Sub


        ' Keeps one piece of text around "$": the part after the first "$" when the text starts
        ' with it, otherwise the part before. For example, "$ABC$12" splits to "", "ABC", "12" and
        ' keeps "ABC", while "ABC$12" keeps "ABC".
        If TCode.Text.ToString.Contains("$") Then

            Try
                If TCode.Text.ToString.StartsWith("$") Then
                    TCode.Text = TCode.Text.ToString.Split("$")(1)
                Else
                    TCode.Text = TCode.Text.ToString.Split("$")(0)
                End If
            Catch ex As Exception

            End Try

        End If

        Dim Skey As String
        ' Single quotes are doubled so the key can sit inside the SQL string literals below.
        Skey = TCode.Text.Replace("'", "''")
        Dim LocWhere1 As String = ""
        Dim Where1CompanyID As String = ""
        ' The filters are built only for a user tied to a location (set in LoadDisplay). LocWhere1
        ' holds the chosen SLocation id and later has "=" turned into "<>" to exclude it.
        ' Otherwise LocWhere1 and Where1CompanyID stay empty.
        If UserLocation <> 0 Then
            LocWhere = " And Location='" & UserLocation & "'"
            LocWhere1 = " And Location='" & SingleInteger(" Select Id from Master_Location where Name='" & SLocation.Text.Replace("'", "''") & "' ", False) & "'"
            Where1CompanyID = SingleInteger(" Select Id from Master_Company where Name='" & SCompany.Text.Replace("'", "''") & "' ", False)
        End If
        ' A nonzero batch ID makes rows match on Stockledger.Batchno. If the batch is not found,
        ' the barcode ID is used and PrdChk marks a product search. An unknown barcode leaves IDV
        ' at 0, giving " product='0'".
        IDV = SingleInteger(" Select ID from Master_batchlist where Batchno='" & Skey & "' ", False)
        Dim SearchKey As String = ""
        Dim PrdChk As Boolean = False

        If IDV <> 0 Then
            SearchKey = " batchno='" & IDV & "'"
        Else
            IDV = SingleInteger(" Select ID from Master_product where barcode='" & Skey & "' ", False)
            SearchKey = " product='" & IDV & "'"
            PrdChk = True
        End If
' Re-entry point for the product retry below.
check:

        ' Groups the current company's ledger by batch, product and location and keeps groups
        ' whose receipts minus issues are positive. For example, 10 in and 4 out gives Stock 6 and
        ' the row is kept, while 5 in and 5 out gives 0 and the row is dropped. ID is the location
        ' id and batch the batch id. TLStock is one subquery balance for the selected SCompany and
        ' SLocation, the same on every row.
        D3 = Get_Datatable("Select Location as ID,(Select Name from Master_Company where ID=(Select Company from Master_Location Where M.Location=ID)) as Company,(Select Name from Master_Location Where M.Location=ID) as Location,(Select Batchno from Master_batchlist where M.Batchno=ID) as Batchno,Batchno as batch,(Select Name from Master_Unit where ID= (Select Unit from Master_Pricelist where ID=(Select Defaultunit from Master_Product  where M.Product =ID))) as Unit,(Select Defaultunit from Master_Product  where M.Product =ID) as UnitID,(Select Name from Master_Product  where M.Product =ID) as Productname,(Select Barcode from Master_Product  where M.Product =ID) as Code,Product,IsNull(sum(receipt),0)-IsNull(sum(Issued ),0) as Stock,(Select IsNull(sum(receipt),0)-IsNull(sum(Issued ),0) from Stockledger M Where Company  ='" & Where1CompanyID & "' " & LocWhere1 & " And " & SearchKey & ")  as TLStock         from Stockledger M Where Company  ='" & Val(MAINFORM.CompanyName.Tag) & "'  And " & SearchKey & LocWhere1.Replace("=", "<>") & " Group By Batchno,Product,Location  Having (IsNull(sum(receipt),0)-IsNull(sum(Issued ),0))>0")

        If D3.Rows.Count = 0 Then
            ' For a product search with no rows, looks up the largest location id still holding
            ' positive stock. A nonzero result is stored in LocWhere and the code jumps back to
            ' check. Zero, or any batch search, exits with the grid and the text box unchanged.
            If PrdChk = True Then
                Dim LOC_CHECK As Integer = SingleInteger("Select Max(Location) from Stockledger M Where Company  ='" & Val(MAINFORM.CompanyName.Tag) & "'  And " & SearchKey & LocWhere1.Replace("=", "<>") & " Group By Location Having (Sum(Receipt)-Sum(Issued))>0 ", False)
                LocWhere = " And Location='" & LOC_CHECK & "'"
                If LOC_CHECK <> 0 Then GoTo check
            End If

            Exit Sub
        End If
        Dim I As Integer
        ' Compares only the first result row with existing rows: by batch number text for a batch
        ' search, by product name otherwise. A match moves focus there and exits without adding
        ' anything. If setting the cell throws, the next row is tried.
        For I = 0 To Pgrid.RowCount - 1

            If SearchKey.Contains("batchno") Then
                If Pgrid.Rows(I).Cells(MBatchNo.Name).Value = D3.Rows(0).Item("batchno") Then
                    Try
                        Pgrid.CurrentCell = Pgrid.Rows(I).Cells(MQty.Name)
                    Catch ex As Exception
                        GoTo NEXTI
                    End Try
                    Exit Sub
                End If
            Else
                If Pgrid.Rows(I).Cells(MProduct.Name).Value = D3.Rows(0).Item("ProductName") Then
                    Try
                        Pgrid.CurrentCell = Pgrid.Rows(I).Cells(MQty.Name)
                    Catch ex As Exception
                        GoTo NEXTI
                    End Try
                    Exit Sub
                End If
            End If
NEXTI:
        Next
        Dim J As Integer
        ' J starts at the row count before the loop and steps once per result row, addressing each
        ' appended row.
        J = Pgrid.Rows.Count
        For I = 0 To D3.Rows.Count - 1
            Pgrid.Rows.Add()
            ' Each cell keeps display text in Value and the database id in Tag: location, product,
            ' batch and unit. ErrorCheck and the row-delete handler read these Tags.
            Pgrid.Rows(J).Cells(MLocation.Name).Value = D3.Rows(I).Item("Location")
            Pgrid.Rows(J).Cells(MLocation.Name).Tag = D3.Rows(I).Item("ID")

            Pgrid.Rows(J).Cells(MProduct.Name).Tag = D3.Rows(I).Item("Product")
            Pgrid.Rows(J).Cells(MProduct.Name).Value = D3.Rows(I).Item("Productname")
            Pgrid.Rows(J).Cells(MBatchNo.Name).Tag = D3.Rows(I).Item("batch")
            Pgrid.Rows(J).Cells(MBatchNo.Name).Value = D3.Rows(I).Item("batchno")
            Pgrid.Rows(J).Cells(MStock.Name).Value = Val(D3.Rows(I).Item("Stock"))
            Pgrid.Rows(J).Cells(TLStock.Name).Value = Val(D3.Rows(I).Item("TLStock"))
            Pgrid.Rows(J).Cells(Company.Name).Value = D3.Rows(I).Item("Company")
            Pgrid.Rows(J).Cells(MUnit.Name).Value = D3.Rows(I).Item("Unit")
            Pgrid.Rows(J).Cells(MUnit.Name).Tag = D3.Rows(I).Item("UnitID")
            Pgrid.Rows(J).Cells(MQty.Name).Tag = 0

            If PQty <> 0 Then
                Pgrid.Rows(J).Cells(MQty.Name).Value = PQty
            End If
            ' A null batch id from unbatched stock becomes 0, so the rate below comes from
            ' master_pricelist by product instead of from the batch.
            If IsDBNull(Pgrid.Rows(J).Cells(MBatchNo.Name).Tag) Then Pgrid.Rows(J).Cells(MBatchNo.Name).Tag = 0
            If Val(Pgrid.Rows(J).Cells(MBatchNo.Name).Tag) <> 0 Then
                Pgrid.Rows(J).Cells(Rate.Name).Value = SingleSingle("Select SPLinclrate from  master_batchlist Where ID='" & D3.Rows(I).Item("batch") & "' ")
            Else
                Pgrid.Rows(J).Cells(Rate.Name).Value = SingleSingle("Select SPLinclrate from  master_pricelist Where productname='" & D3.Rows(I).Item("Product") & "' ")
            End If
            Pgrid.Rows(J).Cells(Code.Name).Value = D3.Rows(I).Item("code")
            ' Only the first appended row receives focus on its quantity cell.
            If I = 0 Then
                If I = 0 Then
                    Try
                        Pgrid.CurrentCell = Pgrid.Rows(J).Cells(MQty.Name)
                        Pgrid.Focus()
                    Catch ex As Exception
                    End Try
                End If
            End If
            J = J + 1
        Next

        ' The code box is cleared only after rows were appended; every early exit above keeps its
        ' text.
        TCode.Text = ""
    End Sub
    ''' <summary>
    ''' Fills both company lists, restricted to the current company when the option contains the
    ''' "ONLY CURRENT COMPANY LOCATION TRANSFER" text. It also clears both location boxes and reads
    ''' the user's location. If any step throws, the rest of the Try is skipped, but Clear still
    ''' runs because it sits outside the Try.
    ''' </summary>
    Sub LoadDisplay()
        Try
            Dim Where1 As String = ""


            If LOCATION_WISE_STOCK_MAINTAIN_OPTIONS.Contains("ONLY CURRENT COMPANY LOCATION TRANSFER") Then
                Where1 = " WHERE ID=" & MAINFORM.CompanyName.Tag
            End If


            SCompany.Properties.Items.Clear()

            FCompany.Properties.Items.Clear()
            FLocation.Text = ""
            FLocation.Properties.Items.Clear()
            SCompany.Properties.Items.Clear()
            SCompany.Text = ""
            SLocation.Properties.Items.Clear()
            SLocation.Text = ""
            Dim Da As New DataTable
            Da = Get_Datatable("Select Name From Master_Company " & Where1)
            Dim i As Integer
            For i = 0 To Da.Rows.Count - 1
                Dim Node As New TreeNode
                SCompany.Properties.Items.Add(Da.Rows(i).Item(0))
                FCompany.Properties.Items.Add(Da.Rows(i).Item(0))
            Next
            ' A nonzero UserLocation is what turns on the location filters in ScanItems.
            UserLocation = SingleInteger("Select Location from Master_User Where Id='" & Val(MAINFORM.Username.Tag) & "'", False)
        Catch ex As Exception

        End Try
        Clear()
    End Sub
    Sub LoadSection()
        Try
            SLocation.Text = ""
            SLocation.Properties.Items.Clear()
            Dim Da As New DataTable
            Dim Where1 As String = ""

            ' Lists the source company's locations, leaving out the location whose name is empty,
            ' or ID 0 when no such location exists.
            Da = Get_Datatable("Select Name From Master_Location Where Company in (Select ID From Master_Company where name='" & SCompany.Text.Replace("'", "''") & "') And  ID<>isnull((Select ID from Master_Location Where Name=''),0)")
            Dim i As Integer
            For i = 0 To Da.Rows.Count - 1
                Dim Node As New TreeNode
                SLocation.Properties.Items.Add(Da.Rows(i).Item(0))

            Next

        Catch ex As Exception

        End Try
    End Sub
    Sub LoadToSection()
        Try
            FLocation.Properties.Items.Clear()
            ' Choosing a destination company also blanks the source company text and the source
            ' location list.
            SCompany.Text = ""
            SLocation.Properties.Items.Clear()
            SLocation.Text = ""
            Dim Da As New DataTable
            Dim Where1 As String = ""

            Da = Get_Datatable("Select Name From Master_Location Where Company in (Select ID From Master_Company where name='" & FCompany.Text.Replace("'", "''") & "') " & Where1)
            Dim i As Integer
            For i = 0 To Da.Rows.Count - 1
                Dim Node As New TreeNode
                FLocation.Properties.Items.Add(Da.Rows(i).Item(0))
            Next

        Catch ex As Exception

        End Try
    End Sub

    Private Sub SSection_SelectedIndexChanged(sender As Object, e As EventArgs) Handles SCompany.SelectedIndexChanged
        ' A new source company blanks the chosen location before its list is refilled.
        SLocation.Text = ""
        LoadSection()
    End Sub

    Private Sub fSection_SelectedIndexChanged(sender As Object, e As EventArgs) Handles FCompany.SelectedIndexChanged
        FLocation.Text = ""
        LoadToSection()
    End Sub

    Private Sub FLocation_SelectedIndexChanged(sender As Object, e As EventArgs) Handles FLocation.SelectedIndexChanged
    End Sub

    Private Sub BTNCOUNTER_Click(sender As Object, e As EventArgs)
        Dim f2 As New MASTER_LOCATION
        If f2.ShowDialog = DialogResult.OK Then
        End If
    End Sub

    Private Sub PGrid_UserDeletingRow(sender As Object, e As DataGridViewRowCancelEventArgs) Handles Pgrid.UserDeletingRow
        ' Answering No cancels the deletion. Otherwise the voucher's saved lines are looked up by
        ' product and location, adding batch only when the row has a nonzero batch id.
        If MsgBox("Confirm To Delete This Row?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then e.Cancel = True : Exit Sub
        Dim Condi1 As String = ""
        If Val(Pgrid.Rows(e.Row.Index).Cells(MBatchNo.Name).Tag) <> 0 Then
            Condi1 = "  And BatchNo=" & Pgrid.Rows(e.Row.Index).Cells(MBatchNo.Name).Tag & ""
        End If

        Dim IDV As Integer = SingleInteger("Select Idv from rawmaterial_Body where vno='" & TInvoice.Text.Replace("'", "''") & "' and Product='" & Pgrid.Rows(e.Row.Index).Cells(MProduct.Name).Tag & "' " & Condi1 & " And Location=" & Pgrid.Rows(e.Row.Index).Cells(MLocation.Name).Tag & "", False)
        Dim Prod_IDV As Integer = SingleInteger("Select Idv from PRODUCTION_body where vno='" & TInvoice.Text.Replace("'", "''") & "' and Product='" & Pgrid.Rows(e.Row.Index).Cells(MProduct.Name).Tag & "' " & Condi1 & " And Location=" & Pgrid.Rows(e.Row.Index).Cells(MLocation.Name).Tag & "", False)
        If IDV <> 0 Then
            ' A raw-material line found queues both ids as "raw~production", for example "57~58".
            ' A missing production line gives "57~0".
            PGrid_UP_Deleted.Add(IDV & "~" & Prod_IDV)
        End If
    End Sub
End Class
