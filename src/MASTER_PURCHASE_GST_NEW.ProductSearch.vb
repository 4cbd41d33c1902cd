' Lets a purchase-form user pick a product by name or by an alternate barcode and adds it to the
' purchase grid. Batch-tracked products, those whose Batch column is 1, go through a MASTER_BATCH
' dialog and are added with Grid_Row_BatchAdd_Only. Other products go straight to
' Grid_Row_Product_Only. Both functions return False when the user cancels and True otherwise.
Imports System.Data.SqlClient


Partial Public Class MASTER_PURCHASE_GST_NEW
    Inherits System.Windows.Forms.Form

#Region "Searches"

    ''' <summary>
    ''' Leaving by Exit Function returns the Boolean default, False, so callers can tell a cancelled
    ''' or empty search from a finished one.
    ''' </summary>
    Function PRODUCTSEARCH(ByVal BARCODE As String, ByVal INDEXFROM As String) As Boolean
        Using FRM As New frmSearchdialog
        FRM.Tag = "PRODUCT" : FRM.AccessibleDescription = "STOPENTER"
        FRM.Text = "PRODUCT NAME"
        If FRM.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Input that is only spaces counts as no choice.
            If FRM.SEARCHTXT.Text.Replace(" ", "") = "" Then Exit Function
            FRM.SEARCHTXT.Text = FRM.SEARCHTXT.Text.Replace("#", "")
            ' An unknown name opens EDIT_PRODUCT so the product can be created; an empty result
            ' there means nothing was saved.
            If SingleInteger("Select ID From Master_Product Where Name=N'" & FRM.SEARCHTXT.Text.Replace("'", "''") & "'", False) = 0 Then

                Dim C As String = EDIT_PRODUCT(0, FRM.SEARCHTXT.Text)
                If C = "" Then Exit Function Else FRM.SEARCHTXT.Text = C
                FRM.SEARCHTXT.Tag = SingleInteger("Select Id from Master_product where name=N'" & FRM.SEARCHTXT.Text.Replace("'", "''") & "'", False)
                ' If the re-lookup still gives ID 0, the function jumps to ENDSEARCH and returns
                ' True without adding a row.
                If Not Val(FRM.SEARCHTXT.Tag) = 0 Then GoTo AFTERNEW Else GoTo ENDSEARCH
            End If
AFTERNEW:
            ' When the name matched at once, Tag was not set here, so PID is whatever value the
            ' search dialog left in Tag.
            Dim PID As Integer = FRM.SEARCHTXT.Tag
            Using OBJ As New MASTER_BATCH
            OBJ.CompanyID = Val(BTN_Local_CompanyID.Tag)
            OBJ.UserID = Val(BTN_Local_UserID.Tag)
            OBJ.VNo = TInvoice.Text
            OBJ.GridName = "MASTERBATCH_PURCHASE"
            OBJ.AccessibleDescription = "NEW" : OBJ.Tag = PID : OBJ.AccessibleName = FRM.SEARCHTXT.Text
            OBJ.AccessibleDefaultActionDescription = BARCODE
            If SingleInteger("Select Batch From Master_Product Where ID='" & PID & "'", False) = 1 Then
                If OBJ.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim Qty As Decimal = 0
                    Try
                        ' If the batch grid has no row or cell, the error is swallowed and the
                        ' quantity stays 0.
                        Qty = Val(OBJ.DGV.Rows(0).Cells("BQty").Value)
                    Catch ex As Exception
                    End Try
                    Grid_Row_BatchAdd_Only(OBJ.BATCHTXT.AccessibleName, INDEXFROM, Qty)
                Else
                    Exit Function
                End If
            Else
                ' Non-batch products fill the grid's current row rather than a new one.
                Grid_Row_Product_Only(PGrid.CurrentRow.Index, INDEXFROM, PID)
            End If
            End Using
        Else
            Exit Function
        End If
        End Using
ENDSEARCH:
        Return True
    End Function


#End Region


#Region "ALTERNATEBARCODESEARCH"
    ''' <summary>
    ''' The product is already known by ID, so no name search is needed.
    ''' </summary>
    Function ALTERNATEBARCODE_PRODUCTSEARCH(ByVal SearchPID As String, ByVal Barcode As String, ByVal INDEXFROM As String) As Boolean

        Dim NAME As String = SingleString("Select Name from master_product where id='" & SearchPID.Replace("'", "''") & "'")
        Dim OBJ As New MASTER_BATCH
        OBJ.CompanyID = Val(BTN_Local_CompanyID.Tag)
        OBJ.UserID = Val(BTN_Local_UserID.Tag)
        OBJ.VNo = TInvoice.Text
        OBJ.GridName = "MASTERBATCH_PURCHASE"
        OBJ.AccessibleDescription = "NEW" : OBJ.Tag = SearchPID : OBJ.AccessibleName = NAME
        OBJ.AccessibleDefaultActionDescription = Barcode
        OBJ.DUPLICATEBATCH = True
        OBJ.BARCODESTRING = Barcode
        ' For a non-batch product the function adds nothing to the grid but still returns True.
        If SingleInteger("Select Batch From Master_Product Where ID='" & SearchPID.Replace("'", "''") & "'", False) = 1 Then

            If OBJ.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim Qty As Decimal = 0
                Try
                    Qty = Val(OBJ.DGV.Rows(0).Cells("BQty").Value)
                Catch ex As Exception
                End Try
                ' This function passes the batch text box's Tag, while PRODUCTSEARCH passes its
                ' AccessibleName.
                Grid_Row_BatchAdd_Only(OBJ.BATCHTXT.Tag, INDEXFROM, Qty)
            Else
                Exit Function
            End If
        End If
        Return True
    End Function
#End Region

End Class
