' Views and stores per-user-type settings held in General_Settings, where each row is keyed by
' DESCRIPTION and carries four text values. Choosing a user type runs LoadUsertype, which reads
' the rows whose Value4 equals that type and fills the matching editors. Each save button builds a
' key from its own name and the type, then passes it to UserSave. UserSave refreshes the four
' MAINFORM option collections, then inserts or updates the row, writing the type into Value4 so
' the next load finds it. The form also lists users from Master_user, shows an option per selected
' user and offers an F5 unit search.
Partial Public Class Agency_GENERALOPTION
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Doubles each single quote so the value fits inside a quoted SQL literal, e.g. O'Neil becomes
    ''' O''Neil; Nothing becomes an empty string.
    ''' </summary>
    Private Function SqlValue(value As String) As String
        Return If(value, "").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Counts rows with this DESCRIPTION: zero inserts a new row, otherwise every row with that
    ''' DESCRIPTION is updated. Unlike UserSave, it leaves the MAINFORM collections alone and shows
    ''' no message.
    ''' </summary>
    Public Sub EXTRAFIELD_SAVE(FIELDNAME As String, Optional VALUES1 As String = "", Optional VALUES2 As String = "", Optional VALUES3 As String = "", Optional VALUES4 As String = "")
        Dim res As Boolean = False
        If General_Class.SingleInteger("Select Count(*) From General_Settings WHERE DESCRIPTION='" & SqlValue(FIELDNAME) & "'", False) = 0 Then
            res = General_Class.Cmd_Execute("Insert Into General_Settings (Value1,Value2,Value3,Value4,DESCRIPTION)Values('" & SqlValue(VALUES1) & "','" & SqlValue(VALUES2) & "','" & SqlValue(VALUES3) & "','" & SqlValue(VALUES4) & "','" & SqlValue(FIELDNAME) & "')")
        Else
            res = General_Class.Cmd_Execute("UPDATE General_Settings SET Value1='" & SqlValue(VALUES1) & "',Value2='" & SqlValue(VALUES2) & "',Value3='" & SqlValue(VALUES3) & "',Value4='" & SqlValue(VALUES4) & "' WHERE DESCRIPTION='" & SqlValue(FIELDNAME) & "'")
        End If
    End Sub
    ''' <summary>
    ''' Only F5 does anything. On OK, both the chosen entry's Tag and its text are copied, so the
    ''' box carries both; Cancel leaves it unchanged.
    ''' </summary>
    Private Sub TXT_DEFAULT_UNIT_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TXT_DEFAULT_UNIT.KeyDown
        Dim NAM As String = sender.Name
        Select Case NAM
            Case "TXT_DEFAULT_UNIT"
                Select Case e.KeyCode
                    Case Keys.F5
                        Dim search As New SEARCHDIALOG()
                        search.Tag = "UNIT"
                        If search.ShowDialog = Windows.Forms.DialogResult.OK Then
                            TXT_DEFAULT_UNIT.Tag = search.SEARCHTXT.Tag
                            TXT_DEFAULT_UNIT.Text = search.SEARCHTXT.Text
                        End If
                End Select
        End Select
    End Sub
    Private Sub CHK_User1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CHK_User1.SelectedIndexChanged
        ' The selected name is turned into its Master_user ID, which then builds the option key,
        ' e.g. ID 3 gives "Usercashsearch3".
        CHK_User1.Tag = General_Class.SingleInteger("Select ID from Master_User where Name='" & SqlValue(CHK_User1.Text) & "'", False)
        CHK_Option.Text = MAINFORM.GENERAL_OPTIONS_1.Item("Usercashsearch" & CHK_User1.Tag.ToString)
    End Sub
    ''' <summary>
    ''' Clearing first keeps repeated calls from adding each name twice; items are added in the
    ''' order the query returns them.
    ''' </summary>
    Sub Dataload()
        Dim dt As New DataTable
        dt = General_Class.Get_Datatable("Select Name from Master_user")
        CHK_User1.Items.Clear()
        For row = 0 To dt.Rows.Count - 1
            CHK_User1.Items.Add(dt.Rows(row)(0))
        Next
    End Sub
    Private Sub CMB_USERTYPE_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CMB_USERTYPE.SelectedIndexChanged
        ' Load errors are swallowed here and in LoadUsertype, so a failed read leaves the editors
        ' showing their previous values.
        Try
            LoadUsertype()

        Catch ex As Exception

        End Try
    End Sub
    Sub LoadUsertype()
        Try
            ' Filters on Value4 because UserSave stores the user type there. ISNULL turns missing
            ' values into empty strings, so the String assignments below never receive DBNull.
            Dim dtValues As DataTable = General_Class.Get_Datatable("SELECT Description,ISNULL(Value1,'') AS Value1 ,Isnull(Value2,''),Isnull(Value3,''),Isnull(Value4,'') From General_Settings where Isnull(Value4,'') ='" & SqlValue(CMB_USERTYPE.Text) & "'")
            For i = 0 To dtValues.Rows.Count - 1
                Dim DESC As String = dtValues.Rows(i)(0)
                Dim VALUE1 As String = dtValues.Rows(i)(1)
                Dim VALUE2 As String = dtValues.Rows(i)(2)
                Dim VALUE3 As String = dtValues.Rows(i)(3)
                Dim VALUE4 As String = dtValues.Rows(i)(4)
                ' Each DESCRIPTION ends with the type, e.g. type Cashier matches
                ' "DASHBOARD_HIDE_Cashier". Rows matching none of the four prefixes are ignored,
                ' and editors with no row keep whatever they showed before.
                If DESC = "Accounts_Entry_Options_" & CMB_USERTYPE.Text Then
                    CMB_Accounts_Entry_Options.Text = VALUE1
                ElseIf DESC = "SALES_DISABLE_OPTIONS_" & CMB_USERTYPE.Text Then
                    TXT_SALES_DISABLE_OPTIONS_1.Text = VALUE1
                    TXT_SALES_DISABLE_OPTIONS_2.Text = VALUE2
                    TXT_SALES_DISABLE_OPTIONS_3.Text = VALUE3
                ElseIf DESC = "DASHBOARD_HIDE_" & CMB_USERTYPE.Text Then
                    CMB_DASHBOARD_HIDE.Text = VALUE1
                ElseIf DESC = "PRODUCT_OPTION_" & CMB_USERTYPE.Text Then
                    CMB_PRODUCT_OPTION.Text = VALUE1
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub
    Public Sub UserSave(Fieldname As String, Values1 As String, Values2 As String, Values3 As String, Values4 As String)
        Try
            ' Each collection is cleared of this key before Add, so it holds at most one entry per
            ' key and the new value replaces the old one.
            If MAINFORM.GENERAL_OPTIONS_1.Contains(Fieldname) Then
                MAINFORM.GENERAL_OPTIONS_1.Remove(Fieldname)
            End If
            MAINFORM.GENERAL_OPTIONS_1.Add(Fieldname, Values1)
            If MAINFORM.GENERAL_OPTIONS_2.Contains(Fieldname) Then
                MAINFORM.GENERAL_OPTIONS_2.Remove(Fieldname)
            End If
            MAINFORM.GENERAL_OPTIONS_2.Add(Fieldname, Values2)
            If MAINFORM.GENERAL_OPTIONS_3.Contains(Fieldname) Then
                MAINFORM.GENERAL_OPTIONS_3.Remove(Fieldname)
            End If
            MAINFORM.GENERAL_OPTIONS_3.Add(Fieldname, Values3)
            If MAINFORM.GENERAL_OPTIONS_4.Contains(Fieldname) Then
                MAINFORM.GENERAL_OPTIONS_4.Remove(Fieldname)
            End If
            MAINFORM.GENERAL_OPTIONS_4.Add(Fieldname, Values4)
            ' Memory is updated before the database, so if the database call fails, the new
            ' values stay in use for this session and a message says the save failed.
            Dim res As Boolean = False
            ' Same insert-or-update logic as EXTRAFIELD_SAVE: insert when no row has this
            ' DESCRIPTION, otherwise update.
            If General_Class.SingleInteger("Select Count(*) From General_Settings WHERE DESCRIPTION='" & SqlValue(Fieldname) & "'", False) = 0 Then
                res = General_Class.Cmd_Execute("Insert Into General_Settings (Value1,Value2,Value3,Value4,DESCRIPTION)Values('" & SqlValue(Values1) & "','" & SqlValue(Values2) & "','" & SqlValue(Values3) & "','" & SqlValue(Values4) & "','" & SqlValue(Fieldname) & "')")
            Else
                res = General_Class.Cmd_Execute("UPDATE General_Settings SET Value1='" & SqlValue(Values1) & "',Value2='" & SqlValue(Values2) & "',Value3='" & SqlValue(Values3) & "',Value4='" & SqlValue(Values4) & "' WHERE DESCRIPTION='" & SqlValue(Fieldname) & "'")
            End If
            If res Then MsgBox("Stored Successfully") Else MsgBox("Try Again! Failed")
        Catch ex As Exception
            ' Any exception, including one from the database calls, is shown to the user instead
            ' of being thrown.
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub UserButton_Click(sender As System.Object, e As System.EventArgs) Handles BTN_Accounts_Entry_Options.Click, BTN_SALES_DISABLE_OPTIONS.Click, BTN_DASHBOARD_HIDE.Click, BTN_PRODUCT_OPTION.Click
        ' The button name minus "BTN_" decides which editors are read, e.g. BTN_PRODUCT_OPTION
        ' gives "PRODUCT_OPTION". Values that no editor fills stay empty.
        Dim NAM As String = sender.Name.ToString.Replace("BTN_", "")
        Dim Values1 As String = ""
        Dim Values2 As String = ""
        Dim Values3 As String = ""
        Dim Values4 As String = ""
        If NAM = "Accounts_Entry_Options" Then
            Values1 = CMB_Accounts_Entry_Options.Text
        ElseIf NAM = "SALES_DISABLE_OPTIONS" Then
            Values1 = TXT_SALES_DISABLE_OPTIONS_1.Text
            Values2 = TXT_SALES_DISABLE_OPTIONS_2.Text
            Values3 = TXT_SALES_DISABLE_OPTIONS_3.Text
        ElseIf NAM = "DASHBOARD_HIDE" Then
            Values1 = CMB_DASHBOARD_HIDE.Text
        ElseIf NAM = "PRODUCT_OPTION" Then
            Values1 = CMB_PRODUCT_OPTION.Text
        End If
        ' The key gets the type appended, e.g. "PRODUCT_OPTION_Cashier". The type is also sent as
        ' Values4, which LoadUsertype filters on.
        UserSave(NAM & "_" & CMB_USERTYPE.Text, Values1, Values2, Values3, CMB_USERTYPE.Text)
    End Sub
End Class
