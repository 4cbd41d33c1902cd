' Stand-in for DevExpress (XtraPrinting internals), written for this program: reads what a printed or
' exported component shows (grid view columns and rows, a DataGridView, a data source, or at last a
' picture of the control) into a plain table.
Imports System.ComponentModel
Imports System.Reflection

Namespace DevExpress.XtraPrinting.Native

    Friend Class PrintColumn
        Public Caption As String = ""
        Public Width As Single = 75
        Public Alignment As StringAlignment = StringAlignment.Near
        Public IsNumeric As Boolean
    End Class

    Friend Class PrintTable
        Public ReadOnly Columns As New List(Of PrintColumn)
        Public ReadOnly Rows As New List(Of String())
        ' Raw cell values, kept for exports that write numbers and dates as such.
        Public ReadOnly Values As New List(Of Object())
        Public Footer As String()
        ' Rows that are group captions: their first text spans the whole row.
        Public ReadOnly GroupRows As New HashSet(Of Integer)
        Public Picture As Image

        ''' <summary>
        ''' Any object is accepted here, and each source is tried in turn until one gives a table: a
        ''' parameterless BuildTable method on the object that returns a PrintTable, then a grid
        ''' view read by reflection, then the first DataGridView in the control tree, then the
        ''' DataSource and DataMember properties, and last a bitmap of the control. A failure in the
        ''' grid-view or data-source step drops through to the next step. DevExpress instead prints
        ''' only components that implement its printable interface and lays them out itself, so
        ''' pages from this stub need not match the library's own output.
        ''' </summary>
        Public Shared Function FromComponent(comp As Object) As PrintTable
            Dim t As PrintTable = Nothing
            If comp Is Nothing Then Return New PrintTable
            ' Grid and pivot controls of this library say themselves what they print.
            Dim own = comp.GetType().GetMethod("BuildTable", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic, Nothing, Type.EmptyTypes, Nothing)
            If own IsNot Nothing AndAlso own.ReturnType Is GetType(PrintTable) Then
                t = TryCast(own.Invoke(comp, Nothing), PrintTable)
                If t IsNot Nothing Then Return t
            End If
            Try
                t = FromGridView(comp)
            Catch
                t = Nothing
            End Try
            If t Is Nothing Then
                Dim dgv = FindGrid(TryCast(comp, Control))
                If dgv IsNot Nothing Then t = FromDataGridView(dgv)
            End If
            If t Is Nothing Then
                Try
                    t = FromDataSource(Late.GetProp(comp, "DataSource"), TryCast(Late.GetProp(comp, "DataMember"), String))
                Catch
                    t = Nothing
                End Try
            End If
            If t Is Nothing Then
                t = New PrintTable
                Dim c = TryCast(comp, Control)
                If c IsNot Nothing AndAlso c.Width > 0 AndAlso c.Height > 0 Then
                    Try
                        Dim bmp As New Bitmap(c.Width, c.Height)
                        c.DrawToBitmap(bmp, New Rectangle(0, 0, c.Width, c.Height))
                        t.Picture = bmp
                    Catch
                    End Try
                End If
            End If
            Return t
        End Function

        Private Sub AddColumn(caption As String, width As Object, sample As Type)
            Dim pc As New PrintColumn With {.Caption = If(caption, "")}
            Dim w As Single
            If width IsNot Nothing AndAlso Single.TryParse(width.ToString(), w) AndAlso w > 0 Then pc.Width = w
            pc.IsNumeric = IsNumberType(sample)
            If pc.IsNumeric Then pc.Alignment = StringAlignment.Far
            Columns.Add(pc)
        End Sub

        Private Shared Function IsNumberType(t As Type) As Boolean
            If t Is Nothing Then Return False
            t = If(Nullable.GetUnderlyingType(t), t)
            Select Case Type.GetTypeCode(t)
                Case TypeCode.Byte, TypeCode.SByte, TypeCode.Int16, TypeCode.UInt16, TypeCode.Int32, TypeCode.UInt32,
                     TypeCode.Int64, TypeCode.UInt64, TypeCode.Single, TypeCode.Double, TypeCode.Decimal
                    Return True
            End Select
            Return False
        End Function

        Friend Shared Function FormatValue(v As Object, fmt As String) As String
            If v Is Nothing OrElse v Is DBNull.Value Then Return ""
            If Not String.IsNullOrEmpty(fmt) Then
                Try
                    If fmt.Contains("{0") Then Return String.Format(fmt, v)
                    Dim f = TryCast(v, IFormattable)
                    If f IsNot Nothing Then Return f.ToString(fmt, Nothing)
                Catch
                End Try
            End If
            If TypeOf v Is Date Then
                Dim d = CDate(v)
                Return If(d.TimeOfDay = TimeSpan.Zero, d.ToShortDateString(), d.ToString())
            End If
            Return Convert.ToString(v)
        End Function

        ' A grid control: its MainView's visible columns and rows.
        Private Shared Function FromGridView(comp As Object) As PrintTable
            Dim view = Late.GetProp(comp, "MainView")
            If view Is Nothing AndAlso Late.HasMethod(comp, "GetRowCellValue") Then view = comp
            If view Is Nothing OrElse Not Late.HasMethod(view, "GetRowCellValue") Then Return Nothing
            Dim rc = Late.GetProp(view, "RowCount")
            Dim cols = TryCast(Late.GetProp(view, "Columns"), IEnumerable)
            If rc Is Nothing OrElse cols Is Nothing Then Return Nothing
            Dim shown As New List(Of Object)
            Dim order As New List(Of Integer)
            For Each col In cols
                Dim vis = Late.GetProp(col, "Visible")
                Dim vi = Late.GetProp(col, "VisibleIndex")
                If vis IsNot Nothing AndAlso Not CBool(vis) Then Continue For
                If vi IsNot Nothing AndAlso CInt(vi) < 0 Then Continue For
                shown.Add(col)
                order.Add(If(vi Is Nothing, shown.Count, CInt(vi)))
            Next
            Dim idx = Enumerable.Range(0, shown.Count).OrderBy(Function(i) order(i)).ToList()
            Dim sorted = idx.Select(Function(i) shown(i)).ToList()
            If sorted.Count = 0 Then Return Nothing
            Dim t As New PrintTable
            Dim n = CInt(rc)
            Dim hasDisplay = Late.HasMethod(view, "GetRowCellDisplayText")
            Dim formats As New List(Of String)
            For Each col In sorted
                formats.Add(TryCast(Late.GetProp(Late.GetProp(col, "DisplayFormat"), "FormatString"), String))
            Next
            Dim hasVisible = Late.HasMethod(view, "GetVisibleRowHandle")
            Dim hasGroup = Late.HasMethod(view, "IsGroupRow")
            For r = 0 To n - 1
                Dim handle = r
                If hasVisible Then handle = CInt(CallByName(view, "GetVisibleRowHandle", CallType.Method, r))
                Dim texts(sorted.Count - 1) As String
                Dim vals(sorted.Count - 1) As Object
                If hasGroup AndAlso CBool(CallByName(view, "IsGroupRow", CallType.Method, handle)) Then
                    texts(0) = GroupText(view, handle, cols)
                    t.GroupRows.Add(t.Rows.Count)
                    t.Rows.Add(texts)
                    t.Values.Add(vals)
                    Continue For
                End If
                For c = 0 To sorted.Count - 1
                    Dim v As Object = Nothing
                    Try
                        v = CallByName(view, "GetRowCellValue", CallType.Method, handle, sorted(c))
                    Catch
                        Try
                            v = CallByName(view, "GetRowCellValue", CallType.Method, handle, Late.GetProp(sorted(c), "FieldName"))
                        Catch
                        End Try
                    End Try
                    vals(c) = v
                    Dim s As String = Nothing
                    If hasDisplay Then
                        Try
                            s = CStr(CallByName(view, "GetRowCellDisplayText", CallType.Method, handle, sorted(c)))
                        Catch
                            s = Nothing
                        End Try
                    End If
                    texts(c) = If(s, FormatValue(v, formats(c)))
                Next
                t.Rows.Add(texts)
                t.Values.Add(vals)
            Next
            For c = 0 To sorted.Count - 1
                Dim col = sorted(c)
                Dim cap = TryCast(Late.GetProp(col, "Caption"), String)
                If String.IsNullOrEmpty(cap) Then cap = TryCast(Late.GetProp(col, "FieldName"), String)
                Dim sample As Type = TryCast(Late.GetProp(col, "ColumnType"), Type)
                If sample Is Nothing Then
                    For Each row In t.Values
                        If row(c) IsNot Nothing AndAlso row(c) IsNot DBNull.Value Then sample = row(c).GetType() : Exit For
                    Next
                End If
                t.AddColumn(cap, Late.GetProp(col, "Width"), sample)
            Next
            ' Column totals, where the grid shows a footer summary.
            Dim foot(sorted.Count - 1) As String
            Dim any = False
            Dim showFooter = Late.GetProp(Late.GetProp(view, "OptionsView"), "ShowFooter")
            For c = 0 To sorted.Count - 1
                If showFooter IsNot Nothing AndAlso Not CBool(showFooter) Then Exit For
                Dim s = TryCast(Late.GetProp(sorted(c), "SummaryText"), String)
                Dim si = Late.GetProp(sorted(c), "SummaryItem")
                Dim st = Late.GetProp(si, "SummaryType")
                If String.IsNullOrEmpty(s) AndAlso si IsNot Nothing AndAlso (st Is Nothing OrElse Not st.ToString().Equals("None", StringComparison.OrdinalIgnoreCase)) Then
                    s = TryCast(Late.GetProp(si, "SummaryText"), String)
                    If String.IsNullOrEmpty(s) Then
                        Dim sv = Late.GetProp(si, "SummaryValue")
                        If sv IsNot Nothing Then s = FormatValue(sv, TryCast(Late.GetProp(si, "DisplayFormat"), String))
                    End If
                End If
                foot(c) = If(s, "")
                If foot(c) <> "" Then any = True
            Next
            If any Then t.Footer = foot
            Return t
        End Function

        Private Shared Function GroupText(view As Object, handle As Integer, cols As IEnumerable) As String
            For Each col In cols
                Dim v As Object = Nothing
                Try
                    v = CallByName(view, "GetRowCellValue", CallType.Method, handle, col)
                Catch
                End Try
                If v IsNot Nothing AndAlso v IsNot DBNull.Value Then
                    Dim cap = TryCast(Late.GetProp(col, "Caption"), String)
                    If String.IsNullOrEmpty(cap) Then cap = TryCast(Late.GetProp(col, "FieldName"), String)
                    Return cap & ": " & FormatValue(v, TryCast(Late.GetProp(Late.GetProp(col, "DisplayFormat"), "FormatString"), String))
                End If
            Next
            Return ""
        End Function

        Private Shared Function FindGrid(c As Control) As DataGridView
            If c Is Nothing Then Return Nothing
            Dim g = TryCast(c, DataGridView)
            If g IsNot Nothing Then Return g
            For Each ch As Control In c.Controls
                g = FindGrid(ch)
                If g IsNot Nothing Then Return g
            Next
            Return Nothing
        End Function

        Friend Shared Function FromDataGridView(g As DataGridView) As PrintTable
            Dim t As New PrintTable
            Dim cols = g.Columns.Cast(Of DataGridViewColumn)().Where(Function(x) x.Visible).OrderBy(Function(x) x.DisplayIndex).ToList()
            For Each c In cols
                t.AddColumn(c.HeaderText, c.Width, c.ValueType)
            Next
            For Each r As DataGridViewRow In g.Rows
                If r.IsNewRow OrElse Not r.Visible Then Continue For
                Dim texts(cols.Count - 1) As String
                Dim vals(cols.Count - 1) As Object
                For i = 0 To cols.Count - 1
                    Dim cell = r.Cells(cols(i).Index)
                    vals(i) = cell.Value
                    Try
                        texts(i) = Convert.ToString(cell.FormattedValue)
                    Catch
                        texts(i) = FormatValue(cell.Value, Nothing)
                    End Try
                Next
                t.Rows.Add(texts)
                t.Values.Add(vals)
            Next
            Return t
        End Function

        Private Shared Function FromDataSource(ds As Object, member As String) As PrintTable
            If ds Is Nothing Then Return Nothing
            Dim bs = TryCast(ds, BindingSource)
            If bs IsNot Nothing Then
                ds = bs.List
            End If
            Dim dset = TryCast(ds, DataSet)
            If dset IsNot Nothing Then
                If dset.Tables.Count = 0 Then Return Nothing
                ds = If(Not String.IsNullOrEmpty(member) AndAlso dset.Tables.Contains(member), dset.Tables(member), dset.Tables(0))
            End If
            Dim dt = TryCast(ds, DataTable)
            If dt IsNot Nothing Then ds = dt.DefaultView
            Dim list = TryCast(ds, IList)
            If list Is Nothing Then
                Dim src = TryCast(ds, IListSource)
                If src Is Nothing Then Return Nothing
                list = src.GetList()
            End If
            Dim props As PropertyDescriptorCollection
            Dim typed = TryCast(list, ITypedList)
            If typed IsNot Nothing Then
                props = typed.GetItemProperties(Nothing)
            ElseIf list.Count > 0 Then
                props = TypeDescriptor.GetProperties(list(0))
            Else
                Return Nothing
            End If
            Dim t As New PrintTable
            For Each p As PropertyDescriptor In props
                t.AddColumn(p.DisplayName, Nothing, p.PropertyType)
            Next
            For Each item In list
                Dim texts(props.Count - 1) As String
                Dim vals(props.Count - 1) As Object
                For i = 0 To props.Count - 1
                    vals(i) = props(i).GetValue(item)
                    texts(i) = FormatValue(vals(i), Nothing)
                Next
                t.Rows.Add(texts)
                t.Values.Add(vals)
            Next
            Return t
        End Function
    End Class

    ' Reads members of the grid and pivot types without naming them, so printing works with whatever
    ' grid classes the program is built on.
    Friend Module Late
        Function GetProp(o As Object, name As String) As Object
            If o Is Nothing Then Return Nothing
            Dim t = o.GetType()
            While t IsNot Nothing
                Dim p = t.GetProperties(BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.DeclaredOnly).
                    FirstOrDefault(Function(x) x.Name = name AndAlso x.GetIndexParameters().Length = 0)
                If p IsNot Nothing Then
                    Try
                        Return p.GetValue(o, Nothing)
                    Catch
                        Return Nothing
                    End Try
                End If
                Dim f = t.GetField(name, BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.DeclaredOnly)
                If f IsNot Nothing Then Return f.GetValue(o)
                t = t.BaseType
            End While
            Return Nothing
        End Function

        Function HasMethod(o As Object, name As String) As Boolean
            If o Is Nothing Then Return False
            Return o.GetType().GetMethods(BindingFlags.Public Or BindingFlags.Instance).Any(Function(m) m.Name = name)
        End Function
    End Module

End Namespace
