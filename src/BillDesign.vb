''' <summary>
''' The layout editing shared by the graphic and text bill designers (GUI_Voucher, CUI_Voucher): the list of
''' formats of GUI_/CUI_Page_Settings, the layout items in a grid, and the text rendering of a text bill.
''' </summary>
Friend Module BillDesign
    ''' <summary>Fills the format list with "BillName [BillFor] #ID" of the page settings.</summary>
    Sub LoadFormats(ByVal Combo As DevExpress.XtraEditors.ComboBoxEdit, ByVal PageType As String)
        ' Clearing first keeps repeated calls from adding duplicate entries. Any PageType other
        ' than "CUI" reads GUI_Page_Settings. The "#ID" suffix added to each entry is what
        ' SelectedPageID parses back.
        Combo.Properties.Items.Clear()
        Dim t = Sql_Table(SqlOnError.Raise, "SELECT ID, BillName, BillFor FROM " & If(PageType = "CUI", "CUI_Page_Settings", "GUI_Page_Settings") & " ORDER BY BillFor, BillName")
        For Each r As DataRow In t.Rows
            Combo.Properties.Items.Add(PrintSql.Str(r, "BillName") & " [" & PrintSql.Str(r, "BillFor") & "] #" & PrintSql.Str(r, "ID"))
        Next
    End Sub

    ''' <summary>
    ''' Takes the number after the last '#', so "Bill [SALES_1] #12" gives 12. Val reads only the
    ''' leading digits, and text with no '#' gives 0.
    ''' </summary>
    Function SelectedPageID(ByVal Combo As DevExpress.XtraEditors.ComboBoxEdit) As Long
        Dim s = Convert.ToString(Combo.EditValue)
        Dim i = s.LastIndexOf("#"c)
        If i < 0 Then Return 0
        Return CLng(Val(s.Substring(i + 1)))
    End Function

    Sub PrepareGrid(ByVal Grid As DataGridView)
        ' Columns are built only once. Their names are the keys ReadLayout reads cells by, and
        ' their order is the order of the positional values that ShowLayout adds.
        If Grid.Columns.Count > 0 Then Exit Sub
        Dim sec As New DataGridViewComboBoxColumn With {.Name = "LSection", .HeaderText = "Section", .FlatStyle = FlatStyle.Flat}
        sec.Items.AddRange("HEADER", "BODY", "FOOTER")
        Grid.Columns.Add(sec)
        Grid.Columns.Add("LCaption", "Caption")
        Grid.Columns.Add("LField", "Field")
        Grid.Columns.Add("LX", "X")
        Grid.Columns.Add("LY", "Y")
        Grid.Columns.Add("LWidth", "Width")
        Grid.Columns.Add("LFontSize", "Font Size")
        Grid.Columns.Add(New DataGridViewCheckBoxColumn With {.Name = "LBold", .HeaderText = "Bold"})
        Dim al As New DataGridViewComboBoxColumn With {.Name = "LAlign", .HeaderText = "Align", .FlatStyle = FlatStyle.Flat}
        al.Items.AddRange("L", "C", "R")
        Grid.Columns.Add(al)
    End Sub

    Sub ShowLayout(ByVal L As BillLayout, ByVal Grid As DataGridView, ByVal W As Control, ByVal H As Control, ByVal P As Control, ByVal HQ As Control, ByVal BQ As Control)
        PrepareGrid(Grid)
        Grid.Rows.Clear()
        For Each it In L.Items
            ' Values go in positionally, in the column order PrepareGrid created, one grid row per
            ' layout item.
            Grid.Rows.Add(it.Section, it.Caption, it.Field, it.X, it.Y, it.Width, it.FontSize, it.Bold, it.Align)
        Next
        W.Text = CStr(L.PageWidth) : H.Text = CStr(L.PageHeight) : P.Text = CStr(L.PrinterNo)
        HQ.Text = L.HeaderQuery : BQ.Text = L.BodyQuery
    End Sub

    Sub ReadLayout(ByVal L As BillLayout, ByVal Grid As DataGridView, ByVal W As Control, ByVal H As Control, ByVal P As Control, ByVal HQ As Control, ByVal BQ As Control)
        ' Commits the cell still being edited, so its value is in the row before it is read.
        Grid.EndEdit()
        L.Items.Clear()
        For Each r As DataGridViewRow In Grid.Rows
            ' The blank new-row placeholder at the end of the grid is not an item.
            If r.IsNewRow Then Continue For
            Dim sec = Convert.ToString(r.Cells("LSection").Value).ToUpper
            ' A blank section becomes HEADER. Blank numeric cells go through Val to 0. A font size
            ' of 0 or less becomes 9, and an empty alignment becomes "L".
            If sec = "" Then sec = "HEADER"
            L.Items.Add(New BillLayoutItem With {.Section = sec, .Caption = Convert.ToString(r.Cells("LCaption").Value), .Field = Convert.ToString(r.Cells("LField").Value),
                .X = CInt(Val(r.Cells("LX").Value)), .Y = CInt(Val(r.Cells("LY").Value)), .Width = CInt(Val(r.Cells("LWidth").Value)),
                .FontSize = If(Val(r.Cells("LFontSize").Value) > 0, CSng(Val(r.Cells("LFontSize").Value)), 9.0F),
                .Bold = CBool(If(r.Cells("LBold").Value, False)), .Align = If(Convert.ToString(r.Cells("LAlign").Value) = "", "L", Convert.ToString(r.Cells("LAlign").Value))})
        Next
        ' The printer number is clamped to 1-5: "7" gives 5, and a blank box gives 0, then 1.
        L.PageWidth = CInt(Val(W.Text)) : L.PageHeight = CInt(Val(H.Text)) : L.PrinterNo = Math.Max(1, Math.Min(5, CInt(Val(P.Text))))
        L.HeaderQuery = HQ.Text : L.BodyQuery = BQ.Text
    End Sub

    Private Function Fit(ByVal Text As String, ByVal Width As Integer, ByVal Align As String) As String
        ' A width of 0 or less returns the text unpadded, and longer text is cut to the width. For
        ' "C", "Hi" at width 6 is padded left to (6+2)\2 = 4, giving "  Hi", then right to "  Hi
        ' ".
        If Width <= 0 Then Return Text
        If Text.Length > Width Then Return Text.Substring(0, Width)
        Select Case Align
            Case "R" : Return Text.PadLeft(Width)
            Case "C" : Return Text.PadLeft((Width + Text.Length) \ 2).PadRight(Width)
            Case Else : Return Text.PadRight(Width)
        End Select
    End Function

    ''' <summary>The text of a text bill: header and footer items flow onto a line while their widths fit the
    ''' page width (characters), the body is a table of the body items' widths under a ruled caption line.</summary>
    Function RenderText(ByVal L As BillLayout, ByVal Header As DataTable, ByVal Body As DataTable) As String
        ' An unset page width falls back to 48 characters.
        Dim width = If(L.PageWidth > 0, L.PageWidth, 48)
        Dim sb As New System.Text.StringBuilder
        Dim flow = Sub(items As List(Of BillLayoutItem))
                       Dim line As String = "", used As Integer = 0
                       For Each it In items
                           ' An item's width is clamped to the page, and a width of 0 takes the
                           ' whole line. On a 48-character page, two 24-wide items share a line
                           ' and a following 48-wide item starts a new one.
                           Dim w = If(it.Width > 0, Math.Min(it.Width, width), width)
                           ' The used > 0 test means an item wider than what is left never
                           ' produces an empty line ahead of it.
                           If used + w > width AndAlso used > 0 Then
                               sb.AppendLine(line.TrimEnd) : line = "" : used = 0
                           End If
                           line &= Fit(it.Caption & BillLayout.FieldText(it.Field, Header, Body), w, it.Align)
                           used += w
                       Next
                       ' Writes the last partly filled line, which the loop itself never flushes.
                       If used > 0 Then sb.AppendLine(line.TrimEnd)
                   End Sub
        flow(L.Expand("HEADER", Header))
        Dim cols = L.BodyColumns(Body)
        If cols.Count > 0 Then
            sb.AppendLine(New String("-"c, width))
            ' The caption row is the concatenation of the column widths. It is not wrapped, so
            ' columns wider in total than the page run past the rules.
            sb.AppendLine(String.Concat(cols.Select(Function(c) Fit(c.Caption, c.Width, c.Align))).TrimEnd)
            sb.AppendLine(New String("-"c, width))
            ' Without a body table, only the ruled caption block is written.
            If Body IsNot Nothing Then
                For Each r As DataRow In Body.Rows
                    sb.AppendLine(String.Concat(cols.Select(Function(c) Fit(BillLayout.FieldText(c.Field, Header, Body, r), c.Width, c.Align))).TrimEnd)
                Next
            End If
            sb.AppendLine(New String("-"c, width))
        End If
        ' Footer fields such as SUM(Quantity) are computed by FieldText from the body table.
        flow(L.Expand("FOOTER", Header))
        Return sb.ToString
    End Function
End Module
