' Lets the user pick a product by name in a search dialog, creating it through EDIT_PRODUCT when
' no product of that name exists, and then adds it to the purchase grid. Products whose Batch
' column is 1 go through the MASTER_BATCH dialog, which receives the company, user, invoice number
' and barcode, and are added with Grid_Row_BatchAdd_Only. Other products are added at the grid's
' current row with Grid_Row_Product_Only.
Partial Public Class frmPurchaseinfo
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents Salestype As DevExpress.XtraEditors.LabelControl
    Private WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Public WithEvents CommodityCode As DevExpress.XtraEditors.LabelControl
    Private WithEvents LabelControl31 As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' Returns False when the search is cancelled or left blank, when product creation gives no
    ''' name or no ID, or when batch entry is cancelled. Otherwise it returns True.
    ''' </summary>
    Function PRODUCTSEARCH(ByVal BARCODE As String, ByVal INDEXFROM As String) As Boolean
        Using S As New frmSearchdialog
        S.Tag = "PRODUCT" : S.AccessibleDescription = "STOPENTER" : S.Text = "PRODUCT NAME"

        If S.ShowDialog = Windows.Forms.DialogResult.OK Then

            ' An entry that is empty or only spaces ends the search, and '#' characters are
            ' removed before the lookup.
            If S.SEARCHTXT.Text.Replace(" ", "") = "" Then Return False
            S.SEARCHTXT.Text = S.SEARCHTXT.Text.Replace("#", "")

            ' Quotes are doubled for the SQL literal, and an ID of 0 is treated as no existing
            ' product.
            If SingleInteger("Select ID From Master_Product Where Name=N'" & S.SEARCHTXT.Text.Replace("'", "''") & "'", False) = 0 Then
                Dim DDD As String = EDIT_PRODUCT(0, S.SEARCHTXT.Text)
                If DDD = "" Then Return False
                S.SEARCHTXT.Text = DDD
                S.SEARCHTXT.Tag = SingleInteger("Select Id from Master_product where name=N'" & S.SEARCHTXT.Text.Replace("'", "''") & "'", False)
                If Val(S.SEARCHTXT.Tag) = 0 Then Return False

            End If

            ' V comes from the text box Tag, which the code above sets only for a newly created
            ' product.
            Dim V As Integer = S.SEARCHTXT.Tag
            Using BS As New MASTER_BATCH
            BS.CompanyID = Val(BTN_Local_CompanyID_Tag)
            BS.UserID = Val(BTN_Local_UserID_Tag)
            BS.VNo = TInvoice.Text
            BS.GridName = "MASTERBATCH_PURCHASE"
            BS.AccessibleDescription = "NEW" : BS.Tag = V : BS.AccessibleName = S.SEARCHTXT.Text
            BS.AccessibleDefaultActionDescription = BARCODE
            If SingleInteger("Select Batch From Master_Product Where ID='" & V & "'", False) = 1 Then
                If BS.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim KAKA As Decimal = 0
                    Try
                        ' This reads the quantity of the first batch row. If it can't be read,
                        ' KAKA stays 0.
                        KAKA = Val(BS.DGV.Rows(0).Cells("BQty").Value)
                    Catch ex As Exception

                    End Try
                    Grid_Row_BatchAdd_Only(BS.BATCHTXT.Tag, INDEXFROM, KAKA)
                Else
                    Return False
                End If
            Else
                Grid_Row_Product_Only(PGrid.CurrentRow.Index, INDEXFROM, V)
            End If
            End Using
        Else
            Return False
        End If
        End Using
        Return True
    End Function
End Class
