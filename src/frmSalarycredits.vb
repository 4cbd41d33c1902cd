Imports DevExpress.Utils.Drawing
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraCharts
Imports System.Math
''' <summary>
''' Salary payment screen: lists each employee's salary for the voucher number shown in LSalaryinfo
''' and posts it as cash vouchers.
''' </summary>
Public Class frmSalarycredits
    ''' <summary>
    ''' List of account types read at load. A standalone 6 in it makes LADD take each employee's
    ''' company from the account master.
    ''' </summary>
    Dim COMPANY_WISE_ACCOUNT_TYPE As String = ""
    ''' <summary>
    ''' Company-wise flag read from the general options. Only the value 1 turns on the per-employee
    ''' company lookup in LADD.
    ''' </summary>
    Dim CompanyWise As Integer = 0
    ''' <summary>
    ''' SQL text placed unquoted in the Company column of the Cash_Body inserts. It is either the
    ''' current company id or a subquery.
    ''' </summary>
    Dim CWStr As String = ""
    ''' <summary>
    ''' Clears the grid and refills it from the Salarysummary rows whose VNo equals LSalaryinfo. It
    ''' also recomputes net pay and the two total labels.
    ''' </summary>
    Sub Loaddata()
        DGV.Rows.Clear()
        Dim SID As New ArrayList
        Dim DT As DataTable
        Dim I As Integer = 0
        ' PrevBalance is the employee's ledger debits minus credits up to TDate.Tag, with no rows
        ' giving 0. It becomes the Advance column that is deducted from salary.
        DT = General_Class.Get_Datatable("Select Account as Aid,(Select Name from Master_Account Where M.Account =ID) as Name,(Select Phone1  from Master_Account Where M.Account =ID) as Phone,Basicpay,TWDays,Duties,Salary,IsNull((Select IsNull(Sum(Debit),0)-IsNull(Sum(Credit),0) from S_B_accountledger where Account=M.Account and Date<='" & TDate.Tag & "'),0) as PrevBalance  from Salarysummary M Where VNo='" & LSalaryinfo.Text & "' oRDER BY NAME")
        LTotal.Text = 0.0
        LPaid.Text = 0
        For j As Integer = 0 To DT.Rows.Count - 1
            Try
                DGV.Rows.Add()
                ' The account id is stored both on the row and on the name cell. LADD reads the
                ' name cell's Tag.
                DGV.Rows(I).Tag = Val(DT.Rows(j)("AId"))
                DGV.Rows(I).Cells(SName.Name).Value = DT.Rows(j)("Name")
                DGV.Rows(I).Cells(SName.Name).Tag = DT.Rows(j)("AId")
                DGV.Rows(I).Cells(Phone.Name).Value = DT.Rows(j)("Phone")
                DGV.Rows(I).Cells(BasicSalary.Name).Value = DT.Rows(j)("Basicpay")
                DGV.Rows(I).Cells(TWDays.Name).Value = DT.Rows(j)("TWDays")
                DGV.Rows(I).Cells(Duties.Name).Value = DT.Rows(j)("Duties")
                ' A null salary is shown as 0, so the net pay and total arithmetic still works.
                DGV.Rows(I).Cells(Salary.Name).Value = If(IsDBNull(DT.Rows(j)("Salary")), 0, DT.Rows(j)("Salary"))
                DGV.Rows(I).Cells(Advance.Name).Value = Val(DT.Rows(j)("PrevBalance"))
                ' Net pay never goes negative. With salary 5000 and balance 1200, net pay is 3800.
                ' With a balance of 6000, net pay is 0.
                If Val(DT.Rows(j)("PrevBalance")) > Val(DGV.Rows(I).Cells(Salary.Name).Value) Then
                    DGV.Rows(I).Cells(NetPay.Name).Value = 0
                Else
                    DGV.Rows(I).Cells(NetPay.Name).Value = Val(DGV.Rows(I).Cells(Salary.Name).Value) - Val(DGV.Rows(I).Cells(Advance.Name).Value)
                End If
                ' The totals are accumulated by re-parsing the label text. LTotal sums salaries
                ' and LPaid sums net pay, and LADD posts both.
                LTotal.Text = Val(LTotal.Text) + Val(DGV.Rows(I).Cells(Salary.Name).Value)
                LPaid.Text = Val(LPaid.Text) + Val(DGV.Rows(I).Cells(NetPay.Name).Value)
            Catch ex As Exception

            End Try
            I = I + 1
        Next
    End Sub
    Function Savedata() As Boolean
        Dim mReturn As Boolean = True
        For i = 0 To DGV.Rows.Count - 1
            If (Val(DGV.Rows(i).Tag) = 0) Then

            Else

            End If
        Next
        Return mReturn
    End Function

    Private Sub BTN_Change_Click(sender As Object, e As EventArgs) Handles BTN_Change.Click
        Using SHR As New SEARCHDIALOG
            With SHR
                .Tag = "ACCOUNT"
                ' Filter text handed to the search dialog, selecting non-group accounts of account
                ' type 4.
                .AccessibleDescription = " and isgroup=0 and accounttype=4 "
                .NameDATA = "SUPPLIER"
                .DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                End If
            End With
        End Using
    End Sub
    Private Sub MASTER_INCREMENT_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' TDate.Tag must already be set before load, because Loaddata uses it as the ledger
        ' cut-off date.
        TDate.Text = LSalaryinfo.Text
        ' If the options can't be read, both settings fall back to off. LADD then writes the
        ' current company on every row.
        Try
            CompanyWise = MAINFORM.GENERAL_OPTIONS_1("Companywise")
            COMPANY_WISE_ACCOUNT_TYPE = MAINFORM.GENERAL_OPTIONS_1("COMPANY_WISE_ACCOUNT_TYPE")
        Catch ex As Exception
            COMPANY_WISE_ACCOUNT_TYPE = ""
            CompanyWise = 0
        End Try
        Loaddata()
    End Sub
    Private Sub TDate_Click(sender As Object, e As EventArgs) Handles TDate.Click
    End Sub
    Private Sub LADD_Click(sender As Object, e As EventArgs) Handles LADD.Click
        ' A result of 0 is treated as the account being missing, and nothing is posted.
        Dim AccID As Integer = General_Class.SingleInteger("select ID from Master_Account Where AccountType =10 And Name Like '%Salary Payment%'", False)
        If AccID = 0 Then
            General_Class.Cus_Msg_Box("Account Missing", "Please Create 'Salary Payment' Account", False, "", "OK")
            Exit Sub
        End If
        ' The default company is the logged-in company id as a number.
        CWStr = Val(MAINFORM.CompanyName.Tag)

        Dim RETR As Boolean = False
        ' One batch is built for a single execution. XACT_ABORT makes any failing insert roll back
        ' the whole transaction. The header credits the total net paid and records total salary as
        ' gross amount.
        Dim CmdStr As String = " SET XACT_ABORT ON; BEGIN TRAN; INSERT INTO Cash_Header(Date,Type,VNo,Contra,Account,AccountType,NetAmount,Remarks,Username,Company,Debit,Credit,Grossamount)VALUES ('" & TDate.Tag & "','CASH','" & LSalaryinfo.Text & "','" & AccID & "'" &
        ",'" & 37 & "','','" & LPaid.Text & "','','" & Val((MAINFORM.Username.Tag)) & "','" & Val((MAINFORM.CompanyName.Tag)) & "','0','" & Val(LPaid.Text) & "','" & Val(LTotal.Text) & "')" & vbNewLine
        Dim EmpAccID As Integer
        Dim Salaryamt As Decimal
        Dim NetPayamt As Decimal
        Dim Airamt As Decimal
        For j As Integer = 0 To DGV.Rows.Count - 1
            EmpAccID = Val(DGV.Rows(j).Cells(SName.Name).Tag)
            Salaryamt = Val(DGV.Rows(j).Cells(Salary.Name).Value)
            NetPayamt = Val(DGV.Rows(j).Cells(NetPay.Name).Value)
            Airamt = Val(DGV.Rows(j).Cells(Advance.Name).Value)
            Try
                If CompanyWise = 1 Then
                    ' Matches 6 only as a whole number in the list. For example, "4,6,10" matches
                    ' but "16" does not. The subquery returns NULL when the employee account isn't
                    ' type 6.
                    If System.Text.RegularExpressions.Regex.IsMatch(COMPANY_WISE_ACCOUNT_TYPE, "(^|\D)6(\D|$)") Then
                        CWStr = " (Select Company from Master_Account Where id= " & EmpAccID & " and accounttype=6 ) "
                    End If
                End If

            Catch ex As Exception

            End Try
            ' First line: credits the employee with the full salary against the salary payment
            ' account. It keeps the advance in Comment2 and net pay in Comment3.
            CmdStr = CmdStr + " INSERT INTO Cash_Body (VNo,Contra,Type,Account,AccountType,Amount,NetAmount,Bank,ChequeNo,CollectionDate,Comment1,Comment2,Comment3,Username,Company,Date,Billingtime,Debit,Credit,ProductType,Mode) VALUES ('" & LSalaryinfo.Text & "','" & AccID & "','Salary','" & EmpAccID & "','','" & Salaryamt & "','" & Salaryamt & "','','','',N'Salary','" & Airamt & "','" & NetPayamt & "','" & Val((MAINFORM.Username.Tag)) & "'," & CWStr & ",'" & TDate.Tag & "','" & TDate.Tag & "' ,0,'" & Salaryamt & "','Receipt','Receipt')" & vbNewLine
            ' Second line: debits the employee with the net pay actually handed over, so the
            ' employee's balance shifts by salary minus net pay.
            CmdStr = CmdStr + " INSERT INTO Cash_Body (VNo,Contra,Type,Account,AccountType,Amount,NetAmount,Bank,ChequeNo,CollectionDate,Comment1,Comment2,Comment3,Username,Company,Date,Billingtime,Debit,Credit,ProductType,Mode) VALUES ('" & LSalaryinfo.Text & "','" & 37 & "','Salary Paid','" & EmpAccID & "','','" & Salaryamt & "','" & Salaryamt & "','','','',N'Salary Paid','" & NetPayamt & "',N'','" & Val((MAINFORM.Username.Tag)) & "'," & CWStr & ",'" & TDate.Tag & "','" & TDate.Tag & "' ,'" & NetPayamt & "',0,'Payment','Cash Payment')" & vbNewLine
        Next
        ' COMMIT closes the batch. The form returns OK only when execution reports success, so a
        ' failure leaves the form open.
        RETR = General_Class.Cmd_Execute(CmdStr & " COMMIT TRAN")
        If RETR = True Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub
    ''' <summary>
    ''' After any cell edit, net pay and both totals are recomputed for all rows, using the possibly
    ''' edited Advance and Salary values. Each row follows the same non-negative rule as Loaddata.
    ''' </summary>
    Private Sub DGV_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellEndEdit
        Try
            LTotal.Text = 0
            LPaid.Text = 0
            For i = 0 To DGV.Rows.Count - 1
                Try
                    If Val(DGV.Rows(i).Cells(Advance.Name).Value) > Val(DGV.Rows(i).Cells(Salary.Name).Value) Then
                        DGV.Rows(i).Cells(NetPay.Name).Value = 0
                    Else
                        DGV.Rows(i).Cells(NetPay.Name).Value = Val(DGV.Rows(i).Cells(Salary.Name).Value) - Val(DGV.Rows(i).Cells(Advance.Name).Value)
                    End If
                    LTotal.Text = Val(LTotal.Text) + Val(DGV.Rows(i).Cells(Salary.Name).Value)
                    LPaid.Text = Val(LPaid.Text) + Val(DGV.Rows(i).Cells(NetPay.Name).Value)
                Catch ex As Exception

                End Try
            Next
        Catch ex As Exception

        End Try
    End Sub
End Class
