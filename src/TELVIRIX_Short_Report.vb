''' <summary>
''' A read-only grid report that loads rows from the SQL in Query and, when the cheque columns are
''' visible, adds a bold TOTAL row after each run of rows that share a cheque date. The Load handler
''' builds optional company filter fragments and sets cheque-column visibility from the form's Text
''' before it calls Dash_CreditRec, so Query must already be set when the form loads.
''' showhistory_Click swaps Query for a non-pending cheque query and reruns Load. Clicking the View
''' column opens a cheque, transfer, status or ledger form, chosen by the form's Text.
''' </summary>
Public Class TELVIRIX_Short_Report
    ''' <summary>
    ''' SQL text that Dash_CreditRec runs; the caller sets it before the form loads, and
    ''' showhistory_Click replaces it.
    ''' </summary>
    Public Query As String = ""
    Dim CompanyWise As Integer = 0
    ''' <summary>
    ''' Company filter written as "And Company='n'" to follow an existing condition; it stays empty
    ''' unless the company-wise option is 1.
    ''' </summary>
    Dim CompanyStr As String = ""
    ''' <summary>
    ''' The same filter written as "Company='n' And" to go in front of a condition. The history
    ''' queries insert it right after Where.
    ''' </summary>
    Dim CompanyStr1 As String = ""
    ''' <summary>
    ''' Rebuilds the grid from scratch, and errors are swallowed at every level. i is the next grid
    ''' row and moves ahead of j by one for each TOTAL row inserted.
    ''' </summary>
    Sub Dash_CreditRec()
        Try

            Dim dtp As DataTable
            DGV.Rows.Clear()
            ' Uses General_Class.Get_Datatable when QueryValues is Nothing, and otherwise
            ' Sql_Table with those values.
            dtp = New DataTable : dtp = If(QueryValues Is Nothing, General_Class.Get_Datatable(Query), Sql_Table(Query, QueryValues))
            Dim Str As String = ""
            Dim i As Int16 = 0
            Dim chDate As String = ""
            ' m sums NetAmount for the current cheque-date group, and GT keeps a running total
            ' across all groups.
            Dim m As Decimal = 0
            Dim GT As Decimal = 0
            For j As Integer = 0 To dtp.Rows.Count - 1
                Try
                    If Chequedate.Visible Then

                        If j <> 0 Then
                            ' A change of date closes the previous group. For dates A 100, A 50, B
                            ' 30, the third row first adds TOTAL with Amount 150 and CustomerName
                            ' 150 (GT); the end block later adds 30 with GT 180. The query must
                            ' sort by cheque date, or one date gets several TOTAL rows.
                            If chDate <> dtp.Rows(j)("Cheque_date") Then
                                DGV.Rows.Add()
                                DGV.Rows(i).DefaultCellStyle.Font = New Font(DGV.Font, FontStyle.Bold)
                                DGV.Rows(i).Cells(Amount.Name).Value = m
                                GT += m
                                DGV.Rows(i).Cells(CustomerName.Name).Value = GT
                                DGV.Rows(i).Cells(Status.Name).Value = "TOTAL"
                                ' The total row is stamped with the previous source row's date,
                                ' which belongs to the group it closes.
                                DGV.Rows(i).Cells(Chequedate.Name).Value = dtp.Rows(j - 1)("Cheque_date")
                                DGV.Rows(i).Cells(Amount.Name).ReadOnly = True
                                i = i + 1
                                m = 0
                            End If
                        End If
                    End If

                    DGV.Rows.Add()


                    DGV.Rows(i).Cells(CustomerName.Name).Value = dtp.Rows(j)("CName")
                    DGV.Rows(i).Cells(Contact.Name).Value = dtp.Rows(j)("Contact")
                    DGV.Rows(i).Cells(VNo.Name).Value = dtp.Rows(j)("VNo")
                    Dim Type As String = ""
                    If CDbl(Val(dtp.Rows(j)("Balance"))) < 0 Then
                        Type = ".Dr"
                    Else

                        Type = ".Cr"
                    End If

                    DGV.Rows(i).Cells(Amount.Name).Value = dtp.Rows(j)("NetAmount")
                    DGV.Rows(i).Cells(Balance.Name).Value = Math.Abs(Math.Round(CDbl(Val(dtp.Rows(j)("Balance"))), 2)) & Type
                    If Chequedate.Visible Then
                        Try
                            DGV.Rows(i).Cells(Chequedate.Name).Value = dtp.Rows(j)("Cheque_date")
                            DGV.Rows(i).Cells(ChequeNo.Name).Value = dtp.Rows(j)("Chequeno")
                            DGV.Rows(i).Cells(Status.Name).Value = dtp.Rows(j)("ChequeStatus")
                            DGV.Rows(i).Cells(Chequedate.Name).Value = dtp.Rows(j)("Cheque_date")
                            ' Val turns a non-numeric NetAmount into 0, so that row adds nothing
                            ' to the group sum.
                            m += Val(dtp.Rows(j)("NetAmount"))
                            chDate = dtp.Rows(j)("Cheque_date")
                        Catch ex As Exception

                        End Try
                        ' chDate is read back from the grid cell after the Try. If reading the
                        ' source row failed, it holds what the cell got, which is empty when
                        ' nothing was written.
                        chDate = Convert.ToString(DGV.Rows(i).Cells(Chequedate.Name).Value)
                    End If
                    ' This "Ok" text sits in the View column that DGV_Cellclick responds to.
                    DGV.Rows(i).Cells(View.Name).Value = "Ok"
                    i = i + 1
                Catch ex As Exception
                End Try
            Next
            ' Closes the last group. It is skipped when m is 0, so a final group that sums to zero
            ' gets no TOTAL row.
            Try
                If Chequedate.Visible Then
                    If m <> 0 Then
                        DGV.Rows.Add()
                        DGV.Rows(i).DefaultCellStyle.Font = New Font(DGV.Font, FontStyle.Bold)
                        DGV.Rows(i).Cells(Amount.Name).Value = m
                        GT += m
                        DGV.Rows(i).Cells(CustomerName.Name).Value = GT
                        DGV.Rows(i).Cells(Status.Name).Value = "TOTAL"
                        DGV.Rows(i).Cells(Amount.Name).ReadOnly = True
                        DGV.Rows(i).Cells(Chequedate.Name).Value = dtp.Rows(dtp.Rows.Count - 1)("Cheque_date")
                        i = i + 1
                        m = 0
                    End If
                End If
            Catch ex As Exception
            End Try
            ' Forms titled with "AGE" hide Amount, and the VNo column is relabelled "Last Sales".
            If Text.Contains("AGE") = True Then
                Amount.Visible = False : VNo.HeaderText = "Last Sales"
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Punkdashboard_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Val of the option value; only exactly 1 turns on the company filters, which use the
        ' numeric Tag of the company bar item.
        CompanyWise = Val(MAINFORM.GENERAL_OPTIONS_1.Item("Companywise"))
        If CompanyWise = 1 Then
            CompanyStr = "  And Company='" & Val(CType(MAINFORM.CompanyName, DevExpress.XtraBars.BarItem).Tag) & "' "
            CompanyStr1 = "  Company='" & Val(CType(MAINFORM.CompanyName, DevExpress.XtraBars.BarItem).Tag) & "' And  "
        End If

        DGV.DefaultCellStyle.ForeColor = Color.Black
        ' Visibility must be set before Dash_CreditRec runs, because its subtotal logic depends on
        ' Chequedate.Visible.
        If Text.Contains("PDC") = True Then
            Chequedate.Visible = True
            ChequeNo.Visible = True
            showhistory.Visible = True
        Else
            Chequedate.Visible = False
            ChequeNo.Visible = False
            showhistory.Visible = False
        End If
        Dash_CreditRec()
    End Sub
    ''' <summary>
    ''' Only clicks in the View column do anything. The form's Text decides which form opens, and
    ''' PDC is checked first.
    ''' </summary>
    Private Sub DGV_Cellclick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellClick
        Try
            If DGV.Columns(e.ColumnIndex).Name = View.Name Then
                If Text.Contains("PDC") = True Then
                    Dim chequeForm As New frmCheque
                    Dim DTPC As New DataTable
                    Dim voucherNo As String = DGV.Rows(e.RowIndex).Cells(VNo.Name).Value
                    ' Single quotes in the voucher number are doubled before the number is put
                    ' into the SQL. The loop overwrites the dialog fields for each row, so the
                    ' last row wins.
                    DTPC = General_Class.Get_Datatable("select (Debit+Credit) as Amount,ChequeDate ,ChequeNo ,Account,(Select name from Master_Account where M.Account=id) as BankName,IsNull(ChequeStatus,'PENDING') as ChequeStatus,Remarks from Cash_Header M Where VNo='" & Replace(voucherNo, "'", "''") & "' ")
                    For i As Integer = 0 To DTPC.Rows.Count - 1
                        chequeForm.LInvoicevalue.Text = DTPC.Rows(i)(0)
                        chequeForm.ChequeDate.EditValue = DTPC.Rows(i)(1)
                        chequeForm.ChequeNo.Text = DTPC.Rows(i)(2)
                        chequeForm.Bankname.Text = Convert.ToString(DTPC.Rows(i)(4))
                        chequeForm.Lstatus.Text = DTPC.Rows(i)(5)
                        chequeForm.TRemarks.Text = Convert.ToString(DTPC.Rows(i)(6))
                        chequeForm.lvno.Text = voucherNo
                    Next
                    If chequeForm.ShowDialog = Windows.Forms.DialogResult.OK Then
                        ' An OK from the cheque dialog is passed on as this form's own
                        ' DialogResult.
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                    End If
                ElseIf Text.Contains("ORDER PENDING") = True Then
                    Dim voucherNo As String = DGV.Rows(e.RowIndex).Cells(VNo.Name).Value
                    Dim Booking As New frmInternaltransfer
                    Booking.AccessibleName = "INTERNAL TRANSFER"
                    Booking.Text = "INTERNAL TRANSFER"
                    ' Opens as a non-modal MDI child of MAINFORM with that voucher's orders
                    ' loaded.
                    Booking.LoadOrders(voucherNo)
                    Booking.MdiParent = MAINFORM
                    Booking.Show()

                ElseIf Text.Contains("INTERNAL TRANSFER") = True Then
                    Dim statusForm As New frmInternaltransfer_status
                    Dim DTPC As New DataTable
                    Dim voucherNo As String = DGV.Rows(e.RowIndex).Cells(VNo.Name).Value
                    ' Only transfers still PENDING in Remarks6 come back. Indexes 6 and 7 below
                    ' are NetAmount and chequestatus.
                    DTPC = General_Class.Get_Datatable("Select (Select Name from Master_COMPANY where (select max(company) from rawmaterial_body where vno=sh.vno) =ID)+' (To->) '+(Select Left(Name,10) from Master_Company Where ID=Sh.company) as CName,(Select Phone1  from Master_Account where sh.Account =ID) as Contact,VNo,0 as Balance,'' as Cheque_date,'' as Chequeno,NetAmount ,IsNull(Remarks6,'PENDING') as chequestatus  from Production_Header  sh  Where  VNo='" & Replace(voucherNo, "'", "''") & "' And IsNull(Remarks6,'PENDING')='PENDING' ")

                    For i As Integer = 0 To DTPC.Rows.Count - 1
                        statusForm.LInvoicevalue.Text = DTPC.Rows(i)(6)
                        statusForm.Lstatus.Text = DTPC.Rows(i)(7)
                        statusForm.TRemarks.Text = ""
                        statusForm.lvno.Text = voucherNo
                    Next
                    If statusForm.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                    End If
                Else
                    Dim ledger = New frmLedger
                    ledger.Types = "Ledger"
                    ' The ledger opens for the name in the clicked row's CustomerName cell.
                    ledger.RefName = DGV.Rows(e.RowIndex).Cells(CustomerName.Name).Value
                    If ledger.ShowDialog = Windows.Forms.DialogResult.OK Then
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub showhistory_Click(sender As Object, e As EventArgs) Handles showhistory.Click
        ' History lists cheques whose header status is not Pending, newest first. "PDC Receipt"
        ' uses Credit as NetAmount, and everything else uses Debit.
        If Text.Contains("PDC Receipt") = True Then
            Query = "Select (Select Name from Master_Account where sh.Account =ID) as CName,(Select Phone1  from Master_Account where sh.Account =ID) as Contact,VNo,IsNull((Select SUM(Debit)-SUM(Credit) from   S_B_AccountLedger  Where  " & CompanyStr1 & " Sh.Account  =Account),0) as Balance,Convert(nvarchar(20),ChequeDate,3) as Cheque_date,Chequeno,Credit as NetAmount ,(Select IsNull(ChequeStatus,'PENDING') from CAsh_header where vno=Sh.vno) as chequestatus  from Cash_Body  sh Where " & CompanyStr1 & " Credit<>0  And Type='Cheque' and VNo in (Select VNo from Cash_header Where  IsNull(ChequeStatus,'Pending')<>'Pending')  ORDER BY ChequeDate DESC "
        Else
            Query = "Select (Select Name from Master_Account where sh.Account =ID) as CName,(Select Phone1  from Master_Account where sh.Account =ID) as Contact,VNo,IsNull((Select SUM(Debit)-SUM(Credit) from   S_B_AccountLedger  Where  " & CompanyStr1 & " Sh.Account  =Account),0) as Balance,Convert(nvarchar(20),ChequeDate,3) as Cheque_date,Chequeno,Debit as NetAmount ,(Select IsNull(ChequeStatus,'PENDING') from CAsh_header where vno=Sh.vno) as chequestatus  from Cash_Body  sh Where " & CompanyStr1 & "  Debit<>0  And Type='Cheque' and VNo in (Select VNo from Cash_header Where  IsNull(ChequeStatus,'Pending')<>'Pending')  ORDER BY ChequeDate DESC "
        End If
        ' Rerunning Load rebuilds the company filters and the grid with the new Query.
        Punkdashboard_Load(sender, e)
    End Sub

End Class
