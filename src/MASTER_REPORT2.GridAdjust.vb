' Applies saved column layout and report-specific shaping to GridView1 after a report's data is
' loaded. Per-column settings (visibility, width, order) are read from GridAdjustment rows keyed
' by the report button's name and matched to grid columns by field name or by position.
' Comma-separated column indexes then mark which columns get Far image alignment and which get
' footer sums. Ledger-style reports replace a balance column with running totals and store the
' last one in ConFormat, and summary reports group rows and add group-footer sums. Unless grouping
' was applied, focus moves to the last row, and the API send button is hidden when no setting text
' exists for the report. Every step sits inside one outer Try, so an error ends the method
' silently and later steps are not applied.
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Partial Public Class MASTER_REPORT2
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Num and NumTOT are comma-separated column indexes such as "3,4,5"; empty entries are
    ''' skipped, and an entry that Val reads as 0 targets column 0.
    ''' </summary>
    Public Sub GridAdjust(ByVal Num As String, ByVal NumTOT As String, ByVal G_Sort As String, ByVal G_Filter As String)




        Try

            ' The SELECT column order matters: later code reads Width, Visiblity and Display_At as
            ' Item(1), Item(2) and Item(4). A NULL Visiblity comes back as the string 'True', and
            ' single quotes in the button name are doubled so it stays inside the SQL literal.
            Dim DTGridSetup As DataTable = General_Class.Get_Datatable("Select Field,Width,ISNull(Visiblity,'True') As Visiblity,LabelName,Display_At From GridAdjustment Where GridName='" & Reportbutton.Name.Replace("'", "''") & "' Order By Display_At")

            ' Header and footer share the report list's normal item font, while rows use the same
            ' font as Reportname but forced to regular style.
            GridView1.Appearance.HeaderPanel.Font = Reportname.ItemAppearance.Normal.Font
            GridView1.Appearance.Row.Font = New Font(Reportname.Font, FontStyle.Regular)
            GridView1.Appearance.FooterPanel.Font = Reportname.ItemAppearance.Normal.Font

            ' Each column's own Try means one failing column does not stop the checked-list filter
            ' popup from being applied to the rest.
            For i = 0 To GridView1.Columns.Count - 1
                Try


                    GridView1.Columns(i).OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList

                Catch ex As Exception

                End Try

            Next

            ' Rows arrive sorted by Display_At, so the row index i also works as a column position
            ' for the "col" case below.
            For i = 0 To DTGridSetup.Rows.Count - 1

                Try
                    ' A NULL Field cannot be converted to String, so that row is skipped by the
                    ' surrounding Catch.
                    Dim FieldName As String = DTGridSetup.Rows(i).Item("Field")

                    Try
                        ' Field names starting with "col" are applied by position: settings row i
                        ' goes to grid column i, whatever that column is called, and VisibleIndex
                        ' is left unchanged.
                        If FieldName.StartsWith("col") Then
                            GridView1.Columns(i).Width = Val(DTGridSetup.Rows(i).Item(1))
                            GridView1.Columns(i).Visible = DTGridSetup.Rows(i).Item(2)

                        Else
                            ' Item(2) is the text 'True' or 'False'; any other text fails the
                            ' Boolean conversion and the row is skipped, along with its width and
                            ' order.
                            GridView1.Columns(FieldName).Visible = DTGridSetup.Rows(i).Item(2)
                            ' Only visible columns get a width and a VisibleIndex from Display_At;
                            ' hidden ones get width 0. For example, a row ("Amount", "120",
                            ' "True", _, 3) shows Amount 120 wide at visible position 3.
                            If GridView1.Columns(FieldName).Visible = True Then
                                GridView1.Columns(FieldName).Width = Val(DTGridSetup.Rows(i).Item(1))
                                GridView1.Columns(FieldName).VisibleIndex = Val(DTGridSetup.Rows(i).Item(4))
                            Else
                                GridView1.Columns(FieldName).Width = 0
                            End If
                        End If
                    Catch ex As Exception

                    End Try
                Catch ex As Exception

                End Try
            Next


            ' Splitting an empty Num yields one empty string, which the check below skips, so an
            ' empty argument changes nothing.
            For Each Str As String In Num.Split(",")

                If Str = "" Then Continue For
                Try


                    ' Val turns the entry into a column index; an index out of range throws and
                    ' only that entry is skipped.
                    GridView1.Columns(Val(Str)).ImageAlignment = StringAlignment.Far
                Catch ex As Exception

                End Try

            Next

            For Each Str As String In NumTOT.Split(",")

                If Str = "" Then Continue For
                Try
                    Dim V As Integer = Val(Str)
                    ' Each listed column gets a Sum total in its footer summary item, shown as the
                    ' plain number through "{0}".
                    GridView1.Columns(V).SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                    GridView1.Columns(V).SummaryItem.DisplayFormat = "{0}"
                Catch ex As Exception

                End Try

            Next
            ' GrpChk records whether any branch below grouped the grid; it decides later whether
            ' the focus moves to the last row.
            Dim GrpChk As Boolean = False
            ' The back button's visibility depends on the original report name, checked before any
            ' grid shaping specific to the current report.
            If Reportbutton_Original = "AC_DEBTORSUMMARY" Then

                BTNBack.Visibility = True
            Else
                BTNBack.Visibility = BarItemVisibility.Always
            End If

            ' Bank and cash books keep a running balance in column 5, built from each row's own
            ' value in that column; columns 3 and 4 are summed too.
            If Reportbutton.Name = "AC_BANK_BOOK" _
                Or Reportbutton.Name = "AC_CASH_BOOK" _
                Or Reportbutton.Name = "AC_CASH_BOOK_INFO" Then

                Dim CrAmt, DrAmt, ClAmt As Decimal
                CrAmt = 0
                DrAmt = 0
                ClAmt = 0

                Dim ClStr As String = ""

                ' Each row's value is read before its cell is overwritten, and later rows still
                ' hold their original values, so the running sum uses original figures throughout.
                For ik As Integer = 0 To GridView1.RowCount - 1
                    Dim Cr, Dr, Cl As Decimal
                    Cr = 0
                    Dr = 0
                    Cl = 0
                    If Not IsDBNull(GridView1.GetRowCellValue(ik, GridView1.Columns(3))) Then Cr = Val(GridView1.GetRowCellValue(ik, GridView1.Columns(3)))
                    If Not IsDBNull(GridView1.GetRowCellValue(ik, GridView1.Columns(4))) Then Dr = Val(GridView1.GetRowCellValue(ik, GridView1.Columns(4)))
                    If Not IsDBNull(GridView1.GetRowCellValue(ik, GridView1.Columns(5))) Then Cl = Val(GridView1.GetRowCellValue(ik, GridView1.Columns(5)))

                    CrAmt += Cr

                    DrAmt += Dr
                    ClAmt += Cl

                    ' The sign becomes a suffix: Cl values 100, -250, 50 give running totals 100,
                    ' -150, -100, shown as "100.Dr", "150.Cr" and "100.Cr".
                    If ClAmt < 0 Then
                        ClStr = Math.Abs(ClAmt) & ".Cr"
                    Else
                        ClStr = ClAmt & ".Dr"

                    End If


                    ' The balance column now holds text with a Cr or Dr suffix rather than a
                    ' number.
                    GridView1.SetRowCellValue(ik, GridView1.Columns(5), ClStr)

                Next

                ' ConFormat takes the last row's balance, e.g. "Balance:100.Cr"; with no rows
                ' ClStr stays empty and the result is "Balance:".
                ConFormat = "Balance:" & ClStr
            End If
            ' Journal, account, day-book, incentive and points ledgers follow the same
            ' running-balance logic, one column further right: values come from column 6 and the
            ' result is written back there.
            If Reportbutton.Name = "AC_JOURNAL_BOOK" _
                Or Reportbutton.Name = "AC_ACCOUNTLEDGER" _
                Or Reportbutton.Name = "AC_DAYBOOKLEDGER" _
                Or Reportbutton.Name = "SI_INCENTIVE_LEDGER" _
                Or Reportbutton.Name = "SI_POINTS_LEDGER" Then

                Dim CrAmt, DrAmt, ClAmt As Decimal
                CrAmt = 0
                DrAmt = 0
                ClAmt = 0

                Dim ClStr As String = ""

                For ik As Integer = 0 To GridView1.RowCount - 1
                    Dim Cr, Dr, Cl As Decimal
                    Cr = 0
                    Dr = 0
                    Cl = 0
                    If Not IsDBNull(GridView1.GetRowCellValue(ik, GridView1.Columns(4))) Then Cr = Val(GridView1.GetRowCellValue(ik, GridView1.Columns(4)))
                    If Not IsDBNull(GridView1.GetRowCellValue(ik, GridView1.Columns(5))) Then Dr = Val(GridView1.GetRowCellValue(ik, GridView1.Columns(5)))
                    If Not IsDBNull(GridView1.GetRowCellValue(ik, GridView1.Columns(6))) Then Cl = Val(GridView1.GetRowCellValue(ik, GridView1.Columns(6)))

                    CrAmt += Cr
                    DrAmt += Dr
                    ClAmt += Cl


                    If ClAmt < 0 Then
                        ClStr = Math.Abs(ClAmt) & ".Cr"
                    Else
                        ClStr = ClAmt & ".Dr"

                    End If


                    GridView1.SetRowCellValue(ik, GridView1.Columns(6), ClStr)

                Next

                ConFormat = "Balance:" & ClStr
            End If

            ' The stock ledger keeps a numeric running balance in column 9 with no Cr or Dr
            ' suffix, so negative totals keep their minus sign.
            If Reportbutton.Name = "PR_STOCK_LEDGER" Then

                Dim CrAmt, DrAmt, ClAmt As Decimal
                CrAmt = 0
                DrAmt = 0
                ClAmt = 0

                Dim ClStr As String = ""

                For ik As Integer = 0 To GridView1.RowCount - 1
                    Dim Cr, Dr, Cl As Decimal
                    Cr = 0
                    Dr = 0
                    Cl = 0
                    If Not IsDBNull(GridView1.GetRowCellValue(ik, GridView1.Columns(7))) Then Cr = Val(GridView1.GetRowCellValue(ik, GridView1.Columns(7)))
                    If Not IsDBNull(GridView1.GetRowCellValue(ik, GridView1.Columns(8))) Then Dr = Val(GridView1.GetRowCellValue(ik, GridView1.Columns(8)))
                    If Not IsDBNull(GridView1.GetRowCellValue(ik, GridView1.Columns(9))) Then Cl = Val(GridView1.GetRowCellValue(ik, GridView1.Columns(9)))

                    CrAmt += Cr
                    DrAmt += Dr
                    ClAmt += Cl


                    If ClAmt < 0 Then
                        ClStr = ClAmt
                    Else
                        ClStr = ClAmt

                    End If


                    ' ClStr holds the Decimal total converted to text, e.g. totals 10 and -4 write
                    ' "10" and "6" to the two rows.
                    GridView1.SetRowCellValue(ik, GridView1.Columns(9), ClStr)

                Next

                ConFormat = "Balance:" & ClStr
            End If

            ' The group ledger groups rows by column 2 and hides the panel above the grid where
            ' grouping is shown.
            If Reportbutton.Name = "AC_GROUP_LEDGER" Then

                GridView1.Columns(2).Group()
                GridView1.OptionsView.ShowGroupPanel = False
                GrpChk = True

            End If

            ' These summaries group by column 0 and put Debit and Credit sums in every group
            ' footer; clearing GroupSummary first keeps repeated calls from adding the same items
            ' twice.
            If Reportbutton.Name = "AC_TRIAL_BALANCE_SUMMARY" _
            Or Reportbutton.Name = "AC_TRANSANCTION_SUMMARY" Then
                GrpChk = True
                GridView1.OptionsView.ShowGroupPanel = False
                GridView1.OptionsView.ShowFooter = True

                GridView1.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
                GridView1.GroupSummary.Clear()

                GridView1.Columns(0).Group()


                Dim groupSummaryItem1 As New GridGroupSummaryItem()

                groupSummaryItem1.FieldName = "Debit"
                groupSummaryItem1.SummaryType = DevExpress.Data.SummaryItemType.Sum
                ' "{0:0}" shows the sum with no decimals, so a group total of 1234.56 is displayed
                ' as 1235.
                groupSummaryItem1.DisplayFormat = "{0:0}"
                groupSummaryItem1.ShowInGroupColumnFooter = GridView1.Columns("Debit")

                GridView1.GroupSummary.Add(groupSummaryItem1)

                Dim groupSummaryItem2 As New GridGroupSummaryItem()

                groupSummaryItem2.FieldName = "Credit"
                groupSummaryItem2.SummaryType = DevExpress.Data.SummaryItemType.Sum
                groupSummaryItem2.DisplayFormat = "{0:0}"
                groupSummaryItem2.ShowInGroupColumnFooter = GridView1.Columns("Credit")

                GridView1.GroupSummary.Add(groupSummaryItem2)
            End If

            ' The detailed trial balance adds opening and closing Cr and Dr sums to the Debit and
            ' Credit group sums, still grouped by column 0.
            If Reportbutton.Name = "AC_TRIAL_BALANCE_DETAILED" Then
                GrpChk = True

                GridView1.OptionsView.ShowGroupPanel = False
                GridView1.OptionsView.ShowFooter = True

                GridView1.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
                GridView1.GroupSummary.Clear()

                GridView1.Columns(0).Group()


                Dim groupSummaryItem1 As New GridGroupSummaryItem()

                groupSummaryItem1.FieldName = "Debit"
                groupSummaryItem1.SummaryType = DevExpress.Data.SummaryItemType.Sum
                groupSummaryItem1.DisplayFormat = "{0:0}"
                groupSummaryItem1.ShowInGroupColumnFooter = GridView1.Columns("Debit")

                GridView1.GroupSummary.Add(groupSummaryItem1)
                Dim groupSummaryItem2 As New GridGroupSummaryItem()

                groupSummaryItem2.FieldName = "Credit"
                groupSummaryItem2.SummaryType = DevExpress.Data.SummaryItemType.Sum

                groupSummaryItem2.DisplayFormat = "{0:0}"
                groupSummaryItem2.ShowInGroupColumnFooter = GridView1.Columns("Credit")

                GridView1.GroupSummary.Add(groupSummaryItem2)


                Dim groupSummaryItem3 As New GridGroupSummaryItem()

                groupSummaryItem3.FieldName = "OpCr"
                groupSummaryItem3.SummaryType = DevExpress.Data.SummaryItemType.Sum
                groupSummaryItem3.DisplayFormat = "{0:0}"
                groupSummaryItem3.ShowInGroupColumnFooter = GridView1.Columns("OpCr")

                GridView1.GroupSummary.Add(groupSummaryItem3)

                Dim groupSummaryItem4 As New GridGroupSummaryItem()

                groupSummaryItem4.FieldName = "OpDr"
                groupSummaryItem4.SummaryType = DevExpress.Data.SummaryItemType.Sum

                groupSummaryItem4.DisplayFormat = "{0:0}"
                groupSummaryItem4.ShowInGroupColumnFooter = GridView1.Columns("OpDr")

                GridView1.GroupSummary.Add(groupSummaryItem4)

                Dim groupSummaryItem5 As New GridGroupSummaryItem()

                groupSummaryItem5.FieldName = "ClCr"
                groupSummaryItem5.SummaryType = DevExpress.Data.SummaryItemType.Sum
                groupSummaryItem5.DisplayFormat = "{0:0}"
                groupSummaryItem5.ShowInGroupColumnFooter = GridView1.Columns("ClCr")

                GridView1.GroupSummary.Add(groupSummaryItem5)


                Dim groupSummaryItem6 As New GridGroupSummaryItem()

                groupSummaryItem6.FieldName = "ClDr"
                groupSummaryItem6.SummaryType = DevExpress.Data.SummaryItemType.Sum
                groupSummaryItem6.DisplayFormat = "{0:0}"
                groupSummaryItem6.ShowInGroupColumnFooter = GridView1.Columns("ClDr")

                GridView1.GroupSummary.Add(groupSummaryItem6)

            End If


            ' The points summary groups by column 2 and sums six balance and value columns, shown
            ' with two decimals as in "{0:0.00}".
            If Reportbutton.Name = "SI_POINTS_SUMMARY" Then
                GrpChk = True

                GridView1.OptionsView.ShowGroupPanel = False
                GridView1.OptionsView.ShowFooter = True

                GridView1.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
                GridView1.GroupSummary.Clear()

                GridView1.Columns(2).Group()


                Dim groupSummaryItem1 As New GridGroupSummaryItem()

                groupSummaryItem1.FieldName = "Current Balance"
                groupSummaryItem1.SummaryType = DevExpress.Data.SummaryItemType.Sum
                groupSummaryItem1.DisplayFormat = "{0:0.00}"
                groupSummaryItem1.ShowInGroupColumnFooter = GridView1.Columns("Current Balance")

                GridView1.GroupSummary.Add(groupSummaryItem1)
                Dim groupSummaryItem2 As New GridGroupSummaryItem()

                groupSummaryItem2.FieldName = "Salesvalue"
                groupSummaryItem2.SummaryType = DevExpress.Data.SummaryItemType.Sum

                groupSummaryItem2.DisplayFormat = "{0:0.00}"
                groupSummaryItem2.ShowInGroupColumnFooter = GridView1.Columns("Salesvalue")

                GridView1.GroupSummary.Add(groupSummaryItem2)


                Dim groupSummaryItem3 As New GridGroupSummaryItem()

                groupSummaryItem3.FieldName = "Opening Balance"
                groupSummaryItem3.SummaryType = DevExpress.Data.SummaryItemType.Sum
                groupSummaryItem3.DisplayFormat = "{0:0.00}"
                groupSummaryItem3.ShowInGroupColumnFooter = GridView1.Columns("Opening Balance")

                GridView1.GroupSummary.Add(groupSummaryItem3)

                Dim groupSummaryItem4 As New GridGroupSummaryItem()

                groupSummaryItem4.FieldName = "Closing Balance"
                groupSummaryItem4.SummaryType = DevExpress.Data.SummaryItemType.Sum

                groupSummaryItem4.DisplayFormat = "{0:0.00}"
                groupSummaryItem4.ShowInGroupColumnFooter = GridView1.Columns("Closing Balance")

                GridView1.GroupSummary.Add(groupSummaryItem4)


                Dim groupSummaryItem5 As New GridGroupSummaryItem()

                groupSummaryItem5.FieldName = "Debit"
                groupSummaryItem5.SummaryType = DevExpress.Data.SummaryItemType.Sum
                groupSummaryItem5.DisplayFormat = "{0:0.00}"
                groupSummaryItem5.ShowInGroupColumnFooter = GridView1.Columns("Debit")

                GridView1.GroupSummary.Add(groupSummaryItem5)


                Dim groupSummaryItem6 As New GridGroupSummaryItem()

                groupSummaryItem6.FieldName = "Credit"
                groupSummaryItem6.SummaryType = DevExpress.Data.SummaryItemType.Sum
                groupSummaryItem6.DisplayFormat = "{0:0.00}"
                groupSummaryItem6.ShowInGroupColumnFooter = GridView1.Columns("Credit")

                GridView1.GroupSummary.Add(groupSummaryItem6)

            End If
            ' This second stock-ledger pass runs after the column 9 pass above and turns column 8
            ' into a running total: values 10, 5, -3 become 10, 15, 12, giving ConFormat
            ' "Stock:12", which replaces the earlier "Balance:" text.
            If Reportbutton.Name = "PR_STOCK_LEDGER" Then

                Dim CrAmt, DrAmt, ClAmt As Decimal
                CrAmt = 0
                DrAmt = 0
                ClAmt = 0


                For ik As Integer = 0 To GridView1.RowCount - 1
                    If Not IsDBNull(GridView1.GetRowCellValue(ik, GridView1.Columns(8))) Then ClAmt += Val(GridView1.GetRowCellValue(ik, GridView1.Columns(8)))

                    GridView1.SetRowCellValue(ik, GridView1.Columns(8), ClAmt)

                Next
                GridView1.SetRowCellValue(GridView1.RowCount - 1, GridView1.Columns(8), ClAmt)

                ConFormat = "Stock:" & ClAmt
            End If


            ' The tank sales report groups by column 1 and hides the group panel, like the group
            ' ledger.
            If Reportbutton.Name = "SI_TANK_SALES_STOCK_REPORT" Then

                GridView1.Columns(1).Group()
                GridView1.OptionsView.ShowGroupPanel = False
                GrpChk = True
            End If
            ' For reports left ungrouped, the focus moves to the last row, which for ledger
            ' reports holds the final running balance.
            If GrpChk = False Then
                GridView1.MoveLast()

            End If
            Try
                ' An empty Value5 for this report hides the API send button; this method only ever
                ' hides it and never shows it again, and a failed lookup leaves it as it was.
                APIMessage = General_Class.SingleString("Select Value5 From General_Settings WHERE DESCRIPTION='" + Reportbutton.Name.Replace("'", "''") + "'")
                If APIMessage = "" Then
                    BTN_SendAPI.Visibility = BarItemVisibility.Never
                End If
            Catch ex As Exception

            End Try

        Catch ex As Exception

        End Try

    End Sub
End Class
