Imports System.Drawing.Printing
''' <summary>
''' Barcode labels for the lines of a purchase, batch, production or physical stock grid. The caller hands its
''' grid (DGV) and the packing date (Packingdate, Pkdate, Pdate), the 3-month expiry (EXPDATE3M), the
''' supplier's short code (Supcode) and Evencode (1: labels come in pairs, so each count is made even).
''' The lines are listed with their barcode (the batch code, else the product's barcode), MRP, rate and the
''' number of labels (the quantity); Print lays the labels out in rows with a Code 128 barcode and prints
''' them (or previews them) through PrintSupport.
''' </summary>
Public Class BARCODE_PRINT
    ''' <summary>
    ''' The caller's grid is read only by LoadLines, which looks up its columns by name. The dates
    ''' and supplier code are read by the label document while it prints, so they must be set before
    ''' printing.
    ''' </summary>
    Public DGV As New DataGridView
    Public Packingdate As String = ""
    Public Pkdate As String = ""
    Public Pdate As String = ""
    Public EXPDATE3M As String = ""
    Public Supcode As String = ""
    Public Evencode As Integer = 0
    Public Labels As New List(Of String())
    Public LastDocument As PrintDocument

    ''' <summary>
    ''' Names are tried in the order given, and each one is checked against every column's Name and
    ''' DataPropertyName, ignoring case. An earlier name therefore wins over column order:
    ''' FindColumn(DGV, "Barcode", "MBarcode") returns a "Barcode" column even if "MBarcode" comes
    ''' first in the grid. It returns Nothing when no name matches.
    ''' </summary>
    Private Shared Function FindColumn(ByVal Grid As DataGridView, ByVal ParamArray Names() As String) As DataGridViewColumn
        For Each n In Names
            For Each c As DataGridViewColumn In Grid.Columns
                If String.Equals(c.Name, n, StringComparison.OrdinalIgnoreCase) OrElse String.Equals(c.DataPropertyName, n, StringComparison.OrdinalIgnoreCase) Then Return c
            Next
        Next
        Return Nothing
    End Function

    Private Shared Function CellText(ByVal r As DataGridViewRow, ByVal c As DataGridViewColumn) As String
        ' A column that was not found reads as "", so a missing Batch or MRP column leaves those
        ' fields blank.
        If c Is Nothing Then Return ""
        Return Convert.ToString(r.Cells(c.Index).Value).Trim
    End Function

    ''' <summary>Lists the caller's lines: product, barcode, MRP, rate and label count.</summary>
    Public Sub LoadLines()
        ' The columns are rebuilt on each call, so the grid's layout does not pile up when
        ' LoadLines runs again.
        LGrid.Columns.Clear()
        LGrid.Columns.Add(New DataGridViewCheckBoxColumn With {.Name = "LPrint", .HeaderText = "Print", .FillWeight = 40})
        LGrid.Columns.Add("LProduct", "Product")
        LGrid.Columns.Add("LBarcode", "Barcode")
        LGrid.Columns.Add("LMRP", "MRP")
        LGrid.Columns.Add("LRate", "Rate")
        LGrid.Columns.Add("LCopies", "Labels")
        For Each n In {"LProduct", "LBarcode", "LMRP", "LRate"}
            LGrid.Columns(n).ReadOnly = True
        Next
        ' With no caller grid, the list keeps its columns and has no rows.
        If DGV Is Nothing Then Exit Sub
        Dim cProduct = FindColumn(DGV, "Product", "MProduct", "ProductName", "Name", "Particulars")
        Dim cBatch = FindColumn(DGV, "BatchNo", "MBatchNo", "Batch", "BatchCode")
        Dim cBarcode = FindColumn(DGV, "Barcode", "MBarcode")
        Dim cQty = FindColumn(DGV, "Quantity", "MQty", "Qty", "UnitQty")
        Dim cMrp = FindColumn(DGV, "MRPRate", "MRP", "MMRP")
        Dim cRate = FindColumn(DGV, "SPInclrate", "SalesRate", "Inclrate", "Rate", "MRate")
        For Each r As DataGridViewRow In DGV.Rows
            ' Lines with no product text are skipped, so blank rows in the caller's grid give no
            ' labels.
            If r.IsNewRow Then Continue For
            Dim product = CellText(r, cProduct)
            If product = "" Then Continue For
            Dim code = CellText(r, cBarcode)
            ' The code is taken from the barcode cell, then the batch cell, then the product's ID
            ' in the product cell's Tag. The ID is used to look up Master_Product's Barcode
            ' through a parameter, and as a last resort the ID itself becomes the code.
            If code = "" Then code = CellText(r, cBatch)
            If code = "" AndAlso cProduct IsNot Nothing AndAlso r.Cells(cProduct.Index).Tag IsNot Nothing Then
                code = Convert.ToString(Sql_Scalar(SqlOnError.Raise, "SELECT Barcode FROM Master_Product WHERE ID=@p0", CLng(Val(r.Cells(cProduct.Index).Tag))))
                If code = "" Then code = CStr(CLng(Val(r.Cells(cProduct.Index).Tag)))
            End If
            ' Quantity is rounded up with a floor of 1. For example, 2.5 gives 3 labels, and 0
            ' gives 1. With Evencode = 1 an odd count gains one, so 3 becomes 4 and 1 becomes 2.
            Dim copies = CInt(Math.Ceiling(Val(CellText(r, cQty))))
            If copies < 1 Then copies = 1
            If Evencode = 1 AndAlso copies Mod 2 = 1 Then copies += 1
            LGrid.Rows.Add(True, product, code, CellText(r, cMrp), CellText(r, cRate), copies)
        Next
    End Sub

    Private Sub BARCODE_PRINT_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If (TITLELabel.Text = "" OrElse TITLELabel.Text = "Barcode Labels") AndAlso Me.Text <> "Barcode Labels" Then TITLELabel.Text = "Barcode Labels " & Me.Text
            LoadLines()
        Catch ex As Exception
            Error_Update("Barcode: " & ex.Message)
        End Try
    End Sub

    ''' <summary>One entry per label to print: product, barcode, MRP, rate.</summary>
    Public Function BuildLabels() As List(Of String())
        ' EndEdit commits a checkbox or copy count the user is still editing, so the value just
        ' typed is counted.
        LGrid.EndEdit()
        Dim l As New List(Of String())
        For Each r As DataGridViewRow In LGrid.Rows
            ' An unset checkbox cell is Nothing, and If(..., False) makes it count as unchecked.
            If Not CBool(If(r.Cells("LPrint").Value, False)) Then Continue For
            Dim code = Convert.ToString(r.Cells("LBarcode").Value)
            If code = "" Then Continue For
            ' The Labels column can be edited, so a negative or non-numeric count is clamped to 0
            ' and the row yields no entries.
            For i = 1 To Math.Max(0, CInt(Val(r.Cells("LCopies").Value)))
                l.Add({Convert.ToString(r.Cells("LProduct").Value), code, Convert.ToString(r.Cells("LMRP").Value), Convert.ToString(r.Cells("LRate").Value)})
            Next
        Next
        Labels = l
        Return l
    End Function

    Public Sub PrintLabels(ByVal PrintType As String)
        Dim doc As New LabelDocument(BuildLabels(), Me)
        LastDocument = doc
        PrintSupport.Output(doc, PrintType, 1)
    End Sub

    Private Sub BTN_OK_Click(sender As Object, e As EventArgs) Handles BTN_OK.Click
        Try
            ' BuildLabels runs here only to test for an empty list. PrintLabels builds the list
            ' again from the same grid.
            If BuildLabels().Count = 0 Then MsgBox("No label to print") : Exit Sub
            PrintLabels(If(CPreview.Checked, "PreviewOnDialog", "print"))
            DialogResult = Windows.Forms.DialogResult.OK
            Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>Code 128 (set B) bar widths of a text, start and check symbols and stop included.</summary>
    Public Shared Function Code128(ByVal Text As String) As String
        Dim p = ("212222 222122 222221 121223 121322 131222 122213 122312 132212 221213 221312 231212 112232 122132 122231 113222 123122 123221 223211 221132 " &
                 "221231 213212 223112 312131 311222 321122 321221 312212 322112 322211 212123 212321 232121 111323 131123 131321 112313 132113 132311 211313 " &
                 "231113 231311 112133 112331 132131 113123 113321 133121 313121 211331 231131 213113 213311 213131 311123 311321 331121 312113 312311 332111 " &
                 "314111 221411 431111 111224 111422 121124 121421 141122 141221 112214 112412 122114 122411 142112 142211 241211 221114 413111 241112 134111 " &
                 "111242 121142 121241 114212 124112 124211 411212 421112 421211 212141 214121 412121 111143 111341 131141 114113 114311 411113 411311 113141 " &
                 "114131 311141 411131 211412 211214 211232 2331112").Split(" "c)
        ' Each character contributes the value AscW minus 32, and characters outside 0–94 are
        ' replaced by "?". The check value is 104 plus each value times its position, taken mod
        ' 103. For example, "A" gives v = 33, and check = 104 + 33 = 137, so 137 mod 103 = 34.
        Dim sb As New System.Text.StringBuilder(p(104))
        Dim check As Integer = 104, pos As Integer = 1
        For Each ch In Text
            Dim v = AscW(ch) - 32
            If v < 0 OrElse v > 94 Then v = AscW("?"c) - 32
            sb.Append(p(v))
            check += v * pos
            pos += 1
        Next
        sb.Append(p(check Mod 103)).Append(p(106))
        Return sb.ToString
    End Function

    Private Class LabelDocument
        Inherits PagedPrintDocument
        Private ReadOnly Items As List(Of String())
        Private ReadOnly F As BARCODE_PRINT
        Private _next As Integer

        Public Sub New(ByVal Items As List(Of String()), ByVal F As BARCODE_PRINT)
            Me.Items = Items : Me.F = F
            DocumentName = "Barcode " & F.TITLELabel.Text
            MarginsBox = New Margins(20, 20, 20, 20)
        End Sub

        Protected Overrides Sub OnBeginPrint(ByVal e As PrintEventArgs)
            ' The position is reset when printing begins, so printing after a preview starts again
            ' at the first label.
            _next = 0
            MyBase.OnBeginPrint(e)
        End Sub

        Protected Overrides Sub OnPrintPage(ByVal e As PrintPageEventArgs)
            MyBase.OnPrintPage(e)
            ' Layout comes from the form's text boxes at print time, with floors of 1 column, 80
            ' width and 60 height.
            Dim cols = Math.Max(1, CInt(Val(F.TColumns.Text)))
            Dim w = Math.Max(80, CInt(Val(F.TLabelWidth.Text))), h = Math.Max(60, CInt(Val(F.TLabelHeight.Text)))
            Dim m = e.MarginBounds
            Dim x = m.Left, y = m.Top, col = 0
            Using small As New Font("Arial", 6), name As New Font("Arial", 7, FontStyle.Bold)
                While _next < Items.Count
                    ' When the next row of labels would cross the bottom margin, the page ends and
                    ' the next page resumes at _next.
                    If y + h > m.Bottom Then e.HasMorePages = True : Return
                    Dim it = Items(_next)
                    Dim g = e.Graphics
                    g.DrawRectangle(Pens.LightGray, x, y, w - 4, h - 4)
                    g.DrawString(If(F.Supcode <> "", F.Supcode & " ", "") & it(0), name, Brushes.Black, New RectangleF(x + 4, y + 2, w - 12, 14))
                    ' The bars: module width so that the code fills the label's width.
                    Dim bars = Code128(it(1))
                    ' The digit characters are summed as widths, and 20 modules are added as
                    ' margin, 10 on each side (bx starts 10·mw in). For example, a 200-wide label
                    ' leaves 188 for the code, and 100 modules give mw = 1.88.
                    Dim modules = bars.Sum(Function(c) AscW(c) - 48) + 20
                    Dim mw As Single = CSng((w - 12) / modules)
                    Dim bx As Single = x + 4 + 10 * mw
                    ' Widths alternate between bar and space, starting with a bar, and only the
                    ' bars are filled. The bars take 38% of the label height.
                    Dim black = True
                    For Each c In bars
                        Dim bw = (AscW(c) - 48) * mw
                        If black Then g.FillRectangle(Brushes.Black, bx, y + 18, bw, h * 0.38F)
                        bx += bw
                        black = Not black
                    Next
                    ' Under the bars come the centred code text, then an MRP/rate line, then the
                    ' dates. The dates line is drawn only when a packing or expiry date was given.
                    Dim ty = y + 18 + h * 0.38F
                    g.DrawString(it(1), small, Brushes.Black, New RectangleF(x + 4, ty, w - 12, 10), New StringFormat With {.Alignment = StringAlignment.Center})
                    Dim line = If(it(2) <> "", "MRP " & it(2) & "  ", "") & If(it(3) <> "", "Rs " & it(3), "")
                    g.DrawString(line, name, Brushes.Black, x + 4, ty + 10)
                    Dim dates = If(F.Packingdate <> "", "Pkd " & F.Packingdate, "") & If(F.EXPDATE3M <> "", "  Exp " & F.EXPDATE3M, "")
                    If dates <> "" Then g.DrawString(dates, small, Brushes.Black, x + 4, ty + 22)
                    _next += 1
                    col += 1
                    ' After cols labels the position wraps to the left margin of the next row;
                    ' otherwise it moves one label width right.
                    If col >= cols Then
                        col = 0 : x = m.Left : y += h
                    Else
                        x += w
                    End If
                End While
            End Using
            ' Reaching this line means every label has been placed, so no further page is
            ' requested.
            e.HasMorePages = False
        End Sub
    End Class
End Class
