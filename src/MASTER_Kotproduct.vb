' Shows the non-group products of one Root category in a grid, grouped under coloured header rows
' by parent, and opens dialogs to add or edit them. Me_Load builds a SQL query filtered by Root,
' fetches a DataTable through General_Class.Get_Datatable and hands it to GridSettings to draw.
' The Enter key or a click in the edit column reads the product ID from the row Tag and passes it
' to EDITPRODUCT. The new-product button passes 0 instead. After an editor dialog returns OK, the
' grid is reloaded from the database.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Public Class MASTER_Kotproduct
    Dim GridSearch As Boolean = False
    Public Sub GridSettings(ByVal dt As DataTable)
        DGV.Rows.Clear()
        Dim I As Integer = 0
        Dim Parent As String = ""
        For J As Integer = 0 To dt.Rows.Count - 1
            ' Parent starts empty, so the first record gets a header unless its own Parent is
            ' empty.
            If dt.Rows(J).Item("Parent") <> Parent Then
                DGV.Rows.Add()
                DGV.Rows(I).Cells(Product.Name).Value = dt.Rows(J).Item("Parent")
                DGV.Rows(I).DefaultCellStyle.BackColor = Color.Green
                DGV.Rows(I).DefaultCellStyle.ForeColor = Color.White
                ' Header rows get no row Tag, only this cell Tag holding the parent name.
                DGV.Rows(I).Cells(Product.Name).Tag = dt.Rows(J).Item("Parent")
                Parent = dt.Rows(J).Item("Parent")
                I = I + 1
            End If


            DGV.Rows.Add()
            ' Item rows keep the product ID in the row Tag, which DGV_KeyDown and DGV_MouseClick
            ' read.
            DGV.Rows(I).Tag = Val(dt.Rows(J).Item("ID"))
            DGV.Rows(I).Cells(Product.Name).Value = dt.Rows(J).Item("Name")
            DGV.Rows(I).Cells(Product.Name).Tag = dt.Rows(J).Item("Parent")
            DGV.Rows(I).Cells(Barcode.Name).Value = dt.Rows(J).Item("Code")
            DGV.Rows(I).Cells(Tax.Name).Value = dt.Rows(J).Item("Tax")
            DGV.Rows(I).Cells(SalesRate.Name).Value = dt.Rows(J).Item("Salesrate")
            DGV.Rows(I).Cells(PurchaseRate.Name).Value = dt.Rows(J).Item("PurchaseRate")
            DGV.Rows(I).Cells(MRP.Name).Value = dt.Rows(J).Item("MRP")
            DGV.Rows(I).Cells(EditItem.Name).Value = "Edit Product"
            I = I + 1

        Next
    End Sub
    Dim QUERY As String = ""
    Dim S_txt_count As Integer = 0
    Public Root As String = "KOTPRODUCT"
    Private Sub DGV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DGV.KeyDown
        If e.KeyCode = Keys.Enter Then
            If DGV.CurrentRow Is Nothing Then Exit Sub
            ID = Val(DGV.CurrentRow.Tag)
            ' For an Integer, comparing with Nothing compares with 0, so a row whose Tag gives 0
            ' opens no editor.
            If ID <> Nothing Then
                EDITPRODUCT(ID)
            End If
        End If
    End Sub

    Private Sub MASTER_PRODUCT_II_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        DGV.DataSource = Nothing
    End Sub

    Private Sub Me_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Non-numeric barcodes become 1, and tax names and maximum rates come from the default
        ' unit's price list. Order_ID is a constant 1, so sorting falls to Parent, which
        ' GridSettings depends on, then Code and Name.
        QUERY = "Select ID,1 as Order_ID,Name,ShortName,Parent,Case When IsNumeric(BarCode)=1 Then Convert(Decimal(15,0),Barcode) Else 1 End as Code,(Select Name from master_account where m.tax=id) as Tax,(Select Convert(Decimal(15,2),Max(Salesrate)) from Master_Pricelist Where ID=m.defaultunit) as Salesrate,(Select Convert(Decimal(15,2),Max(Salesrate1)) from Master_Pricelist Where ID=m.defaultunit) as Salesrate1,(Select Convert(Decimal(15,2),Max(Salesrate2)) from Master_Pricelist Where ID=m.defaultunit) as Salesrate2,(Select Convert(Decimal(15,2),Max(Salesrate3)) from Master_Pricelist Where ID=m.defaultunit) as Salesrate3,(Select Convert(Decimal(15,2),Max(Purchaserate)) from Master_Pricelist Where ID=m.defaultunit) as Purchaserate,Convert(Decimal(15,2),MRP) as MRP from Master_Product m Where IsGroup=0 And Root='" & Root & "' Order By Order_ID,Parent,Code,Name"
        MPName.Text = Root
        If GridSearch = False Then
            If (Not QUERY = "") Then
                Qry = QUERY.Replace("#Values#", "")
                GridSettings(General_Class.Get_Datatable(Qry))
            End If
        End If

    End Sub
    Private Qry As String = ""
    Sub EDITPRODUCT(ByVal ID As Integer)
        Dim NewGrp As String = ""
        ' ID 0 means a new product, so a group is chosen first. That dialog returns the group
        ' through AccessibleName, and the name stays empty if the dialog is cancelled.
        If ID = 0 Then
            Using OBJ As New PRODUCTGROUP
                OBJ.Root = Root
                If OBJ.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    NewGrp = DirectCast(OBJ, Form).AccessibleName
                End If
            End Using
        End If
        Using OBJ As New frmKotproduct
            OBJ.IDTxt.Text = ID
            OBJ.Root = Root
            OBJ.GroupNameTxt.Text = NewGrp
            ' Only an OK result triggers a reload, so cancelling leaves the grid as it was.
            If OBJ.ShowDialog = Windows.Forms.DialogResult.OK Then
                Qry = QUERY.Replace("#Values#", OBJ.GroupNameTxt.Text)
                GridSettings(General_Class.Get_Datatable(Qry))
            End If
        End Using
    End Sub
    Dim ID As Integer = 0
    Private Sub DGV_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DGV.MouseClick
        Try
            ' Any exception from the editor or the reload is shown in a message box instead of
            ' propagating.
            If DGV.CurrentCell Is Nothing Then Exit Sub
            If DGV.Columns(DGV.CurrentCell.ColumnIndex).Name = EditItem.Name Then
                ID = Val(DGV.CurrentRow.Tag)
                If ID <> Nothing Then
                    EDITPRODUCT(ID)
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub DGV_RowsAdded(sender As Object, e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DGV.RowsAdded
    End Sub
    Private Sub MPGroup_Click(sender As System.Object, e As System.EventArgs) Handles MPGroup.Click
        Using OBJ As New PRODUCTGROUP
            OBJ.Root = Root
            If OBJ.ShowDialog() = Windows.Forms.DialogResult.OK Then
            End If
        End Using
    End Sub
    Private Sub BTN_Newproduct_Click(sender As System.Object, e As System.EventArgs) Handles BTN_Newproduct.Click
        EDITPRODUCT(0)
    End Sub
  
    Private Sub BTN_Tax_Click(sender As System.Object, e As System.EventArgs) Handles BTN_Tax.Click
        ' The tax dialog is modal, and the grid is not reloaded after it closes.
        Using obj As New MASTER_TAX
            obj.ShowDialog()
            obj.Close()
        End Using
    End Sub


    Private Sub BTN_REFRESH_Click_1(sender As System.Object, e As System.EventArgs) Handles BTN_REFRESH.Click
        ' Reruns the load handler, rebuilding the query from the current Root and redrawing the
        ' grid.
        Me_Load(sender, e)
    End Sub
End Class
