Imports LanvaTec.General_Class
Public Class frmMasterTable

    ''' <summary>
    ''' Rebuilds the grid from rows already sorted by Parent, adding a green header row whenever
    ''' Parent changes and then one row per record. For example, parents A, A, B give five grid
    ''' rows: header A, two A rows, header B and one B row. K tracks the index of the row just
    ''' appended, which holds only because the grid is cleared first.
    ''' </summary>
    Sub GridSettings(ByVal dt As DataTable)
        DGV.Rows.Clear()
        Dim K As Integer = 0
        Dim P As String = ""
        For I As Integer = 0 To dt.Rows.Count - 1
            ' P starts empty, so the first record gets a header unless its Parent is also empty.
            If dt.Rows(I)("Parent") <> P Then
                DGV.Rows.Add()
                DGV.Rows(K).Cells(AName.Name).Value = dt.Rows(I)("Parent")
                ' Header rows get no row Tag, so a click on them yields ID 0 and DGV_MouseClick
                ' ignores it.
                DGV.Rows(K).DefaultCellStyle.BackColor = Color.Green
                DGV.Rows(K).DefaultCellStyle.ForeColor = Color.White
                DGV.Rows(K).Cells(AName.Name).Tag = dt.Rows(I)("Parent")
                P = dt.Rows(I)("Parent")
                K = K + 1
            End If
            DGV.Rows.Add()
            DGV.Rows(K).Tag = Val(dt.Rows(I)("ID"))
            DGV.Rows(K).Cells(AName.Name).Value = dt.Rows(I)("Name")
            DGV.Rows(K).Cells(AName.Name).Tag = dt.Rows(I)("Parent")
            DGV.Rows(K).Cells(Shortname.Name).Value = dt.Rows(I)("Code")
            ' P has already been set to this record's Parent, so the label names the current
            ' group.
            DGV.Rows(K).Cells(EditItem.Name).Value = "Edit " & P

            K = K + 1
        Next
    End Sub

    Private Sub MASTER_PRODUCT_II_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        DGV.DataSource = Nothing
    End Sub

    Private Sub MASTER_PRODUCT_II_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If GridSearch = False Then
            If QUERY <> "" Then
                Qry = QUERY.Replace("#Values#", "")
                GridSettings(Get_Datatable(Qry))
            End If
        End If
    End Sub
    Dim GridSearch As Boolean = False
    Sub loadgrid()

    End Sub
    ''' <summary>
    ''' Sorts TABLE groups first, then ROOM, then others, keeping each Parent contiguous as
    ''' GridSettings needs. Within a group, numeric short names sort by value and others count as 0,
    ''' so "10", "2" and "A" come out as "A", "2", "10".
    ''' </summary>
    Dim QUERY As String = "Select ID,(Case When Parent='TABLE' THEN 1 WHEN Parent='ROOM' THEN 2 ELSE 3 END) AS C_ID,Name,ShortName as Code,Parent,AccountType  from Master_Account m Where Accounttype=17 And Root='TABLE' And IsNull(IsGroup,0)=0  Order By C_ID, Parent, Case when isNumeric(shortname)=1 then convert(decimal(15,2),Shortname) else 0 end, Name"
    Dim Qry As String = ""
    Dim S_txt_count As Integer = 0
    Dim ID As Integer = 0
    Sub EDITPRODUCT(ID As Integer, I As Integer)
        Dim Parent As String = DGV.CurrentRow.Cells(AName.Name).Tag
        If ID = 0 Then
            Using F = New PRODUCTGROUP
                If F.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Parent = F.AccessibleName
                End If
            End Using
        End If
        ' Fills the dialog from row I. On OK it updates the record by ID and reloads the whole
        ' grid from QUERY.
        Using F = New frmAddTables
            F.Nametxt.Text = DGV.Rows(I).Cells(AName.Name).Value
            F.Parenttxt.Text = DGV.Rows(I).Cells(AName.Name).Tag
            F.Shortnametxt.Text = DGV.Rows(I).Cells(Shortname.Name).Value
            If F.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Single quotes are doubled so the typed text stays inside the SQL string
                ' literals.
                Dim TryST As Boolean = Cmd_Execute("Update Master_Account Set Name='" & F.Nametxt.Text.Replace("'", "''") & "',Child='" & F.Nametxt.Text.Replace("'", "''") & "',Parent='" & F.Parenttxt.Text.Replace("'", "''") & "',ISGroup='0' ,ShortName='" & F.Shortnametxt.Text.Replace("'", "''") & "' ,AccountType='17',Partytype='TABLE' Where ID='" & ID & "'")
                If TryST = True Then
                    Qry = QUERY
                    GridSettings(Get_Datatable(Qry))
                End If
            End If
        End Using
    End Sub
    Private Sub DGV_MouseClick(sender As Object, e As MouseEventArgs) Handles DGV.MouseClick
        ' CurrentCell is Nothing when no cell is selected.
        If DGV.CurrentCell Is Nothing Then Exit Sub
        If DGV.Columns(DGV.CurrentCell.ColumnIndex).Name = EditItem.Name Then
            ' Val turns a missing row Tag into 0, which skips header rows.
            ID = Val(DGV.CurrentRow.Tag)
            If ID <> 0 Then
                EDITPRODUCT(ID, DGV.CurrentCell.RowIndex)
            End If
        End If
    End Sub

    Private Sub DGV_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs) Handles DGV.RowsAdded
    End Sub
    Private Sub BTN_Newproduct_Click(sender As Object, e As EventArgs) Handles BTN_Newproduct.Click
        Using F = New frmAddTables
            If F.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Root 'TABLE', AccountType 17 and IsGroup 0 match the QUERY filter, so the new
                ' record shows up on the reload.
                Dim TryST As Boolean = Cmd_Execute("Insert Into Master_Account(Root,Name,Child,Parent,ISGroup ,ShortName ,AccountType,Partytype)Values('TABLE','" & F.Nametxt.Text.Replace("'", "''") & "','" & F.Nametxt.Text.Replace("'", "''") & "','" & F.Parenttxt.Text.Replace("'", "''") & "','0' ,'" & F.Shortnametxt.Text.Replace("'", "''") & "','17','TABLE')")
                If TryST = True Then
                    GridSettings(Get_Datatable(QUERY))
                End If
            End If
        End Using
    End Sub
End Class
