' A card payment dialog: it fills the bank list from Master_Account rows with AccountType 5 and
' preselects the bank and card type passed in through Banknames and CardTypes, or else the first
' item. While an amount is typed, keys that would push it above the invoice value are dropped.
' Each text change recomputes the difference shown as Refund or Balance. Enter or the OK button
' closes the dialog with DialogResult OK.
Imports System.Math
Public Class frmCard
    Public Banknames As String = ""
    Public CardTypes As String = ""
    Dim Edit As Boolean = False
    Sub Loaddetails()
        Dim dt As New DataTable
        Bankname.Properties.Items.Clear()
        dt = Get_Datatable("Select Id,Name from Master_Account Where AccountType=5")

        For i As Integer = 0 To dt.Rows.Count - 1
            ' Each item holds the name, a tilde, then the id, as in "Visa~3".
            Bankname.Properties.Items.Add(dt.Rows(i)(1) & "~" & dt.Rows(i)(0))
        Next
        If Banknames <> "" Then
            Bankname.Text = Banknames
        Else
            Bankname.SelectedIndex = 0
        End If
        If CardTypes <> "" Then
            CardType.Text = CardTypes
        Else
            CardType.SelectedIndex = 0
        End If

    End Sub
    Private Sub frmCard_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Loaddetails()
    End Sub
    Private Sub frmCard_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        TAmount.Focus()

    End Sub
    Sub Loadinfo()
        ' Val reads the leading number and gives 0 for empty text. Example: invoice 100 and amount
        ' 120 give -20, shown as Refund 20, while amount 80 shows Balance 20.
        Dim Send As Decimal = Val(LInvoicevalue.Text) - Val(TAmount.Text)

        If Send < 0 Then
            BGroup.Text = "Refund"
        Else
            BGroup.Text = "Balance"
        End If

        LRefund.Text = Abs(Send)


    End Sub
    Private Sub TAmount_KeyDown(sender As Object, e As KeyEventArgs) Handles TAmount.KeyDown

        If e.KeyCode = Keys.Return Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub BTNOk_Click(sender As Object, e As EventArgs) Handles BTNOk.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub TAmount_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TAmount.KeyPress

        Dim _KeyAscii As String = Asc(e.KeyChar)
        Dim Send As Decimal
        Dim NewText As String = TAmount.Text.Remove(TAmount.SelectionStart, TAmount.SelectionLength).Insert(TAmount.SelectionStart, e.KeyChar.ToString())
            Select Case _KeyAscii
                ' Backspace (code 8) skips the limit check, since removing a character never needs
                ' blocking here.
                Case 8

                Case Else
                    ' Checks the text as it would be with this key typed at the caret, replacing any
                    ' selection, and drops the key if the amount would then exceed the invoice value.
                    ' Example: invoice 100, text "10", key "5" at the end gives 105, so the key is rejected.
                    Send = Val(LInvoicevalue.Text) - Val(NewText)
                    If Send < 0 Then
                        e.KeyChar = ""
                    End If

            End Select

    End Sub

    Private Sub TAmount_TextChanged(sender As Object, e As EventArgs) Handles TAmount.TextChanged
        ' Runs on every change, including pastes and deletions that never pass through the key
        ' check.
        Loadinfo()

    End Sub
End Class
