''' <summary>
''' Lists the groups of the account type in Tag (Master_Group rows whose Value is that type, and the groups its accounts already use). The chosen name is handed back in AccessibleName with DialogResult OK;
''' New adds a GROUP row to Master_Group through the frmAccount dialog.
''' </summary>
Public Class frmGeneralGroup
    ''' <summary>
    ''' Written into the Category column of each group added through New; If(Root, "") stores an
    ''' empty string when Root was set to Nothing.
    ''' </summary>
    Public Root As String = ""
    ''' <summary>
    ''' Full sorted list of group names for the current Tag; ShowNames filters this list for the
    ''' grid without querying again.
    ''' </summary>
    Private Names As New List(Of String)

    ''' <summary>
    ''' Val reads the leading number of Tag, so a Tag of "12" gives 12 and a missing or non-numeric
    ''' Tag gives 0.
    ''' </summary>
    Private Function GroupValue() As Integer
        Return CInt(Val(Tag))
    End Function

    Private Sub frmGeneralGroup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        BTNNew.Enabled = True
        LoadNames()
        TSearch.Focus()
    End Sub

    Private Sub LoadNames()
        Names.Clear()
        Dim V As Integer = GroupValue()
        ' Group rows of this value plus the parents already used by ordinary accounts of the same
        ' type, so a parent typed onto an account appears even without its own Master_Group row.
        For Each R As DataRow In Sql_Table("Select Name From Master_Group Where Value=@P0 And IsNull(Name,'')<>'' " &
                                          " Union Select Parent From Master_Account Where AccountType=@P0 And IsNull(IsGroup,0)=0 And IsNull(Parent,'')<>'' ", V).Rows
            ' The Contains check keeps each name in the list only once.
            If Not Names.Contains(R(0).ToString) Then Names.Add(R(0).ToString)
        Next
        Names.Sort()
        ShowNames()
    End Sub

    Private Sub ShowNames()
        DGV.Rows.Clear()
        ' Case-insensitive substring filter: typing "bank" keeps "CASH AT BANK", and an empty box
        ' shows every name.
        Dim F As String = TSearch.Text.Trim.ToLower
        For Each N As String In Names
            If F = "" OrElse N.ToLower.Contains(F) Then DGV.Rows.Add(N)
        Next
        ' The top match is made current so OK or Enter picks it without touching the grid.
        If DGV.Rows.Count > 0 Then DGV.CurrentCell = DGV.Rows(0).Cells(GName.Name)
    End Sub

    Private Sub TSearch_EditValueChanged(sender As Object, e As EventArgs) Handles TSearch.EditValueChanged
        ShowNames()
    End Sub

    Private Sub TSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles TSearch.KeyDown
        ' Up and Down in the search box move the grid selection, stopping at the first and last
        ' rows; Handled keeps the caret where it is.
        If DGV.Rows.Count = 0 OrElse DGV.CurrentRow Is Nothing Then Exit Sub
        If e.KeyCode = Keys.Down AndAlso DGV.CurrentRow.Index < DGV.Rows.Count - 1 Then
            DGV.CurrentCell = DGV.Rows(DGV.CurrentRow.Index + 1).Cells(GName.Name) : e.Handled = True
        ElseIf e.KeyCode = Keys.Up AndAlso DGV.CurrentRow.Index > 0 Then
            DGV.CurrentCell = DGV.Rows(DGV.CurrentRow.Index - 1).Cells(GName.Name) : e.Handled = True
        End If
    End Sub

    Private Sub Choose()
        If DGV.CurrentRow Is Nothing Then Exit Sub
        ' Setting DialogResult on the modal form closes it, and the caller then reads
        ' AccessibleName.
        AccessibleName = DGV.CurrentRow.Cells(GName.Name).Value.ToString
        DialogResult = DialogResult.OK
    End Sub

    Private Sub BTNOk_Click(sender As Object, e As EventArgs) Handles BTNOk.Click
        Choose()
    End Sub

    Private Sub DGV_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellDoubleClick
        If e.RowIndex >= 0 Then Choose()
    End Sub

    Private Sub DGV_KeyDown(sender As Object, e As KeyEventArgs) Handles DGV.KeyDown
        ' Enter is marked handled so the grid does not step to the next row before the current
        ' name is read.
        If e.KeyCode = Keys.Enter Then e.Handled = True : Choose()
    End Sub

    Private Sub frmGeneralGroup_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then DialogResult = DialogResult.Cancel
    End Sub

    Private Sub BTNNew_Click(sender As Object, e As EventArgs) Handles BTNNew.Click
        Using F As New frmAccount
            F.Text = "New GROUP"
            F.Tag = GroupValue()
            F.Nametxt.Text = TSearch.Text.Trim
            ' A blank name or a cancelled dialog adds nothing.
            If F.ShowDialog = DialogResult.OK AndAlso F.Nametxt.Text.Trim <> "" Then
                ' The name is stored upper-cased, and only if no row with this name and value
                ' exists, so entering an existing name just selects it.
                Dim N As String = F.Nametxt.Text.Trim.ToUpper
                If Sql_Decimal("Select Count(*) From Master_Group Where Name=@P0 And Value=@P1", N, GroupValue()) = 0 Then
                    Sql_Execute("Insert Into Master_Group(Name,Category,Type,Value,Status) Values(@P0,@P1,@P2,@P3,1)", N, If(Root, ""), "GROUP", GroupValue())
                End If
                ' The search box is cleared first so the filter cannot hide the new name, which is
                ' then made the current row.
                TSearch.Text = ""
                LoadNames()
                For Each R As DataGridViewRow In DGV.Rows
                    If R.Cells(GName.Name).Value.ToString = N Then DGV.CurrentCell = R.Cells(GName.Name)
                Next
            End If
        End Using
    End Sub
End Class
