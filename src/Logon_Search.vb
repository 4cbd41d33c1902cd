Imports System.Data.SqlClient

''' <summary>
''' Picks a user (Tag "Username") or a company (Tag "Companyname") by name, as the purchase and
''' stock screens do to enter a bill under another user or company. Typing filters the list; on OK
''' SEARCHTXT holds the chosen name and SEARCHTXT.Tag its ID.
''' </summary>
Public Class Logon_Search

    ' Set while the chosen name is written back, so that does not filter the list again.
    Private Picking As Boolean = False

    Private Function ListQuery() As String
        Select Case Convert.ToString(Me.Tag)
            Case "Username"
                Return "Select ID,Name from Master_User Where Name Like @Value Order By Name"
            Case "Companyname"
                Return "Select ID,Name from Master_Company Where Name Like @Value Order By Name"
        End Select
        Return ""
    End Function

    Private Sub Logon_Search_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Select Case Convert.ToString(Me.Tag)
            Case "Username"
                Me.Text = "User"
            Case "Companyname"
                Me.Text = "Company"
        End Select
        SEARCHTXT.Tag = 0
        LoadList()
    End Sub

    Private Sub Logon_Search_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        SEARCHTXT.Focus()
    End Sub

    Private Sub LoadList()
        Dim Qry As String = ListQuery()
        If Qry = "" Then Exit Sub
        Dim Dt As New DataTable
        Try
            Using Con As New SqlConnection(My.Settings.ConnectionString)
                Using DA As New SqlDataAdapter(Qry, Con)
                    DA.SelectCommand.Parameters.Add("@Value", SqlDbType.NVarChar, 210).Value = "%" & SEARCHTXT.Text.Trim & "%"
                    DA.Fill(Dt)
                End Using
            End Using
        Catch ex As Exception
            General_Class.Error_Update(ex.Message & vbCrLf & Qry)
        End Try
        LIST.DisplayMember = "Name"
        LIST.ValueMember = "ID"
        LIST.DataSource = Dt
        If LIST.Items.Count > 0 Then LIST.SelectedIndex = 0
    End Sub

    Private Sub SEARCHTXT_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SEARCHTXT.EditValueChanged
        If Picking Then Exit Sub
        LoadList()
    End Sub

    Private Sub SEARCHTXT_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles SEARCHTXT.KeyDown
        If e.KeyCode = Keys.Down And LIST.SelectedIndex < LIST.Items.Count - 1 Then
            LIST.SelectedIndex += 1
            e.Handled = True
        ElseIf e.KeyCode = Keys.Up And LIST.SelectedIndex > 0 Then
            LIST.SelectedIndex -= 1
            e.Handled = True
        ElseIf e.KeyCode = Keys.Enter Then
            Accept()
            e.Handled = True
        End If
    End Sub

    Private Sub LIST_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LIST.KeyDown
        If e.KeyCode = Keys.Enter Then
            Accept()
            e.Handled = True
        End If
    End Sub

    Private Sub LIST_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LIST.DoubleClick
        Accept()
    End Sub

    Private Sub BTN_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_OK.Click
        Accept()
    End Sub

    ''' <summary>
    ''' Only a listed name is returned; with nothing listed the dialog stays open.
    ''' </summary>
    Private Sub Accept()
        Dim Row As DataRowView = TryCast(LIST.SelectedItem, DataRowView)
        If Row Is Nothing Then Exit Sub
        Picking = True
        SEARCHTXT.Text = Convert.ToString(Row("Name"))
        SEARCHTXT.Tag = Row("ID")
        Picking = False
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BTN_CANCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_CANCEL.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
