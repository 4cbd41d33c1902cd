Imports System.Drawing.Printing
Imports System.IO
''' <summary>
''' Sends a PrintDocument where the print type asks: "PreviewOnDialog" to a print preview dialog,
''' "PreviewOnTab" to a preview window among MAINFORM's tabs, "PREVIEW" to nothing but the pages (the
''' caller shows them), anything else ("print") to the printer chosen in the printer settings
''' (My.Settings.PRINTER1 to PRINTER5, PRINTERFORM). A printer that is not installed on this machine is
''' the file printer: the pages are rendered through System.Drawing.Printing and written as PNG images to
''' the Prints folder beside the program, named after the document.
''' </summary>
Friend Module PrintSupport
    Function PrinterName(ByVal PrinterNo As Integer) As String
        Select Case PrinterNo
            Case 2 : Return My.Settings.PRINTER2
            Case 3 : Return My.Settings.PRINTER3
            Case 4 : Return My.Settings.PRINTER4
            Case 5 : Return My.Settings.PRINTER5
            Case Else : Return My.Settings.PRINTER1
        End Select
    End Function

    Function IsInstalled(ByVal Name As String) As Boolean
        If Name Is Nothing OrElse Name.Trim = "" Then Return False
        Try
            For Each p As String In PrinterSettings.InstalledPrinters
                If String.Equals(p, Name.Trim, StringComparison.OrdinalIgnoreCase) Then Return True
            Next
        Catch ex As Exception
        End Try
        Return False
    End Function

    Function PrintsFolder() As String
        Dim dir = Path.Combine(Application.StartupPath, "Prints")
        Directory.CreateDirectory(dir)
        Return dir
    End Function

    ''' <summary>Renders every page of the document to images, without a printer: the program's documents
    ''' (PagedPrintDocument) draw themselves on page-sized bitmaps; any other goes through ImagePrintController.</summary>
    Function RenderPages(ByVal Doc As PrintDocument) As List(Of Image)
        Dim pages As List(Of Image)
        If TypeOf Doc Is PagedPrintDocument Then
            pages = CType(Doc, PagedPrintDocument).RenderPages()
        Else
            Dim ctl As New ImagePrintController
            Dim old = Doc.PrintController
            Doc.PrintController = ctl
            Try
                Doc.Print()
            Finally
                Doc.PrintController = old
            End Try
            pages = ctl.Pages
        End If
        Return pages
    End Function

    ''' <summary>Shows the pages in a preview window: a dialog, or a window among MAINFORM's tabs.</summary>
    Function ShowPreview(ByVal Title As String, ByVal Pages As List(Of Image), ByVal AsDialog As Boolean) As Form
        Dim f As New Form With {.Text = Title, .Width = 900, .Height = 700}
        Dim pv As New PagePreview With {.Dock = DockStyle.Fill}
        pv.ShowPages(Pages)
        f.Controls.Add(pv)
        If AsDialog Then
            f.StartPosition = FormStartPosition.CenterScreen
            f.ShowDialog()
        Else
            Try
                If MAINFORM.IsMdiContainer Then f.MdiParent = MAINFORM
            Catch ex As Exception
            End Try
            f.Show()
        End If
        Return f
    End Function

    Function PrintToFile(ByVal Doc As PrintDocument) As List(Of String)
        Dim files As New List(Of String)
        Dim baseName As String = Doc.DocumentName
        For Each ch In Path.GetInvalidFileNameChars()
            baseName = baseName.Replace(ch, "_"c)
        Next
        baseName = baseName.Replace(" ", "_") & "_" & Now.ToString("yyyyMMdd_HHmmss_fff")
        Dim pages = RenderPages(Doc)
        For i = 0 To pages.Count - 1
            Dim f = Path.Combine(PrintsFolder(), baseName & "_p" & (i + 1) & ".png")
            pages(i).Save(f, Imaging.ImageFormat.Png)
            files.Add(f)
        Next
        Return files
    End Function

    Sub Output(ByVal Doc As PrintDocument, ByVal PrintType As String, Optional ByVal PrinterNo As Integer = 1)
        Dim t As String = If(PrintType, "").Trim.ToLower
        Select Case t
            Case "previewondialog"
                ShowPreview(Doc.DocumentName, RenderPages(Doc), True)
            Case "previewontab", "preview"
                ShowPreview(Doc.DocumentName, RenderPages(Doc), False)
            Case Else
                Dim name = PrinterName(PrinterNo)
                If IsInstalled(name) Then
                    Doc.PrinterSettings.PrinterName = name
                    Doc.PrintController = New StandardPrintController
                    Doc.Print()
                Else
                    PrintToFile(Doc)
                End If
        End Select
    End Sub
End Module

''' <summary>Prints the visible columns and rows of a grid under a title, across as many pages as needed;
''' column widths follow the grid's, scaled to the page width.</summary>
Public Class GridPrintDocument
    Inherits PagedPrintDocument
    Public Grid As DataGridView
    Public Title As String = ""
    Private _row As Integer
    Private _page As Integer

    Public Sub New(ByVal Grid As DataGridView, ByVal Title As String, ByVal Landscape As Boolean)
        Me.Grid = Grid
        Me.Title = Title
        Me.DocumentName = If(Title = "", "Report", Title)
        Me.Landscape = Landscape
        MarginsBox = New Margins(40, 40, 40, 40)
    End Sub

    Protected Overrides Sub OnBeginPrint(ByVal e As PrintEventArgs)
        _row = 0 : _page = 0
        MyBase.OnBeginPrint(e)
    End Sub

    Protected Overrides Sub OnPrintPage(ByVal e As PrintPageEventArgs)
        MyBase.OnPrintPage(e)
        Dim g = e.Graphics, b = e.MarginBounds
        _page += 1
        Dim cols = Grid.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).ToList
        Dim total As Integer = Math.Max(1, cols.Sum(Function(c) c.Width))
        Dim scale As Single = CSng(b.Width / total)
        Using titleFont As New Font("Arial", 12, FontStyle.Bold), headFont As New Font("Arial", 8, FontStyle.Bold), bodyFont As New Font("Arial", 8)
            Dim y As Single = b.Top
            g.DrawString(Title, titleFont, Brushes.Black, b.Left, y)
            g.DrawString("Page " & _page, bodyFont, Brushes.Black, b.Right - 60, y)
            y += titleFont.GetHeight(g) + 6
            Dim lineH = Math.Max(headFont.GetHeight(g), bodyFont.GetHeight(g)) + 4
            Dim x As Single = b.Left
            For Each c In cols
                Dim w = c.Width * scale
                g.DrawRectangle(Pens.Black, x, y, w, lineH)
                g.DrawString(c.HeaderText, headFont, Brushes.Black, New RectangleF(x + 2, y + 2, w - 4, lineH - 2))
                x += w
            Next
            y += lineH
            While _row < Grid.Rows.Count
                Dim r = Grid.Rows(_row)
                If r.IsNewRow OrElse Not r.Visible Then _row += 1 : Continue While
                If y + lineH > b.Bottom Then
                    e.HasMorePages = True
                    Return
                End If
                x = b.Left
                For Each c In cols
                    Dim w = c.Width * scale
                    Dim v = r.Cells(c.Index).FormattedValue
                    Dim sf As New StringFormat With {.Trimming = StringTrimming.EllipsisCharacter}
                    If c.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight Then sf.Alignment = StringAlignment.Far
                    g.DrawRectangle(Pens.Gray, x, y, w, lineH)
                    g.DrawString(Convert.ToString(v), bodyFont, Brushes.Black, New RectangleF(x + 2, y + 2, w - 4, lineH - 2), sf)
                    x += w
                Next
                y += lineH
                _row += 1
            End While
        End Using
        e.HasMorePages = False
    End Sub
End Class

''' <summary>Draws each page on a bitmap (100 dots an inch, the unit of page settings), so a document prints
''' to pictures where no printer is installed.</summary>
Public Class ImagePrintController
    Inherits PrintController
    Public ReadOnly Pages As New List(Of Image)
    Private _g As Graphics

    Public Overrides Sub OnStartPrint(ByVal document As PrintDocument, ByVal e As PrintEventArgs)
        Pages.Clear()
    End Sub

    Public Overrides Function OnStartPage(ByVal document As PrintDocument, ByVal e As PrintPageEventArgs) As Graphics
        Dim b = e.PageBounds
        Dim bmp As New Bitmap(Math.Max(1, b.Width), Math.Max(1, b.Height))
        bmp.SetResolution(100, 100)
        Pages.Add(bmp)
        _g = Graphics.FromImage(bmp)
        _g.Clear(Color.White)
        _g.PageUnit = GraphicsUnit.Display
        Return _g
    End Function

    Public Overrides Sub OnEndPage(ByVal document As PrintDocument, ByVal e As PrintPageEventArgs)
        If _g IsNot Nothing Then _g.Dispose()
        _g = Nothing
    End Sub

    Public Overrides Sub OnEndPrint(ByVal document As PrintDocument, ByVal e As PrintEventArgs)
    End Sub
End Class

''' <summary>A document of the program that can also draw itself on page-sized bitmaps (100 dots an inch,
''' the unit of page settings) without a printer. Paper and margins are its own; on a real printer they are
''' handed to the page settings.</summary>
Public Class PagedPrintDocument
    Inherits PrintDocument
    Public PaperWidth As Integer = 827
    Public PaperHeight As Integer = 1169
    Public Landscape As Boolean
    Public MarginsBox As New Margins(40, 40, 40, 40)

    Protected Overrides Sub OnBeginPrint(ByVal e As PrintEventArgs)
        Try
            DefaultPageSettings.Landscape = Landscape
            DefaultPageSettings.Margins = MarginsBox
            DefaultPageSettings.PaperSize = New PaperSize("Custom", PaperWidth, PaperHeight)
        Catch ex As Exception
        End Try
        MyBase.OnBeginPrint(e)
    End Sub

    Public Function RenderPages() As List(Of Image)
        Dim pages As New List(Of Image)
        Dim w = If(Landscape, PaperHeight, PaperWidth), h = If(Landscape, PaperWidth, PaperHeight)
        Dim pageRect As New Rectangle(0, 0, w, h)
        Dim marginRect As New Rectangle(MarginsBox.Left, MarginsBox.Top, w - MarginsBox.Left - MarginsBox.Right, h - MarginsBox.Top - MarginsBox.Bottom)
        OnBeginPrint(New PrintEventArgs)
        Dim more As Boolean
        Do
            Dim bmp As New Bitmap(w, h)
            bmp.SetResolution(100, 100)
            Using g = Graphics.FromImage(bmp)
                g.Clear(Color.White)
                Dim e As New PrintPageEventArgs(g, marginRect, pageRect, DefaultPageSettings)
                OnPrintPage(e)
                more = e.HasMorePages
            End Using
            pages.Add(bmp)
        Loop While more AndAlso pages.Count < 500
        OnEndPrint(New PrintEventArgs)
        Return pages
    End Function
End Class

''' <summary>Shows rendered pages one under the other, scrolling.</summary>
Public Class PagePreview
    Inherits Panel
    Public Sub New()
        AutoScroll = True
        BackColor = Color.DimGray
    End Sub

    Public Sub ShowPages(ByVal Pages As List(Of Image))
        Controls.Clear()
        Dim y = 10
        For Each p In Pages
            Dim pb As New PictureBox With {.Image = p, .SizeMode = PictureBoxSizeMode.AutoSize, .Location = New Point(10, y)}
            Controls.Add(pb)
            y += p.Height + 10
        Next
    End Sub
End Class
