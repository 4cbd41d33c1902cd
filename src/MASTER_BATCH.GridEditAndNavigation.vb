' Runs the batch grid DGV, in which each lookup cell holds display text in Value and a master
' record ID in Tag. The form numbers rows, fills lookup cells through the search dialog as editing
' begins, and can expand a template row 0 into one row per size in a range. It also lets the user
' pick a batch row with the mouse or with keys in BATCHTXT and then close with a dialog result.
' AccessibleDescription ("SELECT" or "EDIT") sets which picking behaviour is active. GridSearch is
' raised while BATCHTXT is written from the grid, replicatework is raised during size generation,
' and "STOPENTER" suppresses one Enter acceptance.
Partial Public Class MASTER_BATCH
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Turns off sorting on every column so rows stay in entry order, then numbers the row headers
    ''' from 1 by position. A row whose header tooltip is "Free" keeps its own header, but it still
    ''' uses up a number: the row after it at index 2 shows "3".
    ''' </summary>
    Public Sub ASIGNINDEX()
        If DGV IsNot Nothing Then
            Dim i As Integer
            For i = 0 To DGV.ColumnCount - 1
                DGV.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
            Next
            For i = 0 To DGV.Rows.Count - 1
                If Not DGV.Rows(i).HeaderCell.ToolTipText = "Free" Then DGV.Rows(i).HeaderCell.Value = (i + 1).ToString
            Next
        End If
    End Sub
    Private Sub DGV_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles DGV.CellBeginEdit
        ' The orange header marks the row being edited. Each lookup column below opens the search
        ' dialog for its master type before the user types.
        DGV.CurrentRow.HeaderCell.Style.BackColor = Color.Orange
        If DGV.Columns(e.ColumnIndex).Name = "BSTax" Then
            GET_MASTER(e.RowIndex, e.ColumnIndex, "TAX")
        ElseIf DGV.Columns(e.ColumnIndex).Name = "BPTax" Then
            GET_MASTER(e.RowIndex, e.ColumnIndex, "TAX")
        ElseIf DGV.Columns(e.ColumnIndex).Name = Cess.Name Then
            GET_MASTER(e.RowIndex, e.ColumnIndex, "TAX")
        ElseIf DGV.Columns(e.ColumnIndex).Name = "BSize" Then
            GET_MASTER(e.RowIndex, e.ColumnIndex, "SIZE")
        ElseIf DGV.Columns(e.ColumnIndex).Name = "BPattern" Then
            GET_MASTER(e.RowIndex, e.ColumnIndex, "PATTERN")
        ElseIf DGV.Columns(e.ColumnIndex).Name = "BStyle" Then
            GET_MASTER(e.RowIndex, e.ColumnIndex, "STYLE")
        ElseIf DGV.Columns(e.ColumnIndex).Name = "BColor" Then
            GET_MASTER(e.RowIndex, e.ColumnIndex, "COLOR")
        ElseIf DGV.Columns(e.ColumnIndex).Name = BLocation.Name Then
            GET_MASTER(e.RowIndex, e.ColumnIndex, "Location")
        ElseIf DGV.Columns(e.ColumnIndex).Name = "BManufacturer" Then
            GET_MASTER(e.RowIndex, e.ColumnIndex, "MANUFACTURER")
        ElseIf DGV.Columns(e.ColumnIndex).Name = "BFREEPRODUCT" Then
            GET_MASTER(e.RowIndex, e.ColumnIndex, "PRODUCT")
        ElseIf "BFREEPRODUCTQTY" = DGV.Columns(e.ColumnIndex).Name Then
            If IsDBNull(DGV.Rows(e.RowIndex).Cells("BFREEPRODUCT").Tag) Then DGV.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = 0 : Exit Sub
            If Val(DGV.Rows(e.RowIndex).Cells("BFREEPRODUCT").Tag) = 0 Then DGV.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = 0
        End If
    End Sub
    ''' <summary>
    ''' Expands row 0 into one row per size between BFSIZE and BLSIZE in steps of BJUMP, copying the
    ''' template's other cells. Any exception is swallowed, and replicatework is set back to False
    ''' either way.
    ''' </summary>
    Public Sub SIZEGENERATE()
        replicatework = True : Try
            Dim FSIZE As Integer = Val(DGV.Rows(0).Cells("BFSIZE").Value)
            Dim LSIZE As Integer = Val(DGV.Rows(0).Cells("BLSIZE").Value)
            Dim JUMP As Integer = Val(DGV.Rows(0).Cells("BJUMP").Value)
            Dim Bpurchase As Decimal = Val(DGV.Rows(0).Cells("BPurchaserate").Value)
            Dim Bsales As Decimal = Val(DGV.Rows(0).Cells("BSalesrate").Value)
            Dim StepAmount As Decimal = Val(DGV.Rows(0).Cells(BSteprate.Name).Value)
            Dim BMRP As Decimal = Val(DGV.Rows(0).Cells("BMrp").Value)
            Dim dt As New ArrayList
            ' Exit Try jumps past End Try, so with a zero last size or jump no rows are added, but
            ' replicatework is still reset.
            If LSIZE = 0 Or JUMP = 0 Then Exit Try
            ' From 6 to 10 with a jump of 2, this loop yields sizes 6, 8 and 10.
            For i As Integer = FSIZE To LSIZE Step JUMP
                ' Finds the size master by name and inserts it when it is missing, then reads the
                ' new ID back. If the insert fails, the ID stays 0.
                Dim mastersize As Integer = General_Class.SingleInteger("SELECT ID FROM MASTER_SIZE WHERE Name='" & i.ToString & "'", False)
                If mastersize = 0 Then
                    If General_Class.Cmd_Execute("INSERT INTO Master_Size(Root,Parent,Child,Name,IsGroup,Shortname,Description1,Description2,Description3,Description4,Description5,Description6,Description7,Description8,Description9,Description10 )" & _
                                         "VALUES('SIZE','SIZE','SIZE','" & i.ToString & "',0,'','','','','','','','','','','') ") Then _
                    mastersize = General_Class.SingleInteger("SELECT ID FROM MASTER_SIZE WHERE Name='" & i.ToString & "'", False)
                End If
                ' Stores each entry as "id,size". The second loop splits this string again to fill
                ' the size Tag and Value.
                dt.Add(mastersize & "," & i.ToString)
            Next
            Dim Batch As String = ""
            Dim Number As String = ""
            Dim BNo As String = DGV.Rows(0).Cells("BatchNo").Value.ToString
            Try
                ' Splits the batch number at the hyphen. "AB-12" gives the prefix "AB-" and the
                ' number "12", while "12" has no prefix. Exceptions here are ignored, which leaves
                ' both parts empty.
                If BNo.Contains("-") Then Batch = BNo.Split("-")(0) : Number = BNo.Split("-")(1) : Batch = Batch + "-" Else Number = BNo
            Catch ex As Exception
            End Try
            ' Writing to Rows(i) assumes that row 0 is the only row before the loop, so the i-th
            ' added row lands at index i.
            For i As Integer = 1 To dt.Count
                ' The first size keeps the template's sales rate and each later size adds the
                ' step. A rate of 100 with a step of 5 gives 100, 105 and 110.
                If i > 1 Then Bsales = Bsales + StepAmount
                DGV.Rows.Add()
                Dim dimension As String = dt(i - 1).ToString.Split(",")(1)
                Dim mastersize As String = dt(i - 1).ToString.Split(",")(0)
                ' Batch numbers count up from the template's. "AB-12" across three sizes gives
                ' AB-12, AB-13 and AB-14.
                Dim nextbatchno As String = Batch & (Val(Number) + i - 1)
                DGV.Rows(i).Cells("BatchNo").Value = nextbatchno
                DGV.Rows(i).Cells("BPackage").Value = DGV.Rows(0).Cells("BPackage").Value
                DGV.Rows(i).Cells("BDescription").Value = DGV.Rows(0).Cells("BDescription").Value
                DGV.Rows(i).Cells("BSalesRate").Value = Bsales
                DGV.Rows(i).Cells("BSalesRate1").Value = Bsales
                DGV.Rows(i).Cells("BSalesRate2").Value = Bsales
                DGV.Rows(i).Cells("BSalesRate3").Value = Bsales
                DGV.Rows(i).Cells("BPurchaseRate").Value = Bpurchase
                DGV.Rows(i).Cells("BMrp").Value = BMRP
                If ExpiryProduct Then DGV.Rows(i).Cells("BExpiryDate").Value = DGV.Rows(0).Cells("BExpiryDate").Value
                DGV.Rows(i).Cells("BDiscount").Value = Val(DGV.Rows(0).Cells("BDiscount").Value)
                DGV.Rows(i).Cells("BSTax").Tag = DGV.Rows(0).Cells("BSTax").Tag
                DGV.Rows(i).Cells("BSTax").Value = DGV.Rows(0).Cells("BSTax").Value
                DGV.Rows(i).Cells(InclPurchase.Name).Value = DGV.Rows(0).Cells(InclPurchase.Name).Value
                DGV.Rows(i).Cells("BSTax").Value = DGV.Rows(0).Cells("BSTax").Value
                ' Copying the purchase tax is wrapped so that a failure here does not stop the
                ' rest of the row from being filled.
                Try
                    DGV.Rows(i).Cells("BPTax").Tag = DGV.Rows(0).Cells("BPTax").Tag
                    DGV.Rows(i).Cells("BPTax").Value = DGV.Rows(0).Cells("BPTax").Value
                Catch ex As Exception
                End Try
                DGV.Rows(i).Cells("BSize").Value = dimension
                DGV.Rows(i).Cells("BSize").Tag = mastersize
                DGV.Rows(i).Cells("BStyle").Tag = DGV.Rows(0).Cells("BStyle").Tag
                DGV.Rows(i).Cells("BPattern").Tag = DGV.Rows(0).Cells("BPattern").Tag
                DGV.Rows(i).Cells("BColor").Tag = DGV.Rows(0).Cells("BColor").Tag
                DGV.Rows(i).Cells(BQty.Name).Value = DGV.Rows(0).Cells(BQty.Name).Value
                DGV.Rows(i).Cells("BFREEPRODUCT").Tag = DGV.Rows(0).Cells("BFREEPRODUCT").Tag
                DGV.Rows(i).Cells("BManufacturer").Value = DGV.Rows(0).Cells("BManufacturer").Value
                DGV.Rows(i).Cells("BStyle").Value = DGV.Rows(0).Cells("BStyle").Value
                DGV.Rows(i).Cells("BPattern").Value = DGV.Rows(0).Cells("BPattern").Value
                DGV.Rows(i).Cells("BColor").Value = DGV.Rows(0).Cells("BColor").Value
                DGV.Rows(i).Cells("BFREEPRODUCT").Value = DGV.Rows(0).Cells("BFREEPRODUCT").Value
                DGV.Rows(i).Cells("BFREEPRODUCTQty").Value = DGV.Rows(0).Cells("BFREEPRODUCTQty").Value
                ' Stores the sales rate less the template's discount percent. A rate of 105 with a
                ' 10 percent discount gives 94.5.
                DGV.Rows(i).Cells("BComment1").Value = Bsales - (Bsales * (Val(DGV.Rows(0).Cells("BDiscount").Value) / 100))
                DGV.Rows(i).Cells("BComment2").Value = DGV.Rows(0).Cells("BComment2").Value
                DGV.Rows(i).Cells("BComment3").Value = DGV.Rows(0).Cells("BComment3").Value
                ' After the last size, the template row is removed, so the generated rows shift
                ' down to start at index 0. The range-entry columns are then hidden.
                If i = dt.Count Then If Not i = 0 Then DGV.Rows.RemoveAt(0) : BFSIZE.Visible = False : BLSIZE.Visible = False : BJUMP.Visible = False : BPROFIT.Visible = False : BSCREATE.Visible = False : Exit For
            Next
        Catch ex As Exception
        End Try
        replicatework = False
    End Sub
    Public Sub GET_MASTER(ByVal I As Integer, ByVal J As Integer, ByVal TableName As String)
        Dim Tname As String = TableName
        If TableName = "Location" Then
            Tname = "Locationstock"
        End If
        frmSearchdialog.Tag = Tname
        ' Only the exact name "Product" adds this extra filter, which limits the search to entries
        ' whose parent is freeproduct.
        If TableName = "Product" Then frmSearchdialog.AccessibleName = " And LOWER(Parent)='freeproduct'"
        DGV.Rows(I).Cells(J).Value = ""
        If frmSearchdialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' A zero tag from the dialog means the typed text matched no entry. A row is inserted
            ' with that name under TableName as Root, with single quotes doubled, and its new ID
            ' is read back into the tag.
            If Val(frmSearchdialog.SEARCHTXT.Tag) = 0 Then General_Class.Cmd_Execute("INSERT INTO MASTER_manufacturer(Name,Root,Parent,Child,IsGroup,Shortname,Description1,Description2,Description3,Description4,Description5,Description6,Description7,Description8,Description9,Description10) " & _
                  "VALUES(N'" & frmSearchdialog.SEARCHTXT.Text.Replace("'", "''") & "',N'" & TableName & "',N'" & TableName & "',N'" & frmSearchdialog.SEARCHTXT.Text.Replace("'", "''") & "',N'0',N'',N'',N'',N'',N'',N'',N'',N'',N'',N'',N'')") : frmSearchdialog.SEARCHTXT.Tag = General_Class.SingleInteger("Select ID From MASTER_manufacturer Where Name=N'" & frmSearchdialog.SEARCHTXT.Text.Replace("'", "''") & "' And Root=N'" & TableName & "'", False)

            DGV.Rows(I).Cells(J).Tag = frmSearchdialog.SEARCHTXT.Tag
            DGV.Rows(I).Cells(J).Value = frmSearchdialog.SEARCHTXT.Text
            Try
                ' After a purchase tax is chosen, if the product in LID has InclRate 1, the sales
                ' tax cell takes the same ID and text. Errors from the lookup are ignored.
                If TableName = "TAX" And DGV.Columns(J).Name = BPTax.Name Then
                    If General_Class.SingleInteger("Select InclRate from master_product where Id='" & Val(LID.Text) & "'", False) = 1 Then DGV.Rows(I).Cells(BSTax.Name).Tag = DGV.Rows(I).Cells(BPTax.Name).Tag : DGV.Rows(I).Cells(BSTax.Name).Value = DGV.Rows(I).Cells(BPTax.Name).Value
                End If
            Catch ex As Exception

            End Try

            ' Moves focus on to the next cell once a value has been picked.
            SendKeys.Send("{Tab}")
        End If
    End Sub
    ''' <summary>
    ''' Wired to KeyUp. In SELECT or EDIT mode, an arrow key copies the current row's first cell and
    ''' the row's Tag into BATCHTXT.
    ''' </summary>
    Private Sub DGV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DGV.KeyUp
        If Me.AccessibleDescription = "SELECT" Or Me.AccessibleDescription = "EDIT" Then
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
                If Not DGV.Rows.Count = 0 Then
                    GridSearch = True
                    If Not IsDBNull(DGV.CurrentRow.Cells(0).Value) Then
                        BATCHTXT.Text = DGV.CurrentRow.Cells(0).Value
                        BATCHTXT.Tag = DGV.CurrentRow.Tag
                    End If
                    GridSearch = False
                End If
            End If
        End If
        ' In SELECT mode, Enter closes with OK only when the text is not empty and the tag is
        ' non-zero. A pending "STOPENTER" skips one acceptance and is cleared afterwards.
        If Me.AccessibleDescription = "SELECT" Then
            If e.KeyCode = Keys.Enter Then
                If Not Me.AccessibleDefaultActionDescription = "STOPENTER" Then  'stop enternext
                    If DGV.CurrentRow IsNot Nothing Then
                        If Not IsDBNull(DGV.CurrentRow.Cells(0).Value) Then
                            BATCHTXT.Text = DGV.CurrentRow.Cells(0).Value
                            BATCHTXT.Tag = DGV.CurrentRow.Tag
                        End If
                        If Not BATCHTXT.Text = "" And Not Val(BATCHTXT.Tag) = 0 Then
                            Me.DialogResult = Windows.Forms.DialogResult.OK
                            Me.Close()
                        End If
                    End If
                End If
                AccessibleDefaultActionDescription = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' A click copies the clicked row into BATCHTXT, just as the arrow keys do. Errors, such as
    ''' there being no current row, are swallowed.
    ''' </summary>
    Private Sub DGV_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DGV.MouseClick
        Try

            If Not DGV.Rows.Count = 0 Then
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
    ''' Keys typed in BATCHTXT steer the grid. With no current row, the first visible cell among the
    ''' first three columns of row 0 becomes current, and if none of them is visible the handler
    ''' returns.
    ''' </summary>
    Private Sub SEARCHTXT_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BATCHTXT.KeyDown
        GridSearch = True
        If DGV.CurrentRow Is Nothing Then
            Dim I As Integer = 0
            If Not DGV.RowCount = 0 Then
                If DGV.Rows(0).Cells(0).Visible = True Then
                    DGV.CurrentCell = DGV.Rows(I).Cells(0)
                ElseIf DGV.Rows(0).Cells(1).Visible = True Then
                    DGV.CurrentCell = DGV.Rows(I).Cells(1)
                ElseIf DGV.Rows(0).Cells(2).Visible = True Then
                    DGV.CurrentCell = DGV.Rows(I).Cells(2)
                Else
                    Exit Sub
                End If
            End If
        End If
        Dim counter As Boolean = False
        If Not DGV.CurrentRow Is Nothing Then
            If e.KeyCode = Keys.Down Then
                ' Down stops at the last row and Up stops at the first. counter records whether a
                ' move happened, so BATCHTXT is rewritten only after a real move.
                If DGV.CurrentRow.Index + 1 <> DGV.RowCount Then DGV.CurrentCell = DGV.Rows(DGV.CurrentRow.Index + 1).Cells(DGV.CurrentCell.ColumnIndex) : counter = True
            ElseIf e.KeyCode = Keys.Up Then
                If Not DGV.CurrentRow.Index = 0 Then DGV.CurrentCell = DGV.Rows(DGV.CurrentRow.Index - 1).Cells(DGV.CurrentCell.ColumnIndex) : counter = True
            End If
        End If
        If counter = True Then
            If Not DGV.Rows.Count = 0 Then
                If DGV IsNot Nothing Then
                    Try
                        BATCHTXT.Text = DGV.CurrentRow.Cells(0).Value
                        BATCHTXT.Tag = DGV.CurrentRow.Tag
                        ' Selecting all the text lets the next typed characters replace the copied
                        ' batch number.
                        BATCHTXT.SelectAll()
                    Catch ex As Exception
                    Finally
                    End Try
                End If
            End If
        End If

        If e.KeyCode = Keys.Enter Then
            If Not Me.AccessibleDefaultActionDescription = "STOPENTER" Then  'stop enternext
                If Not DGV.Rows.Count = 0 Then
                    If DGV IsNot Nothing Then
                        Try
                            BATCHTXT.Text = DGV.CurrentRow.Cells(0).Value
                            BATCHTXT.Tag = DGV.CurrentRow.Tag
                        Catch ex As Exception
                        Finally
                        End Try
                    End If
                End If
                ' When double_batch_from_sales is set and the grid is empty, Enter does not close
                ' the form.
                If double_batch_from_sales And Me.DGV.Rows.Count = 0 Then
                Else
                    ' Acceptance needs a non-zero row tag and non-empty text, and then closes with
                    ' OK.
                    If Val(BATCHTXT.Tag) <> 0 And Val(Not (BATCHTXT.Text = "")) Then
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                        Me.Close()
                    End If
                End If
            End If
            ' Clears any "STOPENTER" flag after each Enter, so that only one Enter is ever
            ' suppressed.
            Me.AccessibleDefaultActionDescription = ""
        End If
        ' Setting Cancel ends the form when it was opened with ShowDialog.
        If e.KeyCode = Keys.Escape Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If
        GridSearch = False
    End Sub
End Class
