' Prepares the purchase bill form and checks its rows before use. On load, it reads options from
' MAINFORM, hides the PP6 panels for opening stock, and records the logged-in user and company on
' two buttons. It then runs Template and Clear and hands control to Goto_Edit. NewSales_Click
' resets the form through Clear and Account_Default_Values, which falls back through Accountinfor
' to the first account of type 1. Check_Relationship normalises the account tag and rejects bills
' with no rows or flagged rows, while AssignInfo fills empty tax, free product and batch tags for
' one row.
Partial Public Class MASTER_PURCHASE_GST_NEW
    Inherits System.Windows.Forms.Form

    Private Sub Master_Sales_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadCompany()
        LoadColor()

        CGrid.Height = Me.Height
        Try
            ' A failed option lookup is swallowed, so search then stays enabled.
            If MAINFORM.Usertype.Caption <> "ADMIN" Then
                If MAINFORM.GENERAL_OPTIONS_1("DISABLE_SEARCH_EXCEPT_ADMIN") = 1 Then
                    BTNSearch.Enabled = False
                End If
            End If
        Catch ex As Exception

        End Try

        Try
            ' Only the text before the first underscore counts, lowercased; for example
            ' "OpeningStock_GST" gives "openingstock".
            TransactionType = Salestype.Text.Split("_")(0).ToLower()

            If TransactionType = "openingstock" Then
                PP6_1.Visible = False
                PP6_2.Visible = False
                PP6_3.Visible = False
                PP6_4.Visible = False
            End If
        Catch ex As Exception

        End Try
        ' Val turns a missing or non-numeric tag into 0.
        BTN_Local_UserID.Tag = Val(MAINFORM.Username.Tag)
        BTN_Local_UserID.Text = MAINFORM.Username.Caption
        BTN_Local_CompanyID.Tag = Val(MAINFORM.CompanyName.Tag)
        BTN_Local_CompanyID.Text = MAINFORM.CompanyName.Caption
        PGrid.AllowUserToAddRows = True

        FRMCLOSED = False
        Template()
        Clear()
        ' RowTemplate height only applies to rows created after this line, so it follows Clear.
        PGrid.RowTemplate.Height = MAINFORM.GENERAL_OPTIONS_1("GRID_ROW_HEIGHT")
        Goto_Edit(sender, e)
    End Sub
    ''' <summary>
    ''' Each option is read as "name,size,style", so "Arial,10,1" gives Arial 10pt Bold. Any other
    ''' part count, or any parse error, leaves that grid's font unchanged. CGrid gets the same
    ''' family one point smaller in regular style.
    ''' </summary>
    Sub Setfont()
        Dim GRIDHEADER As Font
        Dim GRIDBODY As Font

        Dim GridHeader1 As String
        Try
            GridHeader1 = MAINFORM.GENERAL_OPTIONS_1("GRIDHEADERFONT").ToString
            Dim ARR() As String = GridHeader1.Split(",")
            If ARR.Length = 3 Then
                GRIDHEADER = New Font(ARR(0), CSng(Val(ARR(1))), CType(Val(ARR(2)), FontStyle))
            Else
                GRIDHEADER = Nothing
            End If
        Catch ex As Exception
            GRIDHEADER = Nothing
        End Try
        Dim GridBODY1 As String
        Try
            GridBODY1 = MAINFORM.GENERAL_OPTIONS_1("GRIDBODYFONT").ToString
            Dim ARR() As String = GridBODY1.Split(",")
            If ARR.Length = 3 Then
                GRIDBODY = New Font(ARR(0), CSng(Val(ARR(1))), CType(Val(ARR(2)), FontStyle))
            Else
                GRIDBODY = Nothing
            End If
        Catch ex As Exception
            GRIDBODY = Nothing
        End Try

        If GRIDHEADER Is Nothing = False Then
            PGrid.ColumnHeadersDefaultCellStyle.Font = GRIDHEADER
            Try
                ' If the smaller size is invalid, the constructor throws and CGrid keeps the
                ' full-size header font.
                GRIDHEADER = New Font(GRIDHEADER.Name, GRIDHEADER.Size - 1)
            Catch ex As Exception

            End Try
            CGrid.ColumnHeadersDefaultCellStyle.Font = GRIDHEADER
        End If
        If GRIDBODY Is Nothing = False Then
            PGrid.DefaultCellStyle.Font = GRIDBODY
            PGrid.RowsDefaultCellStyle.Font = GRIDBODY
            GRIDBODY = New Font(GRIDBODY.Name, GRIDBODY.Size - 1)
            Try
                CGrid.RowsDefaultCellStyle.Font = GRIDBODY
            Catch ex As Exception

            End Try

            CGrid.DefaultCellStyle.Font = GRIDBODY
        End If
    End Sub

    ''' <summary>
    ''' Clear sets Mode to NEW again, and also resets the invoice number and totals.
    ''' </summary>
    Private Sub NewSales_Click(sender As Object, e As EventArgs, Optional End_Of_Sales As Boolean = True, Optional ManualVNo As Boolean = False)
        BTNDELETE.Visible = False
        BTNReprint.Visible = False
        Mode = "NEW"

        TDate.Text = Format(Now, "dddd,  dd , MMMM,  yyyy")
        DateValue = Now

        Clear()
        Account_Default_Values()
    End Sub


    Sub Account_Default_Values()
        ' Accounts of type 1 are kept. Any other account is reset to tag 0, so Accountinfor picks
        ' the first type-1 account by name, and its name is then reloaded into the box.
        If SingleInteger("Select AccountType From Master_Account Where ID='" & TAccount.Tag & "'", False) <> 1 Then
            TAccount.Tag = 0
            Accountinfor()
            TAccount.Text = SingleString("Select Name From Master_Account Where ID='" & TAccount.Tag & "'")
        End If
    End Sub

    ''' <summary>
    ''' Focuses row 0 on whichever of Product or BatchNO is shown further left, by DisplayIndex. A
    ''' tie goes to Product. The grid must hold at least one row.
    ''' </summary>
    Sub SetCurrentCell()
        Dim PGridProductColumnIndex As Integer
        Dim PGridBatchColumnIndex As Integer
        PGridProductColumnIndex = PGrid.Columns("Product").DisplayIndex
        PGridBatchColumnIndex = PGrid.Columns("BatchNO").DisplayIndex

        If PGridProductColumnIndex <= PGridBatchColumnIndex Then
            PGrid.CurrentCell = PGrid.Rows(0).Cells("Product")
        Else
            PGrid.CurrentCell = PGrid.Rows(0).Cells("BatchNO")
        End If
        PGrid.CurrentCell.Style.SelectionBackColor = Color.Goldenrod
    End Sub

    Sub Accountinfor()
        Try
            Try
                ' A Nothing or zero tag is replaced by the first account of type 1 in name order.
                If TAccount.Tag Is Nothing Then TAccount.Tag = SingleInteger("Select Top(1) Id From Master_Account Where AccountType=1  Order By Name", False)
                If Val(TAccount.Tag) = 0 Then TAccount.Tag = SingleInteger("Select Top(1) Id From Master_Account Where AccountType=1  Order By Name", False)
            Catch ex As Exception

            End Try
            ' Builds three lines: name, full name with address, and phone with city. An error
            ' stops the build and leaves the label partly filled.
            LAcccountinformation.Text = ""
            LAcccountinformation.Text += SingleString("Select Name  from Master_Account Where ID='" & Val(TAccount.Tag.ToString) & "'") + vbNewLine
            LAcccountinformation.Text += SingleString("Select FullName +','+Address1  from Master_Account where ID ='" & Val(TAccount.Tag.ToString) & "'") + vbNewLine
            LAcccountinformation.Text += SingleString("Select Phone1 +','+City  from Master_Account where ID ='" & Val(TAccount.Tag.ToString) & "'") + vbNewLine
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Label6_Click(sender As Object, e As EventArgs) Handles LTaxType.Click, Label6.Click
        TaxType()
    End Sub

    ''' <summary>
    ''' Any text other than "STATE TAX", including an empty label, becomes "STATE TAX".
    ''' </summary>
    Sub TaxType()
        If LTaxType.Text = "STATE TAX" Then
            LTaxType.Text = "INTER STATE TAX"
        Else
            LTaxType.Text = "STATE TAX"
        End If
    End Sub

    Sub Clear()
        Mode = "NEW"
        DeleteAL.Clear()
        PGrid.ReadOnly = False

        LTERM.Text = "CASH"
        BTNSave.Enabled = True
        BTNPrint.Enabled = True
        ' A fresh invoice number is drawn from the sales type and this form's header table.
        TInvoice.Text = InvoiceID(Salestype.Text, TABLE & "_Header", "", "", 0, "", "")

        LBalance.Text = "Dr 0.00"
        RefDate.Text = Format(Now.Date, "dd/MM/yyyy")
        RefDate.Tag = Format(Now.Date, "yyyy-MM-dd")
        PricelistS = "STANDARD"

        LTaxType.Text = "STATE TAX"
        LTcs.Text = "0.00"
        ' OD_Stop is raised only while the rows are removed, then lowered again.
        OD_Stop = True
        PGrid.Rows.Clear()
        OD_Stop = False

        EstNetamountLBL.Text = 0
        GrossLBL.Text = 0
        LDiscount_II.Text = 0
        TaxLBL.Text = 0
        TMessage.Text = ""
        RefVNO.Text = ""
        CommodityCode.Text = "GST PURCHASE"
        RefDate.Text = ""
        RefDate.Tag = ""
        QuantityLBL.Text = 0
        FreeQuantityLBL.Text = 0
        DiscountLBL.Text = 0
        NetAmountLBL.Text = 0
        NetchargeLBL.Text = 0
        NetchargeLBL.AccessibleDescription = ""
        LInvoiceamount.Text = "0"
        LInvoicevalue.Text = "0"
    End Sub

    ''' <summary>
    ''' Acts only while Label31 is shown. The account type is cached in AccessibleDescription, and
    ''' only accounts not of type 1 can switch between CASH and CREDIT.
    ''' </summary>
    Sub f3_mode_of_payment()
        If Label31.Visible = True Then
            Dim i As Integer = SingleInteger("Select accounttype from Master_Account Where ID='" & TAccount.Tag & "'", False)
            TAccount.AccessibleDescription = i
            If i <> 1 Then
                If LTERM.Text = "CASH" Then
                    LTERM.Text = "CREDIT"
                Else
                    LTERM.Text = "CASH"
                End If
            End If
        End If
    End Sub

    Public Function Check_Relationship() As Boolean
        ' A DBNull, Nothing or "Null" tag is reduced to 0 before the account test.
        If IsDBNull(TAccount.Tag) = True Then TAccount.Tag = 0
        PricelistS = "STANDARD"
        If TAccount.Tag Is Nothing Then TAccount.Tag = 0

        If TAccount.Tag.ToString() = "Null" Then TAccount.Tag = 0
        ' With no account, a hidden box lets the bill continue with tag "Null". A visible box
        ' fails the check, after first calling TAccount_Click when the typed name's ID matches the
        ' tag.
        If TAccount.Tag = 0 Or TAccount.Text.Replace(" ", "") = "" Then
            If TAccount.Visible = False Then
                TAccount.Tag = "Null"
            Else
                If SingleInteger("Select ID From Master_Account Where Name='" & TAccount.Text.Replace("'", "''") & "'", False) = Val(TAccount.Tag) Then TAccount_Click(Nothing, Nothing)
                Return False
            End If
        End If

        ' The loop stops at Count - 2 to skip the blank new row that AllowUserToAddRows keeps at
        ' the end.
        For MI As Integer = 0 To PGrid.Rows.Count - 2

            If PGrid.Rows(MI).ErrorText <> "" Then
                Dim MESS As String = "Error In " & MI + 1 & " Row."
                MsgBox(MESS)
                Return False
            End If
            ' A red row background marks a stopped product and blocks the bill.
            If PGrid.Rows(MI).DefaultCellStyle.BackColor = Color.Red Then
                Dim MESS As String = "Stop Product In " & MI + 1 & " Row."
                MsgBox(MESS)
                Return False
            End If
        Next

        ' If only the blank new row exists, RowCount - 1 is 0, so "No Rows Found" is shown.
        If (PGrid.RowCount - 1) = 0 Or PGrid.RowCount = 0 Then MsgBox("No Rows Found") : Return False

        Return True
    End Function
    ''' <summary>
    ''' A tag that is Nothing, DBNull or numerically 0 becomes "Null". For example, "abc" has Val 0
    ''' and is treated the same way.
    ''' </summary>
    Sub ASSINGNULLVALUE(ByVal I As Integer, ByVal COLNAME As String)
        Dim ANOTB As Boolean = False
        Dim X2 As Integer

        If PGrid.Rows(I).Cells(COLNAME).Tag Is Nothing Then ANOTB = True
        If ANOTB = False Then
            If IsDBNull(PGrid.Rows(I).Cells(COLNAME).Tag) = True Then ANOTB = True
        End If
        If ANOTB = False Then
            If Val(PGrid.Rows(I).Cells(COLNAME).Tag) = 0 Then ANOTB = True
        End If
        If ANOTB = True Then
            PGrid.Rows(I).Cells(COLNAME).Tag = "Null"
            ' A TAX cell then takes the ID of a zero-rate tax account (type 50) if one exists, and
            ' otherwise stays "Null".
            If COLNAME = "TAX" Then
                X2 = SingleInteger("SELECT ID FROM MASTER_account WHERE accounttype=50 AND TAXRATE=0", False)
                If X2 = 0 Then
                    PGrid.Rows(I).Cells(COLNAME).Tag = "Null"
                Else
                    PGrid.Rows(I).Cells(COLNAME).Tag = SingleInteger("SELECT ID FROM MASTER_account WHERE accounttype=50 AND TAXRATE=0", False)
                End If

            End If
        End If

    End Sub
    Sub AssignInfo(ByVal I As Integer)
        ASSINGNULLVALUE(I, "TAX")
        ASSINGNULLVALUE(I, "FreeProduct")
        ASSINGNULLVALUE(I, "BatchNo")

        ' Only DBNull is replaced with 0, so a free quantity of Nothing is left as it is.
        If IsDBNull(PGrid.Rows(I).Cells("FreeProductQty").Value) = True Then PGrid.Rows(I).Cells("FreeProductQty").Value = 0
    End Sub

End Class
