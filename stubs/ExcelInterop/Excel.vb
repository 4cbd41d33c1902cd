' Stand-in for Microsoft.Office.Interop.Excel (the Excel host program cannot be had here), written for this program.
' Holds only what the program calls: Application (Workbooks.Add, Quit), Workbook (Sheets.Item, Close),
' Worksheet (Cells(r, c), Range(c1, c2).Font.Bold, SaveAs). SaveAs writes a real Excel XML Spreadsheet 2003
' file through the CarlosAg.ExcelXmlWriter stand-in; cell values are kept in memory until then.
Imports CarlosAg.ExcelXmlWriter

Namespace Microsoft.Office.Interop.Excel

    Public Class Application
        Public ReadOnly Property Workbooks As New Workbooks()
        Public Property Visible As Boolean
        Public Sub Quit()
            For Each wb In Workbooks.Items
                wb.Close()
            Next
            Workbooks.Items.Clear()
        End Sub
    End Class

    Public Class Workbooks
        Friend ReadOnly Items As New List(Of Workbook)
        ''' <summary>
        ''' Template is ignored; Excel builds the new workbook from it.
        ''' </summary>
        Public Function Add(Optional ByVal Template As Object = Nothing) As Workbook
            Dim wb As New Workbook()
            Items.Add(wb)
            Return wb
        End Function
        Public ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property
    End Class

    Public Class Workbook
        Public ReadOnly Property Sheets As New Sheets(Me)
        Public Sub New()
            ' A new Excel workbook holds one sheet named Sheet1.
            Sheets.AddSheet("Sheet1")
        End Sub
        ''' <summary>
        ''' Does nothing and ignores all three arguments; Excel closes the workbook and can save it
        ''' to Filename first.
        ''' </summary>
        Public Sub Close(Optional ByVal SaveChanges As Object = Nothing, Optional ByVal Filename As Object = Nothing, Optional ByVal RouteWorkbook As Object = Nothing)
        End Sub
        ''' <summary>
        ''' The file is always XML Spreadsheet 2003, whatever the name's extension; Excel picks the
        ''' format from its FileFormat argument or its default.
        ''' </summary>
        Public Sub SaveAs(ByVal Filename As Object)
            Dim book As New CarlosAg.ExcelXmlWriter.Workbook()
            For Each sh In Sheets.List
                sh.AddTo(book)
            Next
            book.Save(CStr(Filename))
        End Sub
    End Class

    Public Class Sheets
        Friend ReadOnly List As New List(Of Worksheet)
        Private ReadOnly _book As Workbook
        Friend Sub New(ByVal book As Workbook)
            _book = book
        End Sub
        Friend Function AddSheet(ByVal name As String) As Worksheet
            Dim sh As New Worksheet(_book, name)
            List.Add(sh)
            Return sh
        End Function
        ''' <summary>By 1-based index or by name (names compare without case, as Excel does).</summary>
        Default Public ReadOnly Property Item(ByVal Index As Object) As Object
            Get
                If TypeOf Index Is String Then
                    For Each sh In List
                        If String.Equals(sh.Name, CStr(Index), StringComparison.OrdinalIgnoreCase) Then Return sh
                    Next
                    Throw New System.Runtime.InteropServices.COMException("Invalid index.")
                End If
                ' An index out of range gives an ArgumentOutOfRangeException here, while Excel
                ' raises a COMException.
                Return List(CInt(Index) - 1)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property
    End Class

    Public Class Worksheet
        Private ReadOnly _book As Workbook
        Friend ReadOnly Values As New Dictionary(Of Long, Object)
        Friend ReadOnly BoldCells As New HashSet(Of Long)
        Friend MaxRow As Integer, MaxCol As Integer
        Public Property Name As String

        Friend Sub New(ByVal book As Workbook, ByVal name As String)
            _book = book
            Me.Name = name
        End Sub

        Friend Shared Function Key(ByVal r As Integer, ByVal c As Integer) As Long
            Return CLng(r) * 100000L + c
        End Function

        ''' <summary>All cells; Cells(row, column) is one cell (1-based) and may be assigned a value.</summary>
        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Me, 1, 1, Integer.MaxValue, Integer.MaxValue)
            End Get
        End Property

        Public ReadOnly Property Range(ByVal Cell1 As Object, Optional ByVal Cell2 As Object = Nothing) As Range
            Get
                ' Only Range objects are taken; an address string such as "A1", which Excel
                ' accepts, fails this cast.
                Dim a As Range = CType(Cell1, Range)
                Dim b As Range = If(Cell2 Is Nothing, a, CType(Cell2, Range))
                Return New Range(Me, Math.Min(a.Row, b.Row), Math.Min(a.Column, b.Column), Math.Max(a.Row, b.Row), Math.Max(a.Column, b.Column))
            End Get
        End Property

        ''' <summary>Saves the workbook that holds this sheet.</summary>
        Public Sub SaveAs(ByVal Filename As String)
            _book.SaveAs(Filename)
        End Sub

        ''' <summary>
        ''' The bold marks in BoldCells are never written, so the saved file carries no formatting,
        ''' unlike Excel.
        ''' </summary>
        Friend Sub AddTo(ByVal book As CarlosAg.ExcelXmlWriter.Workbook)
            Dim sh = book.Worksheets.Add(Name)
            For c = 1 To MaxCol
                sh.Table.Columns.Add(New WorksheetColumn())
            Next
            For r = 1 To MaxRow
                Dim row = sh.Table.Rows.Add()
                For c = 1 To MaxCol
                    Dim v As Object = Nothing
                    Values.TryGetValue(Key(r, c), v)
                    If v IsNot Nothing AndAlso (TypeOf v Is Double OrElse TypeOf v Is Integer OrElse TypeOf v Is Decimal OrElse TypeOf v Is Long OrElse TypeOf v Is Single) Then
                        row.Cells.Add(New WorksheetCell(v, DataType.Number))
                    Else
                        row.Cells.Add(New WorksheetCell(If(v Is Nothing, "", Convert.ToString(v))))
                    End If
                Next
            Next
        End Sub
    End Class

    Public Class Range
        Private ReadOnly _sheet As Worksheet
        Friend ReadOnly Row As Integer, Column As Integer, LastRow As Integer, LastColumn As Integer

        Friend Sub New(ByVal sheet As Worksheet, ByVal r1 As Integer, ByVal c1 As Integer, ByVal r2 As Integer, ByVal c2 As Integer)
            _sheet = sheet : Row = r1 : Column = c1 : LastRow = r2 : LastColumn = c2
        End Sub

        ''' <summary>The cell at (RowIndex, ColumnIndex) counted from this range's first cell. Assigning sets its value.</summary>
        Default Public Property Item(ByVal RowIndex As Object, Optional ByVal ColumnIndex As Object = Nothing) As Object
            Get
                Dim r = Row + CInt(RowIndex) - 1
                Dim c = Column + If(ColumnIndex Is Nothing, 1, CInt(ColumnIndex)) - 1
                Return New Range(_sheet, r, c, r, c)
            End Get
            Set(ByVal value As Object)
                Dim r = Row + CInt(RowIndex) - 1
                Dim c = Column + If(ColumnIndex Is Nothing, 1, CInt(ColumnIndex)) - 1
                Dim cell As New Range(_sheet, r, c, r, c)
                cell.Value = value
            End Set
        End Property

        Public Property Value As Object
            Get
                ' Gives only the first cell's value, where Excel returns a two-dimensional array
                ' for a range of several cells.
                Dim v As Object = Nothing
                _sheet.Values.TryGetValue(Worksheet.Key(Row, Column), v)
                Return v
            End Get
            Set(ByVal v As Object)
                If TypeOf v Is Range Then v = CType(v, Range).Value
                For r = Row To LastRow
                    For c = Column To LastColumn
                        _sheet.Values(Worksheet.Key(r, c)) = v
                        _sheet.MaxRow = Math.Max(_sheet.MaxRow, r)
                        _sheet.MaxCol = Math.Max(_sheet.MaxCol, c)
                    Next
                Next
            End Set
        End Property

        Public ReadOnly Property Font As Font
            Get
                Return New Font(Me)
            End Get
        End Property

        Friend Sub SetBold(ByVal bold As Boolean)
            For r = Row To LastRow
                For c = Column To LastColumn
                    If bold Then _sheet.BoldCells.Add(Worksheet.Key(r, c)) Else _sheet.BoldCells.Remove(Worksheet.Key(r, c))
                Next
            Next
        End Sub

        Friend Function IsBold() As Boolean
            Return _sheet.BoldCells.Contains(Worksheet.Key(Row, Column))
        End Function
    End Class

    Public Class Font
        Private ReadOnly _range As Range
        Friend Sub New(ByVal range As Range)
            _range = range
        End Sub
        Public Property Bold As Object
            Get
                Return _range.IsBold()
            End Get
            Set(ByVal value As Object)
                _range.SetBold(CBool(value))
            End Set
        End Property
    End Class

End Namespace
