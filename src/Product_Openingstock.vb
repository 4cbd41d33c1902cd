''' <summary>
''' Opening stock value: each product's opening stock (Master_Product.Openingstock, the quantity
''' the batch screens keep with the opening stock bills) and its rate (Master_Product.Purchaserate),
''' with the value (quantity x rate) per product and in total. Edited rows are saved on Save.
''' </summary>
Public Class Product_Openingstock

    ''' <summary>
    ''' IDs of rows edited since the last load. Only these are written on Save, and a search reload
    ''' waits while any are pending.
    ''' </summary>
    Private Changed As New HashSet(Of Long)

    Private Sub Product_Openingstock_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        DGV.ReadOnly = False
        LoadData()
    End Sub

    Public Sub LoadData()
        Changed.Clear()
        ' When a product has no Purchaserate, the rate falls back to that of its default unit in
        ' Master_Pricelist, then 0. Value starts at 0 and is filled below. An empty search (@P0
        ' '') lists every product.
        Dim Dt As DataTable = Sql_Table("Select M.ID,M.Name As Product,M.Parent As Groupname," &
            "Convert(Decimal(18,3),IsNull(M.Openingstock,0)) As Quantity," &
            "Convert(Decimal(18,2),IsNull(M.Purchaserate,IsNull((Select Purchaserate From Master_Pricelist Where ID=M.DefaultUnit),0))) As Rate," &
            "Convert(Decimal(18,2),0) As Value " &
            "From Master_Product M Where IsNull(M.IsGroup,0)=0 And (@P0='' Or M.Name Like @P1) Order By M.Parent,M.Name",
            SearchTxt.Text.Trim, "%" & SearchTxt.Text.Trim & "%")
        For Each R As DataRow In Dt.Rows
            ' Quantity times rate, rounded to two places: 2.500 x 40.00 gives 100.00.
            R("Value") = Math.Round(CDec(R("Quantity")) * CDec(R("Rate")), 2)
        Next
        DGV.DataSource = Dt
        For Each C As DataGridViewColumn In DGV.Columns
            ' Only Quantity and Rate can be edited; Value is recomputed from them.
            C.ReadOnly = Not (C.Name = "Quantity" Or C.Name = "Rate")
        Next
        If DGV.Columns.Contains("ID") Then DGV.Columns("ID").Visible = False
        ShowTotal()
    End Sub

    Private Sub ShowTotal()
        Dim Total As Decimal = 0
        For Each R As DataGridViewRow In DGV.Rows
            Total += CDec(Val(R.Cells("Value").Value))
        Next
        LTotal.Text = Format(Total, "0.00")
    End Sub

    Private Sub DGV_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellEndEdit
        If e.RowIndex < 0 Then Exit Sub
        Dim Row As DataGridViewRow = DGV.Rows(e.RowIndex)
        ' Recomputes the row's Value and marks it changed, even when the edit left the numbers as
        ' they were.
        Row.Cells("Value").Value = Math.Round(CDec(Val(Row.Cells("Quantity").Value)) * CDec(Val(Row.Cells("Rate").Value)), 2)
        Changed.Add(CLng(Val(Row.Cells("ID").Value)))
        ShowTotal()
    End Sub

    Private Sub DGV_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles DGV.DataError
        MsgBox("Enter A Number")
        ' Cancel keeps the cell in edit until a number is entered.
        e.Cancel = True
    End Sub

    Private Sub SearchTxt_EditValueChanged(sender As Object, e As EventArgs) Handles SearchTxt.EditValueChanged
        ' The list reloads only when nothing is pending, so typing in the search box does not
        ' throw away unsaved edits.
        If Changed.Count = 0 Then LoadData()
    End Sub

    Private Sub BTNSave_Click(sender As Object, e As EventArgs) Handles BTNSave.Click
        ' Commits the cell still being edited. Its CellEndEdit puts that row into Changed before
        ' the loop runs.
        DGV.EndEdit()
        Dim Saved As Integer = 0
        For Each R As DataGridViewRow In DGV.Rows
            Dim ID As Long = CLng(Val(R.Cells("ID").Value))
            If Changed.Contains(ID) Then
                If Sql_Execute(SqlOnError.Show, "Update Master_Product Set Openingstock=@P0,Purchaserate=@P1 Where ID=@P2", CDec(Val(R.Cells("Quantity").Value)), CDec(Val(R.Cells("Rate").Value)), ID) Then Saved += 1
            End If
        Next
        MsgBox(Saved & " Products Stored")
        ' Reloading clears Changed and shows the values as stored.
        LoadData()
    End Sub

    Private Sub BTNRefresh_Click(sender As Object, e As EventArgs) Handles BTNRefresh.Click
        LoadData()
    End Sub

    Private Sub BTNClose_Click(sender As Object, e As EventArgs) Handles BTNClose.Click
        Me.Close()
    End Sub

End Class
