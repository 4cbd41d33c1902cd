' Loads three pricelist settings from MAINFORM's general options into fields and handles clicks on
' the form's pricelist, discount, payment-term and card/bank labels. Discount entry and card
' detail edits write back to labels and then call Summation or ShowHide to refresh the form.
Partial Public Class frmHOTEL_KOT_Qty
    Inherits System.Windows.Forms.Form

    Dim PRICELIST_COUNT As Integer
    Dim WRSFORMAT As Integer
    Dim Pricelist_Change_Each_Sales_Row As Integer
    Sub Template()

        ' Each setting has its own Try, so one missing or bad option leaves only that field at its
        ' prior value while the others still load.
        Try
            Pricelist_Change_Each_Sales_Row = Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1.Item("Pricelist_Change_Each_Sales_Row")))
        Catch ex As Exception

        End Try
        Try
            PRICELIST_COUNT = Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1.Item("PRICELIST_COUNT")))
        Catch ex As Exception

        End Try
        Try
            ' Unlike the two settings above, this value gets no Math.Abs, so a negative format
            ' number is kept.
            WRSFORMAT = Val(MAINFORM.GENERAL_OPTIONS_1.Item("PRICELIST_RWS_FORMAT"))
        Catch ex As Exception

        End Try
    End Sub


    Private Sub LPricelist_Click(sender As Object, e As EventArgs) Handles Label3.Click, TPricelist.Click
        PRICELIST_CHANGE()
    End Sub

    Private Sub LDiscount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LDiscount.Click, Label11.Click
        Dim LDiscounttext As New Decimal
        LDiscounttext = New Decimal
        Dim Result As String = InputBox("Enter Discount", "Discount")

        ' Val reads leading digits only, so "10%" on a net amount of 200 gives 200 * (10 / 100) =
        ' 20.
        If Result.Contains("%") Then
            LDiscounttext = Val(LNetamount.Text) * (Val(Result) / 100)
        Else
            LDiscounttext = Val(Result)
        End If
        LDiscount.Text = Val(LDiscounttext)
        Summation()
    End Sub

    Private Sub LSalesman_TextChanged(sender As Object, e As EventArgs) Handles LSalesman.TextChanged

    End Sub

    Private Sub BTN_PRICELIST_Click(sender As Object, e As EventArgs) Handles BTN_PRICELIST.Click


    End Sub


    Private Sub Term_Click(sender As Object, e As EventArgs) Handles LTerm.Click, Label1.Click
        ' Clicking cycles CASH to CARD to CREDIT to CASH; when the account tag is 37, CARD goes
        ' straight back to CASH.
        If LTerm.Text = "CASH" Then
            LTerm.Text = "CARD"
            Dim F = New frmKOTReceipt()
            If LCardtype.Text <> "" Then F.CardType.Text = LCardtype.Text
            If LBankName.Text <> "" Then F.Bank_Name = LBankName.Text
            ' Cancelling the dialog still leaves the term as CARD, with the card and bank labels
            ' unchanged.
            If F.ShowDialog = Windows.Forms.DialogResult.OK Then
                LCardtype.Text = F.CardType.Text
                LBankName.Text = F.BankName.Text
                ShowHide()
            End If
            ' A form shown with ShowDialog is not disposed on close, so it is released here.
            F.Dispose()
        ElseIf LTerm.Text = "CARD" Then
            If Val(TAccount.Tag) <> 37 Then
                LTerm.Text = "CREDIT"
            Else
                LTerm.Text = "CASH"
            End If
        ElseIf LTerm.Text = "CREDIT" Then
            LTerm.Text = "CASH"
        End If
    End Sub


    Private Sub LBankName_Click(sender As Object, e As EventArgs) Handles LBankName.Click, LCardtype.Click
        Dim F = New frmKOTReceipt()
        If LCardtype.Text <> "" Then F.CardType.Text = LCardtype.Text
        If LBankName.Text <> "" Then F.Bank_Name = LBankName.Text
        ' The labels and layout change only when the dialog returns OK.
        If F.ShowDialog = Windows.Forms.DialogResult.OK Then
            LCardtype.Text = F.CardType.Text
            LBankName.Text = F.BankName.Text
            ShowHide()
        End If
        F.Dispose()


    End Sub
End Class
