Public Class frmCheque

    Private Sub BTNOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNOk.Click


        ' CHEQUEISSUEDDATE=DATE keeps the previous voucher date, since SET reads pre-update
        ' values; lvno's caption is the voucher number.
        ' Header and lines update in one transaction, so a failure leaves both as they were; OK
        ' closes the dialog only if both succeed.
        If General_Class.Cmd_Execute("Set XACT_ABORT ON; Begin Tran; update CAsh_header set Chequestatus='" & Lstatus.Text.Replace("'", "''") & "',CHEQUEISSUEDDATE=DATE,DATE='" & Format(ChequeDate.EditValue, "yyyy-MM-dd") & "',REmarks='" & TRemarks.Text.Replace("'", "''") & "' where vno='" & lvno.Text.Replace("'", "''") & "'; " &
            "update CAsh_body set DATE='" & Format(ChequeDate.EditValue, "yyyy-MM-dd") & "',comment1='" & TRemarks.Text.Replace("'", "''") & "' where vno='" & lvno.Text.Replace("'", "''") & "'; Commit Tran; Set XACT_ABORT OFF") = True Then

            DialogResult = Windows.Forms.DialogResult.OK

        End If
    End Sub




End Class
