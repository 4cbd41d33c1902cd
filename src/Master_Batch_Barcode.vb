''' <summary>
''' Additional barcodes of one batch (Batchtxt.Tag holds its Master_BatchList ID): the rows of
''' Master_Batchlist_Barcode that the batch searches also match.
''' </summary>
Public Class Master_Batch_Barcode

    Private Sub Master_Batch_Barcode_Load(sender As Object, e As EventArgs) Handles Me.Load
        Productnametxt.Properties.ReadOnly = True
        Batchtxt.Properties.ReadOnly = True
        LoadList()
    End Sub

    Sub LoadList()
        ' Batchtxt.Tag holds the batch ID. A blank tag gives 0, which lists no rows.
        DGV.DataSource = Sql_Table("Select Barcode From Master_Batchlist_Barcode Where BatchID=@P0 Order By Barcode", CLng(Val(Batchtxt.Tag)))
        Barcodetxt.Text = ""
        Barcodetxt.Focus()
    End Sub

    Private Sub DGV_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellClick
        If e.RowIndex < 0 Then Exit Sub
        Barcodetxt.Text = Convert.ToString(DGV.Rows(e.RowIndex).Cells("Barcode").Value)
    End Sub

    Private Sub Barcodetxt_KeyDown(sender As Object, e As KeyEventArgs) Handles Barcodetxt.KeyDown
        ' Pressing Enter in the barcode box saves it, the same as clicking Save.
        If e.KeyCode = Keys.Enter Then BTNSave_Click(sender, e)
    End Sub

    Private Sub BTNSave_Click(sender As Object, e As EventArgs) Handles BTNSave.Click
        Dim Code As String = Barcodetxt.Text.Trim
        ' Nothing is saved without a code or without a batch.
        If Code = "" Or Val(Batchtxt.Tag) = 0 Then Exit Sub
        ' A barcode may appear only once in Master_Batchlist_Barcode across all batches. A match
        ' reports the BatchNo of the batch that already has it.
        Dim Other As Object = Sql_Scalar("Select Top 1 (Select BatchNo From Master_BatchList Where ID=B.BatchID) From Master_Batchlist_Barcode B Where Barcode=@P0", Code)
        If Other IsNot Nothing Then MsgBox(Code & " Already Exist in " & Convert.ToString(Other)) : Exit Sub
        ' The code must also not equal another batch's BatchNo or Alternatebarcode. This batch's
        ' own numbers are excluded by ID<>@P1.
        If Val(Sql_Scalar("Select Count(*) From Master_BatchList Where (BatchNo=@P0 Or Alternatebarcode=@P0) And ID<>@P1", Code, CLng(Val(Batchtxt.Tag)))) > 0 Then
            MsgBox(Code & " Already Exist") : Exit Sub
        End If
        If Sql_Execute(SqlOnError.Show, "Insert Into Master_Batchlist_Barcode(Barcode,BatchID) Values(@P0,@P1)", Code, CLng(Val(Batchtxt.Tag))) Then LoadList()
    End Sub

    Private Sub BTNDELETE_Click(sender As Object, e As EventArgs) Handles BTNDELETE.Click
        If Barcodetxt.Text.Trim = "" Then Exit Sub
        ' The delete matches both the code and this batch, so the same code under another batch is
        ' left alone.
        If Sql_Execute(SqlOnError.Show, "Delete From Master_Batchlist_Barcode Where Barcode=@P0 And BatchID=@P1", Barcodetxt.Text.Trim, CLng(Val(Batchtxt.Tag))) Then LoadList()
    End Sub

    Private Sub BTNClose_Click(sender As Object, e As EventArgs) Handles BTNClose.Click
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
