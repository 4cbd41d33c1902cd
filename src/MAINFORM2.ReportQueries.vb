Partial Public Class MAINFORM2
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
End Class
