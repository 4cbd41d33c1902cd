Imports CarlosAg.ExcelXmlWriter
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography
Imports System.Net.Mail
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Partial Public Class frmPurchaseinfo
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' This empties the item grid and resets every total label, the cash discount and the invoice
    ''' number. It runs after a successful save, before the next voucher starts.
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
        LInvoiceamount.Text = "0.00"
        NetchargeLBL.AccessibleDescription = ""
    End Sub
    Public Sub HeaderClear()
        TAccount.Text = ""
        TAccount.Tag = "0"
    End Sub
    Private Sub BTNSave_Click(sender As Object, e As EventArgs) Handles BTNPrint.Click, BTNSave.Click
        Dim Success As Boolean
        Dim CmdText As String
        ' In NEW mode, the voucher number is drawn at save time from InvoiceID for TABLE_Header,
        ' so any number shown earlier is replaced.
        If Mode = "NEW" Then TInvoice.Text = InvoiceID(Salestype.Text, TABLE + "_Header", "", "", 0, "", "")
        ' When Check_Relationship fails, nothing is saved.
        If Not Check_Relationship() Then Exit Sub
        If TransactionType = "purchase" Or TransactionType = "purchaseorder" Then
            ' For purchases and purchase orders, an empty reference number runs its click handler,
            ' and a zero estimate is calculated before the comparison.
            If RefVNO.Text = "" Then RefVNO_Click(Nothing, Nothing)
            If Val(EstNetamountLBL.Text) = 0 Then BTN_Estimate_Netamount_Click(sender, e)
            ' The estimate rounded to a whole number must equal the net amount rounded, ceilinged
            ' or floored. For a net of 100.6 that allows 101 or 100, so an estimate of 102 asks
            ' for confirmation. Math.Round rounds .5 to even here, so 100.5 gives 100.
            If Not (Math.Round(Val(EstNetamountLBL.Text), 0) = Math.Round(Val(NetAmountLBL.Text), 0) Or Math.Round(Val(EstNetamountLBL.Text), 0) = Math.Ceiling(Val(NetAmountLBL.Text)) Or Math.Round(Val(EstNetamountLBL.Text), 0) = Math.Floor(Val(NetAmountLBL.Text))) Then
                If MsgBox("Estimate Amount Mis-Matched!Continue...", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If
        Else
            ' Other transaction types are saved with a blank reference and a zero estimate.
            RefVNO.Text = ""
            EstNetamountLBL.Text = 0
        End If
        Success = SaveHeader()
        ' The command comes from the button name after its first three characters: BTNPrint gives
        ' PRINT and BTNSave gives SAVE. Renaming the buttons changes this test.
        CmdText = sender.Name.ToString.Substring(3).ToUpper
        If Success Then
            If CmdText = "PRINT" Then
                Set_PrintInfo(Salestype.Text, TInvoice.Text, False, "", 0, "")
            End If
            ' The SMS and the reset run after either button. Only printing depends on which button
            ' was pressed.
            Send_sms(Salestype.Text, Action, TInvoice.Text)
            Footerclear()

            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            NewSales_Click(sender, e, True, False)
        End If
    End Sub
    Private Sub SaveTemplate_Click(sender As Object, e As EventArgs) Handles BTNSaveTemplate.Click
        Dim IsSaved As Boolean = False
        Dim Width As Integer = 0
        Dim i As Integer
        ' Layout rows are keyed by "SM_" plus the sale type text, the same key Template reads.
        Dim GridName As String = Replace("SM_" & Salestype.Text, "'", "''")
        For i = 0 To PGrid.Columns.Count - 1
            Dim FieldName As String = Replace(Convert.ToString(PGrid.Columns(i).Name), "'", "''")
            ' A column with no stored row is inserted in full. A column that already has one is
            ' updated.
            If SingleInteger("Select Count(*) From GridAdjustment Where Field='" & FieldName & "' And GridName='" & GridName & "'", False) = 0 Then
                Try
                    Width = PGrid.Columns(i).FillWeight
                Catch ex As Exception
                    Width = 0
                End Try
                ' The insert stores FillWeight as Width, together with the header text, visibility
                ' as True or False and the display index.
                IsSaved = Cmd_Execute("Insert Into GridAdjustment(GridName,Field,Width,LabelName,Visiblity,Display_at)Values('" & GridName & "','" & FieldName & "','" & Width & "','" & Replace(Convert.ToString(PGrid.Columns(i).HeaderText), "'", "''") & "','" & PGrid.Columns(i).Visible & "','" & PGrid.Columns(i).DisplayIndex & "')")
            Else
                Try
                    Width = PGrid.Columns(i).FillWeight
                Catch ex As Exception
                    Width = 0
                End Try
                ' An update changes only the stored Width, taken from the column's pixel Width.
                ' Header, visibility and order keep their first saved values.
                IsSaved = Cmd_Execute("Update GridAdjustment Set Width='" & PGrid.Columns(i).Width & "' Where Field='" & FieldName & "' And GridName='" & GridName & "'")
            End If
        Next
        ' IsSaved is overwritten on each pass, so the message reflects only the last column's
        ' command.
        If (IsSaved) Then
            MsgBox("Template Saved")
        Else
            MsgBox("Try Again! Failed")
        End If
    End Sub

    ''' <summary>
    ''' Reads the rounding and opening-stock options, then applies the stored column layout for the
    ''' current sale type to PGrid.
    ''' </summary>
    Public Sub Template()
        Try
            ' A missing option is swallowed, and Roundoff keeps its previous value.
            Roundoff = Val(MAINFORM.GENERAL_OPTIONS_1.Item("Roundoff"))
        Catch ex As Exception
        End Try
        Try
            If TABLE = "OPENINGSTOCK" Then OPENINGSTOCK_INCLRATE_INSTEADOF_PURCHASERATE = Val(MAINFORM.GENERAL_OPTIONS_1.Item("OPENINGSTOCK_INCLRATE_INSTEADOF_PURCHASERATE"))
        Catch ex As Exception
        End Try
        Dim FV As Integer
        ' Every column is hidden first, so only columns with a stored visible row appear.
        For FV = 0 To PGrid.ColumnCount - 1
            PGrid.Columns(FV).Visible = False
        Next
        Dim TempTable As New DataTable
        PGrid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        CGrid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        ' A null Visiblity counts as visible. Rows come ordered by Display_At, so DisplayIndex
        ' values are applied in ascending order.
        TempTable = Get_Datatable("Select Field,Width,ISNull(Visiblity,'True') As Visiblity,LabelName,Display_At,Readonlyfield From GridAdjustment Where GridName='" & Replace("SM_" & Salestype.Text, "'", "''") & "' Order By Display_At")
        For FV = 0 To TempTable.Rows.Count - 1
            ' An unknown field name or bad value stops only that row's settings. The remaining
            ' rows are still applied.
            Try
                PGrid.Columns(TempTable.Rows(FV)(0)).Width = Val(TempTable.Rows(FV)(1))
                PGrid.Columns(TempTable.Rows(FV)(0)).Visible = TempTable.Rows(FV)(2)
                PGrid.Columns(TempTable.Rows(FV)(0)).HeaderText = TempTable.Rows(FV)(3)
                PGrid.Columns(TempTable.Rows(FV)(0)).DisplayIndex = Val(TempTable.Rows(FV)(4))
                PGrid.Columns(TempTable.Rows(FV)(0)).SortMode = DataGridViewColumnSortMode.NotSortable
                ' FillWeight gets the same stored width, because in Fill mode the columns are
                ' sized by weight. This matches SaveTemplate inserting FillWeight.
                PGrid.Columns(TempTable.Rows(FV)(0)).FillWeight = Val(TempTable.Rows(FV)(1))
            Catch ex As Exception
            End Try
            Try
                ' Readonlyfield counts as read-only when it is "true" or "1". Any other value
                ' leaves the column as it is.
                If TempTable.Rows(FV)("Readonlyfield").ToString.ToLower = "true" Or TempTable.Rows(FV)("Readonlyfield").ToString.ToLower = "1" Then
                    PGrid.Columns(TempTable.Rows(FV)(0)).ReadOnly = True
                End If
            Catch ex As Exception

            End Try

        Next
    End Sub

    Public Sub ViewDataInfo()
        ViewData = False
        VIEWRowAdd(TABLE, TInvoice.Text, "")
    End Sub
    Private Sub DELETEStripButton1_Click(sender As Object, e As EventArgs) Handles BTNDelete.Click
        ' The handler does nothing while the button is hidden.
        If BTNDelete.Visible = False Then Exit Sub
        Dim Success As Boolean = False
        If PASSWORDFORM.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Deleting needs a password matching any user of type ADMIN or MANAGER.
            If 0 <> SingleInteger("select Count(*) from Master_User Where UserType IN ('ADMIN','MANAGER') And Password='" & Replace(PASSWORDFORM.TextBox1.Text, "'", "''") & "'", False) Then

                If MsgBox("Confirm To Delete This " & TInvoice.Text & " Voucher?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    ' Body rows are deleted first, then the header, both matched on VNo in the
                    ' tables named from TABLE.
                    Success = Cmd_Execute("Delete From " & TABLE & "_Body Where VNo='" & Replace(TInvoice.Text, "'", "''") & "'")
                    Success = Cmd_Execute("Delete From " & TABLE & "_Header Where VNo='" & Replace(TInvoice.Text, "'", "''") & "'")
                    MsgBox("Deleted Successfully")
                    NewSales_Click(sender, e, True, False)
                End If
            Else
                ' After a wrong password the form is reset to a new voucher.
                MsgBox("Wrong Password! Can't Delete It")
                NewSales_Click(sender, e, True, False)
            End If
        End If
    End Sub

    Private Sub RePrintToolStripButton1_Click(sender As Object, e As EventArgs) Handles BTNReprint.Click
        If BTNReprint.Visible = False Then Exit Sub
        Set_PrintInfo(Salestype.Text, TInvoice.Text, False, "", 0, "")
    End Sub

    Private Sub CMSDelete_Click(sender As Object, e As EventArgs) Handles CMSDelete.Click
        Try
            ' Removing fails when there is no current row or the row is the new-row placeholder.
            ' The error is ignored.
            PGrid.Rows.RemoveAt(PGrid.CurrentRow.Index)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub PGrid_CellENTER(sender As Object, e As DataGridViewCellEventArgs) Handles PGrid.CellEnter
        ' The pick list is hidden on entering a cell that is not being edited.
        If Not PGrid.IsCurrentCellInEditMode Then CGrid.Visible = False
        PGrid.CurrentCell.Style.SelectionBackColor = Color.Goldenrod
        ' The row count is checked first so a stored row index left over after deletions is not
        ' read. The previous cell then gets the row's default selection colour back.
        If PGrid.Rows.Count > OLDCellRIndex Then
            PGrid.Rows(OLDCellRIndex).Cells(OLDCellCIndex).Style.SelectionBackColor = PGrid.CurrentRow.DefaultCellStyle.SelectionBackColor
        End If
        OLDCellCIndex = PGrid.CurrentCell.ColumnIndex
        OLDCellRIndex = PGrid.CurrentCell.RowIndex
        HeaderIn = False
        ' Grid_Search_By and PGridSearch, set to the column name, tell CGrid_KeyDown where to put
        ' the picked value.
        Grid_Search_By = "Body"
        Dim fieldname As String = PGrid.Columns(PGrid.CurrentCell.ColumnIndex).Name
        PGridSearch = fieldname
        If fieldname = "BENEFIT" Then
            ' The TOPSEARCH option is spliced in as the row limit for every list built here.
            CGrid.DataSource = Get_Datatable("Select TOP(" & MAINFORM.GENERAL_OPTIONS_1.Item("TOPSEARCH") & ") MP.ID, MP.Name,MP.Description1, MP.Description2,MP.Description3  From Master_Benefit MP  Where Mp.NAME Like '%" & Replace(Convert.ToString(PGrid.CurrentRow.Cells(fieldname).Value), "'", "''") & "%' Order By MP.Name")
            If Not CGrid.DataSource Is Nothing Then CGrid.Columns("ID").Visible = False
        ElseIf fieldname = "Product" Then
            Dim BNFCONDITION As String = ""
            ' The benefit filter is added only when both the stored BENEFIT_SEARCH setting and the
            ' form's BENEFIT_SEARCH field are 1.
            If SingleInteger("SELECT COUNT(*)  FROM General_Settings  WHERE Description ='BENEFIT_SEARCH' AND VALUE1=1", False) = 1 And BENEFIT_SEARCH = 1 Then
                BNFCONDITION = " AND BENEFITNAME In(Select ID From Master_Benefit Where Name Like '%" & Replace(Convert.ToString(PGrid.CurrentRow.Cells("BENEFIT").Value), "'", "''") & "%')"
            End If
            CGrid.DataSource = Nothing
            ' Products are matched on an exact ShortName, unlike the Like search used for free
            ' products.
            CGrid.DataSource = Get_Datatable("Select TOP(" & MAINFORM.GENERAL_OPTIONS_1.Item("TOPSEARCH") & ") MP.ID,MP.NAME From Master_Product MP  Where (Mp.ShortName='" & Replace(Convert.ToString(PGrid.CurrentRow.Cells(fieldname).Value), "'", "''") & "' )" & BNFCONDITION & "  Order By MP.Shortname")
            If Not CGrid.DataSource Is Nothing Then CGrid.Columns("ID").Visible = False
        ElseIf fieldname = "FreeProduct" Then
            Dim SearchText As String = Replace(Convert.ToString(PGrid.CurrentRow.Cells(fieldname).Value), "'", "''")
            CGrid.DataSource = Nothing
            CGrid.DataSource = Get_Datatable("Select TOP(" & MAINFORM.GENERAL_OPTIONS_1.Item("TOPSEARCH") & ") MP.ID,MP.NAME,MP.SHORTNAME,MP.PARENT,MP.DESCRIPTION,MP.QUANTITY AS BALANCE  From Master_Product MP  Where (Mp.ShortName Like '%" & SearchText & "%' Or MP.Parent   Like '%" & SearchText & "%' OR MP.Name   Like '%" & SearchText & "%' )  Order By MP.Shortname")
            If Not CGrid.DataSource Is Nothing Then CGrid.Columns("ID").Visible = False
        ElseIf fieldname = "Quantity" Then
            ' Lists up to ten PURCHASE_Body lines for the row's product, with dates in dd/mm/yy
            ' (style 3). They are ordered by the date in TABLE_Header, while the shown date comes
            ' from PURCHASE_Header.
            CGrid.DataSource = Get_Datatable("SELECT Top(10) VNo,convert(decimal(15,2),MRPRate) as MRPRate,(Select convert(nvarchar(20),Date,3) as Date From PURCHASE_Header Where VNo=SB.VNo ) As Date,convert(decimal(15,2),Quantity) as Qty,CONVERT(DECIMAL(15,2),PurchaseRate) as Rate,IsNull(Remarks2,0) as InclRate FROM PURCHASE_Body SB WHERE SB.Product ='" & Val(PGrid.CurrentRow.Cells("Product").Tag) & "' Order By (Select Date From " & TABLE & "_Header Where VNo=SB.VNo ) Desc")
            ' A missing column makes the width setting stop without error.
            Try
                CGrid.Columns("VNo").FillWeight = 20
                CGrid.Columns("Date").FillWeight = 20
                CGrid.Columns("MRPRate").FillWeight = 15
                CGrid.Columns("Qty").FillWeight = 15
                CGrid.Columns("Rate").FillWeight = 15
                CGrid.Columns("InclRate").FillWeight = 15
            Catch ex As Exception

            End Try


        ElseIf fieldname = "MRPRate" Then
            ' For MRPRate, the list shows the product's Parent value.
            CGrid.DataSource = Get_Datatable("SELECT Parent FROM Master_Product SB WHERE ID ='" & Val(PGrid.CurrentRow.Cells("Product").Tag) & "'")
        ElseIf fieldname = "Unit" Then
            ' The column order ID, Name, Qty, DiscountRate, Purchaserate, MRPRate must stay as it
            ' is, because CGrid_KeyDown reads unit picks by position.
            CGrid.DataSource = Get_Datatable("Select TOP(" & MAINFORM.GENERAL_OPTIONS_1.Item("TOPSEARCH") & ") ID,(Select Name From Master_Unit Where ID=P.Unit) As Name,Qty,DiscountRate,Purchaserate ,MRPRate,Salesrate  From  Master_Pricelist P Where ProductName ='" & Replace(Convert.ToString(PGrid.CurrentRow.Cells("Product").Tag), "'", "''") & "' And (Select Name From Master_Unit Where ID=P.Unit) LIKE '%" & Replace(Convert.ToString(PGrid.CurrentRow.Cells(fieldname).Value), "'", "''") & "%' Order By Name ")
            If Not CGrid.DataSource Is Nothing Then CGrid.Columns("ID").Visible = False
        ElseIf fieldname = "TAX" Then
            Dim TaxText As String = Replace(Convert.ToString(PGrid.CurrentRow.Cells(fieldname).Value), "'", "''")
            ' The CTE takes up to TOPSEARCH tax accounts (type 50) whose names contain the text.
            ' The first branch returns those starting with it, the second the rest, so each
            ' appears once. ID, Name and TaxRate match CGrid_KeyDown's positions.
            CGrid.DataSource = Get_Datatable("With T As (Select TOP(" & MAINFORM.GENERAL_OPTIONS_1.Item("TOPSEARCH") & ") ROW_NUMBER () Over (Order By Name) as TID, ID,Name,TaxRate From Master_Account Where AccountType=50 And Name Like '%" & TaxText & "%' ) Select ID,Name,TaxRate From T Where Name Like '" & TaxText & "%' Union All Select ID,Name,TaxRate From T Where ID Not In (Select ID From T Where Name Like '" & TaxText & "%')")
            If Not CGrid.DataSource Is Nothing Then CGrid.Columns("ID").Visible = False
        Else
            ' Any other column clears the pick list's columns.
            CGrid.Columns.Clear()
        End If
    End Sub
End Class
