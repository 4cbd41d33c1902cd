' Checks whether the current sale may be saved, returning False when the grid is empty, a balance
' is uncleared, refund exceeds cash, the account or invoice value is zero, or a new sale reaches
' the credit limit. Otherwise it turns zero IDs into the text NULL and returns True.
Imports System.Data.OleDb
Imports System.Math
Partial Public Class Sales_Supermarket
    Inherits DevExpress.XtraEditors.XtraForm

    Function Save_Conditions() As Boolean

        If PGrid.RowCount = 0 Then Return False
        If BGroup.Text = "Balance" Then
            MSG_BOX("OK", "Clear Balance Amount!", "Balance amount not cleared yet!" + vbNewLine + vbNewLine + "Required Amount:" & (Val(LInvoicevalue.Text) - Val(LTender.Text)), DialogResult.OK)
            Return False

        End If
        If Val(LCash.Text) < Val(LRefund.Text) Then MSG_BOX("OK", "Not allowed cash refund", "Cash refund not allowed for other payments" + vbNewLine + vbNewLine & Val(LCash.Text) & " Cash but " + LRefund.Text + " refund is not possible", DialogResult.OK) : Return False
        Dim A As String = "", AccountType As Integer

        Action = ""
        ' Single quotes in the tag are doubled before it goes into the SQL text.
        AccountType = General_Class.SingleInteger("Select AccountType From Master_Account Where ID='" & Replace(CStr(TAccount.Tag), "'", "''") & "'", False)
        If Val(TAccount.Tag) = 0 Then Return False

        If Val(LInvoicevalue.Text) = 0 Then LStatus.Text = "Zero Netamount Not Allowed!.." & LInvoicevalue.Text : Return False
        Try
            If CREDIT_LIMIT = 1 And MODE = "NEW" Then 'CREDIT LIMIT CHECKING....
                If Val(LCreditlimit.Text) > 0 And Val(LBalance.Text) > 0 Then
                    ' Example: a balance of 800 plus an invoice of 200 against a limit of 1000
                    ' gives 1000 >= 1000, so reaching the limit exactly also blocks the sale.
                    If Val(LBalance.Text) + Val(LInvoicevalue.Text) >= Val(LCreditlimit.Text) Then MsgBox("Your Credit Limit Rs." & Val(LCreditlimit.Text) & " Exceeded Please Meet Administrator,Old Balance:" & Val(LBalance.Text)) : Return False
                End If
            End If
        Catch ex As Exception

        End Try


        ' Val of "NULL" is 0, so repeated calls leave these IDs as NULL.
        If Val(DeliveryID) = 0 Then DeliveryID = "Null"
        If Val(CardBankID) = 0 Then CardBankID = "NULL"

        If Val(Cheque_BankID) = 0 Then Cheque_BankID = "NULL"
        If Val(UPI_Bankid) = 0 Then UPI_Bankid = "NULL"
        If Val(LSalesman.Tag) = 0 Then LSalesman.Tag = "NULL"
        Return True

    End Function
End Class
