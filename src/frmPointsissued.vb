''' <summary>
''' Points Customer: every points customer (account type 14) with the points issued (debit),
''' redeemed (credit) and the balance from S_PointsLedger. Typing in the search box filters by name
''' or phone; a double click opens the customer (EDIT_ACCOUNT).
''' </summary>
Public Class frmPointsissued
    Inherits System.Windows.Forms.Form

    Private WithEvents TSearch As New TextBox
    Private WithEvents DGV As New DataGridView
    Private LTotal As New Label
    ''' <summary>
    ''' Data holds the whole loaded list. The grid binds to it, the search box filters its
    ''' DefaultView, and ShowTotals sums that view.
    ''' </summary>
    Private Data As New DataTable

    Public Sub New()
        Text = "Points Customer"
        Size = New Size(900, 550)
        Dim Top As New Panel With {.Dock = DockStyle.Top, .Height = 34}
        Top.Controls.Add(New Label With {.Text = "Search:", .Left = 8, .Top = 9, .Width = 55})
        TSearch.SetBounds(65, 6, 260, 22)
        LTotal.SetBounds(340, 9, 520, 20)
        Top.Controls.Add(TSearch) : Top.Controls.Add(LTotal)
        DGV.Dock = DockStyle.Fill
        DGV.ReadOnly = True
        DGV.AllowUserToAddRows = False
        DGV.AllowUserToDeleteRows = False
        DGV.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        ' The grid is added before the top panel so the panel keeps its 34 pixels at the top and
        ' the Fill-docked grid takes the rest of the form.
        Controls.Add(DGV) : Controls.Add(Top)
    End Sub

    Private Sub frmPointsissued_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadData()
    End Sub

    Sub LoadData()
        ' Each subquery sums one account's S_PointsLedger rows. IsNull around each sum shows 0 for
        ' a customer with no ledger rows. For example, Debit 100 and Credit 30 give Issued 100,
        ' Redeemed 30 and Balance 70. @P0 is bound to 14.
        Data = Sql_Table("Select M.ID,M.Name,IsNull(M.Phone1,'') as Phone," &
            "IsNull((Select Sum(IsNull(Debit,0)) From S_PointsLedger Where AccountID=M.ID),0) as Issued," &
            "IsNull((Select Sum(IsNull(Credit,0)) From S_PointsLedger Where AccountID=M.ID),0) as Redeemed," &
            "IsNull((Select Sum(IsNull(Debit,0)-IsNull(Credit,0)) From S_PointsLedger Where AccountID=M.ID),0) as Balance " &
            "From Master_Account M Where M.AccountType=@P0 And IsNull(M.IsGroup,0)=0 Order By M.Name", 14)
        DGV.DataSource = Data
        ' ID stays in the table so the double click can read it, but it is hidden from the user.
        If DGV.Columns.Contains("ID") Then DGV.Columns("ID").Visible = False
        ShowTotals()
    End Sub

    Private Sub ShowTotals()
        Dim Issued As Decimal = 0, Redeemed As Decimal = 0, Count As Integer = 0
        ' Walking DefaultView rather than the table makes the totals follow the current search
        ' filter.
        For Each R As DataRowView In Data.DefaultView
            Issued += Val(R("Issued") & "") : Redeemed += Val(R("Redeemed") & "") : Count += 1
        Next
        LTotal.Text = "Customers: " & Count & "   Issued: " & Issued & "   Redeemed: " & Redeemed & "   Balance: " & (Issued - Redeemed)
    End Sub

    Private Sub TSearch_TextChanged(sender As Object, e As EventArgs) Handles TSearch.TextChanged
        ' This escapes the text for RowFilter. Quotes are doubled for the string literal, and [, %
        ' and * are bracketed so Like matches them literally; for example, "50%" becomes "50[%]".
        Dim T As String = TSearch.Text.Replace("'", "''").Replace("[", "[[]").Replace("%", "[%]").Replace("*", "[*]")
        ' Empty text clears the filter and shows every customer again.
        Data.DefaultView.RowFilter = If(T = "", "", "Name Like '%" & T & "%' Or Phone Like '%" & T & "%'")
        ShowTotals()
    End Sub

    Private Sub DGV_DoubleClick(sender As Object, e As EventArgs) Handles DGV.DoubleClick
        If DGV.CurrentRow Is Nothing Then Exit Sub
        Dim L As New Label With {.Tag = DGV.CurrentRow.Cells("ID").Value, .Text = DGV.CurrentRow.Cells("Name").Value & ""}
        ' The Label is built only to carry the selected ID in Tag and the name in Text into
        ' EDIT_ACCOUNT.
        EDIT_ACCOUNT(L, Val(L.Tag), "POINTSCUSTOMER", 14, L.Text, "")
        ' Data is reloaded after EDIT_ACCOUNT returns, so the grid and totals are read again from
        ' the database.
        LoadData()
    End Sub
End Class
