''' <summary>
''' Name, group (TABLE or ROOM) and code of a restaurant table; frmMasterTable stores them in
''' Master_Account under Root 'TABLE'.
''' </summary>
Public Class frmAddTables

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmAddTables_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Fills the group list with each distinct non-null Parent already stored under Root
        ' 'TABLE', so a new table can join a group that exists.
        For Each R As DataRow In Sql_Table("Select Distinct Parent from Master_Account Where Root='TABLE' And Parent Is Not Null").Rows
            ' The Contains check skips any group the list already holds, so no group shows twice.
            If Not Parenttxt.Properties.Items.Contains(R("Parent").ToString) Then Parenttxt.Properties.Items.Add(R("Parent").ToString)
        Next
        ' With no group chosen, the box starts at TABLE.
        If Parenttxt.Text = "" Then Parenttxt.Text = "TABLE"
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        If Nametxt.Text.Trim = "" Then
            MsgBox("Name Required")
            Nametxt.Focus()
            Exit Sub
        End If
        ' A blank group becomes TABLE on OK, so the caller always reads a non-empty group, and
        ' only the name is required.
        If Parenttxt.Text.Trim = "" Then Parenttxt.Text = "TABLE"
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Field_KeyDown(sender As Object, e As KeyEventArgs) Handles Nametxt.KeyDown, Parenttxt.KeyDown, Shortnametxt.KeyDown
        ' Enter moves focus to the next tab-stop control, wrapping round after the last one.
        If e.KeyCode = Keys.Enter Then Me.SelectNextControl(sender, True, True, True, True)
    End Sub
End Class
