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
        DGV.DataSource = Stock_Table("Select Barcode From Master_Batchlist_Barcode Where BatchID=@ID Order By Barcode", "@ID", CLng(Val(Batchtxt.Tag)))
        Barcodetxt.Text = ""
        Barcodetxt.Focus()
    End Sub

    Private Sub DGV_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellClick
        If e.RowIndex < 0 Then Exit Sub
        Barcodetxt.Text = Convert.ToString(DGV.Rows(e.RowIndex).Cells("Barcode").Value)
    End Sub

    Private Sub Barcodetxt_KeyDown(sender As Object, e As KeyEventArgs) Handles Barcodetxt.KeyDown
        If e.KeyCode = Keys.Enter Then BTNSave_Click(sender, e)
    End Sub

    Private Sub BTNSave_Click(sender As Object, e As EventArgs) Handles BTNSave.Click
        Dim Code As String = Barcodetxt.Text.Trim
        If Code = "" Or Val(Batchtxt.Tag) = 0 Then Exit Sub
        Dim Other As Object = Stock_Scalar("Select Top 1 (Select BatchNo From Master_BatchList Where ID=B.BatchID) From Master_Batchlist_Barcode B Where Barcode=@Code", "@Code", Code)
        If Other IsNot Nothing Then MsgBox(Code & " Already Exist in " & Convert.ToString(Other)) : Exit Sub
        If Val(Stock_Scalar("Select Count(*) From Master_BatchList Where (BatchNo=@Code Or Alternatebarcode=@Code) And ID<>@ID", "@Code", Code, "@ID", CLng(Val(Batchtxt.Tag)))) > 0 Then
            MsgBox(Code & " Already Exist") : Exit Sub
        End If
        If Stock_Execute("Insert Into Master_Batchlist_Barcode(Barcode,BatchID) Values(@Code,@ID)", "@Code", Code, "@ID", CLng(Val(Batchtxt.Tag))) Then LoadList()
    End Sub

    Private Sub BTNDELETE_Click(sender As Object, e As EventArgs) Handles BTNDELETE.Click
        If Barcodetxt.Text.Trim = "" Then Exit Sub
        If Stock_Execute("Delete From Master_Batchlist_Barcode Where Barcode=@Code And BatchID=@ID", "@Code", Barcodetxt.Text.Trim, "@ID", CLng(Val(Batchtxt.Tag))) Then LoadList()
    End Sub

    Private Sub BTNClose_Click(sender As Object, e As EventArgs) Handles BTNClose.Click
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
