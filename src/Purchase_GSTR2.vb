''' <summary>
''' GSTR-2: inward supplies (purchases) of the period, one row per bill and tax rate, with the supplier's
''' GSTIN, taxable value and the input tax (CGST, SGST, IGST, cess), and a total row.
''' </summary>
Public Class Purchase_GSTR2
    Public SubTitle As String = "GSTR-2"

    Private Sub Purchase_GSTR2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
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
            Dim lines = GST_Data.Lines("Purchase", FromDate.DateTime, ToDate.DateTime)
            Dim dt = GST_Data.NewTable("Bill No", "Date", "Supplier", "GSTIN", "Rate:n", "Taxable:n", "CGST:n", "SGST:n", "IGST:n", "Cess:n", "Invoice Value:n")
            For Each g In lines.Rows.Cast(Of DataRow).GroupBy(Function(r) New With {Key .VNo = PrintSql.Str(r, "VNo"), Key .Rate = PrintSql.Dec(r, "GstRate")})
                Dim f = g.First
                dt.Rows.Add(g.Key.VNo, Format(f("Date"), "dd/MM/yyyy"), f("Party"), f("GSTIN"), g.Key.Rate,
                            GST_Data.Sum(g, "Taxable"), GST_Data.Sum(g, "CGST"), GST_Data.Sum(g, "SGST"), GST_Data.Sum(g, "IGST"), GST_Data.Sum(g, "Cess"), PrintSql.Dec(f, "InvoiceValue"))
            Next
            Dim rows = dt.Rows.Cast(Of DataRow).ToList
            Dim inv = rows.GroupBy(Function(r) r("Bill No")).Sum(Function(g) PrintSql.Dec(g.First, "Invoice Value"))
            dt.Rows.Add("TOTAL", "", "", "", 0D, GST_Data.Sum(rows, "Taxable"), GST_Data.Sum(rows, "CGST"), GST_Data.Sum(rows, "SGST"), GST_Data.Sum(rows, "IGST"), GST_Data.Sum(rows, "Cess"), inv)
            SubTitle = "GSTR-2 " & Format(FromDate.DateTime, "dd-MM-yyyy") & " to " & Format(ToDate.DateTime, "dd-MM-yyyy")
            GST_Data.Show(DGV, dt, SubTitle)
        Catch ex As Exception
            Error_Update("GSTR-2: " & ex.Message)
        End Try
    End Sub
End Class
