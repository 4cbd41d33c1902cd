''' <summary>
''' E-commerce items: the products offered on the web shop (Master_Product.ECA = 1), as
''' eCommerceCustomers keeps the web members (Master_Account.ECA = 1). Add Item marks a product,
''' Remove unmarks the selected one.
''' </summary>
Public Class eCommerceITEMS

    Private Sub eCommerceITEMS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadData()
    End Sub

    Public Sub LoadData()
        Dim Dt As DataTable = Sql_Table("Select M.ID,M.Name As Product,M.Parent As Groupname,IsNull(M.Barcode,'') As Barcode," &
            "IsNull((Select SalesRate From Master_Pricelist Where ID=M.DefaultUnit),0) As SalesRate," &
            "IsNull((Select MRPRate From Master_Pricelist Where ID=M.DefaultUnit),0) As MRP," &
            "IsNull((Select Sum(IsNull(Receipt,0)-IsNull(Issued,0)) From StockLedger Where Product=M.ID),0) As Stock " &
            "From Master_Product M Where IsNull(M.IsGroup,0)=0 And IsNull(M.ECA,0)=1 And (@P0='' Or M.Name Like @P1) Order By M.Name",
            SearchTxt.Text.Trim, "%" & SearchTxt.Text.Trim & "%")
        DGV.DataSource = Dt
        ' ID stays in the bound table for Remove but is not shown.
        If DGV.Columns.Contains("ID") Then DGV.Columns("ID").Visible = False
        LCount.Text = Dt.Rows.Count.ToString
    End Sub

    ''' <summary>
    ''' Each edit queries the database again.
    ''' </summary>
    Private Sub SearchTxt_EditValueChanged(sender As Object, e As EventArgs) Handles SearchTxt.EditValueChanged
        LoadData()
    End Sub

    Private Sub BTN_Add_Items_Click(sender As Object, e As EventArgs) Handles BTN_Add_Items.Click
        Using F_Name As New frmSearchdialog
            F_Name.Tag = "PRODUCT"
            If F_Name.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                ' The picked product's ID comes from the search box's Tag, and 0 means nothing was
                ' picked.
                If Val(F_Name.SEARCHTXT.Tag) <> 0 Then
                    ' The group condition stops a picked group from being marked.
                    Sql_Execute(SqlOnError.Show, "Update Master_Product Set ECA=1 Where ID=@P0 And IsNull(IsGroup,0)=0", CLng(Val(F_Name.SEARCHTXT.Tag)))
                    LoadData()
                End If
            End If
        End Using
    End Sub

    Private Sub BTN_Remove_Click(sender As Object, e As EventArgs) Handles BTN_Remove.Click
        If DGV.CurrentRow Is Nothing Then Exit Sub
        If MsgBox("Remove " & Convert.ToString(DGV.CurrentRow.Cells("Product").Value) & " From E Commerce?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' Uses the hidden ID of the current row, so the grid must be bound with the ID column.
            Sql_Execute(SqlOnError.Show, "Update Master_Product Set ECA=0 Where ID=@P0", CLng(Val(DGV.CurrentRow.Cells("ID").Value)))
            LoadData()
        End If
    End Sub

    Private Sub BTNRefresh_Click(sender As Object, e As EventArgs) Handles BTNRefresh.Click
        LoadData()
    End Sub

    Private Sub BTNClose_Click(sender As Object, e As EventArgs) Handles BTNClose.Click
        Me.Close()
    End Sub

End Class
