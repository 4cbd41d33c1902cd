' Prepares the batch form for display: it clears the grid, sets the controls by the mode held in
' AccessibleDescription, then calls Toprecords and LOADDATA to fill it.
Imports System.Data.SqlClient
Partial Public Class MASTER_BATCH
    Inherits DevExpress.XtraEditors.XtraForm

    Sub LOADQUERY()
        DGV.Rows.Clear()
        Dim DISCRIPTIONITEM As String = ""
        Dim MAINCATCODE As String = ""
        Dim CATAGORY As String = ""
        QUERY = ""

        ' Tag and AccessibleName are copied into the labels as they stand.
        LID.Text = Me.Tag
        LPRODUCT.Text = Me.AccessibleName
        BTN_CHANGE.Visible = False
        PANEL_SEARCH.Visible = False
        If ExpiryProduct = False Then BExpiryDate.Visible = False
        ' Any mode other than "EDIT" or "SELECT" keeps the hidden defaults set just above.
        If Me.AccessibleDescription = "EDIT" Then
            DGV.SelectionMode = DataGridViewSelectionMode.CellSelect
            BTN_CHANGE.Visible = True
            PANEL_SEARCH.Visible = False
        ElseIf Me.AccessibleDescription = "SELECT" Then
            DGV.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            DGV.AllowUserToAddRows = False
            BTN_CHANGE.Visible = False
            BATCHTXT.Visible = True
            PANEL_SEARCH.Visible = True
            BATCHTXT.Focus()
        End If
        Toprecords()
        LOADDATA()
        ' This runs after loading, so when Panel_Search_V is False it hides the search panel even
        ' in SELECT mode, and any exception from focusing or locking the grid is ignored.
        If Panel_Search_V = False Then
            PANEL_SEARCH.Visible = False
            Try
                BTN_Select.Focus()
                DGV.ReadOnly = True
            Catch ex As Exception

            End Try
        End If
    End Sub

End Class
