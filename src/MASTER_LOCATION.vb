''' <summary>
''' Location (godown) master: the Master_Location rows that products, transfers and the stock
''' ledger name. A location that stock or a product uses cannot be deleted.
''' </summary>
Public Class MASTER_LOCATION

    Private LocationID As Integer = 0

    Private Sub MASTER_LOCATION_Load(sender As Object, e As EventArgs) Handles Me.Load
        CompanyTxt.Properties.Items.Clear()
        For Each R As DataRow In Stock_Table("Select Name From Master_Company Order By ID").Rows
            CompanyTxt.Properties.Items.Add(R("Name").ToString)
        Next
        LoadList()
        BTNNew_Click(sender, e)
    End Sub

    Sub LoadList()
        DGV.DataSource = Stock_Table("Select L.ID,L.Name,IsNull((Select Name From Master_Company Where ID=L.Company),'') As Company From Master_Location L Order By L.Name")
        If DGV.Columns.Contains("ID") Then DGV.Columns("ID").Visible = False
    End Sub

    Private Sub BTNNew_Click(sender As Object, e As EventArgs) Handles BTNNew.Click
        LocationID = 0
        NameTxt.Text = ""
        CompanyTxt.Text = MAINFORM.CompanyName.Caption
        NameTxt.Focus()
    End Sub

    Private Sub DGV_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellClick
        If e.RowIndex < 0 Then Exit Sub
        LocationID = CInt(Val(DGV.Rows(e.RowIndex).Cells("ID").Value))
        NameTxt.Text = Convert.ToString(DGV.Rows(e.RowIndex).Cells("Name").Value)
        CompanyTxt.Text = Convert.ToString(DGV.Rows(e.RowIndex).Cells("Company").Value)
    End Sub

    Private Sub BTNSave_Click(sender As Object, e As EventArgs) Handles BTNSave.Click
        Dim LocName As String = NameTxt.Text.Trim.ToUpper
        If LocName = "" Then MsgBox("Enter Location") : NameTxt.Focus() : Exit Sub
        If Val(Stock_Scalar("Select Count(*) From Master_Location Where Name=@Name And ID<>@ID", "@Name", LocName, "@ID", LocationID)) > 0 Then
            MsgBox("Already Exist,Change Name", MsgBoxStyle.Exclamation) : Exit Sub
        End If
        Dim CompanyID As Integer = CInt(Val(Stock_Scalar("Select ID From Master_Company Where Name=@Name", "@Name", CompanyTxt.Text)))
        If CompanyID = 0 Then CompanyID = CInt(Val(MAINFORM.CompanyName.Tag))
        Dim Done As Boolean
        If LocationID = 0 Then
            Done = Stock_Execute("Insert Into Master_Location(Name,Company) Values(@Name,@Company)", "@Name", LocName, "@Company", CompanyID)
        Else
            Done = Stock_Execute("Update Master_Location Set Name=@Name,Company=@Company Where ID=@ID", "@Name", LocName, "@Company", CompanyID, "@ID", LocationID)
        End If
        If Done Then
            MsgBox("Stored")
            LoadList()
            BTNNew_Click(sender, e)
        End If
    End Sub

    Private Sub BTNDELETE_Click(sender As Object, e As EventArgs) Handles BTNDELETE.Click
        If LocationID = 0 Then Exit Sub
        If Val(Stock_Scalar("Select (Select Count(*) From StockLedger Where Location=@ID)+(Select Count(*) From Master_Product Where Location=@ID)", "@ID", LocationID)) > 0 Then
            MsgBox("This Location Is In Use! Can't Delete It", MsgBoxStyle.Exclamation) : Exit Sub
        End If
        If MsgBox("Confirm To Delete " & NameTxt.Text & "?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            If Stock_Execute("Delete From Master_Location Where ID=@ID", "@ID", LocationID) Then
                LoadList()
                BTNNew_Click(sender, e)
            End If
        End If
    End Sub

    Private Sub BTNClose_Click(sender As Object, e As EventArgs) Handles BTNClose.Click
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
