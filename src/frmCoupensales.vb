''' <summary>
''' Builds a grid of eleven denomination rows and totals the quantities entered against them. When
''' shown, the form adds rows with fixed rates 5 through 50 in steps of 5 plus a final 100. It fills
''' each row's quantity from the "~"-separated list held in AccessibleDescription. RowSummations
''' runs after the grid is built and after every cell edit: it multiplies each quantity by its rate,
''' writes the totals to Qty and Amount, and writes the quantities back into AccessibleDescription,
''' so that property carries the entries from one showing of the form to the next. Pressing Ctrl+M
''' in the grid sets the dialog result to OK.
''' </summary>
Public Class frmCoupensales

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub frmCoupensales_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

    End Sub
    Private Sub frmCoupensales_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Try
            PGrid.Focus()
            Dim _Desc() As String
            Try
                ' If the split fails, _Desc stays Nothing; each later read of it then throws and
                ' is caught, so rows get a rate but no quantity.
                _Desc = Me.AccessibleDescription.Split("~")
            Catch ex As Exception

            End Try
            Try
                ' The rate rises by 5 per row (5, 10, ... 50 at I = 9); the jump to 100 after 50
                ' is never used inside the loop, so the extra row below sets 100 itself.
                Dim Rate As Decimal = 5
                For I As Integer = 0 To 9
                    PGrid.Rows.Add()
                    PGrid.Rows(I).Cells(1).Value = Rate
                    If Rate = 50 Then
                        Rate = 100
                    Else
                        Rate = Rate + 5
                    End If
                    Try
                        If _Desc.Length >= I Then
                            PGrid.Rows(I).Cells(0).Value = Val(_Desc(I))
                        End If
                    Catch ex As Exception

                    End Try
                    ' The eleventh row (index 10) holds the 100 rate and takes its quantity from
                    ' the eleventh list entry.
                    If I = 9 Then
                        PGrid.Rows.Add()
                        PGrid.Rows(I + 1).Cells(1).Value = 100
                        Try
                            If _Desc.Length >= I + 1 Then
                                PGrid.Rows(I + 1).Cells(0).Value = Val(_Desc(I + 1))
                            End If
                        Catch ex As Exception

                        End Try
                    End If
                Next
                PGrid.CurrentCell = PGrid.Rows(0).Cells(0)

            Catch ex As Exception

            End Try
        Catch ex As Exception

        End Try
        Try
            RowSummations()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Expects exactly rows 0 to 10; with fewer rows the loop throws, the exception is caught, and
    ''' Qty and Amount keep their old text.
    ''' </summary>
    Public Sub RowSummations()
        Try
            Dim FullTotalAmount, FullTotalQty As Integer
            Dim FullTotalRate, RowTotalQty As Integer
            FullTotalAmount = 0
            FullTotalQty = 0
            RowTotalQty = 0
            FullTotalRate = 0
            AccessibleDescription = ""
            For I As Integer = 0 To 10
                ' Val turns blank or non-numeric cells into 0, and assigning to Integer rounds
                ' fractions, so a row with quantity 2 and rate 5 adds 10 to the amount.
                RowTotalQty = Val(PGrid.Rows(I).Cells(0).Value)
                FullTotalRate = Val(PGrid.Rows(I).Cells(1).Value)
                FullTotalAmount = FullTotalAmount + (RowTotalQty * FullTotalRate)
                FullTotalQty = FullTotalQty + RowTotalQty
                AccessibleDescription = AccessibleDescription & ("~" & PGrid.Rows(I).Cells(0).Value)
            Next
            ' Drops the leading "~" so the stored list starts with row 0's quantity, matching the
            ' index order read back when the form is shown.
            AccessibleDescription = AccessibleDescription.Substring(1)
            Qty.Text = FullTotalQty
            Amount.Text = FullTotalAmount
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PGrid_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles PGrid.CellEndEdit
        RowSummations()
    End Sub

    Private Sub PGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PGrid.KeyDown
        Try
            Dim CTRL As Boolean
            Try
                CTRL = My.Computer.Keyboard.CtrlKeyDown
                If CTRL Then
                    If e.KeyCode = Keys.M Then
                        ' Setting DialogResult records the OK outcome; a form shown modally closes
                        ' when this is set.
                        DialogResult = Windows.Forms.DialogResult.OK
                    End If
                End If
            Catch ex As Exception

            End Try
        Catch ex As Exception

        End Try
    End Sub
End Class
