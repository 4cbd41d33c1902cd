''' <summary>
''' Saves the displayed status into Remarks6 of the production_header row matching the displayed
''' vno, and returns OK only when the update succeeds.
''' </summary>
Public Class frmInternaltransfer_status

    Private Sub BTNOk_Click(sender As Object, e As EventArgs) Handles BTNOk.Click
        ' Single quotes are doubled so the text stays within the SQL string literals.
        If General_Class.Cmd_Execute("update production_header set Remarks6='" & Replace(Lstatus.Text, "'", "''") & "' where vno='" & Replace(lvno.Text, "'", "''") & "'") Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub


End Class
