' Switches the active price list on the sales form, loads coupon sales, and marks grid rows as
' delivery items. Clicking the price-list field first checks that the user is allowed and how
' existing rows should react. It then cycles through STANDARD and PRICE1 to PRICE4, limited by
' PRICELIST_COUNT. Next it rereads each row's rate from the batch or price-list tables and
' recomputes row and form totals. The delivery methods keep a row's DeliveryItem cell and its
' black header color in step.
Imports System.Data.OleDb
Imports System.Windows.Forms.DataGridView
Imports System.Data.Sql
Imports System.Data.SqlClient


Partial Public Class MASTER_SALES_SUPERMART_NEW
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub Click_Pricelist_info(sender As Object, e As EventArgs) Handles TPricelist.Click, Label27.Click

        ' An empty allowed-user setting lets every user switch. Otherwise the lowered caption only
        ' has to appear somewhere inside the lowered allowed-user text.
        If PRICELIST_COUNT_ALLOWED_USER <> "" Then
            Dim Uname As String = MAINFORM.Username.Caption.ToLower

            If PRICELIST_COUNT_ALLOWED_USER.ToLower.Contains(Uname) = False Then Exit Sub
        End If
        ' Once rows exist, FIRST PRODUCT ONLY blocks the switch entirely. The all-product mode, or
        ' an unset mode, asks for confirmation before existing rates are overwritten.
        If PGrid.RowCount >= 2 Then
            If Pricelist_Changes_for = "FIRST PRODUCT ONLY" Then Exit Sub
            If Pricelist_Changes_for = "CHANGE PRICELIST UPDATE RATE ALL PRODUCT" Or Pricelist_Changes_for = "" Then
                If General_Class.Cus_Msg_Box("Price Change", "Already Some product added! " + vbNewLine + "If you change pricelist  " + vbNewLine + "then Price will change all existing product " + vbNewLine + "Do you want update?", False, "", "YESNO") <> "YES" Then
                    Exit Sub
                End If
            End If
        End If
        ' The cycle runs only when DISABLE_PRICELIST_TO_CASHIER is 0. Otherwise the text stays as
        ' it is, but the repricing below still runs. For example, with PRICELIST_COUNT 2, PRICE2
        ' wraps to STANDARD. A text outside the allowed cycle, such as PRICE3 when the count is 1,
        ' is left unchanged.
        If DISABLE_PRICELIST_TO_CASHIER = 0 Then
            If PRICELIST_COUNT = 0 Then
                If TPricelist.Text = "STANDARD" Then
                    TPricelist.Text = "STANDARD"
                End If
            ElseIf PRICELIST_COUNT = 1 Then
                If TPricelist.Text = "STANDARD" Then
                    TPricelist.Text = "PRICE1"
                ElseIf TPricelist.Text = "PRICE1" Then
                    TPricelist.Text = "STANDARD"
                End If
            ElseIf PRICELIST_COUNT = 2 Then
                If TPricelist.Text = "STANDARD" Then
                    TPricelist.Text = "PRICE1"
                ElseIf TPricelist.Text = "PRICE1" Then
                    TPricelist.Text = "PRICE2"
                ElseIf TPricelist.Text = "PRICE2" Then
                    TPricelist.Text = "STANDARD"
                End If
            ElseIf PRICELIST_COUNT = 3 Then
                If TPricelist.Text = "STANDARD" Then
                    TPricelist.Text = "PRICE1"
                ElseIf TPricelist.Text = "PRICE1" Then
                    TPricelist.Text = "PRICE2"
                ElseIf TPricelist.Text = "PRICE2" Then
                    TPricelist.Text = "PRICE3"
                ElseIf TPricelist.Text = "PRICE3" Then
                    TPricelist.Text = "STANDARD"
                End If

            ElseIf PRICELIST_COUNT = 4 Then
                If TPricelist.Text = "STANDARD" Then
                    TPricelist.Text = "PRICE1"
                ElseIf TPricelist.Text = "PRICE1" Then
                    TPricelist.Text = "PRICE2"
                ElseIf TPricelist.Text = "PRICE2" Then
                    TPricelist.Text = "PRICE3"
                ElseIf TPricelist.Text = "PRICE3" Then
                    TPricelist.Text = "PRICE4"
                ElseIf TPricelist.Text = "PRICE4" Then
                    TPricelist.Text = "STANDARD"
                End If
            End If
            ' Shows the secondary display name stored for the chosen price list.
            SECONDPRICE.Text = General_Class.SingleString("Select Secondname from Master_Pricename where Name='" & Replace(TPricelist.Text, "'", "''") & "'")
        End If
        ' In EACH PRODUCT mode only the label changes, and existing rows keep their rates.
        If Pricelist_Changes_for = "EACH PRODUCT" Then Exit Sub
        If PGrid.RowCount >= 1 Then
            Dim DiscRate As String
            Dim dt As DataTable
            For I = 0 To PGrid.RowCount - 1
                DiscRate = ""
                ' A row Tag of 1 means the rate comes from master_batchlist, keyed by the batch
                ' cell's Tag. Other rows are keyed by the Unit cell's Tag in master_pricelist. The
                ' CASE picks the column for the current list, and PRICE4 yields 0.
                If Val(PGrid.Rows(I).Tag) = 1 Then
                    DiscRate = "select Case When '" & Replace(TPricelist.Text, "'", "''") & "' = 'STANDARD' then SalesRate " _
                         & "When '" & Replace(TPricelist.Text, "'", "''") & "' = 'PRICE1' then SalesRate1 When '" & Replace(TPricelist.Text, "'", "''") & "' = 'PRICE2' then " _
                         & "SalesRate2 When '" & Replace(TPricelist.Text, "'", "''") & "' = 'PRICE3' then SalesRate3 When '" & Replace(TPricelist.Text, "'", "''") & "'" _
                         & " = 'PRICE4' then 0 END,SalesRate1 from master_batchlist WHERE ID='" & Val(PGrid.Rows(I).Cells(BatchNO.Name).Tag) & "'"
                Else
                    DiscRate = "select Case When '" & Replace(TPricelist.Text, "'", "''") & "' = 'STANDARD' then SalesRate " _
                    & "When '" & Replace(TPricelist.Text, "'", "''") & "' = 'PRICE1' then SalesRate1 When '" & Replace(TPricelist.Text, "'", "''") & "' = 'PRICE2' then " _
                    & "SalesRate2 When '" & Replace(TPricelist.Text, "'", "''") & "' = 'PRICE3' then SalesRate3 When '" & Replace(TPricelist.Text, "'", "''") & "'" _
                    & " = 'PRICE4' then 0 END,SalesRate1 from master_pricelist WHERE ID='" & Val(PGrid.Rows(I).Cells(Unit.Name).Tag) & "'"
                End If
                dt = New DataTable
                dt = General_Class.Get_Datatable(DiscRate)
                ' A row is skipped, keeping its old rate, when no record is found, the rate is
                ' null, or the rate is 0. That means every row is skipped under PRICE4.
                If dt.Rows.Count <> 0 Then
                    If IsDBNull(dt.Rows(0)(0)) = True Then
                        Continue For
                    Else
                        If Val(Val(dt.Rows(0)(0))) = 0 Then
                            Continue For
                        End If
                    End If
                    ' For rows whose Inclrate Tag is 1, the new rate is also kept as the Inclrate
                    ' cell's tooltip.
                    If Val(PGrid.Rows(I).Cells("Inclrate").Tag) = 1 Then
                        PGrid.Rows(I).Cells(Inclrate.Name).ToolTipText = Val(dt.Rows(0)(0))
                        PGrid.Rows(I).Cells(SalesRate.Name).Value = Val(dt.Rows(0)(0))
                    Else
                        PGrid.Rows(I).Cells(SalesRate.Name).Value = Val(dt.Rows(0)(0))
                    End If
                    ' Batch and discount handling runs before the row totals so that the totals
                    ' use the new rate.
                    Grid_Row_Batch_Less("DiscountRate", I)
                    RowSummations(I, "")
                    ' After recomputation, the SalesRate Tag records the resulting Inclrate value.
                    PGrid.Rows(I).Cells(SalesRate.Name).Tag = PGrid.Rows(I).Cells(Inclrate.Name).Value
                End If
            Next
            ' Form-level totals are computed once, after all rows have been repriced.
            Summations("")

        End If

    End Sub
    ''' <summary>
    ''' The coupon dialog opens only for the account named coupensales. Any exception is discarded.
    ''' </summary>
    Public Sub Coupen_Sales_Load()
        Try
            If TAccount.Text.ToLower = "coupensales" Then
                Dim fc As New frmCoupensales
                ' AccessibleDescription carries the coupon state into the dialog. It is copied
                ' back, together with quantity and amount, only when the user confirms with OK.
                fc.AccessibleDescription = CoupenValue.AccessibleDescription
                If fc.ShowDialog = Windows.Forms.DialogResult.OK Then
                    CoupenQty.Text = Val(fc.Qty.Text)
                    CoupenValue.Text = Val(fc.Amount.Text)
                    CoupenValue.AccessibleDescription = fc.AccessibleDescription
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Only paints the row header for a row already marked Yes and never clears it, so it suits
    ''' redrawing a row after loading.
    ''' </summary>
    Public Sub ViewDeliveryItems(I As Int32)
        Try
            If PGrid.Rows(I).Cells(DeliveryItem.Name).Value = "Yes" Then
                PGrid.Rows(I).HeaderCell.Style.BackColor = Drawing.Color.Black
                PGrid.Rows(I).HeaderCell.Style.SelectionBackColor = Drawing.Color.Black
            End If
            Exit Sub
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Toggles the marker. An empty cell becomes Yes with a black header. Any other value is
    ''' cleared, the header turns white, and the header's selection color returns to the grid
    ''' default.
    ''' </summary>
    Public Sub DeliveryItems(ByVal i As Int32)
        Try
            If PGrid.Rows(i).Cells(DeliveryItem.Name).Value = "" Then
                PGrid.Rows(i).Cells(DeliveryItem.Name).Value = "Yes"
                PGrid.Rows(i).HeaderCell.Style.BackColor = Drawing.Color.Black
                PGrid.Rows(i).HeaderCell.Style.SelectionBackColor = Drawing.Color.Black
            Else
                PGrid.Rows(i).Cells(DeliveryItem.Name).Value = ""
                PGrid.Rows(i).HeaderCell.Style.BackColor = Drawing.Color.White
                PGrid.Rows(i).HeaderCell.Style.SelectionBackColor = PGrid.RowsDefaultCellStyle.SelectionBackColor

            End If

            Exit Sub
        Catch ex As Exception
        End Try


    End Sub

End Class
