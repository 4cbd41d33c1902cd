''' <summary>
''' Lists one product's batches whose stock, receipts minus issues to two decimals, is above zero,
''' within SLocation unless ByLocationWise is nonzero. Callers set SProduct, SLocation and
''' ByLocationWise before the form loads, because Load reads them; OK closes the form with
''' DialogResult.OK.
''' </summary>
Public Class frmProductionItems
    Public SProduct As Integer = 0
    Public SLocation As Integer = 0
    Public ByLocationWise As Integer = 0
    Dim dt As New DataTable
    Private Sub BTN_OK_Click(sender As Object, e As EventArgs) Handles BTN_OK.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub frmProductionItems_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        DGV.Rows.Clear()
        Dim Slocationm As String = ""
        ' Zero restricts the query to SLocation; any other value sums across all locations.
        If ByLocationWise = 0 Then
            Slocationm = " And Location =" & SLocation
        End If
        ' A null batch groups as 0 with an empty batch number, and the Having clause drops zero or
        ' negative balances.
        dt = General_Class.Get_Datatable("select Product,(Select Name from Master_Product Where ID=M.Product ) as ProductName,isnull(BatchNo,0) as Batch ,isnull((Select BatchNo from Master_BatchList Where ID=M.BatchNo ),'') as Batchno,Convert(decimal(15,2),isnull(SUm(Receipt),0)-IsNull(Sum(Issued),0)) as Stock  from Stockledger M Where Product = " & SProduct & " " & Slocationm & "   gRoup by BatchNo,Product Having Convert(decimal(15,2),isnull(SUm(Receipt),0)-IsNull(Sum(Issued),0))>0")
        For i As Integer = 0 To dt.Rows.Count - 1
            DGV.Rows.Add()
            DGV.Rows(i).Cells(Product.Name).Value = dt.Rows(i)("ProductName")
            ' Tags hold the product and batch IDs while the cells show names.
            DGV.Rows(i).Cells(Product.Name).Tag = dt.Rows(i)("Product")
            DGV.Rows(i).Cells(Batch.Name).Value = dt.Rows(i)("Batchno")
            DGV.Rows(i).Cells(Batch.Name).Tag = dt.Rows(i)("Batch")
            DGV.Rows(i).Cells(Stock.Name).Value = dt.Rows(i)("Stock")
            ' Only the first row's Qty cell becomes current; with no rows none is set.
            If i = 0 Then
                DGV.CurrentCell = DGV.Rows(i).Cells(Qty.Name)
            End If
        Next
    End Sub

    Private Sub frmProductionItems_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Try
            ' Runs after the form is visible so the grid gets keyboard focus; errors are ignored.
            DGV.Focus()
        Catch ex As Exception
        End Try
    End Sub
End Class
