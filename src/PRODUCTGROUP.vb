''' <summary>
''' Group master: the group rows (IsGroup 1) of Master_Product under Root (PRODUCT unless the
''' caller sets another root such as KOTPRODUCT or ROOM CHARGES). On OK, AccessibleName holds the
''' group chosen or saved. A group that holds products or groups cannot be deleted.
''' </summary>
Public Class PRODUCTGROUP

    ''' <summary>
    ''' Root scopes every query here: the list, the parent choices, new rows, the rename cascade and
    ''' the delete check. Load puts PRODUCT back when the caller left it empty.
    ''' </summary>
    Public Root As String = "PRODUCT"
    ''' <summary>
    ''' 0 means a new group. A grid click sets it to the clicked row's ID, so Save updates that row
    ''' and Delete has a row to remove.
    ''' </summary>
    Private GroupID As Integer = 0

    Private Sub PRODUCTGROUP_Load(sender As Object, e As EventArgs) Handles Me.Load
        If String.IsNullOrEmpty(Root) Then Root = "PRODUCT"
        LoadList()
        BTNNew_Click(sender, e)
    End Sub

    Sub LoadList()
        ' Only groups of this Root are listed. A null Parent shows as empty text, which Save turns
        ' into Root.
        Dim DT As DataTable = Sql_Table("Select ID,Name,IsNull(Parent,'') As Parent From Master_Product Where IsGroup=1 And Root=@P0 Order By Name", Root)
        DGV.DataSource = DT
        If DGV.Columns.Contains("ID") Then DGV.Columns("ID").Visible = False
        ParentTxt.Properties.Items.Clear()
        ' Root comes first among the parent choices, so a group can sit at the top level. Every
        ' listed group follows, including the one being edited.
        ParentTxt.Properties.Items.Add(Root)
        For Each R As DataRow In DT.Rows
            ParentTxt.Properties.Items.Add(R("Name").ToString)
        Next
    End Sub

    Private Sub BTNNew_Click(sender As Object, e As EventArgs) Handles BTNNew.Click
        GroupID = 0
        NameTxt.Text = ""
        ParentTxt.Text = Root
        NameTxt.Focus()
    End Sub

    Private Sub DGV_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellClick
        If e.RowIndex < 0 Then Exit Sub
        ' Val reads an empty ID as 0, which makes Save insert rather than update.
        GroupID = CInt(Val(DGV.Rows(e.RowIndex).Cells("ID").Value))
        NameTxt.Text = Convert.ToString(DGV.Rows(e.RowIndex).Cells("Name").Value)
        ParentTxt.Text = Convert.ToString(DGV.Rows(e.RowIndex).Cells("Parent").Value)
    End Sub

    Private Sub DGV_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        ' A double click loads the row and then selects it, closing the form with OK.
        DGV_CellClick(sender, e)
        BTNSelect_Click(sender, e)
    End Sub

    Private Sub BTNSave_Click(sender As Object, e As EventArgs) Handles BTNSave.Click
        ' Names are stored trimmed and upper-cased, so " tea" and "TEA" count as the same group.
        Dim GroupName As String = NameTxt.Text.Trim.ToUpper
        Dim Parent As String = ParentTxt.Text.Trim.ToUpper
        If GroupName = "" Then MsgBox("Enter Group Name") : NameTxt.Focus() : Exit Sub
        If Parent = "" Then Parent = Root
        If GroupName = Parent Then MsgBox("Name,Group Not Allowed To Equal!", MsgBoxStyle.Exclamation) : Exit Sub
        ' The duplicate check covers every row of Master_Product, not only groups or this Root.
        ' ID<>@P1 lets an edited group keep its own name; with GroupID 0, every row of that name
        ' counts.
        If Val(Sql_Scalar("Select Count(*) From Master_Product Where Name=@P0 And ID<>@P1", GroupName, GroupID)) > 0 Then
            MsgBox("Already Exist,Change Name", MsgBoxStyle.Exclamation) : Exit Sub
        End If
        Dim Done As Boolean
        If GroupID = 0 Then
            ' @P0 fills both Name and Child, so a new group names itself as its Child. SubGroup
            ' and MainGroup stay empty.
            Done = Sql_Execute(SqlOnError.Show, "Insert Into Master_Product(Name,Root,Parent,Child,SubGroup,MainGroup,IsGroup) Values(@P0,@P1,@P2,@P0,'','',1)", GroupName, Root, Parent)
        Else
            ' The old name is read before the update because children point to their parent by
            ' name, not by ID.
            Dim OldName As String = Convert.ToString(Sql_Scalar("Select Name From Master_Product Where ID=@P0", GroupID))
            Done = Sql_Execute(SqlOnError.Show, "Update Master_Product Set Name=@P0,Child=@P0,Parent=@P1 Where ID=@P2 And IsGroup=1", GroupName, Parent, GroupID)
            If Done AndAlso OldName <> GroupName Then
                ' After a rename, every row of this Root under the old name is moved to the new
                ' one; renaming TEA to TEAS repoints all products and groups whose Parent was TEA.
                Sql_Execute(SqlOnError.Show, "Update Master_Product Set Parent=@P0 Where Parent=@P1 And Root=@P2", GroupName, OldName, Root)
            End If
        End If
        If Done Then
            ' AccessibleName carries the saved name back to the caller and makes BTNClose answer
            ' OK.
            Me.AccessibleName = GroupName
            MsgBox("Stored")
            LoadList()
            BTNNew_Click(sender, e)
        End If
    End Sub

    Private Sub BTNDELETE_Click(sender As Object, e As EventArgs) Handles BTNDELETE.Click
        If GroupID = 0 Then Exit Sub
        ' The in-use check matches Parent against the name in the box, trimmed but not
        ' upper-cased, within this Root.
        If Val(Sql_Scalar("Select Count(*) From Master_Product Where Parent=@P0 And Root=@P1", NameTxt.Text.Trim, Root)) > 0 Then
            MsgBox("This Group Is In Use! Can't Delete It", MsgBoxStyle.Exclamation) : Exit Sub
        End If
        If MsgBox("Confirm To Delete " & NameTxt.Text & "?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            If Sql_Execute(SqlOnError.Show, "Delete From Master_Product Where ID=@P0 And IsGroup=1", GroupID) Then
                LoadList()
                BTNNew_Click(sender, e)
            End If
        End If
    End Sub

    Private Sub BTNSelect_Click(sender As Object, e As EventArgs) Handles BTNSelect.Click
        If NameTxt.Text.Trim = "" Then Exit Sub
        ' The chosen name is upper-cased like stored names. It is taken from the box, so it need
        ' not be a listed group.
        Me.AccessibleName = NameTxt.Text.Trim.ToUpper
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub BTNClose_Click(sender As Object, e As EventArgs) Handles BTNClose.Click
        ' The form answers OK if any name was saved or selected while it was open, even when it is
        ' closed with this button.
        If String.IsNullOrEmpty(Me.AccessibleName) Then Me.DialogResult = DialogResult.Cancel Else Me.DialogResult = DialogResult.OK
    End Sub

End Class
