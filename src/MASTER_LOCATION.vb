''' <summary>
''' Location (godown) master: the Master_Location rows that products, transfers and the stock
''' ledger name. A location that stock or a product uses cannot be deleted.
''' </summary>
Public Class MASTER_LOCATION

    ''' <summary>
    ''' Holds 0 while a new location is being entered, otherwise the ID of the row last clicked in
    ''' the grid. Save updates that ID when it is non-zero, and Delete acts on it.
    ''' </summary>
    Private LocationID As Integer = 0

    Private Sub MASTER_LOCATION_Load(sender As Object, e As EventArgs) Handles Me.Load
        CompanyTxt.Properties.Items.Clear()
        ' Company names are listed in ID order. Save maps the chosen name back to an ID through
        ' Master_Company.
        For Each R As DataRow In Sql_Table("Select Name From Master_Company Order By ID").Rows
            CompanyTxt.Properties.Items.Add(R("Name").ToString)
        Next
        LoadList()
        ' Resets the form after the list loads, so the form opens in insert mode with the current
        ' company.
        BTNNew_Click(sender, e)
    End Sub

    Sub LoadList()
        ' The company name is looked up by ID for each row. A company ID with no matching
        ' Master_Company row shows as an empty string. The hidden ID column is still read by
        ' DGV_CellClick.
        DGV.DataSource = Sql_Table("Select L.ID,L.Name,IsNull((Select Name From Master_Company Where ID=L.Company),'') As Company From Master_Location L Order By L.Name")
        If DGV.Columns.Contains("ID") Then DGV.Columns("ID").Visible = False
    End Sub

    Private Sub BTNNew_Click(sender As Object, e As EventArgs) Handles BTNNew.Click
        LocationID = 0
        NameTxt.Text = ""
        CompanyTxt.Text = MAINFORM.CompanyName.Caption
        NameTxt.Focus()
    End Sub

    Private Sub DGV_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellClick
        ' A click on the column header gives RowIndex -1 and is ignored.
        If e.RowIndex < 0 Then Exit Sub
        ' Val turns an empty or non-numeric ID cell into 0, which puts the form back into insert
        ' mode.
        LocationID = CInt(Val(DGV.Rows(e.RowIndex).Cells("ID").Value))
        NameTxt.Text = Convert.ToString(DGV.Rows(e.RowIndex).Cells("Name").Value)
        CompanyTxt.Text = Convert.ToString(DGV.Rows(e.RowIndex).Cells("Company").Value)
    End Sub

    Private Sub BTNSave_Click(sender As Object, e As EventArgs) Handles BTNSave.Click
        ' Names are stored trimmed and in upper case, so " store a " is saved as "STORE A". The
        ' duplicate check below compares that form.
        Dim LocName As String = NameTxt.Text.Trim.ToUpper
        If LocName = "" Then MsgBox("Enter Location") : NameTxt.Focus() : Exit Sub
        ' The row being edited is excluded by its own ID, so re-saving an unchanged name passes.
        ' For a new row LocationID is 0, so every existing row is compared.
        If Val(Sql_Scalar("Select Count(*) From Master_Location Where Name=@P0 And ID<>@P1", LocName, LocationID)) > 0 Then
            MsgBox("Already Exist,Change Name", MsgBoxStyle.Exclamation) : Exit Sub
        End If
        Dim CompanyID As Integer = CInt(Val(Sql_Scalar("Select ID From Master_Company Where Name=@P0", CompanyTxt.Text)))
        ' When the typed company name matches no row, Val gives 0 and the main form's company ID
        ' (its Tag) is used instead.
        If CompanyID = 0 Then CompanyID = CInt(Val(MAINFORM.CompanyName.Tag))
        Dim Done As Boolean
        If LocationID = 0 Then
            Done = Sql_Execute(SqlOnError.Show, "Insert Into Master_Location(Name,Company) Values(@P0,@P1)", LocName, CompanyID)
        Else
            Done = Sql_Execute(SqlOnError.Show, "Update Master_Location Set Name=@P0,Company=@P1 Where ID=@P2", LocName, CompanyID, LocationID)
        End If
        ' On failure nothing is reset, so the typed values stay on the form.
        If Done Then
            MsgBox("Stored")
            LoadList()
            BTNNew_Click(sender, e)
        End If
    End Sub

    Private Sub BTNDELETE_Click(sender As Object, e As EventArgs) Handles BTNDELETE.Click
        If LocationID = 0 Then Exit Sub
        ' Adds the stock ledger rows and the product rows that name this location. For example, 3
        ' ledger rows plus 0 products gives 3, which blocks the delete.
        If Val(Sql_Scalar("Select (Select Count(*) From StockLedger Where Location=@P0)+(Select Count(*) From Master_Product Where Location=@P0)", LocationID)) > 0 Then
            MsgBox("This Location Is In Use! Can't Delete It", MsgBoxStyle.Exclamation) : Exit Sub
        End If
        If MsgBox("Confirm To Delete " & NameTxt.Text & "?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            If Sql_Execute(SqlOnError.Show, "Delete From Master_Location Where ID=@P0", LocationID) Then
                LoadList()
                BTNNew_Click(sender, e)
            End If
        End If
    End Sub

    Private Sub BTNClose_Click(sender As Object, e As EventArgs) Handles BTNClose.Click
        ' When the form is shown with ShowDialog, this closes it and returns OK to the caller.
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
