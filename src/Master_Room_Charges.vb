''' <summary>
''' Lists room-charge products in a grid, grouped under green header rows, and opens editor dialogs
''' for a chosen or new product. On load the stored query runs and GridSettings rebuilds the grid.
''' The Enter key, or a click in the edit column, reads the product ID from the row Tag and passes
''' it to EDITPRODUCT. EDITPRODUCT shows frmRoomCharges and rebuilds the grid when that dialog
''' returns OK. A new product (ID 0) first asks for a group through PRODUCTGROUP.
''' </summary>
Public Class Master_Room_Charges
    Dim GridSearch As Boolean = False
    ''' <summary>
    ''' The query contains no "#Values#" token, so both Replace calls leave it unchanged and every
    ''' reload lists all room-charge products. It sorts by Parent, so each group's rows arrive
    ''' together, which GridSettings needs to emit one header per group.
    ''' </summary>
    Dim QUERY As String = "Select ID,1 as Order_ID,Name,ShortName,Parent,IsNull(MaxQty,0) as MaxQty,BarCode,(Select Name from master_account where m.tax=id) as Tax," & _
                         "(Select Convert(Decimal(15,2),Max(Salesrate)) from Master_Pricelist Where ID=m.defaultunit) as Salesrate," & _
                         "(Select Convert(Decimal(15,2),Max(Salesrate1)) from Master_Pricelist Where ID=m.defaultunit) as Salesrate1," & _
                         "(Select Convert(Decimal(15,2),Max(Salesrate2)) from Master_Pricelist Where ID=m.defaultunit) as Salesrate2," & _
                         "(Select Convert(Decimal(15,2),Max(Salesrate3)) from Master_Pricelist Where ID=m.defaultunit) as Salesrate3," & _
                         "(Select Convert(Decimal(15,2),Max(Purchaserate)) from Master_Pricelist Where ID=m.defaultunit) as Purchaserate," & _
                         "Convert(Decimal(15,2),MRP) as MRP from Master_Product m Where IsGroup=0 And Root='ROOM CHARGES' Order By Order_ID,Parent,Name"
    Dim Qry As String = ""
    Dim S_txt_count As Integer = 0
    Dim ID As Integer = 0
    ''' <summary>
    ''' Clears and refills the grid, with i tracking grid rows apart from K because header rows are
    ''' inserted. For example, Parents A, A, B give five rows: header A, two A products, header B,
    ''' one B product.
    ''' </summary>
    Sub GridSettings(ByVal dt As DataTable)
        DGV.Rows.Clear()
        Dim i As Integer = 0
        Dim Group As String = ""
        For K = 0 To dt.Rows.Count - 1
            ' A header is added only when Parent differs from the previous row's, so a group split
            ' by another group would get a second header.
            If dt.Rows(K).Item("Parent") <> Group Then
                DGV.Rows.Add()
                DGV.Rows(i).Cells(Product.Name).Value = dt.Rows(K).Item("Parent")
                DGV.Rows(i).DefaultCellStyle.BackColor = Color.Green
                DGV.Rows(i).DefaultCellStyle.ForeColor = Color.White
                ' Header rows keep the group name in the cell Tag but get no row Tag, so the
                ' handlers find no product ID on them.
                DGV.Rows(i).Cells(Product.Name).Tag = dt.Rows(K).Item("Parent")
                Group = dt.Rows(K).Item("Parent")
                i += 1
            End If

            DGV.Rows.Add()
            ' The row Tag holds the product ID that the key and click handlers read back.
            DGV.Rows(i).Tag = Val(dt.Rows(K).Item("ID"))
            DGV.Rows(i).Cells(Product.Name).Value = dt.Rows(K).Item("Name")
            DGV.Rows(i).Cells(Product.Name).Tag = dt.Rows(K).Item("Parent")
            DGV.Rows(i).Cells(Barcode.Name).Value = dt.Rows(K).Item("ShortName")
            DGV.Rows(i).Cells(Tax.Name).Value = dt.Rows(K).Item("Tax")
            DGV.Rows(i).Cells(SalesRate.Name).Value = dt.Rows(K).Item("Salesrate")
            DGV.Rows(i).Cells(MaxQty.Name).Value = Val(dt.Rows(K).Item("MaxQty"))
            DGV.Rows(i).Cells(PurchaseRate.Name).Value = dt.Rows(K).Item("PurchaseRate")
            DGV.Rows(i).Cells(MRP.Name).Value = dt.Rows(K).Item("MRP")
            DGV.Rows(i).Cells(EditItem.Name).Value = "Edit Product"
            i += 1
        Next
    End Sub
    Private Sub DGV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DGV.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Only rows whose Tag yields a nonzero ID open the editor.
            ID = Val(DGV.CurrentRow.Tag)
            If ID <> 0 Then
                EDITPRODUCT(ID)
            End If
        End If
    End Sub

    Private Sub MASTER_PRODUCT_II_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        DGV.DataSource = Nothing
    End Sub

    Private Sub MASTER_PRODUCT_II_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If GridSearch <> True Then
            If QUERY <> "" Then
                Qry = QUERY.Replace("#Values#", "")
                GridSettings(Get_Datatable(Qry))
            End If
        End If
    End Sub
    Public Sub loadgrid()

    End Sub
    Public Sub EDITPRODUCT(ByVal ID As Integer)
        Try
            Dim Group As String = ""
            Try
                ' Header and product rows both carry the group name here; any error, such as no
                ' current row, is swallowed and leaves Group empty.
                Group = DGV.CurrentRow.Cells(Product.Name).Tag
            Catch ex As Exception

            End Try

            ' For a new product, a group picked in PRODUCTGROUP replaces the current row's group.
            ' If that dialog is cancelled, the current row's group is kept.
            If ID = 0 Then
                Using NEW_PRODUCT As New PRODUCTGROUP
                    If NEW_PRODUCT.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Group = NEW_PRODUCT.AccessibleName
                    End If
                End Using
            End If


            Using NPROD As New frmRoomCharges
                ' The editor receives the ID (0 for new) and the group through its text boxes.
                NPROD.IDTxt.Text = ID
                NPROD.GroupNameTxt.Text = Group
                If NPROD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Qry = QUERY.Replace("#Values#", NPROD.GroupNameTxt.Text)
                    GridSettings(Get_Datatable(Qry))
                End If
            End Using
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
    Private Sub DGV_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DGV.MouseClick
        Try
            ' A green row is a header, so clicks on its edit cell do nothing. Errors, such as
            ' having no current cell, are swallowed.
            If DGV.Columns(DGV.CurrentCell.ColumnIndex).Name = EditItem.Name And DGV.CurrentRow.DefaultCellStyle.BackColor = Color.Green Then

            ElseIf DGV.Columns(DGV.CurrentCell.ColumnIndex).Name = EditItem.Name Then
                ID = Val(DGV.CurrentRow.Tag)
                If ID <> 0 Then
                    EDITPRODUCT(ID)
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub DGV_RowsAdded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DGV.RowsAdded

    End Sub

    Private Sub MPGroup_Click(sender As Object, e As EventArgs) Handles MPGroup.Click
        Using XGRP As New PRODUCTGROUP
            ' The grid is not reloaded afterwards, and a group appears only as a header above its
            ' products.
            XGRP.Root = "ROOM CHARGES"
            If XGRP.ShowDialog = Windows.Forms.DialogResult.OK Then

            End If
        End Using
    End Sub

    Private Sub BTN_Newproduct_Click(sender As Object, e As EventArgs) Handles BTN_Newproduct.Click
        ' ID 0 makes EDITPRODUCT treat the entry as a new product.
        EDITPRODUCT(0)
    End Sub

    Private Sub BTN_Tax_Click(sender As Object, e As EventArgs) Handles BTN_Tax.Click
        Using newTax As New MASTER_TAX
            newTax.ShowDialog()
            newTax.Close()
        End Using

    End Sub
End Class
