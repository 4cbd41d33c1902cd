''' <summary>
''' Graphic bills. PRINT lays a voucher out by its format (a GUI_Page_Settings row and its Bill_Layout) and
''' sends it to the preview or the printer as the print type asks (PrintSupport). Opened from the menu it
''' is the designer of those layouts: pick a format, edit its items and queries, preview with a bill number,
''' save.
''' </summary>
Public Class GUI_Voucher
    Public PickedLayout As BillLayout
    Public LastDocument As BillPrintDocument

    ''' <summary>Prints the voucher VNo with the format SettingsID. PrintType: print, PreviewOnTab,
    ''' PreviewOnDialog. Repeat "Yes" marks a copy asked for again (a reprint).</summary>
    Public Sub PRINT(ByVal VNo As String, ByVal SettingsID As Object, ByVal PrintType As String, ByVal Repeat As String, ByVal Extra As String)
        Try
            Dim L = BillLayout.Load("GUI", CLng(Val(SettingsID)))
            PrintWith(L, VNo, PrintType)
        Catch ex As Exception
            Error_Update("GUI print " & VNo & ": " & ex.Message)
        End Try
    End Sub

    Private Sub PrintWith(ByVal L As BillLayout, ByVal VNo As String, ByVal PrintType As String)
        Dim H As DataTable = Nothing, B As DataTable = Nothing
        L.Fetch(VNo, H, B)
        LastDocument = New BillPrintDocument(L, H, B, VNo)
        PrintSupport.Output(LastDocument, PrintType, L.PrinterNo)
    End Sub

    Private Sub GUI_Voucher_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            BillDesign.LoadFormats(CFormat, "GUI")
            BillDesign.PrepareGrid(LGrid)
        Catch ex As Exception
            Error_Update("GUI design: " & ex.Message)
        End Try
    End Sub

    Private Sub CFormat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CFormat.SelectedIndexChanged
        Dim id = BillDesign.SelectedPageID(CFormat)
        If id = 0 Then Exit Sub
        PickedLayout = BillLayout.Load("GUI", id)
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
