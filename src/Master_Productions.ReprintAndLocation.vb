' Handles two actions on the production form: reprinting a production record chosen in a search
' dialog, and changing the stock location of the current row in one of two grids. Each action sets
' up a frmSearchdialog through its Tag and Accessible properties, acts only when the dialog
' returns OK, and disposes the dialog afterwards. Changing a location stores the location key in
' the cell's Tag and its text in Value, then reads the new balance from Stockledger and calls
' ErrorCheck.
Partial Public Class Master_Productions
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub LabelControl1_Click(sender As Object, e As EventArgs) Handles BTNRe_print.Click
        Dim form = New frmSearchdialog
        Try
            form.Table_Name = "PRODUCTION_HEADER"
            form.Tag = "INVOICE"
            ' The filter starts with AND, so it adds conditions limiting results to Production
            ' rows on DateValue, formatted as yyyy-MM-dd.
            form.AccessibleDescription = " aND Type='Production' AND DATE='" &
                             Format(DateValue, "yyyy-MM-dd") & "'"

            If form.ShowDialog = Windows.Forms.DialogResult.OK Then
                General_Class.Set_PrintInfo(Salestype, form.SEARCHTXT.Text, False, "", 0, "")
            End If
        Finally
            ' Runs in Finally, so the dialog is disposed even if ShowDialog or Set_PrintInfo
            ' throws.
            If form IsNot Nothing Then form.Dispose()
        End Try
    End Sub

    Private Sub ChangeLocationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ChangeLocationToolStripMenuItem.Click

        Try
            ' A GridName of "P" selects PGrid; any other value falls through to RGrid.
            If (GridName = "P") Then
                Using form As New frmSearchdialog
                form.Tag = "Location"
                ' Apostrophes are doubled so a key like O'K becomes 'O''K'; Val turns a
                ' non-numeric company Tag into 0.
                form.AccessibleName = "'" & Replace(CStr(PGrid.CurrentRow.Cells(PProduct.Name).Tag), "'", "''") & "' And Company='" & Val(MAINFORM.CompanyName.Tag) & "'"

                If form.ShowDialog = Windows.Forms.DialogResult.OK Then
                    PGrid.CurrentRow.Cells(PLOCATION.Name).Tag = form.SEARCHTXT.Tag
                    PGrid.CurrentRow.Cells(PLOCATION.Name).Value = form.SEARCHTXT.Text
                    ' Balance is receipts minus issues; IsNull makes a location with no ledger
                    ' rows return 0, while receipts 50 and issued 20 give 30.
                    Dim arr As Decimal = General_Class.SingleDecimal("Select IsNull(sum(receipt),0)-IsNull(sum(Issued ),0) as Stock from Stockledger M Where Company  ='" & Val(MAINFORM.CompanyName.Tag) & "' and Location='" & Replace(CStr(PGrid.CurrentRow.Cells(PLOCATION.Name).Tag), "'", "''") & "' and product='" & Replace(CStr(PGrid.CurrentRow.Cells(PProduct.Name).Tag), "'", "''") & "' ")
                    PGrid.CurrentRow.Cells(PBALANCEQTY.Name).Value = Val(arr)
                    ErrorCheck("p", 0, 0)
                End If
                End Using
            Else
                Using form As New frmSearchdialog
                form.Tag = "Location"
                form.AccessibleName = "'" & Replace(CStr(RGrid.CurrentRow.Cells(RProduct.Name).Tag), "'", "''") & "' And Company='" & Val(MAINFORM.CompanyName.Tag) & "'"

                If form.ShowDialog = Windows.Forms.DialogResult.OK Then
                    RGrid.CurrentRow.Cells(RLOCATION.Name).Tag = form.SEARCHTXT.Tag
                    RGrid.CurrentRow.Cells(RLOCATION.Name).Value = form.SEARCHTXT.Text

                    Dim arr As Decimal = General_Class.SingleDecimal("Select IsNull(sum(receipt),0)-IsNull(sum(Issued ),0) as Stock from Stockledger M Where Company  ='" & Val(MAINFORM.CompanyName.Tag) & "' and Location='" & Replace(CStr(RGrid.CurrentRow.Cells(RLOCATION.Name).Tag), "'", "''") & "' and product='" & Replace(CStr(RGrid.CurrentRow.Cells(RProduct.Name).Tag), "'", "''") & "' ")
                    RGrid.CurrentRow.Cells(RBALANCEQTY.Name).Value = Val(arr)
                    ErrorCheck("r", 0, 0)
                End If
                End Using
            End If
        Catch ex As Exception
            ' Errors are only shown, not rethrown, so cells already set before the failure keep
            ' their new values.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
End Class
