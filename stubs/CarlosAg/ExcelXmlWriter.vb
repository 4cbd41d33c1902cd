' Stand-in for CarlosAg.ExcelXmlWriter (not served by NuGet), written for this program.
' Holds only the members the program uses (Workbook, Worksheets.Add, Table.Rows/Columns, WorksheetRow,
' WorksheetColumn.Width, WorksheetCell, DataType) and writes a real Excel XML Spreadsheet 2003 file.
Imports System.IO
Imports System.Text
Imports System.Xml
Imports System.Globalization

Namespace CarlosAg.ExcelXmlWriter

    Public Enum DataType
        NotSet = 0
        [String] = 1
        Number = 2
        [DateTime] = 3
        [Boolean] = 4
        [Error] = 5
    End Enum

    Public Class Workbook
        Public ReadOnly Property Worksheets As New WorksheetCollection()

        ''' <summary>Writes the workbook as SpreadsheetML (Excel 2003 XML) to the file.</summary>
        Public Sub Save(ByVal filename As String)
            Using fs As New FileStream(filename, FileMode.Create, FileAccess.Write)
                Save(fs)
            End Using
        End Sub

        Public Sub Save(ByVal stream As Stream)
            Const ns As String = "urn:schemas-microsoft-com:office:spreadsheet"
            Dim settings As New XmlWriterSettings With {.Indent = True, .Encoding = New UTF8Encoding(False)}
            Using w = XmlWriter.Create(stream, settings)
                w.WriteStartDocument()
                w.WriteProcessingInstruction("mso-application", "progid=""Excel.Sheet""")
                w.WriteStartElement("", "Workbook", ns)
                w.WriteAttributeString("xmlns", "o", Nothing, "urn:schemas-microsoft-com:office:office")
                w.WriteAttributeString("xmlns", "x", Nothing, "urn:schemas-microsoft-com:office:excel")
                w.WriteAttributeString("xmlns", "ss", Nothing, ns)
                w.WriteAttributeString("xmlns", "html", Nothing, "http://www.w3.org/TR/REC-html40")
                Dim sheets = Worksheets.ToList()
                If sheets.Count = 0 Then sheets.Add(New Worksheet("Sheet1"))
                Dim used As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
                For Each sh In sheets
                    Dim name As String = If(String.IsNullOrWhiteSpace(sh.Name), "Sheet" & (used.Count + 1), sh.Name)
                    For Each ch In "[]:*?/\"
                        name = name.Replace(ch, "_"c)
                    Next
                    If name.Length > 31 Then name = name.Substring(0, 31)
                    Dim baseName = name, k = 2
                    While used.Contains(name)
                        name = baseName & "(" & k & ")" : k += 1
                    End While
                    used.Add(name)
                    w.WriteStartElement("", "Worksheet", ns)
                    w.WriteAttributeString("ss", "Name", ns, name)
                    w.WriteStartElement("", "Table", ns)
                    For Each col In sh.Table.Columns
                        w.WriteStartElement("", "Column", ns)
                        If col.Width > 0 Then w.WriteAttributeString("ss", "Width", ns, col.Width.ToString(CultureInfo.InvariantCulture))
                        w.WriteEndElement()
                    Next
                    For Each row In sh.Table.Rows
                        w.WriteStartElement("", "Row", ns)
                        For Each cell In row.Cells
                            w.WriteStartElement("", "Cell", ns)
                            w.WriteStartElement("", "Data", ns)
                            Dim t = cell.Type
                            Dim text = cell.Data
                            If t = DataType.Number Then
                                Dim d As Double
                                If Double.TryParse(text, NumberStyles.Any, CultureInfo.InvariantCulture, d) OrElse Double.TryParse(text, NumberStyles.Any, CultureInfo.CurrentCulture, d) Then
                                    text = d.ToString("R", CultureInfo.InvariantCulture)
                                Else
                                    t = DataType.String
                                End If
                            ElseIf t = DataType.NotSet Then
                                t = DataType.String
                            End If
                            w.WriteAttributeString("ss", "Type", ns, t.ToString())
                            w.WriteString(If(text, ""))
                            w.WriteEndElement()
                            w.WriteEndElement()
                        Next
                        w.WriteEndElement()
                    Next
                    w.WriteEndElement()
                    w.WriteEndElement()
                Next
                w.WriteEndElement()
                w.WriteEndDocument()
            End Using
        End Sub
    End Class

    Public Class WorksheetCollection
        Inherits System.Collections.ObjectModel.Collection(Of Worksheet)
        Public Overloads Function Add(ByVal name As String) As Worksheet
            Dim sh As New Worksheet(name)
            MyBase.Add(sh)
            Return sh
        End Function
    End Class

    Public Class Worksheet
        Public Sub New(ByVal name As String)
            ' A workbook's sheets must be named: an empty name becomes Sheet1.
            Me.Name = If(String.IsNullOrEmpty(name), "Sheet1", name)
        End Sub
        Public Property Name As String
        Public ReadOnly Property Table As New WorksheetTable()
    End Class

    Public Class WorksheetTable
        Public ReadOnly Property Rows As New WorksheetRowCollection()
        Public ReadOnly Property Columns As New WorksheetColumnCollection()
    End Class

    Public Class WorksheetRowCollection
        Inherits System.Collections.ObjectModel.Collection(Of WorksheetRow)
        Public Overloads Function Add() As WorksheetRow
            Dim r As New WorksheetRow()
            MyBase.Add(r)
            Return r
        End Function
    End Class

    Public Class WorksheetColumnCollection
        Inherits System.Collections.ObjectModel.Collection(Of WorksheetColumn)
    End Class

    Public Class WorksheetColumn
        Public Property Width As Integer
    End Class

    Public Class WorksheetRow
        Public ReadOnly Property Cells As New WorksheetCellCollection()
    End Class

    ''' <summary>
    ''' Only the inherited Add(WorksheetCell) is available here; the CarlosAg library's cell
    ''' collection also offers Add overloads that take the cell text directly.
    ''' </summary>
    Public Class WorksheetCellCollection
        Inherits System.Collections.ObjectModel.Collection(Of WorksheetCell)
    End Class

    Public Class WorksheetCell
        Public Sub New(ByVal text As String)
            Me.Data = text
            Me.Type = DataType.String
        End Sub
        ''' <summary>
        ''' This constructor takes any object and turns it into invariant-culture text, with Nothing
        ''' or DBNull giving an empty string; the CarlosAg library's matching constructor takes the
        ''' text as a string.
        ''' </summary>
        Public Sub New(ByVal value As Object, ByVal type As DataType)
            Me.Data = If(value Is Nothing OrElse TypeOf value Is DBNull, "", Convert.ToString(value, CultureInfo.InvariantCulture))
            Me.Type = type
        End Sub
        ''' <summary>
        ''' The cell text is kept directly as a string, and its type in the separate Type property;
        ''' in the CarlosAg library, Data is an object that carries both the text and its type.
        ''' </summary>
        Public Property Data As String
        Public Property Type As DataType
    End Class

End Namespace
