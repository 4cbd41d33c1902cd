' Stand-in for DevExpress (XtraPrinting internals), written for this program: lays a printed table out
' as pages (page header and footer texts, column captions repeated on each page, rows, totals, or a
' picture sliced over pages) and draws them on GDI+ or into a PDF file. Units: 1/100 inch.
Imports System.Drawing.Printing

Namespace DevExpress.XtraPrinting.Native

    Friend Interface IPageCanvas
        Sub DrawText(s As String, font As Font, x As Single, y As Single, color As Color)
        Sub FillRect(r As RectangleF, color As Color)
        Sub DrawRect(r As RectangleF, color As Color)
        Sub DrawPicture(img As Image, dest As RectangleF, src As RectangleF)
    End Interface

    Friend Class GdiCanvas
        Implements IPageCanvas
        Private ReadOnly g As Graphics
        Private Shared ReadOnly Fmt As StringFormat = MakeFormat()

        Public Sub New(g As Graphics)
            Me.g = g
            ' Pixels scaled to 1/100 inch (page units other than pixels draw no fills under Mono).
            Dim dx = g.DpiX, dy = g.DpiY
            g.PageUnit = GraphicsUnit.Pixel
            g.ScaleTransform(dx / 100.0F, dy / 100.0F)
            g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
        End Sub

        Private Shared ReadOnly Fonts As New Dictionary(Of Font, Font)

        ' The same font sized in world units (1/100 inch), so it scales with the page.
        Friend Shared Function WorldFont(f As Font) As Font
            SyncLock Fonts
                Dim w As Font = Nothing
                If Not Fonts.TryGetValue(f, w) Then
                    w = New Font(f.FontFamily, f.SizeInPoints / 72.0F * 100.0F, f.Style, GraphicsUnit.World)
                    Fonts(f) = w
                End If
                Return w
            End SyncLock
        End Function

        Friend Shared Function MakeFormat() As StringFormat
            Dim f = CType(StringFormat.GenericTypographic.Clone(), StringFormat)
            f.FormatFlags = f.FormatFlags Or StringFormatFlags.MeasureTrailingSpaces Or StringFormatFlags.NoWrap
            Return f
        End Function

        Public Sub DrawText(s As String, font As Font, x As Single, y As Single, color As Color) Implements IPageCanvas.DrawText
            Using b As New SolidBrush(color)
                g.DrawString(s, WorldFont(font), b, x, y, Fmt)
            End Using
        End Sub

        Public Sub FillRect(r As RectangleF, color As Color) Implements IPageCanvas.FillRect
            Using b As New SolidBrush(color)
                g.FillRectangle(b, r)
            End Using
        End Sub

        Public Sub DrawRect(r As RectangleF, color As Color) Implements IPageCanvas.DrawRect
            Using p As New Pen(color, 1.0F)
                g.DrawRectangle(p, r.X, r.Y, r.Width, r.Height)
            End Using
        End Sub

        Public Sub DrawPicture(img As Image, dest As RectangleF, src As RectangleF) Implements IPageCanvas.DrawPicture
            g.DrawImage(img, dest, src, GraphicsUnit.Pixel)
        End Sub
    End Class

    Friend Class PageDocument
        Public ReadOnly Table As PrintTable
        Public ReadOnly HeaderFooter As PageHeaderFooter
        Public ReadOnly PageSize As SizeF
        Public ReadOnly Landscape As Boolean
        Public ReadOnly PaperKind As PaperKind
        Public Margin As Single = 50
        Public TableFont As New Font("Tahoma", 8.25F)
        Public CaptionFont As New Font("Tahoma", 8.25F, FontStyle.Bold)

        Private Class PageSlice
            Public FirstRow, RowCount As Integer
            Public WithFooterRow As Boolean
            Public PicTop, PicHeight As Single
        End Class

        Private ReadOnly _pages As New List(Of PageSlice)
        Private _colX() As Single
        Private _colW() As Single
        Private _headerH, _footerH, _rowH, _capH As Single
        Private Shared ReadOnly MeasureG As Graphics = MakeMeasure()
        Private Shared ReadOnly Fmt As StringFormat = GdiCanvas.MakeFormat()

        Public Sub New(table As PrintTable, hf As PageHeaderFooter, kind As PaperKind, landscape As Boolean)
            Me.Table = If(table, New PrintTable)
            HeaderFooter = If(hf, New PageHeaderFooter)
            Me.PaperKind = kind
            Me.Landscape = landscape
            Dim sz = PaperSizeOf(kind)
            PageSize = If(landscape, New SizeF(sz.Height, sz.Width), sz)
            Paginate()
        End Sub

        Public ReadOnly Property PageCount As Integer
            Get
                Return _pages.Count
            End Get
        End Property

        ''' <summary>
        ''' Only Letter, Legal, A3 and A5 get their own size here; every other paper kind falls to
        ''' 827 by 1169 hundredths of an inch, the A4 size, whereas DevExpress lays pages out at the
        ''' size of the chosen kind.
        ''' </summary>
        Friend Shared Function PaperSizeOf(kind As PaperKind) As SizeF
            Select Case kind
                Case PaperKind.Letter : Return New SizeF(850, 1100)
                Case PaperKind.Legal : Return New SizeF(850, 1400)
                Case PaperKind.A3 : Return New SizeF(1169, 1654)
                Case PaperKind.A5 : Return New SizeF(583, 827)
                Case Else : Return New SizeF(827, 1169)
            End Select
        End Function

        ' The bitmap is kept as long as the graphics drawn on it: else the finalizer frees it while the graphics measures.
        Private Shared MeasureBitmap As Bitmap

        Private Shared Function MakeMeasure() As Graphics
            MeasureBitmap = New Bitmap(1, 1)
            MeasureBitmap.SetResolution(100, 100)
            Dim g = Graphics.FromImage(MeasureBitmap)
            g.PageUnit = GraphicsUnit.Pixel
            Return g
        End Function

        Friend Shared Function TextWidth(s As String, f As Font) As Single
            If String.IsNullOrEmpty(s) Then Return 0
            SyncLock MeasureG
                Return MeasureG.MeasureString(s, GdiCanvas.WorldFont(f), PointF.Empty, Fmt).Width
            End SyncLock
        End Function

        Friend Shared Function LineHeight(f As Font) As Single
            Return f.GetHeight(100.0F)
        End Function

        Private Shared Function Lines(s As String) As String()
            If s Is Nothing Then Return New String() {}
            Return s.Replace(vbCrLf, vbLf).Replace(vbCr, vbLf).Split(ControlChars.Lf)
        End Function

        Private Shared Function AreaHeight(a As PageArea) As Single
            Dim n = 0
            For Each s In a.Content
                n = Math.Max(n, Lines(s).Length)
            Next
            If n = 0 Then Return 0
            Return n * LineHeight(a.Font) + 10
        End Function

        Private ReadOnly Property ContentWidth As Single
            Get
                Return PageSize.Width - 2 * Margin
            End Get
        End Property

        Private Sub Paginate()
            _headerH = AreaHeight(HeaderFooter.Header)
            _footerH = AreaHeight(HeaderFooter.Footer)
            _rowH = LineHeight(TableFont) + 6
            _capH = LineHeight(CaptionFont) + 8
            Dim bodyTop = Margin + _headerH
            Dim bodyH = PageSize.Height - Margin - _footerH - bodyTop
            Dim n = Table.Columns.Count
            ReDim _colX(n - 1)
            ReDim _colW(n - 1)
            Dim total = Table.Columns.Sum(Function(c) c.Width)
            Dim x = Margin
            For i = 0 To n - 1
                _colW(i) = If(total > 0, Table.Columns(i).Width * ContentWidth / total, 0)
                _colX(i) = x
                x += _colW(i)
            Next
            If Table.Picture IsNot Nothing Then
                Dim scale = Math.Min(1.0F, ContentWidth / (Table.Picture.Width * 100.0F / 96.0F))
                Dim picH = Table.Picture.Height * 100.0F / 96.0F * scale
                Dim top = 0.0F
                Do
                    Dim h = Math.Min(bodyH, picH - top)
                    _pages.Add(New PageSlice With {.PicTop = top, .PicHeight = h})
                    top += h
                Loop While top < picH - 0.5F
                Return
            End If
            Dim perPage = Math.Max(1, CInt(Math.Floor((bodyH - _capH) / _rowH)))
            Dim r = 0
            Do
                Dim cnt = Math.Min(perPage, Table.Rows.Count - r)
                _pages.Add(New PageSlice With {.FirstRow = r, .RowCount = cnt})
                r += cnt
            Loop While r < Table.Rows.Count
            If Table.Footer IsNot Nothing Then
                Dim last = _pages(_pages.Count - 1)
                If last.RowCount < perPage Then
                    last.WithFooterRow = True
                Else
                    _pages.Add(New PageSlice With {.FirstRow = Table.Rows.Count, .RowCount = 0, .WithFooterRow = True})
                End If
            End If
        End Sub

        Friend Shared Function Fit(s As String, f As Font, width As Single) As String
            If s Is Nothing Then Return ""
            s = s.Replace(vbCrLf, " ").Replace(vbLf, " ").Replace(vbCr, " ")
            If TextWidth(s, f) <= width Then Return s
            Dim lo = 0, hi = s.Length
            While lo < hi
                Dim m = (lo + hi + 1) \ 2
                If TextWidth(s.Substring(0, m) & "...", f) <= width Then lo = m Else hi = m - 1
            End While
            Return If(lo = 0, "", s.Substring(0, lo) & "...")
        End Function

        Private Function Expand(s As String, page As Integer) As String
            If String.IsNullOrEmpty(s) OrElse s.IndexOf("["c) < 0 Then Return s
            Return s.Replace("[Page # of Pages #]", String.Format("{0} of {1}", page + 1, PageCount)).
                Replace("[Page #]", (page + 1).ToString()).
                Replace("[Pages #]", PageCount.ToString()).
                Replace("[Date Printed]", Date.Today.ToShortDateString()).
                Replace("[Time Printed]", Date.Now.ToShortTimeString()).
                Replace("[User Name]", Environment.UserName)
        End Function

        Private Sub DrawArea(cv As IPageCanvas, a As PageArea, top As Single, height As Single, page As Integer)
            Dim lh = LineHeight(a.Font)
            For slot = 0 To Math.Min(2, a.Content.Count - 1)
                Dim ls = Lines(Expand(a.Content(slot), page))
                Dim blockH = ls.Length * lh
                Dim y = top + 5
                If a.LineAlignment = BrickAlignment.Center Then y = top + (height - blockH) / 2
                If a.LineAlignment = BrickAlignment.Far Then y = top + height - 5 - blockH
                For Each l In ls
                    Dim w = TextWidth(l, a.Font)
                    Dim x = Margin
                    If slot = 1 Then x = Margin + (ContentWidth - w) / 2
                    If slot = 2 Then x = PageSize.Width - Margin - w
                    If l <> "" Then cv.DrawText(l, a.Font, x, y, Color.Black)
                    y += lh
                Next
            Next
        End Sub

        Private Sub DrawRow(cv As IPageCanvas, cells As String(), y As Single, h As Single, f As Font, back As Color, caption As Boolean)
            For i = 0 To _colX.Length - 1
                Dim r As New RectangleF(_colX(i), y, _colW(i), h)
                If back <> Color.Empty Then cv.FillRect(r, back)
                cv.DrawRect(r, Color.Gray)
                Dim s = Fit(If(i < cells.Length, cells(i), ""), f, _colW(i) - 6)
                If s = "" Then Continue For
                Dim w = TextWidth(s, f)
                Dim al = If(caption, StringAlignment.Center, Table.Columns(i).Alignment)
                Dim x = r.X + 3
                If al = StringAlignment.Far Then x = r.Right - 3 - w
                If al = StringAlignment.Center Then x = r.X + (r.Width - w) / 2
                cv.DrawText(s, f, x, y + (h - LineHeight(f)) / 2, Color.Black)
            Next
        End Sub

        Public Sub Render(cv As IPageCanvas, page As Integer)
            If page < 0 OrElse page >= _pages.Count Then Return
            Dim p = _pages(page)
            DrawArea(cv, HeaderFooter.Header, Margin, _headerH, page)
            DrawArea(cv, HeaderFooter.Footer, PageSize.Height - Margin - _footerH, _footerH, page)
            Dim y = Margin + _headerH
            If Table.Picture IsNot Nothing Then
                Dim pic = Table.Picture
                Dim scale = Math.Min(1.0F, ContentWidth / (pic.Width * 100.0F / 96.0F))
                Dim pxPerUnit = 96.0F / 100.0F / scale
                Dim dest As New RectangleF(Margin, y, pic.Width * 100.0F / 96.0F * scale, p.PicHeight)
                Dim src As New RectangleF(0, p.PicTop * pxPerUnit, pic.Width, p.PicHeight * pxPerUnit)
                cv.DrawPicture(pic, dest, src)
                Return
            End If
            If _colX.Length = 0 Then Return
            DrawRow(cv, Table.Columns.Select(Function(c) c.Caption).ToArray(), y, _capH, CaptionFont, Color.FromArgb(225, 225, 225), True)
            y += _capH
            For r = p.FirstRow To p.FirstRow + p.RowCount - 1
                If Table.GroupRows.Contains(r) Then
                    Dim gr As New RectangleF(Margin, y, ContentWidth, _rowH)
                    cv.FillRect(gr, Color.FromArgb(245, 245, 245))
                    cv.DrawRect(gr, Color.Gray)
                    cv.DrawText(Fit(Table.Rows(r)(0), CaptionFont, ContentWidth - 6), CaptionFont, Margin + 3, y + (_rowH - LineHeight(CaptionFont)) / 2, Color.Black)
                    y += _rowH
                    Continue For
                End If
                DrawRow(cv, Table.Rows(r), y, _rowH, TableFont, Color.Empty, False)
                y += _rowH
            Next
            If p.WithFooterRow Then DrawRow(cv, Table.Footer, y, _rowH, CaptionFont, Color.FromArgb(240, 240, 240), False)
        End Sub

        ' A picture of one page at the given pixels per inch.
        Public Function RenderBitmap(page As Integer, dpi As Single) As Bitmap
            Dim bmp As New Bitmap(Math.Max(1, CInt(PageSize.Width * dpi / 100)), Math.Max(1, CInt(PageSize.Height * dpi / 100)))
            bmp.SetResolution(dpi, dpi)
            Using g = Graphics.FromImage(bmp)
                g.Clear(Color.White)
                Render(New GdiCanvas(g), page)
            End Using
            Return bmp
        End Function

        ' A print document that prints every page through System.Drawing.Printing.
        Public Function CreatePrintDocument() As PrintDocument
            Dim doc As New PrintDocument
            Dim cur = 0
            Try
                doc.DefaultPageSettings.Landscape = Landscape
                For Each ps As PaperSize In doc.PrinterSettings.PaperSizes
                    If ps.Kind = PaperKind Then doc.DefaultPageSettings.PaperSize = ps : Exit For
                Next
            Catch
            End Try
            AddHandler doc.BeginPrint, Sub() cur = 0
            AddHandler doc.PrintPage,
                Sub(s, e)
                    Dim st = e.Graphics.Save()
                    Render(New GdiCanvas(e.Graphics), cur)
                    e.Graphics.Restore(st)
                    cur += 1
                    e.HasMorePages = cur < PageCount
                End Sub
            Return doc
        End Function

        Public Sub SavePdf(path As String)
            Dim w As New PdfWriter(PageSize)
            For i = 0 To PageCount - 1
                Render(w.NewPage(), i)
            Next
            w.Save(path)
        End Sub
    End Class

End Namespace
