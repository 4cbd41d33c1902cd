''' <summary>
''' Tax master: the tax accounts (Master_Account, AccountType 50) whose TaxRate the product, batch
''' and bill screens read. A tax a product or batch uses cannot be deleted.
''' </summary>
Public Class MASTER_TAX

    ''' <summary>
    ''' Zero means the form holds a new tax. Grid clicks set it to the row's ID. Save inserts when
    ''' it is zero and updates otherwise, and Delete does nothing while it is zero.
    ''' </summary>
    Private TaxID As Integer = 0

    Private Sub MASTER_TAX_Load(sender As Object, e As EventArgs) Handles Me.Load
        LoadList()
        ' Load resets through BTNNew_Click so the form opens empty with TaxID 0.
        BTNNew_Click(sender, e)
    End Sub

    Sub LoadList()
        ' A missing rate shows as 0. The ID column stays in the data so CellClick can read it, but
        ' it is hidden.
        DGV.DataSource = Sql_Table("Select ID,Name,IsNull(TaxRate,0) As TaxRate From Master_Account Where AccountType=50 Order By TaxRate,Name")
        If DGV.Columns.Contains("ID") Then DGV.Columns("ID").Visible = False
    End Sub

    Private Sub BTNNew_Click(sender As Object, e As EventArgs) Handles BTNNew.Click
        TaxID = 0
        NameTxt.Text = ""
        TaxRateTxt.Text = "0"
        NameTxt.Focus()
    End Sub

    Private Sub DGV_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellClick
        If e.RowIndex < 0 Then Exit Sub
        ' Loading a row makes the next Save an update of that account instead of an insert.
        TaxID = CInt(Val(DGV.Rows(e.RowIndex).Cells("ID").Value))
        NameTxt.Text = Convert.ToString(DGV.Rows(e.RowIndex).Cells("Name").Value)
        TaxRateTxt.Text = Convert.ToString(DGV.Rows(e.RowIndex).Cells("TaxRate").Value)
    End Sub

    Private Sub BTNSave_Click(sender As Object, e As EventArgs) Handles BTNSave.Click
        ' The name is trimmed and upper-cased before the duplicate check, so " vat " and "VAT"
        ' count as the same name.
        Dim TaxName As String = NameTxt.Text.Trim.ToUpper
        If TaxName = "" Then MsgBox("Enter Tax Name") : NameTxt.Focus() : Exit Sub
        If Not IsNumeric(TaxRateTxt.Text) Then MsgBox("Enter Tax Rate") : TaxRateTxt.Focus() : Exit Sub
        ' The check covers every Master_Account row, not only tax accounts. It skips the row being
        ' edited through ID<>TaxID.
        If Val(Sql_Scalar("Select Count(*) From Master_Account Where Name=@P0 And ID<>@P1", TaxName, TaxID)) > 0 Then
            MsgBox("Already Exist,Change Name", MsgBoxStyle.Exclamation) : Exit Sub
        End If
        Dim Done As Boolean
        If TaxID = 0 Then
            ' The tax name is written into Name, Child, ShortName and FullName. The account sits
            ' under DUTIES & TAXES with AccountType 50 and Status 1.
            Done = Sql_Execute(SqlOnError.Show, "Insert Into Master_Account(Root,Name,Child,Parent,IsGroup,ShortName,FullName,AccountType,TaxRate,Status) Values('DUTIES & TAXES',@P0,@P0,'DUTIES & TAXES',0,@P0,@P0,50,@P1,1)", TaxName, CDec(TaxRateTxt.Text))
        Else
            ' Keeping AccountType=50 in the Where clause means only a tax account can be changed
            ' here.
            Done = Sql_Execute(SqlOnError.Show, "Update Master_Account Set Name=@P0,Child=@P0,ShortName=@P0,FullName=@P0,TaxRate=@P1 Where ID=@P2 And AccountType=50", TaxName, CDec(TaxRateTxt.Text), TaxID)
        End If
        If Done Then
            MsgBox("Stored")
            LoadList()
            BTNNew_Click(sender, e)
        End If
    End Sub

    Private Sub BTNDELETE_Click(sender As Object, e As EventArgs) Handles BTNDELETE.Click
        If TaxID = 0 Then Exit Sub
        ' Product and batch uses are added together. For example, 2 products and 1 batch give 3,
        ' which blocks the delete.
        If Val(Sql_Scalar("Select (Select Count(*) From Master_Product Where Tax=@P0)+(Select Count(*) From Master_BatchList Where PTax=@P0)", TaxID)) > 0 Then
            MsgBox("This Tax Is In Use! Can't Delete It", MsgBoxStyle.Exclamation) : Exit Sub
        End If
        If MsgBox("Confirm To Delete " & NameTxt.Text & "?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            If Sql_Execute(SqlOnError.Show, "Delete From Master_Account Where ID=@P0 And AccountType=50", TaxID) Then
                LoadList()
                BTNNew_Click(sender, e)
            End If
        End If
    End Sub

    Private Sub BTNClose_Click(sender As Object, e As EventArgs) Handles BTNClose.Click
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
