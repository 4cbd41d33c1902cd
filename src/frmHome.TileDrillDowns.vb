Partial Public Class frmHome
    ''' <summary>The company filter of the drill-downs below as a parameter: "Company=@P1 And" when Companywise is 1.</summary>
    Private Function CompanyParam() As String
        If CompanyWise = 1 Then Return " Company=@P1 And "
        Return ""
    End Function
    ''' <summary>Today Cash: the day book lines of the chosen day behind the tile's figure.</summary>
    Private Sub TI_Cash_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TI_Cash.ItemClick
        Dim FRM As New TELVIRIX_Short_Report
        FRM.Text = "Cash"
        FRM.Query = "Select IsNull((Select Name from Master_Account where sh.Account =ID),Particular) as CName,(Select Phone1  from Master_Account where sh.Account =ID) as Contact,VNo,IsNull((Select SUM(Debit)-SUM(Credit) from   S_B_AccountLedger  Where " & CompanyParam() & "  Sh.Account  =Account),0) as Balance,isnull(Credit,0)-isnull(Debit,0) as NetAmount from Dailybook sh Where " & CompanyParam() & " CONVERT(DATE,DATE)=@P0"
        FRM.QueryValues = {CStr(TL_Date.Tag), CInt(Val(MAINFORM.CompanyName.Tag))}
        If FRM.ShowDialog = Windows.Forms.DialogResult.OK Then
        End If
    End Sub
    ''' <summary>Today Bank: the day's sales paid by bank behind the tile's figure.</summary>
    Private Sub TI_Bank_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TI_Bank.ItemClick
        Dim FRM As New TELVIRIX_Short_Report
        FRM.Text = "Bank"
        FRM.Query = "Select (Select Name from Master_Account where sh.Account =ID) as CName,(Select Phone1  from Master_Account where sh.Account =ID) as Contact,VNo,IsNull((Select SUM(Debit)-SUM(Credit) from   S_B_AccountLedger  Where " & CompanyParam() & "  Sh.Account  =Account),0) as Balance,BankReceipt as NetAmount from Sales_Header sh Where " & CompanyParam() & " IsNull(BankReceipt,0)<>0 And CONVERT(DATE,DATE)=@P0"
        FRM.QueryValues = {CStr(TL_Date.Tag), CInt(Val(MAINFORM.CompanyName.Tag))}
        If FRM.ShowDialog = Windows.Forms.DialogResult.OK Then
        End If
    End Sub
    ''' <summary>The dashboard account tile opens that account's ledger.</summary>
    Private Sub TI_Dash_Board_Account_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TI_Dash_Board_Account.ItemClick
        Using FRM As New frmLedger
            FRM.Types = "Account"
            FRM.RefName = TI_Dash_Board_Account.Text
            FRM.ToDate = CDate(TL_Date.Tag)
            If CompanyWise = 1 Then FRM.Company = CInt(Val(MAINFORM.CompanyName.Tag))
            FRM.ShowDialog()
        End Using
    End Sub
End Class
