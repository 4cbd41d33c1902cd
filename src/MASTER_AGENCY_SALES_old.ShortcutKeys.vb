Imports DevExpress.XtraCharts
Imports CarlosAg.ExcelXmlWriter
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing
Imports DevExpress.XtraSpreadsheet.Model
Imports System.IO.Ports
Imports QRCoder
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Partial Public Class MASTER_AGENCY_SALES_old
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Each key block below is tested independently, so one keystroke can run several actions.
    ''' Ctrl+U, for instance, calls Change_Company here and Loadinfo further down. The Ctrl checks
    ''' read the live keyboard state through My.Computer.Keyboard rather than e.Control.
    ''' </summary>
    Private Sub Master_Product_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.U And My.Computer.Keyboard.CtrlKeyDown Then
            Change_Company()
        End If

        If e.KeyCode = Keys.Enter Then

        End If
        ' Ctrl+J and Ctrl+K both go to HOLDCLICK_Click, told apart only by the "add" or "search"
        ' argument.
        If My.Computer.Keyboard.CtrlKeyDown Then
            If e.KeyCode = Keys.J Then
                HOLDCLICK_Click("add")
            ElseIf e.KeyCode = Keys.K Then
                HOLDCLICK_Click("search")
            End If
            If e.KeyCode = Keys.G Then
                Lship_Click(sender, e)
            End If
            If e.KeyCode = Keys.H Then
                BTNSearch_Click(sender, e, "")
            End If
            If e.KeyCode = Keys.I Then
                TaxType()
            End If
            If e.KeyCode = Keys.C Then
                btnincentives_Click(sender, e)
            End If
            If e.KeyCode = Keys.B Then
                LCard_Click(sender, e)
            End If
        End If

        ' Ctrl+Q shows the ten newest purchase lines for the product whose id sits in the current
        ' row's Product cell Tag. Each line shows the header date in CONVERT style 3, the unit
        ' rate as Netamount/Quantity, and the quantity.
        If My.Computer.Keyboard.CtrlKeyDown Then
            If e.KeyCode = Keys.Q Then
                Try

                    CGrid.Visible = True
                    ' Val turns the Tag into a number before it is placed inside the quoted
                    ' literal, so a missing Tag becomes 0.
                    CGrid.DataSource = Get_Datatable("SELECT Top(10) (SELECT Convert(NVarchar(20),Date,3) FROM Purchase_Header  WHERE SH.VNo =VNo ) AS Date,Convert(Decimal(15,2),Netamount/Quantity) as Rate,Convert(Decimal(15,2),Quantity) as Qty   FROM Purchase_body SH Where  product='" & Val(PGrid.CurrentRow.Cells(Product.Name).Tag) & "' order by (SELECT Date FROM Purchase_Header  WHERE SH.VNo =VNo ) Desc")
                Catch ex As Exception
                    ' Any exception, including having no current row, hides the history grid
                    ' instead of showing stale rows.
                    CGrid.Visible = False
                End Try
            End If
            If e.KeyCode = Keys.D5 Then
                oTHERbILL()
            End If
        End If

        ' End only acts while the grid is editable. With the cash receipt box hidden it saves and
        ' prints, then sends Home to the focused control. With the box shown it only moves focus
        ' there.
        If Not PGrid.ReadOnly Then
            If TCashreceipt.Visible = False Then
                If e.KeyCode = Keys.End Then
                    BTNSave_Click(sender, e, "PRINT")
                    SendKeys.Send("{HOME}")
                End If
            Else
                If e.KeyCode = Keys.End Then
                    TCashreceipt.Focus()
                End If
            End If
        End If




        If My.Computer.Keyboard.CtrlKeyDown Then

            ' Ctrl+S and Ctrl+P need an editable grid. Ctrl+N, D, Y and L below are handled
            ' whatever the grid state.
            If Not PGrid.ReadOnly Then

                If e.KeyCode = Keys.S Then
                    BTNSave_Click(sender, e, "")
                End If
                If e.KeyCode = Keys.P Then
                    BTNSave_Click(sender, e, "PRINT")
                End If

            End If
            If e.KeyCode = Keys.N Then
                BTNNew_Click(sender, e)

            End If

            If e.KeyCode = Keys.D Then
                BTNDelete_click(sender, e)
            End If

            If e.KeyCode = Keys.Y Then
                'E-way Bill
                EwayBilltxt_Click(sender, e)
            End If

            ' Ctrl+R reprints only while the reprint button is visible.
            If BTNReprint.Visible = True Then
                If e.KeyCode = Keys.R Then
                    BTNReprint_Click(sender, e)
                End If
            End If


            If e.KeyCode = Keys.L Then
                BTNCancel_Click(sender, e)
            End If
        End If
        If My.Computer.Keyboard.CtrlKeyDown Then
            If e.KeyCode = Keys.T Then
                TDate_Click(sender, e)
            End If
            If e.KeyCode = Keys.W Then
                TotalDiscount_Click(sender, e)
            End If
        End If

        ' The function keys are not checked for modifiers, so F12 still fires with Ctrl or Shift
        ' held.
        If e.KeyCode = Keys.F12 Then
            BTNNetcharges_Click(sender, e)
        End If

        If e.KeyCode = Keys.F1 Then
            TMessage_Click(sender, e)
        End If
        If e.KeyCode = Keys.F3 Then
            f3_mode_of_payment()

        End If
        If e.KeyCode = Keys.F4 Then
            Pointscustomer_Click(sender, e)
        End If
        If My.Computer.Keyboard.CtrlKeyDown Then
            If e.KeyCode = Keys.U Then
                Loadinfo()
            End If

            If e.KeyCode = Keys.O Then
                LOrderTaken_Click(sender, e)
            End If
            If e.KeyCode = Keys.F Then
                SalesmanREP_Click(sender, e)
            End If

        End If

        If e.KeyCode = Keys.F9 Then
            LDiscount_II_Click(sender, e)
        End If
        If e.KeyCode = Keys.F11 Then
            Salesman_Click(sender, e)
        End If

        ' F8 profit views exist only for ADMIN and MANAGER user types. For any other user the key
        ' does nothing. Ctrl+F8 works over all rows and plain F8 over the current row.
        Select Case MAINFORM.Usertype.Caption
            Case "ADMIN", "MANAGER"

                If e.KeyCode = Keys.F8 And My.Computer.Keyboard.CtrlKeyDown Then
                    Dim Total_Cost_All_Item As Decimal = 0.0
                    Dim Total_Sp_ALL_Item As Decimal = 0.0
                    Dim Profit_Cal_Bystring As Decimal = 0.0
                    ' The loop stops one short of the grid's last row, so that row never enters
                    ' any total.
                    For K As Integer = 0 To PGrid.RowCount - 2
                        Try
                            ' The option is read again for every row. A Nothing value falls into
                            ' the cost branch. The option strings must match exactly as written,
                            ' including "PROFT".
                            Dim F8_Profit As String = CStr(MAINFORM.GENERAL_OPTIONS_1("F8_Profit_In_Sales"))
                            Dim ROW_QTY As Decimal = Val(PGrid.Rows(K).Cells(Quantity.Name).Value)
                            Dim Profit_perrow As Decimal = 0.0
                            If F8_Profit = "COSTRATE ALL ITEMS OF ROW" Or F8_Profit = "COSTRATE SINGLE ITEMS OF ROW" Or F8_Profit Is Nothing Then
                                ' In cost mode each row's SP_Rate value is summed. Rows of 120 and
                                ' 80 give 200, and a negative row is skipped.
                                Profit_perrow = Val(PGrid.Rows(K).Cells(SP_Rate.Name).Value)
                                If Profit_perrow >= 0 Then
                                    Profit_Cal_Bystring += Profit_perrow
                                End If
                            ElseIf F8_Profit = "PROFIT SINGLE ITEMS OF ROW" Or F8_Profit = "PROFT ALL ITEMS OF ROW" Then
                                ' The row profit is NetAmount minus SP_Rate. NetAmount 150 against
                                ' SP_Rate 120 adds 30, while a row at a loss is left out rather
                                ' than subtracted.
                                Profit_perrow = Val(PGrid.Rows(K).Cells(NetAmount.Name).Value) - Val(PGrid.Rows(K).Cells(SP_Rate.Name).Value)
                                If Profit_perrow >= 0 Then
                                    Profit_Cal_Bystring += Profit_perrow
                                End If
                            ElseIf F8_Profit = "PROFIT RATE SINGLE ITEMS OF ROW" Or F8_Profit = "PROFT RATE ALL ITEMS OF ROW" Then

                                ' Rate mode keeps running totals and turns them into a percentage
                                ' only on the last counted row. Totals of 250 sale and 200 cost
                                ' give (50/200)*100 = 25.
                                Total_Sp_ALL_Item += Val(PGrid.Rows(K).Cells(NetAmount.Name).Value)
                                Total_Cost_All_Item += Val(PGrid.Rows(K).Cells(SP_Rate.Name).Value)
                                If K = PGrid.RowCount - 2 Then
                                    ' A zero cost total makes this division throw, and the Catch
                                    ' below reports the message.
                                    Profit_perrow = (((Total_Sp_ALL_Item - Total_Cost_All_Item) / Total_Cost_All_Item) * 100)
                                    Profit_Cal_Bystring += Profit_perrow
                                End If

                            ElseIf F8_Profit = "ALL" Then
                                Dim Quantity_i As Integer = 0, Cost_rate_i As Integer = 0, Profit_per_rate_i As Decimal = 0

                                Total_Sp_ALL_Item += Val(PGrid.Rows(K).Cells(NetAmount.Name).Value)
                                Total_Cost_All_Item += Val(PGrid.Rows(K).Cells(SP_Rate.Name).Value)


                                ' "ALL" builds one message from the running totals on the last
                                ' counted row. Exit Select then leaves the Select, so the summary
                                ' box after the loop is not shown.
                                If (PGrid.RowCount - 2 = K) Then
                                    Dim ROW_WISE_APPEND As String = ""
                                    Profit_per_rate_i = (((Total_Sp_ALL_Item - Total_Cost_All_Item) / Total_Cost_All_Item) * 100)


                                    ROW_WISE_APPEND += "Cost:" & Math.Round(Total_Cost_All_Item, 2) & vbNewLine & vbNewLine
                                    ROW_WISE_APPEND += "Profit Value:" & Math.Round(Total_Sp_ALL_Item - Total_Cost_All_Item, 2) & vbNewLine & vbNewLine
                                    ROW_WISE_APPEND += "Profit Rate(%):" & Math.Round(Profit_per_rate_i, 2)
                                    Cus_Msg_Box(MAINFORM.CompanyName.Caption, ROW_WISE_APPEND & vbNewLine, False, "", "OK")
                                    Exit Select
                                End If

                            End If
                        Catch ex As Exception
                            ' An error on any row shows its message and ends all F8 handling, with
                            ' no total displayed.
                            Cus_Msg_Box(MAINFORM.CompanyName.Caption, ex.Message, False, "", "OK")
                            Exit Select
                        End Try
                    Next
                    ' In the rate modes this single figure is the percentage. In the other modes
                    ' it is the sum of the non-negative row values.
                    Cus_Msg_Box(MAINFORM.CompanyName.Caption, Math.Round(Profit_Cal_Bystring, 2) & vbNewLine, False, "", "OK")
                ElseIf e.KeyCode = Keys.F8 Then
                    ' Plain F8 works only on the current row. PROFIT_TOTAL ends up as that one
                    ' row's value, or 0 when the value is negative.
                    Dim F8_Profit As String = CStr(MAINFORM.GENERAL_OPTIONS_1("F8_Profit_In_Sales"))
                    Dim ROW_QTY As Decimal = 0.0, PROFIT_TOTAL As Decimal = 0.0, ROW_NUM As Integer = 0
                    Try
                        ROW_QTY = Val(PGrid.CurrentRow.Cells(Quantity.Name).Value)

                        Dim SP_RATE_PER As Decimal = 0.0
                        If F8_Profit = "COSTRATE SINGLE ITEMS OF ROW" Then
                            ' Single-item modes read the SP_Rate cell's Tag. The "ALL" display
                            ' below shows the Tag times the quantity as the cell's Value.
                            SP_RATE_PER = Val(PGrid.CurrentRow.Cells(SP_Rate.Name).Tag)
                        ElseIf F8_Profit = "COSTRATE ALL ITEMS OF ROW" Or F8_Profit Is Nothing Then
                            SP_RATE_PER = Val(PGrid.CurrentRow.Cells(SP_Rate.Name).Value)
                        ElseIf F8_Profit = "PROFIT SINGLE ITEMS OF ROW" Then
                            ' The unit selling price is NetAmount divided by quantity. A zero
                            ' quantity ends in an exception that the Catch reports.
                            Dim PROFIT_RATE As Decimal = Val(PGrid.CurrentRow.Cells(NetAmount.Name).Value) / ROW_QTY
                            SP_RATE_PER = PROFIT_RATE - Val(PGrid.CurrentRow.Cells(SP_Rate.Name).Tag)
                        ElseIf F8_Profit = "PROFT ALL ITEMS OF ROW" Then
                            SP_RATE_PER = Val(PGrid.CurrentRow.Cells(NetAmount.Name).Value) - Val(PGrid.CurrentRow.Cells(SP_Rate.Name).Value)
                        ElseIf F8_Profit = "PROFIT RATE SINGLE ITEMS OF ROW" Then
                            Dim SINGLE_COST_RATE As Decimal = Val(PGrid.CurrentRow.Cells(NetAmount.Name).Value) / ROW_QTY
                            ' With NetAmount 300, quantity 3 and Tag 80, the unit price is 100, so
                            ' the rate is (100-80)/80*100 = 25.
                            SP_RATE_PER = (SINGLE_COST_RATE - Val(PGrid.CurrentRow.Cells(SP_Rate.Name).Tag)) / Val(PGrid.CurrentRow.Cells(SP_Rate.Name).Tag) * 100

                        ElseIf F8_Profit = "PROFT RATE ALL ITEMS OF ROW" Then
                            Dim PROFIT_RATE As Decimal = Val(PGrid.CurrentRow.Cells(NetAmount.Name).Value)
                            SP_RATE_PER = (PROFIT_RATE - Val(PGrid.CurrentRow.Cells(SP_Rate.Name).Value)) / Val(PGrid.CurrentRow.Cells(SP_Rate.Name).Value) * 100
                        ElseIf F8_Profit = "ALL" Then
                            Dim ROW_WISE_APPEND As String = ""

                            Dim PROFIT_COST_RATE As Decimal = Val(PGrid.CurrentRow.Cells(SP_Rate.Name).Tag)

                            ' With Tag 80, quantity 3 and Value 240, this line reads
                            ' "Cost:80X3=240".
                            ROW_WISE_APPEND += "Cost:" & PROFIT_COST_RATE & "X" & ROW_QTY & "=" & Math.Round(Val(PGrid.CurrentRow.Cells(SP_Rate.Name).Value), 2) & vbNewLine & vbNewLine


                            Dim SINGLE_COST_RATE As Decimal = Val(PGrid.CurrentRow.Cells(NetAmount.Name).Value) / ROW_QTY
                            ' The per-unit profit is rounded before it is multiplied. NetAmount
                            ' 300 over 3 gives 100 - 80 = 20, so the line shows 20X3=60.
                            SP_RATE_PER = Math.Round(SINGLE_COST_RATE - Val(PGrid.CurrentRow.Cells(SP_Rate.Name).Tag), 2)
                            ROW_WISE_APPEND += "Profit Value(Rs):" & (SP_RATE_PER) & "X" & ROW_QTY & "=" & Math.Round(SP_RATE_PER * ROW_QTY, 2) & vbNewLine & vbNewLine

                            SINGLE_COST_RATE = Val(PGrid.CurrentRow.Cells(NetAmount.Name).Value) / ROW_QTY
                            SP_RATE_PER = Math.Round((SINGLE_COST_RATE - Val(PGrid.CurrentRow.Cells(SP_Rate.Name).Tag)) / Val(PGrid.CurrentRow.Cells(SP_Rate.Name).Tag) * 100, 2)
                            ROW_WISE_APPEND += "Profit Rate(%):" & Math.Round(SP_RATE_PER, 2)

                            Cus_Msg_Box(MAINFORM.CompanyName.Caption, ROW_WISE_APPEND, False, "", "OK")
                            ' Exit Select skips the generic total message, since this branch
                            ' already showed its own.
                            Exit Select
                        End If
                        ' Negative results are dropped, so a loss-making row reports 0.
                        If SP_RATE_PER >= 0 Then
                            PROFIT_TOTAL += SP_RATE_PER
                        End If
                        ROW_NUM = PGrid.CurrentRow.Index

                    Catch ex As Exception
                        Cus_Msg_Box(MAINFORM.CompanyName.Caption, ex.Message, False, "", "OK")
                        Exit Select
                    End Try

                    Cus_Msg_Box(MAINFORM.CompanyName.Caption, Math.Round(PROFIT_TOTAL, 2) & vbNewLine, False, "", "OK")
                End If
        End Select

        If e.KeyCode = Keys.F7 Then
            Creditaccount_Click(sender, e)

        End If
        If e.KeyCode = Keys.F5 Then  'Additional Sales %

            'REM╔═════════════════════════════════════════════════════════════════════════════════════════════════════════════════════════════════╗
            'REM║ If Additional sales % go change by F5 then user select grid below in Sales grid And change value..so here cal code led in place ║
            'REM╚═════════════════════════════════════════════════════════════════════════════════════════════════════════════════════════════════╝

            Try
                ' The question is asked whenever the grid has any rows. Any answer but YES leaves
                ' the sub before the form registration at its end.
                If PGrid.RowCount <> 0 Then
                    If Cus_Msg_Box("Additional Sales", "Already Some product added! " & vbNewLine & "If you change Additional Rate  " & vbNewLine & "then Price will change all existing product " & vbNewLine & "Do you want update?", False, "", "YESNO") <> "YES" Then
                        Exit Sub
                    End If
                End If
                Dim Old_Per As Decimal = Val(LAdditional.Text)
                ' The prompt is prefilled with the current percentage. A negative entry keeps the
                ' old label, and non-numeric text becomes 0 through Val.
                Dim Additional_Per As Decimal = Val(Cus_Msg_Box("Additional Sales % ", "Additional?", True, Val(LAdditional.Text), "OK"))
                If Additional_Per >= 0 Then
                    LAdditional.Text = Additional_Per
                End If
                For I As Int16 = 0 To PGrid.Rows.Count - 2
                    Try
                        ' Rates change only when the percentage actually differs from the one read
                        ' before the prompt.
                        If Val(LAdditional.Text) <> Old_Per Then
                            ' For rows whose inclrate Tag is 1, the cell value stays as it is.
                            ' Only the tooltip gets the value plus the new percentage: 100 at 10%
                            ' shows 110.
                            If Val(PGrid.Rows(I).Cells("inclrate").Tag) = 1 Then
                                Dim amount As Decimal = Val(PGrid.Rows(I).Cells("Inclrate").Value) * Val(LAdditional.Text) / 100
                                PGrid.Rows(I).Cells(Inclrate.Name).ToolTipText = PGrid.Rows(I).Cells(Inclrate.Name).Value + amount
                            Else
                                ' The change of percentage, taken on the line's rate before the old percentage.
                                Dim amount As Decimal = Val(PGrid.Rows(I).Cells("SalesRate").Value) * (Val(LAdditional.Text) - Old_Per) / (100 + Old_Per)
                                ' SalesRate 110 with the old 10% and the new 20% gains 110*10/110
                                ' = 10, becoming 120, which is a base of 100 at 20%.
                                PGrid.Rows(I).Cells("SalesRate").Value += amount
                            End If
                        End If
                    Catch ex As Exception
                    End Try

                    ' Every row is recalculated even when no rate changed. Errors from the rate
                    ' update on a single row are swallowed so the loop continues.
                    Grid_Row_Batch_Less("DiscountRate", I)
                    RowSummations(I, "")
                Next
            Catch ex As Exception

            End Try
        End If


        ' F6 opens price list info only while NEWBILL_PRICELIST_CHANGE is 0.
        If NEWBILL_PRICELIST_CHANGE = 0 Then
            If e.KeyCode = Keys.F6 Then
                Click_Pricelist_info(Nothing, Nothing)
            End If
        End If

        If e.KeyCode = Keys.M And My.Computer.Keyboard.ShiftKeyDown And My.Computer.Keyboard.CtrlKeyDown Then

            EDIT_PRODUCT(0, "")
        End If
        ' These assignments run for every key that gets this far, marking this form as the current
        ' sales grid and storing its Tag. The earlier Exit Sub paths skip them.
        MAINFORM.Current_Grid_Form = "SALES"
        MAINFORM.SalesFNO = Me.Tag



        ' TAB_Enter_By is reset to False on every keystroke that reaches here.
        TAB_Enter_By = False
        ' Ctrl+E unlocks the bill for editing, but only when Set_ReadOnly_User_Search_Bill is 0.
        If Set_ReadOnly_User_Search_Bill = 0 Then
            If e.KeyCode = Keys.E And My.Computer.Keyboard.CtrlKeyDown Then

                ' A bill with an IRN code is never unlocked. Both paths inside this block leave
                ' the sub.
                If IRNCode.Text <> "" Then
                    If Cus_Msg_Box("E-INVOICE BILL", "Can't Edit E-Invoice Bill", False, "", "OK") = "OK" Then
                        Exit Sub
                    End If
                    Exit Sub
                End If

                ' When the option is 0 no password is asked. Otherwise the dialog's text must
                ' match the password of at least one ADMIN or MANAGER user, and the edit must then
                ' be confirmed.
                If MAINFORM.GENERAL_OPTIONS_1("Edit_With_Admin_Password") = 0 Then
                Else
                    Dim ADMINENTERED As Boolean = False
                    If PASSWORDFORM.ShowDialog = DialogResult.OK Then
                        ' Single quotes in the typed password are doubled so the text stays inside
                        ' the quoted literal.
                        If Not 0 = SingleInteger("select Count(*) from Master_User Where UserType IN ('ADMIN','MANAGER') And Password='" & PASSWORDFORM.TextBox1.Text.Replace("'", "''") & "'", False) Then
                            If MsgBox("Confirm To Edit This " & TInvoice.Text & " Voucher?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
                                Exit Sub
                            End If
                        Else
                            Exit Sub
                        End If
                    Else
                        Exit Sub
                    End If

                End If
                ' Unlocking makes the grid editable and enables the receipt, save and print
                ' controls. It also makes BALANCEQTY read-only.
                Edit_SET_Cursor()
                Lstatus.Text = ""
                PGrid.ReadOnly = False
                TCashreceipt.Enabled = True
                BTNSave.Enabled = True
                BTNPrint.Enabled = True
                BALANCEQTY.ReadOnly = True



            End If

        End If
    End Sub


End Class
