''' <summary>
''' Agency order entry (Accounts: Agency Order): the MASTER_AGENCY_SALES screen kept on the order
''' tables (SALESORDER, voucher type 104), as MAINFORM.SalesGroup sets that screen up for orders.
''' MAINFORM opens it without setting the voucher type, so it sets its own on loading.
''' </summary>
Public Class MASTER_AGENCY_ORDER
    Inherits MASTER_AGENCY_SALES

    Protected Overrides Sub OnLoad(e As EventArgs)
        If String.IsNullOrEmpty(TABLE) Then
            Salestype.Tag = General_Class.SingleInteger("SELECT min(id) FROM MASTER_ACCOUNT WHERE ACCOUNTTYPE=104", False)
            Salestype.Text = "SALESORDER_" & Salestype.Tag
            TABLE = "SALESORDER"
            LoadTable = "SALESORDER"
        End If
        MyBase.OnLoad(e)
    End Sub

End Class
