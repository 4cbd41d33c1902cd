' Turns key presses on the sales form into actions such as company change, save, print, profit
' summaries and repricing. Modifier state is read from My.Computer.Keyboard rather than from the
' event arguments. The checks are separate If blocks, so one press can start more than one
' handler, in the order they appear. F8 computes profit from the cost kept in each row's SP_Rate
' cell, and F5 reprices rows for a new additional percentage. Branches that leave early skip the
' closing steps that mark this form as the current sales grid and handle Ctrl+E editing.
Imports System.Math
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars

Partial Public Class MASTER_AGENCY_SALES
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub Master_Product_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        ' Ctrl+U also reaches the Loadinfo call further down, so Change_Company runs first and
        ' Loadinfo second.
        If e.KeyCode = Keys.U And My.Computer.Keyboard.CtrlKeyDown Then
            Change_Company()
        End If

        If e.KeyCode = Keys.Enter Then

        End If

        If e.KeyCode = Keys.Escape Then
            ' Hides the purchase history grid that Ctrl+Q shows.
            CGrid.Visible = False


        End If
        If My.Computer.Keyboard.AltKeyDown Then
            If e.KeyCode = Keys.P Then
                LPrinter_Click(sender, e)
            End If
        End If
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
            If e.KeyCode = Keys.I And My.Computer.Keyboard.ShiftKeyDown Then
                btnincentives_Click(sender, e)
            End If
            If e.KeyCode = Keys.B Then
                LCard_Click(sender, e)
            End If
        End If
        If My.Computer.Keyboard.AltKeyDown Then
            If e.KeyCode = Keys.A Then
                ' The upper-cased caption lets any letter case of admin open the account editor on
                ' the current TAccount text. The Select Case further down compares the caption
                ' exactly.
                If MAINFORM.Usertype.Caption.ToUpper = "ADMIN" Then
                    EDIT_ACCOUNT(Nothing, 0, "unknown", 3, TAccount.Text, "")
                End If

            End If


        End If

        If My.Computer.Keyboard.ShiftKeyDown And My.Computer.Keyboard.AltKeyDown Then
            If e.KeyCode = Keys.L Then
                SearchLocationProduct()
            End If
        End If
        If My.Computer.Keyboard.CtrlKeyDown Then
            If e.KeyCode = Keys.Q Then
                Try
                    ' The grid is made visible before the query runs. If the query fails, for
                    ' example with no current row, it is hidden again.
                    CGrid.Visible = True
                    ' Lists up to ten latest purchase lines of the current row's product, newest
                    ' header date first. Rate is net amount per unit, and the date is converted
                    ' with style 3. The product id comes from the cell's Tag through Val, so a
                    ' non-numeric tag searches for product 0.
                    CGrid.DataSource = Get_Datatable("SELECT Top(10) (SELECT Convert(NVarchar(20),Date,3) FROM Purchase_Header  WHERE SH.VNo =VNo ) AS Date,Convert(Decimal(15,2),Netamount/Quantity) as Rate,Convert(Decimal(15,2),Quantity) as Qty   FROM Purchase_body SH Where  product='" & Val(PGrid.CurrentRow.Cells(Product.Name).Tag) & "' order by (SELECT Date FROM Purchase_Header  WHERE SH.VNo =VNo ) Desc")
                Catch ex As Exception
                    CGrid.Visible = False
                End Try
            End If
            If e.KeyCode = Keys.D5 Then
                oTHERbILL()
            End If
        End If
        ' Save is offered only while the bill is editable.
        If PGrid.ReadOnly = False Then
            If My.Computer.Keyboard.CtrlKeyDown Then
                If e.KeyCode = Keys.S Then
                    BTNSave_Click(sender, e, "")
                    ' After saving, if the grid holds other than exactly one row and the status
                    ' reports the cash bill minimum, focus moves to the cash receipt box. Leaving
                    ' here skips every later handler, including the closing bookkeeping.
                    If PGrid.Rows.Count <> 1 Then
                        If TCashreceipt.Visible = True Then
                            If Lstatus.Text.Contains("Cashbill Not Allow Less Than") = True Then
                                TCashreceipt.Focus()
                                Exit Sub
                            End If
                        End If
                    End If
                End If
            End If
        End If
        If PGrid.ReadOnly = False And My.Computer.Keyboard.CtrlKeyDown And e.KeyCode = Keys.P Or e.KeyCode = Keys.End Then
            BTNSave_Click(sender, e, "PRINT")
            If PGrid.Rows.Count <> 1 Then

                If TCashreceipt.Visible = True Then
                    If Lstatus.Text.Contains("Cashbill Not Allow Less Than") = True Then
                        TCashreceipt.Focus()
                        Exit Sub
                    End If
                End If
            End If
        End If
        If My.Computer.Keyboard.CtrlKeyDown And My.Computer.Keyboard.AltKeyDown Then
            If e.KeyCode = Keys.F Then
                ' Asks for due days with the current value as default and stores the reply. Ctrl+F
                ' further down opens the salesman report too, because that check does not look at
                ' Alt.
                Duedays = Cus_Msg_Box("Enter Due Days?", "Enter Due Days!", True, Duedays, "OK")
            End If
        End If
        If PGrid.ReadOnly = False Then
            If My.Computer.Keyboard.CtrlKeyDown Then
                If e.KeyCode = Keys.N Then
                    BTNNew_Click(sender, e)

                End If
                If e.KeyCode = Keys.D Then

                    BTNDelete_click(sender, e)

                End If
                If e.KeyCode = Keys.Y Then
                    EwayBilltxt_Click(sender, e)
                End If
                ' Reprint works only while its button is shown.
                If BTNReprint.Visible = True Then
                    If e.KeyCode = Keys.R Then
                        BTNReprint_Click(sender, e)

                    End If
                End If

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

        If e.KeyCode = Keys.F12 Then BTNNetcharges_Click(sender, e)

        If e.KeyCode = Keys.F1 Then TMessage_Click(sender, e)
        If e.KeyCode = Keys.F3 Then f3_mode_of_payment()
        If e.KeyCode = Keys.F4 Then Pointscustomer_Click(sender, e)
        If My.Computer.Keyboard.CtrlKeyDown Then
            If e.KeyCode = Keys.U Then Loadinfo()

            If e.KeyCode = Keys.O Then
                LOrderTaken_Click(sender, e)
            End If
            If e.KeyCode = Keys.F Then
                SalesmanREP_Click(sender, e)
            End If
        End If
        If e.KeyCode = Keys.F9 Then LDiscount_II_Click(sender, e)

        If e.KeyCode = Keys.F11 Then
            Salesman_Click(sender, e)
        End If

        ' Profit display is limited to exact ADMIN or MANAGER captions. Ctrl+F8 totals the bill,
        ' and plain F8 shows the current row.
        Select Case MAINFORM.Usertype.Caption
            Case "ADMIN", "MANAGER"
                If e.KeyCode = Keys.F8 And My.Computer.Keyboard.CtrlKeyDown Then

                    Dim Total_Rate As Decimal = 0, Net As Decimal = 0, PVALUE As Decimal = 0
                    ' The last grid row is left out of the totals. A row that throws shows the
                    ' error instead of a total.
                    For K As Integer = 0 To PGrid.RowCount - 2
                        Try
                            ' When the option lookup gives Nothing, the row's cost value is summed
                            ' as in the cost-rate modes.
                            Dim F8_Profit_Show_Option As String = MAINFORM.GENERAL_OPTIONS_1.Item("F8_Profit_In_Sales")
                            Dim Qty As Decimal = Val(PGrid.Rows(K).Cells(Quantity.Name).Value)
                            Dim ProfitValue As Decimal = 0
                            If F8_Profit_Show_Option = "COSTRATE ALL ITEMS OF ROW" Or F8_Profit_Show_Option = "COSTRATE SINGLE ITEMS OF ROW" Or F8_Profit_Show_Option Is Nothing Then
                                ProfitValue = Val(PGrid.Rows(K).Cells(SP_Rate.Name).Value)
                                ' Negative values are skipped, so rows with cost 400 and -20 give
                                ' a total of 400.
                                If ProfitValue >= 0 Then Total_Rate = Total_Rate + ProfitValue

                            ElseIf F8_Profit_Show_Option = "PROFIT SINGLE ITEMS OF ROW" Or F8_Profit_Show_Option = "PROFT ALL ITEMS OF ROW" Then
                                ' Row profit is net amount minus cost value. Net 500 over cost 430
                                ' adds 70.
                                ProfitValue = Val(PGrid.Rows(K).Cells(NetAmount.Name).Value) - Val(PGrid.Rows(K).Cells(SP_Rate.Name).Value)
                                If ProfitValue >= 0 Then Total_Rate = Total_Rate + ProfitValue


                            ElseIf F8_Profit_Show_Option = "PROFIT RATE SINGLE ITEMS OF ROW" Or F8_Profit_Show_Option = "PROFT RATE ALL ITEMS OF ROW" Then
                                ' Net and cost are summed across rows, and one percentage is
                                ' worked out only at the last counted row. The loop then ends and
                                ' the box shows that percentage.
                                Net = Net + Val(PGrid.Rows(K).Cells(NetAmount.Name).Value)
                                PVALUE = PVALUE + Val(PGrid.Rows(K).Cells(SP_Rate.Name).Value)
                                If K = PGrid.RowCount - 2 Then
                                    ProfitValue = ((Net - PVALUE) / PVALUE) * 100
                                    Total_Rate = Total_Rate + ProfitValue
                                End If

                            ElseIf F8_Profit_Show_Option = "ALL" Then

                                ' These variables are declared but not read. The running Net and
                                ' PVALUE totals carry the sums.
                                Dim Net_all As Integer = 0, PVALUE_all As Integer = 0, Profit_percentage As Decimal = 0

                                Net = Net + Val(PGrid.Rows(K).Cells(NetAmount.Name).Value)
                                PVALUE = PVALUE + Val(PGrid.Rows(K).Cells(SP_Rate.Name).Value)
                                If (PGrid.RowCount - 2) = K Then
                                    Dim MSGS As String = ""
                                    ' For example, net 1,150 over cost 1,005 gives 14.43. If the
                                    ' cost sum is zero, the Decimal division throws and the catch
                                    ' shows the error.
                                    Profit_percentage = ((Net - PVALUE) / PVALUE) * 100
                                    MSGS = MSGS & "Cost:" & Math.Round(PVALUE, 2) & vbCrLf & vbCrLf
                                    MSGS = MSGS & "Profit Value:" & Math.Round(Net - PVALUE, 2) & vbCrLf & vbCrLf
                                    MSGS = MSGS & "Profit Rate(%):" & Math.Round(Profit_percentage, 2)
                                    Cus_Msg_Box(MAINFORM.CompanyName.Caption, MSGS & vbCrLf, False, "", "OK")
                                    ' Leaving the Select here skips the plain total box below, so
                                    ' the summary is the only message shown.
                                    Exit Select
                                End If
                            End If
                        Catch ex As Exception
                            Cus_Msg_Box(MAINFORM.CompanyName.Caption, ex.Message, False, "", "OK")
                            Exit Select
                        End Try

                    Next
                    ' Shows the summed total, rounded to two places.
                    Cus_Msg_Box(MAINFORM.CompanyName.Caption, Math.Round(Total_Rate, 2) & vbCrLf, False, "", "OK")
                    Exit Select
                ElseIf e.KeyCode = Keys.F8 Then
                    '-------------------------------Per Single GripRow
                    Dim F8_Profit_Show_Option As String = MAINFORM.GENERAL_OPTIONS_1.Item("F8_Profit_In_Sales")
                    Dim ProfitValue As Decimal = 0
                    Dim GridRowIndex As Integer = 0
                    Try

                        Dim Qty As Decimal = Val(PGrid.CurrentRow.Cells(Quantity.Name).Value)
                        Dim Actual_Cost As Decimal = 0, Net_amount As Decimal = 0
                        If F8_Profit_Show_Option = "COSTRATE SINGLE ITEMS OF ROW" Then
                            Actual_Cost = Val(PGrid.CurrentRow.Cells(SP_Rate.Name).Tag)
                        ElseIf F8_Profit_Show_Option = "COSTRATE ALL ITEMS OF ROW" Or F8_Profit_Show_Option Is Nothing Then
                            Actual_Cost = Val(PGrid.CurrentRow.Cells(SP_Rate.Name).Value)
                        ElseIf F8_Profit_Show_Option = "PROFIT SINGLE ITEMS OF ROW" Then
                            ' A zero quantity makes this division throw. The catch then shows the
                            ' error instead of the box below.
                            Net_amount = Val(PGrid.CurrentRow.Cells(NetAmount.Name).Value) / Qty
                            ' Per-unit profit: net 300 over quantity 3 gives 100, and minus a unit
                            ' cost of 80 gives 20.
                            Actual_Cost = Net_amount - Val(PGrid.CurrentRow.Cells(SP_Rate.Name).Tag)
                        ElseIf F8_Profit_Show_Option = "PROFT ALL ITEMS OF ROW" Then

                            Actual_Cost = Val(PGrid.CurrentRow.Cells(NetAmount.Name).Value) - Val(PGrid.CurrentRow.Cells(SP_Rate.Name).Value)

                        ElseIf F8_Profit_Show_Option = "PROFIT RATE SINGLE ITEMS OF ROW" Then
                            Net_amount = Val(PGrid.CurrentRow.Cells(NetAmount.Name).Value) / Qty
                            ' With the same numbers, (100 - 80) / 80 * 100 gives a rate of 25. A
                            ' zero unit cost makes the division throw, and the catch shows the
                            ' error.
                            Actual_Cost = (((Net_amount) - Val(PGrid.CurrentRow.Cells(SP_Rate.Name).Tag)) / Val(PGrid.CurrentRow.Cells(SP_Rate.Name).Tag) * 100)

                        ElseIf F8_Profit_Show_Option = "PROFT RATE ALL ITEMS OF ROW" Then

                            Net_amount = Val(PGrid.CurrentRow.Cells(NetAmount.Name).Value)
                            ' This uses whole-row figures instead: net 300 over a row cost of 240
                            ' gives 25.
                            Actual_Cost = (((Net_amount) - Val(PGrid.CurrentRow.Cells(SP_Rate.Name).Value)) / Val(PGrid.CurrentRow.Cells(SP_Rate.Name).Value) * 100)

                        ElseIf F8_Profit_Show_Option = "ALL" Then
                            Dim Msgrow_costrate As String = ""
                            Dim Msgrow_Profitvalue As String = ""
                            Dim Msgrow_Profitrate As String = ""
                            Dim Profit_Value As Decimal, cost As Decimal
                            cost = Val(PGrid.CurrentRow.Cells(SP_Rate.Name).Tag)
                            ' The message reads unit cost times quantity equals the row's cost
                            ' value.
                            Msgrow_costrate = Msgrow_costrate & "Cost:" & cost & "X" & Qty & "=" & Math.Round(Val(PGrid.CurrentRow.Cells(SP_Rate.Name).Value), 2) & vbCrLf & vbCrLf
                            'Profit Calc
                            Profit_Value = Val(PGrid.CurrentRow.Cells(NetAmount.Name).Value) / Qty
                            ' Unit profit is rounded before it is multiplied by the quantity, so
                            ' the shown total can differ slightly from the row's net minus cost.
                            Profit_Value = Math.Round(Profit_Value - (Val(PGrid.CurrentRow.Cells(SP_Rate.Name).Tag)), 2)
                            Msgrow_Profitvalue = Msgrow_Profitvalue & "Profit Value(Rs):" & Profit_Value & "X" & Qty & "=" & Math.Round(Profit_Value * Qty, 2) & vbCrLf & vbCrLf
                            'Profit Rate Calc
                            Profit_Value = Val(PGrid.CurrentRow.Cells(NetAmount.Name).Value) / Qty
                            Profit_Value = Math.Round((Profit_Value - (Val(PGrid.CurrentRow.Cells(SP_Rate.Name).Tag))) / Val(PGrid.CurrentRow.Cells(SP_Rate.Name).Tag) * 100, 2)
                            Msgrow_Profitrate = Msgrow_Profitrate & "Profit Rate(%):" & Math.Round(Profit_Value, 2)
                            Cus_Msg_Box(MAINFORM.CompanyName.Caption, Msgrow_costrate & Msgrow_Profitvalue & Msgrow_Profitrate, False, "", "OK")
                            ' This shows the three-line breakdown and skips the single-number box
                            ' below.
                            Exit Select
                        End If


                        ' A negative result is not added, so a row sold at a loss shows 0.
                        If Actual_Cost >= 0 Then ProfitValue = ProfitValue + Actual_Cost
                        GridRowIndex = PGrid.CurrentRow.Index

                    Catch ex As Exception
                        Cus_Msg_Box(MAINFORM.CompanyName.Caption, ex.Message, False, "", "OK")
                        Exit Select
                    End Try
                    Cus_Msg_Box(MAINFORM.CompanyName.Caption, Math.Round(ProfitValue, 2) & vbCrLf, False, "", "OK")
                    Exit Select
                End If
            Case Else
        End Select

        If e.KeyCode = Keys.F7 Then
            Creditaccount_Click(sender, e)
        End If
        ' F5 changes the additional percentage and reprices the rows that already exist.
        If e.KeyCode = Keys.F5 Then
            '----------------------------Modify Additional ...
            Try
                ' With rows present, any answer but YES leaves the handler before anything
                ' changes.
                If PGrid.RowCount <> 0 Then
                    If Cus_Msg_Box("Additional Sales", "Already Some product added! " & vbCrLf & "If you change Additional Rate  " & vbCrLf & "then Price will change all existing product " & vbCrLf & "Do you want update?", False, "", "YESNO") <> "YES" Then Exit Sub
                End If
                Dim Old_Value As Decimal = Val(LAdditional.Text)
                ' An empty or cancelled entry gives 0.
                Dim Value As Decimal = Val(Cus_Msg_Box("Additional Sales % ", "Additional?", True, Val(LAdditional.Text), "OK"))
                ' A negative entry leaves the label unchanged, and the loop then compares the old
                ' value with itself.
                If Value >= 0 Then
                    LAdditional.Text = Value
                End If
                ' The last grid row is not repriced.
                For C As Int16 = 0 To PGrid.Rows.Count - 2
                    Try
                        ' A changed percentage is applied to each line's rate before the old one: 200 at
                        ' 5% becomes 210; then 10% gives 220, and 0 gives 200 again.
                        If Val(LAdditional.Text) <> Old_Value Then
                            ' Rows whose inclrate Tag is 1 only get the raised inclusive rate in
                            ' the tooltip. The cell value itself is unchanged.
                            If Val(PGrid.Rows(C).Cells("inclrate").Tag) = 1 Then
                                Dim r As Decimal = Val(PGrid.Rows(C).Cells("Inclrate").Value) * Val(LAdditional.Text) / 100
                                PGrid.Rows(C).Cells(Inclrate.Name).ToolTipText = PGrid.Rows(C).Cells(Inclrate.Name).Value + r
                            Else
                                Dim P As Decimal = Val(PGrid.Rows(C).Cells("SalesRate").Value) * (Val(LAdditional.Text) - Old_Value) / (100 + Old_Value)
                                PGrid.Rows(C).Cells("SalesRate").Value = PGrid.Rows(C).Cells("SalesRate").Value + P
                            End If
                        End If
                    Catch ex As Exception
                    End Try
                    ' Batch and row totals are recalculated for every counted row, even when the
                    ' percentage did not change or the update threw.
                    Grid_Row_Batch_Less("DiscountRate", C)
                    RowSummations(C, "")
                Next

            Catch ex As Exception

            End Try

        End If

        ' The price list window opens on F6 only while NEWBILL_PRICELIST_CHANGE is 0.
        If NEWBILL_PRICELIST_CHANGE = 0 Then
            If e.KeyCode = Keys.F6 Then
                Click_Pricelist_info(Nothing, Nothing)
            End If
        End If

        If e.KeyCode = Keys.M And My.Computer.Keyboard.ShiftKeyDown And My.Computer.Keyboard.CtrlKeyDown Then EDIT_PRODUCT(0, "")
        ' These run on every key press that gets this far. They record this form and its Tag as
        ' the current sales grid and reset TAB_Enter_By.
        MAINFORM.Current_Grid_Form = "SALES"
        MAINFORM.SalesFNO = Tag
        TAB_Enter_By = False
        If Set_ReadOnly_User_Search_Bill = 0 Then
            If e.KeyCode = Keys.E And My.Computer.Keyboard.CtrlKeyDown Then
                ' A bill with an IRN code cannot be edited, and both paths leave the handler.
                If IRNCode.Text <> "" Then
                    If Cus_Msg_Box("E-INVOICE BILL", "Can't Edit E-Invoice Bill", False, "", "OK") = "OK" Then Exit Sub
                    Exit Sub
                End If
                ' Option 0 skips the password check. Otherwise a password is needed when the
                ' second option mentions sales or is empty, unless the user is ADMIN and the third
                ' option is No Need Admin.
                If MAINFORM.GENERAL_OPTIONS_1("Edit_With_Admin_Password") = 0 Then
                Else
                    Dim SHOW_PASWORD_MSG_REQSET As Boolean = False
                    If MAINFORM.GENERAL_OPTIONS_2("Edit_With_Admin_Password").ToLower.Contains("sales") = True Or MAINFORM.GENERAL_OPTIONS_2("Edit_With_Admin_Password") = "" Then
                        If MAINFORM.Usertype.Caption = "ADMIN" And MAINFORM.GENERAL_OPTIONS_3("Edit_With_Admin_Password") = "No Need Admin" Then
                        Else
                            If Not Adminpassword() Then Exit Sub
                        End If
                    End If
                End If
                ' Unlocks the bill for editing: it clears the status, enables the grid, receipt,
                ' save and print, and makes BALANCEQTY read-only.
                Edit_SET_Cursor()
                Lstatus.Text = ""
                PGrid.ReadOnly = False
                TCashreceipt.Enabled = True
                BTNSave.Enabled = True
                BTNPrint.Enabled = True
                BALANCEQTY.ReadOnly = True
                Exit Sub
            End If
        End If


    End Sub

End Class
