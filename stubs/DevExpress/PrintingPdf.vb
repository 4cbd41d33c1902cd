' Stand-in for DevExpress (XtraPrinting internals), written for this program: a small PDF writer
' (standard Helvetica fonts, text, rectangles, JPEG pictures) that the page layout draws on.
Imports System.Globalization
Imports System.IO
Imports System.Text

Namespace DevExpress.XtraPrinting.Native

    Friend Class PdfWriter
        Private ReadOnly _size As SizeF
        Private ReadOnly _pages As New List(Of PdfPage)

        Public Sub New(pageSize As SizeF)
            _size = pageSize
        End Sub

        Public Function NewPage() As PdfPage
            Dim p As New PdfPage(_size)
            _pages.Add(p)
            Return p
        End Function

        Friend Shared Function Num(v As Single) As String
            Return Math.Round(v, 2).ToString("0.##", CultureInfo.InvariantCulture)
        End Function

        Public Sub Save(path As String)
            If _pages.Count = 0 Then NewPage()
            Dim latin = Encoding.GetEncoding(28591)
            Dim objs As New List(Of Byte())
            ' 1 catalog, 2 page tree, 3 and 4 fonts; then each page, its content and its pictures.
            objs.Add(Nothing) : objs.Add(Nothing)
            objs.Add(latin.GetBytes("<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica /Encoding /WinAnsiEncoding >>"))
            objs.Add(latin.GetBytes("<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica-Bold /Encoding /WinAnsiEncoding >>"))
            Dim kids As New List(Of Integer)
            Dim w = Num(_size.Width * 0.72F), h = Num(_size.Height * 0.72F)
            For Each p In _pages
                Dim pageNo = objs.Count + 1
                kids.Add(pageNo)
                objs.Add(Nothing)
                Dim content = latin.GetBytes(p.Content.ToString())
                Dim contentNo = objs.Count + 1
                objs.Add(StreamObject("", content))
                Dim xo As New StringBuilder
                For i = 0 To p.Pictures.Count - 1
                    Dim pic = p.Pictures(i)
                    xo.AppendFormat("/Im{0} {1} 0 R ", i, objs.Count + 1)
                    objs.Add(StreamObject(String.Format("/Type /XObject /Subtype /Image /Width {0} /Height {1} /ColorSpace /DeviceRGB /BitsPerComponent 8 /Filter /DCTDecode", pic.Item2, pic.Item3), pic.Item1))
                Next
                objs(pageNo - 1) = latin.GetBytes(String.Format("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 {0} {1}] /Resources << /Font << /F1 3 0 R /F2 4 0 R >> /XObject << {2}>> >> /Contents {3} 0 R >>", w, h, xo, contentNo))
            Next
            objs(0) = latin.GetBytes("<< /Type /Catalog /Pages 2 0 R >>")
            objs(1) = latin.GetBytes(String.Format("<< /Type /Pages /Kids [{0}] /Count {1} >>", String.Join(" ", kids.Select(Function(k) k & " 0 R")), kids.Count))
            Using fs As New FileStream(path, FileMode.Create, FileAccess.Write)
                Dim offsets As New List(Of Long)
                Dim put = Sub(s As String)
                              Dim b = latin.GetBytes(s)
                              fs.Write(b, 0, b.Length)
                          End Sub
                put("%PDF-1.4" & vbLf & "%" & ChrW(226) & ChrW(227) & ChrW(207) & ChrW(211) & vbLf)
                For i = 0 To objs.Count - 1
                    offsets.Add(fs.Position)
                    put((i + 1) & " 0 obj" & vbLf)
                    fs.Write(objs(i), 0, objs(i).Length)
                    put(vbLf & "endobj" & vbLf)
                Next
                Dim xref = fs.Position
                put("xref" & vbLf & "0 " & (objs.Count + 1) & vbLf & "0000000000 65535 f " & vbLf)
                For Each o In offsets
                    put(o.ToString("0000000000") & " 00000 n " & vbLf)
                Next
                put("trailer" & vbLf & "<< /Size " & (objs.Count + 1) & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & xref & vbLf & "%%EOF" & vbLf)
            End Using
        End Sub

        Private Shared Function StreamObject(dict As String, data As Byte()) As Byte()
            Dim latin = Encoding.GetEncoding(28591)
            Using ms As New MemoryStream
                Dim head = latin.GetBytes("<< " & dict & " /Length " & data.Length & " >>" & vbLf & "stream" & vbLf)
                ms.Write(head, 0, head.Length)
                ms.Write(data, 0, data.Length)
                Dim tail = latin.GetBytes(vbLf & "endstream")
                ms.Write(tail, 0, tail.Length)
                Return ms.ToArray()
            End Using
        End Function
    End Class

    Friend Class PdfPage
        Implements IPageCanvas
        Public ReadOnly Content As New StringBuilder
        Public ReadOnly Pictures As New List(Of Tuple(Of Byte(), Integer, Integer))
        Private ReadOnly _pageHeight As Single

        Public Sub New(size As SizeF)
            _pageHeight = size.Height
        End Sub

        Private Function X(v As Single) As String
            Return PdfWriter.Num(v * 0.72F)
        End Function

        Private Function Y(v As Single) As String
            Return PdfWriter.Num((_pageHeight - v) * 0.72F)
        End Function

        Private Shared Function Rgb(c As Color) As String
            Return String.Format(CultureInfo.InvariantCulture, "{0:0.###} {1:0.###} {2:0.###}", c.R / 255.0, c.G / 255.0, c.B / 255.0)
        End Function

        Private Shared Function Escape(s As String) As String
            Dim sb As New StringBuilder
            For Each ch In s
                Select Case ch
                    Case "\"c, "("c, ")"c : sb.Append("\"c).Append(ch)
                    ' Characters outside 32 to 255 are written as ? here, so text beyond Latin-1
                    ' is lost, unlike the DevExpress PDF export, which keeps Unicode text.
                    Case Else : sb.Append(If(AscW(ch) > 255 OrElse AscW(ch) < 32, "?"c, ch))
                End Select
            Next
            Return sb.ToString()
        End Function

        Public Sub DrawText(s As String, font As Font, left As Single, top As Single, color As Color) Implements IPageCanvas.DrawText
            Dim em = font.SizeInPoints
            Dim st = font.Style
            Dim ascent = 0.9F
            Try
                ascent = CSng(font.FontFamily.GetCellAscent(st) / font.FontFamily.GetEmHeight(st))
            Catch
            End Try
            Dim baseline = top + em / 72.0F * 100.0F * ascent
            ' The PDF text gets Helvetica or Helvetica-Bold whatever the font family, and italics
            ' are dropped; the DevExpress PDF export keeps the document's fonts and embeds them by
            ' default.
            Content.AppendFormat("BT /{0} {1} Tf {2} rg {3} {4} Td ({5}) Tj ET", If(font.Bold, "F2", "F1"), PdfWriter.Num(em), Rgb(color), X(left), Y(baseline), Escape(s)).Append(vbLf)
        End Sub

        Public Sub FillRect(r As RectangleF, color As Color) Implements IPageCanvas.FillRect
            Content.AppendFormat("{0} rg {1} {2} {3} {4} re f", Rgb(color), X(r.X), Y(r.Bottom), X(r.Width), X(r.Height)).Append(vbLf)
        End Sub

        Public Sub DrawRect(r As RectangleF, color As Color) Implements IPageCanvas.DrawRect
            Content.AppendFormat("0.5 w {0} RG {1} {2} {3} {4} re S", Rgb(color), X(r.X), Y(r.Bottom), X(r.Width), X(r.Height)).Append(vbLf)
        End Sub

        Public Sub DrawPicture(img As Image, dest As RectangleF, src As RectangleF) Implements IPageCanvas.DrawPicture
            Dim w = Math.Max(1, CInt(src.Width)), h = Math.Max(1, CInt(src.Height))
            Using bmp As New Bitmap(w, h)
                Using g = Graphics.FromImage(bmp)
                    g.Clear(Color.White)
                    g.DrawImage(img, New Rectangle(0, 0, w, h), src, GraphicsUnit.Pixel)
                End Using
                Using ms As New MemoryStream
                    bmp.Save(ms, Imaging.ImageFormat.Jpeg)
                    Pictures.Add(Tuple.Create(ms.ToArray(), w, h))
                End Using
            End Using
            Content.AppendFormat("q {0} 0 0 {1} {2} {3} cm /Im{4} Do Q", X(dest.Width), X(dest.Height), X(dest.X), Y(dest.Bottom), Pictures.Count - 1).Append(vbLf)
        End Sub
    End Class

End Namespace
