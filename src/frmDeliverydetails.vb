''' <summary>
''' Dialog that fills the delivery combo with type-6 accounts on load, preselects a caller-supplied
''' entry, and returns OK from the button.
''' </summary>
Public Class frmDeliverydetails
    Public TDeliverymans As String = ""
    Public CardTypes As String = ""
    Public Sub Loaddetails()
        Dim dt As New DataTable
        TDeliveryman.Properties.Items.Clear()
        dt = General_Class.Get_Datatable("Select Id,Name from Master_Account Where AccountType=6 Order By ID")
        For i As Integer = 0 To dt.Rows.Count - 1
            ' Each item reads name~id, so account 12 named A becomes "A~12".
            TDeliveryman.Properties.Items.Add(dt.Rows(i)(1) & "~" & dt.Rows(i)(0))
        Next
        ' Callers can set TDeliverymans beforehand, in the same name~id form, to restore an
        ' earlier choice.
        If TDeliverymans <> "" Then
            TDeliveryman.Text = TDeliverymans
        Else
            ' With no preset, the first account by Id is selected.
            TDeliveryman.SelectedIndex = 0
        End If

    End Sub

    Private Sub frmCard_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Loaddetails()

    End Sub

    Private Sub frmCard_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        TDeliveryman.Focus()
    End Sub

    Private Sub BTNOk_Click(sender As Object, e As EventArgs) Handles BTNOk.Click
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
