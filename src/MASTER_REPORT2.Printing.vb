' Prints the grid behind GridView1 to an A4 preview. Clicking BTN_Print runs Print_Setup.
' Print_Setup sets the grid's RTF page header and wraps the grid control in a printable link. The
' link's header stacks the company name, address, city and report caption, and its footer carries
' a page counter. The page turns landscape when DGV's AccessibleDescription reads "Landscape".
' GridView1_PrintInitialize applies that same orientation test to a printing system's page
' settings.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class MASTER_REPORT2
    Inherits DevExpress.XtraEditors.XtraForm

    ''Custom print Function

    Public Sub Print_Setup()
        GridView1.OptionsPrint.RtfPageHeader = ConFormat
        GridView1.OptionsPrint.RtfPageFooter = ""
        Try
            GridView1.OptionsPrint.PrintHeader = True
        Catch ex As Exception

        End Try
        Dim pLeft As String = String.Empty
        ' DevExpress replaces this placeholder at print time, so page one of three shows as "Page
        ' 1 of 3".
        Dim pRight As String = "[Page # of Pages #]"
        Dim pCenter As String = String.Empty
        Dim compositeLink As PrintableComponentLink = New PrintableComponentLink(New PrintingSystem())
        compositeLink.PaperKind = System.Drawing.Printing.PaperKind.A4
        compositeLink.Component = GridView1.GridControl

        Dim GridControlSize As New System.Drawing.SizeF(827, 1100)
        Dim fontt As DevExpress.XtraPrinting.PageHeaderFooter = CType(compositeLink.PageHeaderFooter, DevExpress.XtraPrinting.PageHeaderFooter)
        With fontt
            .Header.Content.Clear()
            ' The three strings fill the left, center and right header slots in order, so the
            ' company block, spaced by blank lines, sits in the center.
            .Header.Content.AddRange(New String() _
                { _
                    pLeft, _
                    MAINFORM.CompanyName.Caption.ToUpper & vbCrLf & vbCrLf & MAINFORM.Address & vbCrLf & vbCrLf & MAINFORM.City & vbCrLf & vbCrLf & Reportbutton.Caption, _
                    pCenter _
                })
            .Header.Font = Reportname.ItemAppearance.Normal.Font
            ' Here the second slot, the center, receives the page counter.
            .Footer.Content.AddRange(New String() _
                { _
                    pLeft, _
                    pRight, _
                    pCenter _
                })
            .Footer.LineAlignment = BrickAlignment.Near
        End With

        ' Orientation must be set before ShowPreview builds the pages.
        Try
            If DGV.AccessibleDescription = "Landscape" Then
                compositeLink.Landscape = True
            Else
                compositeLink.Landscape = False
            End If
        Catch ex As Exception

        End Try

        compositeLink.ShowPreview()
    End Sub

    Private Sub GridView1_PrintInitialize(ByVal sender As Object, ByVal e As PrintInitializeEventArgs)
        Dim print As PrintingSystemBase = CType(e.PrintingSystem, PrintingSystemBase)
        If DGV.AccessibleDescription = "Landscape" Then
            print.PageSettings.Landscape = True
        Else
            print.PageSettings.Landscape = False
        End If
    End Sub
    Private Sub BTN_Print_Click(sender As System.Object, e As System.EventArgs) Handles BTN_Print.ItemClick

        Print_Setup()
    End Sub
End Class
