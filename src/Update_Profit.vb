''' <summary>
''' Dialog that runs one of three database recalculations on a BackgroundWorker, chosen by the
''' form's Tag. The recalculations are purchase-based cost rates and sales profit ("Profit"),
''' physical stock for products and batches ("Product"), or journal credit and debit totals for
''' accounts ("Accounts"). OK disables both buttons, starts a ticking counter in LStatus and
''' launches the worker. The worker calls OnlineUpdation. On completion the timer stops and
''' DialogResult OK closes the dialog. K is shared between the OK handler, which resets it, and the
''' Tick handler, which increments it.
''' </summary>
Public Class Update_Profit
    ''' <summary>
    ''' Counts timer ticks since OK was pressed, shown as a running number so the user sees the work
    ''' is still going.
    ''' </summary>
    Dim K As Integer = 0
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try
            K = 0
            OK_Button.Enabled = False
            Cancel_Button.Enabled = False
            Timer1.Enabled = True
            BW1.WorkerSupportsCancellation = True
            BW1.WorkerReportsProgress = True
            ' OnlineUpdation picks its work from Me.Tag, not from the argument passed here, and
            ' DoWork never reads CancellationPending.
            BW1.CancelAsync()
            BW1.RunWorkerAsync(Me.Text)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Only reachable before OK is pressed, because OK disables this button until the dialog
        ' closes.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            K = K + 1
            LStatus.Text = K
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BW1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BW1.DoWork
        Try
            OnlineUpdation()
        Catch ex As Exception

        End Try
    End Sub
    Sub OnlineUpdation()
        ' Each Tag value has its own independent blocks; any other Tag runs no SQL and the dialog
        ' still closes with OK.
        If Me.Tag = "Profit" Then
            Try
                Dim Dt As New DataTable
                ' For each non-batch product whose SPLInclRate is still zero, takes its latest
                ' purchase row (highest ID) with a nonzero net amount and derives a unit cost as
                ' Netamount/unitqty, e.g. 100/10 = 10.
                Dt = General_Class.Get_Datatable("Select (Select Unit from Purchase_Body Where id=T.ID) as UnitID,(Select Product from Purchase_Body Where id=T.ID) as Product,(Select Netamount/unitqty from Purchase_Body Where id=T.ID) as Netamount from (select  Max(ID) as ID from Purchase_Body   where Netamount<>0 and Batchno Is  Null  And Product not in (Select ID from master_product where SPLInclRate <>0) Group By Product)T ")
                For i = 0 To Dt.Rows.Count - 1
                    ' Every price-list row of the product gets cost times its own qty, so a pack
                    ' of 12 at unit cost 10 becomes 120.
                    General_Class.Cmd_Execute("UPDATE  master_pricelist set splinclrate=(" & Val(Dt.Rows(i)("Netamount")) & ")*qty  where ProductName ='" & Val(Dt.Rows(i)("Product")) & "'")
                    ' The product's PInclRate is copied from its BASE price-list row.
                    General_Class.Cmd_Execute("Update Master_PRODUCT Set PInclRate=(select splinclrate from master_pricelist where TYPE='BASE' And Master_product.ID=Productname) Where ID='" & Val(Dt.Rows(i)("Product")) & "'")
                    ' Does not depend on the loop row. Fills sales lines with no sp_rate and no
                    ' batch from the unit's price-list rate, e.g. rate 10, Quantity 3, NetAmount
                    ' 45 gives nsp_rate 30 and profit 15. Rows already rated are left alone.
                    General_Class.Cmd_Execute("update sales_body set sp_rate=(Select SPLInclRate from Master_pricelist Where sales_body.unit=id),nsp_rate=(Select SPLInclRate*sales_body.Quantity  from Master_pricelist Where sales_body.unit=id),profit=(Select sales_body.NetAmount -( SPLInclRate*sales_body.Quantity) from Master_pricelist Where sales_body.unit=id)  where IsNull(sp_rate,0)=0 and isnull(BatchNo,0) =0")
                Next
            Catch ex As Exception

            End Try
            Try
                Dim Dt As New DataTable
                ' Same idea per batch: latest purchase per BatchNo, cost is Netamount/Quantity,
                ' skipping batches whose SPLInclRate is already nonzero.
                Dt = General_Class.Get_Datatable("Select (Select BatchNo  from Purchase_Body Where id=T.ID) as BatchID,(Select Product from Purchase_Body Where id=T.ID) as Product,(Select Netamount/Quantity from Purchase_Body Where id=T.ID) as Netamount from (select  Max(ID) as ID from Purchase_Body   where Netamount<>0 and Batchno Is Not Null  And BatchNo  not in (Select ID from Master_BatchList  where SPLInclRate <>0) Group By BatchNo )T")
                For i = 0 To Dt.Rows.Count - 1
                    General_Class.Cmd_Execute("Update Master_Batchlist Set SPLInclRate='" & Val(Dt.Rows(i)("Netamount")) & "' Where ID='" & Val(Dt.Rows(i)("BatchID")) & "'")
                    ' The product's PInclRate becomes the highest rate among all of its batches.
                    General_Class.Cmd_Execute("Update Master_PRODUCT Set PInclRate=(select Max(SPLInclRate) from master_batchlist where Master_product.ID=Productname) Where ID='" & Val(Dt.Rows(i)("Product")) & "'")
                    General_Class.Cmd_Execute("update sales_body set sp_rate=(Select SPLInclRate from Master_pricelist Where sales_body.unit=id),nsp_rate=(Select SPLInclRate*sales_body.Quantity  from Master_pricelist Where sales_body.unit=id),profit=(Select sales_body.NetAmount -( SPLInclRate*sales_body.Quantity) from Master_pricelist Where sales_body.unit=id)  where IsNull(sp_rate,0)=0 and isnull(BatchNo,0) =0")

                Next
            Catch ex As Exception

            End Try

        End If

        If Me.Tag = "Product" Then
            Try
                Dim Dt As New DataTable
                ' Picks products whose quantity differs from the ledger balance (receipts minus
                ' issues, rounded to 3 places). Stock is ledger balance minus (quantity minus
                ' physicalstock), e.g. 50 - (48 - 45) = 47.
                Dt = General_Class.Get_Datatable("select id,isnull((select sum(isnull(receipt,0))-sum(isnull(issued,0)) from stockledger where master_product.ID=PRODUCT),0)-(isnull(quantity,0)-isnull(physicalstock,0)) as stock  from master_product  where quantity<>isnull((select round(sum(isnull(receipt,0))-sum(isnull(issued,0)),3) from stockledger where master_product.ID=PRODUCT),0) ")
                For i = 0 To Dt.Rows.Count - 1
                    ' Column 1 is the computed stock, column 0 the product ID.
                    General_Class.Cmd_Execute("Update Master_PRODUCT Set Physicalstock=" & Val(Dt.Rows(i)(1)) & " Where ID='" & Val(Dt.Rows(i)(0)) & "'")
                Next
            Catch ex As Exception

            End Try
            Try
                Dim Dt As New DataTable
                ' Batch version of the product stock query, matching ledger rows on batchno
                ' instead of PRODUCT.
                Dt = General_Class.Get_Datatable("select id,isnull((select sum(isnull(receipt,0))-sum(isnull(issued,0)) from stockledger where master_batchlist.ID=batchno),0)-(isnull(quantity,0)-isnull(physicalstock,0)) as stock  from Master_BatchList where  quantity<>isnull((select round(sum(isnull(receipt,0))-sum(isnull(issued,0)),3) from stockledger where Master_BatchList.ID=batchno),0) ")
                For i = 0 To Dt.Rows.Count - 1
                    General_Class.Cmd_Execute("Update Master_Batchlist Set Physicalstock=" & Val(Dt.Rows(i)(1)) & " Where ID='" & Val(Dt.Rows(i)(0)) & "'")
                Next
            Catch ex As Exception

            End Try
        End If

        If Me.Tag = "Accounts" Then
            Try
                Dim Dt As New DataTable
                ' Accounts with no ledger rows give a NULL sum, so the Balance comparison is not
                ' true and they are not selected. The credit column is ledger credits minus the
                ' account's Credit, e.g. 500 - 300 = 200.
                Dt = General_Class.Get_Datatable("select ID, isnull((select sum(isnull(credit,0)) from s_accountledger where master_account.ID=Accountid ),0)-isnull(Credit ,0) as credit,isnull((select sum(isnull(debit,0)) from s_accountledger where master_account.ID=Accountid ),0)-isnull(debit ,0) as debit from master_Account where Balance<>(select sum(isnull(debit,0))-sum(isnull(credit,0)) from s_accountledger where Master_Account.ID=Accountid ) ")
                For i = 0 To Dt.Rows.Count - 1
                    General_Class.Cmd_Execute("update master_Account set JournalEntryCredit=" & Val(Dt.Rows(i)(1)) & ",JournalEntryDebit=" & Val(Dt.Rows(i)(2)) & " Where ID='" & Val(Dt.Rows(i)(0)) & "'")
                Next
            Catch ex As Exception

            End Try
        End If
    End Sub
    Private Sub BW1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BW1.RunWorkerCompleted
        Try
            Timer1.Enabled = False

            ' Setting DialogResult on a modally shown form closes it.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK

        Catch ex As Exception

        End Try

    End Sub
End Class
