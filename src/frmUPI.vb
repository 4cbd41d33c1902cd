Imports DevExpress.XtraSplashScreen
Public Class frmUPI
    ''' <summary>
    ''' Set by the caller before the form loads; if it is not empty, Loaddetails shows it instead of
    ''' the first bank in the list.
    ''' </summary>
    Public Banknames As String = ""
    Public CardTypes As String = ""
    Public Sub Loaddetails()
        Dim dt As New DataTable
        Bankname.Properties.Items.Clear()
        ' Each bank item is stored as "Name~Id", so the account Id can be read back from the text
        ' after the "~".
        dt = General_Class.Get_Datatable("Select Id,Name from Master_Account Where AccountType=5")
        For wRow = 0 To dt.Rows.Count - 1
            Bankname.Properties.Items.Add(dt.Rows(wRow).Item(1) & "~" & dt.Rows(wRow).Item(0))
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
    Private Sub frmCard_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Loaddetails()
    End Sub

    Private Sub frmCard_Shown(sender As System.Object, e As System.EventArgs) Handles Me.Shown
        TAmount.Focus()
    End Sub

    Public Sub Loadinfo()
        ' The difference is the invoice value minus the amount entered: with an invoice of 500, an
        ' amount of 300 shows Balance 200, and an amount of 600 shows Refund 100.
        Dim Refund As Decimal = Val(LInvoicevalue.Text) - Val(TAmount.Text)
        If Refund >= 0 Then
            BGroup.Text = "Balance"
        Else
            BGroup.Text = "Refund"
        End If
        LRefund.Text = (Math.Abs(Refund))
    End Sub

    Private Sub TAmount_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TAmount.KeyPress
        Try
            Dim cktype As String
            ' Character code 8 is Backspace, which is always let through so digits can be deleted.
            cktype = Asc(e.KeyChar)
            If cktype <> 8 Then
                If TAmount.SelectionLength = 0 Then
                    ' Builds the text as it would be after this key, at the caret. With an invoice
                    ' of 500 and text "500", typing another "0" gives 5000, so the key is dropped.
                    ' The check is skipped while text is selected.
                    Dim Refund As Decimal = Val(LInvoicevalue.Text) - Val(TAmount.Text.Insert(TAmount.SelectionStart, CStr(e.KeyChar)))
                    If Refund < 0 Then
                        e.KeyChar = ChrW(0)
                        Exit Sub
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TAmount_EditValueChanged(sender As Object, e As System.EventArgs) Handles TAmount.EditValueChanged
        Loadinfo()
    End Sub
    Private Sub TAmount_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TAmount.KeyDown
        ' Enter closes the dialog with OK, the same as the OK button.
        If e.KeyCode = Keys.Enter Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub BTNOk_Click(sender As System.Object, e As System.EventArgs) Handles BTNOk.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
