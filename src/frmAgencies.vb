''' <summary>
''' Lets the user choose which master account names make up the AUTO_AGENCY_ORDER general setting.
''' On load, only names from Master_Account already present in the setting's current value are
''' listed, each checked. Saving writes the checked items back as a comma-separated list of
''' tilde-wrapped names, then inserts or updates the General_Settings row and copies the value into
''' MAINFORM's options. The search dialog adds further names as checked items.
''' </summary>
Public Class frmAgencies

    Private Sub frmAgencies_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim dt As New DataTable
            ' Wrapping the value in commas lets every entry match with its delimiters on both
            ' sides; for example "~A~,~B~" becomes ",~A~,~B~," so ",~A~," matches but a name that
            ' only contains A does not.
            Dim selected As String = "," & Convert.ToString(MAINFORM.GENERAL_OPTIONS_1("AUTO_AGENCY_ORDER")) & ","
            dt = General_Class.Get_Datatable("Select Name from Master_Account Order by Name")
            CheckedListBox1.Items.Clear()
            Dim i As Integer
            For i = 0 To dt.Rows.Count - 1
                Dim accName As String = Convert.ToString(dt.Rows(i).Item(0))
                ' Accounts not already in the setting are never listed, and both the ~name~ and
                ' 'name' forms count as selected.
                If selected.Contains(",~" & accName & "~,") OrElse selected.Contains(",'" & accName & "',") Then
                    CheckedListBox1.Items.Add(dt.Rows(i).Item(0), True)
                End If
            Next

        Catch ex As Exception

        End Try

    End Sub

    Public Function saveData() As Boolean

        Try

            Dim dataC As String = ""
            Dim i As Integer = 0
            For i = 0 To CheckedListBox1.CheckedItems.Count - 1
                dataC = dataC & ",~" & CheckedListBox1.CheckedItems(i) & "~"
            Next
            ' This drops the leading comma. For example, checked A and B give "~A~,~B~". With
            ' nothing checked, the stored value is empty.
            If dataC.Length > 0 Then dataC = dataC.Substring(1)


            Dim DESCRIPTION As String = "AUTO_AGENCY_ORDER"
            Dim Value1 As String = dataC
            Dim Value2 As String = ""
            Dim Value3 As String = ""
            Dim Value4 As String = ""
            Dim batchVal As Boolean = False
            ' The row count chooses between insert and update, keyed on the description.
            If General_Class.SingleInteger("Select Count(*) From General_Settings WHERE DESCRIPTION='" & DESCRIPTION & "'", False) = 0 Then

                ' Single quotes in Value1 are doubled so names containing them stay inside the SQL
                ' literal.
                batchVal = General_Class.Cmd_Execute("Insert Into General_Settings (Value1,Value2,Value3,Value4,DESCRIPTION)Values('" & Value1.Replace("'", "''") & "','" & Value2 & "','" & Value3 & "','" & Value4 & "','" & DESCRIPTION & "')")
                MAINFORM.GENERAL_OPTIONS_1("AUTO_AGENCY_ORDER") = Value1
            Else
                batchVal = General_Class.Cmd_Execute("UPDATE General_Settings SET Value1='" & Value1.Replace("'", "''") & "',Value2='" & Value2 & "',Value3='" & Value3 & "',Value4='" & Value4 & "' WHERE DESCRIPTION='" & DESCRIPTION & "'")
                MAINFORM.GENERAL_OPTIONS_1("AUTO_AGENCY_ORDER") = Value1
            End If
            If Not batchVal Then MsgBox("Try Again! Failed")
            Return batchVal
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try

    End Function

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The form closes with OK only on success; on failure saveData has already shown a
        ' message.
        If saveData() = True Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Using frms As New frmSearchdialog

            frms.Tag = "ACCOUNT"

            frms.AccessibleDescription = " and isgroup=0 and accounttype=4 "

            frms.NameDATA = "SUPPLIER"

            frms.DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            If frms.ShowDialog = Windows.Forms.DialogResult.OK Then

                ' A name already in the list is added again as a second entry.
                CheckedListBox1.Items.Add(frms.SEARCHTXT.Text, True)
            End If

        End Using
    End Sub
End Class
