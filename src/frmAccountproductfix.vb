''' <summary>
''' Bulk Update of the bulk invoices (frmBulkInvoice "Bulk Update"): picks the account and the
''' product (AccountID, ProductID) and gives them to its caller with OK.
''' </summary>
Public Class frmAccountproductfix
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both stay 0 until picked; the caller reads them after the dialog returns OK.
    ''' </summary>
    Public AccountID As Integer = 0
    Public ProductID As Integer = 0
    Private WithEvents BTNAccount As New Button, BTNProduct As New Button, BTNOk As New Button, BTNCancel As New Button
    Private LAccount As New Label, LProduct As New Label

    ''' <summary>
    ''' The form is built entirely in code. CancelButton lets Esc close it as Cancel.
    ''' </summary>
    Public Sub New()
        Text = "Bulk Update"
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        MaximizeBox = False : MinimizeBox = False
        ClientSize = New Size(440, 160)
        BTNAccount.Text = "Account..." : BTNAccount.SetBounds(10, 44, 85, 26)
        LAccount.SetBounds(100, 49, 330, 20)
        BTNProduct.Text = "Product..." : BTNProduct.SetBounds(10, 78, 85, 26)
        LProduct.SetBounds(100, 83, 330, 20)
        BTNOk.Text = "OK" : BTNOk.SetBounds(250, 120, 85, 28)
        BTNCancel.Text = "Cancel" : BTNCancel.SetBounds(345, 120, 85, 28)
        Controls.AddRange(New Control() {BTNAccount, LAccount, BTNProduct, LProduct, BTNOk, BTNCancel})
        CancelButton = BTNCancel
    End Sub

    ''' <summary>
    ''' Opens the search dialog for Kind. On OK it shows the chosen name in Target and looks up that
    ''' name's ID in the matching master table. It returns 0 when the dialog is cancelled.
    ''' </summary>
    Private Function Pick(ByVal Kind As String, ByVal Target As Label) As Integer
        Using S As New frmSearchdialog
            S.Tag = Kind
            If S.ShowDialog = DialogResult.OK Then
                Target.Text = S.SEARCHTXT.Text
                Dim Table As String = If(Kind = "PRODUCT", "Master_Product", "Master_Account")
                Return Val(Sql_Scalar("Select ID From " & Table & " Where Name=@P0", S.SEARCHTXT.Text))
            End If
        End Using
        Return 0
    End Function

    Private Sub BTNAccount_Click(sender As Object, e As EventArgs) Handles BTNAccount.Click
        Dim ID As Integer = Pick("ACCOUNT", LAccount)
        ' A cancelled or unmatched pick keeps the ID chosen earlier.
        If ID <> 0 Then AccountID = ID
    End Sub

    Private Sub BTNProduct_Click(sender As Object, e As EventArgs) Handles BTNProduct.Click
        Dim ID As Integer = Pick("PRODUCT", LProduct)
        If ID <> 0 Then ProductID = ID
    End Sub

    Private Sub BTNOk_Click(sender As Object, e As EventArgs) Handles BTNOk.Click
        ' Both must be picked. Setting DialogResult closes the modal dialog, so leaving it unset
        ' keeps the form open.
        If AccountID = 0 Or ProductID = 0 Then
            MsgBox("Select the account and the product")
            Exit Sub
        End If
        DialogResult = DialogResult.OK
    End Sub

    Private Sub BTNCancel_Click(sender As Object, e As EventArgs) Handles BTNCancel.Click
        DialogResult = DialogResult.Cancel
    End Sub
End Class
