''' <summary>
''' The ledger of one account (RefName) as the dashboard shows it, with a running balance: its entries in
''' S_B_AccountLedger (Types "Ledger"), in S_AccountLedger, the cash and bank side of bills and vouchers
''' included (Types "Account"), or its points ledger (Types "Points").
''' </summary>
Public Class frmLedger
    Public Types As String = "Ledger"
    Public RefName As String = ""
    ' The day and the company (0: all) up to which the "Account" ledger lists, as the dashboard tile counts.
    Public ToDate As Date = Date.MaxValue, Company As Integer = 0
    Private Entries As New DataTable

    Private Sub frmLedger_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim ID As Integer = AccountID(RefName)
        Title.Text = RefName & " - " & Types
        Text = Title.Text
        If Types = "Points" Then
            Entries = Sql_Table("Select Date,VNo,'Points' as Particular,IsNull(Debit,0) as Debit,IsNull(Credit,0) as Credit From S_PointsLedger Where AccountID=@P0 Order By Date,VNo", ID)
        ElseIf Types = "Account" Then
            ' The entries the dashboard account tile adds up.
            Entries = Sql_Table("Select Date,VNo,IsNull(Contra,'') as Particular,IsNull(Debit,0) as Debit,IsNull(Credit,0) as Credit From S_AccountLedger Where AccountID=@P0 And CONVERT(DATE,Date)<=@P1 And (@P2=0 Or Company=@P2) Order By Date,VNo", ID, ToDate, Company)
        Else
            Entries = Sql_Table("Select Date,VNo,IsNull(Contra,'') as Particular,IsNull(Debit,0) as Debit,IsNull(Credit,0) as Credit From S_B_AccountLedger Where Account=@P0 Order By Date,VNo", ID)
        End If
        ShowRows()
    End Sub

    Private Sub ShowRows()
        DGV.Rows.Clear()
        Dim Run As Decimal = 0
        Dim F As String = TSearch.Text.Trim.ToLower
        For Each R As DataRow In Entries.Rows
            Dim Dr As Decimal = CDec(R("Debit")), Cr As Decimal = CDec(R("Credit"))
            Run += Dr - Cr
            If F <> "" AndAlso Not R("Particular").ToString.ToLower.Contains(F) AndAlso Not R("VNo").ToString.ToLower.Contains(F) Then Continue For
            Dim i As Integer = DGV.Rows.Add()
            DGV.Rows(i).Cells(LDate.Name).Value = If(IsDBNull(R("Date")), "", Format(CDate(R("Date")), "dd/MM/yyyy"))
            DGV.Rows(i).Cells(LVNo.Name).Value = R("VNo")
            DGV.Rows(i).Cells(Particular.Name).Value = R("Particular")
            DGV.Rows(i).Cells(Debit.Name).Value = Format(Dr, "0.00")
            DGV.Rows(i).Cells(Credit.Name).Value = Format(Cr, "0.00")
            DGV.Rows(i).Cells(Balance.Name).Value = DrCr(Run)
        Next
        LTotal.Text = DrCr(Run)
        LCount.Text = Entries.Rows.Count & " Entries"
    End Sub

    Private Sub TSearch_EditValueChanged(sender As Object, e As EventArgs) Handles TSearch.EditValueChanged
        ShowRows()
    End Sub
End Class
