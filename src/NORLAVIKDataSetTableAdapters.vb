Namespace NORLAVIKDataSetTableAdapters

    ' The TableAdapter half of NORLAVIKDataSet: fills Stockledger_Analysis from the company's database.
    Partial Public Class Stockledger_AnalysisTableAdapter
        Inherits System.ComponentModel.Component

        ''' <summary>
        ''' Defaults to True, so each Fill replaces the table's rows; set it to False to add them to
        ''' the rows already loaded.
        ''' </summary>
        Public Property ClearBeforeFill As Boolean = True

        Public Function Fill(ByVal dataTable As NORLAVIKDataSet.Stockledger_AnalysisDataTable) As Integer
            If ClearBeforeFill Then dataTable.Clear()
            Using Adapter As New SqlClient.SqlDataAdapter("SELECT Category, Brand, Groupname, Product, BatchNo, HSN, Rate, Location, Company, Receipt, Issued, Tax, Expiry, Stock, Value FROM Stockledger_Analysis", My.Settings.ConnectionString)
                ' The adapter opens and closes its own connection from the connection string, and
                ' Fill returns the number of rows it added.
                Return Adapter.Fill(dataTable)
            End Using
        End Function
    End Class
End Namespace
