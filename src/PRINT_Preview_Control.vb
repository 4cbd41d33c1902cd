''' <summary>
''' Print preview of a report grid, hosted in a report's panel (TopLevel False). The caller hands the grid
''' (DGV), the orientation (a text holding "lan" means landscape), the print type and the title (Button2's
''' text), then calls Print_BTN_Click with "PREVIEW" to lay the pages out in the preview, or with "PRINT"
''' to send them to the printer (PrintSupport).
''' </summary>
Public Class PRINT_Preview_Control
    Public DGV As DataGridView
    Public Orientation As String = ""
    Public printtype As String = ""
    Public Document As GridPrintDocument

    Private Function BuildDocument() As GridPrintDocument
        Return New GridPrintDocument(DGV, Button2.Text, BTN_Landscape.Checked)
    End Function

    Public Sub Print_BTN_Click(ByVal sender As Object, ByVal e As EventArgs, Optional ByVal Mode As String = "PREVIEW", Optional ByVal Extra As String = "")
        Try
            If DGV Is Nothing Then Exit Sub
            If Orientation IsNot Nothing AndAlso Orientation.ToLower.Contains("lan") Then BTN_Landscape.Checked = True
            Document = BuildDocument()
            If String.Equals(Mode, "PREVIEW", StringComparison.OrdinalIgnoreCase) Then
                PreviewCtl.ShowPages(PrintSupport.RenderPages(Document))
            Else
                PrintSupport.Output(Document, "print", 1)
            End If
        Catch ex As Exception
            Error_Update("Print preview: " & ex.Message)
        End Try
    End Sub

    Private Sub PRINT_Preview_Control_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Hosted in a report's panel: fill it.
        If Not TopLevel AndAlso MdiParent Is Nothing Then Dock = DockStyle.Fill
    End Sub

    Private Sub BTN_Print_Click(sender As Object, e As EventArgs) Handles BTN_Print.Click
        Print_BTN_Click(sender, e, "PRINT", "")
    End Sub

    Private Sub BTN_Landscape_CheckedChanged(sender As Object, e As EventArgs) Handles BTN_Landscape.EditValueChanged
        If DGV Is Nothing OrElse Document Is Nothing Then Exit Sub
        Document = BuildDocument()
        PreviewCtl.ShowPages(PrintSupport.RenderPages(Document))
    End Sub
End Class
