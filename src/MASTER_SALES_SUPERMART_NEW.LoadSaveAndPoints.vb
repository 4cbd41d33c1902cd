' Runs the sales entry form: text-box edits go into the current grid row, voucher templates are
' loaded and saved, vouchers are saved, and loyalty points are shown for a chosen customer. Each
' edit to quantity, rate, MRP or discount writes to PGrid.CurrentRow and then recalculates that
' row and the whole invoice. After SaveHeader succeeds, a save optionally prints, sends an SMS and
' resets the form for a new voucher. The points path needs a fixed call order: ADDPOINTS fills
' Point_Balance and Point_Header_Balance from the database and then calls LoadPoints, which reads
' those fields to fill the points labels.
Imports LanvaTec.General_Class
Imports CarlosAg.ExcelXmlWriter
Imports System.Drawing
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json

Partial Public Class MASTER_SALES_SUPERMART_NEW
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' One handler serves four text boxes. The sender's Name chooses which cell of the current row
    ''' is written. Any exception is swallowed, so with no current row the grid just stays
    ''' unchanged.
    ''' </summary>
    Private Sub Data_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TQuantity.TextChanged, TRate.TextChanged, TDiscount.TextChanged, TMrp.TextChanged
        Try

            Dim Tb As String = DirectCast(sender, System.Windows.Forms.TextBox).Name

            Dim TS As String = DirectCast(sender, System.Windows.Forms.TextBox).Text

            If Tb = "TQuantity" Or Tb = "TRate" Or Tb = "TMrp" Or Tb = "TDiscount" Then
                If Tb = "TQuantity" Then
                    ' Val returns 0 for blank or non-numeric text. Such a quantity is ignored, and
                    ' the early exit also skips recalculation, so clearing the box leaves the
                    ' row's old quantity in place.
                    If Val(TQuantity.Text) = 0 Then Exit Sub
                    PGrid.CurrentRow.Cells("Quantity").Value = Val(TQuantity.Text)
                End If
                If Tb = "TMrp" Then
                    If Val(TMrp.Text) > 0 Then PGrid.CurrentRow.Cells("MRPRate").Value = Val(TMrp.Text)
                End If
                ' When the Inclrate cell's Tag is 1, the MRP warning compares MRP with the figure
                ' kept in that cell's ToolTipText instead of SalesRate.
                If Val(PGrid.CurrentRow.Cells("Inclrate").Tag) = 1 Then
                    If Tb = "TRate" Then
                        If Val(TRate.Text) > 0 Then
                            PGrid.CurrentRow.Cells("SalesRate").Value = Val(TRate.Text)
                            If Val(PGrid.CurrentRow.Cells("MRPRate").Value) < Val(PGrid.CurrentRow.Cells("Inclrate").ToolTipText) Then
                                ' The warning only sets the status label; the typed rate is still
                                ' written to the row.
                                LStatus.Text = PGrid.CurrentRow.Cells(Product.Name).Value & "MRP:" & PGrid.CurrentRow.Cells("MRPRate").Value & " exceeded than Salesrate:" & PGrid.CurrentRow.Cells("Inclrate").ToolTipText
                            End If
                        End If
                    End If
                Else
                    If Tb = "TRate" Then
                        If Val(TRate.Text) > 0 Then
                            PGrid.CurrentRow.Cells("SalesRate").Value = Val(TRate.Text)
                            If Val(PGrid.CurrentRow.Cells("MRPRate").Value) < Val(PGrid.CurrentRow.Cells("SalesRate").Value) Then
                                LStatus.Text = PGrid.CurrentRow.Cells(Product.Name).Value & "MRP:" & PGrid.CurrentRow.Cells("MRPRate").Value & " exceeded than Salesrate:" & PGrid.CurrentRow.Cells("SalesRate").Value
                            End If
                        End If

                    End If
                End If
                ' Val stops at the first non-numeric character. So "5%" puts 5 into DiscountRate,
                ' while "20" puts 20 into DiscountAmount and then passes that column to
                ' Grid_Row_Batch_Less.
                If Tb = "TDiscount" And TDiscount.Text <> "" Then
                    If TDiscount.Text.Contains("%") = True Then
                        PGrid.CurrentRow.Cells("DiscountRate").Value = Val(TDiscount.Text)
                    Else
                        PGrid.CurrentRow.Cells("DiscountAmount").Value = Val(TDiscount.Text)
                        Grid_Row_Batch_Less("DiscountAmount", PGrid.CurrentRow.Index)
                    End If
                End If
                Dim BalCredit As Integer = 0
                Try
                    ' The row is recalculated first, using the changed box's name. Then the
                    ' invoice totals are recalculated, and finally the row is checked by
                    ' Check_Error_Grid.
                    RowSummations(PGrid.CurrentRow.Index, Tb)
                    Summations("")
                    Check_Error_Grid(PGrid.CurrentRow.Index)
                Catch ex As Exception
                Finally

                End Try
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Sets up the template and today's date, then starts a fresh voucher through BTNNew_Click. If
    ''' Editmode is "VIEW", it then loads the voucher whose number is in Editvno.
    ''' </summary>
    Private Sub MASTER_SALES_SUPERMART_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Template()
        DateValue = Now()
        TDate.Text = Format(DateValue, "dddd,  dd , MMMM,  yyyy")
        BTNNew_Click(sender, e)
        Accountinfor(TAccount.Tag)
        Holdinformation()
        Dim i As Integer
        Try
            If Editmode = "VIEW" Then
                ' AccessibleName holds "VIEW" only while Goto_Edit runs and is cleared right
                ' after.
                Me.AccessibleName = "VIEW"   ' Modification mode Indication

                MODE = "VIEW"
                Me.AccessibleDescription = Editvno
                TInvoice.Text = Editvno
                Goto_Edit(sender, e)
                BTNDELETE.Visible = True
                Me.AccessibleName = ""   ' Modification mode Indication

            End If
        Catch ex As Exception
            Editmode = ""
            Editvno = ""
        End Try
        ' Both paths clear these values, so the next load of the form opens in new-entry mode
        ' unless they are set again first.
        Editmode = ""
        Editvno = ""
        If TABLE.ToLower = "salesreturn" Then PGrid.BackgroundColor = Color.LightGreen
        If TABLE.ToLower = "salesorder" Then PGrid.BackgroundColor = Color.Turquoise
        If TABLE.ToLower = "sales" And MAINFORM.Username.Caption.ToLower = "sales" Then PGrid.BackgroundColor = Color.Tan
        ' Negative stock is allowed only when TABLE matches the upper-case string exactly, unlike
        ' the lower-cased colour checks above.
        If TABLE = "SALESRETURN" Then NEGATIVE_STOCK = "ALLOW"
    End Sub
    Private Sub MASTER_SALES_SUPERMART_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        TBatchNo.Focus()
    End Sub
    ''' <summary>
    ''' Saves the column layout under the grid name "SM_" plus the sales type. Columns not yet
    ''' stored are inserted with width, header, visibility and display order; columns already stored
    ''' are updated.
    ''' </summary>
    Private Sub BTNSaveTemplate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BTNSaveTemplate.Click

        Dim i As Integer
        Dim TF As Boolean = True
        Dim c As Integer = 0
        For t As Integer = c To PGrid.ColumnCount - 1 Step +1

            Dim FieldName As String = PGrid.Columns(t).Name.Replace("'", "''")
            Dim GridName As String = ("SM_" & Salestype.Text).Replace("'", "''")
            Dim HeaderName As String = PGrid.Columns(t).HeaderText.Replace("'", "''")
            If SingleInteger("Select Count(*) From GridAdjustment Where Field='" & FieldName & "' And GridName='" & GridName & "'", False) = 0 Then
                TF = Cmd_Execute("Insert Into GridAdjustment(GridName,Field,Width,LabelName,Visiblity,Display_at)" & _
                                                      "Values('" & GridName & "','" & FieldName & "','" & PGrid.Columns(t).Width & "','" & HeaderName & "','" & PGrid.Columns(t).Visible & "','" & PGrid.Columns(t).DisplayIndex & "')") And TF
            Else
                ' For a stored column, only its width changes; its header, visibility and order
                ' stay as saved.
                TF = Cmd_Execute("Update GridAdjustment Set Width='" & PGrid.Columns(t).Width & "' Where Field='" & FieldName & "' And GridName='" & GridName & "'") And TF

            End If
        Next
        i = 0
        ' TF stays True only when every column's command succeeded.
        If TF Then
            MsgBox("Template Saved")
        Else
            MsgBox("Try Again! Failed")

        End If
    End Sub
    ''' <summary>
    ''' In the batch box, "+" and "-" change the current row's quantity by one, and any other key is
    ''' left alone.
    ''' </summary>
    Private Sub TBatchNo_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TBatchNo.KeyPress
        Try
            If PGrid.RowCount = 0 Or Not (e.KeyChar = "-" Or e.KeyChar = "+") Then Exit Sub
            If e.KeyChar = "+" Then
                PGrid.CurrentRow.Cells("Quantity").Value = Val(PGrid.CurrentRow.Cells("Quantity").Value) + 1
            ElseIf e.KeyChar = "-" Then
                ' When the SHIFTMINUS option is 1, the minus shortcut is turned off.
                If MAINFORM.GENERAL_OPTIONS_1("SHIFTMINUS") = 1 Then Exit Sub
                ' This key never takes the quantity below 1: a press at 1 is dropped with no
                ' recalculation, while 3 becomes 2.
                If Val(PGrid.CurrentRow.Cells("Quantity").Value) = 1 Then
                    e.KeyChar = ""
                    Exit Sub
                End If
                PGrid.CurrentRow.Cells("Quantity").Value = Val(PGrid.CurrentRow.Cells("Quantity").Value) - 1
            End If
            Check_Error_Grid(PGrid.CurrentRow.Index)
            RowSummations(PGrid.CurrentRow.Index, "")
            Summations("")
            e.KeyChar = ""
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The search dialog lists only non-group accounts of type 14. A name with no matching Id opens
    ''' EDIT_ACCOUNT to create the account; otherwise its Id goes into the Tag. Totals, points and
    ''' price-list discount are refreshed afterwards.
    ''' </summary>
    Private Sub LPoint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LPoint1.Click, LPointsCustomer.Click

        Using SEARCHCOL As New frmSearchdialog
            SEARCHCOL.Tag = "POINTSCUSTOMER"
            SEARCHCOL.Text = SEARCHCOL.Tag
            SEARCHCOL.AccessibleDescription = " AND (accounttype IN (14)) And IsGroup=0"
            If SEARCHCOL.ShowDialog = Windows.Forms.DialogResult.OK Then

                If SingleInteger("Select Id from Master_Account Where Name='" & SEARCHCOL.SEARCHTXT.Text.Replace("'", "''") & "'", False) = 0 Then
                    EDIT_ACCOUNT(LPointsCustomer, 0, "POINTSCUSTOMER", 14, SEARCHCOL.SEARCHTXT.Text, "")
                Else
                    LPointsCustomer.Text = SEARCHCOL.SEARCHTXT.Text
                    LPointsCustomer.Tag = SingleInteger("Select Id from Master_Account Where Name='" & SEARCHCOL.SEARCHTXT.Text.Replace("'", "''") & "'", False)
                End If
                Summations("")

                ADDPOINTS(LPointsCustomer.Tag)
                PRICELIST_DISCOUNT()
                If TBatchNo.Visible = True Then TBatchNo.Focus()

            End If
        End Using
    End Sub
    ''' <summary>
    ''' In "GSTIN CUSTOMERS" mode, two 15-character registration numbers are compared by their first
    ''' two characters. For example, "32…" against "33…" switches the tax type to INTER STATE TAX
    ''' before saving.
    ''' </summary>
    Private Sub BTNSave_Click(ByVal sender As Object, ByVal e As EventArgs, Optional ByVal PStr As String = "")
        If EInvoiceGenerate = "GSTIN CUSTOMERS" Then
            Dim CustomerAccount As String = SingleString("Select REgister From Master_Company Where ID='" & TAccount.Tag & "'").Replace(" ", "")
            Dim SupplierAccount As String = SingleString("Select REgisterNo From Master_Account Where ID='" & TAccount.Tag & "'").Replace(" ", "")
            ' If a company registration exists but no ship-to name is set yet, the shipping dialog
            ' opens first.
            If CustomerAccount <> "" And LName.Text = "" Then Lship_Click(sender, e)
            If Len(CustomerAccount) = 15 And Len(SupplierAccount) = 15 Then
                If CustomerAccount.Substring(0, 2) <> SupplierAccount.Substring(0, 2) Then LTaxType.Text = "INTER STATE TAX"

            End If
        End If
        ' Everything below runs only after SaveHeader returns True. The voucher number is copied
        ' to G_VNo before the form is reset.
        If SaveHeader() = True Then
            G_VNo = TInvoice.Text
            TBatchNo.Focus()
            ' Print and SMS errors are logged through Error_Update and do not stop the reset steps
            ' that follow.
            If PStr = "PRINT" Then
                Try
                    Set_PrintInfo(Salestype.Text, TInvoice.Text, False, "", 0, "")
                Catch ex As Exception
                    Error_Update(ex.Message)
                Finally
                End Try
            End If
            Try
                Send_sms(Salestype.Text, Action, TInvoice.Text)
            Catch ex As Exception
                Error_Update(ex.Message)
            Finally
            End Try
            ' "SELECT PRINT" skips the first reset and Clear. The final BTNNew_Click still runs
            ' after every successful save.
            If PStr <> "SELECT PRINT" Then
                Try
                    BTNNew_Click(sender, e)
                Catch ex As Exception
                    Error_Update(ex.Message)
                Finally

                End Try
                Try
                    Clear()
                Catch ex As Exception
                    Error_Update(ex.Message)
                Finally


                End Try
            End If
            Try
                BTNNew_Click(sender, e)
            Catch ex As Exception
                Error_Update(ex.Message)
            Finally

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Turns the amount in LPointsvalue into points. Option 2 is the amount per block and option 3
    ''' is the points per block.
    ''' </summary>
    Public Sub LoadPoints()
        If MAINFORM.GENERAL_OPTIONS_1("POINTS") = 1 Then
            If MAINFORM.GENERAL_OPTIONS_1("POINTS") = 1 Then
                Dim pverify As String = MAINFORM.GENERAL_OPTIONS_4("POINTS")
                If MAINFORM.GENERAL_OPTIONS_4("POINTS") = "SPOTPOINTDISCOUNT" Then
                    Dim PointAmount As Double = Val(MAINFORM.GENERAL_OPTIONS_2("POINTS"))
                    Dim Points As Double = Val(MAINFORM.GENERAL_OPTIONS_3("POINTS"))
                    Dim pds As Double = Val(MAINFORM.GENERAL_OPTIONS_1("POINTSDISCOUNT"))
                    ' This scheme counts only whole blocks. Math.Round uses banker's rounding by
                    ' default, so 450 with 100 per block and 1 point gives Round(4.5)=4, which is
                    ' 4 points; old points are 0, and both balance and issued equal the current
                    ' points.
                    LCurrentpoints.Text = Math.Round(Val(LPointsvalue.Text) / PointAmount, 0) * Points
                    LOldpoints.Text = 0
                    LBalancepoint.Text = Val(LCurrentpoints.Text)
                    LIssuedpoints.Text = Val(LCurrentpoints.Text)
                ElseIf MAINFORM.GENERAL_OPTIONS_4("POINTS") = "CREDITPOINTDISCOUNT" Then
                    Dim PointAmount As Double = Val(MAINFORM.GENERAL_OPTIONS_2("POINTS"))
                    Dim Points As Double = Val(MAINFORM.GENERAL_OPTIONS_3("POINTS"))
                    Dim pds As Double = Val(MAINFORM.GENERAL_OPTIONS_1("POINTSDISCOUNT"))
                    ' This scheme keeps two decimals, so the same 450 gives 4.5 points and nothing
                    ' is marked as issued.
                    LCurrentpoints.Text = Math.Round(Val(LPointsvalue.Text) / PointAmount, 2) * Points
                    ' These fields must already hold values from ADDPOINTS; if LoadPoints is
                    ' called on its own, it uses whatever values are left there.
                    Dim Point_Balance As Decimal = Me.Point_Balance
                    Dim Point_Header_Balance As Decimal = Me.Point_Header_Balance
                    If MODE = "VIEW" Then LEditpoints.Text = Point_Header_Balance
                    ' The ledger balance already includes this voucher's own points, so they are
                    ' taken out. For example, with ledger 50, header 5 and current 5: a sale gives
                    ' old 45 and balance 50, while a return gives old 55 and balance 50.
                    If TABLE.ToUpper = "SALESRETURN" Then
                        LOldpoints.Text = Point_Balance + Point_Header_Balance
                        LBalancepoint.Text = -Val(LCurrentpoints.Text) + Val(LOldpoints.Text)
                    Else
                        LOldpoints.Text = Point_Balance - Point_Header_Balance
                        LBalancepoint.Text = Val(LCurrentpoints.Text) + Val(LOldpoints.Text)
                    End If
                    LIssuedpoints.Text = 0
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Works only for SALES, HOLD and SALESRETURN, and an id of 0 changes nothing. It loads the
    ''' customer's name, phone, city, price list and discount, then the points figures, then calls
    ''' LoadPoints.
    ''' </summary>
    Public Sub ADDPOINTS(ByVal pc As Integer)
        If TABLE.ToUpper <> "SALES" And TABLE.ToUpper <> "HOLD" And TABLE.ToUpper <> "SALESRETURN" Then Exit Sub
        If Val(pc) <> 0 Then
            LPointsCustomer.Text = SingleString("Select Name from Master_Account Where ID='" & pc & "'")
            LPointsCustomer.Tag = pc
            PLPhone.Text = SingleString("Select Phone1 from Master_Account Where ID='" & pc & "'")
            PLPlace.Text = SingleString("Select City  from Master_Account Where ID='" & pc & "'")
            LPointscustomerdetails.Tag = SingleString("Select PRICELIST from Master_Account Where ID='" & pc & "'")
            LPointsCustomer.AccessibleName = SingleString("Select PRICELIST from Master_Account Where ID='" & pc & "'")
            LPointsCustomer.AccessibleDescription = SingleDecimal("Select DISCOUNT from Master_Account Where ID='" & pc & "'")
            ' The points balance is total debits minus total credits in S_PointsLedger for this
            ' account, with nulls treated as 0.
            Point_Balance = SingleDecimal("Select Convert(Decimal(15,2),IsNull(Sum(debit),0)-IsNull(Sum(Credit),0)) from S_PointsLedger  where  AccountId ='" & pc & "'")
            ' The header table name is built from TABLE, so hold and return vouchers read their
            ' own header's Points for the current invoice number.
            Point_Header_Balance = SingleDecimal("Select Points from " & TABLE & "_Header where vno='" & TInvoice.Text.Replace("'", "''") & "'")
            LoadPoints()
        End If
    End Sub
End Class
