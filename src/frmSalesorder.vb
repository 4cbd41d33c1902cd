Public Class frmSalesorder
    Private Sub BTNOk_Click(sender As Object, e As EventArgs) Handles BTNOk.Click
        ' Writes the status label text into Remarks6 of the header row whose vno matches lvno,
        ' doubling single quotes so each value stays inside its SQL literal; nothing below runs
        ' unless Cmd_Execute returns True.
        If Cmd_Execute("update Salesorder_Header set Remarks6='" & Replace(Lstatus.Text, "'", "''") & "' where vno='" & Replace(lvno.Text, "'", "''") & "'") = True Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            ' Only the INTERNALTRANSFER status opens a transfer form, and it is loaded with the
            ' same vno.
            If Lstatus.Text = "INTERNALTRANSFER" Then
                Dim fr As frmInternaltransfer = New frmInternaltransfer
                fr.AccessibleName = "INTERNAL TRANSFER"
                fr.Text = "Internal Transfer"
                fr.LoadOrders(lvno.Text)
                ' Opens inside the main window.
                fr.MdiParent = MAINFORM
                fr.Show()
            End If
        End If
    End Sub
End Class
