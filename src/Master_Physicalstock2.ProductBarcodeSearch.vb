' Resolves a scanned or typed code to a product or a batch and adds it to the stock grid.
' BARCODESEARCH reads the BARCODESEARCH option and looks the code up by barcode or short name, or
' by batch number. It then hands off to a batch dialog, to PRODUCTSEARCH, to
' ALTERNATEBARCODE_PRODUCTSEARCH, or adds the product row directly with Grid_Row_Product_Only.
' Products whose Batch column is 1 first go through the MASTER_BATCH dialog, and the chosen batch
' is added with Grid_Row_BatchAdd_Only. Each batch dialog is set up from the company and user IDs
' held in the Tag of two labels and from the voucher number in TInvoice.
Imports System.Drawing.Imaging
Imports System.Data.SqlClient
Partial Public Class Master_Physicalstock2
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents Label8 As System.Windows.Forms.Label
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents QuantityLBL As System.Windows.Forms.Label
    Private WithEvents Label5 As System.Windows.Forms.Label
    Private WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents MyDataGridView2 As LanvaTec.MyDataGridView
    Private WithEvents UnitqtyLBL As System.Windows.Forms.Label
    Private WithEvents Label13 As System.Windows.Forms.Label
    Private WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents Label7 As System.Windows.Forms.Label
    ''' <summary>
    ''' Its Tag holds the user ID given to every MASTER_BATCH dialog; BTN_Local_CompanyID below does
    ''' the same for the company ID.
    ''' </summary>
    Public WithEvents BTN_Local_UserID As System.Windows.Forms.Label
    Private WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents MyDataGridView4 As LanvaTec.MyDataGridView
    Public WithEvents BTN_Local_CompanyID As System.Windows.Forms.Label
    Private WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents MyDataGridView1 As LanvaTec.MyDataGridView
    Public WithEvents Salestype As System.Windows.Forms.Label
    Private WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents MyDataGridView3 As LanvaTec.MyDataGridView
    Public WithEvents CGrid As LanvaTec.MyDataGridView

    ''' <summary>
    ''' Returns False when the search dialog or the batch dialog is cancelled, or when the search
    ''' text is blank, since Exit Function leaves the Boolean default. BARCODE is only passed on to
    ''' the batch dialog.
    ''' </summary>
    Public Function PRODUCTSEARCH(ByVal BARCODE As String, ByVal INDEXFROM As String) As Boolean
        Using frmSearch As New SEARCHDIALOG
        frmSearch.Tag = "PRODUCT"
        frmSearch.AccessibleDescription = "STOPENTER"
        frmSearch.TITLELabel.Text = "PRODUCT NAME"
        If frmSearch.ShowDialog() = DialogResult.OK Then
            Dim nam As String
            ' Text made only of spaces counts as blank, so nothing is added.
            If frmSearch.SEARCHTXT.Text.Replace(" ", "") = "" Then Exit Function
            ' '#' characters are removed before the name is used in any lookup or in the product
            ' editor.
            frmSearch.SEARCHTXT.Text = frmSearch.SEARCHTXT.Text.Replace("#", "")
            Dim A1 As Integer
            ' If the dialog set no ID in the tag, the product of the typed name is taken. If there
            ' is none, the product editor opens so a new product can be created from the typed name.
            If Val(frmSearch.SEARCHTXT.Tag) = 0 Then frmSearch.SEARCHTXT.Tag = General_Class.SingleInteger("Select ID From Master_Product Where Name='" & frmSearch.SEARCHTXT.Text.Replace("'", "''") & "'", False)
            If Val(frmSearch.SEARCHTXT.Tag) = 0 Then
                ' EDIT_PRODUCT gives back the saved name; an empty result means no product was
                ' saved, and the function returns False.
                nam = General_Class.EDIT_PRODUCT(0, frmSearch.SEARCHTXT.Text)
                If nam = "" Then Exit Function
                frmSearch.SEARCHTXT.Text = nam
                frmSearch.SEARCHTXT.Tag = General_Class.SingleInteger("Select Id from Master_product where name='" & frmSearch.SEARCHTXT.Text.Replace("'", "''") & "'", False)
                ' When the new name now finds an ID, control jumps on to add that product. When it
                ' finds none, True is returned and no row is added.
                If Val(frmSearch.SEARCHTXT.Tag) <> 0 Then GoTo JUMP
                Return True
JUMP:
            End If
            ' From here the tag holds a nonzero product ID, which is converted to Integer.
            A1 = frmSearch.SEARCHTXT.Tag
            Using BD As New MASTER_BATCH
            BD.CompanyID = Val(BTN_Local_CompanyID.Tag)
            BD.UserID = Val(BTN_Local_UserID.Tag)
            BD.VNo = TInvoice.Text
            BD.GridName = "MASTERBATCH_PURCHASE"
            BD.AccessibleDescription = "NEW"
            BD.Tag = A1
            BD.AccessibleName = frmSearch.SEARCHTXT.Text
            BD.AccessibleDefaultActionDescription = BARCODE
            ' The dialog is set up for every product, but it is only shown for batch-tracked
            ' products (Batch = 1).
            If General_Class.SingleInteger("Select Batch From Master_Product Where ID='" & A1 & "'", False) = 1 Then
                If BD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim BatchQ As Decimal = 0
                    Try
                        ' The quantity is taken from the first row's BQty cell. If there is no row
                        ' or no such cell, the quantity stays 0.
                        BatchQ = Val(BD.DGV.Rows(0).Cells("BQty").Value)
                    Catch ex As Exception
                    End Try
                    Grid_Row_BatchAdd_Only(BD.BATCHTXT.Tag, INDEXFROM, BatchQ)
                Else
                    Return False
                End If
            Else
                ' Products without batches are placed at the index of PGrid's current row, unlike
                ' BARCODESEARCH, which passes index 0.
                Grid_Row_Product_Only(PGrid.CurrentRow.Index, INDEXFROM, A1)
            End If
            End Using


        Else
            Return False
        End If
        End Using

        Return True
    End Function

    ''' <summary>
    ''' Opens the batch dialog for the product behind a batch barcode, with DUPLICATEBATCH set and
    ''' the barcode passed in. If that product is not batch-tracked, no row is added and True is
    ''' returned.
    ''' </summary>
    Public Function ALTERNATEBARCODE_PRODUCTSEARCH(ByVal SearchPID As String, ByVal Barcode As String, ByVal INDEXFROM As String) As Boolean
        Dim str As String
        ' The product name is only used as the dialog's AccessibleName.
        str = General_Class.SingleString("Select Name from master_product where id='" & Replace(SearchPID, "'", "''") & "'")
        Using BD As New MASTER_BATCH
        BD.CompanyID = Val(BTN_Local_CompanyID.Tag)
        BD.UserID = Val(BTN_Local_UserID.Tag)
        BD.VNo = TInvoice.Text
        BD.GridName = "MASTERBATCH_PURCHASE"
        BD.AccessibleDescription = "NEW"
        BD.Tag = SearchPID
        BD.AccessibleName = str
        BD.AccessibleDefaultActionDescription = Barcode
        BD.DUPLICATEBATCH = True
        BD.BARCODESTRING = Barcode
        If General_Class.SingleInteger("Select Batch From Master_Product Where ID='" & Replace(SearchPID, "'", "''") & "'", False) = 1 Then
            If BD.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim BatchQ As Decimal = 0
                Try
                    BatchQ = Val(BD.DGV.Rows(0).Cells("BQty").Value)
                Catch ex As Exception
                End Try
                Grid_Row_BatchAdd_Only(BD.BATCHTXT.Tag, INDEXFROM, BatchQ)
            Else
                Return False
            End If
        End If
        End Using
        Return True
    End Function

    ''' <summary>
    ''' An empty value returns False. The option value chooses the lookup: BARCODE or SHORTNAME
    ''' searches products, and BATCH/PRODUCT searches batch numbers first and then products.
    ''' </summary>
    Public Function BARCODESEARCH(ByVal BARCODEVALUE As String, ByVal Indexfrom As String) As Boolean
        Dim SearchBy As String
        If BARCODEVALUE = "" Then Exit Function
        SearchBy = MAINFORM.GENERAL_OPTIONS_1("BARCODESEARCH")
        Dim PID As Integer
        If SearchBy = "BARCODE" Or SearchBy = "SHORTNAME" Then
            ' SearchBy is put into the SQL as a column name. This branch only admits BARCODE or
            ' SHORTNAME.
            PID = General_Class.SingleInteger("SELECT ID FROM MASTER_PRODUCT WHERE " & SearchBy & "='" & BARCODEVALUE.Replace("'", "''") & "'", False)
            If General_Class.SingleInteger("Select Batch From Master_Product Where ID='" & PID & "'", False) = 1 Then
                Dim BCount As Integer = General_Class.SingleInteger("Select Count(*) From Master_BatchList Where Product='" & PID & "'", False)
                ' A batch-tracked product with no batch rows shows a message and returns False.
                If BCount = 0 Then MsgBox("No Batch Found") : Exit Function
                Return BATCHSEARCH("NEW", PID, Indexfrom)
            Else
                ' A code that matches no product returns False without opening any search.
                If Val(PID) = 0 Then Return False
                Grid_Row_Product_Only(0, Indexfrom, PID)
                Return True
            End If
        ElseIf SearchBy = "BATCH/PRODUCT" Then
            ' A single "." opens the batch information search instead. This path always returns
            ' False, whatever is picked there.
            If BARCODEVALUE = "." Then
                SEARCHBATCH_INFO("TBatchNo")
                Exit Function
            End If
            Dim Bid As Integer = General_Class.SingleInteger("SELECT ID FROM MASTER_BATCHLIST WHERE BATCHNO='" & BARCODEVALUE.Replace("'", "''") & "'", False)
            If Bid <> 0 Then
                Dim BCount As Integer = General_Class.SingleInteger("Select Count(*) From Master_BatchList Where ID='" & Bid & "'", False)

                If BCount = 0 Then Return BATCHIDSEARCH("NEW", Bid, Indexfrom)
                ' When the ALTERNATEBARCODE option is 1, the batch's product is opened in the
                ' batch dialog so the barcode can be used for a duplicate batch. Otherwise the
                ' matched batch is added directly with the SELECT mode.
                If MAINFORM.GENERAL_OPTIONS_1("ALTERNATEBARCODE") = 1 Then
                    PID = General_Class.SingleInteger("SELECT Product FROM MASTER_BATCHLIST WHERE BATCHNO='" & BARCODEVALUE.Replace("'", "''") & "'", False)
                    Return ALTERNATEBARCODE_PRODUCTSEARCH(PID, BARCODEVALUE, Indexfrom)
                Else
                    Dim ret As Boolean
                    ret = BATCHIDSEARCH("SELECT", Bid, Indexfrom)
                    Return ret
                End If
            ElseIf Bid = 0 Then
                ' No batch number matched. Only products without batches (BATCH=0) are matched by
                ' barcode here. When none matches, the interactive product search opens.
                PID = General_Class.SingleInteger("SELECT ID FROM MASTER_PRODUCT WHERE BARCODE='" & BARCODEVALUE.Replace("'", "''") & "' AND BATCH=0", False)
                If PID = 0 Then
                    If PRODUCTSEARCH(BARCODEVALUE, Indexfrom) = False Then
                        Return False
                    Else
                        Return True
                    End If
                Else
                    Grid_Row_Product_Only(0, Indexfrom, PID)
                    Return True
                End If
            End If
        End If
        ' Any other option value, or a lookup that falls through, ends here as False.
        Return False
    End Function

    ''' <summary>
    ''' Only "TBatchNo" does anything. On OK the chosen batch is added as a row, the search text is
    ''' written to that row's Barcode cell, and the grid is focused.
    ''' </summary>
    Public Function SEARCHBATCH_INFO(ByVal Str_Name As String) As Integer
        Dim Select_ID As Integer
        Try
            Select_ID = Nothing
            Dim Str As String = ""
            If Str_Name = "TBatchNo" Then
                Dim A1 As Object
                Using frmSearch As New frmSearchdialog
                    frmSearch.Tag = "BATCHINFO"
                    frmSearch.Searchfrom = "SALES"
                    frmSearch.AccessibleDescription = "Negativeallow"
                    ' The result, text and tag are read inside the Using block, before the dialog
                    ' is disposed.
                    A1 = frmSearch.ShowDialog
                    Str = frmSearch.SEARCHTXT.Text
                    Select_ID = frmSearch.SEARCHTXT.Tag
                End Using
                If A1 = Windows.Forms.DialogResult.OK Then
                    Try
                        ' Nothing is passed as the quantity. Unlike the batch-dialog paths, no
                        ' BQty is read here.
                        Grid_Row_BatchAdd_Only(Select_ID, "Grid", Nothing)
                        PGrid.CurrentRow.Cells(Barcode.Name).Value = Str
                        PGrid.Focus()
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                End If
            End If
        Catch ex As Exception
        End Try
    End Function
End Class
