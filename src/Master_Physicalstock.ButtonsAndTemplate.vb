' Handles the button, layout-template and grid-cell events of a physical-stock voucher form.
' Saving or printing assigns a voucher number in NEW mode, checks relationships and saves the
' header. After a successful save it may set print info, then sends an SMS, clears the body grid
' and resets the form through NewSales_Click. Column layouts are stored in GridAdjustment, keyed
' by Salestype.Text and column name: SaveTemplate_Click writes them and Template applies them to
' PGrid. When a body cell is entered, its column name selects a lookup query whose result is bound
' to CGrid as a suggestion list.
Imports DevExpress.XtraEditors.Mask
Imports System.Data.SqlClient
Partial Public Class Master_Physicalstock
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Holds the suggestion rows for the cell being edited; PGrid_CellENTER rebinds its DataSource
    ''' on every cell entry.
    ''' </summary>
    Public WithEvents CGrid As MyDataGridView
    Private WithEvents TAccount As System.Windows.Forms.Label
    ''' <summary>
    ''' Its Text is passed as the voucher type to InvoiceID, Set_PrintInfo and Send_sms, and is also
    ''' the GridName key for the layout rows in GridAdjustment.
    ''' </summary>
    Public WithEvents Salestype As System.Windows.Forms.Label
    ''' <summary>
    ''' Its Text is the current voucher number (VNo), filled by InvoiceID on a new save and used as
    ''' the key for delete, reprint and view.
    ''' </summary>
    Private WithEvents TInvoice As System.Windows.Forms.Label

#Region "GRID Section"


    ''' <summary>
    ''' Resets only the body grid and footer fields, not the header; BTNSave_Click calls it after a
    ''' successful save and before NewSales_Click.
    ''' </summary>
    Public Sub Footerclear()

        PGrid.Rows.Clear()

        QuantityLBL.Text = 0
        TInvoice.Text = ""
    End Sub
