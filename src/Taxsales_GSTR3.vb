''' <summary>
''' GSTR-3B: the period's summary. Outward supplies (sales less sales returns), eligible input tax (purchases
''' less purchase returns) and the tax payable (output less input, per head).
''' </summary>
Public Class Taxsales_GSTR3
    ''' <summary>
    ''' Replaced with the dated title on every load.
    ''' </summary>
    Public SubTitle As String = "GSTR-3B"

    Private Sub Taxsales_GSTR3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Hosted in the tax report's panel (no MDI parent): fill it.
        If Not TopLevel AndAlso MdiParent Is Nothing Then Dock = DockStyle.Fill
        ' The default period runs from the first of the current month to today.
        FromDate.DateTime = New Date(Today.Year, Today.Month, 1)
        ToDate.DateTime = Today
        LoadReport()
    End Sub

    Private Sub BTN_Show_Click(sender As Object, e As EventArgs) Handles BTN_Show.Click
        LoadReport()
    End Sub

    ''' <summary>
    ''' Returns five sums in the order Taxable, IGST, CGST, SGST, Cess, which LoadReport indexes 0
    ''' to 4. A failed fetch is treated as no lines.
    ''' </summary>
    Private Function Totals(ByVal Kind As String) As Decimal()
        Dim rows As List(Of DataRow)
        Try
            rows = GST_Data.Lines(Kind, FromDate.DateTime, ToDate.DateTime).Rows.Cast(Of DataRow).ToList
        Catch ex As Exception
            rows = New List(Of DataRow)
        End Try
        Return {GST_Data.Sum(rows, "Taxable"), GST_Data.Sum(rows, "IGST"), GST_Data.Sum(rows, "CGST"), GST_Data.Sum(rows, "SGST"), GST_Data.Sum(rows, "Cess")}
    End Function

    Public Sub LoadReport()
        Try
            Dim sales = Totals("Sales"), sret = Totals("SALESRETURN"), purch = Totals("Purchase"), pret = Totals("PURCHASERETURN")
            Dim dt = GST_Data.NewTable("Section", "Description", "Taxable:n", "IGST:n", "CGST:n", "SGST:n", "Cess:n")
            ' Example for index 1 (IGST): sales 1000, returns 100, purchases 600, purchase returns
            ' 50 give outward 900, input credit 550 and payable 350.
            Dim outw(4), itc(4), pay(4) As Decimal
            For i = 0 To 4
                outw(i) = sales(i) - sret(i)
                itc(i) = purch(i) - pret(i)
                pay(i) = outw(i) - itc(i)
            Next
            dt.Rows.Add("3.1(a)", "Outward taxable supplies (sales)", sales(0), sales(1), sales(2), sales(3), sales(4))
            ' Returns are shown negated, so each net row equals the sum of the two rows above it.
            dt.Rows.Add("3.1(a)", "Less: sales returns", -sret(0), -sret(1), -sret(2), -sret(3), -sret(4))
            dt.Rows.Add("3.1", "Net outward supplies", outw(0), outw(1), outw(2), outw(3), outw(4))
            dt.Rows.Add("4(A)(5)", "Input tax credit (purchases)", purch(0), purch(1), purch(2), purch(3), purch(4))
            dt.Rows.Add("4(B)", "Less: purchase returns", -pret(0), -pret(1), -pret(2), -pret(3), -pret(4))
            dt.Rows.Add("4(C)", "Net input tax credit", itc(0), itc(1), itc(2), itc(3), itc(4))
            ' Taxable value is not a tax, so the payable row shows 0 in that column.
            dt.Rows.Add("6.1", "Tax payable (output less input)", 0D, pay(1), pay(2), pay(3), pay(4))
            SubTitle = "GSTR-3B " & Format(FromDate.DateTime, "dd-MM-yyyy") & " to " & Format(ToDate.DateTime, "dd-MM-yyyy")
            GST_Data.Show(DGV, dt, SubTitle)
        Catch ex As Exception
            ' Failures are logged rather than raised, so the earlier grid stays on screen.
            Error_Update("GSTR-3B: " & ex.Message)
        End Try
    End Sub
End Class
