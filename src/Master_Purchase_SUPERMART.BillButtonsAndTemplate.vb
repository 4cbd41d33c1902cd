Partial Public Class Master_Purchase_SUPERMART
    Inherits System.Windows.Forms.Form

#Region "FUNCTIONS"
    ''' <summary>
    ''' Empties the bill body and sets every footer total back to zero, along with the invoice
    ''' number and the net charge's AccessibleDescription; BTNSave_Click calls it after a successful
    ''' save, just before NewSales_Click starts a fresh voucher.
    ''' </summary>
    Public Sub Footerclear()
        PGrid.Rows.Clear()
        GrossLBL.Text = 0
        TaxLBL.Text = 0
        QuantityLBL.Text = 0
        FreeQuantityLBL.Text = 0
        DiscountLBL.Text = 0
        NetAmountLBL.Text = 0
        TInvoice.Text = ""
        NetchargeLBL.Text = 0
        CashDiscounttxt.Text = 0
        LInvoicevalue.Text = "0.00"
        NetchargeLBL.AccessibleDescription = ""
    End Sub

    Public Sub HeaderClear()
        TAccount.Text = ""
        ' The account Tag is set to the string "0" rather than emptied, so it still holds a value
        ' when the account box is cleared.
        TAccount.Tag = "0"
    End Sub

    ''' <summary>
    ''' Serves both the Save and Print buttons. The steps run in order: number the voucher, check
    ''' relationships, check the estimate for purchase types, save, then print if asked, send SMS
    ''' and reset the form.
    ''' </summary>
    Private Sub BTNSave_Click(sender As Object, e As EventArgs) Handles BTNPrint.Click, BTNSave.Click

        ' In NEW mode the voucher number is generated from the bill type before saving, so
        ' SaveHeader, Set_PrintInfo and Send_sms all get the new number.
        If Mode = "NEW" Then TInvoice.Text = InvoiceID(Salestype.Text, TABLE & "_Header", "", "", 0, "", "")

        'CHECK RELATIONSHIP
        If Check_Relationship() = False Then Exit Sub

        If TransactionType = "purchase" Or TransactionType = "purchaseorder" Then
            ' A blank reference voucher or a zero estimate is filled in by running the matching
            ' button handlers before the comparison.
            If RefVNO.Text = "" Then RefVNO_Click(Nothing, Nothing)
            If Val(EstNetamountLBL.Text) = 0 Then BTN_Estimate_Netamount_Click(sender, e)
            ' The estimate passes if its rounded value equals the net amount rounded, floored or
            ' ceilinged. For example, an estimate of 1250.40 rounds to 1250 and a net of 1250.60
            ' floors to 1250, so it passes. An estimate of 1249 against the same net fails (1251,
            ' 1250, 1251), and the user is asked whether to continue.
            If Not (Math.Round(Val(EstNetamountLBL.Text), 0) = Math.Round(Val(NetAmountLBL.Text), 0) Or Math.Round(Val(EstNetamountLBL.Text), 0) = Math.Ceiling(Val(NetAmountLBL.Text)) Or Math.Round(Val(EstNetamountLBL.Text), 0) = Math.Floor(Val(NetAmountLBL.Text))) Then
                If MsgBox("Estimate Amount Mis-Matched!Continue...", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
            End If
        Else
            ' Other transaction types keep no reference or estimate, so both are blanked before
            ' SaveHeader.
            RefVNO.Text = "" : EstNetamountLBL.Text = 0
        End If

        Dim RtnVal As Boolean = SaveHeader()
        ' Drops the first three characters of the button name, so "BTNPrint" gives "PRINT" and
        ' "BTNSave" gives "SAVE". The name is read late-bound from sender.
        Dim ThisButton As String = sender.Name.ToString.Substring(3).ToUpper
        If RtnVal = True Then

            If ThisButton = "PRINT" Then
                Set_PrintInfo(Salestype.Text, TInvoice.Text, False, "", 0, "")
            End If

            'Save And Send Short Message
            Send_sms(Salestype.Text, Action, TInvoice.Text)

            Footerclear()
            NewSales_Click(sender, e, True, False)
        End If

    End Sub

    ''' <summary>
    ''' Writes each PGrid column's layout into GridAdjustment under the grid name "SM_" plus the
    ''' bill type, and Template reads these rows back. Columns with no row are inserted, and those
    ''' already stored are updated.
    ''' </summary>
    Private Sub SaveTemplate_Click(sender As Object, e As EventArgs) Handles BTNSaveTemplate.Click
        Dim Wid As Integer, Result As Boolean = False
        'FILLWEIGHT
        For i As Integer = 0 To PGrid.Columns.Count - 1
            ' A count of zero means this column has no stored layout for this bill type yet.
            If SingleInteger("Select Count(*) From GridAdjustment Where Field='" & PGrid.Columns(i).Name & "' And GridName='SM_" & Salestype.Text & "'", False) = 0 Then
                Try
                    Wid = PGrid.Columns(i).FillWeight
                Catch ex As Exception
                    Wid = 0
                End Try
                ' New rows store the fill weight as Width, together with the header text,
                ' visibility and display position.
                Result = Cmd_Execute("Insert Into GridAdjustment(GridName,Field,Width,LabelName,Visiblity,Display_at)Values('SM_" & Salestype.Text & "','" & PGrid.Columns(i).Name & "','" & Wid & "','" & PGrid.Columns(i).HeaderText & "','" & PGrid.Columns(i).Visible & "','" & PGrid.Columns(i).DisplayIndex & "')")
            Else
                Try
                    Wid = PGrid.Columns(i).FillWeight
                Catch ex As Exception
                    Wid = 0
                End Try
                ' Existing rows have only Width changed, taken from the column's current pixel
                ' Width. Label, visibility and order keep their stored values.
                Result = Cmd_Execute("Update GridAdjustment Set Width='" & PGrid.Columns(i).Width & "' Where Field='" & PGrid.Columns(i).Name & "' And GridName='SM_" & Salestype.Text & "'")
            End If

        Next
        ' Each statement in the loop overwrites Result, so the message reflects the last column's
        ' write. With no columns it stays False.
        If Result = True Then MsgBox("Template Saved") Else MsgBox("Try Again! Failed")
    End Sub

    Public Sub Template()
        Try
            ' If the option cannot be read, Roundoff keeps its previous value.
            Roundoff = Val(MAINFORM.GENERAL_OPTIONS_1!Roundoff)
        Catch ex As Exception
        End Try
        Try
            ' This option is read only when the form works on the opening stock table.
            If TABLE = "OPENINGSTOCK" Then
                OPENINGSTOCK_INCLRATE_INSTEADOF_PURCHASERATE = Val(MAINFORM.GENERAL_OPTIONS_1!OPENINGSTOCK_INCLRATE_INSTEADOF_PURCHASERATE)
            End If
        Catch ex As Exception

        End Try

        ' Every column is hidden first, so only columns with a stored row that marks them visible
        ' are shown afterwards.
        For i As Integer = 0 To PGrid.ColumnCount - 1
            PGrid.Columns(i).Visible = False
        Next

        Dim DT As New DataTable
        ' In Fill mode, the fill weights set below decide how the columns share the grid width.
        PGrid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        CGrid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill

        ' Missing visibility defaults to 'True'. Applying rows in ascending Display_At order lets
        ' each DisplayIndex assignment fall into its stored position.
        DT = Get_Datatable("Select Field,Width,ISNull(Visiblity,'True') As Visiblity,LabelName,Display_At,Readonlyfield From GridAdjustment Where GridName='SM_" & Salestype.Text & "' Order By Display_At")
        For i As Integer = 0 To DT.Rows.Count - 1
            ' Each row has its own Try, so a stored field that names no existing column skips only
            ' that row.
            Try
                PGrid.Columns(DT.Rows(i).Item(0)).Width = Val(DT.Rows(i).Item(1))
                PGrid.Columns(DT.Rows(i).Item(0)).Visible = DT.Rows(i).Item(2)
                PGrid.Columns(DT.Rows(i).Item(0)).HeaderText = DT.Rows(i).Item(3)
                PGrid.Columns(DT.Rows(i).Item(0)).DisplayIndex = Val(DT.Rows(i).Item(4))

                PGrid.Columns(DT.Rows(i).Item(0)).SortMode = DataGridViewColumnSortMode.NotSortable
                ' The stored Width is also used as the fill weight, which sets the real width in
                ' Fill mode.
                PGrid.Columns(DT.Rows(i).Item(0)).FillWeight = Val(DT.Rows(i).Item(1))
            Catch ex As Exception
            End Try

            'READONLYFIELD
            Try
                ' Accepts "true" or "1" in any case. A separate Try keeps a bad value from
                ' affecting the layout already applied.
                If DT.Rows(i).Item("Readonlyfield").ToString.ToLower = "true" Or DT.Rows(i).Item("Readonlyfield").ToString.ToLower = "1" Then
                    PGrid.Columns(DT.Rows(i).Item(0)).ReadOnly = True
                End If
            Catch ex As Exception

            End Try

        Next
    End Sub

    Public Sub ViewDataInfo()
        ' Clears the ViewData flag and then reloads the rows of the current voucher from TABLE.
        ViewData = False
        VIEWRowAdd(TABLE, TInvoice.Text, "")
    End Sub

    Private Sub DELETEStripButton1_Click(sender As Object, e As EventArgs) Handles BTNDELETE.Click
        If BTNDELETE.Visible = False Then Exit Sub
        Dim RTNVAL As Boolean = False
        If PASSWORDFORM.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The password must match a user of type ADMIN or MANAGER, with quotes doubled.
            ' Cancelling the dialog does nothing.
            If SingleInteger("select Count(*) from Master_User Where UserType IN ('ADMIN','MANAGER') And Password='" & Replace(PASSWORDFORM.TextBox1.Text, "'", "''") & "'", False) <> 0 Then
                If MsgBox("Confirm To Delete This " & TInvoice.Text & " Voucher?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    Dim Str As String
                    ' Body rows for the voucher are deleted before its header, then the form
                    ' starts a new voucher.
                    Str = "Delete From " & TABLE & "_Body Where VNo='" & SqlLiteralText(TInvoice.Text) & "'"
                    RTNVAL = Cmd_Execute(Str)
                    Str = "Delete From " & TABLE & "_Header Where VNo='" & SqlLiteralText(TInvoice.Text) & "'"
                    RTNVAL = Cmd_Execute(Str)
                    MsgBox("Deleted Successfully")
                    NewSales_Click(sender, e, True, False)
                End If
            Else
                MsgBox("Wrong Password! Can't Delete It")
                ' A wrong password also resets the form to a new voucher.
                NewSales_Click(sender, e, True, False)
            End If
        End If

    End Sub

    Private Sub RePrintToolStripButton1_Click(sender As Object, e As EventArgs) Handles BTNReprint.Click
        ' Does nothing while the button is hidden, so hiding it also turns off reprinting.
        If BTNReprint.Visible = False Then Exit Sub
        Set_PrintInfo(Salestype.Text, TInvoice.Text, False, "", 0, "")
    End Sub

    Private Sub CMSDelete_Click(sender As Object, e As EventArgs) Handles CMSDelete.Click
        Try
            ' When there is no current row, the exception is swallowed and nothing is removed.
            PGrid.Rows.RemoveAt(PGrid.CurrentRow.Index)
        Catch ex As Exception
        End Try
    End Sub

    Private Function SqlLiteralText(value As Object) As String
        ' Doubles single quotes so a value can sit inside a quoted SQL literal. Nothing becomes an
        ' empty string.
        Return Convert.ToString(value).Replace("'", "''")
    End Function
#End Region

    ''' <summary>
    ''' Marks the entered cell in goldenrod and restores the previous cell's colour. It shows the
    ''' row's product tooltip in the status bar and loads CGrid with lookup rows for the entered
    ''' column.
    ''' </summary>
    Private Sub PGrid_CellENTER(sender As Object, e As DataGridViewCellEventArgs) Handles PGrid.CellEnter
        PGrid.CurrentCell.Style.SelectionBackColor = Color.Goldenrod
        ' Skips the restore when the remembered row no longer exists. For example, remembered row
        ' 5 in a grid now holding 3 rows is skipped.
        If PGrid.Rows.Count > OLDCellRIndex Then
            PGrid.Rows.Item(OLDCellRIndex).Cells(OLDCellCIndex).Style.SelectionBackColor = PGrid.CurrentRow.DefaultCellStyle.SelectionBackColor
        End If

        OLDCellCIndex = PGrid.CurrentCell.ColumnIndex
        OLDCellRIndex = PGrid.CurrentCell.RowIndex
        Try
            LStatus.Text = PGrid.Rows(e.RowIndex).Cells(Product.Name).ToolTipText
        Catch ex As Exception

        End Try

        HeaderIn = False
        'AUTOCOMPLETE

        Grid_Search_By = "Body"
        Dim CurCell As String = PGrid.Columns(PGrid.CurrentCell.ColumnIndex).Name
        If CurCell = "BENEFIT" Then
            CGrid.DataSource = Get_Datatable("Select TOP(" & MAINFORM.GENERAL_OPTIONS_1!TOPSEARCH & ") MP.ID, MP.Name,MP.Description1, MP.Description2,MP.Description3  From Master_Benefit MP  Where Mp.NAME Like '%" & SqlLiteralText(PGrid.CurrentRow.Cells(CurCell).Value) & "%' Order By MP.Name")
            If CGrid.DataSource IsNot Nothing Then CGrid.Columns("ID").Visible = False
        ElseIf CurCell = "Product" Then
            Dim WhereClause As String = ""
            ' The benefit filter applies only when exactly one BENEFIT_SEARCH setting with
            ' VALUE1=1 exists and BENEFIT_SEARCH is 1. Products are then limited to benefits named
            ' like the row's BENEFIT cell.
            If SingleInteger("SELECT COUNT(*)  FROM General_Settings  WHERE Description ='BENEFIT_SEARCH' AND VALUE1=1", False) = 1 And BENEFIT_SEARCH = 1 Then WhereClause = " AND BENEFITNAME In(Select ID From Master_Benefit Where Name Like '%" & SqlLiteralText(PGrid.CurrentRow.Cells("BENEFIT").Value) & "%')"
            CGrid.DataSource = Nothing
            ' Product lookup matches ShortName exactly, while the free-product search below
            ' matches partially on short name, parent or name.
            CGrid.DataSource = Get_Datatable("Select TOP(" & MAINFORM.GENERAL_OPTIONS_1!TOPSEARCH & ") MP.ID,MP.NAME From Master_Product MP  Where (Mp.ShortName='" & SqlLiteralText(PGrid.CurrentRow.Cells(CurCell).Value) & "' )" & WhereClause & "  Order By MP.Shortname")
            If CGrid.DataSource IsNot Nothing Then CGrid.Columns("ID").Visible = False
        ElseIf CurCell = "FreeProduct" Then
            CGrid.DataSource = Nothing
            CGrid.DataSource = Get_Datatable("Select TOP(" & MAINFORM.GENERAL_OPTIONS_1!TOPSEARCH & ") MP.ID,MP.NAME,MP.SHORTNAME,MP.PARENT,MP.DESCRIPTION,MP.QUANTITY AS BALANCE  From Master_Product MP  Where (Mp.ShortName Like '%" & SqlLiteralText(PGrid.CurrentRow.Cells(CurCell).Value) & "%' Or MP.Parent   Like '%" & SqlLiteralText(PGrid.CurrentRow.Cells(CurCell).Value) & "%' OR MP.Name   Like '%" & SqlLiteralText(PGrid.CurrentRow.Cells(CurCell).Value) & "%' )  Order By MP.Shortname")
            If CGrid.DataSource IsNot Nothing Then CGrid.Columns("ID").Visible = False

        ElseIf CurCell = "Quantity" Then
            ' Shows up to ten purchase lines for the product id held in the Product cell's Tag.
            ' Dates use style 3 (dd/mm/yy), ordering is by the header date from TABLE with newest
            ' first, and a null Remarks2 shows as 0.
            CGrid.DataSource = Get_Datatable("SELECT Top(10) VNo,convert(decimal(15,2),MRPRate) as MRPRate,(Select convert(nvarchar(20),Date,3) as Date From PURCHASE_Header Where VNo=SB.VNo ) As Date,convert(decimal(15,2),Quantity) as Qty,CONVERT(DECIMAL(15,2),PurchaseRate) as Rate,IsNull(Remarks2,0) as InclRate FROM PURCHASE_Body SB WHERE SB.Product ='" & Val(PGrid.CurrentRow.Cells("Product").Tag) & "' Order By (Select Date From " & TABLE & "_Header Where VNo=SB.VNo ) Desc")
            Try
                ' These weights add up to 100. The Try covers columns that are missing when the
                ' query returns no table.
                CGrid.Columns("VNo").FillWeight = 20
                CGrid.Columns("Date").FillWeight = 20
                CGrid.Columns("MRPRate").FillWeight = 15
                CGrid.Columns("Qty").FillWeight = 15
                CGrid.Columns("Rate").FillWeight = 15
                CGrid.Columns("InclRate").FillWeight = 15
            Catch ex As Exception

            End Try

        ElseIf CurCell = "MRPRate" Then
            ' For MRPRate, the lookup shows the product's Parent value.
            CGrid.DataSource = Get_Datatable("SELECT Parent FROM Master_Product SB WHERE ID ='" & Val(PGrid.CurrentRow.Cells("Product").Tag) & "'")

        ElseIf CurCell = "Unit" Then
            ' Lists price list entries for the row's product whose unit name contains the typed
            ' text.
            CGrid.DataSource = Get_Datatable("Select TOP(" & MAINFORM.GENERAL_OPTIONS_1!TOPSEARCH & ") ID,(Select Name From Master_Unit Where ID=P.Unit) As Name,Qty,DiscountRate,Purchaserate ,MRPRate,Salesrate  From  Master_Pricelist P Where ProductName ='" & SqlLiteralText(PGrid.CurrentRow.Cells("Product").Tag) & "' And (Select Name From Master_Unit Where ID=P.Unit) LIKE '%" & SqlLiteralText(PGrid.CurrentRow.Cells(CurCell).Value) & "%' Order By Name ")
            If CGrid.DataSource IsNot Nothing Then CGrid.Columns("ID").Visible = False

        ElseIf CurCell = "TAX" Then
            ' Takes up to TOPSEARCH tax accounts (AccountType 50) whose names contain the text.
            ' The first part of the union returns names that begin with the text, and the second
            ' returns the rest.
            CGrid.DataSource = Get_Datatable("With T As (Select TOP(" & MAINFORM.GENERAL_OPTIONS_1!TOPSEARCH & ") ROW_NUMBER () Over (Order By Name) as TID, ID,Name,TaxRate From Master_Account Where AccountType=50 And Name Like '%" & SqlLiteralText(PGrid.CurrentRow.Cells(CurCell).Value) & "%' ) Select ID,Name,TaxRate From T Where Name Like '" & SqlLiteralText(PGrid.CurrentRow.Cells(CurCell).Value) & "%' Union All Select ID,Name,TaxRate From T Where ID Not In (Select ID From T Where Name Like '" & SqlLiteralText(PGrid.CurrentRow.Cells(CurCell).Value) & "%')")
            If CGrid.DataSource IsNot Nothing Then CGrid.Columns("ID").Visible = False

        Else
            ' Any other column clears the lookup grid's columns.
            CGrid.Columns.Clear()
        End If

    End Sub

End Class
