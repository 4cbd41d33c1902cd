' Loads stock-ledger analysis rows into a dataset that feeds a pivot grid, and builds a print
' preview of that grid with a company header and a page-number footer. The load handler fills the
' table, refresh re-runs that handler, and each preview click builds a fresh printing link.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPivotGrid
Public Class frmStockanalysis
    Dim ConFormat As String = ""
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    Private Sub frmStockanalysis_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Stockledger_AnalysisTableAdapter.Fill(Me.NORLAVIKDataSet.Stockledger_Analysis)
    End Sub

    Private Sub BTNPreview_Click(sender As Object, e As EventArgs) Handles BTNPreview.Click
        Print_Setup()
    End Sub
    Sub Print_Setup()
        Dim CompanyAddress As String = String.Empty
        Dim Sample_Text_Footer As String = "[Page # of Pages #]"
        Dim Sample_Text_Header As String = String.Empty
        ' A new printing system is created on every preview, so header, footer and orientation
        ' settings start from scratch each time.
        Dim link As PrintableComponentLink = New PrintableComponentLink(New PrintingSystem())
        link.PaperKind = System.Drawing.Printing.PaperKind.A4
        link.Component = PivotGridControl1
        Dim PageSize As New SizeF(827.0F, 1100.0F)
        Dim phf As PageHeaderFooter = DirectCast(link.PageHeaderFooter, PageHeaderFooter)
        phf.Header.Content.Clear()
        ' The header takes three parts: left, center and right; only the center is filled, with
        ' company name, address, city, report title and today's date.
        phf.Header.Content.AddRange(New String() {CompanyAddress, MAINFORM.CompanyName.Caption.ToUpper & vbCrLf + vbCrLf & MAINFORM.Address & vbCrLf + vbCrLf & MAINFORM.City & vbCrLf + vbCrLf & Reportname.Text & " Date:" & Format(Date.Today, "dd/MMM/yyyy"), Sample_Text_Header})
        phf.Header.Font = Reportname.Appearance.Font
        ' The middle text is a page-number placeholder that the printing system fills in.
        phf.Footer.Content.AddRange(New String() {CompanyAddress, Sample_Text_Footer, Sample_Text_Header})
        phf.Footer.LineAlignment = BrickAlignment.Near
        Try
            PivotGridControl1.AccessibleDescription = "Landscape"
            ' The description is set to "Landscape" just before this test, so the preview is
            ' landscape.
            If PivotGridControl1.AccessibleDescription = "Landscape" Then
                link.Landscape = True
            Else
                link.Landscape = False
            End If
        Catch ex As Exception

        End Try

        link.ShowPreview()
    End Sub

    Private Sub BTNRefresh_Click(sender As Object, e As EventArgs) Handles BTNRefresh.Click
        ' Refreshing runs the load handler again, so the table is filled anew from the adapter.
        Call frmStockanalysis_Load(sender, e)
    End Sub

    Private Sub FillToolStripButton_Click(sender As Object, e As EventArgs)
        Try
            Me.Stockledger_AnalysisTableAdapter.Fill(Me.NORLAVIKDataSet.Stockledger_Analysis)
        Catch ex As System.Exception
            ' Unlike the load handler, this fill reports a failure in a message box instead of
            ' letting it propagate.
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub PivotGridControl1_Click(sender As Object, e As EventArgs) Handles PivotGridControl1.Click

    End Sub
End Class
