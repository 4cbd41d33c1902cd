' Draws charts for a chosen date range. On load, the from/to pickers take the company period from
' master_company, and then the sales chart is drawn. Ribbon clicks choose one of three chart
' routines and store the clicked item's name in Select_Ed. A quick-range list fills both pickers
' with spans counted from today. Sales_Type turns the period combo into a date format pattern in
' Condi.
Imports System.Math

Partial Public Class frmChart
    Dim Condi As String = ""
    Dim WhereCondi As String = ""
    Dim Orderby As String = ""
    Dim Select_Ed As String = ""

    Sub Sales_Type()
        WhereCondi = " "
        If ComboBoxEdit1.Text = "Monthly" Then
            ' Only the Monthly choice sets Orderby; Yearly and Daily leave whatever value it
            ' already had.
            Condi = "yy/MM-MMM"
            Orderby = " Order By Month"
        ElseIf ComboBoxEdit1.Text = "Yearly" Then
            Condi = "yyyy"
        ElseIf ComboBoxEdit1.Text = "Daily" Then
            Condi = "dd.MM.yy"
        End If
    End Sub


    Private Sub frmChart_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Select_Ed starts on the sales chart item, which is the chart drawn at the end of Load.
        Select_Ed = Btn_Saleschart.Name
        Try
            Dim TDT As New DataTable
            TDT = Get_Datatable("Select startdate,enddate from master_company where id='" & MAINFORM.CompanyName.Tag & "'")
            ' If several rows come back, the last one wins. Any failure leaves the pickers
            ' unchanged, and Sales_Chart still runs.
            For i = 0 To TDT.Rows.Count - 1
                Tfromdate.Value = TDT.Rows(i)(0)
                Ttodate.Value = TDT.Rows(i)(1)
            Next
        Catch ex As Exception
        End Try

        Sales_Chart()
    End Sub

    Private Sub Chart_ItemClick(sender As Object, e As DevExpress.XtraBars.Ribbon.BackstageViewItemEventArgs) Handles Btn_Saleschart.ItemClick, Sales_Vs_Purchase.ItemClick, Sales_Profit.ItemClick

        If e.Item.Name = Btn_Saleschart.Name Then
            Sales_Chart()
        End If

        If e.Item.Name = Sales_Vs_Purchase.Name Then
            Product_Sales_Chart()
        End If

        If e.Item.Name = Sales_Profit.Name Then
            Sales_Profit_Chart()
        End If

        Select_Ed = e.Item.Name
    End Sub

    Private Sub TQuick_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TQuick.SelectedIndexChanged
        ' Val of a non-digit first character gives 0, so no branch runs and the dates stay as they
        ' were.
        Dim pos As Integer = Val(TQuick.Text.Substring(0, 1))
        If pos = 1 Then
            Tfromdate.Value = Date.Today
            Ttodate.Value = Date.Today
        ElseIf pos = 2 Then
            Dim Modnum_weekends As Integer = 6
            ' Weeks run Sunday to Saturday. On a Wednesday (DayOfWeek 3), the range is today-3 to
            ' today+3.
            Dim Modnum As Integer = (Modnum_weekends - (Date.Today.DayOfWeek))
            Dim dayofweek As Integer
            dayofweek = (Date.Today.DayOfWeek)
            Tfromdate.Value = Date.Today.AddDays(-(dayofweek))
            Ttodate.Value = Date.Today.AddDays(Modnum)
        ElseIf pos = 3 Then
            Dim dayinmonth As Integer = Date.DaysInMonth(Now.Year, Now.Month)
            ' On day 10 of a 30-day month, dayminus is 9 and dayplus is 21, so the range is the
            ' 1st to the 30th.
            Dim dayminus As Integer = Date.Today.Day - 1
            Dim dayplus As Integer = (dayinmonth - dayminus)
            Tfromdate.Value = Date.Today.AddDays(-dayminus)
            Ttodate.Value = Date.Today.AddDays(dayplus - 1)
        ElseIf pos = 4 Then
            Tfromdate.Value = Date.Today.AddDays(-1)
            Ttodate.Value = Date.Today.AddDays(-1)
        ElseIf pos = 5 Then
            Dim Modnum_days As Integer = 7
            ' On a Wednesday, Modnum_weekends is 4 and Modnum is 11, giving today-10 to today-4:
            ' last week's Sunday to Saturday.
            Dim Modnum_weekends As Integer = Date.Today.DayOfWeek + 1
            Dim Modnum As Integer = Modnum_weekends + Modnum_days
            Tfromdate.Value = Date.Today.AddDays(-Modnum + 1)
            Ttodate.Value = Date.Today.AddDays(-Modnum_weekends)
        ElseIf pos = 6 Then
            Dim daysinlastmonth As Integer
            Try
                Dim month As Integer = Now.Month
                If month = 1 Then
                    month = 12
                Else
                    month = Now.Month - 1
                End If
                daysinlastmonth = DateTime.DaysInMonth(Now.Year, month)
                Dim numberOfDays As Integer = Date.Today.Day + 1
                Dim finalnumber As Integer = daysinlastmonth + numberOfDays
                ' On 10 March with February at 28 days, numberOfDays is 11 and finalnumber is 39.
                ' That gives today-37 (1 February) to today-10 (28 February).
                Tfromdate.Value = Date.Today.AddDays(-finalnumber + 2)
                Ttodate.Value = Date.Today.AddDays(-numberOfDays + 1)
            Catch ex As Exception
            End Try
        ElseIf pos = 7 Then
            Try
                ' If no row comes back, Rows(0) throws, the exception is swallowed, and the
                ' pickers keep their values.
                Dim DT As DataTable = Get_Datatable("Select Startdate,Enddate From Master_Company where id='" & MAINFORM.CompanyName.Tag & "'")
                Using DT
                    Tfromdate.Value = DT.Rows(0)(0)
                    Ttodate.Value = DT.Rows(0)(1)
                End Using
            Catch ex As Exception
            End Try

        End If
    End Sub
End Class
