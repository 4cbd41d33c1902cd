Imports Newtonsoft.Json.Linq
Imports LanvaTec.PrintSql
''' <summary>
''' Reads the taxed lines of sales and purchase vouchers for the GST screens (Sales_GSTR1, Purchase_GSTR2,
''' Taxsales_GSTR3, GST_Return and the JSON / e-invoice screens) and splits each line's tax into CGST and SGST
''' (same state) or IGST (the party's GSTIN names another state than the company's).
''' </summary>
Friend Module GST_Data
    ''' <summary>
    ''' One row per voucher line between the dates (both included). InvoiceExpr, when given, is the SQL
    ''' expression for the invoice value (TaxGenerate's GST-benefit form, correlated on SB.VNo); GstCondition,
    ''' when given, is appended to the GSTR1B filter (" and BF='GST'").
    ''' </summary>
    Function Lines(ByVal Kind As String, ByVal FromDate As Date, ByVal ToDate As Date, Optional ByVal GstCondition As String = "", Optional ByVal InvoiceExpr As String = "") As DataTable
        ' Table names come from Kind, so "Sales" reads Sales_Header and Sales_Body. A Kind that
        ' does not start with "SALES" (case-insensitive) selects 0 for taxable value and rate, and
        ' the loop below derives both.
        Dim header As String = Kind & "_Header", body As String = Kind & "_Body"
        Dim isSales As Boolean = Kind.ToUpper.StartsWith("SALES")
        Dim taxable As String = If(isSales, "ISNULL(B.Taxable,0)", "0")
        Dim rate As String = If(isSales, "ISNULL(B.TaxRate,0)", "0")
        ' A non-blank InvoiceExpr replaces the stored invoice value word for word in the SELECT.
        Dim invoice As String = If(InvoiceExpr.Trim = "", "ISNULL(SB.InvoiceValue,0)", InvoiceExpr)
        Dim sql As String = "SELECT SB.VNo, SB.Date, ISNULL(MA.Name,'') AS Party, ISNULL(MA.RegisterNo,'') AS GSTIN, ISNULL(MC.Register,'') AS CompanyGSTIN, " &
            taxable & " AS Taxable, ISNULL(B.TaxAmount,0) AS TaxAmount, ISNULL(B.CessAmount,0) AS Cess, ISNULL(B.NetAmount,0) AS LineValue, " &
            rate & " AS Rate, ISNULL((SELECT TaxRate FROM Master_Account WHERE ID=B.Tax),0) AS AccountRate, " &
            invoice & " AS InvoiceValue, ISNULL(MP.Name,'') AS Product, ISNULL(MP.Package,'') AS HSN, ISNULL(B.Quantity,0) AS Quantity, " &
            "ISNULL((SELECT Name FROM Master_Unit WHERE ID=B.Unit),'') AS Unit " &
            "FROM " & header & " SB JOIN " & body & " B ON B.VNo=SB.VNo LEFT JOIN Master_Account MA ON MA.ID=SB.Account " &
            "LEFT JOIN Master_Company MC ON MC.ID=SB.Company LEFT JOIN Master_Product MP ON MP.ID=B.Product " &
            "WHERE SB.Date >= @p0 AND SB.Date < @p1"
        ' GstCondition filters only sales; for other kinds it is ignored.
        If GstCondition.Trim <> "" AndAlso isSales Then sql &= " AND SB.VNo IN (SELECT VNo FROM GSTR1B WHERE 1=1 " & GstCondition & ")"
        sql &= " ORDER BY SB.Date, SB.VNo"
        ' The upper bound is midnight of the day after ToDate, compared with a strict "<", so rows
        ' timed anywhere on ToDate are included. For example, 1 to 31 March queries Date >= 1
        ' March and Date < 1 April.
        Dim dt As DataTable = Sql_Table(SqlOnError.Raise, sql, FromDate.Date, ToDate.Date.AddDays(1))
        ' These four columns do not come from SQL; the loop below fills them for every row.
        dt.Columns.Add("CGST", GetType(Decimal))
        dt.Columns.Add("SGST", GetType(Decimal))
        dt.Columns.Add("IGST", GetType(Decimal))
        dt.Columns.Add("GstRate", GetType(Decimal))
        For Each r As DataRow In dt.Rows
            Dim tax As Decimal = PrintSql.Dec(r, "TaxAmount"), cess As Decimal = PrintSql.Dec(r, "Cess")
            ' A zero taxable value is rebuilt from the line, whatever the Kind. For example, net
            ' 1180 with tax 180 and cess 0 gives 1000.
            Dim tv As Decimal = PrintSql.Dec(r, "Taxable")
            ' Purchase lines keep no taxable value: the line's net amount less its tax and cess.
            If tv = 0 Then tv = PrintSql.Dec(r, "LineValue") - tax - cess
            r("Taxable") = tv
            ' The rate is taken in this order: the line's rate, then the tax account's rate, then
            ' tax divided by taxable value, rounded to one decimal. For example, 180 on 1000 gives
            ' 18.0. It stays 0 when the taxable value is 0.
            Dim rt As Decimal = PrintSql.Dec(r, "Rate")
            If rt = 0 Then rt = PrintSql.Dec(r, "AccountRate")
            If rt = 0 AndAlso tv <> 0 Then rt = Math.Round(tax * 100D / tv, 1)
            r("GstRate") = rt
            If IsInterState(PrintSql.Str(r, "GSTIN"), PrintSql.Str(r, "CompanyGSTIN")) Then
                r("IGST") = tax : r("CGST") = 0D : r("SGST") = 0D
            Else
                ' CGST takes the rounded half and SGST the remainder, so the two always add up to
                ' the tax. Decimal Math.Round rounds half to even, so a tax of 0.05 gives CGST
                ' 0.02 and SGST 0.03.
                r("IGST") = 0D : r("CGST") = Math.Round(tax / 2D, 2) : r("SGST") = tax - Math.Round(tax / 2D, 2)
            End If
        Next
        Return dt
    End Function

    ''' <summary>Both GSTINs known and their state codes (first two characters) differ.</summary>
    Function IsInterState(ByVal PartyGstin As String, ByVal CompanyGstin As String) As Boolean
        ' If either GSTIN is shorter than two characters after trimming, including an empty one,
        ' the result is same-state, so the tax is split into CGST and SGST. For example, prefixes
        ' "27" and "29" count as inter-state.
        PartyGstin = PartyGstin.Trim : CompanyGstin = CompanyGstin.Trim
        If PartyGstin.Length < 2 OrElse CompanyGstin.Length < 2 Then Return False
        Return Not String.Equals(PartyGstin.Substring(0, 2), CompanyGstin.Substring(0, 2), StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>Binds the table to the grid, tags number columns "num" (the Excel export reads the tag) and
    ''' makes the grid the one the Excel and Print buttons of the tax report act on.</summary>
    Sub Show(ByVal Grid As DataGridView, ByVal Data As DataTable, ByVal Title As String)
        ' Each grid column is matched to its data column through DataPropertyName. Decimal and
        ' Double columns show two decimals; integer columns are only right-aligned.
        Grid.DataSource = Data
        For Each c As DataGridViewColumn In Grid.Columns
            Dim t = Data.Columns(c.DataPropertyName).DataType
            If t Is GetType(Decimal) OrElse t Is GetType(Double) OrElse t Is GetType(Integer) OrElse t Is GetType(Long) Then
                c.Tag = "num"
                c.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                c.DefaultCellStyle.Format = If(t Is GetType(Decimal) OrElse t Is GetType(Double), "0.00", "")
            End If
        Next
        ' Only the latest grid and title are kept, so every call replaces the target of the
        ' report's Excel and Print buttons.
        My.Settings.Super_DGV = Grid
        My.Settings.Super_ReportTitle = Title
    End Sub

    ''' <summary>
    ''' Each spec is "Name" or "Name:n". ":n" makes a Decimal column and anything else a String
    ''' column, so "Rate:n" gives a Decimal Rate and "HSN" gives a String HSN.
    ''' </summary>
    Function NewTable(ByVal ParamArray Columns() As String) As DataTable
        Dim dt As New DataTable
        For Each c In Columns
            Dim parts = c.Split(":"c)
            dt.Columns.Add(parts(0), If(parts.Length > 1 AndAlso parts(1) = "n", GetType(Decimal), GetType(String)))
        Next
        Return dt
    End Function

    ''' <summary>
    ''' Adds the column's values over the rows through PrintSql.Dec; an empty sequence gives 0.
    ''' </summary>
    Function Sum(ByVal rows As IEnumerable(Of DataRow), ByVal column As String) As Decimal
        Dim s As Decimal = 0
        For Each r In rows
            s += PrintSql.Dec(r, column)
        Next
        Return s
    End Function

    ''' <summary>The period's sales bills with their e-invoice state, a "Select" tick column first.</summary>
    Function EInvoiceBills(ByVal FromDate As Date, ByVal ToDate As Date, Optional ByVal GstCondition As String = "") As DataTable
        ' Style 103 turns the date into dd/mm/yyyy text, so the grid's Date column holds strings.
        ' The date bounds work as in Lines.
        Dim sql = "SELECT SH.VNo, CONVERT(nvarchar(10),SH.Date,103) AS [Date], ISNULL(MA.Name,'') AS Buyer, ISNULL(MA.RegisterNo,'') AS GSTIN, " &
            "ISNULL(SH.InvoiceValue,0) AS [Invoice Value], ISNULL(SH.IRNCode,'') AS IRN, ISNULL(SH.AckNo,'') AS AckNo, ISNULL(SH.Ewaybillno,'') AS [EWay Bill], " &
            "ISNULL(SH.EInvCancel,'') AS Cancelled FROM Sales_Header SH LEFT JOIN Master_Account MA ON MA.ID=SH.Account WHERE SH.Date >= @p0 AND SH.Date < @p1"
        If GstCondition.Trim <> "" Then sql &= " AND SH.VNo IN (SELECT VNo FROM GSTR1B WHERE 1=1 " & GstCondition & ")"
        sql &= " ORDER BY SH.Date, SH.VNo"
        Dim dt = Sql_Table(SqlOnError.Raise, sql, FromDate.Date, ToDate.Date.AddDays(1))
        ' Select is added as Boolean, moved to position 0 and set to False on each row, so no tick
        ' starts as DBNull.
        Dim sel = dt.Columns.Add("Select", GetType(Boolean))
        sel.SetOrdinal(0)
        For Each r As DataRow In dt.Rows
            r("Select") = False
        Next
        Return dt
    End Function

    ''' <summary>
    ''' Callers take header values from the first row and item values from every row, in SlNo order.
    ''' </summary>
    Private Function EInvoiceRows(ByVal VNo As String) As DataTable
        Return Sql_Table(SqlOnError.Raise, "SELECT * FROM E_Invoice WHERE VNo=@p0 ORDER BY SlNo", VNo)
    End Function

    ''' <summary>
    ''' Blank or whitespace-only text becomes a JSON null; any other text is trimmed.
    ''' </summary>
    Private Function NullIfEmpty(ByVal s As String) As JToken
        If s Is Nothing OrElse s.Trim = "" Then Return JValue.CreateNull()
        Return New JValue(s.Trim)
    End Function

    ''' <summary>One sales bill as an e-invoice (schema 1.1) object, from the E_Invoice view; Nothing when the
    ''' bill has no lines.</summary>
    Function EInvoiceJson(ByVal VNo As String) As JObject
        Dim dt = EInvoiceRows(VNo)
        If dt.Rows.Count = 0 Then Return Nothing
        Dim h = dt.Rows(0)
        Dim o As New JObject
        o("Version") = "1.1"
        o("TranDtls") = New JObject From {{"TaxSch", Str(h, "TaxSch")}, {"SupTyp", Str(h, "SupTyp")}, {"RegRev", Str(h, "RegRev")}, {"EcmGstin", JValue.CreateNull()}, {"IgstOnIntra", Str(h, "IgstOnIntra")}}
        o("DocDtls") = New JObject From {{"Typ", Str(h, "Typ")}, {"No", Str(h, "No")}, {"Dt", Str(h, "DT")}}
        ' Pin codes pass through Val and CInt, so a blank or non-numeric pin becomes 0.
        o("SellerDtls") = New JObject From {{"Gstin", Str(h, "SGstin")}, {"LglNm", Str(h, "SLglNm")}, {"Addr1", Str(h, "SAddr1")}, {"Addr2", NullIfEmpty(Str(h, "SAddr2"))}, {"Loc", Str(h, "SLoc")}, {"Pin", CInt(Val(Str(h, "SPin")))}, {"Stcd", Str(h, "SStcd")}, {"Ph", NullIfEmpty(Str(h, "SPh"))}, {"Em", NullIfEmpty(Str(h, "SEm"))}}
        o("BuyerDtls") = New JObject From {{"Gstin", Str(h, "BGstin")}, {"LglNm", Str(h, "BLglNm")}, {"Pos", Str(h, "BStcd")}, {"Addr1", NullIfEmpty(Str(h, "BAddr1"))}, {"Addr2", NullIfEmpty(Str(h, "BAddr2"))}, {"Loc", Str(h, "BLoc")}, {"Pin", CInt(Val(Str(h, "BPin")))}, {"Stcd", Str(h, "BStcd")}, {"Ph", NullIfEmpty(Str(h, "BPh"))}, {"Em", NullIfEmpty(Str(h, "BEm"))}}
        ' ShipDtls is written only when the bill has a ship-to name.
        If Str(h, "ShName").Trim <> "" Then
            o("ShipDtls") = New JObject From {{"LglNm", Str(h, "ShName")}, {"Addr1", NullIfEmpty(Str(h, "ShAddress1"))}, {"Addr2", NullIfEmpty(Str(h, "ShAddress2"))}, {"Loc", NullIfEmpty(Str(h, "ShCity"))}, {"Pin", CInt(Val(Str(h, "ShPin")))}, {"Stcd", Str(h, "ShStcd")}}
        End If
        Dim items As New JArray
        ' Items are renumbered 1, 2, 3 and so on in the view's SlNo order, and the number is sent
        ' as text.
        Dim sl As Integer = 0
        For Each r As DataRow In dt.Rows
            sl += 1
            items.Add(New JObject From {{"SlNo", CStr(sl)}, {"PrdDesc", Str(r, "PrdDesc")}, {"IsServc", Str(r, "IsServc")}, {"HsnCd", Str(r, "HsnCd")},
                {"Qty", Dec(r, "PQty")}, {"FreeQty", Dec(r, "PFreeQty")}, {"Unit", Str(r, "PUnit")}, {"UnitPrice", Dec(r, "PUnitPrice")}, {"TotAmt", Dec(r, "PTotAmt")},
                {"Discount", Dec(r, "PDiscount")}, {"PreTaxVal", Dec(r, "PPreTaxVal")}, {"AssAmt", Dec(r, "PAssAmt")}, {"GstRt", Dec(r, "PGstRt")},
                {"IgstAmt", Dec(r, "PIgstAmt")}, {"CgstAmt", Dec(r, "PCgstAmt")}, {"SgstAmt", Dec(r, "PSgstAmt")}, {"CesRt", Dec(r, "PCesRt")}, {"CesAmt", Dec(r, "PCesAmt")},
                {"CesNonAdvlAmt", Dec(r, "PCesNonAdvlAmt")}, {"StateCesRt", Dec(r, "PStateCesRt")}, {"StateCesAmt", Dec(r, "PStateCesAmt")},
                {"StateCesNonAdvlAmt", Dec(r, "PStateCesNonAdvlAmt")}, {"OthChrg", Dec(r, "POthChrg")}, {"TotItemVal", Dec(r, "PTotItemVal")}})
        Next
        o("ItemList") = items
        ' Invoice totals come from the first row's header values; they are not summed from the
        ' items.
        o("ValDtls") = New JObject From {{"AssVal", Dec(h, "AssVal")}, {"CgstVal", Dec(h, "CgstVal")}, {"SgstVal", Dec(h, "SgstVal")}, {"IgstVal", Dec(h, "IgstVal")},
            {"CesVal", Dec(h, "CesVal")}, {"StCesVal", Dec(h, "StCesVal")}, {"Discount", Dec(h, "Discount")}, {"OthChrg", Dec(h, "OthChrg")}, {"RndOffAmt", Dec(h, "RndOffAmt")}, {"TotInvVal", Dec(h, "TotInvVal")}}
        Return o
    End Function

    ''' <summary>One sales bill in the e-way bill bulk format, from the E_Invoice view; Nothing when the bill
    ''' has no lines.</summary>
    Function EWayJson(ByVal VNo As String) As JObject
        Dim dt = EInvoiceRows(VNo)
        If dt.Rows.Count = 0 Then Return Nothing
        Dim h = dt.Rows(0)
        Dim items As New JArray
        Dim sl As Integer = 0
        For Each r As DataRow In dt.Rows
            sl += 1
            ' A line counts as inter-state when its IGST amount is non-zero. Then the whole rate
            ' goes to igstRate; otherwise it is split equally, so 18 gives cgst 9 and sgst 9.
            Dim rate = Dec(r, "PGstRt")
            Dim inter = Dec(r, "PIgstAmt") <> 0
            items.Add(New JObject From {{"itemNo", sl}, {"productName", Str(r, "PrdDesc")}, {"productDesc", Str(r, "PrdDesc")}, {"hsnCode", CLng(Val(Str(r, "HsnCd")))},
                {"quantity", Dec(r, "PQty")}, {"qtyUnit", Str(r, "PUnit")}, {"taxableAmount", Dec(r, "PAssAmt")},
                {"sgstRate", If(inter, 0D, rate / 2D)}, {"cgstRate", If(inter, 0D, rate / 2D)}, {"igstRate", If(inter, rate, 0D)}, {"cessRate", Dec(r, "PCesRt")}, {"cessNonAdvol", 0}})
        Next
        ' A buyer state code that is blank or non-numeric becomes 0 and is replaced by the
        ' seller's code.
        Dim sSt = CInt(Val(Str(h, "SStcd"))), bSt = CInt(Val(Str(h, "BStcd")))
        If bSt = 0 Then bSt = sSt
        ' toGstin falls back to "URP" when the buyer has no GSTIN. otherValue is other charges
        ' minus discount plus round-off, for example 50 - 20 + 0.4 = 30.4. transDocDate and
        ' transporterId are sent empty.
        Return New JObject From {
            {"userGstin", Str(h, "SGstin")}, {"supplyType", "O"}, {"subSupplyType", 1}, {"subSupplyDesc", ""}, {"docType", "INV"}, {"docNo", Str(h, "No")}, {"docDate", Str(h, "DT")},
            {"fromGstin", Str(h, "SGstin")}, {"fromTrdName", Str(h, "SLglNm")}, {"fromAddr1", Str(h, "SAddr1")}, {"fromAddr2", Str(h, "SAddr2")}, {"fromPlace", Str(h, "SLoc")},
            {"fromPincode", CInt(Val(Str(h, "SPin")))}, {"actFromStateCode", sSt}, {"fromStateCode", sSt},
            {"toGstin", If(Str(h, "BGstin").Trim = "", "URP", Str(h, "BGstin"))}, {"toTrdName", Str(h, "BLglNm")}, {"toAddr1", Str(h, "BAddr1")}, {"toAddr2", Str(h, "BAddr2")},
            {"toPlace", Str(h, "BLoc")}, {"toPincode", CInt(Val(Str(h, "BPin")))}, {"actToStateCode", bSt}, {"toStateCode", bSt}, {"transactionType", 1},
            {"totalValue", Dec(h, "AssVal")}, {"cgstValue", Dec(h, "CgstVal")}, {"sgstValue", Dec(h, "SgstVal")}, {"igstValue", Dec(h, "IgstVal")}, {"cessValue", Dec(h, "CesVal")},
            {"cessNonAdvolValue", 0}, {"otherValue", Dec(h, "OthChrg") - Dec(h, "Discount") + Dec(h, "RndOffAmt")}, {"totInvValue", Dec(h, "TotInvVal")},
            {"transMode", If(Str(h, "TransMode").Trim = "", "1", Strings.Left(Str(h, "TransMode").Trim, 1))}, {"transDistance", CInt(Val(Str(h, "Distance")))}, {"transporterName", Str(h, "Transporter")},
            {"transporterId", ""}, {"transDocNo", Str(h, "TransDocNo")}, {"transDocDate", ""}, {"vehicleNo", Str(h, "VehNo").Replace(" ", "")},
            {"vehicleType", If(Str(h, "VehType").Trim = "", "R", Strings.Left(Str(h, "VehType").Trim, 1))}, {"itemList", items}}
    End Function
End Module
