' Records one user's daily cash count and reloads it by a voucher key. The opening and closing
' denomination grids (odgv, cdgv) are saved with their totals and comments as a single
' Daycash_clear row. Voucher derives that key from the chosen date and user, and both Save and
' Load_Info call it before they delete, insert or select by it. When nothing is saved for the day,
' Load_Info fills the opening grid from the previous day's closing grid. loadtransaction builds a
' signed summary of the day's transactions in tdgv, and lOADADVANCE reads advance totals. The
' shared field dateinfo holds the date as yyyy-MM-dd, and datechange suppresses the date-change
' handler while code sets the date.
Imports System.IO.Ports
Imports DevExpress.XtraReports.UI
Partial Public Class DAYCASH
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Rebuilds the opening grid from a string that Save stored, with rows separated by "~" and
    ''' cells by ","; for example "0.5,4,2~1,3,3" gives two rows, the first with cells "0.5", "4"
    ''' and "2". The grid is cleared first, so the string index i is also the grid row index. Any
    ''' exception, such as more cells than columns, is swallowed and leaves the grid partly filled.
    ''' </summary>
    Sub gridopen(ByVal str1 As String)
        odgv.Rows.Clear()
        Try
            Dim str() As String = str1.Split(CChar("~"))
            Dim i As Integer
            For i = 0 To str.Length - 1
                Dim str2 As String() = str(i).Split(CChar(","))
                Dim j As Integer
                odgv.Rows.Add()
                For j = 0 To str2.Length - 1
                    odgv.Rows(i).Cells(j).Value = str2(j)
                Next
            Next
            ' The "total" row is added after every data row, so it is always last, and caldata
            ' runs only once that row exists.
            Try
                odgv.Rows.Add()
                Dim last As Integer = odgv.Rows.Count - 1
                odgv.Rows(last).Cells(0).Value = "total"
                odgv.Rows(last).Cells(1).Value = 0
                odgv.Rows(last).Cells(2).Value = 0
                caldata()
            Catch ex As Exception

            End Try
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Sets vno.Text to the save/load key. For a named user it reuses an existing voucher for that
    ''' user and date whose VNo is not the bare date string; otherwise it builds ddMMyyyy plus "-"
    ''' plus the user Id, such as ddMMyyyy-7 for Id 7. For "All" the key is the bare date string,
    ''' which is why the per-user lookup excludes that value.
    ''' </summary>
    Sub Voucher(ByVal dateinfo As String)
        ' Takes the date from ddate rather than from the dateinfo argument; callers set dateinfo
        ' from ddate just before calling, so both refer to the same day.
        Dim vnostring As String = Format(ddate.Value, "ddMMyyyy")
        Dim vnottring1 As String = ""
        If txtuser.Text <> "All" Then
            vnottring1 = General_Class.SingleString("Select VNo from Daycash_clear where Username=(Select Id From Master_User Where Name='" & txtuser.Text.Replace("'", "''") & "') And Date='" & dateinfo & "' and vno<>'" & vnostring & "'")
            If (vnottring1 <> "") Then
                vno.Text = vnottring1
            Else
                vno.Text = vnostring & "-" & CStr(General_Class.SingleInteger("Select ID from Master_User Where Name='" & txtuser.Text.Replace("'", "''") & "'", False))
            End If
        ElseIf txtuser.Text = "All" Then
            vno.Text = vnostring
        End If
    End Sub


    ''' <summary>
    ''' Each grid is serialized by convertgrid, with single quotes doubled so the text fits inside
    ''' the SQL literals. The voucher is recomputed, and the row with that key is deleted before the
    ''' insert, so saving the same day twice replaces the row instead of duplicating it. Only the
    ''' insert's result is returned.
    ''' </summary>
    Function Save() As Boolean
        Dim comments As String = convertgrid(cdgv).Replace("'", "''")

        Dim remarks As String = convertgrid(odgv).Replace("'", "''")
        dateinfo = Format(ddate.Value, "yyyy-MM-dd")
        Voucher(dateinfo)
        ' Must run after Voucher, because it depends on the vno.Text just recomputed.
        General_Class.Cmd_Execute("delete from Daycash_clear where vno='" & vno.Text & "'")

        Dim usrid As Integer = General_Class.SingleInteger("Select Id From Master_User Where Name='" & txtuser.Text.Replace("'", "''") & "'", False)
        ' The opening-grid string goes to opendesc and the closing-grid string to closedesc. The
        ' denomination columns O0.5–O2000 and C0.5–C2000 are filled by position from column 1 of
        ' rows 0–11 of odgv and cdgv, so both grids need at least 12 rows in that order. Val turns
        ' blank or non-numeric cells into 0.
        Dim resuslt As Boolean = General_Class.Cmd_Execute("Insert Into Daycash_clear(VNo,Date ,opendesc,closedesc,opencash,closecash,balance,todaycash,excess,shortages,comments,remarks,UserName,Company,Systemname,[O0.5],[O1],[O2],[O5],[O10],[O20],[O50],[O100],[O200],[O500],[O1000],[O2000],[C0.5],[C1],[C2],[C5],[C10],[C20],[C50],[C100],[C200],[C500],[C1000],[C2000]) Values ('" & vno.Text & "','" & dateinfo & "','" & remarks & "','" & comments & "','" & Val(copeningcash.Text) & "','" & Val(cclosingcash.Text) & "','" & Val(cbbalance.Text) & "' ,'" & Val(ctodaycash.Text) & "' ,'" & Val(cexcess.Text) & "','" & Val(cshortage.Text) & "','" & tcomments.Text.Replace("'", "''") & "','','" & usrid & "','" & Val(MAINFORM.CompanyName.Tag) & "','" & My.User.Name & "','" & Val(odgv.Rows(0).Cells(1).Value) & "','" & Val(odgv.Rows(1).Cells(1).Value) & "','" & Val(odgv.Rows(2).Cells(1).Value) & "','" & Val(odgv.Rows(3).Cells(1).Value) & "','" & Val(odgv.Rows(4).Cells(1).Value) & "','" & Val(odgv.Rows(5).Cells(1).Value) & "','" & Val(odgv.Rows(6).Cells(1).Value) & "','" & Val(odgv.Rows(7).Cells(1).Value) & "','" & Val(odgv.Rows(8).Cells(1).Value) & "','" & Val(odgv.Rows(9).Cells(1).Value) & "','" & Val(odgv.Rows(10).Cells(1).Value) & "','" & Val(odgv.Rows(11).Cells(1).Value) & "','" & Val(cdgv.Rows(0).Cells(1).Value) & "','" & Val(cdgv.Rows(1).Cells(1).Value) & "','" & Val(cdgv.Rows(2).Cells(1).Value) & "','" & Val(cdgv.Rows(3).Cells(1).Value) & "','" & Val(cdgv.Rows(4).Cells(1).Value) & "','" & Val(cdgv.Rows(5).Cells(1).Value) & "','" & Val(cdgv.Rows(6).Cells(1).Value) & "','" & Val(cdgv.Rows(7).Cells(1).Value) & "','" & Val(cdgv.Rows(8).Cells(1).Value) & "','" & Val(cdgv.Rows(9).Cells(1).Value) & "','" & Val(cdgv.Rows(10).Cells(1).Value) & "','" & Val(cdgv.Rows(11).Cells(1).Value) & "')")
        Return resuslt

    End Function

    ''' <summary>
    ''' Shows the search dialog tagged "DAYCASH" and reloads the form only when the user confirms
    ''' with OK.
    ''' </summary>
    Sub loadinfo()
        Using SR As New SEARCHDIALOG
            SR.Tag = "DAYCASH"
            If SR.ShowDialog = Windows.Forms.DialogResult.OK Then
                Load_Info()
            End If

        End Using
    End Sub
    ''' <summary>
    ''' loadcash receives dateinfo as it stood before this method refreshes it further down. The
    ''' strikeout font on vno marks a voucher with no saved row; it is switched to bold when a row
    ''' loads.
    ''' </summary>
    Sub Load_Info()
        loadcash(dateinfo, txtuser.Text)
        Dim dtable As New DataTable
        vno.Font = New Font(vno.Font, FontStyle.Strikeout)
        Dim q As String
        q = Al(txtuser.Text)
        If txtuser.Text = "All" Then
            q = " UserName Is Null"
        End If
        dateinfo = Format(ddate.Value, "yyyy-MM-dd")
        Voucher(dateinfo)
        dtable = General_Class.Get_Datatable("Select comments,remarks, VNo,Date ,opendesc,closedesc,opencash,closecash,balance,todaycash,excess,shortages from Daycash_clear where vno='" & vno.Text & "'")
        ' Stays True only when no saved row matched the voucher key, which triggers the
        ' carry-forward below.
        Dim flag As Boolean = True
        Dim i As Integer
        For i = 0 To dtable.Rows.Count - 1
            Try
                flag = False
                ' Raising datechange around the ddate assignment makes ddate_ValueChanged exit, so
                ' LoadData is not re-entered from inside this load.
                datechange = True
                ddate.Value = dtable.Rows(i).Item("date")
                datechange = False
                vno.Text = dtable.Rows(i).Item("vno")
                tcomments.Text = dtable.Rows(i).Item("comments")
                ' Repopulates the grids from the opendesc and closedesc strings written by Save.
                grid(dtable.Rows(i).Item("opendesc"), dtable.Rows(i).Item("closedesc"))
                dateinfo = Format(ddate.Value, "yyyy-MM-dd")
                vno.Font = New Font(vno.Font, FontStyle.Bold)

            Catch ex As Exception

            End Try

        Next

        ' Carry-forward builds the previous day's key as the day-minus-one ddMMyyyy, "-" and the
        ' user Id, which is the default format Voucher produces. It then loads that row's
        ' closedesc into the opening grid. A previous day saved under a reused voucher number will
        ' not match this key.
        Try
            If flag Then
                Dim user As Integer = General_Class.SingleInteger("Select Id From Master_User Where Name='" & txtuser.Text.Replace("'", "''") & "'", False)
                Dim i1 = ddate.Value
                Dim dt As String
                dt = Format(i1.AddDays(-1), "ddMMyyyy")
                Dim opdesc As String = General_Class.SingleString("Select closedesc from Daycash_clear where vno='" & dt & "-" & user.ToString & "'")
                If "" <> opdesc Then
                    gridopen(opdesc)
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Cancel reopens the search dialog to reload a record rather than closing the form.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        loadinfo()
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If Save() Then
            MsgBox("Stored successfully")
        Else
            MsgBox("Failed to store")
        End If

    End Sub

    ''' <summary>
    ''' Skips reloading while Load_Info is setting the date itself.
    ''' </summary>
    Private Sub ddate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ddate.ValueChanged
        If datechange Then Exit Sub
        LoadData()
    End Sub
    ''' <summary>
    ''' Fills tdgv with one row per transaction type for the date, each filtered by the user clause
    ''' from Al. The Tag on cell 1 is "+" for a receipt or "-" for a payment, and the totals loop
    ''' below reads it.
    ''' </summary>
    Sub loadtransaction(ByVal datestr As String)
        Dim t As String
        t = " And " & Al(txtuser.Text)

        tdgv.Rows.Clear()


        Dim i As Integer = 0
        tdgv.ColumnHeadersVisible = False
        ctodaycard.Text = General_Class.SingleDecimal("select isnull(SUM(BankReceipt),0) from sales_header s where  dATE in ('" & datestr & "') " & t)

        ctodayvoucher.Text = General_Class.SingleDecimal("select isnull(SUM(Voucher),0) from sales_header s where  dATE in ('" & datestr & "') " & t)


        ' Credit is invoice value minus bank receipt, voucher and cash receipt, plus cash refund;
        ' for example 1000 − 300 − 100 − 500 + 50 = 150.
        ctodaycredit.Text = General_Class.SingleDecimal("select Isnull(SUM(Invoicevalue),0)-isnull(SUM(BankReceipt),0)-isnull(SUM(Voucher),0)-IsNull(SUM(CashReceipt),0)+IsNull(SUM(CashRefund),0) from sales_header s where  dATE in ('" & datestr & "') " & t)
        tdgv.Rows.Add()
        tdgv.Rows(i).Cells(0).Value = "Sales"
        tdgv.Rows(i).Cells(1).Value = General_Class.SingleDecimal("select isnull(SUM(invoicevalue),0) from sales_header s where  dATE in ('" & datestr & "') " & t)
        tdgv.Rows(i).Cells(1).Tag = "+"
        tdgv.Rows.Add()
        i += 1
        tdgv.Rows(i).Cells(0).Value = "Salesreturn"
        tdgv.Rows(i).Cells(1).Value = General_Class.SingleDecimal("select isnull(SUM(invoicevalue),0) from salesreturn_header s where  dATE in ('" & datestr & "')  " & t)
        tdgv.Rows(i).Cells(1).Tag = "-"
        tdgv.Rows.Add()
        i += 1
        tdgv.Rows(i).Cells(0).Value = "Purchase"
        tdgv.Rows(i).Cells(1).Value = General_Class.SingleDecimal("select isnull(SUM(invoicevalue),0) from purchase_header s where  dATE in ('" & datestr & "')  " & t)
        tdgv.Rows(i).Cells(1).Tag = "-"

        tdgv.Rows.Add()
        i += 1
        tdgv.Rows(i).Cells(0).Value = "Purchasereturn"
        tdgv.Rows(i).Cells(1).Value = General_Class.SingleDecimal("select isnull(SUM(invoicevalue),0) from purchasereturn_header s where  dATE in ('" & datestr & "')  " & t)
        tdgv.Rows(i).Cells(1).Tag = "+"

        tdgv.Rows.Add()
        i += 1
        tdgv.Rows(i).Cells(0).Value = "Cashreceipt"

        ' These cash_body sums filter with date= instead of IN, and unlike the header queries they
        ' are not wrapped in isnull.
        tdgv.Rows(i).Cells(1).Value = General_Class.SingleDecimal("select Sum(Credit) from cash_body where date='" & datestr & "' And Mode='Cash Receipt'  " & t)
        tdgv.Rows(i).Cells(1).Tag = "+"

        tdgv.Rows.Add()
        i += 1

        tdgv.Rows(i).Cells(0).Value = "Cashpayment"
        tdgv.Rows(i).Cells(1).Value = General_Class.SingleDecimal("select Sum(Debit) from cash_body where date='" & datestr & "' And Mode='Cash Payment'  " & t)
        tdgv.Rows(i).Cells(1).Tag = "-"

        tdgv.Rows.Add()
        i += 1
        tdgv.Rows(i).Cells(0).Value = "Bankreceipt"

        tdgv.Rows(i).Cells(1).Value = General_Class.SingleDecimal("select Sum(Credit) from cash_body where date='" & datestr & "' And Mode='Bank Receipt'  " & t)
        tdgv.Rows(i).Cells(1).Tag = "+"

        tdgv.Rows.Add()
        i += 1
        tdgv.Rows(i).Cells(0).Value = "Bankpayment"
        tdgv.Rows(i).Cells(1).Value = General_Class.SingleDecimal("select Sum(Debit) from cash_body where date='" & datestr & "' And Mode='Bank Payment'  " & t)
        tdgv.Rows(i).Cells(1).Tag = "-"

        tdgv.Rows.Add()
        i += 1
        tdgv.Rows(i).Cells(0).Value = "Pdcreceipt"
        tdgv.Rows(i).Cells(1).Value = General_Class.SingleDecimal("select Sum(Credit) from cash_body where date='" & datestr & "' And Mode='PDC Receipt'  " & t)
        tdgv.Rows(i).Cells(1).Tag = "+"

        tdgv.Rows.Add()
        i += 1
        tdgv.Rows(i).Cells(0).Value = "Pdcpayment"
        tdgv.Rows(i).Cells(1).Value = General_Class.SingleDecimal("select Sum(Debit) from cash_body where date='" & datestr & "' And Mode='PDC Payment'  " & t)
        tdgv.Rows(i).Cells(1).Tag = "-"


        tdgv.Rows.Add()
        i += 1
        tdgv.Rows(i).Cells(0).Value = "OBCredit"
        ' Opening balances are signed inversely to their AccountType: '+' counts as a payment and
        ' '-' as a receipt.
        tdgv.Rows(i).Cells(1).Value = General_Class.SingleDecimal("select isnull(SUM(invoicevalue),0) from Cash_header s where AccountType='+' And Type='OPENING BALANCE' and  dATE in ('" & datestr & "')  " & t)
        tdgv.Rows(i).Cells(1).Tag = "-"

        tdgv.Rows.Add()
        i += 1
        tdgv.Rows(i).Cells(0).Value = "OBDebit"
        tdgv.Rows(i).Cells(1).Value = General_Class.SingleDecimal("select isnull(SUM(invoicevalue),0) from Cash_header s where AccountType='-' And  Type='OPENING BALANCE' and  dATE in ('" & datestr & "')  " & t)
        tdgv.Rows(i).Cells(1).Tag = "+"


        tdgv.Rows.Add()
        i += 1
        tdgv.Rows(i).Cells(0).Value = "Creditnote"
        tdgv.Rows(i).Cells(1).Value = General_Class.SingleDecimal("select isnull(SUM(invoicevalue),0) from Cash_header s where Type='CREDITNOTE' and  dATE in ('" & datestr & "')  " & t)
        tdgv.Rows(i).Cells(1).Tag = "-"


        tdgv.Rows.Add()
        i += 1
        tdgv.Rows(i).Cells(0).Value = "Debitnote"
        tdgv.Rows(i).Cells(1).Value = General_Class.SingleDecimal("select isnull(SUM(invoicevalue),0) from Cash_header s where Type='DEBITNOTE' and  dATE in ('" & datestr & "')  " & t)
        tdgv.Rows(i).Cells(1).Tag = "+"

        ' The three summary rows get an empty Tag, so the sign loop adds neither of them to
        ' receipts or payments.
        tdgv.Rows.Add()
        i += 1
        tdgv.Rows(i).Cells(0).Value = "Receipt"
        tdgv.Rows(i).Cells(1).Tag = ""

        tdgv.Rows.Add()
        i += 1
        tdgv.Rows(i).Cells(0).Value = "Payment"
        tdgv.Rows(i).Cells(1).Tag = ""

        tdgv.Rows.Add()
        i += 1
        tdgv.Rows(i).Cells(0).Value = "Balance"
        tdgv.Rows(i).Cells(1).Tag = ""
        Dim rec As Decimal = 0
        Dim payment As Decimal = 0
        Dim bal As Decimal = 0
        ' With 17 rows the loop stops at index 14, the Receipt row, whose empty Tag skips it. For
        ' example, Sales 1000 (+), Salesreturn 100 (−) and Cashreceipt 200 (+) give rec 1200,
        ' payment 100 and Balance 1100.
        For j As Integer = 0 To tdgv.Rows.Count - 3
            If tdgv.Rows(j).Cells(1).Tag = "+" Then
                rec = rec + Val(tdgv.Rows(j).Cells(1).Value)
                tdgv.Rows(j).DefaultCellStyle.ForeColor = Color.Green

            ElseIf tdgv.Rows(j).Cells(1).Tag = "-" Then
                payment = payment + Val(tdgv.Rows(j).Cells(1).Value)
                tdgv.Rows(j).DefaultCellStyle.ForeColor = Color.Brown

            End If
        Next
        ' i is the Balance row, so i−2 is Receipt and i−1 is Payment.
        tdgv.Rows(i - 2).DefaultCellStyle.ForeColor = Color.DarkGreen
        tdgv.Rows(i - 1).DefaultCellStyle.ForeColor = Color.DarkRed
        tdgv.Rows(i - 2).Cells(1).Value = rec
        tdgv.Rows(i - 1).Cells(1).Value = payment
        tdgv.Rows(i).DefaultCellStyle.ForeColor = Color.Blue
        tdgv.Rows(i).Cells(1).Value = rec - payment
    End Sub

    ''' <summary>
    ''' Changing the user reloads the whole view for that user.
    ''' </summary>
    Private Sub txtuser_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtuser.SelectedIndexChanged
        LoadData()
    End Sub

    ''' <summary>
    ''' Saves first so the printed report reflects the current grids. For "All" the key is the bare
    ''' date string, which matches what Voucher assigns in that case.
    ''' </summary>
    Private Sub btn_print_Click(sender As System.Object, e As System.EventArgs) Handles btn_print.Click
        Save()
        If txtuser.Text.ToLower = "all" Then
            General_Class.Set_PrintInfo("DAYCASH", Format(ddate.Value, "ddMMyyyy"), False, "", 0, "")
        Else
            General_Class.Set_PrintInfo("DAYCASH", vno.Text, False, "", 0, "")
        End If

    End Sub


    ''' <summary>
    ''' The advance dialog gets the user Id and dateinfo. Whatever it returns, the advance totals
    ''' are re-read and caldata recalculates afterwards.
    ''' </summary>
    Private Sub btnadvance_Click(sender As System.Object, e As System.EventArgs) Handles btnadvance.Click
        Using MR As New frmDaybook_Advance
        MR.UserID = General_Class.SingleInteger("select id from master_user where name='" & txtuser.Text.Replace("'", "''") & "'", False)
        MR.Datevalue = dateinfo
        If MR.ShowDialog() = Windows.Forms.DialogResult.OK Then

        End If
        End Using
        lOADADVANCE()
        caldata()
    End Sub
    ''' <summary>
    ''' Sums Receipt and Payment from Daycash_Advance for the user and date. The labels are reset to
    ''' 0 first; if no rows match, the sums are NULL, converting DBNull to String throws, and the
    ''' catch leaves both labels at 0.
    ''' </summary>
    Sub lOADADVANCE()
        Try
            Dim dt As New DataTable
            Dim ids As Integer = General_Class.SingleInteger("select id from master_user where name='" & txtuser.Text.Replace("'", "''") & "'", False)
            dt = General_Class.Get_Datatable("Select Sum(Receipt) ,Sum(Payment) from Daycash_Advance where username='" & ids & "' AND DATE='" & dateinfo & "'")
            LAdvanceRec.Text = CStr(0)
            LAdvancePay.Text = CStr(0)
            Dim i As Integer

            For i = 0 To dt.Rows.Count - 1
                LAdvanceRec.Text = dt.Rows(i).Item(0)
                LAdvancePay.Text = dt.Rows(i).Item(1)
            Next
        Catch ex As Exception

        End Try
    End Sub
End Class
