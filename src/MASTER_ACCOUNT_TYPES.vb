''' <summary>
''' Pick-one dialog. The caller puts the SQL of the choices in TITLELabel.Tag (columns ID, TYPE and
''' optionally SetDefault, the default choice); on OK LAccountID holds the chosen ID, CAccountType the TYPE and,
''' in AccessibleDescription, the part of TYPE before the first "_" (e.g. CUI or GUI of a print format).
''' </summary>
Public Class MASTER_ACCOUNT_TYPES

    Private Sub MASTER_ACCOUNT_TYPES_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim sql = Convert.ToString(TITLELabel.Tag)
            If sql.Trim = "" Then Exit Sub
            Dim dt = Get_Datatable(sql)
            If dt Is Nothing Then Exit Sub
            DGV.DataSource = dt
            If DGV.Columns.Count > 0 Then DGV.Columns(0).Visible = False
            For Each r As DataGridViewRow In DGV.Rows
                If dt.Columns.Count > 2 AndAlso Val(Convert.ToString(r.Cells(2).Value)) = 1 Then
                    DGV.CurrentCell = r.Cells(1)
                    Exit For
                End If
            Next
        Catch ex As Exception
            Error_Update("Select: " & ex.Message)
        End Try
    End Sub

    ''' <summary>Takes the current row as the choice; False when there is none.</summary>
    Public Function Choose() As Boolean
        If DGV.CurrentRow Is Nothing OrElse DGV.Columns.Count < 2 Then Return False
        LAccountID.Text = Convert.ToString(DGV.CurrentRow.Cells(0).Value)
        Dim t = Convert.ToString(DGV.CurrentRow.Cells(1).Value)
        CAccountType.Text = t
        CAccountType.AccessibleDescription = If(t.Contains("_"), t.Substring(0, t.IndexOf("_"c)), t)
        Return True
    End Function

    Private Sub BTN_OK_Click(sender As Object, e As EventArgs) Handles BTN_OK.Click
        If Choose() Then
            DialogResult = Windows.Forms.DialogResult.OK
            Close()
        End If
    End Sub

    Private Sub DGV_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellDoubleClick
        If e.RowIndex >= 0 Then BTN_OK_Click(sender, e)
    End Sub
End Class
