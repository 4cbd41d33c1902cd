''' <summary>
''' Windows form for bulk-editing the products that sit under one product group, shown in the PGrid
''' grid. On load it fills the combo columns, applies the saved column layout from GridAdjustment
''' keyed by BTN_TYPE.Text, and then loads products through Productinfo. Productinfo reads products
''' whose Parent matches LPRODUCTNAME and turns stored IDs into display names. Each grid row's Tag
''' keeps the numeric product ID, which the save and group-change handlers read back. All SQL is
''' built as text, with every quoted literal passed through SqlText.
''' </summary>
Public Class MASTER_BULK_PRODUCT
    Dim STRURL As String = ""
    ''' <summary>
    ''' Reports Cancel to whoever opened the form with ShowDialog, then closes it.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    'Product Search
    Private Sub BTN_SEARCH_Click(sender As System.Object, e As System.EventArgs) Handles BTN_SEARCH.Click

        ' The Tag sets the search mode of the default SEARCHDIALOG instance before it opens. On OK
        ' the chosen text becomes the group name that Productinfo filters on.
        SEARCHDIALOG.Tag = "BULKPRODUCT"
        If SEARCHDIALOG.ShowDialog = Windows.Forms.DialogResult.OK Then
            LPRODUCTNAME.Text = SEARCHDIALOG.SEARCHTXT.Text
            Productinfo()
        End If
    End Sub
    ''' <summary>
    ''' Clears the grid and reloads it for the group in LPRODUCTNAME. The grid is never merged, so
    ''' edits not yet saved are lost.
    ''' </summary>
    Sub Productinfo()
        Dim I As Integer
        PGrid.Rows.Clear()
        ' ISNULL gives defaults for missing data: BatchPrefix 0, Batch false, AutoBatch true and
        ' LineSNo 0. A BatchPrefix of 0 later marks the row for AssignBatchpPrefix. Rows come
        ' ordered by LineSNo, the same value that save writes back.
        Using PTable As DataTable = General_Class.Get_Datatable("SELECT ID,Name As ProductName,ShortName,DefaultUnit,DefaultQty,ISNULL(BatchPrefix,0) AS BatchPrefix,Convert(Bit,IsNull(Batch,0)) As Batch,Tax,PurchaseRate,SalesRate,BenefitName,Location,MRP,Package,DiscountRate,FQty,CONVERT(BIT,ISNULL(AutoBatch,'TRUE')) AS AutoBatch,Description,IsNull(LineSNo,0) as LineSNo FROM Master_Product Where Parent='" & SqlText(LPRODUCTNAME.Text) & "' And IsGroup=0 Order By LineSNo")
            With PTable
                For I = 0 To .Rows.Count - 1
                    PGrid.Rows.Add()
                    'Product Id
                    PGrid.Rows(I).Cells("ID").Value = .Rows(I)("ID")
                    ' Save and BTN_Change read the ID back with Val. A Tag of 0 makes save skip
                    ' the row.
                    PGrid.Rows(I).Tag = Val(.Rows(I)("ID"))
                    'Product Name
                    PGrid.Rows(I).Cells("Product_Name").Value = .Rows(I)("ProductName")
                    PGrid.Rows(I).Cells("ShortName").Value = .Rows(I)("ShortName")
                    PGrid.Rows(I).Cells("BatchPrefix").Value = .Rows(I)("BatchPrefix")
                    PGrid.Rows(I).Cells("DefaultQty").Value = .Rows(I)("DefaultQty")
                    PGrid.Rows(I).Cells("Description").Value = .Rows(I)("Description")

                    ' DefaultUnit holds a Master_Pricelist ID. If that ID has no name, the cell
                    ' shows the unit name of the product's lowest-ID pricelist entry instead.
                    If General_Class.SingleString("Select Name From  Master_Pricelist Where ID='" & SqlText(.Rows(I)("DefaultUnit")) & "'") = "" Then
                        PGrid.Rows(I).Cells("DefaultUnit").Value = General_Class.SingleString("Select (Select Name From Master_Unit Where ID=MP.Unit)  From  Master_Pricelist MP Where ID=(Select Min(ID) From  Master_Pricelist Where ProductName='" & SqlText(.Rows(I)("ID")) & "') ")
                    Else
                        PGrid.Rows(I).Cells("DefaultUnit").Value = General_Class.SingleString("Select Name From  Master_Pricelist Where ID='" & SqlText(.Rows(I)("DefaultUnit")) & "'")
                    End If
                    ' Tax holds a Master_Account ID. If it has no name, the cell falls back to the
                    ' account with the smallest ID among those with AccountType 50.
                    If General_Class.SingleString("Select Name From Master_Account Where ID='" & SqlText(.Rows(I)("Tax")) & "'") = "" Then
                        PGrid.Rows(I).Cells("Tax").Value = General_Class.SingleString("Select Name From Master_Account Where ID=(Select Min(ID) From Master_Account Where AccountType=50)")
                    Else
                        PGrid.Rows(I).Cells("Tax").Value = General_Class.SingleString("Select Name From Master_Account Where ID='" & SqlText(.Rows(I)("Tax")) & "'")
                    End If
                    PGrid.Rows(I).Cells("Package").Value = .Rows(I)("Package")
                    PGrid.Rows(I).Cells("Batch").Value = .Rows(I)("Batch")
                    PGrid.Rows(I).Cells("FQty").Value = .Rows(I)("FQty")
                    PGrid.Rows(I).Cells("AutoBatch").Value = .Rows(I)("AutoBatch")
                    ' Benefit and location IDs are turned into names with no fallback, unlike unit
                    ' and tax.
                    PGrid.Rows(I).Cells("BenefitName").Value = General_Class.SingleString("Select Name From Master_Benefit Where ID='" & SqlText(.Rows(I)("BenefitName")) & "'")
                    PGrid.Rows(I).Cells("Location").Value = General_Class.SingleString("Select Name From Master_Location Where ID='" & SqlText(.Rows(I)("Location")) & "'")

                    ' A failure to set LineSNo is swallowed, so the row keeps its other values and
                    ' loading goes on.
                    Try
                        PGrid.Rows(I).Cells("LineSNo").Value = .Rows(I)("LineSNo")
                    Catch ex As Exception
                    End Try

                Next
                PGrid.Columns("ID").Visible = False
                ' Right-clicking AutoBatch cells or the AutoBatch header opens Cms1. Cms1's items
                ' are handled by CheckThis_Click.
                PGrid.Columns("AutoBatch").ContextMenuStrip = Cms1
                PGrid.Columns("AutoBatch").HeaderCell.ContextMenuStrip = Cms1
                PGrid.Columns("Description").ReadOnly = True
                PGrid.Columns("Product_Name").ReadOnly = True
                PGrid.Columns("Shortname").ReadOnly = True
            End With
        End Using
    End Sub
    'Update product Details
    Sub Oldsave()
        Dim SQLCE As Boolean = False
        Dim i As Integer
        ' Skips rows whose Tag is 0. Unlike BTN_SAVE, this routine also writes BatchPrefix, and
        ' the message depends only on the last UPDATE run.
        For i = 0 To PGrid.RowCount - 1
            If Val(PGrid.Rows(i).Tag) = 0 Then
            Else
                SQLCE = General_Class.Cmd_Execute("UPDATE Master_Product SET DefaultQty='" & SqlText(PGrid.Rows(i).Cells("DefaultQty").Value) & "',BatchPrefix='" & SqlText(PGrid.Rows(i).Cells("BatchPrefix").Value) & "',ShortName='" & SqlText(PGrid.Rows(i).Cells("ShortName").Value) & "',LineSNo='" & Val(PGrid.Rows(i).Cells("LineSNo").Value) & "' Where ID='" & SqlText(PGrid.Rows(i).Cells("ID").Value) & "' ")
            End If
        Next
        If SQLCE = True Then
            MsgBox("Data Stored Successfully")
            PGrid.Rows.Clear()
        Else
            MsgBox("Data Process Failed,Try Again")
        End If
    End Sub
    ''' <summary>
    ''' Writes only DefaultQty, ShortName and LineSNo. Edits to other columns are not stored here.
    ''' DefaultQty goes through Val, so "12abc" is stored as 12 and "abc" as 0. ShortName uses an
    ''' N'' literal so that Unicode text survives.
    ''' </summary>
    Private Sub BTN_SAVE_Click(sender As System.Object, e As System.EventArgs) Handles BTN_SAVE.Click
        ' SQLCE holds the result of the last UPDATE run; the loop stops at the first failed one.
        ' An empty grid, or all Tags at 0, leaves it False and shows the failure message.
        Dim SQLCE As Boolean = False
        Dim i As Integer
        For i = 0 To PGrid.RowCount - 1
            If Val(PGrid.Rows(i).Tag) <> 0 Then
                SQLCE = General_Class.Cmd_Execute("UPDATE Master_Product SET DefaultQty='" & Val(PGrid.Rows(i).Cells("DefaultQty").Value) & "',ShortName=N'" & SqlText(PGrid.Rows(i).Cells("ShortName").Value) & "',LineSNo='" & Val(PGrid.Rows(i).Cells("LineSNo").Value) & "' Where ID='" & SqlText(PGrid.Rows(i).Cells("ID").Value) & "' ")
                If SQLCE = False Then Exit For
            End If

        Next
        If SQLCE = True Then
            MsgBox("Data Stored Successfully")
            ' Clearing the grid after success means the user must search again to see the saved
            ' values.
            PGrid.Rows.Clear()
        Else
            MsgBox("Data Process Failed,Try Again")
        End If
    End Sub
    'Hidden Option
    Function CHECKSHORTNAME() As Boolean
        ' Stops at the first row with an empty short name or batch prefix and returns False. A
        ' Nothing short name is turned into "" first so that ToString can run. The BatchPrefix
        ' cell gets no such replacement.
        Dim I As Integer
        For I = 0 To PGrid.RowCount - 1
            If PGrid.Rows(I).Cells("ShortName").Value Is Nothing Then PGrid.Rows(I).Cells("ShortName").Value = ""
            If PGrid.Rows(I).Cells("ShortName").Value.ToString = "" Then
                MsgBox("SHORTNAME MISSED," & vbNewLine & vbNewLine & " FILL ALL MISSED SHORTNAME OR USE AUTO SHORTNAME")
                Return False
            ElseIf PGrid.Rows(I).Cells("BatchPrefix").Value.ToString = "" Then
                MsgBox("BATCH PREFIX MISSED," & vbNewLine & vbNewLine & " USE AUTO BATCH PREFIX")
                Return False
            End If
        Next
        Return True
    End Function
    ''' <summary>
    ''' Gives each row with a blank or "0" batch prefix a new three-letter code. The counting starts
    ''' after the highest uppercase three-character prefix already in Master_Product. If there is
    ''' none, the first code given is "AAA".
    ''' </summary>
    Sub AssignBatchpPrefix()
        Dim i, x, y, z As Integer
        Dim str As String = General_Class.SingleString("Select Upper(Max(BatchPrefix))  from Master_Product Where LEN(BatchPrefix)=3")
        ' Stops at RowCount - 2, so the grid's last row is never given a prefix.
        For i = 0 To PGrid.RowCount - 2

            If str Is Nothing Then
                str = "AAA"
                z = 65
                x = 65
                y = 65
            Else
                If IsDBNull(str.Chars(2)) = False Then y = Asc(str.Chars(2))
                If IsDBNull(str.Chars(1)) = False Then x = Asc(str.Chars(1))
                If IsDBNull(str.Chars(0)) = False Then z = Asc(str.Chars(0))
                If IsDBNull(str.Chars(2)) = True Then y = 65
                If IsDBNull(str.Chars(1)) = True Then x = 65
                ' Counts like a three-digit base-26 counter with the last letter changing fastest.
                ' "ABZ" becomes "ACA", "AZZ" becomes "BAA" and "ABC" becomes "ABD".
                If Asc(str.Chars(2)) = 90 And Asc(str.Chars(1)) = 90 Then
                    y = 65
                    x = 65
                    z = Asc(str.Chars(0)) + 1
                ElseIf Asc(str.Chars(2)) = 90 Then
                    y = 65
                    x = Asc(str.Chars(1)) + 1
                Else
                    y = Asc(str.Chars(2)) + 1
                End If

            End If
            ' DBNull and empty prefixes are set to "0" so that one test below catches every row
            ' that needs a code.
            If IsDBNull(PGrid.Rows(i).Cells("BatchPrefix").Value) = True Then PGrid.Rows(i).Cells("BatchPrefix").Value = "0"

            If PGrid.Rows(i).Cells("BatchPrefix").Value = "" Then PGrid.Rows(i).Cells("BatchPrefix").Value = "0"
            If PGrid.Rows(i).Cells("BatchPrefix").Value = "0" Then
                PGrid.Rows(i).Cells("BatchPrefix").Value = Chr(z) & Chr(x) & Chr(y)
                ' Storing the code just assigned makes the next row count on from it. Rows that
                ' already had a prefix leave str unchanged, so no code is skipped.
                str = Chr(z) & Chr(x) & Chr(y)
            End If
        Next

    End Sub
    'Check Existance
    Function CHECKEXIST() As Boolean
        ' Checks each row except the last against the database only. "ID<>" leaves out the row's
        ' own record, so a product keeping its own name passes. Two grid rows sharing a new short
        ' name are not compared with each other.
        Dim I As Integer
        For I = 0 To PGrid.RowCount - 2
            If General_Class.SingleInteger("Select COUNT(*) From Master_Product Where ID<>'" & SqlText(PGrid.Rows(I).Cells("ID").Value) & "' AND ShortName =N'" & SqlText(PGrid.Rows(I).Cells("ShortName").Value) & "'", False) <> 0 Then
                MsgBox(PGrid.Rows(I).Cells("ShortName").Value & ", Already Exist")
                Return False
            End If
            If General_Class.SingleInteger("Select COUNT(*) From Master_Product Where ID<>'" & SqlText(PGrid.Rows(I).Cells("ID").Value) & "' AND Name =N'" & SqlText(PGrid.Rows(I).Cells("Product_Name").Value) & "'", False) <> 0 Then
                MsgBox(PGrid.Rows(I).Cells("Product_Name").Value & ", Already Exist")
                Return False
            End If
        Next
        Return True
    End Function
    ''' <summary>
    ''' Fills the drop-down lists of the Tax, BenefitName and Location columns with every name in
    ''' those tables. Load runs this before Productinfo writes names into the same combo cells. The
    ''' Tax list holds all accounts, not only AccountType 50.
    ''' </summary>
    Sub Combo_Load()
        Dim dt As New DataTable
        dt = General_Class.Get_Datatable("Select Name From Master_Account")
        Tax.Items.Clear()
        Dim i As Integer
        For i = 0 To dt.Rows.Count - 1
            Tax.Items.Add(dt.Rows(i)(0))
        Next
        dt = General_Class.Get_Datatable("Select Name From Master_Benefit")
        BenefitName.Items.Clear()
        For i = 0 To dt.Rows.Count - 1
            BenefitName.Items.Add(dt.Rows(i)(0))
        Next
        dt = General_Class.Get_Datatable("Select Name From Master_Location")
        Location.Items.Clear()
        For i = 0 To dt.Rows.Count - 1
            Location.Items.Add(dt.Rows(i)(0))
        Next
    End Sub
    ''' <summary>
    ''' Stores the grid layout under the name in BTN_TYPE.Text. A column with no GridAdjustment row
    ''' gets an insert of width, header, visibility and position. A column that already has one gets
    ''' only its width updated.
    ''' </summary>
    Private Sub BTN_TEMPLATE_Click(sender As System.Object, e As System.EventArgs) Handles BTN_TEMPLATE.Click
        Dim Stin As Boolean = True
        Dim I As Integer
        For I = 0 To PGrid.ColumnCount - 1
            If General_Class.SingleInteger("Select Count(*) From GridAdjustment Where GridName='" & SqlText(BTN_TYPE.Text) & "' And Field='" & SqlText(PGrid.Columns(I).Name) & "'", False) = 0 Then
                ' Each column's statement runs before it is combined with Stin, so the later
                ' columns are still saved after one fails.
                Stin = General_Class.Cmd_Execute("Insert Into GridAdjustment(GridName,Field,Width,LabelName,Visiblity,Display_at)Values('" & SqlText(BTN_TYPE.Text) & "','" & SqlText(PGrid.Columns(I).Name) & "','" & PGrid.Columns(I).Width & "','" & SqlText(PGrid.Columns(I).HeaderText) & "','" & PGrid.Columns(I).Visible & "','" & PGrid.Columns(I).DisplayIndex & "')") And Stin
            Else
                Stin = General_Class.Cmd_Execute("Update GridAdjustment Set Width='" & PGrid.Columns(I).Width & "' Where Field='" & SqlText(PGrid.Columns(I).Name) & "' And GridName='" & SqlText(BTN_TYPE.Text) & "'") And Stin
            End If
        Next
        ' Stin is True only when every column's statement succeeded; otherwise the failure message
        ' appears.
        If Stin = True Then
            MsgBox("Template Saved")
        Else
            MsgBox("Try Again! Failed")
        End If
    End Sub
    ''' <summary>
    ''' Hides every column first, so only columns stored as visible come back. If no rows exist for
    ''' this grid name, every column stays hidden. A missing Visiblity counts as True.
    ''' </summary>
    Sub Template()
        Dim I As Integer
        For I = 0 To PGrid.ColumnCount - 1
            PGrid.Columns(I).Visible = False
        Next
        '-------Template Width
        Dim dt As New DataTable
        dt = General_Class.Get_Datatable("Select Field,Width,ISNull(Visiblity,'True') As Visiblity,LabelName,Display_At From GridAdjustment Where GridName='" & SqlText(BTN_TYPE.Text) & "' Order By Display_At")
        For I = 0 To dt.Rows.Count - 1
            ' A Field that names no grid column throws here. The catch skips only that row, and
            ' the other columns still get their layout.
            Try
                PGrid.Columns(dt.Rows(I).Item(0)).Width = Val(dt.Rows(I)(1))
                PGrid.Columns(dt.Rows(I).Item(0)).Visible = dt.Rows(I)(2)
                PGrid.Columns(dt.Rows(I).Item(0)).HeaderText = dt.Rows(I)(3)
                ' Rows are read in Display_At order, so the display indexes are given from lowest
                ' to highest.
                PGrid.Columns(dt.Rows(I).Item(0)).DisplayIndex = Val(dt.Rows(I)(4))
                PGrid.Columns(dt.Rows(I).Item(0)).SortMode = DataGridViewColumnSortMode.NotSortable
            Catch ex As Exception
            End Try
        Next
        '-------Template Width
        Try
            ' Any failure in getting or applying the font is swallowed, and the Description column
            ' keeps its default font.
            If General_Class.Setheaderfont() IsNot Nothing Then
                PGrid.Columns("Description").DefaultCellStyle.Font = General_Class.Setheaderfont()
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' One handler serves four menu items and picks the action from the sender's Name. The all-rows
    ''' actions stop at RowCount - 2, leaving the last row alone. The catches hide the error when
    ''' there is no current row.
    ''' </summary>
    Private Sub CheckThis_Click(sender As System.Object, e As System.EventArgs) Handles CheckThis.Click, CheckAll.Click, RemoveAll.Click, RemoveThis.Click
        Dim check As String = DirectCast(sender, ToolStripMenuItem).Name
        Dim I As Integer
        If check = "CheckThis" Then
            Try
                PGrid.CurrentRow.Cells("AutoBatch").Value = True
            Catch ex As Exception
            End Try
        ElseIf check = "CheckAll" Then
            Try
                For I = 0 To PGrid.RowCount - 2
                    PGrid.Rows(I).Cells("AutoBatch").Value = True
                Next
            Catch ex As Exception
            End Try
        ElseIf check = "RemoveAll" Then
            Try
                For I = 0 To PGrid.RowCount - 2
                    PGrid.Rows(I).Cells("AutoBatch").Value = False
                Next
            Catch ex As Exception
            End Try
        ElseIf check = "RemoveThis" Then
            Try
                PGrid.CurrentRow.Cells("AutoBatch").Value = False
            Catch ex As Exception
            End Try
        End If
    End Sub
    Private Sub ToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem1.Click, ToolStripMenuItem2.Click, ToolStripMenuItem3.Click, ToolStripMenuItem4.Click, ToolStripMenuItem5.Click, ToolStripMenuItem6.Click
        ' Acts only when the current cell is in one of the four "From" columns. Other columns
        ' ignore the menu.
        If PGrid.Columns(PGrid.CurrentCell.ColumnIndex).Name = "SalesRateFrom" Or PGrid.Columns(PGrid.CurrentCell.ColumnIndex).Name = "TaxFrom" Or PGrid.Columns(PGrid.CurrentCell.ColumnIndex).Name = "DiscountFrom" Or PGrid.Columns(PGrid.CurrentCell.ColumnIndex).Name = "MRPRateFrom" Then
            Dim name As String = DirectCast(sender, ToolStripMenuItem).Text
            ' An item whose text contains "ALL" fills every row except the last with that text
            ' minus "ALL". For example, "ALL X" gives " X", with the leading space kept. Any other
            ' item sets only the current cell.
            If name.Contains("ALL") = True Then
                name = name.Replace("ALL", "")
                Dim I As Integer
                For I = 0 To PGrid.Rows.Count - 2
                    PGrid.Rows(I).Cells(PGrid.CurrentCell.ColumnIndex).Value = name
                Next
            Else
                PGrid.CurrentCell.Value = name
            End If
        End If
    End Sub
    Private Sub BULK_PRODUCTMASTER_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            PGrid.DataSource = Nothing
        Catch ex As Exception

        End Try
    End Sub
    Private Sub MASTER_BULK_PRODUCT_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If My.Computer.Keyboard.CtrlKeyDown Then
            ' Ctrl+S, Ctrl+H and Ctrl+T call the button handlers directly, with the key event
            ' passed on as their arguments.
            If e.KeyCode = Keys.S Then BTN_SAVE_Click(sender, e)
            If e.KeyCode = Keys.H Then BTN_SEARCH_Click(sender, e)
            If e.KeyCode = Keys.T Then BTN_TEMPLATE_Click(sender, e)
        End If
        ' Setting DialogResult on a form shown with ShowDialog closes it, so Escape closes the
        ' form and reports OK.
        If e.KeyCode = Keys.Escape Then Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
    ''' <summary>
    ''' BTN_TYPE.Text must be set before Template runs, because it is the GridName key Template
    ''' reads. Combo_Load runs before Productinfo so that the combo cells already have their lists.
    ''' </summary>
    Private Sub BULK_PRODUCTMASTER_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Combo_Load()
        BTN_TYPE.Text = "BULK PRODUCT"
        Template()
        Productinfo()
    End Sub
    Private Sub PGrid_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles PGrid.RowsAdded
        ' Gives rows 1-based header numbers, but only to the first row of each added block.
        ' Productinfo adds rows one at a time, so every loaded row gets a number.
        PGrid.Rows(e.RowIndex).HeaderCell.Value = (e.RowIndex + 1).ToString()
    End Sub
    Private Sub MASTER_BULK_PRODUCT_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        PGrid.Focus()
    End Sub
    ''' <summary>
    ''' Moves the current product into a group picked in a fresh SEARCHDIALOG, using the ID kept in
    ''' the row's Tag. After a successful update the row is removed, because the product no longer
    ''' belongs to the group shown.
    ''' </summary>
    Private Sub BTN_Change_Click(sender As System.Object, e As System.EventArgs) Handles BTN_Change.Click
        Using CHWH As New SEARCHDIALOG
            CHWH.Tag = "PRODUCTGROUP"
            CHWH.DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            If CHWH.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim BLN As Boolean = General_Class.Cmd_Execute("UPDATE MASTER_PRODUCT SET PARENT='" & SqlText(CHWH.SEARCHTXT.Text) & "' Where ID='" & Val(PGrid.CurrentRow.Tag) & "'")
                If BLN = True Then PGrid.Rows.Remove(PGrid.CurrentRow)
            End If
        End Using
    End Sub
    'Text for a quoted SQL literal
    Private Function SqlText(ByVal value As Object) As String
        ' Doubles single quotes so the value stays inside one quoted literal: it's becomes it''s.
        ' Convert.ToString turns Nothing and DBNull into "".
        Return Convert.ToString(value).Replace("'", "''")
    End Function
End Class
