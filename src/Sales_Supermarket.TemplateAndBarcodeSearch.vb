Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports System.IO.Ports

Partial Public Class Sales_Supermarket
    Inherits DevExpress.XtraEditors.XtraForm

    'INTEGER


    'STRING


    'VEGETABLE READ

    Public Sub Template()
        Dim Description_Table As DataTable
        Try
            ' Each option is read in its own Try, so a missing or bad key leaves that setting at
            ' its prior value and does not stop the rest.
            Roundoff = Val((MAINFORM.GENERAL_OPTIONS_1.Item("Roundoff")))
        Catch ex As Exception

        End Try

        ' The cash account is the lowest ID among non-group accounts of AccountType 1. SaveHeader
        ' writes it unquoted into the header.
        CashAccount = SingleInteger("Select Min(ID) From Master_Account Where AccountType=1 and isgroup=0", False)

        Try
            Barcode_Weighing_Sticker = Val(MAINFORM.GENERAL_OPTIONS_1.Item("Barcode_Weighing_Sticker"))
            ' The separator is read from GENERAL_OPTIONS_4 under the same key as the on/off flag
            ' from GENERAL_OPTIONS_1.
            Barcode_Sep = MAINFORM.GENERAL_OPTIONS_4.Item("Barcode_Weighing_Sticker")
            If Barcode_Weighing_Sticker = 1 Then
                C_J_WeightSticker.Visible = True
            Else
                C_J_WeightSticker.Visible = False
            End If

        Catch ex As Exception

        End Try

        Try
            '= VEGITABLE READ FROM SERIAL
            VEGITABLEREAD = Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1.Item("VEGITABLEREAD")))
            If VEGITABLEREAD = 1 Then
                BaudRate = Val(My.Settings.BaudRate)
                DataBit = Val(My.Settings.Databits)
                Portname = My.Settings.PortName
                ' Serial weighing stays off unless baud rate, data bits and port name are all set
                ' in the user settings. Only then is the port opened by ReadSerialPort.
                If BaudRate = 0 Or DataBit = 0 Or Portname = "" Then
                    VEGITABLEREAD = 0
                Else

                    ReadSerialPort()
                End If
            End If
        Catch ex As Exception
        End Try

        Try
            ' When no account is named Creditcard, the text "Null" is stored. SaveHeader
            ' concatenates it unquoted, so it writes SQL NULL. The same happens if the lookup
            ' throws.
            CreditCard = SingleInteger("Select Max(ID) from Master_Account Where Name='Creditcard'", False)
            If Val(CreditCard) = 0 Then CreditCard = "Null"
        Catch ex As Exception
            CreditCard = "Null"
        End Try

        Try

            NOT_ALLOW_NEGATIVE_QUANTITY = Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1.Item("NOT_ALLOW_NEGATIVE_QUANTITY")))
        Catch ex As Exception
        End Try

        Try

            ALLOW_WHOLE_SALE_QTY = Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1.Item("ALLOW_WHOLE_SALE_QTY")))
            ' With the admin-only option set to 1, the general setting is overridden: ADMIN always
            ' gets wholesale quantity, and every other user never does.
            If Val(MAINFORM.GENERAL_OPTIONS_1.Item("ALLOW_WHOLE_SALE_QTY_ADMIN_ONLY")) = 1 Then
                If MAINFORM.Username.Caption <> "ADMIN" Then
                    ALLOW_WHOLE_SALE_QTY = 0
                Else
                    ALLOW_WHOLE_SALE_QTY = 1
                End If
            End If

        Catch ex As Exception
        End Try


        Try
            Manual_Tamil_Dummy_Product = Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1.Item("Manual_Tamil_Dummy_Product")))
        Catch ex As Exception
        End Try

        Try
            ' Same rule as CreditCard: a missing Voucher account becomes the literal Null for SQL.
            Voucher = SingleInteger("Select Max(ID) from Master_Account Where Name='Voucher'", False)
            If Val(Voucher) = 0 Then Voucher = "Null"
        Catch ex As Exception
            Voucher = "Null"
        End Try

        Try
            ' The BARCODE_TO_QTY option is stored in BARCODE_TO_QTY_999.
            BARCODE_TO_QTY_999 = Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1.Item("BARCODE_TO_QTY")))
            ALL_BARCODE_FOCUS_QTY = Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1.Item("ALL_BARCODE_FOCUS_QTY")))

        Catch ex As Exception
        End Try

        Try
            ALLOW_NEGATIVE_DISCOUNT = Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1.Item("ALLOW_NEGATIVE_DISCOUNT")))

        Catch ex As Exception
        End Try

        Try
            Pricelist_Change_Each_Sales_Row = Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1.Item("Pricelist_Change_Each_Sales_Row")))
        Catch ex As Exception
        End Try


        Try
            CREDIT_LIMIT = Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1.Item("CREDIT_LIMIT")))
        Catch ex As Exception
        End Try

        Try
            ALERT_PURCHASERATE_LESS_SALESRATE = Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1.Item("ALERT_PURCHASERATE_LESS_SALESRATE")))
        Catch ex As Exception
        End Try
        Try
            PRICELIST_COUNT = Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1.Item("PRICELIST_COUNT")))
        Catch ex As Exception
        End Try

        Try
            ALLOW_UNHOLD_TO_ALL_USER = Val(MAINFORM.GENERAL_OPTIONS_1.Item("ALLOW_UNHOLD_TO_ALL_USER"))
        Catch ex As Exception
        End Try
        Try
            NO_NEED_SALES_CASHRECEIPT = Val(MAINFORM.GENERAL_OPTIONS_1.Item("NO_NEED_SALES_CASHRECEIPT"))
        Catch ex As Exception
        End Try
        Try
            NOT_ALLOW_RATE_TYPE_WHOLESALE_RETAILSALE_PRICE_ONLY = Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1.Item("NOT_ALLOW_RATE_TYPE_WHOLESALE_RETAILSALE_PRICE_ONLY")))
        Catch ex As Exception
        End Try
        Try
            CREDIT_NOT_ALLOW_CASHRECEIPT = Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1.Item("CREDIT_NOT_ALLOW_CASHRECEIPT")))
        Catch ex As Exception
        End Try
        Try
            ' Only users other than ADMIN can have the search button disabled. Either option set
            ' to 1 disables it.
            If MAINFORM.Username.Caption <> "ADMIN" Then
                If MAINFORM.GENERAL_OPTIONS_1.Item("DISABLE_SEARCH_EXCEPT_ADMIN") = 1 Then C_H_Search.Enabled = False
                If CStr(MAINFORM.GENERAL_OPTIONS_1.Item("SET_ENABLE_QTY_ONLY_CASHIER")) = "1" Then
                End If
                If CStr(MAINFORM.GENERAL_OPTIONS_1.Item("SET_DISABLE_SEARCH_ONLY_CASHIER")) = "1" Then C_H_Search.Enabled = False
            End If
        Catch ex As Exception
        End Try
        Try
            WRSFORMAT = Val(MAINFORM.GENERAL_OPTIONS_1.Item("PRICELIST_RWS_FORMAT"))
        Catch ex As Exception
        End Try
        Try
            If Val(MAINFORM.GENERAL_OPTIONS_1.Item("HIDE_POINTSDETAILS")) = 1 Then
            End If
        Catch ex As Exception
        End Try


        ' Every column is hidden first, so only fields listed in GridAdjustment for this sales
        ' type can reappear, and with the visibility stored there.
        For I As Integer = 0 To PGrid.ColumnCount - 1
            PGrid.Columns(I).Visible = False
        Next

        Description_Table = New DataTable
        ' Fill mode makes each stored Width act as a proportional FillWeight rather than pixels.
        ' For example, weights 100 and 300 split the grid 1:3.
        PGrid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        ' Rows come back in Display_At order. The ISNULL default of 'True' shows fields saved
        ' without a visibility value.
        Description_Table = Get_Datatable("Select Field,Width,ISNull(Visiblity,'True') As Visiblity,LabelName,Display_At From GridAdjustment Where GridName='SM_" & Salestype.Text & "' Order By Display_At")
        For I As Integer = 0 To Description_Table.Rows.Count - 1
            ' Each row has its own Try, so a stored field name with no matching column is skipped
            ' without affecting the rest.
            Try
                PGrid.Columns.Item(Description_Table.Rows(I).Item(0)).Visible = Description_Table.Rows(I).Item(2)
                PGrid.Columns.Item(Description_Table.Rows(I).Item(0)).HeaderText = Description_Table.Rows(I).Item(3)
                PGrid.Columns.Item(Description_Table.Rows(I).Item(0)).DisplayIndex = Val(Description_Table.Rows(I).Item(4))
                PGrid.Columns.Item(Description_Table.Rows(I).Item(0)).SortMode = DataGridViewColumnSortMode.NotSortable

                ' Hidden columns keep their previous FillWeight.
                If PGrid.Columns.Item(Description_Table.Rows(I).Item(0)).Visible = True Then
                    PGrid.Columns.Item(Description_Table.Rows(I).Item(0)).FillWeight = Val(Description_Table.Rows(I).Item(1))
                End If
            Catch ex As Exception
            End Try

        Next

        ' The font is applied after the layout, so a GRIDBODYFONT setting overrides the grid's
        ' default cell font.
        SetFont()

    End Sub

    Public Sub SetFont()
        Try
            ' The option must be "family,size,style", for example "Arial,10,1", which gives Arial
            ' 10 Bold because FontStyle 1 is Bold.
            Dim FONTX() As String = MAINFORM.GENERAL_OPTIONS_1.Item("GRIDBODYFONT").ToString.Split(",")
            If FONTX.Length = 3 Then
                Dim X As String = FONTX(0)
                Dim Y As Single = Val(FONTX(1))
                Dim Z As FontStyle = Val(FONTX(2))

                BFont = New Font(X, Y, Z)
                PGrid.DefaultCellStyle.Font = BFont

                ' The NetAmount column is shown two points larger and bold, so 10 becomes 12.
                NetAmount.DefaultCellStyle.Font = New Font(BFont.FontFamily, Y + 2, FontStyle.Bold)

            Else
                ' With any other number of parts, or on an error, BFont is cleared and the grid
                ' keeps its current font.
                BFont = Nothing
            End If
        Catch ex As Exception
            BFont = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' The result is True only when both dialogs close with OK. The product picked in SEARCHDIALOG
    ''' (its SEARCHTXT Tag) is passed to MASTER_BATCH together with the scanned text, and the chosen
    ''' batch ID (its BATCHTXT Tag) is added to the grid. Cancelling either dialog returns False and
    ''' adds nothing.
    ''' </summary>
    Public Function PRODUCTSEARCH(ByVal BARCODE As String, ByVal INDEXFROM As String) As Boolean

        Using SearchCode As New SEARCHDIALOG
            SearchCode.Tag = "PRODUCT"
            SearchCode.AccessibleDescription = "STOPENTER"
            If SearchCode.ShowDialog() = Windows.Forms.DialogResult.OK Then

                Dim GETCODE As Integer = SearchCode.SEARCHTXT.Tag
                Using MASTER As New MASTER_BATCH
                    MASTER.Panel_Search_V = False
                    MASTER.AccessibleDescription = "NEW"
                    MASTER.GridName = "MASTERBATCH_SALES"
                    MASTER.Tag = GETCODE
                    MASTER.AccessibleName = SearchCode.SEARCHTXT.Text
                    MASTER.AccessibleDefaultActionDescription = BARCODE
                    If MASTER.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Grid_Row_BatchAdd_Only(MASTER.BATCHTXT.Tag, INDEXFROM)

                    Else
                        Return False
                    End If
                End Using

            Else
                Return False
            End If
        End Using
        Return True

    End Function

    Public Function BARCODESEARCH(ByVal BARCODEVALUE As String, ByVal Indexfrom As String) As Boolean

        ' Empty input returns the default False without any query or message.
        If BARCODEVALUE = "" Then
            Exit Function
        End If

        ' Quotes are doubled once here, and every branch below uses the escaped value.
        BARCODEVALUE = BARCODEVALUE.Replace("'", "''")

        ' The BARCODESEARCH option decides how the scanned text is matched. For the first branch
        ' its value is also used as the column name in the query.
        Dim BARCODE As String = MAINFORM.GENERAL_OPTIONS_1.Item("BARCODESEARCH")
        Dim ProductID, BatchID, Batchcount As Integer
        If BARCODE = "BARCODE" Or BARCODE = "SHORTNAME" Then

            ProductID = SingleInteger("SELECT ID FROM MASTER_PRODUCT WHERE " & BARCODE & "='" & BARCODEVALUE & "'", False)
            ' A product without batches shows "No Batch Found" and returns False. Otherwise
            ' BATCHSEARCH decides the result.
            Batchcount = SingleInteger("Select Count(*) From Master_BatchList Where Product='" & ProductID & "'", False)
            If Batchcount = 0 Then
                MsgBox("No Batch Found")
            Else
                BARCODESEARCH = BATCHSEARCH("SELECT", ProductID, Indexfrom)
            End If

        ElseIf BARCODE = "BATCH/PRODUCT" Then
            ' A batch matches if its ID appears in the barcode table, or if its batch number or
            ' alternate barcode equals the text. Only that second match requires StopSales to be
            ' unset.
            BatchID = SingleInteger("SELECT ID FROM MASTER_BATCHLIST WHERE " & _
                                    " ID In (Select BatchID from Master_Batchlist_Barcode Where Barcode='" & BARCODEVALUE & "') Or ( (BATCHNO='" & BARCODEVALUE & "' or Alternatebarcode='" & BARCODEVALUE & "') AND ISNULL(StopSales,0)=0)", False)
            ' The count confirms that the returned ID exists before BATCHIDSEARCH is called.
            ' Otherwise the user sees "No Batch Found" and gets False.
            Batchcount = SingleInteger("Select Count(*) From Master_BatchList Where ID='" & BatchID & "'", False)
            If Batchcount = 0 Then
                MsgBox("No Batch Found")
            Else
                BARCODESEARCH = BATCHIDSEARCH("SELECT", BatchID, Indexfrom)
            End If
        ElseIf BARCODE = "BATCH" Then
            BatchID = SingleInteger("SELECT ID FROM MASTER_BATCHLIST WHERE " & _
                               " (BATCHNO='" & BARCODEVALUE & "' or Alternatebarcode='" & BARCODEVALUE & "') AND ISNULL(StopSales,0)=0", False)

            ' In BATCH mode a miss returns False with no message. A hit adds the batch directly,
            ' without BATCHSEARCH or BATCHIDSEARCH.
            If BatchID = 0 Then
                BARCODESEARCH = False
            Else
                Grid_Row_BatchAdd_Only(BatchID, Indexfrom)
                BARCODESEARCH = True

            End If
        Else
            ' Any other option value returns False without searching.
            BARCODESEARCH = False
        End If

    End Function

End Class
