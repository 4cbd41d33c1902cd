Imports DevExpress.XtraCharts

Partial Public Class frmChart

    ''' <summary>
    ''' Adds up the values of the query's rows (column 0 a date, the others amounts) per period
    ''' of the chosen category (Condi: month, year or day) and shows one series per amount column.
    ''' Chart_Period's @P0-@P2 are the chosen dates and the signed-in company.
    ''' </summary>
    Sub Draw_Chart(ByVal Title As String, ByVal Qry As String, ByVal Chart As ViewType)
        Try
            Sales_Type()
            ' The three values fill @P0-@P2 in order: the from date, the to date, and the company
            ' ID held in the status bar's Tag. Val turns a blank Tag into 0.
            Dim DT As DataTable = Sql_Table(Qry, Tfromdate.Value.Date, Ttodate.Value.Date, CLng(Val(MAINFORM.CompanyName.Tag)))
            ' Old series and titles are cleared before the Nothing check, so a query that returns
            ' nothing leaves an empty chart.
            ChartControl1.Series.Clear()
            ChartControl1.Titles.Clear()
            If DT Is Nothing Then Exit Sub
            Dim Periods As New List(Of String)
            Dim Sums As New Dictionary(Of String, Double())
            For Each Row As DataRow In DT.Rows
                If IsDBNull(Row(0)) Then Continue For
                ' The key is the row's date formatted with Condi, so rows in one period share a
                ' key. With a month format, two dates in the same month add into one bucket.
                Dim Key As String = Format(CDate(Row(0)), Condi)
                If Not Sums.ContainsKey(Key) Then
                    ' There is one slot per column. Slot 0, the date column, stays unused so that
                    ' column c sums into slot c.
                    Sums.Add(Key, New Double(DT.Columns.Count - 1) {})
                    ' Periods keeps first-seen order, which follows the query's Order By Date.
                    Periods.Add(Key)
                End If
                For c As Integer = 1 To DT.Columns.Count - 1
                    ' Null amounts are skipped, and Val reads non-numeric text as 0.
                    If Not IsDBNull(Row(c)) Then Sums(Key)(c) += Val(Row(c))
                Next
            Next
            ' The sort compares key text, not dates, so the order it gives depends on the Condi
            ' format. Daily keys with no Orderby keep query order.
            If Orderby <> "" Or ComboBoxEdit1.Text <> "Daily" Then Periods.Sort()
            For c As Integer = 1 To DT.Columns.Count - 1
                ' There is one series per amount column, named after its alias, such as Sales or
                ' Purchase.
                Dim S As New Series(DT.Columns(c).ColumnName, Chart)
                S.LabelsVisibility = DevExpress.Utils.DefaultBoolean.True
                For Each Key As String In Periods
                    ' Each period's total is rounded to two decimals for the label.
                    S.Points.Add(New SeriesPoint(Key, Math.Round(Sums(Key)(c), 2)))
                Next
                ChartControl1.Series.Add(S)
            Next
            Dim T As New ChartTitle
            ' The title appends the chosen from and to dates as dd/MM/yyyy.
            T.Text = Title & " " & Format(Tfromdate.Value, "dd/MM/yyyy") & " - " & Format(Ttodate.Value, "dd/MM/yyyy")
            ChartControl1.Titles.Add(T)
        Catch ex As Exception
            Error_Update("Chart: " & ex.Message)
        End Try
    End Sub

    Private Function Chart_Period() As String
        ' Only the date part of Date is compared, so the inclusive Between covers the whole last
        ' day. WhereCondi is appended as it stands.
        Return " Convert(Date,Date) Between @P0 And @P1 And Company=@P2" & WhereCondi
    End Function

    Sub Sales_Chart()
        Draw_Chart("Sales", "Select Date,InvoiceValue as Sales from Sales_Header Where " & Chart_Period() & " Order By Date", ViewType.Bar)
    End Sub

    Sub Product_Sales_Chart()
        ' Union All stacks sales rows (Sales amount, 0 Purchase) with purchase rows (0, amount),
        ' so each period sums both into separate columns. Both Chart_Period copies use the same
        ' @P0-@P2.
        Draw_Chart("Sales Vs Purchase", "Select Date,InvoiceValue as Sales,0 as Purchase from Sales_Header Where " & Chart_Period() & " Union All Select Date,0,InvoiceValue from Purchase_Header Where " & Chart_Period() & " Order By Date", ViewType.Bar)
    End Sub

    Sub Sales_Profit_Chart()
        ' An invoice's profit is the sum of its Sales_Body lines matched on VNo, with nulls
        ' counted as 0.
        Draw_Chart("Sales Profit", "Select SH.Date,SH.InvoiceValue as Sales,(Select Sum(IsNull(Profit,0)) from Sales_Body SB Where SB.VNo=SH.VNo) as Profit from Sales_Header SH Where " & Chart_Period() & " Order By Date", ViewType.Line)
    End Sub

    ''' <summary>
    ''' Draws the chart picked last (Select_Ed) again for a new category or period.
    ''' </summary>
    Private Sub Chart_Refresh(sender As Object, e As EventArgs) Handles ComboBoxEdit1.SelectedIndexChanged, Tfromdate.ValueChanged, Ttodate.ValueChanged
        ' Until a chart has been picked, a change of category or dates draws nothing.
        If Select_Ed = "" Then Exit Sub
        If Select_Ed = Sales_Vs_Purchase.Name Then
            Product_Sales_Chart()
        ElseIf Select_Ed = Sales_Profit.Name Then
            Sales_Profit_Chart()
        Else
            Sales_Chart()
        End If
    End Sub
End Class
