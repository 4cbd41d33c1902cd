' Finds existing sales-grid rows by batch or product, lets the user pick a batch, and recalculates
' one grid row's amounts. BATCHEXIST and PRODUCTEXIST scan PGrid to either add a new quantity onto
' a matching row or return that row's index. BATCHSEARCH (via the MASTER_BATCH dialog) and
' BATCHIDSEARCH (from a known batch ID) each check that the batch exists, its expiry and its stock
' before Grid_Row_BatchAdd_Only puts it in the grid. NEGATIVESTOCK and RowSummations apply their
' stock rules only for a new sales document, read from the form's TABLE and MODE and from
' MAINFORM.GENERAL_OPTIONS_1.
Imports DevExpress.Utils
Imports CarlosAg.ExcelXmlWriter
Imports System.Runtime.InteropServices
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class Sales_Supermarket
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' TYPE picks the behaviour: "Qty" and "FQty" return QTY plus the matching row's quantity or
    ''' free quantity, "ExistQty" returns the matching row index, and any other TYPE returns QTY
    ''' unchanged.
    ''' </summary>
    Function BATCHEXIST(ByVal BatchNo As Integer, ByVal QTY As Double, ByVal TYPE As String) As Double
        Dim Exist As Boolean = False
        If TYPE = "Qty" Then
            '  For Addition of Qty
            BATCHEXIST = QTY
            ' Only rows whose Tag is 1 and whose BatchNo cell Tag holds a value can match, and the
            ' first match wins; a row that throws is skipped.
            For I As Integer = 0 To PGrid.Rows.Count - 1
                Try
                    If Val(PGrid.Rows(I).Tag) = 1 Then
                        ' The GoTo jumps straight to Next, so a row with no batch is passed over.
                        If IsDBNull(PGrid.Rows(I).Cells("BatchNo").Tag) = True Then GoTo J2
                        If Val(PGrid.Rows(I).Cells("BatchNo").Tag) = BatchNo Then
                            ' Example: QTY 2 with a row already holding quantity 3 of this batch
                            ' gives 5; with no match, QTY 2 comes back.
                            BATCHEXIST = QTY + Val(PGrid.Rows(I).Cells("Quantity").Value)
                            Exist = True
                            Exit For
                        End If
                    End If
                Catch ex As Exception
                End Try
J2:         Next
            If Exist = True Then
                Exit Function
            End If
        ElseIf TYPE = "FQty" Then '................Check Batch Exist and For Addition of Qty
            BATCHEXIST = QTY
            ' Free quantities are only merged while the FreeProduct column is visible; otherwise
            ' QTY comes back as passed in. As for "Qty", only rows tagged 1 with a batch are matched.
            If FreeProduct.Visible = True Then
                For I As Integer = 0 To PGrid.Rows.Count - 1
                    If Val(PGrid.Rows(I).Tag) = 1 AndAlso Not IsDBNull(PGrid.Rows(I).Cells("BatchNo").Tag) AndAlso Val(PGrid.Rows(I).Cells("BatchNo").Tag) = BatchNo Then
                        BATCHEXIST = QTY + Val(PGrid.Rows(I).Cells("FreeProductQty").Value)
                        Exist = True
                        Exit For
                    End If
                Next
                If Exist = True Then
                    Exit Function
                End If
            End If
        ElseIf TYPE = "ExistQty" Then
            'For Return Index Row
            BATCHEXIST = QTY
            For I As Integer = 0 To PGrid.Rows.Count - 1
                Try
                    If Val(PGrid.Rows(I).Tag) = 1 Then
                        If IsDBNull(PGrid.Rows(I).Cells("BatchNo").Tag) = True Then GoTo J3
                        If Val(PGrid.Rows(I).Cells("BatchNo").Tag) = BatchNo Then
                            ' The row index is returned as a Double, so callers compare it as a
                            ' number.
                            Return I
                        End If
                    End If
                Catch ex As Exception
                End Try
J3:         Next
            ' 10001 is the not-found value, so a grid with 10001 or more rows cannot be told apart
            ' from no match.
            Return 10001
        End If
        Return QTY
    End Function
    ''' <summary>
    ''' Works like BATCHEXIST but matches on the Product cell Tag alone, with no row Tag test and no
    ''' per-row error handling. ExistQty also returns 10001 when nothing matches.
    ''' </summary>
    Function PRODUCTEXIST(ByVal ProductID As Integer, ByVal QTY As Double, ByVal TYPE As String) As Double
        Dim Exist As Boolean = False
        If TYPE = "Qty" Then
            '  For Addition of Qty
            PRODUCTEXIST = QTY
            For I As Integer = 0 To PGrid.Rows.Count - 1
                If Val(PGrid.Rows(I).Cells("Product").Tag) = ProductID Then
                    PRODUCTEXIST = QTY + Val(PGrid.Rows(I).Cells("Quantity").Value)
                    Exist = True
                    Exit For
                End If
            Next
            If Exist = True Then
                Exit Function
            End If
        ElseIf TYPE = "FQty" Then '................Check Batch Exist and Fquantity
            PRODUCTEXIST = QTY
            If FreeProduct.Visible = True Then
                For I As Integer = 0 To PGrid.Rows.Count - 1
                    If Val(PGrid.Rows(I).Cells("Product").Tag) = ProductID Then
                        PRODUCTEXIST = QTY + Val(PGrid.Rows(I).Cells("FreeProductQty").Value)
                        Exist = True
                        Exit For
                    End If
                Next
                If Exist = True Then
                    Exit Function
                End If
            End If
        ElseIf TYPE = "ExistQty" Then
            'FOR CHECKING PRODUCT EXIST FOR INSERTING QTY
            PRODUCTEXIST = QTY
            For I As Integer = 0 To PGrid.Rows.Count - 1
                If Val(PGrid.Rows(I).Cells("Product").Tag) = ProductID Then
                    Return I
                End If
            Next
            Return 10001
        End If
        Return QTY
    End Function
    ''' <summary>
    ''' Returns False when the batch ID is not in Master_BatchList, when its expiry or stock check
    ''' fails, or when any error is raised. Only when every check passes is the batch row added and
    ''' focus moved to TBatchNo.
    ''' </summary>
    Function BATCHIDSEARCH(ByVal AccessDesc As String, ByVal BatchID As Integer, ByVal Indexfrom As String) As Boolean
        Dim exist As Integer
        Try
            Try
                exist = SingleInteger("Select Count(*) From Master_BatchList Where ID='" & BatchID & "'", False)

                If exist = 0 Then
                    Return False
                End If
                If MAINFORM.GENERAL_OPTIONS_1("EXPIRYPRODUCT") = "NOT ALLOW" Then

                    ' The date is written as yyyy-MM-dd, and the batch counts as expired only when
                    ' its ExpiryDate is before that date.
                    exist = SingleInteger("Select Count(*) From Master_BatchList Where ID='" & BatchID & "' and ExpiryDate<'" & Format(DateValue, "yyyy-MM-dd") & "'", False)
                    If exist = 1 Then
                        MsgBox("Expiry stock not allowed")
                        Return False
                    End If
                End If
                ' Exit Function here returns the default False, so no row is added.
                If NEGATIVESTOCK("Master_BatchList", BatchID) = False Then Exit Function
                Grid_Row_BatchAdd_Only(BatchID, Indexfrom)
                TBatchNo.Focus()
                Return True
            Catch ex As Exception
                BATCHIDSEARCH = False
            End Try
        Finally

        End Try
    End Function
    Function BATCHSEARCH(ByVal AccessDesc As String, ByVal ProductID As Integer, ByVal Indexfrom As String) As Boolean
        ' The Using block disposes the dialog on every return path, including the early ones
        ' before it is shown.
        Using FRM As New MASTER_BATCH
        FRM.Panel_Search_V = False
        FRM.AccessibleDescription = AccessDesc
        FRM.GridName = "MASTERBATCH_SALES"
        FRM.Tag = ProductID
        FRM.AccessibleName = SingleString("SELECT NAME FROM MASTER_PRODUCT WHERE ID='" & ProductID & "'")
        Dim exist As Integer
        ' A product with no batches returns False without opening the dialog.
        exist = SingleInteger("Select Count(*) From Master_BatchList Where Product='" & ProductID & "'", False)
        If exist = 0 Then
            Return False
        End If
        Try
            If FRM.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' The dialog's BATCHTXT.Tag holds the chosen batch ID, and every later check and
                ' the row add use it.
                exist = SingleInteger("Select Count(*) From Master_BatchList Where ID='" & FRM.BATCHTXT.Tag & "'", False)
                If exist = 0 Then
                    Return False
                End If
                If MAINFORM.GENERAL_OPTIONS_1("EXPIRYPRODUCT") = "NOT ALLOW" Then
                    exist = SingleInteger("Select Count(*) From Master_BatchList Where ID='" & FRM.BATCHTXT.Tag & "' and ExpiryDate<'" & Format(DateValue, "yyyy-MM-dd") & "'", False)
                    If exist = 1 Then
                        MsgBox("Expiry stock not allowed")
                        Return False
                    End If
                End If
                If NEGATIVESTOCK("Master_BatchList", FRM.BATCHTXT.Tag) = False Then Exit Function
                Grid_Row_BatchAdd_Only(FRM.BATCHTXT.Tag, Indexfrom)
                ' Indexfrom decides where focus goes back to: the grid for "Grid", the batch
                ' textbox for "Textbox", and otherwise focus is not moved.
                If Indexfrom = "Grid" Then
                    PGrid.Focus()
                ElseIf Indexfrom = "Textbox" Then
                    TBatchNo.Focus()
                End If
                Return True
            End If
            Return False
        Catch ex As Exception
            Return False
        End Try
        End Using
    End Function
    ''' <summary>
    ''' The check runs only when the form's TABLE is sales and MODE is NEW; the TABLEs parameter
    ''' only names the table the Quantity is read from. In every other case the result is True.
    ''' </summary>
    Function NEGATIVESTOCK(ByVal TABLEs As String, ByVal STOCKID As Integer, Optional ByVal qty As Decimal = 0D) As Boolean
        Dim A As Decimal = 0
        If TABLE.ToLower = "sales" And MODE = "NEW" Then
            If MAINFORM.GENERAL_OPTIONS_1("NEGATIVESTOCK") = "NOT ALLOW" Then
                A = SingleDecimal("Select Quantity From " & TABLEs & " Where ID='" & STOCKID & "' ")
                ' Stock plus qty must reach 0.01. For example, stock 0 with qty 0 is refused, and
                ' stock 5 with qty -5 is refused too.
                If (A + qty) < 0.01 Then
                    MsgBox("Negative stock not allowed")
                    Return False
                End If
            End If
        End If
        Return True

    End Function
    ''' <summary>
    ''' Recalculates one row, RN: unit quantity, wholesale rate, discount, tax, net and per-unit
    ''' inclusive rate, free quantity, SP_Rate and the coupon value. Each stage catches its own
    ''' errors, so a failure in one stage leaves the cells it had already set and the next stage
    ''' still runs.
    ''' </summary>
    Sub RowSummations(ByVal RN As Integer, Optional ByVal Sender As String = "")
        Try
            If TABLE.ToLower = "sales" And MODE = "NEW" Then
                If MAINFORM.GENERAL_OPTIONS_1("NEGATIVESTOCK") = "NOT ALLOW" Then
                    Dim G As Boolean
                    ' In a new sales document with negative stock not allowed, a quantity above
                    ' BALANCEQTY is cut back to BALANCEQTY before any amounts are worked out.
                    G = Val(PGrid.Rows(RN).Cells("BALANCEQTY").Value) < Val(PGrid.Rows(RN).Cells("Quantity").Value)
                    If G = True Then
                        MsgBox("Negative stock not allowed")
                        PGrid.Rows(RN).Cells(Quantity.Name).Value = Val(PGrid.Rows(RN).Cells(BALANCEQTY.Name).Value)
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
        '==========================================================
        Dim DiscountAmount, TQty As Decimal
        Dim GrossAmount, GrossAmount1 As Decimal
        Dim TAXAmount, NetAmount As Decimal
        Dim Rate, Rate1 As Decimal
        Dim TaxRate As Decimal
        DiscountAmount = 0
        TQty = 0
        GrossAmount = 0
        NetAmount = 0
        TAXAmount = 0
        Rate = 0
        Rate1 = 0
        TaxRate = 0
        GrossAmount1 = 0
        Dim Count As Integer = 0
        Dim Count1 As Integer = 0
        '..............................Unit Quantity
        PGrid.Rows(RN).Cells("UnitQty").Value = Val(PGrid.Rows(RN).Cells(Quantity.Name).Value) * Val(PGrid.Rows(RN).Cells("UnitQty").Tag)
        '................For whole sale
        Dim WS_Check As Boolean = (Val(PGrid.Rows(RN).Cells(Quantity.Name).Tag) > 0 And Val(PGrid.Rows(RN).Cells("Quantity").Value) >= Val(PGrid.Rows(RN).Cells("Quantity").Tag)) And (ALLOW_WHOLE_SALE_QTY = 1)
        ' The Quantity cell Tag is the wholesale threshold. Example: with a threshold of 10, a
        ' quantity of 12 sets Count and a quantity of 5 sets Count1; a threshold of 0 or
        ' ALLOW_WHOLE_SALE_QTY other than 1 sets neither, and the rate is left alone.
        If WS_Check = True Then Count = 1
        WS_Check = (Val(PGrid.Rows(RN).Cells(Quantity.Name).Tag) > 0 And Val(PGrid.Rows(RN).Cells("Quantity").Value) < Val(PGrid.Rows(RN).Cells("Quantity").Tag)) And (ALLOW_WHOLE_SALE_QTY = 1)
        If WS_Check = True Then Count1 = 1
        Try
            If PGrid.Rows(RN).ErrorText <> "" Then
                Dim ERRORTEXT As String = PGrid.Rows(RN).ErrorText
                ' The row error is cleared only when its whole text is the SalesRate error and the
                ' rate is now nonzero; any other error stays.
                If "Error: " & PGrid.Columns("Salesrate").HeaderText & ";" = PGrid.Rows(RN).ErrorText Then
                    If Val(PGrid.Rows(RN).Cells("SalesRate").Value) <> 0 Then
                        PGrid.Rows(RN).Cells("SalesRate").ErrorText = ""
                        PGrid.Rows(RN).ErrorText = ""
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
        Dim SubTotal As Decimal = 0
        Try
            If Count = 1 Then '................For Purchase Wholesale Rate
                ' The SalesRate cell stores two rates: the ToolTipText holds the one used at or
                ' above the threshold, and the Tag holds the one used below it.
                PGrid.Rows(RN).Cells("SalesRate").Value = PGrid.Rows(RN).Cells("Salesrate").ToolTipText
            ElseIf Count1 = 1 Then '................For Purchase Wholesale Rate
                PGrid.Rows(RN).Cells("SalesRate").Value = PGrid.Rows(RN).Cells("Salesrate").Tag
            End If
            Rate = Val(PGrid.Rows(RN).Cells("SalesRate").Value)
            PGrid.Rows(RN).Cells("UnitQty").Value = Val(PGrid.Rows(RN).Cells("Quantity").Value) * Val(PGrid.Rows(RN).Cells("UnitQty").Tag)
            TQty = Val(PGrid.Rows(RN).Cells("UnitQty").Value)
            ' Rows tagged 1 are priced on UnitQty (quantity times the Tag factor), other rows on
            ' the raw quantity.
            If PGrid.Rows(RN).Tag = 1 Then
                Rate1 = Val(PGrid.Rows(RN).Cells("UnitQty").Value)
            Else
                Rate1 = Val(PGrid.Rows(RN).Cells("Quantity").Value)
            End If
            ' A zero quantity is treated as 1, so the row is priced at one unit of the rate.
            If Rate1 = 0 Then Rate1 = 1
            ' For weighed items the multiplier is scaled by the weight, so a weight of 0 makes the
            ' multiplier 0.
            If Val(PGrid.Rows(RN).Cells("Weightscale").Tag) = 1 Then
                Dim Weight As Decimal
                Weight = Val(PGrid.Rows(RN).Cells("weight").Value)
                Rate1 *= Weight
            End If
            GrossAmount1 = Rate1 * Rate
            DiscountAmount = Val(PGrid.Rows(RN).Cells("DiscountRate").Value)
            ' The discount is a percentage of the gross. Example: rate 50 and quantity 2 give
            ' gross 100, and a DiscountRate of 10 gives 10.
            DiscountAmount = (DiscountAmount / 100) * GrossAmount1
            DiscountAmount = Math.Round(DiscountAmount, 3)
            PGrid.Rows(RN).Cells("DiscountAmount").Value = DiscountAmount
            TaxRate = Val(PGrid.Rows(RN).Cells("TAXAmount").Tag)
            Dim TAXA As Decimal
            ' With a tax-inclusive rate, the tax is taken out of the discounted amount. Example:
            ' 118 at 18% gives 118 / 1.18 = 100 taxable and 18 tax.
            If Val(PGrid.Rows(RN).Cells("Inclrate").Tag) = 1 Then
                TAXA = GrossAmount1 - DiscountAmount
                GrossAmount = TAXA / (TaxRate * 0.01 + 1)
                PGrid.Rows(RN).Cells("TAXAmount").Value = Math.Round(TAXA - GrossAmount, 2)
            Else
                ' With an exclusive rate, tax is added on top. Example: 100 gross less 10 discount
                ' gives 90, 5% tax is 4.5, and the total is 94.5.
                GrossAmount = GrossAmount1 - DiscountAmount
                PGrid.Rows(RN).Cells("TAXAmount").Value = Val(PGrid.Rows(RN).Cells("TAXAmount").Tag) / 100 * GrossAmount
                TAXAmount = PGrid.Rows(RN).Cells("TAXAmount").Value
                TAXA = GrossAmount + TAXAmount
            End If
            ' GROSS.Value keeps the pre-discount amount and GROSS.Tag keeps the taxable amount
            ' after discount, with tax removed for inclusive rates.
            PGrid.Rows(RN).Cells("GROSS").Value = GrossAmount1
            PGrid.Rows(RN).Cells("GROSS").Tag = GrossAmount
            PGrid.Rows(RN).Cells("NetAmount").Value = Math.Round(TAXA, 2)
            ' Inclrate.Value becomes the tax-inclusive price per unit. Example: 94.5 over 2 units
            ' gives 47.25, and a zero multiplier gives 0.
            If Rate1 <> 0 Then PGrid.Rows(RN).Cells("Inclrate").Value = TAXA / Rate1 Else PGrid.Rows(RN).Cells("Inclrate").Value = 0
        Catch ex As Exception
        Finally
        End Try


        '.....................
        Dim Name As String = ""
        Try
            Name = PGrid.Rows(RN).Cells(Unit.Name).Value.ToString.ToLower
        Catch ex As Exception
            Name = ""
        End Try
        Try
            ' For piece units the free quantity is rounded with Math.Round's default
            ' round-half-to-even. Example: a Tag of 0.5 times 3 gives 1.5, which rounds to 2,
            ' while 2.5 rounds to 2.
            If (Name = "pcs" Or Name = "pc" Or Name = "ps" Or Name = "no" Or Name = "nos") Then
                PGrid.Rows(RN).Cells("FreeProductQty").Value = Math.Round(Val(PGrid.Rows(RN).Cells("FreeProductQty").Tag) * Val(PGrid.Rows(RN).Cells("Quantity").Value), 0)
            Else
                PGrid.Rows(RN).Cells("FreeProductQty").Value = Val(PGrid.Rows(RN).Cells("FreeProductQty").Tag) * Val(PGrid.Rows(RN).Cells("Quantity").Value)
            End If
        Catch ex As Exception
        End Try
        Try
            LoadPoints()
        Catch ex As Exception
        End Try
        Try
            ' SP_Rate is worked out as its per-unit Tag times the raw quantity.
            PGrid.Rows(RN).Cells(SP_Rate.Name).Value = Val(PGrid.Rows(RN).Cells(SP_Rate.Name).Tag) * Val(PGrid.Rows(RN).Cells("Quantity").Value)
        Catch ex As Exception
        End Try
        '................Coupen Value
        If TAccount.Text.ToLower = "coupensales" Then
            ' For a coupon sale, the coupon covers whatever the invoice value exceeds the cash by,
            ' and is 0 otherwise.
            If Val(LInvoicevalue.Text) > Val(LCash.Text) Then
                LCoupenValue.Text = Val(LInvoicevalue.Text) - Val(LCash.Text)
            Else
                LCoupenValue.Text = 0
            End If
        End If
    End Sub
End Class
