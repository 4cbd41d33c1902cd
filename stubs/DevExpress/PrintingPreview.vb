' Stand-in for DevExpress (XtraPrinting preview window), written for this program: shows the laid-out
' pages one at a time with page and zoom buttons, prints them through System.Drawing.Printing and
' saves them as PDF.
Imports System.Drawing.Printing

Namespace DevExpress.XtraPrinting.Native

    Friend Class PreviewForm
        Inherits Form

        Private ReadOnly _doc As PageDocument
        Private ReadOnly _view As New PictureBox With {.SizeMode = PictureBoxSizeMode.AutoSize, .BackColor = Color.White}
        Private ReadOnly _panel As New Panel With {.Dock = DockStyle.Fill, .AutoScroll = True, .BackColor = Color.DarkGray}
        Private ReadOnly _pageLabel As New ToolStripLabel
        Private _page As Integer
        Private _zoom As Single = 1.0F

        Public Sub New(doc As PageDocument)
            _doc = doc
            Text = "Print Preview"
            Width = 900
            Height = 700
            StartPosition = FormStartPosition.CenterScreen
            WindowState = FormWindowState.Maximized
            Dim bar As New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden}
            bar.Items.Add(New ToolStripButton("Print...", Nothing, Sub() PrintPages(True)))
            bar.Items.Add(New ToolStripButton("Quick Print", Nothing, Sub() PrintPages(False)))
            ' PDF is the only export this preview offers, unlike the DevExpress print preview,
            ' whose export menu also covers formats such as XLSX, DOCX and images.
            bar.Items.Add(New ToolStripButton("Export to PDF...", Nothing, Sub() ExportPdf()))
            bar.Items.Add(New ToolStripSeparator)
            bar.Items.Add(New ToolStripButton("First", Nothing, Sub() ShowPage(0)))
            bar.Items.Add(New ToolStripButton("Previous", Nothing, Sub() ShowPage(_page - 1)))
            bar.Items.Add(_pageLabel)
            bar.Items.Add(New ToolStripButton("Next", Nothing, Sub() ShowPage(_page + 1)))
            bar.Items.Add(New ToolStripButton("Last", Nothing, Sub() ShowPage(_doc.PageCount - 1)))
            bar.Items.Add(New ToolStripSeparator)
            bar.Items.Add(New ToolStripButton("Zoom In", Nothing, Sub() SetZoom(_zoom * 1.25F)))
            bar.Items.Add(New ToolStripButton("Zoom Out", Nothing, Sub() SetZoom(_zoom / 1.25F)))
            bar.Items.Add(New ToolStripSeparator)
            bar.Items.Add(New ToolStripButton("Close", Nothing, Sub() Close()))
            _view.Location = New Point(10, 10)
            _panel.Controls.Add(_view)
            Controls.Add(_panel)
            Controls.Add(bar)
            KeyPreview = True
            ShowPage(0)
        End Sub

        Private Sub SetZoom(z As Single)
            _zoom = Math.Max(0.25F, Math.Min(4.0F, z))
            ShowPage(_page)
        End Sub

        Private Sub ShowPage(p As Integer)
            _page = Math.Max(0, Math.Min(_doc.PageCount - 1, p))
            Dim old = _view.Image
            _view.Image = _doc.RenderBitmap(_page, 96.0F * _zoom)
            If old IsNot Nothing Then old.Dispose()
            _pageLabel.Text = String.Format("Page {0} of {1}", _page + 1, _doc.PageCount)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            Select Case e.KeyCode
                Case Keys.PageDown, Keys.Right : ShowPage(_page + 1)
                Case Keys.PageUp, Keys.Left : ShowPage(_page - 1)
                Case Keys.Home : ShowPage(0)
                Case Keys.End : ShowPage(_doc.PageCount - 1)
                Case Keys.Escape : Close()
                Case Keys.P : If e.Control Then PrintPages(True)
            End Select
        End Sub

        Private Sub PrintPages(ask As Boolean)
            Try
                Using doc = _doc.CreatePrintDocument()
                    If ask Then
                        Using dlg As New PrintDialog With {.Document = doc, .UseEXDialog = True}
                            If dlg.ShowDialog(Me) <> DialogResult.OK Then Return
                        End Using
                    End If
                    doc.Print()
                End Using
            Catch ex As Exception
                MessageBox.Show(Me, ex.Message, "Print", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try
        End Sub

        Private Sub ExportPdf()
            Using dlg As New SaveFileDialog With {.Filter = "PDF file (*.pdf)|*.pdf", .DefaultExt = "pdf"}
                If dlg.ShowDialog(Me) <> DialogResult.OK Then Return
                Try
                    _doc.SavePdf(dlg.FileName)
                Catch ex As Exception
                    MessageBox.Show(Me, ex.Message, "Export", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try
            End Using
        End Sub

        Protected Overrides Sub OnFormClosed(e As FormClosedEventArgs)
            If _view.Image IsNot Nothing Then _view.Image.Dispose()
            MyBase.OnFormClosed(e)
        End Sub
    End Class

End Namespace
