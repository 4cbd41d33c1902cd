' Handles keyboard movement and row bookkeeping on the sales entry grid PGrid, resets the form for
' a new invoice, and checks it before saving. PGrid_KeyDown reads the current cell's column name,
' value and Tag, sends corrective keystrokes, and on Enter hands the column name to KeyEnterMove,
' which uses that column's header text to choose where the cursor goes next. Row add and remove
' handlers renumber row headers and recompute totals, and user deletions record saved row IDs in
' PGrid_UP_Deleted, which Clear empties. FormClosing refuses to close while PGrid holds more than
' its new row, and Check_Relationship, AssignInfo and Sales_User_Compulsory_ prepare and gate an
' invoice.
Imports System.Data.SqlClient
Imports CarlosAg.ExcelXmlWriter
Imports System.Drawing.Printing
Imports Newtonsoft.Json
Imports QRCoder

Partial Public Class MASTER_AGENCY_SALES
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Moves the cursor by the header text of column Str: a header containing "*." jumps to the new
    ''' row's Barcode or Product column, while one containing only "*" moves along the same row to
    ''' the column Gridenter maps Str to. Any other header does nothing. Any exception, such as Str
    ''' missing from Gridenter, is swallowed.
    ''' </summary>
    Public Sub KeyEnterMove(ByVal Str As String, ByVal eNDE As Boolean)

        Try
            Dim ITEM As String = Me.PGrid.Columns.Item(Str).HeaderText

            ' "*." must be tested first because every header containing "*." also contains "*".
            If ITEM.Contains("*.") Then
                ' SendKeys queues keystrokes rather than acting at once, so the Down and Left are
                ' handled after CurrentCell has been set here.
                SendKeys.Send("{DOWN}")
                If Me.Barcode.Visible = True Then
                    PGrid.CurrentCell = Me.PGrid.Rows(Me.PGrid.NewRowIndex).Cells(Me.Barcode.Name)
                Else
                    PGrid.CurrentCell = Me.PGrid.Rows(Me.PGrid.NewRowIndex).Cells(Me.Product.Name)
                End If
                SendKeys.Send("{LEFT}")
                Exit Sub
            ElseIf ITEM.Contains("*") Then

                Me.PGrid.CurrentCell = Me.PGrid.Rows(Me.PGrid.CurrentRow.Index).Cells(Gridenter.Item(Str))

                ' With eNDE True two Tabs push past the target column; otherwise Left pulls the
                ' cursor back into it.
                If eNDE = True Then
                    SendKeys.Send("{TAB}")
                    SendKeys.Send("{TAB}")
                Else
                    SendKeys.Send("{LEFT}")
                End If
                Exit Sub
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Opens Commissionform with the invoice number, the points customer ID (0 when its Tag is
    ''' empty) and the customer's name as caption. The dialog result is not used, and the form is
    ''' disposed before focus returns to the grid.
    ''' </summary>
    Private Sub btnincentives_Click(sender As Object, e As EventArgs) Handles btnincentives.Click
        Try
            Dim COMMISSION As New Commissionform
            COMMISSION.vno = TInvoice.Text
            COMMISSION.PC = Val(Pointscustomer.Tag)
            COMMISSION.Text = Pointscustomer.Text

            If COMMISSION.ShowDialog = DialogResult.OK Then
            End If
            COMMISSION.Dispose()
            PGrid.Focus()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' On each key, gathers the current column name (b), its text (TexCheck) and its numeric Tag
    ''' (Myindex), then applies the rules below in order. Queued Home or Left keystrokes from
    ''' earlier checks run before KeyEnterMove's own moves, because KeyEnterMove is called last.
    ''' </summary>
    Private Sub PGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles PGrid.KeyDown
        HeaderIn = 0


        Grid_Search_By = "Body"
        TAB_Enter_By = 1          'SEND KEY ENTER NOT TO GO DOWN TO ENTER ROW
        Dim Myindex As Integer
        Dim b As String = ""
        ' When there is no current cell, b stays "" and every later Cells(b) lookup throws into
        ' its own empty Catch.
        Try : b = Me.PGrid.Columns(PGrid.CurrentCell.ColumnIndex).Name : Catch ex As Exception

        End Try
        Dim TexCheck As String = ""
        Try
            If IsDBNull(Me.PGrid.CurrentRow.Cells(b).Value) = False Then
                TexCheck = Me.PGrid.CurrentRow.Cells(b).Value
            End If

        Catch ex As Exception

        End Try
        Myindex = 0
        ' A missing or non-numeric Tag leaves Myindex at 0, which the checks below read as "no
        ' item picked".
        Try : Myindex = Val(Me.PGrid.CurrentRow.Cells(b).Tag) : Catch ex As Exception : End Try

        If e.KeyCode = Keys.Delete Then
            Try : Summations("") : Catch ex As Exception

            End Try
        End If
        If e.KeyCode = Keys.Enter Then
            ' C_E_i_t is a one-shot flag: one Enter consumes it with a single Left and clears it.
            If C_E_i_t = 1 Then
                SendKeys.Send("{Left}")
                C_E_i_t = 0
            End If
        End If
        If (e.KeyCode = Keys.Right Or e.KeyCode = Keys.Left) Then
            Try
                ' On a row with no product and no picked item, arrow keys send the cursor back to
                ' the first column.
                If Me.PGrid.CurrentRow.Cells(Me.Product.Name).Value = "" And Myindex = 0 Then
                    SendKeys.Send("{home}")
                End If
            Catch ex As Exception

            End Try

        End If
        If e.KeyCode = Keys.Enter Then
            Try
                If Me.PGrid.CurrentRow.Cells(Me.Product.Name).Value = "" And Myindex = 0 Then
                    SendKeys.Send("{home}")
                Else
                    ' The barcode column is matched by lower-cased name, the group column by exact
                    ' name. An empty entry column sends Left so Enter does not leave it.
                    If Me.PGrid.Columns(PGrid.CurrentCell.ColumnIndex).Name = Groupname.Name Or Me.PGrid.Columns(PGrid.CurrentCell.ColumnIndex).Name.ToLower = "barcode" Then
                        If TexCheck = "" Then
                            SendKeys.Send("{Left}")
                        End If

                    ElseIf b = Product.Name Then

                        If TexCheck = "" Then
                            SendKeys.Send("{Left}")
                        End If
                    End If
                End If
            Catch ex As Exception

            End Try
        End If
        If e.KeyCode = Keys.Enter Then
            Try
                KeyEnterMove(Me.PGrid.Columns(PGrid.CurrentCell.ColumnIndex).Name, False)
            Catch ex As Exception

            End Try
        End If
    End Sub
    ''' <summary>
    ''' After any removal, totals are recomputed and every header, including the new row's, is
    ''' renumbered 1, 2, 3, and so on, so no gap is left.
    ''' </summary>
    Private Sub PGrid_RowsRemoved(sender As Object, e As DataGridViewRowsRemovedEventArgs) Handles PGrid.RowsRemoved

        HeaderIn = 0
        Grid_Search_By = "Body"

        Summations("")
        For I As Integer = 0 To Me.PGrid.Rows.Count - 1
            Me.PGrid.Rows(I).HeaderCell.Value = (I + 1).ToString()
        Next
    End Sub
    ''' <summary>
    ''' On Yes, the row's RID is queued in PGrid_UP_Deleted only when nonzero, so rows never saved
    ''' are not queued. A null RID fails the Integer conversion and the catch skips it.
    ''' </summary>
    Private Sub PGrid_UserDeletingRow(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowCancelEventArgs) Handles PGrid.UserDeletingRow
        If MsgBox("Confirm To Delete This Row?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            e.Cancel = True
            Exit Sub
        Else
            Try
                Dim RowId As Integer
                RowId = PGrid.Rows(e.Row.Index).Cells(RID.Name).Value
                If Val(RowId) <> 0 Then PGrid_UP_Deleted.Add(RowId)
            Catch ex As Exception

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Net charges are recalculated through OtherCost2Amount only when the
    ''' Sales_Net_Charges_Include_GST option is 1 and the charge label is nonzero.
    ''' </summary>
    Private Sub PGrid_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs) Handles PGrid.RowsAdded
        HeaderIn = 0
        Try
            If Val(MAINFORM.GENERAL_OPTIONS_1.Item("Sales_Net_Charges_Include_GST")) = 1 Then
                If Val(NetchargeLBL.Text) <> 0 Then
                    OtherCost2Amount()
                End If
            End If
        Catch ex As Exception

        End Try

        ' In DataView mode every header is renumbered. Otherwise only the added row and the new
        ' row are numbered: with e.RowIndex 3 and NewRowIndex 4, the headers become "4" and "5".
        If DataView = True Then
            For I As Integer = 0 To Me.PGrid.Rows.Count - 1
                Me.PGrid.Rows(I).HeaderCell.Value = (I + 1).ToString
            Next
        Else
            Me.PGrid.Rows(e.RowIndex).HeaderCell.Value = (e.RowIndex + 1).ToString
            If PGrid.Rows.Count > 1 Then
                PGrid.Rows(PGrid.NewRowIndex).HeaderCell.Value = (PGrid.NewRowIndex + 1).ToString
            End If
        End If

    End Sub
    ''' <summary>
    ''' Same net-charge rule as PGrid. CGrid headers are always fully renumbered.
    ''' </summary>
    Private Sub CGrid_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs) Handles CGrid.RowsAdded
        Try
            If Val(MAINFORM.GENERAL_OPTIONS_1.Item("Sales_Net_Charges_Include_GST")) = 1 Then
                If Val(NetchargeLBL.Text) <> 0 Then
                    OtherCost2Amount()
                End If
            End If
        Catch ex As Exception

        End Try

        For I As Integer = 0 To Me.CGrid.Rows.Count - 1
            Me.CGrid.Rows(I).HeaderCell.Value = (I + 1).ToString()
        Next
    End Sub

    Private Sub Master_Sales_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' A count of 1 is the new row alone, meaning nothing is entered. Any other count cancels
        ' the close and names the form in the message.
        If PGrid.RowCount = 1 Then
            FRMCLOSED = True
        Else
            e.Cancel = True
            MsgBox("Please data not cleared in " & Me.Text)
            PGrid.Focus()
        End If

    End Sub
    ''' <summary>
    ''' GRIDBODYFONT is read as "name,size,style"; for example "Arial,10,1" gives 10pt Arial in
    ''' FontStyle 1, which is Bold. Any other part count or a failed parse leaves both grids' fonts
    ''' unchanged.
    ''' </summary>
    Public Sub Setfont()

        Dim abc As Font
        Try
            Dim PRODUCTDATA() As String = (MAINFORM.GENERAL_OPTIONS_1("GRIDBODYFONT").ToString.Split(","))
            If PRODUCTDATA.Length = 3 Then

                abc = New Font(PRODUCTDATA(0), CSng(Val(PRODUCTDATA(1))), CType(Val(PRODUCTDATA(2)), FontStyle))
            Else
                abc = Nothing
            End If

        Catch ex As Exception
            abc = Nothing
        End Try
        If abc IsNot Nothing Then
            PGrid.DefaultCellStyle.Font = abc
            ' CGrid gets the same family one point smaller, in Regular style, since the style is
            ' not passed on.
            abc = New Font(abc.Name, abc.Size - 1)
            CGrid.DefaultCellStyle.Font = abc
        End If
        Try
            If Description.Visible = True Then
                Dim headerfont As Font
                headerfont = General_Class.Setheaderfont()
                PGrid.Columns(Description.Name).DefaultCellStyle.Font = headerfont
            End If
        Catch ex As Exception

        End Try

    End Sub

    Public Sub Account_Default_Values()
        ' Account details are reloaded through Accountinfor only when the selected account's
        ' AccountType is not 1.
        If General_Class.SingleInteger("Select AccountType From Master_Account Where ID='" & TAccount.Tag & "'", False) <> 1 Then
            Accountinfor("")
        End If

    End Sub

    ''' <summary>
    ''' Resets the form for a new invoice: clears shipping, e-way and e-invoice fields, builds the
    ''' next invoice number, empties the grid, picks the first entry cell, zeroes totals and selects
    ''' the default account. The invoice number is built while TAccount.Tag still holds the previous
    ''' account, because the account is reset further down.
    ''' </summary>
    Public Sub Clear()
        Mode = "NEW"
        Duedays = 0

        NetchargeLBL.AccessibleDescription = ""
        LTCS.Text = "0"
        LTCSAmount.Text = "0"
        ' Saved-row deletions from the previous invoice must not carry into the new one.
        PGrid_UP_Deleted.Clear()
        SName = ""
        SAddress1 = ""
        SAddress2 = ""
        SCity = ""
        SPin = ""
        SPhone = ""
        SVehicle = ""
        SCharges = ""
        SDeliveryDetails = ""
        LDeliveryBoy_Text = ""
        SVerifiedBy = ""
        LName.Text = ""
        SOtherreferrence = ""
        EWayBilltxt.Text = ""
        IRNCode.Text = ""
        AckNotxt.Text = ""
        Transin = ""
        Transporter = ""
        Distance = ""
        TransMode = "1-Road"
        VehType = "Regular"
        TransDocNo = ""
        TransDocDate = ""
        EWayBDate = ""
        SignedInvoice = ""
        SignedQR = ""
        AckDate = ""

        LSalesrep.Text = ""
        LSalesrep.Tag = "0"
        VNoId = 0
        LCard.Text = 0
        TOT_Cessamount = 0
        LTERM.Text = "CASH"
        TInvoice.AccessibleDescription = ""
        ' InvoiceID also receives TInvoice.Tag. While the Tag is still Nothing, the prefix is read
        ' from settings_voucherprefix first, so the number shown is built as the save builds it.
        If TInvoice.Tag Is Nothing Then

            ' Single quotes in the sales type are doubled so the name stays one SQL string
            ' literal.
            TInvoice.Tag = General_Class.SingleString("select Defaultprefix from settings_voucherprefix Where formname='" & Salestype.Text.Replace("'", "''") & "'")

        End If
        TInvoice.Text = General_Class.InvoiceID(Salestype.Text, Me.TABLE & "_Header", Val(MAINFORM.Username.Tag), "", Val(TAccount.Tag), Format(DateValue, "dd/MM/yy"), TInvoice.Tag)

        PricelistS = "STANDARD"

        ' PricelistS is not set until after this line, so the second price name follows whatever
        ' TPricelist currently shows.
        SECONDPRICE.Text = General_Class.SingleString("Select Secondname from Master_Pricename where Name='" & TPricelist.Text.Replace("'", "''") & "'")
        LTaxType.Text = "STATE TAX"
        LOrderTaken.Text = ""

        Message1 = ""
        Message2 = ""
        Message3 = ""
        TMessage.Text = ""



        LAdditional.Text = "0.00"
        LDoctor.Text = ""
        LDoctor.Tag = 0
        EWayBilltxt.Text = ""

        ' After Clear only the new row remains, which is why Rows(0) below is the entry row.
        PGrid.Rows.Clear()
        PGrid.Focus()

        AccountCreditBalance = 0
        AccountCreditLimit = 0

        PGrid.ReadOnly = False
        TCashreceipt.Enabled = True
        BTNSave.Enabled = True
        BTNPrint.Enabled = True

        Try

            ' The first entry cell is Groupname when visible; otherwise whichever of Barcode and
            ' Product is shown first. For example, Barcode at DisplayIndex 2 and Product at 3
            ' selects Barcode.
            If Groupname.Visible = True Then
                PGrid.CurrentCell = Me.PGrid.Rows(0).Cells(Groupname.Name)

            ElseIf Barcode.Visible = True And Product.Visible = True Then
                If Barcode.DisplayIndex < Product.DisplayIndex Then
                    PGrid.CurrentCell = Me.PGrid.Rows(0).Cells(Barcode.Name)


                Else
                    PGrid.CurrentCell = Me.PGrid.Rows(0).Cells(Product.Name)
                End If
            ElseIf Barcode.Visible = True Then
                PGrid.CurrentCell = Me.PGrid.Rows(0).Cells(Barcode.Name)
            ElseIf Product.Visible = True Then
                PGrid.CurrentCell = Me.PGrid.Rows(0).Cells(Product.Name)
            End If
            ' If no entry column is visible CurrentCell stays Nothing, and this line throws into
            ' the empty Catch.
            PGrid.CurrentCell.Style.SelectionBackColor = Color.Goldenrod
        Catch ex As Exception


        End Try

        LGross.Text = 0
        LTax.Text = 0
        LCBalance.Text = 0

        LBalance.Text = 0
        Purchase_Order = ""
        LQty.Text = 0
        LDiscount_II.Text = 0
        LDiscount.Text = 0
        LNetAmount.Text = 0
        NetchargeLBL.Text = 0

        LBalance.Text = "0.00"

        Pointscustomer.Tag = 0
        Pointscustomer.Text = "Points customer"


        TMessage.Text = ""
        BTNDELETE.Visible = False

        BTNReprint.Visible = True

        Try


            ' Cashiers lose the reprint button only when UNSET_REPRINT_SEARCH_SETPRINT_CASHIER is
            ' 1.
            If MAINFORM.Usertype.ToString.ToLower = "cashier" Then
                If UNSET_REPRINT_SEARCH_SETPRINT_CASHIER = 1 Then
                    BTNReprint.Visible = False
                Else
                    BTNReprint.Visible = True
                End If
            End If


        Catch ex As Exception

        End Try

        ' The default account is the ID the query returns for AccountType '1'. Its name and type
        ' are then read back by that ID.
        TAccount.Tag = General_Class.SingleInteger("Select Id from Master_Account Where AccountType='1'", False)

        TAccount.Text = General_Class.SingleString("Select Name from Master_Account Where id='" & TAccount.Tag & "'")
        TAccount.AccessibleDescription = General_Class.SingleInteger("Select AccountType from Master_Account Where id='" & TAccount.Tag & "'", False)


        LInvoicevalue.Text = 0
        TCashreceipt.Text = ""

        LInvoiceamount.Text = 0

        LSalesman.Text = "Salesman"
        LSalesman.Tag = 0

        Accountinfo()

        PGrid.Focus()
    End Sub
    ''' <summary>
    ''' Returns False to stop a save. First, a DBNull, Nothing or "Null" account Tag is set to 0. A
    ''' missing account is allowed only when TAccount is hidden, where the Tag becomes "Null".
    ''' Otherwise the account picker opens and False is returned. Rows are checked up to Count-2 to
    ''' skip the new row, the first row with ErrorText is reported 1-based, and a grid holding only
    ''' the new row fails.
    ''' </summary>
    Public Function Check_Relationship() As Boolean

        If IsDBNull(Me.TAccount.Tag) Then
            TAccount.Tag = 0
        End If
        PricelistS = "STANDARD"
        If TAccount.Tag Is Nothing Then
            TAccount.Tag = 0
        End If
        If TAccount.Tag.ToString = "Null" Then
            TAccount.Tag = 0
        End If
        If TAccount.Tag = 0 Or TAccount.Text.Replace(" ", "") = "" Then
            If TAccount.Visible = False Then
                TAccount.Tag = "Null"
            Else
                Creditaccount_Click(Nothing, Nothing)
                Return False
            End If
        End If
        For i As Integer = 0 To Me.PGrid.Rows.Count - 2
            If PGrid.Rows.Item(i).ErrorText = "" Then

            Else
                MsgBox("Error In " & i + 1 & " Row.")
                Return False
            End If
        Next
        If (PGrid.RowCount - 1 = 0 Or PGrid.RowCount = 0) Then
            MsgBox("No Rows Found")
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Sets cell Tag to the string "Null" when it is Nothing, DBNull or numerically 0. For example,
    ''' a Tag of "0" becomes "Null" while "12" is kept. Nothing is tested first so the later checks
    ''' never see it.
    ''' </summary>
    Public Sub ASSINGNULLVALUE(ByVal I As Integer, ByVal COLNAME As String)
        Dim ISNULLVALUE As Boolean = False
        If Me.PGrid.Rows(I).Cells(COLNAME).Tag Is Nothing Then
            ISNULLVALUE = True
        End If
        If ISNULLVALUE = False Then
            If IsDBNull(Me.PGrid.Rows(I).Cells(COLNAME).Tag) Then
                ISNULLVALUE = True
            End If
        End If
        If ISNULLVALUE = False Then
            If Val(Me.PGrid.Rows(I).Cells(COLNAME).Tag) = 0 Then
                ISNULLVALUE = True
            End If
        End If
        If ISNULLVALUE = True Then
            Me.PGrid.Rows(I).Cells(COLNAME).Tag = "Null"
        End If
    End Sub
    Public Sub AssignInfo(ByVal I As Integer)
        ASSINGNULLVALUE(I, "TAX")
        ASSINGNULLVALUE(I, "FreeProduct")
        ASSINGNULLVALUE(I, "Salesman")
        ASSINGNULLVALUE(I, "BatchNo")
        If IsDBNull(Me.PGrid.Rows(I).Cells("FreeProductQty").Value) Then
            Me.PGrid.Rows(I).Cells("FreeProductQty").Value = 0
        End If

    End Sub
    ''' <summary>
    ''' Applies the keywords found in Sales_User_Compulsory as case-insensitive substrings.
    ''' netcharges, duedays and orderlocation only prompt, while poscustomer (when its panel is
    ''' visible), salesrep, sphone and salesman block when still empty. Because "salesrepcredit"
    ''' contains "salesrep", it also triggers the salesrep rule. An exception skips the final Return
    ''' True, so the function returns False.
    ''' </summary>
    Public Function Sales_User_Compulsory_(ByVal Actype As Integer) As Boolean
        Try
            If Val(LInvoicevalue.Text) = 0 Then
                Lstatus.Text = "Zero Netamount Not Allowed!.." & LInvoicevalue.Text
                Return False
            End If
            If Sales_User_Compulsory.ToLower.Contains("netcharges") Then
                If Val(Me.NetchargeLBL.Text) = 0 Then
                    BTNNetcharges_Click(Nothing, Nothing)
                End If

            End If
            If Sales_User_Compulsory.ToLower.Contains("poscustomer") Then
                If Val(Me.Pointscustomer.Tag) = 0 Then
                    Pointscustomer_Click(Nothing, Nothing)
                End If
                If Me.PPointscustomer.Visible = True Then
                    If Val(Me.Pointscustomer.Tag) = 0 Then
                        Return False
                    End If
                End If
            End If
            If Sales_User_Compulsory.ToLower.Contains("duedays") Then
                If Duedays = 0 Then
                    Duedays = General_Class.Cus_Msg_Box("Enter Due Days?", "Enter Due Days!", True, Duedays, "OK")
                End If
            End If
            If Sales_User_Compulsory.ToLower.Contains("salesrep") Then
                If Val(LSalesrep.Tag) = 0 Then
                    SalesmanREP_Click(Nothing, Nothing)
                End If
                If Val(LSalesrep.Tag) = 0 Then
                    Return False
                End If
            End If
            If Sales_User_Compulsory.ToLower.Contains("sphone") Then
                Try
                    If Actype = 1 Then

                        If Val(Me.Pointscustomer.Tag) = 0 Then
                            ' The text after the first "#" is the invoice value at which a phone
                            ' is required. With "sphone#500", a 750 invoice without a points
                            ' customer asks for a phone, and a 400 invoice does not. A missing "#"
                            ' throws and the rule is skipped.
                            Dim TT = Sales_User_Compulsory.Split("#")(1)
                            If Val(TT) <= Val(LInvoicevalue.Text) Then
                                ' Val gives 0 for an empty or non-numeric phone, so both count as
                                ' missing.
                                If Val(SPhone) = 0 Then
                                    SPhone = General_Class.Cus_Msg_Box("Enter Phone", "Phone Number", True, "", "OK")
                                End If
                                If Val(SPhone) = 0 Then
                                    Return False
                                End If
                            End If
                        End If
                    End If
                Catch ex As Exception

                End Try

            End If

            ' And binds tighter than Or here: "salesman" applies for any account, while
            ' "salesrepcredit" applies only when TAccount.Tag is not 37.
            If Sales_User_Compulsory.ToLower.Contains("salesman") Or Sales_User_Compulsory.ToLower.Contains("salesrepcredit") And Val(TAccount.Tag) <> 37 Then
                If IsDBNull(LSalesman.Tag) Then
                    LSalesman.Tag = 0
                End If
                If Val(LSalesman.Tag) = 0 Then
                    Salesman_Click(Nothing, Nothing)
                End If
                If Val(LSalesman.Tag) = 0 Then
                    Return False
                End If
            End If

            If Sales_User_Compulsory.ToLower.Contains("orderlocation") Then
                ' The location prompt runs only for the SALESORDER table. Cancelling keeps the
                ' previous OrderLocation and does not block the save.
                If TABLE.ToUpper = "SALESORDER" Then
                    Dim item As New frmSearchdialog
                    item.Tag = "Location_Master"
                    If item.ShowDialog = DialogResult.OK Then
                        OrderLocation = item.SEARCHTXT.Tag
                    End If
                    item.Dispose()
                End If

            End If

            Return True
        Catch ex As Exception

        End Try

    End Function

    Public Sub ProductCommision()
    End Sub

End Class
