' Stand-in for DevExpress (XtraGrid GridView: options, appearances, group rows and footers shown in a DataGridView), written for this program.
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraPrinting.Native

Namespace DevExpress.XtraGrid.Views.Grid

    Public Enum GroupFooterShowMode
        Hidden = 0
        VisibleIfExpanded = 1
        VisibleAlways = 2
    End Enum

    Public Class GridOptionsView
        Public Property ShowFooter As Boolean
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowGroupedColumns As Boolean
        Public Property ShowIndicator As Boolean = True
        Public Property ColumnAutoWidth As Boolean = True
        Public Property EnableAppearanceEvenRow As Boolean
        Public Property EnableAppearanceOddRow As Boolean
        Public Property GroupFooterShowMode As GroupFooterShowMode = GroupFooterShowMode.VisibleIfExpanded
        Public Property AnimationType As GridAnimationType = GridAnimationType.Default
        Public Property WaitAnimationOptions As DevExpress.XtraEditors.WaitAnimationOptions = DevExpress.XtraEditors.WaitAnimationOptions.Default
    End Class

    Public Class GridOptionsBehavior
        Public Property Editable As Boolean = True
        Public Property [ReadOnly] As Boolean
    End Class

    Public Class GridOptionsSelection
        Public Property MultiSelect As Boolean
    End Class

    Public Class GridOptionsPrint
        Public Property RtfPageHeader As String = ""
        Public Property RtfPageFooter As String = ""
        Public Property PrintHeader As Boolean = True
        Public Property PrintFooter As Boolean = True
        Public Property PrintGroupFooter As Boolean = True
        Public Property ExpandAllGroups As Boolean = True
    End Class

    Public Class GridOptionsNavigation
        Public Property AutoFocusNewRow As Boolean
    End Class

    Public Class GridViewAppearances
        Public ReadOnly Property HeaderPanel As New AppearanceObject()
        Public ReadOnly Property Row As New AppearanceObject()
        Public ReadOnly Property FooterPanel As New AppearanceObject()
        Public ReadOnly Property EvenRow As New AppearanceObject()
        Public ReadOnly Property OddRow As New AppearanceObject()
        Public ReadOnly Property GroupRow As New AppearanceObject()
        Public ReadOnly Property GroupFooter As New AppearanceObject()
    End Class

    Public Class GridView
        Inherits ColumnView

        Private ReadOnly _groupSummary As New GridGroupSummaryItemCollection()
        Private _grid As GridControl
        Private _dgv As DataGridView
        Private _shown As New List(Of GridColumn)
        Private _display As New List(Of DisplayRow)
        Private _syncing As Boolean
        Private _indicatorWidth As Integer = -1

        Public Event CustomDrawRowIndicator As RowIndicatorCustomDrawEventHandler
        Public Event CustomDrawCell As RowCellCustomDrawEventHandler
        Public Event RowCellClick As RowCellClickEventHandler
        Public Event RowStyle As RowStyleEventHandler
        Public Event RowCellStyle As RowCellStyleEventHandler

        Public Sub New()
            _groupSummary.View = Me
        End Sub

        Public Sub New(grid As GridControl)
            Me.New()
            GridControl = grid
        End Sub

        Public ReadOnly Property OptionsView As New GridOptionsView()
        Public ReadOnly Property OptionsBehavior As New GridOptionsBehavior()
        Public ReadOnly Property OptionsSelection As New GridOptionsSelection()
        Public ReadOnly Property OptionsPrint As New GridOptionsPrint()
        Public ReadOnly Property OptionsNavigation As New GridOptionsNavigation()
        Public ReadOnly Property Appearance As New GridViewAppearances()

        Public ReadOnly Property GroupSummary As GridGroupSummaryItemCollection
            Get
                Return _groupSummary
            End Get
        End Property

        Public Property IndicatorWidth As Integer
            Get
                Return _indicatorWidth
            End Get
            Set(value As Integer)
                _indicatorWidth = value
                OnLayoutChanged(False)
            End Set
        End Property

        Public Sub ClearGrouping()
            For Each c As GridColumn In Columns
                c.RawGroupIndex = -1
            Next
            MarkDataDirty()
        End Sub

        Public Sub ExpandAllGroups()
            ExpandedPaths.Clear()
            ExpandAllByDefault = True
            OnLayoutChanged(False)
        End Sub

        Public Sub CollapseAllGroups()
            ExpandedPaths.Clear()
            ExpandAllByDefault = False
            OnLayoutChanged(False)
        End Sub

        Public Sub ClearSelection()
            If _dgv IsNot Nothing Then _dgv.ClearSelection()
        End Sub

        Public Function GetGroupSummaryValue(rowHandle As Integer, item As GridGroupSummaryItem) As Object
            EnsureData()
            Dim g = GetGroup(rowHandle)
            If g Is Nothing OrElse item Is Nothing Then Return Nothing
            Return ComputeSummary(item.SummaryType, item.FieldName, g.Members)
        End Function

        Public Sub BestFitColumns()
            EnsureData()
            Dim f = If(_dgv IsNot Nothing, _dgv.Font, Control.DefaultFont)
            For Each c In VisibleColumnsOrdered()
                Dim w = TextRenderer.MeasureText(c.GetCaption(), f).Width + 20
                ' Only the first 1000 data rows are measured here, and group rows and footers are
                ' not, while the DevExpress view measures every row by default (its
                ' BestFitMaxRowCount default of -1).
                For h = 0 To Math.Min(DataRowCount, 1000) - 1
                    w = Math.Max(w, TextRenderer.MeasureText(GetRowCellDisplayText(h, c), f).Width + 10)
                Next
                c.Width = w
            Next
        End Sub

        ' ---------- display rows ----------

        Private Function HasFooterItems() As Boolean
            For Each it As GridGroupSummaryItem In _groupSummary
                If it.ShowInGroupColumnFooter IsNot Nothing AndAlso it.SummaryType <> SummaryItemType.None Then Return True
            Next
            Return False
        End Function

        Friend Function BuildDisplay(allExpanded As Boolean) As List(Of DisplayRow)
            EnsureData()
            Dim res As New List(Of DisplayRow)
            If Groups.Count = 0 Then
                For h = 0 To HandleToList.Count - 1
                    res.Add(New DisplayRow With {.Kind = DisplayKind.Data, .Handle = h})
                Next
                Return res
            End If
            Dim footers = HasFooterItems()
            For Each g In Groups
                AddGroupRows(res, g, allExpanded, footers)
            Next
            Return res
        End Function

        Private Sub AddGroupRows(res As List(Of DisplayRow), g As GroupInfo, allExpanded As Boolean, footers As Boolean)
            res.Add(New DisplayRow With {.Kind = DisplayKind.Group, .Handle = g.Handle, .Group = g})
            Dim expanded = allExpanded OrElse IsExpanded(g)
            If expanded Then
                If g.Children.Count > 0 Then
                    For Each c In g.Children
                        AddGroupRows(res, c, allExpanded, footers)
                    Next
                Else
                    For Each h In g.Members
                        res.Add(New DisplayRow With {.Kind = DisplayKind.Data, .Handle = h})
                    Next
                End If
            End If
            Dim mode = OptionsView.GroupFooterShowMode
            If footers AndAlso (mode = GroupFooterShowMode.VisibleAlways OrElse (mode = GroupFooterShowMode.VisibleIfExpanded AndAlso expanded)) Then
                res.Add(New DisplayRow With {.Kind = DisplayKind.GroupFooter, .Handle = g.Handle, .Group = g})
            End If
        End Sub

        Friend Function GroupRowText(g As GroupInfo) As String
            Dim s = g.Column.GetCaption() & ": " & g.Column.FormatValue(g.Value)
            Dim parts As New List(Of String)
            For Each it As GridGroupSummaryItem In _groupSummary
                If it.ShowInGroupColumnFooter Is Nothing AndAlso it.SummaryType <> SummaryItemType.None Then
                    parts.Add(it.FormatSummary(ComputeSummary(it.SummaryType, it.FieldName, g.Members)))
                End If
            Next
            If parts.Count > 0 Then s &= " (" & String.Join(", ", parts) & ")"
            Return s
        End Function

        Friend Function GroupFooterText(g As GroupInfo, col As GridColumn) As String
            Dim parts As New List(Of String)
            For Each it As GridGroupSummaryItem In _groupSummary
                If it.ShowInGroupColumnFooter Is col AndAlso it.SummaryType <> SummaryItemType.None Then
                    parts.Add(it.FormatSummary(ComputeSummary(it.SummaryType, it.FieldName, g.Members)))
                End If
            Next
            Return String.Join(" ", parts)
        End Function

        Friend Function ShownColumns() As List(Of GridColumn)
            Dim l = VisibleColumnsOrdered()
            If Not OptionsView.ShowGroupedColumns Then l = l.Where(Function(c) c.RawGroupIndex < 0).ToList()
            Return l
        End Function

        Private Function Indent(level As Integer) As String
            Return New String(" "c, level * 4)
        End Function

        ' The shown table (all groups expanded) for printing and exporting.
        Friend Overrides Function BuildTable() As PrintTable
            Dim t As New PrintTable()
            Dim cols = ShownColumns()
            For Each c In cols
                Dim num = c.IsNumericLike
                t.Columns.Add(New PrintColumn With {.Caption = c.GetCaption(), .Width = Math.Max(20, c.Width), .IsNumeric = num,
                                                    .Alignment = If(num, StringAlignment.Far, StringAlignment.Near)})
            Next
            If cols.Count = 0 Then Return t
            For Each r In BuildDisplay(OptionsPrint.ExpandAllGroups)
                Dim texts(cols.Count - 1) As String
                Dim vals(cols.Count - 1) As Object
                Select Case r.Kind
                    Case DisplayKind.Data
                        For i = 0 To cols.Count - 1
                            vals(i) = GetRowCellValue(r.Handle, cols(i))
                            texts(i) = cols(i).FormatValue(vals(i))
                        Next
                    Case DisplayKind.Group
                        For i = 0 To cols.Count - 1
                            texts(i) = ""
                        Next
                        texts(0) = Indent(r.Group.Level) & GroupRowText(r.Group)
                    Case DisplayKind.GroupFooter
                        If Not OptionsPrint.PrintGroupFooter Then Continue For
                        For i = 0 To cols.Count - 1
                            texts(i) = GroupFooterText(r.Group, cols(i))
                        Next
                End Select
                t.Rows.Add(texts)
                t.Values.Add(vals)
            Next
            If OptionsView.ShowFooter AndAlso OptionsPrint.PrintFooter Then
                Dim foot(cols.Count - 1) As String
                Dim any = False
                For i = 0 To cols.Count - 1
                    foot(i) = If(cols(i).SummaryItem.SummaryType = SummaryItemType.None, "", cols(i).SummaryItem.SummaryText)
                    If foot(i) <> "" Then any = True
                Next
                If any Then t.Footer = foot
            End If
            Return t
        End Function

        ' ---------- the DataGridView that shows the view ----------

        Friend Overrides Sub AttachTo(grid As GridControl)
            _grid = grid
            _dgv = grid.Grid
            AddHandler _dgv.CellValueNeeded, AddressOf Dgv_CellValueNeeded
            AddHandler _dgv.CellValuePushed, AddressOf Dgv_CellValuePushed
            AddHandler _dgv.CellFormatting, AddressOf Dgv_CellFormatting
            AddHandler _dgv.CellPainting, AddressOf Dgv_CellPainting
            AddHandler _dgv.RowPostPaint, AddressOf Dgv_RowPostPaint
            AddHandler _dgv.CurrentCellChanged, AddressOf Dgv_CurrentCellChanged
            AddHandler _dgv.CellMouseClick, AddressOf Dgv_CellMouseClick
            AddHandler _dgv.CellMouseDown, AddressOf Dgv_CellMouseDown
            AddHandler _dgv.ColumnHeaderMouseClick, AddressOf Dgv_ColumnHeaderMouseClick
            AddHandler _dgv.CellBeginEdit, AddressOf Dgv_CellBeginEdit
            AddHandler _dgv.ColumnWidthChanged, AddressOf Dgv_ColumnWidthChanged
            AddHandler _dgv.DoubleClick, AddressOf Dgv_DoubleClick
            AddHandler _dgv.KeyDown, AddressOf Dgv_KeyDown
            AddHandler grid.Footer.Paint, AddressOf Footer_Paint
        End Sub

        Friend Overrides Sub DetachFrom(grid As GridControl)
            If _dgv Is Nothing Then Return
            RemoveHandler _dgv.CellValueNeeded, AddressOf Dgv_CellValueNeeded
            RemoveHandler _dgv.CellValuePushed, AddressOf Dgv_CellValuePushed
            RemoveHandler _dgv.CellFormatting, AddressOf Dgv_CellFormatting
            RemoveHandler _dgv.CellPainting, AddressOf Dgv_CellPainting
            RemoveHandler _dgv.RowPostPaint, AddressOf Dgv_RowPostPaint
            RemoveHandler _dgv.CurrentCellChanged, AddressOf Dgv_CurrentCellChanged
            RemoveHandler _dgv.CellMouseClick, AddressOf Dgv_CellMouseClick
            RemoveHandler _dgv.CellMouseDown, AddressOf Dgv_CellMouseDown
            RemoveHandler _dgv.ColumnHeaderMouseClick, AddressOf Dgv_ColumnHeaderMouseClick
            RemoveHandler _dgv.CellBeginEdit, AddressOf Dgv_CellBeginEdit
            RemoveHandler _dgv.ColumnWidthChanged, AddressOf Dgv_ColumnWidthChanged
            RemoveHandler _dgv.DoubleClick, AddressOf Dgv_DoubleClick
            RemoveHandler _dgv.KeyDown, AddressOf Dgv_KeyDown
            RemoveHandler grid.Footer.Paint, AddressOf Footer_Paint
            _dgv = Nothing
            _grid = Nothing
        End Sub

        Friend Sub SyncDisplay()
            If _dgv Is Nothing Then Return
            _syncing = True
            Try
                _display = BuildDisplay(False)
                Dim cols = ShownColumns()
                ApplyAppearance()
                If Not cols.SequenceEqual(_shown) OrElse _dgv.Columns.Count <> cols.Count Then
                    _dgv.RowCount = 0
                    _dgv.Columns.Clear()
                    For Each c In cols
                        _dgv.Columns.Add(New DataGridViewTextBoxColumn() With {.Tag = c, .SortMode = DataGridViewColumnSortMode.Programmatic})
                    Next
                    _shown = cols
                End If
                _dgv.AutoSizeColumnsMode = If(OptionsView.ColumnAutoWidth, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
                Dim total = Math.Max(1, cols.Sum(Function(x) Math.Max(1, x.Width)))
                Dim scale = Math.Min(1.0F, 60000.0F / total)
                If OptionsView.ColumnAutoWidth Then
                    For Each dcol As DataGridViewColumn In _dgv.Columns
                        dcol.FillWeight = 1
                    Next
                End If
                For i = 0 To cols.Count - 1
                    Dim c = cols(i), dc = _dgv.Columns(i)
                    dc.HeaderText = c.GetCaption()
                    If OptionsView.ColumnAutoWidth Then
                        dc.FillWeight = Math.Max(1.0F, Math.Max(1, c.Width) * scale)
                    Else
                        dc.Width = Math.Max(2, c.Width)
                    End If
                    dc.ReadOnly = Not c.OptionsColumn.AllowEdit OrElse c.OptionsColumn.ReadOnly
                    dc.DefaultCellStyle.Alignment = If(c.IsNumericLike, DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleLeft)
                    dc.HeaderCell.SortGlyphDirection = If(c.SortOrder = ColumnSortOrder.Ascending, SortOrder.Ascending,
                                                          If(c.SortOrder = ColumnSortOrder.Descending, SortOrder.Descending, SortOrder.None))
                Next
                _dgv.ReadOnly = Not OptionsBehavior.Editable OrElse OptionsBehavior.ReadOnly
                _dgv.MultiSelect = OptionsSelection.MultiSelect
                _dgv.RowHeadersVisible = OptionsView.ShowIndicator
                If _indicatorWidth > 0 Then _dgv.RowHeadersWidth = Math.Max(4, _indicatorWidth)
                _dgv.RowCount = If(cols.Count = 0, 0, _display.Count)
                _grid.Footer.Visible = OptionsView.ShowFooter
                ' Focus the focused row's cell.
                Dim h = FocusedRowHandle
                Dim idx = -1
                For i = 0 To _display.Count - 1
                    If _display(i).Handle = h AndAlso _display(i).Kind <> DisplayKind.GroupFooter Then idx = i : Exit For
                Next
                If idx >= 0 AndAlso _dgv.ColumnCount > 0 Then
                    Dim ci = Math.Max(0, If(FocusedColumn Is Nothing, 0, _shown.IndexOf(FocusedColumn)))
                    Try
                        _dgv.CurrentCell = _dgv.Rows(idx).Cells(ci)
                    Catch
                    End Try
                ElseIf _dgv.RowCount > 0 AndAlso h = InvalidRowHandle Then
                    Try
                        _dgv.CurrentCell = Nothing
                    Catch
                    End Try
                End If
                _dgv.Invalidate()
                _grid.Footer.Invalidate()
            Finally
                _syncing = False
            End Try
        End Sub

        Friend Overrides Sub OnFocusChanged()
            If Not _syncing AndAlso _grid IsNot Nothing Then _grid.ScheduleSync()
        End Sub

        Private Sub ApplyAppearance()
            Dim hp = Appearance.HeaderPanel, rw = Appearance.Row
            _dgv.EnableHeadersVisualStyles = Not (hp.Options.UseBackColor OrElse hp.Options.UseForeColor)
            If hp.Options.UseFont AndAlso hp.Font IsNot Nothing Then _dgv.ColumnHeadersDefaultCellStyle.Font = hp.Font
            If hp.Options.UseBackColor Then _dgv.ColumnHeadersDefaultCellStyle.BackColor = hp.BackColor
            If hp.Options.UseForeColor Then _dgv.ColumnHeadersDefaultCellStyle.ForeColor = hp.ForeColor
            If rw.Options.UseFont AndAlso rw.Font IsNot Nothing Then _dgv.DefaultCellStyle.Font = rw.Font
            If rw.Options.UseBackColor Then _dgv.DefaultCellStyle.BackColor = rw.BackColor
            If rw.Options.UseForeColor Then _dgv.DefaultCellStyle.ForeColor = rw.ForeColor
            Dim fp = Appearance.FooterPanel
            _grid.Footer.Font = If(fp.Options.UseFont AndAlso fp.Font IsNot Nothing, fp.Font, _dgv.Font)
            _grid.Footer.Height = _grid.Footer.Font.Height + 10
        End Sub

        Private Function RowAt(index As Integer) As DisplayRow
            If index < 0 OrElse index >= _display.Count Then Return New DisplayRow With {.Kind = DisplayKind.GroupFooter, .Handle = InvalidRowHandle}
            Return _display(index)
        End Function

        Private Function ColAt(index As Integer) As GridColumn
            If index < 0 OrElse index >= _shown.Count Then Return Nothing
            Return _shown(index)
        End Function

        Private Sub Dgv_CellValueNeeded(sender As Object, e As DataGridViewCellValueEventArgs)
            Dim r = RowAt(e.RowIndex), c = ColAt(e.ColumnIndex)
            If c Is Nothing Then Return
            Select Case r.Kind
                Case DisplayKind.Data
                    e.Value = c.FormatValue(GetRowCellValue(r.Handle, c))
                Case DisplayKind.GroupFooter
                    If r.Group IsNot Nothing Then e.Value = GroupFooterText(r.Group, c)
                Case Else
                    e.Value = ""
            End Select
        End Sub

        Private Sub Dgv_CellValuePushed(sender As Object, e As DataGridViewCellValueEventArgs)
            Dim r = RowAt(e.RowIndex), c = ColAt(e.ColumnIndex)
            If c Is Nothing OrElse r.Kind <> DisplayKind.Data Then Return
            SetRowCellValue(r.Handle, c, e.Value)
        End Sub

        Private Sub Dgv_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs)
            If RowAt(e.RowIndex).Kind <> DisplayKind.Data Then e.Cancel = True
        End Sub

        Private Sub Dgv_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs)
            Dim r = RowAt(e.RowIndex), c = ColAt(e.ColumnIndex)
            If c Is Nothing Then Return
            If r.Kind = DisplayKind.GroupFooter Then
                Dim gf = Appearance.GroupFooter
                e.CellStyle.BackColor = If(gf.Options.UseBackColor, gf.BackColor, Color.FromArgb(235, 236, 239))
                e.CellStyle.Font = New Font(_dgv.Font, FontStyle.Bold)
                e.CellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                Return
            End If
            If r.Kind <> DisplayKind.Data Then Return
            Dim ap As AppearanceObject = Nothing
            If OptionsView.EnableAppearanceEvenRow AndAlso r.Handle Mod 2 = 0 AndAlso Appearance.EvenRow.Options.UseBackColor Then e.CellStyle.BackColor = Appearance.EvenRow.BackColor
            If OptionsView.EnableAppearanceOddRow AndAlso r.Handle Mod 2 = 1 AndAlso Appearance.OddRow.Options.UseBackColor Then e.CellStyle.BackColor = Appearance.OddRow.BackColor
            ' RowStyle is raised here once for each cell being formatted, not once per row as in
            ' DevExpress. The same appearance object is then handed to RowCellStyle, so a handler
            ' that counts calls or has side effects runs once per column.
            If RowStyleEvent IsNot Nothing Then
                ap = New AppearanceObject()
                RaiseEvent RowStyle(Me, New RowStyleEventArgs(r.Handle, ap))
            End If
            If RowCellStyleEvent IsNot Nothing Then
                If ap Is Nothing Then ap = New AppearanceObject()
                RaiseEvent RowCellStyle(Me, New RowCellStyleEventArgs(r.Handle, c, ap, GetRowCellValue(r.Handle, c)))
            End If
            If ap IsNot Nothing Then
                If ap.Options.UseBackColor Then e.CellStyle.BackColor = ap.BackColor
                If ap.Options.UseForeColor Then e.CellStyle.ForeColor = ap.ForeColor
                If ap.Options.UseFont AndAlso ap.Font IsNot Nothing Then e.CellStyle.Font = ap.Font
            End If
        End Sub

        Private Sub Dgv_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs)
            If CustomDrawCellEvent Is Nothing OrElse e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim r = RowAt(e.RowIndex), c = ColAt(e.ColumnIndex)
            If c Is Nothing OrElse r.Kind <> DisplayKind.Data Then Return
            ' The AppearanceObject passed here is new and is never read back, so colors or fonts a
            ' CustomDrawCell handler sets on it are ignored. In DevExpress, changes to
            ' e.Appearance take effect when the cell is then drawn by default. Only Handled and a
            ' changed DisplayText affect drawing here.
            Dim ev As New RowCellCustomDrawEventArgs(e.Graphics, e.CellBounds, New AppearanceObject(), r.Handle, c, GetRowCellValue(r.Handle, c), CStr(e.FormattedValue))
            RaiseEvent CustomDrawCell(Me, ev)
            If ev.Handled Then
                e.Handled = True
            ElseIf ev.DisplayText <> CStr(e.FormattedValue) Then
                e.PaintBackground(e.CellBounds, True)
                TextRenderer.DrawText(e.Graphics, ev.DisplayText, e.CellStyle.Font, e.CellBounds, e.CellStyle.ForeColor,
                                      TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or
                                      If(e.CellStyle.Alignment = DataGridViewContentAlignment.MiddleRight, TextFormatFlags.Right, TextFormatFlags.Left))
                e.Handled = True
            End If
        End Sub

        Private Sub Dgv_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs)
            Dim r = RowAt(e.RowIndex)
            Dim hdrW = If(_dgv.RowHeadersVisible, _dgv.RowHeadersWidth, 0)
            If r.Kind = DisplayKind.Group AndAlso r.Group IsNot Nothing Then
                Dim gr = Appearance.GroupRow
                Dim rect As New Rectangle(e.RowBounds.X + hdrW, e.RowBounds.Y, Math.Max(0, _dgv.ClientSize.Width - hdrW), e.RowBounds.Height - 1)
                Dim back = If(gr.Options.UseBackColor, gr.BackColor, Color.FromArgb(243, 243, 246))
                If e.State.HasFlag(DataGridViewElementStates.Selected) Then back = SystemColors.Highlight
                Using b As New SolidBrush(back)
                    e.Graphics.FillRectangle(b, rect)
                End Using
                Dim x = rect.X + 4 + r.Group.Level * 16
                Dim box As New Rectangle(x, rect.Y + (rect.Height - 9) \ 2, 9, 9)
                e.Graphics.DrawRectangle(Pens.Gray, box)
                e.Graphics.DrawLine(Pens.Black, box.X + 2, box.Y + 4, box.X + 7, box.Y + 4)
                If Not IsExpanded(r.Group) Then e.Graphics.DrawLine(Pens.Black, box.X + 4, box.Y + 2, box.X + 4, box.Y + 7)
                Dim f = If(gr.Options.UseFont AndAlso gr.Font IsNot Nothing, gr.Font, New Font(_dgv.Font, FontStyle.Bold))
                Dim fore = If(e.State.HasFlag(DataGridViewElementStates.Selected), SystemColors.HighlightText, If(gr.Options.UseForeColor, gr.ForeColor, Color.Black))
                TextRenderer.DrawText(e.Graphics, GroupRowText(r.Group), f, New Rectangle(x + 14, rect.Y, rect.Right - x - 14, rect.Height), fore,
                                      TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.EndEllipsis)
            ElseIf r.Kind = DisplayKind.Data AndAlso hdrW > 0 Then
                Dim hb As New Rectangle(e.RowBounds.X, e.RowBounds.Y, hdrW, e.RowBounds.Height)
                Dim info As New Drawing.IndicatorObjectInfoArgs With {.Bounds = hb}
                ' CustomDrawRowIndicator is raised only for data rows here, whereas DevExpress
                ' also raises it for group rows and the header indicator cell with negative row
                ' handles. If no handler draws, only a non-empty DisplayText is painted; no focus
                ' arrow or other default indicator glyph is drawn.
                Dim ev As New RowIndicatorCustomDrawEventArgs(e.Graphics, hb, New AppearanceObject(), r.Handle, info)
                RaiseEvent CustomDrawRowIndicator(Me, ev)
                If Not ev.Handled AndAlso info.DisplayText <> "" Then
                    Dim inner As New Rectangle(hb.X + 1, hb.Y + 1, hb.Width - 3, hb.Height - 3)
                    Using b As New SolidBrush(_dgv.RowHeadersDefaultCellStyle.BackColor)
                        e.Graphics.FillRectangle(b, inner)
                    End Using
                    TextRenderer.DrawText(e.Graphics, info.DisplayText, _dgv.Font, inner, _dgv.RowHeadersDefaultCellStyle.ForeColor,
                                          TextFormatFlags.VerticalCenter Or TextFormatFlags.HorizontalCenter)
                End If
            End If
        End Sub

        Private Sub Dgv_CurrentCellChanged(sender As Object, e As EventArgs)
            If _syncing OrElse _dgv.CurrentCell Is Nothing Then Return
            Dim r = RowAt(_dgv.CurrentCell.RowIndex)
            If r.Kind = DisplayKind.GroupFooter Then Return
            SetFocusFromGrid(r.Handle, ColAt(_dgv.CurrentCell.ColumnIndex))
            _grid.Footer.Invalidate()
        End Sub

        Private Sub Dgv_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs)
            ' A right click moves the current cell, and so the focused row, to the clicked cell
            ' here; the DevExpress view does not focus a row on right click by default.
            If e.Button = MouseButtons.Right AndAlso e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then
                Try
                    _dgv.CurrentCell = _dgv.Rows(e.RowIndex).Cells(e.ColumnIndex)
                Catch
                End Try
            End If
        End Sub

        Private Sub Dgv_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs)
            If e.RowIndex < 0 Then Return
            Dim r = RowAt(e.RowIndex)
            ' Any left click anywhere in a group row toggles it here, while in DevExpress a single
            ' click toggles only on the expand button and a double click on the rest of the row.
            If r.Kind = DisplayKind.Group AndAlso r.Group IsNot Nothing AndAlso e.Button = MouseButtons.Left Then
                SetExpanded(r.Group, Not IsExpanded(r.Group))
                Return
            End If
            If r.Kind = DisplayKind.Data Then
                Dim cellRect = _dgv.GetCellDisplayRectangle(Math.Max(0, e.ColumnIndex), e.RowIndex, False)
                RaiseEvent RowCellClick(Me, New RowCellClickEventArgs(New MouseEventArgs(e.Button, e.Clicks, e.X + cellRect.X, e.Y + cellRect.Y, 0), r.Handle, ColAt(e.ColumnIndex)))
            End If
        End Sub

        Private Sub Dgv_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs)
            If e.Button <> MouseButtons.Left Then Return
            Dim c = ColAt(e.ColumnIndex)
            If c Is Nothing OrElse c.OptionsColumn.AllowSort = DefaultBoolean.False Then Return
            Dim newOrder = If(c.SortOrder = ColumnSortOrder.Ascending, ColumnSortOrder.Descending, ColumnSortOrder.Ascending)
            ' Shift+click keeps other sort columns, as in DevExpress, but Ctrl+click does not
            ' remove a column's sorting here as it does there; a click always cycles Ascending and
            ' Descending.
            If (Control.ModifierKeys And Keys.Shift) = 0 Then
                For Each o As GridColumn In Columns
                    If o IsNot c AndAlso o.RawGroupIndex < 0 Then o.ClearSortRaw()
                Next
            End If
            c.SortOrder = newOrder
        End Sub

        Private Sub Dgv_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs)
            If Not _syncing AndAlso _grid IsNot Nothing Then _grid.Footer.Invalidate()
        End Sub

        Private Sub Dgv_DoubleClick(sender As Object, e As EventArgs)
            RaiseDoubleClick(e)
        End Sub

        Private Sub Dgv_KeyDown(sender As Object, e As KeyEventArgs)
            RaiseKeyDown(e)
        End Sub

        Private Sub Footer_Paint(sender As Object, e As PaintEventArgs)
            If _dgv Is Nothing Then Return
            Dim p = CType(sender, Control)
            Dim fp = Appearance.FooterPanel
            Using b As New SolidBrush(If(fp.Options.UseBackColor, fp.BackColor, Color.FromArgb(235, 236, 239)))
                e.Graphics.FillRectangle(b, p.ClientRectangle)
            End Using
            e.Graphics.DrawLine(Pens.Silver, 0, 0, p.Width, 0)
            For i = 0 To _shown.Count - 1
                Dim c = _shown(i)
                If c.SummaryItem.SummaryType = SummaryItemType.None Then Continue For
                Dim rect = _dgv.GetColumnDisplayRectangle(i, False)
                If rect.Width <= 0 Then Continue For
                Dim cell As New Rectangle(rect.X + 2, 3, rect.Width - 4, p.Height - 6)
                e.Graphics.DrawRectangle(Pens.Silver, cell)
                TextRenderer.DrawText(e.Graphics, c.SummaryItem.SummaryText, p.Font, cell, If(fp.Options.UseForeColor, fp.ForeColor, Color.Black),
                                      TextFormatFlags.VerticalCenter Or TextFormatFlags.Right Or TextFormatFlags.EndEllipsis)
            Next
        End Sub

    End Class

End Namespace
