''' <summary>
''' Saves the form's status and remarks text onto the Sales_Header row whose vno matches the label,
''' on OK.
''' </summary>
Public Class frmUPIClear

    Private Sub BTNOk_Click(sender As Object, e As EventArgs) Handles BTNOk.Click
        ' Single quotes are doubled so each value stays inside its SQL string literal.
        If Cmd_Execute("update Sales_Header set UPIStatus='" & Replace(Lstatus.Text, "'", "''") & "',UPIRemarks='" & Replace(TRemarks.Text, "'", "''") & "' where vno='" & Replace(lvno.Text, "'", "''") & "'") Then
            ' OK is reported only when Cmd_Execute returns True.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub
End Class
