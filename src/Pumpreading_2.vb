''' <summary>
''' Pump closing: the meter readings of every pump nozzle (Master_Nosil) for a day. The opening reading is the
''' nozzle's last closing (or its opening reading); the closing and testing litres are entered; the sale is
''' closing less opening less testing, priced at the product's sales rate, and set beside the quantity billed
''' for that product that day. Saved in Pump_Reading, one row per nozzle and day.
''' </summary>
Public Class Pumpreading_2

    Private Sub Pumpreading_2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' One day is shown, so the To label and date are hidden.
        LabelFrom.Text = "Date"
        LabelTo.Visible = False
        ToDate.Visible = False
        FromDate.DateTime = Today
        LoadReadings()
    End Sub

    Private Sub BTN_Show_Click(sender As Object, e As EventArgs) Handles BTN_Show.Click
        LoadReadings()
    End Sub

    Public Sub LoadReadings()
        Try
            Dim d = FromDate.DateTime.Date
            Dim dt = GST_Data.NewTable("NosilID:n", "Nozzle", "ProductID:n", "Product", "Opening:n", "Closing:n", "Testing:n", "Sales Qty:n", "Rate:n", "Amount:n", "Billed Qty:n", "Difference:n")
            ' Readings already saved for the day. The range from midnight to the next midnight
            ' catches any time of day.
            Dim saved = Sql_Table(SqlOnError.Raise, "SELECT Nosil, Opening, Closing, Testing, Rate FROM Pump_Reading WHERE Date >= @p0 AND Date < @p1", d, d.AddDays(1))
            For Each n As DataRow In Sql_Table(SqlOnError.Raise, "SELECT N.ID, ISNULL(N.Name,'') AS Name, ISNULL(N.Product,0) AS Product, ISNULL(MP.Name,'') AS ProductName, ISNULL(N.OpeningReading,0) AS OpeningReading, ISNULL(MP.SalesRate,0) AS SalesRate FROM Master_Nosil N LEFT JOIN Master_Product MP ON MP.ID=N.Product ORDER BY N.ID").Rows
                Dim id = CLng(PrintSql.Dec(n, "ID"))
                Dim opening As Decimal, closing As Decimal, testing As Decimal = 0, rate = PrintSql.Dec(n, "SalesRate")
                ' A nozzle with a saved row shows it as stored. That includes its stored rate
                ' instead of the product's current sales rate.
                Dim s = saved.Rows.Cast(Of DataRow).FirstOrDefault(Function(r) CLng(PrintSql.Dec(r, "Nosil")) = id)
                If s IsNot Nothing Then
                    opening = PrintSql.Dec(s, "Opening") : closing = PrintSql.Dec(s, "Closing") : testing = PrintSql.Dec(s, "Testing") : rate = PrintSql.Dec(s, "Rate")
                Else
                    ' Otherwise the opening is the latest closing before this day, with ties on
                    ' date going to the highest ID. Without one, it is the nozzle's
                    ' OpeningReading.
                    Dim last = Sql_Scalar(SqlOnError.Raise, "SELECT TOP 1 Closing FROM Pump_Reading WHERE Nosil=@p0 AND Date < @p1 ORDER BY Date DESC, ID DESC", id, d)
                    opening = If(last Is Nothing, PrintSql.Dec(n, "OpeningReading"), CDec(last))
                    ' Closing starts equal to opening, so the sale is 0 until a closing is
                    ' entered.
                    closing = opening
                End If
                ' The billed quantity sums every sale of the nozzle's product that day. Two
                ' nozzles on one product each show the full total.
                Dim billed = Sql_Scalar(SqlOnError.Raise, "SELECT SUM(SB.Quantity) FROM Sales_Body SB JOIN Sales_Header SH ON SH.VNo=SB.VNo WHERE SB.Product=@p0 AND SH.Date >= @p1 AND SH.Date < @p2", CLng(PrintSql.Dec(n, "Product")), d, d.AddDays(1))
                ' Sales Qty, Amount and Difference start at 0 and are filled by Recalc below.
                dt.Rows.Add(id, n("Name"), PrintSql.Dec(n, "Product"), n("ProductName"), opening, closing, testing, 0D, rate, 0D, If(billed Is Nothing, 0D, CDec(billed)), 0D)
            Next
            For Each r As DataRow In dt.Rows
                Recalc(r)
            Next
            GST_Data.Show(DGV, dt, "Pump Closing " & Format(d, "dd/MM/yyyy"))
            For Each c As DataGridViewColumn In DGV.Columns
                c.ReadOnly = Not (c.Name = "Closing" OrElse c.Name = "Testing")
            Next
            ' The IDs stay in the table for SaveReadings but are hidden from the user.
            DGV.Columns("NosilID").Visible = False
            DGV.Columns("ProductID").Visible = False
        Catch ex As Exception
            Error_Update("Pump closing: " & ex.Message)
        End Try
    End Sub

    Private Shared Sub Recalc(ByVal r As DataRow)
        ' Opening 1000, closing 1250 and testing 5 give 245 litres. At rate 100 that is 24500.00;
        ' with 240 billed, the difference is 5.
        Dim qty = PrintSql.Dec(r, "Closing") - PrintSql.Dec(r, "Opening") - PrintSql.Dec(r, "Testing")
        r("Sales Qty") = qty
        r("Amount") = Math.Round(qty * PrintSql.Dec(r, "Rate"), 2)
        r("Difference") = qty - PrintSql.Dec(r, "Billed Qty")
    End Sub

    Private Sub DGV_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellEndEdit
        ' Recalc works on the bound DataRow, so the grid shows the new values at once.
        Dim rv = TryCast(DGV.Rows(e.RowIndex).DataBoundItem, DataRowView)
        If rv IsNot Nothing Then Recalc(rv.Row)
    End Sub

    ''' <summary>Stores the day's readings; returns "" when saved, else why not.</summary>
    Public Function SaveReadings() As String
        DGV.EndEdit()
        Dim dt = TryCast(DGV.DataSource, DataTable)
        If dt Is Nothing OrElse dt.Rows.Count = 0 Then Return "No nozzle to save"
        For Each r As DataRow In dt.Rows
            Recalc(r)
            ' A negative sale on any row stops the save before anything is deleted.
            If PrintSql.Dec(r, "Sales Qty") < 0 Then Return "The closing reading of " & PrintSql.Str(r, "Nozzle") & " is below its opening and testing"
        Next
        Dim d = FromDate.DateTime.Date
        ' The day's rows are deleted and every nozzle is inserted again, so saving twice leaves
        ' one row per nozzle. Company is taken from MAINFORM.CompanyName.Tag.
        Sql_Execute(SqlOnError.Raise, "DELETE FROM Pump_Reading WHERE Date >= @p0 AND Date < @p1", d, d.AddDays(1))
        For Each r As DataRow In dt.Rows
            Sql_Execute(SqlOnError.Raise, "INSERT INTO Pump_Reading (Date, Nosil, Product, Opening, Closing, Testing, SalesQty, Rate, Amount, BilledQty, Company) VALUES (@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10)",
                          d, CLng(PrintSql.Dec(r, "NosilID")), CLng(PrintSql.Dec(r, "ProductID")), PrintSql.Dec(r, "Opening"), PrintSql.Dec(r, "Closing"), PrintSql.Dec(r, "Testing"),
                          PrintSql.Dec(r, "Sales Qty"), PrintSql.Dec(r, "Rate"), PrintSql.Dec(r, "Amount"), PrintSql.Dec(r, "Billed Qty"), CLng(Val(MAINFORM.CompanyName.Tag)))
        Next
        Return ""
    End Function

    Private Sub BTN_Save_Click(sender As Object, e As EventArgs) Handles BTN_Save.Click
        Try
            Dim m = SaveReadings()
            ' An empty answer means saved. A failing SQL call raises, and its message is shown by
            ' the Catch.
            MsgBox(If(m = "", "Saved", m))
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
