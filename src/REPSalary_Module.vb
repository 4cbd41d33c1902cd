' Builds a monthly staff salary grid from one SQL query and records cash payments against its
' rows. A click on the Attendance item reads the query and column lists that LoadQueries stored on
' that item, asks for a salary month, and puts it in place of #month# in the query and title.
' GSTR_1_B_ runs the query into the shared Dt, builds columns and numbered empty rows, then the
' background worker runs GSTR_1_B_UPDATION on the form thread to fill cells and totals. Timer1
' shows progress from U_Entry and L_Entry. The chosen Monthname is reused later by PayToAmount to
' key vouchers.
Imports LanvaTec.General_Class
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraBars
Public Class REPSalary_Module
    Dim OnlineCompanyID As Integer = 0
    ''' <summary>
    ''' U_Entry counts rows filled so far and L_Entry holds the data row count; Timer1_Tick shows
    ''' their ratio.
    ''' </summary>
    Dim U_Entry As Decimal = 0, L_Entry As Decimal = 0, C_Row As Integer = 0, fromDate As String = "", Todate As String = "", ProcessType As String = ""
    ''' <summary>
    ''' Dt keeps the last query result between GSTR_1_B_, which loads it, and GSTR_1_B_UPDATION,
    ''' which copies it into the grid.
    ''' </summary>
    Dim Dt As New DataTable, TaxString As String = ""
    Public SubTitle As String = ""
    ''' <summary>
    ''' Monthname is set by OptionDialog and reused in the report query, the voucher number and the
    ''' payment record.
    ''' </summary>
    Dim textname1 As String = "", textname2 As String = "", textname3 As String = "", textname4 As String = "", fromdateV As String = "", todateV As String = "", Monthname As String = ""
    Public Invoicevalue As String = "", GST_Condition As String = ""

    Private Sub UploadCustomers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadQueries()
    End Sub

    ''' <summary>
    ''' Applies a saved layout keyed "Rep_" plus DGV.AccessibleName, in Display_At order; a null
    ''' Visiblity counts as visible.
    ''' </summary>
    Sub GridAdjust()
        Try
            Dim Dt_GridAdjust As DataTable = Get_Datatable("Select Field,Width,ISNull(Visiblity,'True') As Visiblity,LabelName,Display_At From GridAdjustment Where GridName='Rep_" & DGV.AccessibleName & "' Order By Display_At")
            For K As Integer = 0 To Dt_GridAdjust.Rows.Count - 1
                ' The per-row Try means a Field that names no grid column skips only that row.
                Try
                    DGV.Columns(Dt_GridAdjust.Rows(K)(0)).FillWeight = Val(Dt_GridAdjust.Rows(K)(1))
                    DGV.Columns(Dt_GridAdjust.Rows(K)(0)).Visible = Dt_GridAdjust.Rows(K)(2)
                    DGV.Columns(Dt_GridAdjust.Rows(K)(0)).DisplayIndex = Val(Dt_GridAdjust.Rows(K)(4))
                    DGV.Columns(Dt_GridAdjust.Rows(K)(0)).SortMode = DataGridViewColumnSortMode.NotSortable
                    If DGV.Columns(Dt_GridAdjust.Rows(K)(0)).Visible = True Then
                        DGV.Columns(Dt_GridAdjust.Rows(K)(0)).FillWeight = Val(Dt_GridAdjust.Rows(K)(1))
                    End If
                Catch ex As Exception

                End Try
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Gathers characters up to the first digit, so "INV105" gives "INV" and a string that starts
    ''' with a digit gives "".
    ''' </summary>
    Function GetString(ByVal str) As String
        Dim result As String = ""
        For k As Integer = 0 To str.ToString.Length
            If IsNumeric(str(k)) Then Return result Else result = result & str(k)
        Next
        Return ""
    End Function
    ''' <summary>
    ''' Turns a range such as "INV10to25" into the filter " ( VNo Like 'INV%' And
    ''' Dbo.removechar(VNo) Between 10 And 25 ) ".
    ''' </summary>
    Function BilltoBill(ByVal Str) As String
        Try
            Dim Left As String = GetString(Str)
            Str = Str.Replace(Left, "").ToString.Replace("to", "~")
            Dim Arr = Str.ToString.ToLower.Split("~")
            Return " ( VNo Like '" & Left & "%' And  Dbo.removechar(VNo) Between " & Val(Arr(0)) & " And " & Val(Arr(1)) & " ) "
        Catch ex As Exception
            ' Any failure, for example text with no "to" so Arr(1) is absent, yields an empty
            ' filter.
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Num and NumTOT are column index lists wrapped in commas, such as ",4,5,", so the check for
    ''' ",4," matches index 4 but not 14.
    ''' </summary>
    Function GSTR_1_B_(ByVal Str As String, ByVal Num As String, ByVal NumTOT As String, ByVal STitle As String) As DataTable
        Try
            Dim Q As String = ""
            DGV.Name = "Landscape"
            Dt = Get_Datatable(Str)
            DGV.Rows.Clear()
            DGV.Columns.Clear()
            For K As Integer = 0 To Dt.Columns.Count - 1
                DGV.Columns.Add("Column" & K, Dt.Columns(K).ColumnName)
                DGV.Columns(K).SortMode = DataGridViewColumnSortMode.NotSortable
                If Num.Contains("," & K & ",") Then
                    DGV.Columns(K).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
                    DGV.Columns(K).Tag = "number"

                Else

                    DGV.Columns(K).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomLeft
                    DGV.Columns(K).Tag = ""
                End If
                ' A column listed in NumTOT takes the "numTOT" tag even when it was tagged
                ' "number" above.
                If NumTOT.Contains("," & K & ",") Then DGV.Columns(K).Tag = "numTOT"
            Next
            GridAdjust()
            ' The loop runs to Rows.Count, so it adds one row more than the data;
            ' GSTR_1_B_UPDATION writes the column totals into that last row.
            For K As Integer = 0 To Dt.Rows.Count
                DGV.Rows.Add()
                DGV.Rows(K).Cells(0).Value = K + 1
            Next
            L_Entry = Dt.Rows.Count
        Catch ex As Exception
        End Try
        ' The grid and Dt hold the result; the returned value is always Nothing.
        Return Nothing
    End Function

    Sub GSTR_1_B_UPDATION()
        Try
            For i As Integer = 0 To Dt.Rows.Count - 1
                ' Starting at column 1 keeps the serial number written by GSTR_1_B_ in column 0.
                For j As Integer = 1 To Dt.Columns.Count - 1
                    Try
                        If IsDBNull(Dt.Rows(i)(j)) Or Dt.Rows(i)(j) Is Nothing Then
                            DGV.Rows(i).Cells(j).Value = ""
                        Else
                            DGV.Rows(i).Cells(j).Value = Dt.Rows(i)(j)
                        End If
                        If j = 0 Then DGV.Columns(j).Tag = 0
                        ' Each totalled column keeps its running sum in ToolTipText, so 12000 and
                        ' then 9000 leaves "21000". Columns are rebuilt on each run, so the sum
                        ' starts empty.
                        If DGV.Columns(j).Tag = "numTOT" Then DGV.Columns(j).ToolTipText = Val(DGV.Columns(j).ToolTipText) + Val(DGV.Rows(i).Cells(j).Value)
                    Catch ex As Exception
                    End Try
                Next
                U_Entry = U_Entry + 1
            Next
            ' The range covers only the last row, the extra one added for totals.
            For i As Integer = DGV.Rows.Count - 1 To DGV.Rows.Count - 1
                For j As Integer = 0 To DGV.Columns.Count - 1
                    If DGV.Columns(j).Tag = "numTOT" Then DGV.Rows(i).Cells(j).Value = Val(DGV.Columns(j).ToolTipText)
                Next
            Next
        Catch ex As Exception

        End Try
    End Sub
    Sub OptionDialog(ByVal str As String)
        Try
            Dim dlg As New frmSEARCH
            dlg.Query = "select 0 as ID,Name from Staffholidays_master  Where Name Like '#values#%' Order By Date Desc"
            ' On cancel Monthname keeps its earlier value, so the report reruns for the previous
            ' month.
            If dlg.ShowDialog() = DialogResult.OK Then
                Monthname = dlg.Quota
            Else

            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Report_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Attendance.Click
        Try
            Reportname.Text = sender.Text
            Dim FQuery As String = sender.Tag
            ' AccessibleDescription holds two lists split by "~": columns to right-align, then
            ' columns to total.
            Dim Num As String = sender.AccessibleDescription.Split("~")(0)
            Dim NumTOT As String = sender.AccessibleDescription.Split("~")(1)
            SubTitle = sender.AccessibleDefaultActionDescription
            Dim Query_For_Report As String = sender.AccessibleName
            DGV.AccessibleName = sender.Name
            OptionDialog(Query_For_Report)
            SubTitle = SubTitle.Replace("#month#", Monthname)
            ' Apostrophes are doubled only in the SQL copy because the month goes inside quoted
            ' literals; the title uses the raw name.
            FQuery = FQuery.Replace("#month#", Monthname.Replace("'", "''"))
            LStatus.Text = SubTitle
            ' The columns and empty rows must exist before the worker starts, because
            ' GSTR_1_B_UPDATION fills cells by index.
            GSTR_1_B_(FQuery, Num, NumTOT, SubTitle)
            Timer1.Enabled = True
            BW1.WorkerSupportsCancellation = True
            BW1.WorkerReportsProgress = True
            BW1.CancelAsync()
            BW1.RunWorkerAsync(Me.Text)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            ' For example, 30 of 120 rows gives 25%. With L_Entry at 0 the Decimal division
            ' throws, and the label stays as it was.
            LPStatus.Text = Math.Ceiling(U_Entry / L_Entry * 100) & "%"
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BW1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BW1.DoWork
        Try
            ' The grid belongs to the form's thread, so the rows are filled there.
            Me.Invoke(New MethodInvoker(AddressOf GSTR_1_B_UPDATION))
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BW1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BW1.RunWorkerCompleted
        Timer1.Enabled = False
        LPStatus.Text = "100%"
        ' The filled grid and its title are handed on through My.Settings once filling ends.
        My.Settings.Super_DGV = DGV
        My.Settings.Super_ReportTitle = SubTitle
    End Sub

    Private Sub Month_BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Sub LoadQueries()
        ' Salary is prorated as Duties/TWdays*BasicSalary, so 20 duties of 25 days on 15000 gives
        ' 12000. NetBalance is OldBalance + Salary - Paid, where no ledger entries count as 0. Only
        ' staff with Duties above zero appear, and the OWNERS group is left out.
        Attendance.Tag = "Select 0 as SNo,Account as AID,Name,Phone,Convert(Decimal(15,0),BasicSalary) as BasicSalary,Convert(Decimal(15,0),TWdays) as TWDays ,Duties ,Convert(Decimal(15,0),OldBalance) as OldBalance,Convert(Decimal(15,0),(Duties/TWdays)*BasicSalary) as  Salary ,Convert(Decimal(15,0),Paid) as Paid ,Convert(Decimal(15,0),OldBalance+((Duties/TWdays)*BasicSalary)-Paid) as NetBalance,(Select Convert(Decimal(15,0),Amount)  from cash_body Where Comment1='#month#' and Account=T.Account) as ToPay,'' as Sign  from(Select ID as Account, Parent as Groupname,Name,Phone1 as Phone,BasicSalary+ISNULL ((select SUM(Amount) from Staffincrement_Body Where Account =M.ID And Date<=(Select dateadd(dd,Monthdays-1 ,date) from Staffholidays_master where '#month#'=Name)),0) as BasicSalary,(Select Date from Staffholidays_master where '#month#'=Name) as Date,(Select Duties  from Staffholidays_master where '#month#'=Name) as TWdays,(Select   Sum(Duty) from Staffattendance_Body  Where Left(DATENAME (MONTH,Date),3)+'-'+DATENAME (YYYY,DATE)+'-Salary' ='#month#' and M.ID=Account ) as Duties ,ISNULL((Select Sum(Debit) from S_AccountLedger Where Accountid=M.ID And date Between (Select date from Staffholidays_master where '#month#'=Name) and (Select dateadd(dd,Monthdays-1 ,date) from Staffholidays_master where '#month#'=Name)),0) as Paid,ISNULL((Select Sum(Credit)-Sum(Debit) from S_AccountLedger Where Accountid=M.ID and DATE<(Select date from Staffholidays_master where '#month#'=Name)),0) as OldBalance from Master_Account M Where Accounttype=6 and Isgroup=0)T Where Duties>0.0 And Groupname<>'OWNERS' Order By Name"
        ' Indexes 4 to 11 are BasicSalary through ToPay, so these are right-aligned and summed
        ' into the totals row.
        Attendance.AccessibleDescription = ",4,5,6,7,8,9,10,11,~,4,5,6,7,8,9,10,11,"
        Attendance.AccessibleDefaultActionDescription = "#month# Report"
    End Sub

    Private Sub Rep_GridAdjust_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rep_GridAdjust.Click
        Dim dlg As New Rep_Gridadjust
        ' This key is the same one GridAdjust reads, so layouts edited here apply to the next
        ' report run.
        dlg.GridName.Text = "Rep_" & DGV.AccessibleName
        dlg.Rep_Type = "Rep_Grid"
        dlg.Tag = "grid"
        dlg.USER_RIGHTS_Load(sender, e)
        dlg.BTN_SHOW_Click(sender, e)
        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
        End If
    End Sub
    Private Sub Rep_GridUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rep_GridUpdate.Click
        ' Saves the grid's current layout under the key GridAdjust reads.
        Grid_Template_Update(DGV, "Rep_" & DGV.AccessibleName)
    End Sub

    Private Sub PayAmount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PayAmount.Click
        PayToAmount(DGV.CurrentRow.Index)
    End Sub

    Sub PayToAmount(ByVal i As Integer)
        Try
            ' Grid columns are named "Column" plus the query index, so Column1 is AID, Column2 is
            ' Name and Column11 is ToPay.
            Dim ID As Integer = Val(DGV.Rows(i).Cells("Column1").Value)
            Dim Name As String = DGV.Rows(i).Cells("Column2").Value
            ' The voucher number comes from the selected salary month plus the staff ID. This allows
            ' one voucher per staff member per salary month.
            Dim VNO As String = Monthname.Replace("'", "''") & "-" & ID
            ' An empty or cancelled input box posts nothing and keeps the earlier voucher.
            Dim Entered As String = InputBox(Name & vbNewLine & " Payment Rs.", Name & " Payment", "")
            If Entered.Trim = "" Then Exit Sub
            ' Val then the Integer conversion round the typed amount, so "1500.6" becomes 1501.
            Dim N_Amt As Integer = Val(Entered)
            ' Deleting first makes a repeat payment for the same salary month replace the earlier voucher.
            Cmd_Execute("Delete from Cash_Body Where VNo='" & VNO & "'")
            Cmd_Execute("Delete from Cash_Header Where VNo='" & VNO & "'")
            Cmd_Execute("INSERT INTO Cash_Header(Date,Type,VNo,Contra,Account,AccountType,NetAmount,Remarks,Username,Company)VALUES (Convert(Date,Getdate()),'CASHPAYMENT','" & VNO & "','22','37','','" & N_Amt & "','','" & Val(MAINFORM.Username.Tag) & "','1')")
            ' Comment1 carries the month, which is how the report's ToPay subquery finds this
            ' payment.
            Cmd_Execute("INSERT INTO Cash_Body (VNo,Contra,Type,Account,AccountType,Amount,NetAmount,Bank,ChequeNo,CollectionDate,Comment1,Comment2,Comment3,Username,Company,Date,Billingtime) VALUES ('" & VNO & "','37','CASHPAYMENT','" & ID & "','','" & N_Amt & "','" & N_Amt & "','','','',N'" & Monthname.Replace("'", "''") & "',N'',N'','" & Val(MAINFORM.Username.Tag) & "','1',Convert(Date,Getdate()),Getdate() )")
            ' Shows the new amount in the ToPay cell without rerunning the report.
            DGV.Rows(i).Cells("Column11").Value = N_Amt
            ' Copies the row's figures, columns 4 to 11, into the staff account record along with
            ' the month.
            Cmd_Execute("Update Master_Account Set  MonSalary ='" & Monthname.Replace("'", "''") & "',BasicPay ='" & Val(DGV.Rows(i).Cells("Column4").Value) & "',TWDays ='" & Val(DGV.Rows(i).Cells("Column5").Value) & "',Duties ='" & Val(DGV.Rows(i).Cells("Column6").Value) & "',OldBalance ='" & Val(DGV.Rows(i).Cells("Column7").Value) & "',Salary='" & Val(DGV.Rows(i).Cells("Column8").Value) & "',Paid='" & Val(DGV.Rows(i).Cells("Column9").Value) & "',NetBalance='" & Val(DGV.Rows(i).Cells("Column10").Value) & "',ToPay ='" & Val(DGV.Rows(i).Cells("Column11").Value) & "' wHERE ID='" & ID & "'")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PrintAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintAll.Click
        ' Stopping at Count-2 leaves out the last row, which holds column totals rather than a
        ' staff account.
        For i As Int16 = 0 To DGV.Rows.Count - 2
            Try
                Set_PrintInfo("SALARYPRINT", Val(DGV.Rows(i).Cells("Column1").Value), False, "", 0, "")
            Catch ex As Exception

            End Try
        Next
    End Sub

    Private Sub PrintBill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintBill.Click

        ' Prints for the account ID in the selected row; selecting the totals row passes its empty
        ' ID cell.
        Set_PrintInfo("SALARYPRINT", Val(DGV.CurrentRow.Cells("Column1").Value), False, "", 0, "")

    End Sub
End Class
