' Declares part of frmAddCustomer, a DevExpress XtraForm, holding an empty Label1_Click method.
Partial Class frmAddCustomer
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub Label1_Click(sender As Object, e As EventArgs)

    End Sub

End Class
