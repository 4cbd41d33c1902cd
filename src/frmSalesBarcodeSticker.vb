''' <summary>
''' Modal dialog whose OK and Cancel buttons set DialogResult before closing, so the caller learns
''' the choice from ShowDialog; TextBox1 receives focus on load and again when shown.
''' </summary>
Public Class frmSalesBarcodeSticker

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmSalesBarcodeSticker_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Focus may not take effect before the form is visible, so Shown repeats it.
        Me.TextBox1.Focus()
    End Sub

    Private Sub frmSalesBarcodeSticker_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Me.TextBox1.Focus()
    End Sub
End Class
