''' <summary>
''' Nosil (pump nozzle) master, opened from the product list for a fuel product: the nozzles
''' that dispense the product named in NosilTypetxt, each with its opening meter reading.
''' </summary>
Public Class MASTER_NOSIL

    Private NosilID As Integer = 0

    Private Sub MASTER_NOSIL_Load(sender As Object, e As EventArgs) Handles Me.Load
        NosilTypetxt.Properties.ReadOnly = NosilTypetxt.Text <> ""
        LoadList()
        BTNNew_Click(sender, e)
    End Sub

    Private Function ProductID() As Integer
        Return CInt(Val(Stock_Scalar("Select ID From Master_Product Where Name=@Name And IsGroup=0", "@Name", NosilTypetxt.Text)))
    End Function

    Sub LoadList()
        DGV.DataSource = Stock_Table("Select ID,Name,NosilType As Product,IsNull(OpeningReading,0) As OpeningReading From Master_Nosil Where NosilType=@Type Or @Type='' Order By Name", "@Type", NosilTypetxt.Text)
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
        NosilTypetxt.Text = Convert.ToString(DGV.Rows(e.RowIndex).Cells("Product").Value)
        ReadingTxt.Text = Convert.ToString(DGV.Rows(e.RowIndex).Cells("OpeningReading").Value)
    End Sub

    Private Sub BTNSave_Click(sender As Object, e As EventArgs) Handles BTNSave.Click
        Dim NosilName As String = NameTxt.Text.Trim.ToUpper
        If NosilName = "" Then MsgBox("Enter Nosil") : NameTxt.Focus() : Exit Sub
        If ProductID() = 0 Then MsgBox("Select Product") : Exit Sub
        If Val(Stock_Scalar("Select Count(*) From Master_Nosil Where Name=@Name And ID<>@ID", "@Name", NosilName, "@ID", NosilID)) > 0 Then
            MsgBox("Already Exist,Change Name", MsgBoxStyle.Exclamation) : Exit Sub
        End If
        Dim Done As Boolean
        If NosilID = 0 Then
            Done = Stock_Execute("Insert Into Master_Nosil(Name,NosilType,Product,OpeningReading) Values(@Name,@Type,@Product,@Reading)", "@Name", NosilName, "@Type", NosilTypetxt.Text, "@Product", ProductID(), "@Reading", CDec(Val(ReadingTxt.Text)))
        Else
            Done = Stock_Execute("Update Master_Nosil Set Name=@Name,NosilType=@Type,Product=@Product,OpeningReading=@Reading Where ID=@ID", "@Name", NosilName, "@Type", NosilTypetxt.Text, "@Product", ProductID(), "@Reading", CDec(Val(ReadingTxt.Text)), "@ID", NosilID)
        End If
        If Done Then
            MsgBox("Stored")
            LoadList()
            BTNNew_Click(sender, e)
        End If
    End Sub

    Private Sub BTNDELETE_Click(sender As Object, e As EventArgs) Handles BTNDELETE.Click
        If NosilID = 0 Then Exit Sub
        If MsgBox("Confirm To Delete " & NameTxt.Text & "?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            If Stock_Execute("Delete From Master_Nosil Where ID=@ID", "@ID", NosilID) Then
                LoadList()
                BTNNew_Click(sender, e)
            End If
        End If
    End Sub

    Private Sub BTNClose_Click(sender As Object, e As EventArgs) Handles BTNClose.Click
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
