''' <summary>
''' GST return, HSN summary of outward supplies (GSTR-1 table 12): per HSN code and tax rate the quantity,
''' taxable value, taxes and total value, with a total row.
''' </summary>
Public Class GST_Return
    ''' <summary>
    ''' Invoicevalue and GST_Condition are passed unchanged to GST_Data.Lines as its InvoiceExpr and
    ''' GstCondition; an empty value keeps the defaults there.
    ''' </summary>
    Public Invoicevalue As String = ""
    Public GST_Condition As String = ""
    Public SubTitle As String = "HSN Summary"

    Private Sub GST_Return_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Hosted in the tax report's panel (no MDI parent): fill it.
        If Not TopLevel AndAlso MdiParent Is Nothing Then Dock = DockStyle.Fill
        FromDate.DateTime = New Date(Today.Year, Today.Month, 1)
        ToDate.DateTime = Today
        LoadReport()
    End Sub

    Private Sub BTN_Show_Click(sender As Object, e As EventArgs) Handles BTN_Show.Click
        LoadReport()
    End Sub

    Public Sub LoadReport()
        Try
            Dim lines = GST_Data.Lines("Sales", FromDate.DateTime, ToDate.DateTime, GST_Condition, Invoicevalue)
            Dim dt = GST_Data.NewTable("HSN", "Description", "UQC", "Rate:n", "Quantity:n", "Taxable:n", "CGST:n", "SGST:n", "IGST:n", "Cess:n", "Total Value:n")
            ' Grouping is on HSN and rate together, so one HSN sold at two rates gives two rows.
            ' The description is the product when the group has only one, else "Various".
            For Each g In lines.Rows.Cast(Of DataRow).GroupBy(Function(r) New With {Key .Hsn = PrintSql.Str(r, "HSN"), Key .Rate = PrintSql.Dec(r, "GstRate")})
                Dim f = g.First
                ' Total value is taxable value plus tax plus cess, for example 1000 + 180 + 0 =
                ' 1180.
                Dim tv = GST_Data.Sum(g, "Taxable"), tx = GST_Data.Sum(g, "TaxAmount"), cs = GST_Data.Sum(g, "Cess")
                dt.Rows.Add(g.Key.Hsn, If(g.Select(Function(r) PrintSql.Str(r, "Product")).Distinct.Count = 1, f("Product"), "Various"), f("Unit"), g.Key.Rate,
                            GST_Data.Sum(g, "Quantity"), tv, GST_Data.Sum(g, "CGST"), GST_Data.Sum(g, "SGST"), GST_Data.Sum(g, "IGST"), cs, tv + tx + cs)
            Next
            ' The rows are captured before the TOTAL row is added, so the total does not count
            ' itself. Its rate is 0.
            Dim rows = dt.Rows.Cast(Of DataRow).ToList
            dt.Rows.Add("TOTAL", "", "", 0D, GST_Data.Sum(rows, "Quantity"), GST_Data.Sum(rows, "Taxable"), GST_Data.Sum(rows, "CGST"), GST_Data.Sum(rows, "SGST"), GST_Data.Sum(rows, "IGST"), GST_Data.Sum(rows, "Cess"), GST_Data.Sum(rows, "Total Value"))
            SubTitle = "HSN Summary " & Format(FromDate.DateTime, "dd-MM-yyyy") & " to " & Format(ToDate.DateTime, "dd-MM-yyyy")
            GST_Data.Show(DGV, dt, SubTitle)
        Catch ex As Exception
            Error_Update("GST return: " & ex.Message)
        End Try
    End Sub
End Class
