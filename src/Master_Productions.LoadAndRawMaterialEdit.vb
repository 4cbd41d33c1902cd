' Handles keyboard shortcuts, form startup and cell edits in the raw-material grid of a production
' form. When the form is first shown it prepares a new entry, then loads the record named by the
' shared G_VNo if it holds a value, and clears G_VNo so it is used only once. Editing quantity,
' rate or amount in RGrid recalculates that row and reruns ErrorCheck. Editing the barcode looks
' the item up. For location-wise stock with a batch, it then asks for a location and fills in the
' batch's balance there from StockLedger.
Imports System.Data.SqlClient

Imports Newtonsoft.Json
Imports System.Drawing.Printing
Partial Public Class Master_Productions
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents RGrid As MyDataGridView
    Public WithEvents PGrid As MyDataGridView


    ''' <summary>
    ''' Each Ctrl combination calls the same handler as the matching button and passes this key
    ''' event as its args. Keys other than S, T, P, H, D, E and N do nothing.
    ''' </summary>
    Private Sub Master_Manufacture_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If My.Computer.Keyboard.CtrlKeyDown Then
            If e.KeyCode = Keys.S Then
                BTNSave_Click(sender, e)
            End If
            If e.KeyCode = Keys.T Then
                TDate_Click(sender, e)
            End If
            If e.KeyCode = Keys.P Then
                BTNPrint_Click(sender, e)
            End If
            If e.KeyCode = Keys.H Then
                BTNSearch_Click(sender, e)
            End If
            If e.KeyCode = Keys.D Then
                BTNDelete_Click(sender, e)
            End If

            If e.KeyCode = Keys.E Then
                BTNEdit_Click(sender, e)
            End If
            If e.KeyCode = Keys.N Then
                BTNNew_Click(sender, e)
            End If

        End If
    End Sub

    Private Sub Master_Manufacture_II_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TEMPLATE()
    End Sub
    Private Sub MASTER_DAYBOOK_ENTRY_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        RGrid.AllowUserToAddRows = True
        PGrid.AllowUserToAddRows = True

        ' Runs before Loaddata, so a stored record is loaded only after the new-entry setup.
        BTNNew_Click(sender, e)
        If G_VNo <> "" Then
            Loaddata(G_VNo)
        End If
        ' Cleared on every showing, so a later opening of the form does not reload the same
        ' record.
        G_VNo = ""
    End Sub

    Private Sub RGrid_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles RGrid.CellEndEdit
        C_E_i_t = 1

        ' Only these three columns trigger recalculation. Edits to any other column except
        ' RBarcode only set C_E_i_t.
        If RGrid.Columns(e.ColumnIndex).Name = "RQuantity" Or RGrid.Columns(e.ColumnIndex).Name = "RPurchaseRate" Or RGrid.Columns(e.ColumnIndex).Name = "RNetAmount" Then
            RGrid_RowSummations(e.RowIndex, "")
            ErrorCheck("r", 0, 0)

        ElseIf RGrid.Columns(e.ColumnIndex).Name = "RBarcode" Then
            ' The lookup gets the barcode, the source "Grid" and the row index. A False result
            ' takes the Else branch, which clears the whole row.
            If rBARCODESEARCH(RGrid.CurrentRow.Cells("rBarcode").Value, "Grid", RGrid.CurrentCell.RowIndex) = True Then

                If LOCATION_WISE_STOCK_MAINTAIN = 1 Then
                    If Val(RGrid.CurrentRow.Cells(RBatchNO.Name).Tag) <> 0 Then
                        Dim frm As New frmSearchdialog
                        frm.Tag = "Location_Batch"
                        frm.TABLENAME = "Location_Batch"
                        frm.AccessibleDescription = "STOPENTER"
                        frm.Text = RGrid.CurrentRow.Cells("rBarcode").Value
                        frm.AccessibleName = UserLocation
                        If Val(RGrid.CurrentRow.Cells(RBatchNO.Name).Tag) <> 0 Then
                            ' The filter sent through AccessibleName is the batch tag followed by
                            ' a location clause with single quotes doubled. For example, Main's
                            ' becomes Main''s.
                            frm.AccessibleName = RGrid.CurrentRow.Cells(RBatchNO.Name).Tag & " and Location='" & Replace(UserLocation, "'", "''") & "'"
                            frm.Tag = "Location_Batch2"
                            frm.TABLENAME = "Location_Batch2"
                        Else

                            frm.AccessibleName = RGrid.CurrentRow.Cells(RProduct.Name).Tag & " and Location='" & Replace(UserLocation, "'", "''") & "'"
                            frm.Tag = "Location"
                            frm.TABLENAME = "Location"
                        End If
                        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                            ' If OK returns a zero or non-numeric tag, the handler exits without a
                            ' location or balance and also skips the cursor move and ErrorCheck
                            ' below.
                            If Val(frm.SEARCHTXT.Tag) = 0 Then Exit Sub
                            ' The tag can hold "~"-separated parts. Only the first is stored as
                            ' the location key, e.g. 12 from "12~A".
                            RGrid.CurrentRow.Cells(RLOCATION.Name).Tag = frm.SEARCHTXT.Tag.ToString.Split("~")(0)
                            RGrid.CurrentRow.Cells(RLOCATION.Name).Value = frm.SEARCHTXT.Text
                            Dim S As String = " Location='" & Replace(RGrid.CurrentRow.Cells(RLOCATION.Name).Tag, "'", "''") & "' And "

                            ' If the balance query throws, the error is dropped and the balance
                            ' cell keeps its previous value.
                            Try
                                ' The balance is held as a Decimal, so a fractional result is
                                ' kept as it is, e.g. 2.5 stays 2.5.
                                Dim balsqty As Decimal = 0
                                If LOCATION_WISE_STOCK_MAINTAIN = 1 Then
                                    ' Balance is total receipts minus total issues for this batch
                                    ' at the chosen location. For example, receipts of 10 and
                                    ' issues of 4 give 6.
                                    balsqty = General_Class.SingleDecimal("Select IsNull(Sum(Receipt),0)-IsNull(Sum(Issued),0) from StockLedger Where " & S & " BatchNo='" & Replace(RGrid.CurrentRow.Cells(RBatchNO.Name).Tag, "'", "''") & "' ")
                                Else
                                    balsqty = General_Class.SingleDecimal("Select IsNull(Sum(Receipt),0)-IsNull(Sum(Issued),0) from StockLedger Where  BatchNo='" & Replace(RGrid.CurrentRow.Cells(RBatchNO.Name).Tag, "'", "''") & "' ")
                                End If
                                RGrid.CurrentRow.Cells(RBALANCEQTY.Name).Value = balsqty
                            Catch ex As Exception
                            End Try

                        End If
                    End If
                End If
                ' Both outcomes send a Left key press, which moves the current cell back one
                ' column.
                SendKeys.Send("{Left}")
            Else
                SendKeys.Send("{Left}")
                RGrid_Row_Clear(RGrid.CurrentRow.Index)
            End If
            ' Runs for every barcode edit, whether the item was found or the row was cleared.
            ErrorCheck("r", 0, 0)

        End If
    End Sub


End Class
