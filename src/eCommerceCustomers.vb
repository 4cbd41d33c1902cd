Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports DevExpress.XtraGrid
Imports DevExpress.XtraPrinting
Imports CarlosAg.ExcelXmlWriter

Public Class eCommerceCustomers
    Dim E_Invoice_List_Show As String = ""
    Dim This_Is_Performa_Table As Integer = 0
    Dim TableName As String = ""
    Dim Dt As New DataTable
    Dim A_Dt As New DataTable
    Dim T_Name As String = ""

    Private Sub UploadCustomers_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadData()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from the database each time it runs, so the other handlers call it after
    ''' every change. The counter label is reset first and then raised by one for each row added.
    ''' </summary>
    Public Sub LoadData()
        ' If anything fails, the exception is caught and ignored, so the grid keeps whatever rows
        ' were added before the failure.
        Try
            LCount.Text = 0
            Dim W_Query As String
            REPORTGRID.Rows.Clear()
            W_Query = ""
            ' Lists accounts of type 3 or 4 that are not groups and have the ECA flag set. The
            ' aliases equal the grid column names, because the loop reads each data column by the
            ' matching grid column's Name. The constant 'Del' fills the remove column.
            W_Query = " select  ID,Root as UType,Parent as  UGroupname,Name as UAccount,City as UCity,'Del' as UECA,Phone1 as UPhone,IsNull(Password,'') as UPassword from Master_Account Where Accounttype in (3,4) and IsGroup=0 and IsNull(ECA,0)=1 Order By Name"
            Dt = Get_Datatable(W_Query)
            Dim B_Amount As Integer = 0
            Dim Bc As Integer = 0
            For J = 0 To Dt.Rows.Count - 1
                REPORTGRID.Rows.Add()
                ' The row Tag keeps the account ID, which the remove and password handlers use in
                ' their Where clauses.
                REPORTGRID.Rows(Bc).Tag = Dt.Rows(J)("ID")
                REPORTGRID.Rows(Bc).Cells(Me.UType.Name).Value = Dt.Rows(J)(UType.Name)
                REPORTGRID.Rows(Bc).Cells(UCity.Name).Value = Dt.Rows(J)(UCity.Name)
                REPORTGRID.Rows(Bc).Cells(UAccount.Name).Value = Dt.Rows(J)(UAccount.Name)
                REPORTGRID.Rows(Bc).HeaderCell.Value = (J + 1).ToString
                REPORTGRID.Rows(Bc).Cells(UGroupname.Name).Value = Dt.Rows(J)(UGroupname.Name)
                REPORTGRID.Rows(Bc).Cells(UEca.Name).Value = Dt.Rows(J)(UEca.Name)
                REPORTGRID.Rows(Bc).Cells(UPhone.Name).Value = Dt.Rows(J)(UPhone.Name)
                REPORTGRID.Rows(Bc).Cells(UPassword.Name).Value = Dt.Rows(J)(UPassword.Name)
                REPORTGRID.Rows(Bc).Cells(Edit.Name).Value = "Edit"
                ' Bc always equals J, because exactly one grid row is added for each record.
                Bc += 1
                ''calculate The Total Show Records
                LCount.Text = Val(LCount.Text) + 1
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub REPORTGRID_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles REPORTGRID.CellClick
        ' Clicks on the row header report column index -1 and are ignored.
        If e.ColumnIndex < 0 Then Exit Sub
        If REPORTGRID.Columns(e.ColumnIndex).Name = "Edit" Then
            ' Opens the account by its name, passing the user ID held in the main form's Username
            ' Tag, then reloads the grid to show any edits.
            Goto_Info("EditAccount", REPORTGRID.CurrentRow.Cells(UAccount.Name).Value, CInt(Val(MAINFORM.Username.Tag)), 0)
            LoadData()
        ElseIf REPORTGRID.Columns(e.ColumnIndex).Name = "UEca" Then
            If Cus_Msg_Box("Remove?", "Confirm to Remove?", False, "", "YESNO") = "YES" Then
                ' Clearing ECA drops the account out of LoadData's filter, so the reload removes
                ' the row.
                Cmd_Execute("Update Master_Account Set ECA=0 Where ID='" & Val(REPORTGRID.CurrentRow.Tag) & "'")
                LoadData()
            End If
        End If
    End Sub

    Private Sub BTNRefresh_Click(sender As Object, e As EventArgs) Handles BTNRefresh.Click
        LoadData()
    End Sub

    Private Sub BTN_Add_Customers_Click(sender As Object, e As EventArgs) Handles BTN_Add_Customers.Click
        Dim F_Name As New frmSearchdialog
        F_Name.Tag = "ACCOUNT"
        ' Passes an extra Where fragment to the search dialog, so it offers only the account types
        ' this list shows.
        F_Name.AccessibleDescription = " and Accounttype in (3,4) And Isgroup=0"
        If F_Name.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' Marks the chosen account and gives it a new password. Single quotes are doubled to
            ' keep the SQL literal intact.
            Cmd_Execute("Update Master_Account Set ECA=1,Password='" & Replace(NewStartingPassword(), "'", "''") & "' Where ID='" & Val(F_Name.SEARCHTXT.Tag) & "'")
            LoadData()
        End If
    End Sub

    ''' <summary>
    ''' Returns a 10-character password drawn with a cryptographic random generator from a 32-letter
    ''' alphabet. Because 256 is a multiple of 32, each letter is equally likely. For example, a
    ''' byte of 200 gives 200 Mod 32 = 8, which is "J".
    ''' </summary>
    Private Shared Function NewStartingPassword() As String
        Const Chars As String = "ABCDEFGHJKLMNPQRSTUVWXYZ23456789"
        Dim Bytes(9) As Byte
        Using Rng As New System.Security.Cryptography.RNGCryptoServiceProvider()
            Rng.GetBytes(Bytes)
        End Using
        Dim Sb As New System.Text.StringBuilder(Bytes.Length)
        For Each B As Byte In Bytes
            Sb.Append(Chars(B Mod Chars.Length))
        Next
        Return Sb.ToString()
    End Function

    Private Sub REPORTGRID_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles REPORTGRID.CellEndEdit
        If REPORTGRID.Columns(e.ColumnIndex).Name = UPassword.Name Then
            ' Saves the password as soon as the edit ends. Appending "" turns an empty cell
            ' (Nothing) into an empty string.
            Cmd_Execute("Update Master_Account Set Password='" & Replace(REPORTGRID.CurrentRow.Cells(UPassword.Name).Value & "", "'", "''") & "' Where ID='" & Val(REPORTGRID.CurrentRow.Tag) & "'")
        End If
    End Sub

End Class
