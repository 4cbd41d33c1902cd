Partial Public Class MAINFORM
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Gives every report item of the ribbon its query, option fields, layout and subtitle from
    ''' the report catalogue, for the signed-in company.
    ''' </summary>
    Public Sub ReportQueries()
        Try
            ReportCatalogue.Apply(ribbonControl.Items, Val(CompanyName.Tag), Val(GENERAL_OPTIONS_1("Companywise")) = 1)
        Catch ex As Exception
            Error_Update("ReportQueries: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The ribbon item of this name (Nothing when the ribbon has none): the report generator opens
    ''' reports from these items as LoadReport does.
    ''' </summary>
    Public Function ReportItem(ByVal Name As String) As DevExpress.XtraBars.BarItem
        Return ribbonControl.Items(Name)
    End Function
End Class
