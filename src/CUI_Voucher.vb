''' <summary>
''' Text bills, for character printers. PRINT lays a voucher out as lines of text by its format (a
''' CUI_Page_Settings row and its Bill_Layout); ReportInfo holds the text. With ReportGen set the text is only
''' made; else it goes to the preview or the printer as the print type asks (PrintSupport; the file printer
''' also keeps the text as a .txt file). Opened from the menu it is the designer of those layouts.
''' </summary>
Public Class CUI_Voucher
    Public ReportGen As Boolean = False
    Public ReportInfo As String = ""
    Public PickedLayout As BillLayout
    Public LastFile As String = ""

    ''' <summary>Prints the voucher VNo with the format SettingsID; Mode "DEFAULT" prints as the format says.</summary>
    Public Sub PRINT(ByVal VNo As String, ByVal SettingsID As Object, ByVal PrintType As String, ByVal Mode As String)
        Try
            Dim L = BillLayout.Load("CUI", CLng(Val(SettingsID)))
            PrintWith(L, VNo, PrintType)
        Catch ex As Exception
            Error_Update("CUI print " & VNo & ": " & ex.Message)
        End Try
    End Sub

    Private Sub PrintWith(ByVal L As BillLayout, ByVal VNo As String, ByVal PrintType As String)
        Dim H As DataTable = Nothing, B As DataTable = Nothing
        L.Fetch(VNo, H, B)
        ReportInfo = BillDesign.RenderText(L, H, B)
        If ReportGen Then Exit Sub
        Dim name = If(L.BillName = "", L.BillFor, L.BillName) & " " & VNo
        Dim doc As New TextPrintDocument(ReportInfo, name)
        Dim t = If(PrintType, "").Trim.ToLower
        If t <> "previewontab" AndAlso t <> "previewondialog" AndAlso Not PrintSupport.IsInstalled(PrintSupport.PrinterName(L.PrinterNo)) Then
            Dim safe = name
            For Each ch In IO.Path.GetInvalidFileNameChars()
                safe = safe.Replace(ch, "_"c)
            Next
            LastFile = IO.Path.Combine(PrintSupport.PrintsFolder(), safe.Replace(" ", "_") & "_" & Now.ToString("yyyyMMdd_HHmmss_fff") & ".txt")
            IO.File.WriteAllText(LastFile, ReportInfo)
        End If
        PrintSupport.Output(doc, PrintType, L.PrinterNo)
    End Sub

    Private Sub CUI_Voucher_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            BillDesign.LoadFormats(CFormat, "CUI")
            BillDesign.PrepareGrid(LGrid)
        Catch ex As Exception
            Error_Update("CUI design: " & ex.Message)
        End Try
    End Sub

    Private Sub CFormat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CFormat.SelectedIndexChanged
        Dim id = BillDesign.SelectedPageID(CFormat)
        If id = 0 Then Exit Sub
        PickedLayout = BillLayout.Load("CUI", id)
        BillDesign.ShowLayout(PickedLayout, LGrid, TPageWidth, TPageHeight, TPrinter, THeaderQuery, TBodyQuery)
    End Sub

    Private Sub BTN_Default_Click(sender As Object, e As EventArgs) Handles BTN_Default.Click
        If PickedLayout Is Nothing Then Exit Sub
        PickedLayout.MakeDefault()
        BillDesign.ShowLayout(PickedLayout, LGrid, TPageWidth, TPageHeight, TPrinter, THeaderQuery, TBodyQuery)
    End Sub

    Private Sub BTN_Save_Click(sender As Object, e As EventArgs) Handles BTN_Save.Click
        If PickedLayout Is Nothing Then MsgBox("Select a format") : Exit Sub
        Try
            BillDesign.ReadLayout(PickedLayout, LGrid, TPageWidth, TPageHeight, TPrinter, THeaderQuery, TBodyQuery)
            PickedLayout.Save()
            MsgBox("Saved")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub BTN_Preview_Click(sender As Object, e As EventArgs) Handles BTN_Preview.Click
        If PickedLayout Is Nothing Then MsgBox("Select a format") : Exit Sub
        Try
            BillDesign.ReadLayout(PickedLayout, LGrid, TPageWidth, TPageHeight, TPrinter, THeaderQuery, TBodyQuery)
            PrintWith(PickedLayout, TSampleVNo.Text, "PreviewOnDialog")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
