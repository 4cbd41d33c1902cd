' Stand-in for DevExpress (XtraGrid/XtraPivotGrid exports), written for this program: small writers of
' tab/comma text, HTML, Excel 97-2003 (.xls, BIFF8 in a compound file) and Excel 2007 (.xlsx) files.
Imports System.IO
Imports System.IO.Compression
Imports System.Text
Imports DevExpress.XtraPrinting.Native

Namespace DevExpress.XtraGrid

    Friend Module GridExport

        Private Function AllRows(t As PrintTable) As List(Of String())
            Dim l As New List(Of String())
            l.Add(t.Columns.Select(Function(c) c.Caption).ToArray())
            l.AddRange(t.Rows)
            If t.Footer IsNot Nothing Then l.Add(t.Footer)
            Return l
        End Function

        Private Function NumberOf(t As PrintTable, r As Integer, c As Integer) As Double?
            If r < 0 OrElse r >= t.Values.Count Then Return Nothing
            Dim row = t.Values(r)
            If row Is Nothing OrElse c >= row.Length Then Return Nothing
            Dim v = row(c)
            If v Is Nothing OrElse IsDBNull(v) OrElse TypeOf v Is String OrElse TypeOf v Is Boolean OrElse TypeOf v Is Date Then Return Nothing
            Try
                If TypeOf v Is IConvertible Then Return Convert.ToDouble(v)
            Catch
            End Try
            Return Nothing
        End Function

        Sub WriteText(t As PrintTable, path As String, sep As String)
            Dim sb As New StringBuilder()
            For Each row In AllRows(t)
                sb.AppendLine(String.Join(sep, row.Select(Function(s) Quote(If(s, ""), sep))))
            Next
            File.WriteAllText(path, sb.ToString(), New UTF8Encoding(True))
        End Sub

        Private Function Quote(s As String, sep As String) As String
            If sep = "," AndAlso (s.Contains(",") OrElse s.Contains("""") OrElse s.Contains(vbLf)) Then Return """" & s.Replace("""", """""") & """"
            If sep = vbTab Then Return s.Replace(vbTab, " ").Replace(vbCr, " ").Replace(vbLf, " ")
            Return s
        End Function

        Sub WriteHtml(t As PrintTable, path As String)
            Dim enc = Function(s As String) System.Net.WebUtility.HtmlEncode(If(s, ""))
            Dim sb As New StringBuilder()
            sb.AppendLine("<!DOCTYPE html><html><head><meta charset=""utf-8""><title>Export</title>")
            sb.AppendLine("<style>table{border-collapse:collapse;font:9pt Tahoma}td,th{border:1px solid #bbb;padding:2px 4px}th,.f{background:#eee;font-weight:bold}.n{text-align:right}</style></head><body><table>")
            sb.Append("<tr>")
            For Each c In t.Columns
                sb.Append("<th>").Append(enc(c.Caption)).Append("</th>")
            Next
            sb.AppendLine("</tr>")
            For Each row In t.Rows
                sb.Append("<tr>")
                For i = 0 To row.Length - 1
                    sb.Append(If(t.Columns(i).IsNumeric, "<td class=""n"">", "<td>")).Append(enc(row(i))).Append("</td>")
                Next
                sb.AppendLine("</tr>")
            Next
            If t.Footer IsNot Nothing Then
                sb.Append("<tr>")
                For i = 0 To t.Footer.Length - 1
                    sb.Append("<td class=""f n"">").Append(enc(t.Footer(i))).Append("</td>")
                Next
                sb.AppendLine("</tr>")
            End If
            sb.AppendLine("</table></body></html>")
            File.WriteAllText(path, sb.ToString(), New UTF8Encoding(False))
        End Sub

        ' ---------- XLSX: SpreadsheetML parts in a zip package ----------

        Sub WriteXlsx(t As PrintTable, path As String)
            ' Cells get only two styles here, plain and bold (used for the header row and the
            ' footer row), and carry no number formats, colors or group outlines, unlike the
            ' data-aware XLSX export of the DevExpress grid, which carries the view's cell
            ' formatting and group rows into the sheet.
            Dim x = Function(s As String) System.Security.SecurityElement.Escape(If(s, ""))
            Dim sheet As New StringBuilder()
            sheet.Append("<?xml version=""1.0"" encoding=""UTF-8"" standalone=""yes""?>")
            sheet.Append("<worksheet xmlns=""http://schemas.openxmlformats.org/spreadsheetml/2006/main""><cols>")
            For i = 0 To t.Columns.Count - 1
                sheet.AppendFormat("<col min=""{0}"" max=""{0}"" width=""{1}"" customWidth=""1""/>", i + 1, Math.Max(8, Math.Round(t.Columns(i).Width / 7.0, 1)).ToString(Globalization.CultureInfo.InvariantCulture))
            Next
            sheet.Append("</cols><sheetData>")
            Dim rows = AllRows(t)
            For r = 0 To rows.Count - 1
                sheet.AppendFormat("<row r=""{0}"">", r + 1)
                Dim bold = r = 0 OrElse (t.Footer IsNot Nothing AndAlso r = rows.Count - 1)
                For c = 0 To rows(r).Length - 1
                    Dim refName = ColName(c) & (r + 1)
                    Dim num = If(r = 0, Nothing, NumberOf(t, r - 1, c))
                    If num.HasValue Then
                        sheet.AppendFormat("<c r=""{0}""><v>{1}</v></c>", refName, num.Value.ToString("R", Globalization.CultureInfo.InvariantCulture))
                    ElseIf Not String.IsNullOrEmpty(rows(r)(c)) Then
                        sheet.AppendFormat("<c r=""{0}"" t=""inlineStr""{1}><is><t xml:space=""preserve"">{2}</t></is></c>", refName, If(bold, " s=""1""", ""), x(rows(r)(c)))
                    End If
                Next
                sheet.Append("</row>")
            Next
            sheet.Append("</sheetData></worksheet>")
            Dim parts As New List(Of KeyValuePair(Of String, String)) From {
                New KeyValuePair(Of String, String)("[Content_Types].xml",
                    "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""yes""?><Types xmlns=""http://schemas.openxmlformats.org/package/2006/content-types"">" &
                    "<Default Extension=""rels"" ContentType=""application/vnd.openxmlformats-package.relationships+xml""/><Default Extension=""xml"" ContentType=""application/xml""/>" &
                    "<Override PartName=""/xl/workbook.xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.sheet.main+xml""/>" &
                    "<Override PartName=""/xl/worksheets/sheet1.xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.worksheet+xml""/>" &
                    "<Override PartName=""/xl/styles.xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.styles+xml""/></Types>"),
                New KeyValuePair(Of String, String)("_rels/.rels",
                    "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""yes""?><Relationships xmlns=""http://schemas.openxmlformats.org/package/2006/relationships"">" &
                    "<Relationship Id=""rId1"" Type=""http://schemas.openxmlformats.org/officeDocument/2006/relationships/officeDocument"" Target=""xl/workbook.xml""/></Relationships>"),
                New KeyValuePair(Of String, String)("xl/workbook.xml",
                    "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""yes""?><workbook xmlns=""http://schemas.openxmlformats.org/spreadsheetml/2006/main"" xmlns:r=""http://schemas.openxmlformats.org/officeDocument/2006/relationships"">" &
                    "<sheets><sheet name=""Sheet"" sheetId=""1"" r:id=""rId1""/></sheets></workbook>"),
                New KeyValuePair(Of String, String)("xl/_rels/workbook.xml.rels",
                    "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""yes""?><Relationships xmlns=""http://schemas.openxmlformats.org/package/2006/relationships"">" &
                    "<Relationship Id=""rId1"" Type=""http://schemas.openxmlformats.org/officeDocument/2006/relationships/worksheet"" Target=""worksheets/sheet1.xml""/>" &
                    "<Relationship Id=""rId2"" Type=""http://schemas.openxmlformats.org/officeDocument/2006/relationships/styles"" Target=""styles.xml""/></Relationships>"),
                New KeyValuePair(Of String, String)("xl/styles.xml",
                    "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""yes""?><styleSheet xmlns=""http://schemas.openxmlformats.org/spreadsheetml/2006/main"">" &
                    "<fonts count=""2""><font><sz val=""10""/><name val=""Arial""/></font><font><b/><sz val=""10""/><name val=""Arial""/></font></fonts>" &
                    "<fills count=""2""><fill><patternFill patternType=""none""/></fill><fill><patternFill patternType=""gray125""/></fill></fills>" &
                    "<borders count=""1""><border><left/><right/><top/><bottom/><diagonal/></border></borders>" &
                    "<cellStyleXfs count=""1""><xf numFmtId=""0"" fontId=""0"" fillId=""0"" borderId=""0""/></cellStyleXfs>" &
                    "<cellXfs count=""2""><xf numFmtId=""0"" fontId=""0"" fillId=""0"" borderId=""0"" xfId=""0""/><xf numFmtId=""0"" fontId=""1"" fillId=""0"" borderId=""0"" xfId=""0"" applyFont=""1""/></cellXfs>" &
                    "<cellStyles count=""1""><cellStyle name=""Normal"" xfId=""0"" builtinId=""0""/></cellStyles></styleSheet>"),
                New KeyValuePair(Of String, String)("xl/worksheets/sheet1.xml", sheet.ToString())}
            Using fs As New FileStream(path, FileMode.Create, FileAccess.Write)
                WriteZip(fs, parts)
            End Using
        End Sub

        Private Function ColName(c As Integer) As String
            Dim s = ""
            c += 1
            While c > 0
                Dim m = (c - 1) Mod 26
                s = ChrW(65 + m) & s
                c = (c - 1) \ 26
            End While
            Return s
        End Function

        Private _crcTable As UInteger()

        Private Function Crc32(data As Byte()) As UInteger
            If _crcTable Is Nothing Then
                Dim tbl(255) As UInteger
                For n As UInteger = 0 To 255
                    Dim c = n
                    For k = 0 To 7
                        c = If((c And 1UI) <> 0, &HEDB88320UI Xor (c >> 1), c >> 1)
                    Next
                    tbl(CInt(n)) = c
                Next
                _crcTable = tbl
            End If
            Dim crc = &HFFFFFFFFUI
            For Each b In data
                crc = _crcTable(CInt((crc Xor b) And &HFFUI)) Xor (crc >> 8)
            Next
            Return crc Xor &HFFFFFFFFUI
        End Function

        Private Sub WriteZip(output As Stream, parts As List(Of KeyValuePair(Of String, String)))
            Dim w As New BinaryWriter(output)
            Dim central As New MemoryStream()
            Dim cw As New BinaryWriter(central)
            For Each p In parts
                Dim raw = Encoding.UTF8.GetBytes(p.Value)
                Dim packed As Byte()
                Using ms As New MemoryStream()
                    Using ds As New DeflateStream(ms, CompressionMode.Compress, True)
                        ds.Write(raw, 0, raw.Length)
                    End Using
                    packed = ms.ToArray()
                End Using
                Dim name = Encoding.ASCII.GetBytes(p.Key)
                Dim crc = Crc32(raw)
                Dim offset = CUInt(output.Position)
                w.Write(&H4034B50UI) : w.Write(CUShort(20)) : w.Write(CUShort(0)) : w.Write(CUShort(8))
                w.Write(CUShort(0)) : w.Write(CUShort(&H21)) : w.Write(crc) : w.Write(CUInt(packed.Length)) : w.Write(CUInt(raw.Length))
                w.Write(CUShort(name.Length)) : w.Write(CUShort(0)) : w.Write(name) : w.Write(packed)
                cw.Write(&H2014B50UI) : cw.Write(CUShort(20)) : cw.Write(CUShort(20)) : cw.Write(CUShort(0)) : cw.Write(CUShort(8))
                cw.Write(CUShort(0)) : cw.Write(CUShort(&H21)) : cw.Write(crc) : cw.Write(CUInt(packed.Length)) : cw.Write(CUInt(raw.Length))
                cw.Write(CUShort(name.Length)) : cw.Write(CUShort(0)) : cw.Write(CUShort(0)) : cw.Write(CUShort(0)) : cw.Write(CUShort(0))
                cw.Write(0UI) : cw.Write(offset) : cw.Write(name)
            Next
            Dim cdStart = CUInt(output.Position)
            Dim cd = central.ToArray()
            w.Write(cd)
            w.Write(&H6054B50UI) : w.Write(CUShort(0)) : w.Write(CUShort(0)) : w.Write(CUShort(parts.Count)) : w.Write(CUShort(parts.Count))
            w.Write(CUInt(cd.Length)) : w.Write(cdStart) : w.Write(CUShort(0))
            w.Flush()
        End Sub

        ' ---------- XLS: BIFF8 workbook stream in an OLE compound file ----------

        Private Sub Rec(w As BinaryWriter, id As Integer, data As Byte())
            w.Write(CUShort(id)) : w.Write(CUShort(data.Length)) : w.Write(data)
        End Sub

        Private Function Bytes(ParamArray parts As Object()) As Byte()
            Dim ms As New MemoryStream()
            Dim bw As New BinaryWriter(ms)
            For Each p In parts
                If TypeOf p Is Byte Then
                    bw.Write(CByte(p))
                ElseIf TypeOf p Is UShort Then
                    bw.Write(CUShort(p))
                ElseIf TypeOf p Is UInteger Then
                    bw.Write(CUInt(p))
                ElseIf TypeOf p Is Double Then
                    bw.Write(CDbl(p))
                ElseIf TypeOf p Is Byte() Then
                    bw.Write(CType(p, Byte()))
                End If
            Next
            Return ms.ToArray()
        End Function

        Private Function XlString16(s As String) As Byte()
            ' cch (2 bytes), flags (UTF-16), characters
            If s.Length > 4000 Then s = s.Substring(0, 4000)
            Return Bytes(CUShort(s.Length), CByte(1), Encoding.Unicode.GetBytes(s))
        End Function

        Private Function XlString8(s As String) As Byte()
            Return Bytes(CByte(s.Length), CByte(1), Encoding.Unicode.GetBytes(s))
        End Function

        Private Function BuildWorkbook(t As PrintTable) As Byte()
            Dim rows = AllRows(t)
            If rows.Count > 65535 Then rows = rows.Take(65535).ToList()
            Dim ncols = Math.Min(255, t.Columns.Count)
            ' Sheet substream first, to know its size; globals come before it in the file.
            Dim sheet As New MemoryStream()
            Dim sw As New BinaryWriter(sheet)
            Rec(sw, &H809, Bytes(CUShort(&H600), CUShort(&H10), CUShort(&HDBB), CUShort(&H7CC), 0UI, CUInt(6)))
            Rec(sw, &H200, Bytes(0UI, CUInt(rows.Count), CUShort(0), CUShort(ncols), CUShort(0)))
            Rec(sw, &H23E, Bytes(CUShort(&H6B6), CUShort(0), CUShort(0), CUShort(&H40), CUShort(0), CUShort(0), CUShort(0), 0UI))
            For c = 0 To ncols - 1
                Dim width = CUShort(Math.Min(65000, Math.Max(8, t.Columns(c).Width / 7.0) * 256))
                Rec(sw, &H7D, Bytes(CUShort(c), CUShort(c), width, CUShort(15), CUShort(0), CUShort(0)))
            Next
            For r = 0 To rows.Count - 1
                Dim bold = r = 0 OrElse (t.Footer IsNot Nothing AndAlso r = rows.Count - 1)
                Dim xf = CUShort(If(bold, 16, 15))
                For c = 0 To Math.Min(ncols, rows(r).Length) - 1
                    Dim num = If(r = 0, Nothing, NumberOf(t, r - 1, c))
                    If num.HasValue Then
                        Rec(sw, &H203, Bytes(CUShort(r), CUShort(c), xf, num.Value))
                    ElseIf Not String.IsNullOrEmpty(rows(r)(c)) Then
                        Rec(sw, &H204, Bytes(CUShort(r), CUShort(c), xf, XlString16(rows(r)(c))))
                    End If
                Next
            Next
            Rec(sw, &HA, New Byte() {})
            ' Globals.
            Dim glob As New MemoryStream()
            Dim gw As New BinaryWriter(glob)
            Rec(gw, &H809, Bytes(CUShort(&H600), CUShort(5), CUShort(&HDBB), CUShort(&H7CC), 0UI, CUInt(6)))
            Rec(gw, &H42, Bytes(CUShort(1200)))
            Rec(gw, &H3D, Bytes(CUShort(0), CUShort(0), CUShort(&H3000), CUShort(&H2000), CUShort(&H38), CUShort(0), CUShort(0), CUShort(1), CUShort(&H258)))
            For i = 0 To 3
                Rec(gw, &H31, Bytes(CUShort(200), CUShort(0), CUShort(&H7FFF), CUShort(If(i = 1, 700, 400)), CUShort(0), CByte(0), CByte(0), CByte(0), CByte(0), XlString8("Arial")))
            Next
            For i = 0 To 14
                Rec(gw, &HE0, Bytes(CUShort(0), CUShort(0), CUShort(&HFFF5), CByte(&H20), CByte(0), CByte(0), CByte(0), 0UI, 0UI, CUShort(&H20C0)))
            Next
            Rec(gw, &HE0, Bytes(CUShort(0), CUShort(0), CUShort(1), CByte(&H20), CByte(0), CByte(0), CByte(&HF8), 0UI, 0UI, CUShort(&H20C0)))
            Rec(gw, &HE0, Bytes(CUShort(1), CUShort(0), CUShort(1), CByte(&H20), CByte(0), CByte(0), CByte(&HF8), 0UI, 0UI, CUShort(&H20C0)))
            Rec(gw, &H293, Bytes(CUShort(&H8000), CByte(0), CByte(&HFF)))
            Dim sheetName = XlString8("Sheet")
            Dim boundSheetLen = 4 + 4 + 2 + sheetName.Length
            Dim sheetOffset = CUInt(glob.Length + boundSheetLen + 4)
            Rec(gw, &H85, Bytes(sheetOffset, CUShort(0), sheetName))
            Rec(gw, &HA, New Byte() {})
            Dim all As New MemoryStream()
            glob.WriteTo(all)
            sheet.WriteTo(all)
            Return all.ToArray()
        End Function

        Sub WriteXls(t As PrintTable, path As String)
            Dim book = BuildWorkbook(t)
            Dim size = book.Length
            If book.Length < 4096 Then
                Array.Resize(book, 4096)
            End If
            Dim streamSecs = (book.Length + 511) \ 512
            Dim fatSecs = 1
            While (streamSecs + 1 + fatSecs) > fatSecs * 128
                fatSecs += 1
            End While
            If fatSecs > 109 Then Throw New IOException("The table is too large for an .xls file.")
            Dim dirSec = streamSecs
            Dim fat As New List(Of UInteger)
            For i = 0 To streamSecs - 1
                fat.Add(If(i = streamSecs - 1, &HFFFFFFFEUI, CUInt(i + 1)))
            Next
            fat.Add(&HFFFFFFFEUI)
            For i = 0 To fatSecs - 1
                fat.Add(&HFFFFFFFDUI)
            Next
            While fat.Count < fatSecs * 128
                fat.Add(&HFFFFFFFFUI)
            End While
            Using fs As New FileStream(path, FileMode.Create, FileAccess.Write)
                Dim w As New BinaryWriter(fs)
                w.Write(New Byte() {&HD0, &HCF, &H11, &HE0, &HA1, &HB1, &H1A, &HE1})
                w.Write(New Byte(15) {})
                w.Write(CUShort(&H3E)) : w.Write(CUShort(3)) : w.Write(CUShort(&HFFFE)) : w.Write(CUShort(9)) : w.Write(CUShort(6))
                w.Write(New Byte(5) {})
                w.Write(0UI) : w.Write(CUInt(fatSecs)) : w.Write(CUInt(dirSec)) : w.Write(0UI) : w.Write(4096UI)
                w.Write(&HFFFFFFFEUI) : w.Write(0UI) : w.Write(&HFFFFFFFEUI) : w.Write(0UI)
                For i = 0 To 108
                    w.Write(If(i < fatSecs, CUInt(streamSecs + 1 + i), &HFFFFFFFFUI))
                Next
                w.Write(book)
                w.Write(New Byte(streamSecs * 512 - book.Length - 1) {})
                ' Directory: root, Workbook, two empty entries.
                WriteDirEntry(w, "Root Entry", 5, &HFFFFFFFFUI, &HFFFFFFFFUI, 1UI, &HFFFFFFFEUI, 0)
                WriteDirEntry(w, "Workbook", 2, &HFFFFFFFFUI, &HFFFFFFFFUI, &HFFFFFFFFUI, 0UI, book.Length)
                WriteDirEntry(w, "", 0, &HFFFFFFFFUI, &HFFFFFFFFUI, &HFFFFFFFFUI, 0UI, 0)
                WriteDirEntry(w, "", 0, &HFFFFFFFFUI, &HFFFFFFFFUI, &HFFFFFFFFUI, 0UI, 0)
                For Each f In fat
                    w.Write(f)
                Next
                w.Flush()
            End Using
        End Sub

        Private Sub WriteDirEntry(w As BinaryWriter, name As String, type As Byte, left As UInteger, right As UInteger, child As UInteger, start As UInteger, size As Integer)
            Dim nm(63) As Byte
            Dim nb = Encoding.Unicode.GetBytes(name)
            Array.Copy(nb, nm, nb.Length)
            w.Write(nm)
            w.Write(CUShort(If(name = "", 0, nb.Length + 2)))
            w.Write(type) : w.Write(CByte(If(type = 0, 0, 1)))
            w.Write(left) : w.Write(right) : w.Write(child)
            w.Write(New Byte(15) {}) : w.Write(0UI) : w.Write(0UL) : w.Write(0UL)
            w.Write(start) : w.Write(CUInt(size)) : w.Write(0UI)
        End Sub

    End Module

End Namespace
