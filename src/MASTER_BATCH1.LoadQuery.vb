' Prepares the batch form for display: clears the grid, copies the item identifier and name from
' Tag and AccessibleName, sets edit or select mode from AccessibleDescription, then loads the grid
' and makes it read-only when the search panel flag is off.
Partial Public Class MASTER_BATCH1
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub LOADQUERY()
        DGV.Rows.Clear()
        Dim Pr_grp As String = "" : Dim CATEGORY = "" : Dim GROUP1 = "" : QUERY = ""

        LID.Text = Me.Tag
        LProduct.Text = Me.AccessibleName

        BTN_CHANGE.Visible = False
        BATCHTXT.Visible = False
        If ExpiryProduct = False Then BExpiryDate.Visible = False
        ' Any other mode value leaves both the change button and batch box hidden.
        If Me.AccessibleDescription = "EDIT" Then
            DGV.SelectionMode = DataGridViewSelectionMode.CellSelect
            BTN_CHANGE.Visible = True : BATCHTXT.Visible = False
        ElseIf Me.AccessibleDescription = "SELECT" Then
            DGV.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            DGV.AllowUserToAddRows = False
            BTN_CHANGE.Visible = False : BATCHTXT.Visible = True
            BATCHTXT.Visible = True
            BATCHTXT.Focus()
        End If


        LOADDATA()
        If Panel_Search_V = False Then
            BATCHTXT.Visible = False
            Try
                BTN_Select.Focus() : DGV.ReadOnly = True
            Catch ex As Exception
            End Try
        End If

    End Sub

End Class
