''' <summary>
''' Nosil (pump nozzle) master, opened from the product list for a fuel product: the nozzles
''' that dispense the product named in NosilTypetxt, each with its opening meter reading.
''' </summary>
Public Class MASTER_NOSIL

    ''' <summary>
    ''' Holds 0 for a new nozzle, otherwise the ID of the grid row last clicked. Save and Delete act
    ''' on it.
    ''' </summary>
    Private NosilID As Integer = 0

    Private Sub MASTER_NOSIL_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' When the caller fills in the product before loading, the product box is locked. Then
        ' only that product's nozzles are listed and saved.
        NosilTypetxt.Properties.ReadOnly = NosilTypetxt.Text <> ""
        LoadList()
        BTNNew_Click(sender, e)
    End Sub

    Private Function ProductID() As Integer
        ' Resolves the product name to the ID of a non-group product, giving 0 when none matches.
        ' Save calls it for validation and again for each write.
        Return CInt(Val(Sql_Scalar("Select ID From Master_Product Where Name=@P0 And IsGroup=0", NosilTypetxt.Text)))
    End Function

    Sub LoadList()
        ' The @P0='' branch lists every nozzle when no product name is set.
        DGV.DataSource = Sql_Table("Select ID,Name,NosilType As Product,IsNull(OpeningReading,0) As OpeningReading From Master_Nosil Where NosilType=@P0 Or @P0='' Order By Name", NosilTypetxt.Text)
        If DGV.Columns.Contains("ID") Then DGV.Columns("ID").Visible = False
    End Sub

    Private Sub BTNNew_Click(sender As Object, e As EventArgs) Handles BTNNew.Click
        NosilID = 0
        NameTxt.Text = ""
        ReadingTxt.Text = "0"
        NameTxt.Focus()
    End Sub

    Private Sub DGV_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellClick
        If e.RowIndex < 0 Then Exit Sub
        NosilID = CInt(Val(DGV.Rows(e.RowIndex).Cells("ID").Value))
        NameTxt.Text = Convert.ToString(DGV.Rows(e.RowIndex).Cells("Name").Value)
        ' Also copies the row's product name back into the product box, so a save after a click
        ' keeps that product.
        NosilTypetxt.Text = Convert.ToString(DGV.Rows(e.RowIndex).Cells("Product").Value)
        ReadingTxt.Text = Convert.ToString(DGV.Rows(e.RowIndex).Cells("OpeningReading").Value)
    End Sub

    Private Sub BTNSave_Click(sender As Object, e As EventArgs) Handles BTNSave.Click
        Dim NosilName As String = NameTxt.Text.Trim.ToUpper
        If NosilName = "" Then MsgBox("Enter Nosil") : NameTxt.Focus() : Exit Sub
        ' Checks run in order: name present, product known, then name unique.
        If ProductID() = 0 Then MsgBox("Select Product") : Exit Sub
        ' Uniqueness is checked across all nozzles, not only those of the current product.
        If Val(Sql_Scalar("Select Count(*) From Master_Nosil Where Name=@P0 And ID<>@P1", NosilName, NosilID)) > 0 Then
            MsgBox("Already Exist,Change Name", MsgBoxStyle.Exclamation) : Exit Sub
        End If
        Dim Done As Boolean
        If NosilID = 0 Then
            ' NosilType keeps the product name as text, and Product keeps its ID. The reading goes
            ' through Val, so "1234.5kg" stores 1234.5 and a blank stores 0.
            Done = Sql_Execute(SqlOnError.Show, "Insert Into Master_Nosil(Name,NosilType,Product,OpeningReading) Values(@P0,@P1,@P2,@P3)", NosilName, NosilTypetxt.Text, ProductID(), CDec(Val(ReadingTxt.Text)))
        Else
            Done = Sql_Execute(SqlOnError.Show, "Update Master_Nosil Set Name=@P0,NosilType=@P1,Product=@P2,OpeningReading=@P3 Where ID=@P4", NosilName, NosilTypetxt.Text, ProductID(), CDec(Val(ReadingTxt.Text)), NosilID)
        End If
        If Done Then
            MsgBox("Stored")
            LoadList()
            BTNNew_Click(sender, e)
        End If
    End Sub

    Private Sub BTNDELETE_Click(sender As Object, e As EventArgs) Handles BTNDELETE.Click
        ' Delete asks only for confirmation; no usage check is made here.
        If NosilID = 0 Then Exit Sub
        If MsgBox("Confirm To Delete " & NameTxt.Text & "?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            If Sql_Execute(SqlOnError.Show, "Delete From Master_Nosil Where ID=@P0", NosilID) Then
                LoadList()
                BTNNew_Click(sender, e)
            End If
        End If
    End Sub

    Private Sub BTNClose_Click(sender As Object, e As EventArgs) Handles BTNClose.Click
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
