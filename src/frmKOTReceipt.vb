''' <summary>
''' Collects payment against the total in LAmount, split between cash in TCashreceipt and card in
''' TAmount with bank and card type. Load fills BankName with non-group accounts of type 5, sets it
''' to Bank_Name (so set that field before showing), then copies the total into the cash box. Every
''' edit of either amount recomputes the remainder. OK closes with DialogResult.OK once validation
''' passes.
''' </summary>
Public Class frmKOTReceipt
    Public Bank_Name As String = ""
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' A Tag of "CREDIT" skips every check, so OK succeeds even with both amounts empty.
        If Me.Tag <> "CREDIT" Then
            If Val(TAmount.Text) <> 0 Then
                If BankName.Text = "" Or CardType.Text = "" Then
                    MsgBox("Invalid Card Details", MsgBoxStyle.OkOnly) : Exit Sub
                End If
            ElseIf Val(TCashreceipt.Text) = 0 Then
                MsgBox("Invalid Amount", MsgBoxStyle.OkOnly) : Exit Sub
            End If
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Sub LoadDetails()

        Dim Dt As New DataTable
        Dt = General_Class.Get_Datatable("select Name  from Master_Account Where AccountType =5 And Isgroup=0")
        BankName.Items.Clear()
        For i As Integer = 0 To Dt.Rows.Count - 1
            BankName.Items.Add(Dt.Rows(i).Item(0))
        Next
        ' Sets the balance labels before Load copies the total into cash, which fires this handler
        ' again.
        TCashreceipt_TextChanged(Nothing, Nothing)
        BankName.Text = Bank_Name
    End Sub
    Private Sub frmKOTReceipt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        TCashreceipt.Focus()
    End Sub

    Private Sub frmReceipt_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadDetails()
        TCashreceipt.Text = LAmount.Text

    End Sub

    Private Sub frmKOTReceipt_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        TCashreceipt.Focus()
    End Sub

    Private Sub TCashreceipt_TextChanged(sender As Object, e As EventArgs) Handles TCashreceipt.TextChanged, TAmount.TextChanged
        ' Example: total 500, cash 300, card 250 gives -50, shown as REFUND 50.
        LBalance.Text = Val(LAmount.Text) - (Val(TCashreceipt.Text) + Val(TAmount.Text))
        If Val(LBalance.Text) >= 0 Then
            LTerm.Text = "BALANCE"
        Else
            LTerm.Text = "REFUND"
        End If
        LBalance.Text = Math.Abs(Val(LBalance.Text))
    End Sub
End Class