#End Region
    ''' <summary>
    ''' The Tag is reset to "0" rather than to an empty string, so code reading it as a number still
    ''' gets a value.
    ''' </summary>
    Public Sub HeaderClear()
        TAccount.Text = ""
        TAccount.Tag = "0"

    End Sub

    ''' <summary>
    ''' Returns the text to place between SQL quotes: Nothing or DBNull gives "", and any other
    ''' value is converted with CStr and has each ' doubled, so O'Neil becomes O''Neil; callers add
    ''' the surrounding quotes themselves.
    ''' </summary>
    Private Function SqlText(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return CStr(value).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Save and Print share this handler; the sender's name minus its first three characters
    ''' decides whether to print, so BTNPrint gives "PRINT" and BTNSave gives "SAVE".
    ''' </summary>
    Private Sub BTNSave_Click(sender As Object, e As EventArgs) Handles BTNSave.Click, BTNPrint.Click
        If Mode = "NEW" Then
            ' The number is taken before Check_Relationship, so in NEW mode TInvoice is filled
            ' even when the check then stops the save.
            TInvoice.Text = InvoiceID(Salestype.Text, TABLE & "_Header", "", "", 0, "", "")
        End If
        If Check_Relationship() = False Then
            Exit Sub
        End If


        ' When SaveHeader returns False, none of the steps below run and the form keeps its data
        ' so the user can try again.
        Dim Donotclear As Boolean = SaveHeader()
        Dim CurrentButton As String = sender.Name.ToString.Substring(3).ToUpper

        If Donotclear = True Then

            If CurrentButton = "PRINT" Then
                Set_PrintInfo(Salestype.Text, TInvoice.Text, False, "", 0, "")
            End If

            ' Printing and the SMS both read TInvoice before Footerclear and NewSales_Click reset
            ' the form.
            Send_sms(Salestype.Text, Action, TInvoice.Text)


            Footerclear()


            NewSales_Click(sender, e, True, False)


        End If


    End Sub
    
   
    ''' <summary>
    ''' Inserts a full GridAdjustment row for each PGrid column that has none yet for this
    ''' Salestype; an existing row only has its Width updated, so its stored label, visibility and
    ''' position stay as they were. Success is ANDed over every command, so a single failure shows
    ''' the failure message, but writes that already succeeded remain.
    ''' </summary>
    Private Sub SaveTemplate_Click(sender As Object, e As EventArgs) Handles BTNSaveTemplate.Click
        Dim Success As Boolean = True
        Dim W As Integer = 0
        For i As Integer = 0 To PGrid.Columns.Count - 1
            If SingleInteger("Select Count(*) From GridAdjustment Where Field='" & SqlText(PGrid.Columns(i).Name) & "' And GridName='" & SqlText(Salestype.Text) & "'", False) = 0 Then
                Try
                    ' FillWeight is a Single and is stored as Width; CInt rounds half to even, so
                    ' 36.5 becomes 36 and 37.5 becomes 38.
                    W = CInt(PGrid.Columns(i).FillWeight)
                Catch ex As Exception
                    W = 0
                End Try

                Success = Cmd_Execute("Insert Into GridAdjustment(GridName,Field,Width,LabelName,Visiblity,Display_at)" & _
                                        "Values('" & SqlText(Salestype.Text) & "','" & SqlText(PGrid.Columns(i).Name) & "','" & W & "','" & _
                                        SqlText(PGrid.Columns(i).HeaderText) & "','" & PGrid.Columns(i).Visible & "','" & PGrid.Columns(i).DisplayIndex & "')") And Success

            Else
                Try
                    W = CInt(PGrid.Columns(i).FillWeight)
                Catch ex As Exception
                    W = 0
                End Try
                Success = Cmd_Execute("Update GridAdjustment Set Width='" & W & "'" & _
                                       " Where Field='" & SqlText(PGrid.Columns(i).Name) & "' And GridName='" & SqlText(Salestype.Text) & "'") And Success
            End If
        Next
        If Success = True Then
            MsgBox("Template Saved")
        Else
            MsgBox("Try Again! Failed")
        End If
    End Sub
    ''' <summary>
    ''' Hides every PGrid column, then shows and configures only the columns listed in
    ''' GridAdjustment for this Salestype, so a column without a stored row stays hidden.
    ''' </summary>
    Sub Template()
        For i As Integer = 0 To PGrid.ColumnCount - 1
            PGrid.Columns(i).Visible = False
        Next
        Dim Dt As New DataTable
        PGrid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        CGrid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        ' Missing visibility defaults to 'True'. The code below reads columns by position: 0
        ' Field, 1 Width, 2 Visiblity, 3 LabelName, 4 Display_At.
        Dt = Get_Datatable("Select Field,Width,ISNull(Visiblity,'True') As Visiblity,LabelName,Display_At,Readonlyfield From GridAdjustment Where GridName='" & SqlText(Salestype.Text) & "' Order By Display_At")
        For i As Integer = 0 To Dt.Rows.Count - 1
            Try
                ' A Field that names no PGrid column throws here, and the empty Catch skips that
                ' row; after any failure in this block, the later settings in it are not applied.
                PGrid.Columns(Dt.Rows(i)(0)).Width = Val(Dt.Rows(i)(1))
                PGrid.Columns(Dt.Rows(i)(0)).Visible = Dt.Rows(i)(2)
                PGrid.Columns(Dt.Rows(i)(0)).HeaderText = Dt.Rows(i)(3)
                PGrid.Columns(Dt.Rows(i)(0)).DisplayIndex = Val(Dt.Rows(i)(4))
                PGrid.Columns(Dt.Rows(i)(0)).SortMode = DataGridViewColumnSortMode.NotSortable
                ' The stored width is also set as FillWeight, which sets the column's share of the
                ' space in Fill mode; this matches SaveTemplate_Click, which saves FillWeight as
                ' Width.
                PGrid.Columns(Dt.Rows(i)(0)).FillWeight = Val(Dt.Rows(i)(1))
            Catch ex As Exception

            End Try
            Try
                ' A read-only flag is accepted as "true" or "1" in any case; a DBNull value
                ' becomes "" and leaves the column editable.
                If Dt.Rows(i)("Readonlyfield").ToString().ToLower = "true" Or Dt.Rows(i)("Readonlyfield").ToString().ToLower = "1" Then
                    PGrid.Columns(Dt.Rows(i)(0)).ReadOnly = True
                End If
            Catch ex As Exception

            End Try
            Try
                ' These option reads do not depend on the row, yet they run once for each layout
                ' row; when GridAdjustment has no rows for this grid, they do not run at all.
                LOCATION_WISE_STOCK_MAINTAIN = Val(MAINFORM.GENERAL_OPTIONS_1("LOCATION_WISE_STOCK_MAINTAIN"))
            Catch ex As Exception

            End Try
            Try
                CompanyWise = MAINFORM.GENERAL_OPTIONS_1("Companywise")
            Catch ex As Exception

            End Try


        Next
    End Sub


    Public Sub ViewDataInfo()
        ViewData = False
        VIEWRowAdd(TABLE, TInvoice.Text, "")
    End Sub
    ''' <summary>
    ''' Deletion needs three things: the password dialog must return OK, the entered password must
    ''' match at least one ADMIN or MANAGER user, and the user must then answer Yes to the
    ''' confirmation.
    ''' </summary>
    Private Sub DELETEStripButton1_Click(sender As Object, e As EventArgs) Handles BTNDELETE.Click
        If BTNDELETE.Visible = False Then Exit Sub
        Dim Deleted As Boolean = False
        If PASSWORDFORM.ShowDialog = Windows.Forms.DialogResult.OK Then
            If SingleInteger("select Count(*) from Master_User Where UserType IN ('ADMIN','MANAGER') And Password='" + SqlText(PASSWORDFORM.TextBox1.Text) + "'", False) <> 0 Then

                If MsgBox("Confirm To Delete This " + TInvoice.Text + " Voucher?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then


                    ' Body rows are deleted first, and the header only if that succeeded; if the
                    ' header delete fails, the body rows are already gone.
                    Deleted = Cmd_Execute("Delete From " & TABLE & "_Body Where VNo='" + SqlText(TInvoice.Text) & "'")
                    If Deleted Then Deleted = Cmd_Execute("Delete From " & TABLE & "_Header Where VNo='" + SqlText(TInvoice.Text) & "'")

                    If Deleted Then
                        MsgBox("Deleted Successfully")
                        NewSales_Click(sender, e, True, False)
                    Else
                        MsgBox("Try Again! Failed")
                    End If
                End If
            Else
                MsgBox("Wrong Password! Can't Delete It")
                ' A wrong password also resets the form, discarding the voucher that was loaded.
                NewSales_Click(sender, e, True, False)
            End If
        End If
    End Sub
    Private Sub CancelStripButton1_Click(sender As Object, e As EventArgs) Handles BTNCancel.Click
        NewSales_Click(sender, e, True, False)
    End Sub

    Private Sub RePrintToolStripButton1_Click(sender As Object, e As EventArgs) Handles BTNReprint.Click
        ' The handler exits when the button is hidden, so raising the click in that state prints
        ' nothing.
        If BTNReprint.Visible = False Then Exit Sub
        Set_PrintInfo(Salestype.Text, TInvoice.Text, False, "", 0, "")

    End Sub

    Private Sub CMSDelete_Click(sender As Object, e As EventArgs) Handles CMSDelete.Click
        Try
            ' With no current row, CurrentRow is Nothing; the exception is swallowed and nothing
            ' is removed.
            PGrid.Rows.RemoveAt(PGrid.CurrentRow.Index)
        Catch ex As Exception

        End Try

    End Sub

  
   
    Private Sub PGrid_CellENTER(sender As Object, e As DataGridViewCellEventArgs) Handles PGrid.CellEnter

        PGrid.CurrentCell.Style.SelectionBackColor = Color.Goldenrod

        ' After rows are removed, OLDCellRIndex can point past the last row; the previous cell's
        ' colour is then not restored.
        If PGrid.Rows.Count > OLDCellRIndex Then
            PGrid.Rows(OLDCellRIndex).Cells(OLDCellCIndex).Style.SelectionBackColor = PGrid.CurrentRow.DefaultCellStyle.SelectionBackColor
        End If
        OLDCellCIndex = PGrid.CurrentCell.ColumnIndex
        OLDCellRIndex = PGrid.CurrentCell.RowIndex

        HeaderIn = False
        Grid_Search_By = "Body"
        Dim Cindex As String = PGrid.Columns(PGrid.CurrentCell.ColumnIndex).Name
        '---------BENEFIT--------------'
        If Cindex = "BENEFIT" Then
            ' The TOPSEARCH general option caps the number of lookup rows through TOP(n); the
            ' other lookups use the same cap, except Quantity, which always takes 10.
            CGrid.DataSource = Get_Datatable("Select TOP(" & MAINFORM.GENERAL_OPTIONS_1("TOPSEARCH") & ") MP.ID, MP.Name,MP.Description1, MP.Description2,MP.Description3  From Master_Benefit MP  Where Mp.NAME Like '%" & SqlText(PGrid.CurrentRow.Cells(Cindex).Value) & "%' Order By MP.Name")
            If CGrid.DataSource IsNot Nothing Then
                CGrid.Columns("ID").Visible = False
            End If
        ElseIf Cindex = "Product" Then

            Dim WHERE_ADD As String = ""
            ' The benefit filter applies only when General_Settings holds exactly one
            ' BENEFIT_SEARCH row with VALUE1=1 and the BENEFIT_SEARCH field equals 1. It limits
            ' products to those whose BENEFITNAME is the ID of a benefit matching the row's
            ' BENEFIT text.
            If SingleInteger("SELECT COUNT(*)  FROM General_Settings  WHERE Description ='BENEFIT_SEARCH' AND VALUE1=1", False) = 1 And BENEFIT_SEARCH = 1 Then
                WHERE_ADD = " AND BENEFITNAME In(Select ID From Master_Benefit Where Name Like '%" & SqlText(PGrid.CurrentRow.Cells("BENEFIT").Value) & "%')"
            End If
            CGrid.DataSource = Nothing

            ' Product search needs an exact ShortName match, while FreeProduct below uses partial
            ' matches on ShortName, Parent and Name.
            CGrid.DataSource = Get_Datatable("Select TOP(" & MAINFORM.GENERAL_OPTIONS_1("TOPSEARCH") & ") MP.ID,MP.NAME From Master_Product MP  Where (Mp.ShortName='" & SqlText(PGrid.CurrentRow.Cells(Cindex).Value) & "' )" + WHERE_ADD + "  Order By MP.Shortname")

            If CGrid.DataSource IsNot Nothing Then
                CGrid.Columns("ID").Visible = False
            End If
        ElseIf Cindex = "FreeProduct" Then
            CGrid.DataSource = Nothing

            CGrid.DataSource = Get_Datatable("Select TOP(" & MAINFORM.GENERAL_OPTIONS_1("TOPSEARCH") & ") MP.ID,MP.NAME,MP.SHORTNAME,MP.PARENT,MP.DESCRIPTION,MP.QUANTITY AS BALANCE  From Master_Product MP  Where (Mp.ShortName Like '%" & SqlText(PGrid.CurrentRow.Cells(Cindex).Value) & "%' Or MP.Parent   Like '%" & SqlText(PGrid.CurrentRow.Cells(Cindex).Value) & "%' OR MP.Name   Like '%" & SqlText(PGrid.CurrentRow.Cells(Cindex).Value) & "%' )  Order By MP.Shortname")
            If CGrid.DataSource IsNot Nothing Then
                CGrid.Columns("ID").Visible = False
            End If
        ElseIf Cindex = "Quantity" Then
            ' Shows the ten most recent body lines for the product id in the Product cell's Tag,
            ' newest header date first, with the date formatted as dd/mm/yyyy by style 103; Val
            ' turns a missing Tag into 0.
            CGrid.DataSource = Get_Datatable("SELECT Top(10) VNo,(Select convert(nvarchar(20),Date,103) as Date From " & TABLE & "_Header Where VNo=SB.VNo ) As Date,convert(decimal(15,2),Quantity) as Qty,CONVERT(DECIMAL(15,2),PurchaseRate) as Rate FROM " & TABLE & "_Body SB WHERE SB.Product ='" & Val(PGrid.CurrentRow.Cells("Product").Tag) & "' Order By (Select Date From " & TABLE & "_Header Where VNo=SB.VNo ) Desc")
        ElseIf Cindex = LOCATION.Name Then
            Try
                Dim WHERE_STR As String = ""
                Try
                    If Val(PGrid.CurrentRow.Cells("BatchNo").Tag) <> 0 Then
                        WHERE_STR = " and batchno='" & Val(PGrid.CurrentRow.Cells("BatchNo").Tag) & "'"
                    End If
                Catch ex As Exception

                End Try
                Dim CompanyStr As String = ""
                If CompanyWise = 1 Then
                    CompanyStr = " And Company='" & Val(MAINFORM.CompanyName.Tag) & "'"
                End If
                ' Stock per location is the sum of Receipt minus the sum of Issued in StockLedger
                ' for the product, and for the batch when one is set. For example, receipts of 50
                ' and issues of 20 give 30; a location with no ledger rows shows 0.
                CGrid.DataSource = Get_Datatable("Select ID,Name,IsNull((Select IsNull(sum(Receipt),0)-IsNull(sum(Issued),0) from StockLedger Where Product='" & Val(PGrid.CurrentRow.Cells("Product").Tag) & "'  " & WHERE_STR & "   And Location=MP.ID),0) as Stock From Master_Location MP Where Name Like '%" & SqlText(PGrid.CurrentRow.Cells("Location").Value) & "%' " + CompanyStr)
            Catch ex As Exception

            End Try
        ElseIf Cindex = "Unit" Then
            CGrid.DataSource = Get_Datatable("Select TOP(" & MAINFORM.GENERAL_OPTIONS_1("TOPSEARCH") & ") ID,(Select Name From Master_Unit Where ID=P.Unit) As Name,Qty,DiscountRate,Purchaserate ,MRPRate,Salesrate  From  Master_Pricelist P Where ProductName ='" & SqlText(PGrid.CurrentRow.Cells("Product").Tag) & "' And (Select Name From Master_Unit Where ID=P.Unit) LIKE '%" & SqlText(PGrid.CurrentRow.Cells(Cindex).Value) & "%' Order By Name ")
            If CGrid.DataSource IsNot Nothing Then
                CGrid.Columns("ID").Visible = False
            End If
        ElseIf Cindex = "TAX" Then
            ' Lists tax accounts (AccountType 50) whose name contains the typed text. Names that
            ' start with the text go in the first half of the union and the other matches after
            ' them, so typing "GST" lists "GST 5%" ahead of "IGST".
            CGrid.DataSource = Get_Datatable("With T As (Select TOP(" & MAINFORM.GENERAL_OPTIONS_1("TOPSEARCH") & ") ROW_NUMBER () Over (Order By Name) as TID, ID,Name,TaxRate From Master_Account Where AccountType=50 And Name Like '%" & SqlText(PGrid.CurrentRow.Cells(Cindex).Value) & "%' ) Select ID,Name,TaxRate From T Where Name Like '" & SqlText(PGrid.CurrentRow.Cells(Cindex).Value) & "%' Union All Select ID,Name,TaxRate From T Where ID Not In (Select ID From T Where Name Like '" & SqlText(PGrid.CurrentRow.Cells(Cindex).Value) & "%')")
            If CGrid.DataSource IsNot Nothing Then
                CGrid.Columns("ID").Visible = False
            End If
        Else
            ' Any other column removes CGrid's columns, so no suggestions are shown for it.
            CGrid.Columns.Clear()
        End If
    End Sub
End Class
