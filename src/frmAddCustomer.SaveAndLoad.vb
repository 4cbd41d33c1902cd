' Edits one row of Master_Account as a customer-style account form, loading it by ID and saving it
' back with a SQL INSERT or UPDATE built from the editors. On load, Loaddata fills the price-type
' and parent lists, then Load_VNO calls LoadShortname and copies the stored row into the editors.
' The save handler normalises the phone, checks it for duplicates, turns dates and times into SQL
' literals and writes the row. It then registers the category in Master_Group. The ID and
' AccountType fields, shared by all these methods, decide between a new and an existing record and
' shape the generated code.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports DevExpress.XtraLayout
Imports System.Data
Imports DevExpress.XtraGrid.StyleFormatConditions
Partial Public Class frmAddCustomer
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Escapes text for use inside a single-quoted SQL literal by doubling each quote, so O'Neil
    ''' becomes O''Neil. Nothing is treated as an empty string.
    ''' </summary>
    Private Shared Function SqlText(value As String) As String
        Return If(value, "").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Saves the form: it refreshes the code, then builds the display name, validates the phone,
    ''' and inserts when ID is 0 or updates otherwise.
    ''' </summary>
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' For a new record this recomputes the next short code just before the insert, so the
        ' latest maximum in the table is used.
        LoadShortname()
        ' The caption doubles as the stored Name and Child value; full name ABC with code C42
        ' gives "ABC(C42)".
        Me.Text = Fullnametxt.Text + "(" + Shortnametxt.Text + ")"
        ' Removes spaces, commas, CR, LF and periods, so "98 765.43" is stored and compared as
        ' "9876543".
        Phone1txt.Text = Phone1txt.Text.Replace(" ", "").Replace(",", "").Replace(ChrW(13), "").Replace(ChrW(10), "").Replace(".", "")
        ' The duplicate-phone check runs only for AccountType 14 and excludes the record being
        ' edited through id<>ID.
        If AccountType = 14 Then
            Dim Exist As String = General_Class.SingleString("Select Name +'" & "," & "'+Phone1 from master_account where phone1='" & SqlText(Phone1txt.Text) & "' and id<>'" & ID & "'")
            ' A non-empty result holds the first clashing account as "Name,Phone1". Saving stops
            ' before anything is written.
            If Exist <> "" Then
                General_Class.Cus_Msg_Box("Phone Already Exist?", Exist, False, False, "OK")
                Exit Sub
            End If
        End If
        ' Each optional date or time starts as the bare keyword NULL, so an empty editor writes a
        ' SQL NULL rather than a quoted string.
        Dim Birth As String = "NULL"
        Dim Mariage As String = "NULL"
        Dim DOJ As String = "NULL"
        Dim DOR As String = "NULL"
        Dim JON1 As String = "NULL"
        Dim JON2 As String = "NULL"
        Dim JON3 As String = "NULL"
        Dim JON4 As String = "NULL"
        If TBirthdate.Text <> "" Then
            ' A filled date becomes a quoted yyyy-MM-dd literal.
            Birth = "'" & Format(TBirthdate.EditValue, "yyyy-MM-dd") & "'"
        End If
        If TMarriagedate.Text <> "" Then
            Mariage = "'" & Format(TMarriagedate.EditValue, "yyyy-MM-dd") & "'"
        End If
        If joindate.Text <> "" Then
            DOJ = "'" & Format(joindate.DateTime, "yyyy-MM-dd") & "'"
        End If
        If releavedate.Text <> "" Then
            DOR = "'" & Format(releavedate.DateTime, "yyyy-MM-dd") & "'"
        End If
        If job1.Text <> "" Then
            ' Job times keep only HH:mm and are given a fixed date prefix, so the column receives
            ' a full date-time literal in which only the time varies.
            JON1 = "'" & "1989-04-16 " & Format(job1.EditValue, "HH:mm") & "'"
        End If
        If job2.Text <> "" Then
            JON2 = "'" & "1989-04-16 " & Format(job2.EditValue, "HH:mm") & "'"
        End If
        If job3.Text <> "" Then
            JON3 = "'" & "1989-04-16 " & Format(job3.EditValue, "HH:mm") & "'"
        End If
        If job4.Text <> "" Then
            JON4 = "'" & "1989-04-16 " & Format(job4.EditValue, "HH:mm") & "'"
        End If
        ' The toggle is stored as 1 when on and 0 when off.
        Dim FStatus As Integer = 0
        If Status.IsOn = True Then
            FStatus = 1
        Else
            FStatus = 0

        End If
        ' ID 0 marks a record not yet in the table.
        If ID = 0 Then
            ' Root fills both Root and Partytype. The company comes from the main form's
            ' CompanyName.Tag, and numeric fields go through Val, so non-numeric text is stored as
            ' 0.
            If General_Class.Cmd_Execute("Insert Into Master_Account(Root,Name,Child,Parent,ISGroup ,ShortName ,AccountType,Partytype,Fullname,Address1 ,City ,Phone1 ,BankAccountNo,EmailID1 ,RegisterNo ,CreditLimit,Phone2,PanNo,AadharNo,Birthdate,Marriagedate,DateofJoin,Dateofreleave,Jobtime1,Jobtime2,Jobtime3,Jobtime4,Bata,Basicsalary,Address2,Pin,State,Country,Description,PRICETYPE,Commission,ComPerson,Status,Company,DueDays,CATEGORY)" + "Values(" & "'" & SqlText(Root) & "','" & SqlText(Me.Text) & "','" & SqlText(Me.Text) & "','" & SqlText(Parenttxt.Text) & "','0' ,'" & SqlText(Shortnametxt.Text) & "','" & AccountType & "','" & SqlText(Root) & "','" & SqlText(Fullnametxt.Text) & "',N'" & SqlText(Address1Txt.Text) & "' ,N'" & SqlText(CityTxt.Text) & "' ,'" & SqlText(Phone1txt.Text) & "' ,'" & SqlText(Banktxt.Text) & "','" & SqlText(Emailidtxt.Text) & "' ,'" & SqlText(Registnotxt.Text) & "' ,'" & Val(Creditlimittxt.Text) & "','" & SqlText(Phone2txt.Text) & "','" & SqlText(PanNotxt.Text) & "','" & SqlText(AadharNotxt.Text) & "'," & Birth & "," & Mariage & "," & DOJ & "," & DOR & "," & JON1 & "," & JON2 & "," & JON3 & "," & JON4 & ",'" & Val(regularbata.Text) & "','" & Val(basicsalary.Text) & "',N'" & SqlText(Address2Txt.Text) & "','" & SqlText(PINTxt.Text) & "','" & SqlText(StateTxt.Text) & "','" & SqlText(Countrytxt.Text) & "',N'" & SqlText(Description.Text) & "',N'" & SqlText(TPRICETYPE.Text) & "','" & Val(TCommission.Text) & "','" & Val(TComPerson.Tag) & "','" & FStatus & "','" & MAINFORM.CompanyName.Tag & "','" & Val(TDueDays.Text) & "','" & SqlText(TCategory.Text.ToUpper) & "')") Then
                ' The dialog closes with OK only when Cmd_Execute reports success; otherwise the
                ' form stays open.
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        Else
            ' The update leaves Root and Company unchanged and rewrites every other edited column
            ' of the row with this ID.
            If General_Class.Cmd_Execute("Update Master_Account Set Name='" & SqlText(Me.Text) & "',Child='" & SqlText(Me.Text) & "',Parent='" & SqlText(Parenttxt.Text) & "',ISGroup='0' ,ShortName='" & SqlText(Shortnametxt.Text) & "' ,AccountType='" & AccountType & "',Partytype='" & SqlText(Root) & "',Fullname='" & SqlText(Fullnametxt.Text) & "',Description=N'" & SqlText(Description.Text) & "',Address1=N'" & SqlText(Address1Txt.Text) & "' ,City=N'" & SqlText(CityTxt.Text) & "',Address2=N'" & SqlText(Address2Txt.Text) & "',Pin='" & SqlText(PINTxt.Text) & "',State='" & SqlText(StateTxt.Text) & "',Country='" & SqlText(Countrytxt.Text) & "' ,Phone1='" & SqlText(Phone1txt.Text) & "' ,BankAccountNo='" & SqlText(Banktxt.Text) & "',EmailID1='" & SqlText(Emailidtxt.Text) & "' ,RegisterNo='" & SqlText(Registnotxt.Text) & "' ,CreditLimit='" & Val(Creditlimittxt.Text) & "',Phone2='" & SqlText(Phone2txt.Text) & "',PanNo='" & SqlText(PanNotxt.Text) & "',AadharNo='" & SqlText(AadharNotxt.Text) & "',Birthdate=" & Birth & ",Marriagedate=" & Mariage & ",DateofJoin=" & DOJ & ",Dateofreleave=" & DOR & ",Jobtime1=" & JON1 & ",Jobtime2=" & JON2 & ",Jobtime3=" & JON3 & ",Jobtime4=" & JON4 & ",Bata='" & Val(regularbata.Text) & "',Basicsalary='" & Val(basicsalary.Text) & "',PRICETYPE='" & SqlText(TPRICETYPE.Text) & "',Commission='" & Val(TCommission.Text) & "',ComPerson='" & Val(TComPerson.Tag) & "',Status='" & FStatus & "',DueDays='" & Val(TDueDays.Text) & "',CATEGORY='" & SqlText(TCategory.Text.ToUpper) & "'   Where ID='" & ID & "'") Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        End If
        ' This runs after the insert or update whatever its outcome. It adds the category under
        ' Value 500 when no group of that name exists yet.
        If General_Class.SingleInteger("SELECT COUNT(*) FROM Master_Group WHERE NAME='" & SqlText(TCategory.Text.ToUpper) & "' AND VALUE=500", False) = 0 Then
            General_Class.Cmd_Execute("INSERT INTO Master_Group(Name,Category,Type,Value) VALUES(N'" & SqlText(TCategory.Text) & "',N'" & SqlText(Root) & "',N'" & "CATEGORY" & "','500')")
        End If
    End Sub
    ''' <summary>
    ''' For a new record, this generates the code from a prefix and the highest existing number. It
    ''' also sets the state from the current company, shows the Salary page only for AccountType 6,
    ''' and focuses Account. For every record it then appends the Value 500 group names to the
    ''' category list.
    ''' </summary>
    Sub LoadShortname()
        If ID = 0 Then
            Dim Str As String = ""
            ' AccountType 3 gets prefix C and 4 gets S. Other types get no prefix, so the Like
            ' pattern matches every code of that type.
            If AccountType = 3 Then
                Str = "C"
            ElseIf AccountType = 4 Then
                Str = "S"
            End If
            ' + binds tighter than &, so the number is incremented before the prefix is joined. A
            ' maximum of 41 with prefix C gives C42, and when no match exists the result is 1.
            Shortnametxt.Text = Str & General_Class.SingleInteger("Select Max(dbo.Removechar(shortname)) from  Master_Account Where Accounttype='" & AccountType & "' And Shortname Like '" & Str & "%'", False) + 1
            StateTxt.Text = General_Class.SingleString("Select State from Master_Company Where ID='" & MAINFORM.CompanyName.Tag & "'")
            If AccountType = 6 Then
                Salary.PageVisible = True
            Else
                Salary.PageVisible = False
            End If
            Account.Select()
        End If

        Dim dt As New DataTable
        dt = General_Class.Get_Datatable("select name from Master_Group where value=500")
        For i As Integer = 0 To dt.Rows.Count - 1
            TCategory.Properties.Items.Add(dt.Rows(i).Item(0))
        Next

    End Sub
    ''' <summary>
    ''' Despite its name, this button deletes the current account after a Yes/No confirmation and
    ''' closes with OK only if the delete succeeds.
    ''' </summary>
    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        If MsgBox("Confirm to delete ? " & Me.Text, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            If General_Class.Cmd_Execute("Delete from Master_Account  Where ID='" & ID & "'") Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Fills the price-type and parent pickers and sets the default credit limit. Any exception is
    ''' swallowed, so the form still opens with whatever was filled before the failure.
    ''' </summary>
    Sub Loaddata()
        Try
            Dim dtable As DataTable
            dtable = General_Class.Get_Datatable("Select Secondname from Master_Pricename order by id")
            ' The price list is cleared and refilled only when Master_Pricename has rows, in id
            ' order.
            If dtable.Rows.Count <> 0 Then
                TPRICETYPE.Properties.Items.Clear()
                For i As Integer = 0 To dtable.Rows.Count - 1
                    TPRICETYPE.Properties.Items.Add(dtable.Rows(i).Item(0))
                Next
            End If
            Parenttxt.Properties.Items.Clear()
            Dim dtbl As DataTable
            ' Parent choices are the groups whose Value equals AccountType as it stands before
            ' Load_VNO reads the stored row.
            dtbl = General_Class.Get_Datatable("Select Name from Master_Group Where Value='" & AccountType & "' ")
            For i As Integer = 0 To dtbl.Rows.Count - 1
                Parenttxt.Properties.Items.Add(dtbl.Rows(i).Item(0))
            Next
            Parenttxt.SelectedIndex = 0
            Try
                ' The credit limit defaults to the DEFAULT_CREDIT_DAYS option through Val, giving
                ' 0 for missing or non-numeric text; its own Try keeps a failure here local.
                Creditlimittxt.Text = Val(MAINFORM.GENERAL_OPTIONS_1("DEFAULT_CREDIT_DAYS"))
            Catch ex As Exception

            End Try

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Loads the stored row for ID into the editors after LoadShortname has run. When ID is 0 the
    ''' query returns no row, so only the defaults stay.
    ''' </summary>
    Sub Load_VNO()
        LoadShortname()
        Try
            Dim DTBL As DataTable
            ' IsNull supplies defaults for most columns: empty text, 0 for amounts and days,
            ' STANDARD for price type and 1 for Status. ComName is looked up from the account
            ' whose Id matches ComPerson.
            DTBL = General_Class.Get_Datatable("Select ID,Root,Name,ShortName as Code,Parent,AccountType,City,Creditlimit,Fullname,Address1,IsNull(Address2,'') as Address2 ,City,IsNull(State,'') as State,IsNull(Country,'') as Country,IsNull(Pin,'') as Pin ,IsNull(Phone1,'') as Phone1 ,IsNull(BankAccountNo,'') as Bank,IsNull(EmailID1,'') as EmailID , IsNull(RegisterNo,'') as RegisterNo ,IsNull(Phone2,'') as Phone2,Birthdate,Marriagedate,isnull(panno,'') as panno,isnull(aadharno,'') as aadharno ,DateofJoin,Dateofreleave,Jobtime1,Jobtime2,Jobtime3,Jobtime4,IsNull(Bata,0) as Bata,IsNull(Basicsalary,0) as BasicSalary,isnull(Description,'') as Description,IsNull(pricetype,'STANDARD') as Pricetype,IsNull(Commission,0) as Commission,IsNull(M.ComPerson,0) as ComPerson,iSnULL((Select Name from Master_Account Where M.ComPerson=Id),'') as ComName,IsNull(Status,1) as Status,IsNull(DueDays,0) as DueDays,isnull(CATEGORY,'') as CATEGORY  from Master_Account m Where ID='" & Val(ID) & "' ")
            If DTBL.Rows.Count <> 0 Then
                Me.Text = DTBL.Rows(0)("Name")
                Parenttxt.Text = Convert.ToString(DTBL.Rows(0)("Parent"))
                Shortnametxt.Text = Convert.ToString(DTBL.Rows(0)("Code"))
                Description.Text = DTBL.Rows(0)("Description")
                Phone1txt.Text = DTBL.Rows(0)("Phone1")
                CityTxt.Text = Convert.ToString(DTBL.Rows(0)("City"))
                Creditlimittxt.Text = Convert.ToString(DTBL.Rows(0)("Creditlimit"))
                ' AccountType and Root are replaced by the stored values, and the later save
                ' writes them back.
                AccountType = DTBL.Rows(0)("AccountType")
                Root = DTBL.Rows(0)("Root")
                Fullnametxt.Text = Convert.ToString(DTBL.Rows(0)("Fullname"))
                Address1Txt.Text = Convert.ToString(DTBL.Rows(0)("Address1"))
                Address2Txt.Text = DTBL.Rows(0)("Address2")
                StateTxt.Text = DTBL.Rows(0)("State")
                Countrytxt.Text = DTBL.Rows(0)("Country")
                PINTxt.Text = DTBL.Rows(0)("PIN")
                Banktxt.Text = DTBL.Rows(0)("Bank")
                Emailidtxt.Text = DTBL.Rows(0)("EmailID")
                Registnotxt.Text = DTBL.Rows(0)("RegisterNo")
                Phone2txt.Text = DTBL.Rows(0)("Phone2")
                PanNotxt.Text = DTBL.Rows(0)("PanNo")
                AadharNotxt.Text = DTBL.Rows(0)("AadharNo")
                ' Date and time editors are set only for non-null values, so a null column leaves
                ' the editor empty and saves back as NULL.
                If IsDBNull(DTBL.Rows(0)("Birthdate")) = False Then
                    TBirthdate.EditValue = DTBL.Rows(0)("Birthdate")
                End If
                If IsDBNull(DTBL.Rows(0)("Marriagedate")) = False Then
                    TMarriagedate.EditValue = DTBL.Rows(0)("Marriagedate")
                End If
                If IsDBNull(DTBL.Rows(0)("Dateofjoin")) = False Then
                    joindate.EditValue = DTBL.Rows(0)("Dateofjoin")
                    joindate.Text = Format(CDate(DTBL.Rows(0)("Dateofjoin")), "dd/MM/yyyy")
                    ' The join date's Tag keeps a yyyy/MM/dd copy beside the dd/MM/yyyy text.
                    joindate.Tag = Format(CDate(DTBL.Rows(0)("Dateofjoin")), "yyyy/MM/dd")
                    joindate.DateTime = Format(CDate(DTBL.Rows(0)("Dateofjoin")), "yyyy/MM/dd")
                End If
                If IsDBNull(DTBL.Rows(0)("Dateofreleave")) = False Then
                    releavedate.EditValue = DTBL.Rows(0)("Dateofreleave")
                    releavedate.Text = Format(CDate(DTBL.Rows(0)("Dateofreleave")), "dd/MM/yyyy")
                    releavedate.Tag = Format(CDate(DTBL.Rows(0)("Dateofreleave")), "yyyy/MM/dd")
                    releavedate.DateTime = Format(CDate(DTBL.Rows(0)("Dateofreleave")), "yyyy/MM/dd")
                End If
                If IsDBNull(DTBL.Rows(0)("Jobtime1")) = False Then
                    job1.EditValue = DTBL.Rows(0)("Jobtime1")
                End If
                If IsDBNull(DTBL.Rows(0)("Jobtime2")) = False Then
                    job2.EditValue = DTBL.Rows(0)("Jobtime2")
                End If
                If IsDBNull(DTBL.Rows(0)("Jobtime3")) = False Then
                    job3.EditValue = DTBL.Rows(0)("Jobtime3")
                End If
                If IsDBNull(DTBL.Rows(0)("Jobtime4")) = False Then
                    job4.EditValue = DTBL.Rows(0)("Jobtime4")
                End If
                regularbata.Text = DTBL.Rows(0)("Bata")
                basicsalary.Text = DTBL.Rows(0)("basicSalary")
                TPRICETYPE.Text = DTBL.Rows(0)("PRICETYPE")
                TCommission.Text = DTBL.Rows(0)("Commission")
                ' The commission person's ID goes in Tag and the name in Text; the save reads the
                ' ID from Tag.
                TComPerson.Tag = DTBL.Rows(0)("ComPerson")
                TComPerson.Text = DTBL.Rows(0)("ComName")
                TDueDays.Text = DTBL.Rows(0)("DueDays")
                TCategory.Text = DTBL.Rows(0)("CATEGORY")
                ' A null Status was already turned into 1 by the query, so such records open with
                ' the toggle on.
                If DTBL.Rows(0)("Status") = True Then
                    Status.IsOn = True
                Else
                    Status.IsOn = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Ctrl+S runs the same save path as the OK button.
    ''' </summary>
    Private Sub frmAddCustomer_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If My.Computer.Keyboard.CtrlKeyDown Then
            If e.KeyCode = Keys.S Then
                OK_Button_Click(sender, e)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The order matters: Loaddata builds the pickers before Load_VNO sets their text from the
    ''' stored row. The first tab is then selected, and the Root value is shown as the account type
    ''' label.
    ''' </summary>
    Private Sub frmAddRoom_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AccountType = AccountType
        Loaddata()
        Load_VNO()
        TabPane1.SelectedPageIndex = 0
        LAcctype.Text = Root
    End Sub
End Class
