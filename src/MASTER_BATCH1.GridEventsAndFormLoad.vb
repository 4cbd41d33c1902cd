' Keeps a grid of product batches that opens in one of three modes held in AccessibleDescription:
' NEW, EDIT or SELECT. The Shown handler sets the mode and width, then calls Template and
' SHOWNINFO, and SHOWNINFO calls LOADQUERY in SELECT and EDIT. In SELECT mode, the key and mouse
' handlers copy the current row's first cell and the row Tag into BATCHTXT, and close the form
' with OK on Enter once that Tag is nonzero. GridSearch is raised while those handlers write
' BATCHTXT and lowered afterwards. When the textile option is on, SIZEGENERATE turns the first row
' into one row per size in a range.
Imports System.Data.SqlClient
Imports System.Globalization.CultureInfo
Imports System.Windows.Forms

Partial Public Class MASTER_BATCH1
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Row 0 is the template. Sizes run from BFSIZE to BLSIZE in steps of BJUMP: for example 28 to
    ''' 34 step 2 gives 28, 30, 32 and 34, so four rows. Each size is looked up by name in
    ''' MASTER_SIZE and inserted if absent. Any exception ends the generation silently, leaving
    ''' whatever rows were already added.
    ''' </summary>
    Public Sub SIZEGENERATE()

        If MAINFORM.GENERAL_OPTIONS_1("TEXTILES") = 1 Then
            Try
                Dim FSize As Integer = Val(DGV.Rows(0).Cells("BFSIZE").Value)
                Dim LSize As Integer = Val(DGV.Rows(0).Cells("BLSIZE").Value)
                Dim Jump As Integer = Val(DGV.Rows(0).Cells("BJUMP").Value)

                Dim PurchaseRate As Decimal = Val(DGV.Rows(0).Cells("BPurchaserate").Value)
                Dim SalesRate As Decimal = Val(DGV.Rows(0).Cells("BSalesrate").Value)
                Dim PROFIT As Decimal = Val(DGV.Rows(0).Cells("BProfit").Value)

                Dim MRP As Decimal = Val(DGV.Rows(0).Cells("BMrp").Value)

                Dim SizeArray As New ArrayList
                ' A zero last size or jump ends the method before any database work or grid
                ' change.
                If LSize = 0 Or Jump = 0 Then Exit Sub

                For i As Integer = FSize To LSize Step Jump
                    Dim ID As Integer = SingleInteger("SELECT ID FROM MASTER_SIZE WHERE Name='" & i.ToString & "'", False)
                    ' An ID of 0 means no size matched. After the insert the size is queried
                    ' again. If the insert fails, the size is still added with ID 0.
                    If ID = 0 Then
                        If Cmd_Execute("INSERT INTO Master_Size(Root,Parent,Child,Name,IsGroup,Shortname,Description1,Description2,Description3,Description4,Description5,Description6,Description7,Description8,Description9,Description10 )VALUES('SIZE','SIZE','SIZE','" & i.ToString & "',0,'','','','','','','','','','','') ") Then
                            ID = SingleInteger("SELECT ID FROM MASTER_SIZE WHERE Name='" & i.ToString & "'", False)
                        End If
                    End If
                    ' Each entry is stored as "ID,size" and split apart again in the second loop.
                    SizeArray.Add(ID & "," & i.ToString)

                Next

                ' A nonzero profit percentage replaces the typed sales rate. For example, purchase
                ' 100 and profit 20 give 100 + 100 × 0.20 = 120.
                If PROFIT <> 0 Then
                    SalesRate = PurchaseRate + PurchaseRate * (PROFIT / 100)
                End If


                Dim Stext As String = ""
                Dim SNo As String = ""

                Dim BATCH As String
                BATCH = DGV.Rows(0).Cells("BatchNo").Value.ToString
                ' The batch number is split at hyphens: "TS-10" gives prefix "TS-" and number
                ' "10". Later parts, such as "-A" in "TS-10-A", are dropped. Without a hyphen, the
                ' prefix and number stay empty, so the generated batch numbers start at 0.
                Try
                    If BATCH.Contains("-") Then
                        Stext = BATCH.Split("-")(0)
                        SNo = BATCH.Split("-")(1)
                        Stext = Stext & "-"
                    End If
                Catch ex As Exception

                End Try

                ' New rows are appended after the template, so row i is the copy for size i while
                ' row 0 still holds the source values. This index match holds only when row 0 is
                ' the grid's sole row, as SHOWNINFO leaves it in NEW mode.
                For i As Integer = 1 To SizeArray.Count

                    DGV.Rows.Add()
                    Dim no As Integer = (i - 1)
                    Dim Sno1 As String = SizeArray(no).ToString.Split(",")(1)
                    Dim SID As String = SizeArray(no).ToString.Split(",")(0)
                    ' Addition binds before concatenation, so "TS-" & (10 + i - 1) yields TS-10,
                    ' TS-11 and so on.
                    Dim CON As String = Stext & Val(SNo) + i - 1
                    DGV.Rows(i).Cells("BatchNo").Value = CON
                    DGV.Rows(i).Cells("BPackage").Value = DGV.Rows(0).Cells("BPackage").Value
                    DGV.Rows(i).Cells("BDescription").Value = DGV.Rows(0).Cells("BDescription").Value
                    DGV.Rows(i).Cells("BSalesRate").Value = SalesRate
                    DGV.Rows(i).Cells("BSalesRate1").Value = SalesRate
                    DGV.Rows(i).Cells("BSalesRate2").Value = SalesRate
                    DGV.Rows(i).Cells("BSalesRate3").Value = SalesRate
                    DGV.Rows(i).Cells("BPurchaseRate").Value = PurchaseRate
                    DGV.Rows(i).Cells("BMrp").Value = MRP

                    If ExpiryProduct = True Then DGV.Rows(i).Cells("BExpiryDate").Value = DGV.Rows(0).Cells("BExpiryDate").Value
                    DGV.Rows(i).Cells("BDiscount").Value = Val(DGV.Rows(0).Cells("BDiscount").Value)
                    DGV.Rows(i).Cells("BSTax").Tag = DGV.Rows(0).Cells("BSTax").Tag
                    DGV.Rows(i).Cells("BSTax").Value = DGV.Rows(0).Cells("BSTax").Value
                    ' A failure copying the purchase tax is ignored, so the rest of the row is
                    ' still filled.
                    Try
                        DGV.Rows(i).Cells("BPTax").Tag = DGV.Rows(0).Cells("BPTax").Tag
                        DGV.Rows(i).Cells("BPTax").Value = DGV.Rows(0).Cells("BPTax").Value
                    Catch ex As Exception

                    End Try


                    DGV.Rows(i).Cells("BSize").Value = Sno1
                    DGV.Rows(i).Cells("BSize").Tag = SID
                    DGV.Rows(i).Cells("BStyle").Tag = DGV.Rows(0).Cells("BStyle").Tag
                    DGV.Rows(i).Cells("BPattern").Tag = DGV.Rows(0).Cells("BPattern").Tag
                    DGV.Rows(i).Cells("BColor").Tag = DGV.Rows(0).Cells("BColor").Tag
                    DGV.Rows(i).Cells("BFREEPRODUCT").Tag = DGV.Rows(0).Cells("BFREEPRODUCT").Tag
                    DGV.Rows(i).Cells("BManufacturer").Value = DGV.Rows(0).Cells("BManufacturer").Value
                    DGV.Rows(i).Cells("BStyle").Value = DGV.Rows(0).Cells("BStyle").Value
                    DGV.Rows(i).Cells("BPattern").Value = DGV.Rows(0).Cells("BPattern").Value
                    DGV.Rows(i).Cells("BColor").Value = DGV.Rows(0).Cells("BColor").Value
                    DGV.Rows(i).Cells("BFREEPRODUCT").Value = DGV.Rows(0).Cells("BFREEPRODUCT").Value
                    DGV.Rows(i).Cells("BFREEPRODUCTQty").Value = DGV.Rows(0).Cells("BFREEPRODUCTQty").Value
                    ' BComment1 gets the net price after the template's discount: 120 with a 10
                    ' percent discount gives 120 − 12 = 108.
                    DGV.Rows(i).Cells("BComment1").Value = SalesRate - (SalesRate * (Val(DGV.Rows(0).Cells("BDiscount").Value) / 100))
                    DGV.Rows(i).Cells("BComment2").Value = DGV.Rows(0).Cells("BComment2").Value
                    DGV.Rows(i).Cells("BComment3").Value = DGV.Rows(0).Cells("BComment3").Value
                    ' After the last size row, the template row is removed and the size-range
                    ' columns are hidden, so generation cannot be repeated on this grid.
                    If i = SizeArray.Count Then
                        If i <> 0 Then
                            DGV.Rows.RemoveAt(0)
                            BFSIZE.Visible = False
                            BLSIZE.Visible = False
                            BJUMP.Visible = False
                            BPROFIT.Visible = False
                            BSCREATE.Visible = False
                            Exit For
                        End If
                    End If
                Next
            Catch ex As Exception

            End Try

        End If


    End Sub


    ''' <summary>
    ''' Opens SEARCHDIALOG on the given master table and puts the chosen name in cell (I, J), with
    ''' its ID in the cell's Tag. The cell is emptied first, so a cancelled dialog leaves it blank.
    ''' </summary>
    Public Sub GET_MASTER(ByVal I As Integer, ByVal J As Integer, ByVal TableName As String)
        SEARCHDIALOG.Tag = TableName
        ' For products, AccessibleName carries an extra condition that limits the search to rows
        ' whose Parent is freeproduct.
        If TableName = "Product" Then SEARCHDIALOG.AccessibleName = " And LOWER(Parent)='freeproduct'"

        DGV.Rows(I).Cells(J).Value = ""
        Dim RES As Integer = SEARCHDIALOG.ShowDialog()

        If RES = DialogResult.OK Then
            ' A zero Tag means the typed name matched no record. It is inserted with Root and
            ' Parent set to TableName, then its new ID is read back by name and root. Single
            ' quotes are doubled to keep the SQL literal intact.
            If Val(SEARCHDIALOG.SEARCHTXT.Tag) = 0 Then
                Dim SafeName As String = SEARCHDIALOG.SEARCHTXT.Text.Replace("'", "''")
                Cmd_Execute("INSERT INTO MASTER_manufacturer(Name,Root,Parent,Child,IsGroup,Shortname,Description1,Description2,Description3,Description4,Description5,Description6,Description7,Description8,Description9,Description10) VALUES(N'" & SafeName & "',N'" & TableName & "',N'" & TableName & "',N'" & SafeName & "',N'0',N'',N'',N'',N'',N'',N'',N'',N'',N'',N'',N'')")
                SEARCHDIALOG.SEARCHTXT.Tag = SingleInteger("Select ID From MASTER_manufacturer Where Name=N'" & SafeName & "' And Root=N'" & TableName & "'", False)
            End If
            DGV.Rows(I).Cells(J).Tag = SEARCHDIALOG.SEARCHTXT.Tag
            DGV.Rows(I).Cells(J).Value = SEARCHDIALOG.SEARCHTXT.Text

            Try
                ' When a purchase tax is picked for a product whose InclRate is 1, the sales tax
                ' cell is set to the same tax. A failed lookup is ignored.
                If TableName = "TAX" And DGV.Columns(J).Name = BPTax.Name Then
                    If SingleInteger("Select InclRate from master_product where Id='" & Val(LID.Text) & "'", False) = 1 Then
                        DGV.Rows(I).Cells(BSTax.Name).Tag = DGV.Rows(I).Cells(BPTax.Name).Tag
                        DGV.Rows(I).Cells(BSTax.Name).Value = DGV.Rows(I).Cells(BPTax.Name).Value
                    End If
                End If
            Catch ex As Exception

            End Try
            ' Moves focus to the next cell after a successful pick.
            SendKeys.Send("{Tab}")

        End If

    End Sub
    ''' <summary>
    ''' Runs on KeyUp, so by the time it runs the grid has already moved to the new row. In SELECT
    ''' and EDIT, the arrow keys copy that row into BATCHTXT. In SELECT, Enter accepts the row
    ''' unless STOPENTER is pending, and the flag is cleared after any Enter.
    ''' </summary>
    Private Sub DGV_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles DGV.KeyUp
        If Me.AccessibleDescription = "SELECT" Or Me.AccessibleDescription = "EDIT" Then
            If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Then
                If DGV.Rows.Count <> 0 Then
                    GridSearch = True
                    If Not IsDBNull(DGV.CurrentRow.Cells(0).Value) Then
                        BATCHTXT.Text = DGV.CurrentRow.Cells(0).Value
                        BATCHTXT.Tag = DGV.CurrentRow.Tag
                    End If
                    GridSearch = False
                End If
            End If
        End If
        If Me.AccessibleDescription = "SELECT" Then
            If e.KeyCode = Keys.Enter Then
                If Me.AccessibleDefaultActionDescription <> "STOPENTER" Then
                    If DGV.CurrentRow IsNot Nothing Then
                        If Not IsDBNull(DGV.CurrentRow.Cells(0).Value) Then
                            BATCHTXT.Text = DGV.CurrentRow.Cells(0).Value
                            BATCHTXT.Tag = DGV.CurrentRow.Tag
                        End If
                        ' The form closes with OK only when a batch text and a nonzero row Tag are
                        ' present, so a row without an ID cannot be returned.
                        If BATCHTXT.Text <> "" And Val(BATCHTXT.Tag) <> 0 Then
                            Me.DialogResult = Windows.Forms.DialogResult.OK
                            Me.Close()
                        End If
                    End If
                End If
                Me.AccessibleDefaultActionDescription = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' Syncs BATCHTXT with the clicked row. The Try absorbs the error raised when there is no
    ''' current row.
    ''' </summary>
    Private Sub DGV_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles DGV.MouseClick
        Try
            If DGV.Rows.Count <> 0 Then
                GridSearch = True
                If Not IsDBNull(DGV.CurrentRow.Cells(0).Value) Then
                    BATCHTXT.Text = DGV.CurrentRow.Cells(0).Value
                    BATCHTXT.Tag = DGV.CurrentRow.Tag
                End If
                GridSearch = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Lets the arrow keys in BATCHTXT move the grid selection. If no row is current, the first
    ''' visible cell among the first three columns of row 0 is selected. If none of them is visible,
    ''' the method exits with GridSearch still raised.
    ''' </summary>
    Private Sub SEARCHTXT_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles BATCHTXT.KeyDown

        GridSearch = True
        If DGV.CurrentRow Is Nothing Then
            Dim INX As Integer = 0
            If DGV.RowCount <> 0 Then
                If DGV.Rows(0).Cells(0).Visible = True Then
                    DGV.CurrentCell = DGV.Rows(INX).Cells(0)
                ElseIf DGV.Rows(0).Cells(1).Visible = True Then
                    DGV.CurrentCell = DGV.Rows(INX).Cells(1)
                ElseIf DGV.Rows(0).Cells(2).Visible = True Then
                    DGV.CurrentCell = DGV.Rows(INX).Cells(2)
                Else
                    Exit Sub
                End If
            End If
        End If
        Dim DownMove As Boolean = False
        If DGV.CurrentRow IsNot Nothing Then
            If e.KeyCode = Keys.Down Then
                ' Down stops at the last row and Up stops at row 0. DownMove marks a successful
                ' move in either direction.
                If DGV.CurrentRow.Index + 1 <> DGV.RowCount Then
                    DGV.CurrentCell = DGV.Rows(DGV.CurrentRow.Index + 1).Cells(DGV.CurrentCell.ColumnIndex)
                    DownMove = True
                End If
            ElseIf e.KeyCode = Keys.Up Then
                If DGV.CurrentRow.Index <> 0 Then
                    DGV.CurrentCell = DGV.Rows(DGV.CurrentRow.Index - 1).Cells(DGV.CurrentCell.ColumnIndex)
                    DownMove = True
                End If
            End If
        End If

        ' BATCHTXT.SelectAll lets the next keystroke replace the copied batch text.
        If DownMove = True Then
            If DGV.Rows.Count <> 0 Then
                If DGV IsNot Nothing Then
                    Try
                        BATCHTXT.Text = DGV.CurrentRow.Cells(0).Value
                        BATCHTXT.Tag = DGV.CurrentRow.Tag
                        BATCHTXT.SelectAll()
                    Catch ex As Exception
                    Finally
                    End Try
                End If
            End If
        End If

        ' Enter reloads the current row before deciding, then clears STOPENTER whether or not the
        ' form closes.
        If e.KeyCode = Keys.Enter Then
            If Me.AccessibleDefaultActionDescription <> "STOPENTER" Then
                If DGV.Rows.Count <> 0 Then
                    If DGV IsNot Nothing Then
                        Try
                            BATCHTXT.Text = DGV.CurrentRow.Cells(0).Value
                            BATCHTXT.Tag = DGV.CurrentRow.Tag
                        Catch ex As Exception
                        Finally

                        End Try
                    End If
                End If
                ' When the form was opened from sales for a second batch and the grid has no rows,
                ' Enter does nothing.
                If double_batch_from_sales = True And DGV.Rows.Count = 0 Then

                Else
                    If Val(BATCHTXT.Tag) <> 0 And Val(BATCHTXT.Text <> "") Then
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                        Me.Close()
                    End If
                End If
            End If
            Me.AccessibleDefaultActionDescription = ""
        End If
        ' Setting DialogResult on a modal form closes it and returns Cancel to the caller.
        If e.KeyCode = Keys.Escape Then Me.DialogResult = Windows.Forms.DialogResult.Cancel


        GridSearch = False
    End Sub


    ''' <summary>
    ''' Copies the product ID from Tag and the product name from AccessibleName into labels. LID
    ''' then drives the InclRate and expiry lookups. In NEW mode the grid is reset to a single empty
    ''' row, and if adding that row throws, NEWBATCHNO(0) is called instead.
    ''' </summary>
    Public Sub SHOWNINFO()
        LID.Text = Me.Tag
        LProduct.Text = Me.AccessibleName
        BTN_CHANGE.Visible = False
        DGV.AllowUserToAddRows = False

        BATCHTXT.Visible = False
        BATCHTXT.Visible = False
        If Me.AccessibleDescription = "EDIT" Then
            DGV.SelectionMode = DataGridViewSelectionMode.CellSelect
            DGV.Focus()
            ' In EDIT mode, existing batch numbers cannot be typed over.
            Me.BatchNo.ReadOnly = True
            BTN_CHANGE.Visible = True
        ElseIf Me.AccessibleDescription = "SELECT" Then
            DGV.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            BATCHTXT.Focus()
            BATCHTXT.Visible = True
        ElseIf Me.AccessibleDescription = "NEW" Then
            DGV.SelectionMode = DataGridViewSelectionMode.CellSelect
            DGV.Rows.Clear()
            Dim ROWERR As Boolean = False
            Try
                DGV.Rows.Add()
            Catch ex As Exception
                ROWERR = True
            End Try

            If ROWERR = True Then
                If Me.AccessibleDescription = "NEW" Then NEWBATCHNO(0)
            End If

            DGV.Focus()
            BTN_CHANGE.Visible = True
        End If
        ' A product whose ExpiryDate value is nonzero is flagged, so SIZEGENERATE copies the
        ' template's expiry date into every generated row.
        ExpiryProduct = SingleInteger("SELECT ISNULL(ExpiryDate,0) From Master_Product Where ID='" & Val(LID.Text) & "'", False) <> 0
        ' Only SELECT and EDIT load stored batches, so NEW starts from the blank row alone.
        If Me.AccessibleDescription = "SELECT" Or Me.AccessibleDescription = "EDIT" Then LOADQUERY()
    End Sub

    ''' <summary>
    ''' Shows the change-barcode button when the option equals 1. An error reading the option leaves
    ''' the button as it is.
    ''' </summary>
    Private Sub MASTER_BATCH_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            If Val(MAINFORM.GENERAL_OPTIONS_1("ALLOW_CHANGE_BATCH_BARCODE")) = 1 Then
                BTN_ChangeBarcode.Visible = True
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub SEARCHDIALOG_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        ' FirstOpenCheck makes the purchase-grid width and mode switch run only on the first Shown
        ' event.
        If FirstOpenCheck = 0 Then

            If GridName = "MASTERBATCH_PURCHASE" Then
                Me.Width = 850
                If Me.AccessibleDescription = "NEW" Then
                    ' In NEW mode from the purchase grid, a pending barcode switches the form to
                    ' SELECT, so existing batches are listed instead of a blank row.
                    If BARCODESTRING <> "" Then
                        ALTERNATE_BARCODE = BARCODESTRING
                    End If

                    If ALTERNATE_BARCODE <> "" Then
                        Me.AccessibleDescription = "SELECT"
                    End If
                End If
            End If
            FirstOpenCheck = 1
        End If
        Me.BringToFront()
        Template()
        SHOWNINFO()
        ' BTN_info records the final mode after any switch above.
        BTN_info = Me.AccessibleDescription
        ' STOPENTER makes the handlers ignore the first Enter after the form is shown, unless
        ' Cancel_Stop_Enter is set.
        Me.AccessibleDefaultActionDescription = "STOPENTER"
        If Cancel_Stop_Enter = True Then Me.AccessibleDefaultActionDescription = ""

        ' In textile NEW mode, the size-range and profit columns that SIZEGENERATE reads are
        ' shown.
        If MAINFORM.GENERAL_OPTIONS_1("TEXTILES") = 1 Then
            If Me.AccessibleDescription = "NEW" Then
                BFSIZE.Visible = True
                BLSIZE.Visible = True
                BJUMP.Visible = True
                BPROFIT.Visible = True
                BSCREATE.Visible = True
            End If
        End If

    End Sub

End Class
