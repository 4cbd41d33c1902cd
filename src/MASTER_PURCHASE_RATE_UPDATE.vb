''' <summary>
''' Lets a user review purchase vouchers, adjust each product's sale and wholesale rates against its
''' net purchase cost, and record who checked the voucher. On load, Cleardata calls LoadData to fill
''' DGV with vouchers whose Checkedby is empty. Picking one, either by its Click cell or through the
''' search dialog, runs Productinfo, which fills the header labels and the PGrid lines. Each
''' finished cell edit in PGrid goes to Marginsload, which keeps a rate and its margin percentage in
''' step. Saving writes product and BASE price list rows, stamps the voucher's CheckedBy, then
''' reloads the pending list.
''' </summary>
Public Class MASTER_PURCHASE_RATE_UPDATE
    Dim STRURL As String = ""

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub BTN_SEARCH_Click(sender As System.Object, e As System.EventArgs) Handles BTN_SEARCH.Click
        Dim SearchForm As New frmSEARCH
        ' The search matches the voucher number or the supplier name, but only among vouchers that
        ' already have a Checkedby value. That is the opposite set from LoadData's list, so this
        ' is how checked vouchers are reopened. The value returned in Quota is used as a voucher
        ' number.
        SearchForm.Query = "Select Top(20) ID,VNo,(Select Name from Master_Account Where ID=H.Account) as Name,Invoicevalue from Purchase_Header H Where (VNo Like '%#values#%' or (Select Name from Master_Account Where ID=H.Account) Like '%#values#%') And IsNull(Checkedby,'')<>''"
        If SearchForm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Productinfo(SearchForm.Quota)
        End If
    End Sub
    Public Sub Productinfo(ByVal vno As String)
        ' Everything after this clear runs inside a Try that swallows errors, so a failed query
        ' leaves the grid empty with no message.
        PGrid.Rows.Clear()
        Try
            ' Quotes are doubled for the SQL literal. If no header matches, the labels keep their
            ' previous values. If several rows match, the last one wins.
            Using MainDT = General_Class.Get_Datatable("select VNo,Convert(Decimal(15,2),invoicevalue) as amount,Refvno+' / '+Convert(Nvarchar(20),refdate,103) as Invoice,IsNull(Checkedby,'') as Checkedby,(Select name from master_account where id=h.account) as Particular,invoicevalue from PURCHASE_HEADER h Where VNo='" & Replace(vno, "'", "''") & "'")
                For i = 0 To MainDT.Rows.Count - 1
                    LVNo.Text = MainDT.Rows(i)("vno")
                    LInvoice.Text = MainDT.Rows(i)("invoice")
                    LSupplier.Text = MainDT.Rows(i)("Particular")
                    LVerify.Text = MainDT.Rows(i)("Checkedby")
                    Label13.Text = MainDT.Rows(i)("amount")
                Next
            End Using

            ' Each line's NETRate is NETAMOUNT/QUANTITY, and SRate and WSRate are the highest BASE
            ' price list rates. A zero quantity makes the SQL division fail, which the outer Try
            ' hides, so no lines load.
            Using MainDT = General_Class.Get_Datatable("select ID,Product,(Select Barcode from master_product where id=b.product) as Barcode,(Select Name from master_product where id=b.product) as Productname,Convert(decimal(15,2),Purchaserate) as Purchaserate,(Select Name from Master_Account Where ID=B.Tax) as Taxname,Tax,Convert(Decimal(15,2),NETAMOUNT/QUANTITY) as NETRate,(Select Convert(Decimal(15,2), Max(Salesrate)) from Master_Pricelist Where Productname=b.product aND Type='BASE') AS SRate,(Select Convert(Decimal(15,2), Max(Salesrate1)) from Master_Pricelist Where Productname=b.product aND Type='BASE') AS WSRate,Convert(Decimal(15,2),Quantity) as Qty,Convert(Decimal(15,2),Netamount) as Amount from Purchase_Body b Where VNo='" & Replace(vno, "'", "''") & "'")
                For i = 0 To MainDT.Rows.Count - 1
                    PGrid.Rows.Add()
                    PGrid.Rows(i).Cells(LineSNo.Name).Value = i + 1
                    ' The row Tag holds the body line ID, and save skips rows whose Tag is 0. The
                    ' product cell's Tag holds the product ID, which both save updates use in
                    ' their WHERE clauses.
                    PGrid.Rows(i).Tag = Val(MainDT.Rows(i)("ID"))
                    PGrid.Rows(i).Cells(Product_Name.Name).Value = MainDT.Rows(i)("ProductName")
                    PGrid.Rows(i).Cells(Product_Name.Name).Tag = MainDT.Rows(i)("Product")
                    PGrid.Rows(i).Cells(Barcode.Name).Value = MainDT.Rows(i)("Barcode")
                    ' Here grid column names double as result column names, so renaming one of
                    ' these columns breaks the lookup.
                    PGrid.Rows(i).Cells(PurchaseRate.Name).Value = MainDT.Rows(i)(PurchaseRate.Name)
                    PGrid.Rows(i).Cells(Tax.Name).Value = MainDT.Rows(i)("Taxname")
                    PGrid.Rows(i).Cells(Tax.Name).Tag = Val(MainDT.Rows(i)(Tax.Name))
                    PGrid.Rows(i).Cells(NETRate.Name).Value = MainDT.Rows(i)(NETRate.Name)
                    PGrid.Rows(i).Cells(SRate.Name).Value = MainDT.Rows(i)(SRate.Name)
                    PGrid.Rows(i).Cells(WSRate.Name).Value = MainDT.Rows(i)(WSRate.Name)
                    PGrid.Rows(i).Cells(Qty.Name).Value = MainDT.Rows(i)(Qty.Name)
                    PGrid.Rows(i).Cells(AMount.Name).Value = MainDT.Rows(i)(AMount.Name)
                    Try
                        Dim Pur, Mar, WMar, SMar, SWMar As Decimal
                        Pur = Val(MainDT.Rows(i)(NETRate.Name))
                        Mar = Val(MainDT.Rows(i)(SRate.Name))
                        WMar = Val(MainDT.Rows(i)(WSRate.Name))
                        ' Margin is the markup on net cost: net 80 and sale 100 give
                        ' (100-80)/80*100 = 25. A net rate of 0 throws on the division. The inner
                        ' Try catches it, leaving the margin cells blank while the row stays.
                        SMar = Math.Round(((Mar - Pur) / Pur) * 100, 2)
                        PGrid.Rows(i).Cells(SMargin.Name).Value = Val(SMar)
                        SWMar = Math.Round(((WMar - Pur) / Pur) * 100, 2)
                        PGrid.Rows(i).Cells(WSMargin.Name).Value = Val(SWMar)
                    Catch ex As Exception

                    End Try

                Next
            End Using
        Catch ex As Exception

        End Try
    End Sub
    Public Sub Marginsload(ByVal col As String, ByVal i As Integer)
        ' Editing a margin sets the rate to net plus net*pct/100: net 80 at 25% gives 80 + 20 =
        ' 100. Editing a rate recomputes the percentage the same way as Productinfo. Edits to any
        ' other column change nothing.
        If col = SMargin.Name Then
            Dim MarginPer As Decimal
            MarginPer = Val(PGrid.Rows(i).Cells(SMargin.Name).Value)
            Dim Margin As Decimal = Val(PGrid.Rows(i).Cells(NETRate.Name).Value) * MarginPer * 0.01
            PGrid.Rows(i).Cells(SRate.Name).Value = Val(Math.Round(Margin + Val(PGrid.Rows(i).Cells(NETRate.Name).Value), 2))
        ElseIf col = WSMargin.Name Then
            Dim MarginPer As Decimal
            MarginPer = Val(PGrid.Rows(i).Cells(WSMargin.Name).Value)
            Dim Margin As Decimal = Val(PGrid.Rows(i).Cells(NETRate.Name).Value) * MarginPer * 0.01
            PGrid.Rows(i).Cells(WSRate.Name).Value = Val(Math.Round(Margin + Val(PGrid.Rows(i).Cells(NETRate.Name).Value), 2))
        ElseIf col = SRate.Name Then
            Dim Pur, Mar, SMar As Decimal
            Pur = Val(PGrid.Rows(i).Cells(NETRate.Name).Value)
            Mar = Val(PGrid.Rows(i).Cells(SRate.Name).Value)
            ' This method has no Try of its own, so a net rate of 0 raises the division exception
            ' back through CellEndEdit.
            SMar = Math.Round(((Mar - Pur) / Pur) * 100, 2)
            PGrid.Rows(i).Cells(SMargin.Name).Value = Val(SMar)
        ElseIf col = WSRate.Name Then
            Dim Pur, Mar, WSMar As Decimal
            Pur = Val(PGrid.Rows(i).Cells(NETRate.Name).Value)
            Mar = Val(PGrid.Rows(i).Cells(WSRate.Name).Value)
            WSMar = Math.Round(((Mar - Pur) / Pur) * 100, 2)
            PGrid.Rows(i).Cells(WSMargin.Name).Value = Val(WSMar)
        End If
    End Sub
    Private Sub BTN_SAVE_Click(sender As System.Object, e As System.EventArgs) Handles BTN_SAVE.Click
        Dim RtN As Boolean = False
        ' The prompt is titled with the voucher number and prefilled with the current verifier.
        ' Cancelling returns an empty string, which is then stored and keeps the voucher in the
        ' pending list.
        Dim ChString As String = InputBox("Checked By", LVNo.Text, LVerify.Text)
        For i = 0 To PGrid.RowCount - 1
            If Val(PGrid.Rows(i).Tag) <> 0 Then
                ' The product master takes the line's barcode and tax ID, and its SPLInclRate is
                ' set to the net rate.
                RtN = General_Class.Cmd_Execute("UPDATE Master_Product SET Barcode='" & Replace(Convert.ToString(PGrid.Rows(i).Cells(Barcode.Name).Value), "'", "''") & "',Tax='" & Val(PGrid.Rows(i).Cells(Tax.Name).Tag) & "',SPLInclRate='" & Val(PGrid.Rows(i).Cells(NETRate.Name).Value) & "' Where ID='" & Val(PGrid.Rows(i).Cells(Product_Name.Name).Tag) & "' ")
                RtN = General_Class.Cmd_Execute("UPDATE Master_Pricelist SET Purchaserate='" & Val(PGrid.Rows(i).Cells(PurchaseRate.Name).Value) & "',Salesrate='" & Val(PGrid.Rows(i).Cells(SRate.Name).Value) & "',Salesrate1='" & Val(PGrid.Rows(i).Cells(WSRate.Name).Value) & "' Where Productname='" & Val(PGrid.Rows(i).Cells(Product_Name.Name).Tag) & "' And Type='BASE' ")
            End If
        Next
        ' RtN holds only the result of the last update in the loop. If no row had a nonzero Tag,
        ' it stays False and the failure message is shown.
        If RtN = True Then
            RtN = General_Class.Cmd_Execute("UPDATE Purchase_Header SET CheckedBy='" & Replace(ChString, "'", "''") & "' Where VNO='" & Replace(LVNo.Text, "'", "''") & "' ")
            MsgBox("Data Stored Successfully")
            Cleardata()
        Else
            MsgBox("Data Process Failed,Try Again")
        End If
    End Sub
    Public Sub Cleardata()
        ' The list is reloaded before clearing, so a voucher just stamped with a non-empty
        ' CheckedBy drops out of it.
        LoadData()
        PGrid.Rows.Clear()
        LVNo.Text = ""
        LSupplier.Text = ""
        LInvoice.Text = ""
        LVerify.Text = ""
    End Sub
    Public Sub LoadData()
        DGV.Rows.Clear()
        Dim DT As New DataTable
        ' Only unchecked vouchers are listed, with the invoice value rounded to a whole number for
        ' display.
        DT = General_Class.Get_Datatable("select ID, VNo,Convert(Decimal(15,0),Invoicevalue) as Invoicevalue from PURCHASE_HEADER Where IsNull(Checkedby,'')=''")
        For n = 0 To DT.Rows.Count - 1
            DGV.Rows.Add()
            DGV.Rows(n).Cells(DVNo.Name).Value = DT.Rows(n)("VNo")
            DGV.Rows(n).Cells(DAmount.Name).Value = DT.Rows(n)("Invoicevalue")
            DGV.Rows(n).Cells(DClick.Name).Value = "Click"
        Next n
    End Sub
    Private Sub DGV_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellClick
        Try
            ' Only the Click column opens a voucher. Clicks that give an invalid index, such as on
            ' headers, throw and are silently ignored.
            If DGV.Columns(e.ColumnIndex).Name = DClick.Name Then
                Productinfo(DGV.Rows(e.RowIndex).Cells(DVNo.Name).Value)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub MASTER_PURCHASE_RATE_UPDATE_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        PGrid.DefaultCellStyle.ForeColor = Color.Black
        ' Load starts from an empty detail view and a fresh list of unchecked vouchers.
        Cleardata()
    End Sub

    Private Sub PGrid_CellEndEdit(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles PGrid.CellEndEdit
        ' Every finished edit is passed on with its column name, and Marginsload decides from that
        ' name whether to act.
        Marginsload(PGrid.Columns(e.ColumnIndex).Name, e.RowIndex)
    End Sub
End Class
