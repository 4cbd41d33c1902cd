Imports System.ComponentModel


Public Class MASTER_BULK_UNIT_RATE
    Private Sub BTN_SEARCH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_SEARCH.Click
       
        ' The dialog's Tag tells SEARCHDIALOG which list to offer. On OK the chosen text is read
        ' from the SEARCHDIALOG default instance's SEARCHTXT box, not from the SEARCH variable,
        ' and placed in LPRODUCTNAME before the grid is reloaded.
        Dim SEARCH As New SEARCHDIALOG
        SEARCH.Tag = "BULKPRODUCT"
        If SEARCH.ShowDialog = Windows.Forms.DialogResult.OK Then
            LPRODUCTNAME.Text = SEARCHDIALOG.SEARCHTXT.Text
            ProductInfo()
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from Master_Pricelist. It keeps only price-list rows whose product has
    ''' LPRODUCTNAME's text as its Parent and a Status of 0, where a null Status counts as 0.
    ''' BTN_TYPE.AccessibleDescription is appended to the query as extra SQL, and rows are ordered
    ''' by product name, then Type.
    ''' </summary>
    Sub ProductInfo()
        ' Clearing first keeps row index i equal to the DataTable index, because each Rows.Add
        ' appends one row.
        PGrid.Rows.Clear()
        Dim DT As DataTable
        DT = Get_Datatable("SELECT ID,ProductName as ProductID,(Select Name From Master_Product Where ID=MP.ProductName ) As ProductName,(Select ShortName  From Master_Product Where ID=MP.ProductName ) As Shortname,(Select Description  From Master_Product Where ID=MP.ProductName ) As Description,[Type],(Select Name From Master_Unit Where ID=MP.Unit) As Unit,Unit As UnitID,Qty,PurchaseRate,MarginRate,MarginAmount,DiscountRate,DiscountAmount,Salesrate,Salesrate1,Salesrate2,Salesrate3,MRPRate,Comments,ISNULL(SPLINCLRATE,0) AS SPLINCLRATE,(Select TaxRate from Master_Account Where ID=(Select Tax from Master_Product Where ID=MP.Productname)) as TaxRate FROM Master_Pricelist MP Where (Select Parent  From Master_Product Where ID=MP.ProductName AND ISNULL(STATUS,0)=0 )=N'" & Replace(LPRODUCTNAME.Text, "'", "''") & "' " & BTN_TYPE.AccessibleDescription & " ORder By ProductName ,Type")
        Try
            For i As Integer = 0 To DT.Rows.Count - 1
                PGrid.Rows.Add()
                PGrid.Rows(i).Cells("ID").Value = DT.Rows(i)("ID")
                PGrid.Rows(i).Cells("Product_Name").Value = DT.Rows(i)("ProductName")
                PGrid.Rows(i).Cells("ShortName").Value = DT.Rows(i)("ShortName")
                PGrid.Rows(i).Cells("Description").Value = DT.Rows(i)("Description")
                PGrid.Rows(i).Cells("TYPE").Value = DT.Rows(i)("TYPE")
                PGrid.Rows(i).Cells("UNIT").Value = DT.Rows(i)("UNIT")
                ' The display cell shows the unit name, while its Tag keeps the Master_Unit ID.
                PGrid.Rows(i).Cells("UNIT").Tag = DT.Rows(i)("UNITID")
                PGrid.Rows(i).Cells("QTY").Value = DT.Rows(i)("QTY")
                PGrid.Rows(i).Cells("PURCHASERATE").Value = DT.Rows(i)("PURCHASERATE")
                PGrid.Rows(i).Cells("MarginRate").Value = DT.Rows(i)("MarginRate")
                PGrid.Rows(i).Cells("MarginAmount").Value = DT.Rows(i)("MarginAmount")
                PGrid.Rows(i).Cells("DiscountRate").Value = DT.Rows(i)("DiscountRate")
                PGrid.Rows(i).Cells("DiscountAmount").Value = DT.Rows(i)("DiscountAmount")
                PGrid.Rows(i).Cells("SalesRate").Value = DT.Rows(i)("SalesRate")
                PGrid.Rows(i).Cells("SalesRate1").Value = DT.Rows(i)("SalesRate1")
                PGrid.Rows(i).Cells("SalesRate2").Value = DT.Rows(i)("SalesRate2")
                PGrid.Rows(i).Cells("SalesRate3").Value = DT.Rows(i)("SalesRate3")
                PGrid.Rows(i).Cells("MrpRate").Value = DT.Rows(i)("MrpRate")
                PGrid.Rows(i).Cells("Comments").Value = DT.Rows(i)("Comments")

                ' FRate is filled from SPLINCLRATE, with null read as 0 by the query. Its Tag
                ' stores the tax rate of the product's tax account, and Convert.ToString turns
                ' DBNull into an empty string so Val gives 0. PGrid_CellEndEdit later reads this
                ' Tag.
                PGrid.Rows(i).Cells(FRate.Name).Value = Val(DT.Rows(i)("SPLINCLRATE"))
                PGrid.Rows(i).Cells(FRate.Name).Tag = Val(Convert.ToString(DT.Rows(i)("TaxRate")))
            Next
        Finally
            If DT IsNot Nothing Then DT.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Writes each grid row back to Master_Pricelist by ID, passing every numeric cell through Val
    ''' so blank or non-numeric text becomes 0. The FRate value is not written. UPDATE starts False,
    ''' so a grid with no row holding a non-zero ID reports failure.
    ''' </summary>
    Private Sub BTN_SAVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_SAVE.Click
        Dim UPDATE As Boolean = False
        For i As Integer = 0 To PGrid.RowCount - 1
            ' Rows with a zero or blank ID, such as the empty new-entry row, are skipped.
            If Val(PGrid.Rows(i).Cells("ID").Value) = 0 Then

            Else
                Dim ID As Integer = CInt(Val(PGrid.Rows(i).Cells("ID").Value))
                ' Comments is concatenated with an empty string so a Nothing cell becomes empty
                ' text, and its quotes are doubled for the SQL literal.
                Dim STR As String = "UPDATE Master_Pricelist Set Qty='" & Val(PGrid.Rows(i).Cells("Qty").Value) & "',PurchaseRate='" & Val(PGrid.Rows(i).Cells("PurchaseRate").Value) & "',MarginRate='" & Val(PGrid.Rows(i).Cells("MarginRate").Value) & "',MarginAmount='" & Val(PGrid.Rows(i).Cells("MarginAmount").Value) & "',DiscountRate='" & Val(PGrid.Rows(i).Cells("DiscountRate").Value) & "',DiscountAmount='" & Val(PGrid.Rows(i).Cells("DiscountAmount").Value) & "',Salesrate='" & Val(PGrid.Rows(i).Cells("Salesrate").Value) & "',Salesrate1='" & Val(PGrid.Rows(i).Cells("Salesrate1").Value) & "',Salesrate2='" & Val(PGrid.Rows(i).Cells("Salesrate2").Value) & "',Salesrate3='" & Val(PGrid.Rows(i).Cells("Salesrate3").Value) & "',MRPRate='" & Val(PGrid.Rows(i).Cells("MRPRate").Value) & "',Comments='" & Replace(PGrid.Rows(i).Cells("Comments").Value & "", "'", "''") & "' Where ID=" & ID & ""
                UPDATE = Cmd_Execute(STR)
                ' The loop stops at the first failed update, and rows already updated before that
                ' point stay saved.
                If Not UPDATE Then Exit For
            End If
        Next
        If UPDATE = True Then
            MsgBox("Data Stored Successfully")
            PGrid.Rows.Clear()
            ' Setting DialogResult closes the form when it was opened with ShowDialog.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            MsgBox("Data Process Failed,Try Again")

        End If
    End Sub

    Private STRURL As String = ""
    ''' <summary>
    ''' Saves the grid layout under the GridName held in BTN_TYPE.Text. The first save inserts one
    ''' row per column with its name, width, header and display position. Later saves only update
    ''' the widths.
    ''' </summary>
    Private Sub BTN_TEMPLATE_Click(sender As Object, e As EventArgs) Handles BTN_TEMPLATE.Click
        Dim UPDATE As Boolean = False
        If SingleInteger("Select Count(*) From GridAdjustment Where GridName='" & Replace(BTN_TYPE.Text, "'", "''") & "'", False) = 0 Then
            For i As Integer = 0 To PGrid.ColumnCount - 1
                UPDATE = Cmd_Execute("Insert Into GridAdjustment(GridName,Field,Width,LabelName,Display_At)Values('" & Replace(BTN_TYPE.Text, "'", "''") & "','" & Replace(PGrid.Columns(i).Name, "'", "''") & "','" & PGrid.Columns(i).Width & "','" & Replace(PGrid.Columns(i).HeaderText, "'", "''") & "','" & PGrid.Columns(i).DisplayIndex & "')")
            Next
        Else
            For i As Integer = 0 To PGrid.ColumnCount - 1
                UPDATE = Cmd_Execute("Update GridAdjustment Set Width='" & PGrid.Columns(i).Width & "' Where Field='" & Replace(PGrid.Columns(i).Name, "'", "''") & "' And GridName='" & Replace(BTN_TYPE.Text, "'", "''") & "'")
            Next
        End If
        ' UPDATE holds only the result of the command for the last column, so the message depends
        ' on that command alone. With no columns, no message is shown.
        If UPDATE = True Then
            If UPDATE = True Then
                MsgBox("Template Saved")
            Else
                MsgBox("Try Again! Failed")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Applies the saved layout. Every column is hidden first, so only columns listed in
    ''' GridAdjustment for this grid become visible. A null Visiblity is read as 'True'.
    ''' </summary>
    Sub Template()
        For i As Integer = 0 To PGrid.ColumnCount - 1
            PGrid.Columns(i).Visible = False
        Next
        Dim DT As New DataTable
        DT = Get_Datatable("Select Field,Width,ISNull(Visiblity,'True') As Visiblity,LabelName,Display_At From GridAdjustment Where GridName='" & Replace(BTN_TYPE.Text, "'", "''") & "' Order By Display_At")
        For i As Integer = 0 To DT.Rows.Count - 1
            Try
                PGrid.Columns.Item(DT.Rows(i).Item(0)).Width = Val(DT.Rows(i).Item(1))
                ' The stored text such as "True" or "False" is converted implicitly to Boolean.
                PGrid.Columns.Item(DT.Rows(i).Item(0)).Visible = DT.Rows(i).Item(2)
                PGrid.Columns.Item(DT.Rows(i).Item(0)).HeaderText = DT.Rows(i).Item(3)
                PGrid.Columns.Item(DT.Rows(i).Item(0)).DisplayIndex = Val(DT.Rows(i).Item(4))
                ' A missing column name or a bad value throws, and the Catch skips the rest of
                ' that row's settings. Properties set before the error stay applied.
                PGrid.Columns.Item(DT.Rows(i).Item(0)).SortMode = DataGridViewColumnSortMode.NotSortable
            Catch ex As Exception
            End Try
        Next
    End Sub
    ''' <summary>
    ''' Errors while clearing columns are ignored so closing is never blocked.
    ''' </summary>
    Private Sub BULK_PRODUCTMASTER_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            PGrid.Columns.Clear()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub MASTER_BULK_UNIT_RATE_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If My.Computer.Keyboard.CtrlKeyDown Then
            ' These shortcuts call the button handlers directly. A form-level KeyDown only
            ' receives keys pressed inside child controls when the form's KeyPreview is on.
            If e.KeyCode = Keys.S Then BTN_SAVE_Click(sender, e)
            If e.KeyCode = Keys.H Then BTN_SEARCH_Click(sender, e)
            If e.KeyCode = Keys.T Then BTN_TEMPLATE_Click(sender, e)
        End If
        ' Escape closes a modal form with DialogResult OK, the same result a successful save
        ' gives.
        If e.KeyCode = Keys.Escape Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub BULK_PRODUCTMASTER_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The descriptive columns come from Master_Product and Master_Unit and are not saved, so
        ' they are locked.
        PGrid.Columns("Description").ReadOnly = True
        PGrid.Columns(Product_Name.Name).ReadOnly = True
        PGrid.Columns("ShortName").ReadOnly = True
        PGrid.Columns("Unit").ReadOnly = True
        PGrid.Columns("Type").ReadOnly = True
        ' Template runs before ProductInfo, so the layout is in place before the rows are filled.
        Template()
        ProductInfo()
        PGrid.Focus()

    End Sub

    ''' <summary>
    ''' Recalculates rates after a cell edit. If FRate is 0 and the purchase rate is not, FRate
    ''' becomes the purchase rate plus tax; for example, purchase 100 with tax 12 gives 112. This
    ''' runs after any column is edited.
    ''' </summary>
    Private Sub PGrid_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles PGrid.CellEndEdit
        Try
            Dim RW As Integer
            RW = e.RowIndex
            Dim NDECPRATE As Decimal
            Dim NDECPURRATE As Decimal
            Dim NDECFRATE As Decimal
            Dim NDECSRATE As Decimal

            NDECPRATE = Val(PGrid.Rows(RW).Cells(FRate.Name).Value)
            NDECPURRATE = Val(PGrid.Rows(RW).Cells(PurchaseRate.Name).Value)
            If NDECPRATE = 0 Then
                If NDECPURRATE <> 0 Then
                    Dim ACCTAX As Decimal = Val(PGrid.Rows(RW).Cells(FRate.Name).Tag)
                    NDECPRATE = NDECPURRATE + ((ACCTAX / 100) * NDECPURRATE)
                    PGrid.Rows(RW).Cells(FRate.Name).Value = NDECPRATE
                End If
            End If
            ' When a sales-rate cell is entered with "%", Val reads its leading number, so "10%"
            ' gives 10. The cell then becomes FRate plus that percentage; with FRate 112 this is
            ' 112 + 11.2 = 123.2. A Nothing cell value throws on ToString and is swallowed by the
            ' Catch.
            If (PGrid.Columns(e.ColumnIndex).Name = Salesrate.Name Or PGrid.Columns(e.ColumnIndex).Name = Salesrate1.Name Or PGrid.Columns(e.ColumnIndex).Name = Salesrate2.Name Or PGrid.Columns(e.ColumnIndex).Name = Salesrate3.Name) And PGrid.Rows(RW).Cells(e.ColumnIndex).Value.ToString.Contains("%") Then
                NDECSRATE = Val(PGrid.Rows(RW).Cells(e.ColumnIndex).Value) : PGrid.Rows(RW).Cells(e.ColumnIndex).Value = NDECPRATE + ((NDECPRATE * NDECSRATE) / 100)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PGrid_RowsAdded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles PGrid.RowsAdded
        ' Numbers the row header from 1 using only e.RowIndex. When several rows are added in one
        ' event, only the first is numbered. ProductInfo adds rows one at a time, so each of its
        ' rows gets a number.
        PGrid.Rows(e.RowIndex).HeaderCell.Value = ((e.RowIndex) + 1).ToString
    End Sub

    Private Sub MASTER_BULK_UNIT_RATE_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The grid is focused again here because Focus has no effect while the form is not yet
        ' visible during Load.
        PGrid.Focus()
    End Sub

    Private Sub LPRODUCTNAME_Click(sender As Object, e As EventArgs) Handles LPRODUCTNAME.Click

    End Sub

    Private Sub GridAdjustToolStripMenuItem_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub BTNFill_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub GridAdjustToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles GridAdjustToolStripMenuItem.Click
        ' Opens the grid-adjust report for this grid's name, calling its load and show handlers
        ' directly before the dialog opens. The dialog result is ignored, and Template is not
        ' rerun, so any changes apply the next time this form loads.
        Dim GRADJ As New Rep_Gridadjust
        GRADJ.GridName.Text = BTN_TYPE.Text
        GRADJ.Rep_Type = "Rep_Grid."
        GRADJ.Tag = "grid"
        GRADJ.USER_RIGHTS_Load(sender, e)
        GRADJ.BTN_SHOW_Click(sender, e)
        If GRADJ.ShowDialog = Windows.Forms.DialogResult.OK Then
        End If
    End Sub
End Class
