Imports System.Drawing.Printing
''' <summary>One printed item of a bill layout (a row of Bill_Layout).</summary>
Public Class BillLayoutItem
    ''' <summary>
    ''' Items carry HEADER, BODY or FOOTER. Load reads the PAGE, HQUERY and BQUERY rows of the same
    ''' table into BillLayout fields, never into Items.
    ''' </summary>
    Public Section As String = "HEADER"
    Public Caption As String = ""
    Public Field As String = ""
    ''' <summary>
    ''' In graphic bills, X and Y are offsets from the margin or from the table, and Width is in
    ''' print units. RenderText ignores X and Y and reads Width as characters.
    ''' </summary>
    Public X As Integer
    Public Y As Integer
    Public Width As Integer
    ''' <summary>
    ''' Besides sizing the font, FontSize sets the line step when Expand lists header columns.
    ''' </summary>
    Public FontSize As Single = 9
    Public Bold As Boolean
    ''' <summary>
    ''' Fit and DrawItem treat any value but "R" or "C" as left-aligned.
    ''' </summary>
    Public Align As String = "L"
End Class

''' <summary>
''' The layout of one bill format: the GUI_/CUI_Page_Settings row (PageType GUI or CUI, PageID), its header and
''' body SQL (taking @VNo), the page size, the printer (1-5, PRINTERFORM) and the items printed in the header,
''' body (one column per item) and footer. A format with no stored layout gets the default one for what it is
''' for (BillFor). Fields name a column of the header query (HEADER, FOOTER), of the body query (BODY), or in
''' the footer SUM(column) of the body; a field may be left empty to print the caption alone.
''' </summary>
Public Class BillLayout
    ''' <summary>
    ''' Load upper-cases this. PageTable and MakeDefault treat anything other than "CUI" as graphic.
    ''' </summary>
    Public PageType As String = "GUI"
    Public PageID As Long
    Public BillFor As String = ""
    Public BillName As String = ""
    Public HeaderQuery As String = ""
    Public BodyQuery As String = ""
    Public PageWidth As Integer
    Public PageHeight As Integer
    ''' <summary>
    ''' ReadLayout clamps this to 1-5, while Load only raises it to at least 1.
    ''' </summary>
    Public PrinterNo As Integer = 1
    Public Items As New List(Of BillLayoutItem)
    ''' <summary>
    ''' Set by MakeDefault and cleared by Save. A layout loaded from stored rows leaves it False.
    ''' </summary>
    Public IsDefault As Boolean

    Public Shared Function Load(ByVal PageType As String, ByVal PageID As Long) As BillLayout
        Dim L As New BillLayout With {.PageType = PageType.ToUpper, .PageID = PageID}
        ' If the settings row is missing, BillFor and BillName stay empty. Kind("") is then "",
        ' which sends MakeDefault to its generic branch with no header query.
        Dim p = Sql_Table(SqlOnError.Raise, "SELECT BillFor, BillName FROM " & L.PageTable & " WHERE ID=@p0", PageID)
        If p.Rows.Count > 0 Then
            L.BillFor = PrintSql.Str(p.Rows(0), "BillFor")
            L.BillName = PrintSql.Str(p.Rows(0), "BillName")
        End If
        ' Save numbers the settings rows 0 and the items from 1, so sorting by SNo restores the
        ' saved item order.
        Dim rows = Sql_Table(SqlOnError.Raise, "SELECT Section, SNo, Caption, Field, X, Y, Width, FontSize, Bold, Align FROM Bill_Layout WHERE PageType=@p0 AND PageID=@p1 ORDER BY SNo, ID", L.PageType, PageID)
        ' A format with no rows gets the default layout in memory only; nothing is stored until
        ' Save.
        If rows.Rows.Count = 0 Then
            L.MakeDefault()
            Return L
        End If
        For Each r As DataRow In rows.Rows
            Dim sec = PrintSql.Str(r, "Section").ToUpper
            Select Case sec
                ' The PAGE row packs page width into X, page height into Y and the printer number
                ' into Width, matching what Save writes.
                Case "PAGE"
                    L.PageWidth = CInt(PrintSql.Dec(r, "X")) : L.PageHeight = CInt(PrintSql.Dec(r, "Y")) : L.PrinterNo = Math.Max(1, CInt(PrintSql.Dec(r, "Width")))
                ' Both queries are stored in the Caption column of their own rows.
                Case "HQUERY" : L.HeaderQuery = PrintSql.Str(r, "Caption")
                Case "BQUERY" : L.BodyQuery = PrintSql.Str(r, "Caption")
                Case Else
                    ' Only the first letter of a stored alignment is kept, upper-cased, so "right"
                    ' becomes "R". Any nonzero Bold counts as bold, and a font size of 0 or less
                    ' becomes 9.
                    L.Items.Add(New BillLayoutItem With {.Section = sec, .Caption = PrintSql.Str(r, "Caption"), .Field = PrintSql.Str(r, "Field"),
                        .X = CInt(PrintSql.Dec(r, "X")), .Y = CInt(PrintSql.Dec(r, "Y")), .Width = CInt(PrintSql.Dec(r, "Width")),
                        .FontSize = If(PrintSql.Dec(r, "FontSize") > 0, CSng(PrintSql.Dec(r, "FontSize")), 9.0F), .Bold = PrintSql.Dec(r, "Bold") <> 0,
                        .Align = If(PrintSql.Str(r, "Align") = "", "L", PrintSql.Str(r, "Align").ToUpper.Substring(0, 1))})
            End Select
        Next
        Return L
    End Function

    Public ReadOnly Property PageTable As String
        Get
            Return If(PageType = "CUI", "CUI_Page_Settings", "GUI_Page_Settings")
        End Get
    End Property

    ''' <summary>Stores the layout in Bill_Layout, in place of the one stored before.</summary>
    Public Sub Save()
        ' The whole stored set for this PageType and PageID is replaced: the three settings rows
        ' first with SNo 0, then the items numbered 1..n in list order.
        Sql_Execute(SqlOnError.Raise, "DELETE FROM Bill_Layout WHERE PageType=@p0 AND PageID=@p1", PageType, PageID)
        Const ins As String = "INSERT INTO Bill_Layout (PageType, PageID, Section, SNo, Caption, Field, X, Y, Width, FontSize, Bold, Align) VALUES (@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10,@p11)"
        Sql_Execute(SqlOnError.Raise, ins, PageType, PageID, "PAGE", 0, "", "", PageWidth, PageHeight, PrinterNo, 0D, 0, "")
        Sql_Execute(SqlOnError.Raise, ins, PageType, PageID, "HQUERY", 0, HeaderQuery, "", 0, 0, 0, 0D, 0, "")
        Sql_Execute(SqlOnError.Raise, ins, PageType, PageID, "BQUERY", 0, BodyQuery, "", 0, 0, 0, 0D, 0, "")
        Dim n As Integer = 0
        For Each it In Items
            n += 1
            ' FontSize is written as a decimal and Bold as 1 or 0, which Load reads back with Dec.
            Sql_Execute(SqlOnError.Raise, ins, PageType, PageID, it.Section.ToUpper, n, it.Caption, it.Field, it.X, it.Y, it.Width, CDec(it.FontSize), If(it.Bold, 1, 0), it.Align)
        Next
        IsDefault = False
    End Sub

    ''' <summary>The voucher kind of BillFor: "SALES_1" gives SALES (voucher types are PARTYTYPE_accountid).</summary>
    Public Shared Function Kind(ByVal BillFor As String) As String
        ' Only an all-numeric suffix is stripped: "SALES_1" gives "SALES", "KOT_BILL" stays as it
        ' is, and "_5" stays because the underscore is at index 0.
        Dim k = BillFor.Trim.ToUpper
        Dim i = k.LastIndexOf("_"c)
        If i > 0 AndAlso IsNumeric(k.Substring(i + 1)) Then k = k.Substring(0, i)
        Return k
    End Function

    Private Sub AddItem(ByVal Section As String, ByVal Caption As String, ByVal Field As String, ByVal X As Integer, ByVal Y As Integer, ByVal Width As Integer, Optional ByVal Align As String = "L", Optional ByVal Bold As Boolean = False, Optional ByVal FontSize As Single = 9)
        Items.Add(New BillLayoutItem With {.Section = Section, .Caption = Caption, .Field = Field, .X = X, .Y = Y, .Width = Width, .Align = Align, .Bold = Bold, .FontSize = FontSize})
    End Sub

    ''' <summary>The default layout for what the format is for: vouchers with a header and body table print
    ''' party, lines and totals; other bills print every column of their record.</summary>
    Public Sub MakeDefault()
        ' Resets the layout completely. For text bills the page is 48 characters wide with height
        ' 0, and graphic bills get 827 by 1169.
        IsDefault = True
        Items.Clear()
        Dim cui = (PageType = "CUI")
        PageWidth = If(cui, 48, 827) : PageHeight = If(cui, 0, 1169) : PrinterNo = 1
        Dim k = Kind(BillFor)
        Dim headerTable As String = "", bodyTable As String = "", rateColumn As String = "SalesRate"
        ' KOTSALES and KOTBILL use the SALES tables and KOT uses HOLD. The production-like kinds
        ' share the Production tables and differ only in the rate column. A kind not listed leaves
        ' headerTable empty and falls to the generic branch.
        Select Case k
            Case "SALES", "SALESRETURN", "SALESORDER", "SALESPERFORMA", "SALESPERFORMARETURN", "HOLD", "KOTSALES"
                headerTable = If(k = "KOTSALES", "SALES", k) & "_Header" : bodyTable = If(k = "KOTSALES", "SALES", k) & "_Body"
            Case "KOT", "KOTBILL"
                headerTable = If(k = "KOT", "HOLD", "SALES") & "_Header" : bodyTable = If(k = "KOT", "HOLD", "SALES") & "_Body"
            Case "PURCHASE", "PURCHASERETURN", "PURCHASEORDER", "PURCHASEPERFORMA", "PURCHASEPERFORMARETURN", "OPENINGSTOCK", "OPENINGSTOCKPERFORMA", "DAMAGED", "PHYSICALSTOCK", "INDENTENTRY"
                headerTable = k & "_Header" : bodyTable = k & "_Body" : rateColumn = "Purchaserate"
            Case "INTERNALTRANSFER"
                headerTable = "Production_Header" : bodyTable = "Production_Body" : rateColumn = "SalesRate"
            Case "PRODUCTION", "LOCATIONTRANSFER"
                headerTable = "Production_Header" : bodyTable = "Production_Body" : rateColumn = "Purchaserate"
        End Select
        If headerTable <> "" Then
            ' Account and company names come through LEFT JOINs and ISNULL, so a voucher with no
            ' matching master still returns its row. BillDate is the date as dd/mm/yyyy text
            ' (style 103).
            HeaderQuery = "SELECT H.*, ISNULL(MA.Name,'') AS AccountName, ISNULL(MA.Address1,'') AS AccountAddress, ISNULL(MA.RegisterNo,'') AS AccountGSTIN, " &
                "ISNULL(MC.Name,'') AS CompanyName, ISNULL(MC.Register,'') AS CompanyGSTIN, CONVERT(nvarchar(10),H.Date,103) AS BillDate FROM " & headerTable & " H " &
                "LEFT JOIN Master_Account MA ON MA.ID=H.Account LEFT JOIN Master_Company MC ON MC.ID=H.Company WHERE H.VNo=@VNo"
            ' The blank account columns keep the same column names as the general query, so the
            ' default "Party: " items still resolve, just to empty text.
            If k = "INTERNALTRANSFER" Then HeaderQuery = "SELECT H.*, '' AS AccountName, '' AS AccountAddress, '' AS AccountGSTIN, ISNULL(MC.Name,'') AS CompanyName, ISNULL(MC.Register,'') AS CompanyGSTIN, CONVERT(nvarchar(10),H.Date,103) AS BillDate FROM " & headerTable & " H LEFT JOIN Master_Company MC ON MC.ID=H.Company WHERE H.VNo=@VNo"
            ' The body columns are aliased to fixed names (ProductName, Quantity, Rate, TaxAmount,
            ' NetAmount), so the default items work whatever the table and rate column.
            BodyQuery = "SELECT ISNULL(MP.Name,'') AS ProductName, ISNULL(B.Quantity,0) AS Quantity, ISNULL(B." & rateColumn & ",0) AS Rate, " &
                "ISNULL(B.TaxAmount,0) AS TaxAmount, ISNULL(B.NetAmount,0) AS NetAmount FROM " & bodyTable & " B LEFT JOIN Master_Product MP ON MP.ID=B.Product WHERE B.VNo=@VNo ORDER BY B.ID"
            ' The products a production or a transfer moved; their body (Production_Body) keeps no tax.
            If bodyTable = "Production_Body" Then BodyQuery = BodyQuery.Replace("ISNULL(B.TaxAmount,0)", "0.00")
            Dim title = If(BillName = "", BillFor, BillName)
            ' The KOT screen stores its bill total in NetAmount; a production stores none, its total is the sum of its lines.
            Dim total = If(k.StartsWith("KOT"), "NetAmount", If(k = "PRODUCTION", "SUM(NetAmount)", "InvoiceValue"))
            If cui Then
                ' In RenderText the 24-wide No and Date items share one line, and the body widths
                ' 20+8+9+11 fill the 48-character page exactly.
                AddItem("HEADER", "", "CompanyName", 0, 0, 48, "C", True)
                AddItem("HEADER", "GSTIN: ", "CompanyGSTIN", 0, 0, 48, "C")
                AddItem("HEADER", title, "", 0, 0, 48, "C", True)
                AddItem("HEADER", "No: ", "VNo", 0, 0, 24)
                AddItem("HEADER", "Date: ", "BillDate", 0, 0, 24, "R")
                AddItem("HEADER", "Party: ", "AccountName", 0, 0, 48)
                AddItem("BODY", "Item", "ProductName", 0, 0, 20)
                AddItem("BODY", "Qty", "Quantity", 0, 0, 8, "R")
                AddItem("BODY", "Rate", "Rate", 0, 0, 9, "R")
                AddItem("BODY", "Amount", "NetAmount", 0, 0, 11, "R")
                AddItem("FOOTER", "Total Qty: ", "SUM(Quantity)", 0, 0, 48, "R")
                AddItem("FOOTER", "Tax: ", "SUM(TaxAmount)", 0, 0, 48, "R")
                AddItem("FOOTER", "Net Amount: ", total, 0, 0, 48, "R", True)
            Else
                ' The body widths 327+90+100+100+110 equal the 727 of the header items. Only the
                ' first body item's Y (155) matters, as the table top. Footer Y values are offsets
                ' below the table.
                AddItem("HEADER", "", "CompanyName", 0, 0, 727, "C", True, 14)
                AddItem("HEADER", "GSTIN: ", "CompanyGSTIN", 0, 25, 727, "C")
                AddItem("HEADER", title, "", 0, 45, 727, "C", True, 11)
                AddItem("HEADER", "No: ", "VNo", 0, 75, 360)
                AddItem("HEADER", "Date: ", "BillDate", 367, 75, 360, "R")
                AddItem("HEADER", "Party: ", "AccountName", 0, 95, 727)
                AddItem("HEADER", "", "AccountAddress", 0, 112, 727)
                AddItem("HEADER", "GSTIN: ", "AccountGSTIN", 0, 129, 727)
                AddItem("BODY", "Item", "ProductName", 0, 155, 327)
                AddItem("BODY", "Qty", "Quantity", 0, 0, 90, "R")
                AddItem("BODY", "Rate", "Rate", 0, 0, 100, "R")
                AddItem("BODY", "Tax", "TaxAmount", 0, 0, 100, "R")
                AddItem("BODY", "Amount", "NetAmount", 0, 0, 110, "R")
                AddItem("FOOTER", "Total Qty: ", "SUM(Quantity)", 0, 10, 727, "R")
                AddItem("FOOTER", "Tax: ", "SUM(TaxAmount)", 0, 28, 727, "R")
                AddItem("FOOTER", "Net Amount: ", total, 0, 46, 727, "R", True, 11)
            End If
        Else
            ' Bills kept in one table: every column of the record, caption and value.
            Select Case k
                ' Matches either the voucher number or the dd/MM/yyyy date with its slashes
                ' removed, which is an eight-digit ddMMyyyy string.
                Case "DAYCASH" : HeaderQuery = "SELECT * FROM Daycash_clear WHERE VNo=@VNo OR REPLACE(CONVERT(nvarchar(10),Date,103),'/','')=@VNo"
                ' The header takes one row of the body table for the record's columns, while the
                ' body query lists every line.
                Case "MISCELLANEOUS" : HeaderQuery = "SELECT TOP 1 VNo, Customer, Event, Remarks, City, MobileNo, Address, Date FROM HotelMiscellaneous_body WHERE VNo=@VNo"
                    BodyQuery = "SELECT Particular, Qty, Rate, Tax, TaxAmount, Amount FROM HotelMiscellaneous_body WHERE VNo=@VNo"
                ' Either the row ID as text or the voucher number selects the record.
                Case "SALARYPRINT" : HeaderQuery = "SELECT CB.*, ISNULL(MA.Name,'') AS AccountName FROM Cash_Body CB LEFT JOIN Master_Account MA ON MA.ID=CB.Account WHERE CONVERT(nvarchar(50),CB.ID)=@VNo OR CB.VNo=@VNo"
                Case "HOTELCHECKOUT" : HeaderQuery = "SELECT * FROM HotelBooking_Body WHERE CONVERT(nvarchar(50),ID)=@VNo OR VNo=@VNo"
                    BodyQuery = "SELECT (SELECT RoomNo FROM Master_Room WHERE ID=B.RoomNo) AS RoomNo, Days, Rate, GST, Amount FROM HotelRoomBooking_Body B WHERE CONVERT(nvarchar(50),VNo)=@VNo OR VNo=(SELECT MAX(ID) FROM HotelBooking_Body WHERE VNo=@VNo)"
                ' With no header query, Fetch returns empty tables and only the title prints.
                Case Else : HeaderQuery = ""
            End Select
            AddItem("HEADER", If(BillName = "", BillFor, BillName), "", 0, 0, If(cui, 48, 727), "C", True, If(cui, 9, 12))
            ' A bill with lines prints them under its title and the record's columns below them.
            AddItem(If(BodyQuery = "", "HEADER", "FOOTER"), "*", "*", 0, If(cui, 0, 30), If(cui, 48, 727))
            ' BodyColumns splits this "*" item's width evenly across the body query's columns.
            If BodyQuery <> "" Then AddItem("BODY", "*", "*", 0, If(cui, 0, 30), If(cui, 48, 727))
        End If
    End Sub

    ''' <summary>Runs the header and body queries for the voucher.</summary>
    Public Sub Fetch(ByVal VNo As String, ByRef Header As DataTable, ByRef Body As DataTable)
        ' Empty queries give empty DataTables rather than Nothing, so callers can read Rows and
        ' Columns directly.
        Header = If(HeaderQuery.Trim = "", New DataTable, RunQuery(HeaderQuery, VNo))
        Body = If(BodyQuery.Trim = "", New DataTable, RunQuery(BodyQuery, VNo))
    End Sub

    Private Shared Function RunQuery(ByVal Sql As String, ByVal VNo As String) As DataTable
        Dim dt As New DataTable
        Using con As New SqlClient.SqlConnection(My.Settings.ConnectionString)
            con.Open()
            Using cmd As New SqlClient.SqlCommand(Sql, con)
                cmd.Parameters.AddWithValue("@VNo", If(VNo, ""))
                Using da As New SqlClient.SqlDataAdapter(cmd)
                    da.Fill(dt)
                End Using
            End Using
        End Using
        Return dt
    End Function

    ''' <summary>The text of a field: a header column, SUM(column) of the body, or a body column of Row.</summary>
    Public Shared Function FieldText(ByVal Field As String, ByVal Header As DataTable, ByVal Body As DataTable, Optional ByVal Row As DataRow = Nothing) As String
        ' An empty field returns "", so the item prints its caption alone.
        If Field Is Nothing OrElse Field.Trim = "" Then Return ""
        Dim f = Field.Trim
        ' The prefix test ignores case. For "SUM(Quantity)" over rows of 2 and 3.5 the result is
        ' "5.50". A column missing from the body, or no body, gives "0.00".
        If f.ToUpper.StartsWith("SUM(") AndAlso f.EndsWith(")") Then
            Dim c = f.Substring(4, f.Length - 5).Trim
            Dim s As Decimal = 0
            If Body IsNot Nothing AndAlso Body.Columns.Contains(c) Then
                For Each r As DataRow In Body.Rows
                    s += PrintSql.Dec(r, c)
                Next
            End If
            Return Format(s, "0.00")
        End If
        Dim src As DataRow = Row
        ' With no Row given, the first header row is the source, so a body column named in a
        ' header or footer finds nothing. A header with no rows gives "".
        If src Is Nothing AndAlso Header IsNot Nothing AndAlso Header.Rows.Count > 0 Then src = Header.Rows(0)
        ' A missing column and a DBNull value both print as empty text.
        If src Is Nothing OrElse Not src.Table.Columns.Contains(f) OrElse IsDBNull(src(f)) Then Return ""
        Return Show(src(f))
    End Function

    Public Shared Function Show(ByVal v As Object) As String
        If v Is Nothing OrElse IsDBNull(v) Then Return ""
        If TypeOf v Is Date Then
            Dim d = CDate(v)
            ' A date with no time part prints as a date only. Otherwise HH:mm is added.
            Return If(d.TimeOfDay = TimeSpan.Zero, Format(d, "dd/MM/yyyy"), Format(d, "dd/MM/yyyy HH:mm"))
        End If
        ' Decimal and floating values always show two decimals. Integers and text go through
        ' Convert.ToString unchanged.
        If TypeOf v Is Decimal OrElse TypeOf v Is Double OrElse TypeOf v Is Single Then Return Format(CDec(v), "0.00")
        Return Convert.ToString(v)
    End Function

    ''' <summary>The header items with "*" expanded to one caption/value item per header column.</summary>
    Public Function Expand(ByVal Section As String, ByVal Header As DataTable) As List(Of BillLayoutItem)
        Dim l As New List(Of BillLayoutItem)
        ' Sections are compared exactly, so only upper-case section names match; Load and
        ' ReadLayout upper-case them.
        For Each it In Items.Where(Function(i) i.Section = Section)
            If it.Field = "*" AndAlso Section <> "BODY" Then
                Dim y = it.Y
                If Header IsNot Nothing Then
                    For Each c As DataColumn In Header.Columns
                        ' Columns empty in the first header row are skipped. With no header row at
                        ' all, every column is listed with an empty value.
                        If Header.Rows.Count > 0 AndAlso Show(Header.Rows(0)(c)) = "" Then Continue For
                        ' Expanded items keep the "*" item's position, width and font size but not
                        ' its Bold or Align, so they print left-aligned in regular weight.
                        l.Add(New BillLayoutItem With {.Section = Section, .Caption = c.ColumnName & ": ", .Field = c.ColumnName, .X = it.X, .Y = y, .Width = it.Width, .FontSize = it.FontSize})
                        ' Each listed column steps down by twice the font size: at size 9, lines
                        ' fall at Y, Y+18, Y+36 and so on.
                        y += CInt(it.FontSize * 2)
                    Next
                End If
            Else
                l.Add(it)
            End If
        Next
        Return l
    End Function

    ''' <summary>The body columns, with "*" expanded to every column of the body query.</summary>
    Public Function BodyColumns(ByVal Body As DataTable) As List(Of BillLayoutItem)
        Dim l As New List(Of BillLayoutItem)
        For Each it In Items.Where(Function(i) i.Section = "BODY")
            If it.Field = "*" Then
                If Body Is Nothing OrElse Body.Columns.Count = 0 Then Continue For
                ' The width is shared evenly with integer division: 727 over 6 columns gives 121
                ' each, and 48 over 5 gives 9. Each column is at least 1 wide.
                Dim w = Math.Max(1, it.Width \ Body.Columns.Count)
                For Each c As DataColumn In Body.Columns
                    ' Only Decimal, Double, Integer and Long columns are right-aligned. Other
                    ' types, Single included, stay left-aligned.
                    Dim num = c.DataType Is GetType(Decimal) OrElse c.DataType Is GetType(Double) OrElse c.DataType Is GetType(Integer) OrElse c.DataType Is GetType(Long)
                    l.Add(New BillLayoutItem With {.Section = "BODY", .Caption = c.ColumnName, .Field = c.ColumnName, .X = it.X, .Y = it.Y, .Width = w, .FontSize = it.FontSize, .Align = If(num, "R", "L")})
                Next
            Else
                l.Add(it)
            End If
        Next
        Return l
    End Function
End Class

''' <summary>Draws a graphic bill from its layout and data: header items where they stand, the body as a table
''' from the first body item's Y, the footer below the body; a body longer than the page goes on.</summary>
Public Class BillPrintDocument
    Inherits PagedPrintDocument
    Private ReadOnly L As BillLayout
    Private ReadOnly H As DataTable
    Private ReadOnly B As DataTable
    ''' <summary>
    ''' The next body row to draw, carried from one page to the next so the table continues where
    ''' the last page stopped.
    ''' </summary>
    Private _row As Integer

    Public Sub New(ByVal Layout As BillLayout, ByVal Header As DataTable, ByVal Body As DataTable, ByVal VNo As String)
        L = Layout : H = Header : B = Body
        DocumentName = If(Layout.BillName = "", Layout.BillFor, Layout.BillName) & " " & VNo
        ' The layout's paper size applies only when both dimensions are positive.
        If Layout.PageWidth > 0 AndAlso Layout.PageHeight > 0 Then PaperWidth = Layout.PageWidth : PaperHeight = Layout.PageHeight
        MarginsBox = New Margins(50, 50, 40, 40)
    End Sub

    Protected Overrides Sub OnBeginPrint(ByVal e As PrintEventArgs)
        ' Resetting here makes a second print or preview start again from the first body row.
        _row = 0
        MyBase.OnBeginPrint(e)
    End Sub

    Private Sub DrawItem(ByVal g As Graphics, ByVal it As BillLayoutItem, ByVal Text As String, ByVal Left As Single, ByVal Top As Single)
        ' Fonts are kept at least 5 points. Text is drawn on one line, cut with an ellipsis when
        ' it overflows its box.
        Using f As New Font("Arial", Math.Max(5.0F, it.FontSize), If(it.Bold, FontStyle.Bold, FontStyle.Regular))
            Dim sf As New StringFormat With {.Trimming = StringTrimming.EllipsisCharacter, .FormatFlags = StringFormatFlags.NoWrap}
            sf.Alignment = If(it.Align = "R", StringAlignment.Far, If(it.Align = "C", StringAlignment.Center, StringAlignment.Near))
            ' The box is at least 10 wide and one font line plus 2 high, placed at the item's
            ' offset from Left and Top.
            g.DrawString(Text, f, Brushes.Black, New RectangleF(Left + it.X, Top + it.Y, Math.Max(10, it.Width), f.GetHeight(g) + 2), sf)
        End Using
    End Sub

    Protected Overrides Sub OnPrintPage(ByVal e As PrintPageEventArgs)
        MyBase.OnPrintPage(e)
        Dim g = e.Graphics, m = e.MarginBounds
        Dim left As Single = m.Left, top As Single = m.Top
        ' Header items are drawn again on every page, since each page call starts here.
        For Each it In L.Expand("HEADER", H)
            DrawItem(g, it, it.Caption & BillLayout.FieldText(it.Field, H, B), left, top)
        Next
        Dim cols = L.BodyColumns(B)
        ' The table starts at the first body column's Y below the top margin. With no body
        ' columns, the footer is placed 160 below it.
        Dim y As Single = top + If(cols.Count > 0, cols(0).Y, 160)
        If cols.Count > 0 Then
            Using hf As New Font("Arial", 9, FontStyle.Bold), bf As New Font("Arial", 9)
                Dim lh = bf.GetHeight(g) + 4
                Dim x As Single = left
                g.DrawLine(Pens.Black, left, y, m.Right, y)
                For Each c In cols
                    ' Column captions are always bold and 9 points, whatever the items' own fonts.
                    DrawItem(g, New BillLayoutItem With {.X = 0, .Y = 0, .Width = c.Width, .Align = c.Align, .Bold = True, .FontSize = 9}, c.Caption, x, y + 2)
                    x += c.Width
                Next
                y += lh
                g.DrawLine(Pens.Black, left, y, m.Right, y)
                ' Room kept for the footer is its largest Y plus 20, read from the unexpanded
                ' items. With the default graphic footer that is 46+20 = 66.
                Dim footerHeight As Single = L.Items.Where(Function(i) i.Section = "FOOTER").Select(Function(i) i.Y + 20).DefaultIfEmpty(0).Max
                While B IsNot Nothing AndAlso _row < B.Rows.Count
                    ' A row that would run into the footer room starts a new page. The _row > 0
                    ' test lets the first row print even when it does not fit.
                    If y + lh > m.Bottom - footerHeight AndAlso _row > 0 Then
                        e.HasMorePages = True
                        ' Leaving here skips the footer, so the footer appears only on the page
                        ' that ends the table.
                        Return
                    End If
                    x = left
                    For Each c In cols
                        DrawItem(g, New BillLayoutItem With {.Width = c.Width, .Align = c.Align, .FontSize = c.FontSize, .Bold = c.Bold}, BillLayout.FieldText(c.Field, H, B, B.Rows(_row)), x, y + 2)
                        x += c.Width
                    Next
                    y += lh
                    _row += 1
                End While
                g.DrawLine(Pens.Black, left, y + 2, m.Right, y + 2)
            End Using
        End If
        For Each it In L.Expand("FOOTER", H)
            ' Footer items are placed relative to just below the table's closing rule, each offset
            ' by its own X and Y.
            DrawItem(g, it, it.Caption & BillLayout.FieldText(it.Field, H, B), left, y + 4)
        Next
        e.HasMorePages = False
    End Sub
End Class

''' <summary>Prints the lines of a text bill in a fixed-pitch font, as a dot-matrix printer would.</summary>
Public Class TextPrintDocument
    Inherits PagedPrintDocument
    Private ReadOnly Lines As String()
    Private _line As Integer
    Public ReadOnly Text As String

    Public Sub New(ByVal Text As String, ByVal Name As String)
        Me.Text = Text
        ' Windows line breaks are normalised before splitting. The newline that RenderText ends
        ' with leaves one empty last line.
        Lines = Text.Replace(vbCrLf, vbLf).Split(ControlChars.Lf)
        DocumentName = Name
        MarginsBox = New Margins(30, 30, 30, 30)
    End Sub

    Protected Overrides Sub OnBeginPrint(ByVal e As PrintEventArgs)
        ' Resetting here makes a second print or preview start again from the first line.
        _line = 0
        MyBase.OnBeginPrint(e)
    End Sub

    Protected Overrides Sub OnPrintPage(ByVal e As PrintPageEventArgs)
        MyBase.OnPrintPage(e)
        Using f As New Font(FontFamily.GenericMonospace, 9)
            Dim y As Single = e.MarginBounds.Top, lh = f.GetHeight(e.Graphics)
            While _line < Lines.Length
                ' A line that would cross the bottom margin starts the next page. Lines are drawn
                ' at a point, so text wider than the page is not wrapped.
                If y + lh > e.MarginBounds.Bottom Then e.HasMorePages = True : Return
                e.Graphics.DrawString(Lines(_line), f, Brushes.Black, e.MarginBounds.Left, y)
                y += lh
                _line += 1
            End While
        End Using
        e.HasMorePages = False
    End Sub
End Class
