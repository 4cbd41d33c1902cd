' A dialog form that collects one purchase entry: supplier, bill number, date, amount, tax type
' and type. Pressing Enter moves focus through these editors in a fixed order that ends at the OK
' button. Pressing F5 in the supplier editor opens the account search. OK closes the form with
' DialogResult OK, and Cancel closes it with Abort.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports System.Data.OleDb
Public Class Purchaseform


    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

     
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_BTN.Click
        ' Cancel reports Abort rather than Cancel, so a caller must test for Abort or for anything
        ' other than OK.
        Me.DialogResult = Windows.Forms.DialogResult.Abort
        Me.Close()
    End Sub

    Private Sub Purchases_Invoicedetails_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        Try
            If TDate.Text = "" Then
               
            End If
        Catch ex As Exception
        End Try
        ' Each time the form is shown, focus starts on the supplier editor.
        Supplier.Focus()
    End Sub

    Private Sub TextEdit1_KeyDown(sender As Object, e As KeyEventArgs) Handles Supplier.KeyDown, TBillNo.KeyDown, TDate.KeyDown, TAmount.KeyDown, Taxtype.KeyDown, TType.KeyDown

        If e.KeyCode = Keys.F5 Then
            ' sender is late-bound, and its Name is compared with each editor's name to tell which
            ' editor raised the key.
            Dim NN As String = sender.Name
            If NN = Supplier.Name Then
                ' Passing Nothing as the event args works because the button handler never reads
                ' e.
                Supplier_ButtonClick(sender, Nothing)

            End If

        End If
        ' Enter walks Supplier, TBillNo, TDate, TAmount, Taxtype, TType, then OK_Button.
        If e.KeyCode = Keys.Enter Then

            Dim NN As String = sender.Name
            If NN = Supplier.Name Then
                TBillNo.Focus()
            ElseIf NN = TBillNo.Name Then
                TDate.Focus()
            ElseIf NN = TDate.Name Then
                TAmount.Focus()
            ElseIf NN = TAmount.Name Then
                Taxtype.Focus()
            ElseIf NN = Taxtype.Name Then
                TType.Focus()
            ElseIf NN = TType.Name Then
                OK_Button.Focus()

            End If



        End If
    End Sub

    Private Sub Supplier_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles Supplier.ButtonClick
        Using search As New frmSearchdialog
            search.Tag = "ACCOUNT"
            search.Text = "ACCOUNTS"
            ' This SQL condition, which restricts accounttype to 4, is handed to the search dialog
            ' through AccessibleDescription.
            search.AccessibleDescription = " AND accounttype IN (4)"
            If search.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The chosen name is checked against Master_Account with single quotes doubled, so
                ' "Jo's Store" becomes 'Jo''s Store'. A result of 0 leaves the supplier unchanged.
                If General_Class.SingleInteger("Select Id from Master_Account Where Name='" & Replace(search.SEARCHTXT.Text, "'", "''") & "'", False) <> 0 Then
                    Supplier.Text = search.SEARCHTXT.Text
                    ' Whatever the dialog left in SEARCHTXT.Tag is copied along with the name.
                    Supplier.Tag = search.SEARCHTXT.Tag


                End If
            End If
        End Using

    End Sub
    ''' <summary>
    ''' This runs the same account search and name check as the supplier lookup, but it keeps
    ''' nothing when a match is found.
    ''' </summary>
    Private Sub CostCenter_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Using search As New frmSearchdialog
            search.Tag = "ACCOUNT"
            search.Text = "ACCOUNTS"
            search.AccessibleDescription = " AND accounttype IN (4)"
            If search.ShowDialog = Windows.Forms.DialogResult.OK Then
                If General_Class.SingleInteger("Select Id from Master_Account Where Name='" & Replace(search.SEARCHTXT.Text, "'", "''") & "'", False) <> 0 Then

                End If
            End If
        End Using

    End Sub

End Class
