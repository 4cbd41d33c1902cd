Partial Public Class frmPurchaseinfo
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Handles clicks on RefVNO, RefDate and Label21. It asks for the supplier's reference number
    ''' and warns if another voucher already uses it, but still accepts the number. It then offers a
    ''' date picker for the reference date.
    ''' </summary>
    Private Sub RefVNO_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RefVNO.Click, RefDate.Click, Label21.Click
        Dim str As String = InputBox("ENTER VNO:", "PURCHASE VNO", RefVNO.Text)
        ' InputBox returns "" on Cancel, so a blank entry or Cancel exits before the number or the
        ' date is touched.
        If str.ToLower.Replace(" ", "") = "" Then Exit Sub
        Dim refv As String = ""
        If Not (str = "0" Or str.Replace(" ", "") = "") Then
            ' The current voucher is excluded from the check, so re-entering its own reference
            ' raises no warning. An entry of "0" skips the check altogether.
            refv = General_Class.SingleString("select  VNo from Purchase_Header Where VNo<>'" & Me.TInvoice.Text & "' And RefVNo='" & str.Replace("'", "''") & "'")
        End If
        If refv <> "" Then
            MsgBox(str & " Already Exist in " & refv)
        End If
        ' The number is kept even after a duplicate was reported.
        RefVNO.Text = str
        Dim I As New DATESEARCH
        Try
            Try
                ' RefDate is expected as dd/MM/yyyy. For example, "05/03/2024" presets the
                ' calendar to 5 March 2024. Text in any other form fails, and the catch leaves the
                ' calendar on its default date.
                Dim dates() As String = RefDate.Text.Split("/"c)
                I.MCalender.SetDate(New Date(CInt(dates(2)), CInt(dates(1)), CInt(dates(0))))
            Catch ex As Exception

            End Try
            If I.ShowDialog() = DialogResult.OK Then
                RefDate.Text = Format(I.MCalender.SelectionStart.Date, "dd/MM/yyyy")
                ' The text holds the display form. The Tag holds the yyyy-MM-dd form that
                ' SaveHeader writes to the RefDate column.
                RefDate.Tag = Format(I.MCalender.SelectionStart.Date, "yyyy-MM-dd")
            End If
        Finally
            If Not I Is Nothing Then
                DirectCast(I, IDisposable).Dispose()
            End If
        End Try
    End Sub

    Private Sub BTN_Newinvoice_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTN_Newinvoice.Click

        If My.Forms.PASSWORDFORM.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The password is accepted if it matches any user whose type is ADMIN or MANAGER.
            If General_Class.SingleInteger("select Count(*) from Master_User Where UserType IN ('ADMIN','MANAGER') And Password='" & My.Forms.PASSWORDFORM.TextBox1.Text.Replace("'", "''") & "'", False) = 0 Then
                MsgBox("Wrong Password! Can't New Invoice")
                Exit Sub
            End If
            If MsgBox("Confirm To Assign New Voucher?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' Only the voucher number changes here. Grid rows and totals stay as they are.
                Me.TInvoice.Text = General_Class.InvoiceID(Me.Salestype.Text, TABLE & "_Header", "", "", 0, "", "")
            End If
        End If
      

    End Sub

    Private Sub InsertLineToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsertLineToolStripMenuItem.Click
        Try
            ' A blank row goes in above the current row. When there is no current row, the
            ' exception is swallowed and nothing happens.
            Me.PGrid.Rows.Insert(PGrid.CurrentRow.Index)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub CashDiscounttxt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CashDiscounttxt.Click
        Try
            Using f As New frmdiscount
            f.TopMost = True
            ' Val turns a non-numeric discount into 0 in both directions.
            f.Nametxt.Text = Val(Me.CashDiscounttxt.Text)
            If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.CashDiscounttxt.Text = Val(f.Nametxt.Text)
                ' Totals are recalculated only when the dialog returns OK.
                Summations("")
            End If
            f.Close()
            End Using
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Location_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelControl24.Click

    End Sub
    Private Sub BTNDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNDelete.Click

    End Sub

    Private Sub GroupControl1_Paint(sender As Object, e As PaintEventArgs) Handles GroupControl1.Paint

    End Sub
End Class
