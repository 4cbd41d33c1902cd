''' <summary>
''' GSTR-1: outward supplies of the period, one row per invoice and tax rate (B2B where the buyer has a GSTIN,
''' else B2C), with taxable value, CGST, SGST, IGST, cess and invoice value, and a total row. Hosted in the tax
''' report's panel, which reads DGV and SubTitle.
''' </summary>
Public Class Sales_GSTR1
    Public Invoicevalue As String = ""
    Public GST_Condition As String = ""
    Public SubTitle As String = "GSTR-1"

    Private Sub Sales_GSTR1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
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
            Dim dt = GST_Data.NewTable("Invoice No", "Date", "Party", "GSTIN", "Type", "Rate:n", "Taxable:n", "CGST:n", "SGST:n", "IGST:n", "Cess:n", "Invoice Value:n")
            For Each g In lines.Rows.Cast(Of DataRow).GroupBy(Function(r) New With {Key .VNo = PrintSql.Str(r, "VNo"), Key .Rate = PrintSql.Dec(r, "GstRate")})
                Dim f = g.First
                dt.Rows.Add(g.Key.VNo, Format(f("Date"), "dd/MM/yyyy"), f("Party"), f("GSTIN"), If(PrintSql.Str(f, "GSTIN").Trim = "", "B2C", "B2B"), g.Key.Rate,
                            GST_Data.Sum(g, "Taxable"), GST_Data.Sum(g, "CGST"), GST_Data.Sum(g, "SGST"), GST_Data.Sum(g, "IGST"), GST_Data.Sum(g, "Cess"), PrintSql.Dec(f, "InvoiceValue"))
            Next
            Dim inv = dt.Rows.Cast(Of DataRow).GroupBy(Function(r) r("Invoice No")).Sum(Function(g) PrintSql.Dec(g.First, "Invoice Value"))
            dt.Rows.Add("TOTAL", "", "", "", "", 0D, GST_Data.Sum(dt.Rows.Cast(Of DataRow), "Taxable"), GST_Data.Sum(dt.Rows.Cast(Of DataRow), "CGST"),
                        GST_Data.Sum(dt.Rows.Cast(Of DataRow), "SGST"), GST_Data.Sum(dt.Rows.Cast(Of DataRow), "IGST"), GST_Data.Sum(dt.Rows.Cast(Of DataRow), "Cess"), inv)
            SubTitle = "GSTR-1 " & Format(FromDate.DateTime, "dd-MM-yyyy") & " to " & Format(ToDate.DateTime, "dd-MM-yyyy")
            GST_Data.Show(DGV, dt, SubTitle)
        Catch ex As Exception
            Error_Update("GSTR-1: " & ex.Message)
        End Try
    End Sub
End Class
