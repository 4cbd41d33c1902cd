' Loads a product's price-list rows from Master_Pricelist into the DGV grid, works out either sale
' rates from percentages or percentages from sale rates, tops the grid up with placeholder unit
' rows, deletes stored rows on the Delete key and saves the grid's column layout. LoadUnit fills
' every row and calls MrginList for each, then DEFAULT_UNIT_SET(0) appends default rows after the
' loaded ones. Cell and row Tags carry database IDs and the product's tax rate, which the delete
' handler and MrginList read back. MrginList's mode depends on PRODUCT_RATE_CALCULATION, and
' BatchChk being checked stops it from writing anything.
Imports DevExpress.Export

Partial Public Class frm_Product_info
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Queries every price-list row of the product, ordered by TYPE, with ISNULL turning missing
    ''' numbers into 0 and BasicRate falling back to PurchaseRate, then copies each column into the
    ''' grid row with the same index.
    ''' </summary>
    Sub LoadUnit(ByVal ProductName As Integer)
        'Load Product Unit
        Dim DT As New DataTable
        DT = Get_Datatable("Select Id,type,(Select Name From Master_Unit Where ID=UP.Unit ) As UnitName,Unit,isnull((Select Name From Master_Unit Where ID=UP.UnderUnit ),0) As UnderUnitName,isnull(UnderUnit,0) as UnderUnit,iSnULL(Qty,0) AS Qty,iSnULL(PurchaseRate,0) AS PurchaseRate,iSnULL(MarginRate,0) as MarginRate,iSnULL(MarginAmount,0) aS MarginAmount ,iSnULL(DiscountRate,0) AS DiscountRate,iSnULL(DiscountAmount,0) AS DiscountAmount,iSnULL(Salesrate,0) as Salesrate,iSnULL(SalesRate1,0) AS SalesRate1,iSnULL(SalesRate2,0) AS SalesRate2,iSnULL(SalesRate3,0) as SalesRate3,iSnULL(MRPRate,0) aS MRPRate,FreeProduct,(Select Name From Master_Product Where ID=UP.FreeProduct ) As FreeProductName,FreeProductQty,isnull(Comments,'') as comments,ISNULL(SPLINCLRATE,0) AS SPLINCLRATE,(Select TaxRate from Master_Account Where ID=(Select Tax from Master_Product Where ID=UP.Productname)) as TaxRate,IsNull(BasicRate,PurchaseRate) as BasicRate,IsNull(PurDiscount,0) as PurDiscount,IsNull(S,'0') as S,IsNull(S1,'0') as S1,IsNull(S2,'0') as S2,IsNull(S3,'0') as S3 From Master_Pricelist UP Where  ProductName='" & ProductName & "'  Order By TYPE ")
        ' Clearing first keeps grid row i in step with table row i, and lets DEFAULT_UNIT_SET
        ' append only after the loaded rows.
        DGV.Rows.Clear()
        For i As Integer = 0 To DT.Rows.Count - 1
            DGV.Rows.Add()
            ' The row Tag holds the Master_Pricelist ID. DGV_KeyDown deletes only rows whose Tag
            ' is non-zero, so rows added later by DEFAULT_UNIT_SET are left alone.
            DGV.Rows(i).Tag = DT.Rows(i).Item("ID")
            DGV.Rows(i).Cells("UNITTYPE").Value = DT.Rows(i).Item("TYPE")
            ' Unit cells keep the unit ID in Tag and the display name in Value. UNDERUNIT uses 0
            ' for both when no under unit is set.
            DGV.Rows(i).Cells("UNIT").Tag = DT.Rows(i).Item("UNIT")
            DGV.Rows(i).Cells("UNIT").Value = DT.Rows(i).Item("UNITNAME")
            DGV.Rows(i).Cells("UNDERUNIT").Tag = DT.Rows(i).Item("UNDERUNIT")
            DGV.Rows(i).Cells("UNDERUNIT").Value = DT.Rows(i).Item("UNDERUNITNAME")
            DGV.Rows(i).Cells("QTY").Value = Val(DT.Rows(i).Item("QTY"))
            DGV.Rows(i).Cells("PURCHASERATE").Value = Val(DT.Rows(i).Item("PURCHASERATE"))
            DGV.Rows(i).Cells("MARGINRATE").Value = Val(DT.Rows(i).Item("MARGINRATE"))
            DGV.Rows(i).Cells("MARGINAMOUNT").Value = Val(DT.Rows(i).Item("MARGINAMOUNT"))
            DGV.Rows(i).Cells("DISCOUNTRATE").Value = Val(DT.Rows(i).Item("DISCOUNTRATE"))
            DGV.Rows(i).Cells("DISCOUNTAMOUNT").Value = Val(DT.Rows(i).Item("DISCOUNTAMOUNT"))
            DGV.Rows(i).Cells("SALESRATE").Value = Val(DT.Rows(i).Item("SALESRATE"))
            DGV.Rows(i).Cells("SALESRATE1").Value = Val(DT.Rows(i).Item("SALESRATE1"))
            DGV.Rows(i).Cells("SALESRATE2").Value = Val(DT.Rows(i).Item("SALESRATE2"))
            DGV.Rows(i).Cells("SALESRATE3").Value = Val(DT.Rows(i).Item("SALESRATE3"))
            ' S to S3 are the stored markup percentages for the four sale rates. The query
            ' defaults them to '0'.
            DGV.Rows(i).Cells(SRatePer.Name).Value = Val(DT.Rows(i).Item("S"))
            DGV.Rows(i).Cells(SRate1Per.Name).Value = Val(DT.Rows(i).Item("S1"))
            DGV.Rows(i).Cells(SRate2Per.Name).Value = Val(DT.Rows(i).Item("S2"))
            DGV.Rows(i).Cells(SRate3Per.Name).Value = Val(DT.Rows(i).Item("S3"))
            DGV.Rows(i).Cells("MRPRATE").Value = Val(DT.Rows(i).Item("MRPRATE"))
            DGV.Rows(i).Cells("COMMENTS").Value = DT.Rows(i).Item("COMMENTS")
            DGV.Rows(i).Cells("FREEPRODUCT").Value = DT.Rows(i).Item("FREEPRODUCTNAME")
            DGV.Rows(i).Cells("FREEPRODUCT").Tag = DT.Rows(i).Item("FREEPRODUCT")
            DGV.Rows(i).Cells("FREEPRODUCTQTY").Value = DT.Rows(i).Item("FREEPRODUCTQTY")
            DGV.Rows(i).Cells(SPINCLRATE.Name).Value = Val(DT.Rows(i).Item("SPLINCLRATE"))
            DGV.Rows(i).Cells(PurDiscount.Name).Value = Val(DT.Rows(i).Item(PurDiscount.Name))
            ' Covers the case where both BasicRate and PurchaseRate are null, which the query's
            ' fallback cannot fill.
            DGV.Rows(i).Cells(BasicRate.Name).Value = If(IsDBNull(DT.Rows(i).Item(BasicRate.Name)), 0.0, Val(DT.Rows(i).Item(BasicRate.Name)))
            Try
                ' The tax rate of the product's tax account is stashed in the SPINCLRATE Tag.
                ' MrginList uses it to build a tax-inclusive rate when SPINCLRATE is zero. If this
                ' fails, the Tag stays unset and later reads as 0.
                DGV.Rows(i).Cells(SPINCLRATE.Name).Tag = Val(DT.Rows(i).Item("TaxRate"))
            Catch ex As Exception

            End Try

            ' Runs only after every cell of the row is filled, because MrginList reads
            ' PURCHASERATE, SPINCLRATE, its Tag and the sale rate or percentage cells.
            MrginList(i)
        Next
        DEFAULT_UNIT_SET(0)
    End Sub

    ''' <summary>
    ''' In BY PERCENT mode it recomputes the four sale rates from SPINCLRATE and the percentage
    ''' cells, but only for row 0. Otherwise it runs for every row, but writes the percentages and
    ''' MarginTxt only for row 0. Exceptions are swallowed in both modes.
    ''' </summary>
    Public Sub MrginList(ByVal i As Integer)

        If PRODUCT_RATE_CALCULATION = "BY PERCENT" Then
            Try
                ' These start as the string "0" and keep that value when no rate can be computed.
                Dim RATE_PER As String = 0
                Dim RATE_PER1 As String = 0
                Dim RATE_PER2 As String = 0
                Dim RATE_PER3 As String = 0

                If i = 0 Then
                    Try
                        'DEFAULT_MRP
                        Dim RATE As Decimal = Val(Me.DGV.Rows(i).Cells(SPINCLRATE.Name).Value)
                        'DEFAULT_NETC
                        Dim NETC As Decimal = Val(Me.DGV.Rows(i).Cells("PURCHASERATE").Value)
                        ' Exit Try jumps past the writes below, so the sale rate cells keep their
                        ' loaded values.
                        If BatchChk.CheckState = CheckState.Checked Then
                            Exit Try
                        End If
                        ' When both rates are zero the four results stay "0", and the lines below
                        ' then write 0 into every sale rate.
                        If RATE <> 0 Or NETC <> 0 Then
                            If RATE = 0 Then
                                Dim DefaultVattax As Decimal = Val(Me.DGV.Rows(i).Cells(SPINCLRATE.Name).Tag)
                                ' Example: NETC 100 and tax 5 give RATE 100 + 5 = 105, which is
                                ' also written back into SPINCLRATE.
                                RATE = NETC + ((DefaultVattax / 100) * NETC)
                                Me.DGV.Rows(i).Cells(SPINCLRATE.Name).Value = RATE
                            End If
                            Dim Rate_Pct0 As Decimal = Val((Me.DGV.Rows(i).Cells(SRatePer.Name).Value))
                            Dim Rate_Pct1 As Decimal = Val((Me.DGV.Rows(i).Cells(SRate1Per.Name).Value))
                            Dim Rate_Pct2 As Decimal = Val((Me.DGV.Rows(i).Cells(SRate2Per.Name).Value))
                            Dim Rate_Pct3 As Decimal = Val((Me.DGV.Rows(i).Cells(SRate3Per.Name).Value))

                            ' Example: RATE 105 with 10 percent gives 105 + 10.5 = 115.5. The
                            ' result is held as a string and turned back into a number with Val
                            ' before rounding to two places.
                            RATE_PER = RATE + (RATE * Rate_Pct0) * 0.01
                            RATE_PER1 = RATE + (RATE * Rate_Pct1) * 0.01
                            RATE_PER2 = RATE + (RATE * Rate_Pct2) * 0.01
                            RATE_PER3 = RATE + (RATE * Rate_Pct3) * 0.01
                        End If

                        Me.DGV.Rows(i).Cells(SALESRATE.Name).Value = Math.Round(Val(RATE_PER), 2)
                        Me.DGV.Rows(i).Cells(SALESRATE1.Name).Value = Math.Round(Val(RATE_PER1), 2)
                        Me.DGV.Rows(i).Cells(SALESRATE2.Name).Value = Math.Round(Val(RATE_PER2), 2)
                        Me.DGV.Rows(i).Cells(SALESRATE3.Name).Value = Math.Round(Val(RATE_PER3), 2)
                    Catch ex As Exception

                    End Try

                End If

            Catch ex As Exception

            End Try
        Else


            ' The reverse mode works out each sale rate's percentage above the tax-inclusive base
            ' rate.
            Try
                Dim RATE_PER As String = 0
                Dim RATE_PER1 As String = 0
                Dim RATE_PER2 As String = 0
                Dim RATE_PER3 As String = 0

                'DEFAULT_MRP
                Dim DefaultSaleRate As Decimal = Val(Me.DGV.Rows(i).Cells(SPINCLRATE.Name).Value)
                'DEFAULT_NETC
                Dim DefaultPurRate As Decimal = Val(Me.DGV.Rows(i).Cells("PURCHASERATE").Value)
                If BatchChk.CheckState = CheckState.Checked Then

                Else
                    ' With both rates zero the percentages stay "0", which also avoids dividing by
                    ' a zero base.
                    If DefaultSaleRate <> 0 Or DefaultPurRate <> 0 Then
                        If DefaultSaleRate = 0 Then
                            Dim DefaultVattax As Decimal = Val(Me.DGV.Rows(i).Cells(SPINCLRATE.Name).Tag)
                            DefaultSaleRate = DefaultPurRate + ((DefaultVattax / 100) * DefaultPurRate)
                            Me.DGV.Rows(i).Cells(SPINCLRATE.Name).Value = DefaultSaleRate
                        End If

                        ' Example: SALESRATE 115.5 over a base of 105 gives (10.5 / 105) * 100 =
                        ' 10. Math.Round with no digits keeps whole percentages only.
                        RATE_PER = Math.Round(((Val(Me.DGV.Rows(i).Cells("SALESRATE").Value) - DefaultSaleRate) / DefaultSaleRate) * 100)
                        RATE_PER1 = Math.Round(((Val(Me.DGV.Rows(i).Cells("SALESRATE1").Value) - DefaultSaleRate) / DefaultSaleRate) * 100)
                        RATE_PER2 = Math.Round(((Val(Me.DGV.Rows(i).Cells("SALESRATE2").Value) - DefaultSaleRate) / DefaultSaleRate) * 100)
                        RATE_PER3 = Math.Round(((Val(Me.DGV.Rows(i).Cells("SALESRATE3").Value) - DefaultSaleRate) / DefaultSaleRate) * 100)
                    End If

                    ' Only the first row's percentages are stored in the grid and shown in
                    ' MarginTxt.
                    If i = 0 Then
                        ' Zero or negative becomes "00.00", and a single-character value is
                        ' zero-padded. Example: -3 becomes "00.00", 7 becomes "07", and 12 is
                        ' unchanged.
                        If RATE_PER <= 0 Then RATE_PER = "00.00" Else If Len(CStr(Val(RATE_PER))) = 1 Then RATE_PER = "0" & RATE_PER
                        If RATE_PER1 <= 0 Then RATE_PER1 = "00.00" Else If Len(CStr(Val(RATE_PER1))) = 1 Then RATE_PER1 = "0" & RATE_PER1
                        If RATE_PER2 <= 0 Then RATE_PER2 = "00.00" Else If Len(CStr(Val(RATE_PER2))) = 1 Then RATE_PER2 = "0" & RATE_PER2
                        If RATE_PER3 <= 0 Then RATE_PER3 = "00.00" Else If Len(CStr(Val(RATE_PER3))) = 1 Then RATE_PER3 = "0" & RATE_PER3
                        Me.DGV.Rows(i).Cells(SRatePer.Name).Value = Math.Round(Val(RATE_PER), 2)
                        Me.DGV.Rows(i).Cells(SRate1Per.Name).Value = Math.Round(Val(RATE_PER1), 2)
                        Me.DGV.Rows(i).Cells(SRate2Per.Name).Value = Math.Round(Val(RATE_PER2), 2)
                        Me.DGV.Rows(i).Cells(SRate3Per.Name).Value = Math.Round(Val(RATE_PER3), 2)
                        ' Example: the text "07+12+00.00+15" uses the padded strings, while the
                        ' cells above hold the plain numbers.
                        MarginTxt.Text = RATE_PER & "+" & RATE_PER1 & "+" & RATE_PER2 & "+" & RATE_PER3

                    End If

                End If

            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Appends placeholder rows from the current row count up to the number of units, capped at 5,
    ''' so nothing is added once the grid already has that many rows.
    ''' </summary>
    Sub DEFAULT_UNIT_SET(ByVal PL_ELEMENT As Integer, Optional ByVal NEWITEM As Boolean = False)
        'Default Unit Set

        Dim UNITCOUNT As Integer = SingleInteger("Select Top(5) Count(*) From Master_Unit", False)
        ' With no units, the warning shows only for PL_ELEMENT 0. For other values the loop below
        ' has no range, so no rows are added.
        If UNITCOUNT = 0 And PL_ELEMENT = 0 Then MsgBox("PLEASE CREATE ATLEAST ONE UNIT") : Exit Sub

        If UNITCOUNT >= 5 Then UNITCOUNT = 5

        ' Example: 3 loaded rows and 7 units give a cap of 5, so rows 3 and 4 are added as UNIT3
        ' and UNIT4.
        Dim BEGINROW As Integer = DGV.Rows.Count

        For i As Integer = BEGINROW To UNITCOUNT - 1

            DGV.Rows.Add()
            ' Index 0 is reached only when the grid was empty. That row becomes the BASE row with
            ' the default unit from the general options and a quantity of 1.
            If i = 0 Then
                DGV.Rows(i).Cells(0).Value = "BASE"
                DGV.Rows(i).Cells("UNIT").Tag = Val(MAINFORM.GENERAL_OPTIONS_1.Item("DEFAULT_UNIT"))
                DGV.Rows(i).Cells("UNIT").Value = SingleString("SELECT Name FROM Master_Unit WHERE ID=" & DGV.Rows(i).Cells("UNIT").Tag & "")
                DGV.Rows(i).Cells("qty").Value = 1
            Else
                ' Placeholder rows get unit Tag 0 and name NONE, and no row Tag.
                DGV.Rows(i).Cells(0).Value = "UNIT" & i
                DGV.Rows(i).Cells("UNIT").Tag = 0
                DGV.Rows(i).Cells("UNIT").Value = "NONE"
                DGV.Rows(i).Cells("qty").Value = 1
            End If

        Next
    End Sub

    Private Sub DGV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DGV.KeyDown
        ' Only rows carrying a stored price-list ID are confirmed and deleted. Unsaved rows ignore
        ' the key.
        If e.KeyCode = Keys.Delete Then
            'Delete Unit
            If Not Val(DGV.CurrentRow.Tag) = 0 Then
                Dim CDLG As MsgBoxResult
                CDLG = MsgBox("Confirm To Delete IT?", MsgBoxStyle.YesNo)
                If CDLG = MsgBoxResult.Yes Then
                    ' The database row is removed first, then the grid row at the current index.
                    Cmd_Execute("DELETE FROM Master_Pricelist WHERE ID='" & DGV.CurrentRow.Tag & "'")
                    DGV.Rows.RemoveAt(DGV.CurrentRow.Index)
                End If
            End If

        End If
    End Sub
    ''' <summary>
    ''' Stores each column's layout under the grid name MASTER_PRODUCT_UNIT. A column with no stored
    ''' entry is inserted with its width, header, visibility and display index. An existing entry
    ''' gets only its width updated.
    ''' </summary>
    Private Sub Grid_Save_Template_Click(sender As System.Object, e As System.EventArgs) Handles TemplateToolStripMenuItem.Click
        Dim Changed As Boolean = False
        For i As Integer = 0 To DGV.ColumnCount - 1
            If SingleInteger("Select Count(*) From GridAdjustment Where GridName='MASTER_PRODUCT_UNIT' And Field='" & Replace(DGV.Columns(i).Name, "'", "''") & "'", False) = 0 Then
                ' Single quotes in names and headers are doubled so they stay inside the SQL
                ' string literals. The first column sets Changed from its own result alone.
                Changed = Cmd_Execute("Insert Into GridAdjustment(GridName,Field,Width,LabelName,Visiblity,Display_at)Values('MASTER_PRODUCT_UNIT','" & Replace(DGV.Columns(i).Name, "'", "''") & "','" & DGV.Columns(i).Width & "','" & Replace(DGV.Columns(i).HeaderText, "'", "''") & "','" & DGV.Columns(i).Visible & "','" & DGV.Columns(i).DisplayIndex & "')") And (i = 0 OrElse Changed)
            Else
                ' Header text, visibility and display order already stored are left as they were.
                ' Only the width changes.
                Changed = Cmd_Execute("Update GridAdjustment Set Width='" & DGV.Columns(i).Width & "' Where Field='" & Replace(DGV.Columns(i).Name, "'", "''") & "' And GridName='MASTER_PRODUCT_UNIT'") And (i = 0 OrElse Changed)
            End If
        Next
        ' Changed is true only when every column's command succeeded.
        If Changed = True Then
            MsgBox("Template Saved")
        Else
            MsgBox("Try Again! Failed")
        End If
    End Sub


End Class
