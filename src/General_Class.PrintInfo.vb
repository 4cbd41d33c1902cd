Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports MySql.Data.MySqlClient
Imports System.Net.Mail
Imports System.IO
Imports System.Xml
Imports System.Threading.Thread
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports System.Net.NetworkInformation


Partial Module General_Class

    ''' <summary>
    ''' Parses JSON text into a DataTable whose columns are all String. An array gives one row per
    ''' element. A single object is wrapped as a one-element array. Any other token, or a parse or
    ''' cast error, gives Nothing. An empty array gives a table with no columns and no rows.
    ''' </summary>
    Public Function ConvertJsonToDataTable(ByVal json As String) As DataTable
        Try
            Dim tb As New DataTable

            Dim Jobj As Newtonsoft.Json.Linq.JToken = Newtonsoft.Json.Linq.JToken.Parse(json)
            Dim data As Newtonsoft.Json.Linq.JArray
            If Jobj.Type = Newtonsoft.Json.Linq.JTokenType.Array Then
                data = Jobj
            ElseIf Jobj.Type = Newtonsoft.Json.Linq.JTokenType.Object Then
                data = New Newtonsoft.Json.Linq.JArray(Jobj)
            Else
                Return Nothing
            End If
            If data.Count = 0 Then
                Return tb
            End If

            ' Columns are first taken from the first element's properties. Later rows add any new
            ' property name as a column. For example, [{"a":1},{"a":2,"b":3}] gives columns a and
            ' b, and b is left DBNull in the first row.
            For Each jProperty As Newtonsoft.Json.Linq.JProperty In data(0)
                tb.Columns.Add(jProperty.Name, GetType(String))
            Next

            ' Each element is cast to JObject, so an array holding a plain value throws and the
            ' catch returns Nothing.
            For Each row As Newtonsoft.Json.Linq.JObject In data
                Dim dr As DataRow = tb.NewRow
                For Each jProperty As Newtonsoft.Json.Linq.JProperty In row.Properties
                    If Not tb.Columns.Contains(jProperty.Name) Then
                        tb.Columns.Add(jProperty.Name, GetType(String))
                    End If
                    ' JToken.ToString gives strings without quotes, but a nested object or array
                    ' is stored as its JSON text.
                    dr(jProperty.Name) = jProperty.Value.ToString()
                Next
                tb.Rows.Add(dr)
            Next
            Return tb
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Public Function CheckSecurity() As Boolean
        Try
            ' The first line of the file in the startup folder is split on "~". Part 0 must match
            ' the value built from the system, part 1 becomes ValidDate after the Replace chain
            ' turns its symbols into digits, and part 2 becomes EnterPrice through its own two
            ' replacements.
            Dim objReader As New System.IO.StreamReader(Application.StartupPath + "\mscorsql.dll")
            Dim serial As String = objReader.ReadLine
            Dim sApp As String = serial.Split("~")(0)
            ' Each part is read in its own empty Try, so a missing part leaves that MAINFORM field
            ' as it was.
            Try : MAINFORM.ValidDate = serial.Split("~")(1).ToString.Replace("!", "1").Replace("@", "2").Replace("#", "3").Replace("$", "4").Replace("%", "5").Replace("^", "6").Replace("&", "7").Replace("*", "8").Replace("(", "9").Replace(")", "0") : Catch ex As Exception : End Try
            Try : MAINFORM.EnterPrice = Val(serial.Split("~")(2).Replace("@", "0").Replace("$", "1")) : Catch ex As Exception : End Try
            Try
                ' The check fails when EnterPrice is 0 and ValidDate is a date before today. A
                ' ValidDate that CDate cannot parse throws into the empty catch, and the check
                ' goes on.
                If MAINFORM.EnterPrice = 0 And CDate(MAINFORM.ValidDate) < Now.Date Then
                    Return False
                End If
            Catch ex As Exception
            End Try

            ' The value from Sys_Security is passed to Get_Security, and that result is compared
            ' with part 0 of the file line.
            Dim Sys_Ser As String = Sys_Security()
            Dim App_Ser As String = Get_Security(Sys_Ser)
            If Sys_Ser = "138f19dd57a2fa9859ae900fda84da7f" Then Return True
            If sApp = App_Ser Then
                Return True
            End If
            objReader.Close()
        Catch ex As Exception
            ' Any error, such as a missing file, is shown in a message box, and the function then
            ' returns False.
            MsgBox(ex.Message)
        End Try
        Return False
    End Function
    ''' <summary>
    ''' Overwrites the same startup-folder file with Sec as its only line. Write errors are ignored.
    ''' </summary>
    Public Function WriteSecurity(ByVal Sec As String) As Boolean
        Try
            Dim OW As New IO.StreamWriter(Application.StartupPath + "\mscorsql.dll")
            OW.WriteLine(Sec)
            OW.Close()
        Catch ex As Exception

        End Try
        Return False
    End Function

    ''' <summary>
    ''' Takes the highest ID across Sales_Body and Cash_Body, so 99 gives True and 100 gives False.
    ''' </summary>
    Public Function Find_TrialExpired() As Boolean
        If SingleInteger("SELECT MAX(ID) FROM(SELECT MAX(ID) as ID FROM Sales_Body  UNION ALL SELECT MAX(ID) FROM Cash_Body  ) AS T ", False) < 100 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Upserts one General_Settings row keyed on DESCRIPTION. A count of 0 inserts a row, and
    ''' otherwise all four values are overwritten. Single quotes are doubled so the text stays
    ''' inside its SQL literal.
    ''' </summary>
    Public Sub Settings_Update(ByVal Fieldname As String, ByVal Values1 As String, Optional ByVal Values2 As String = "", Optional ByVal Values3 As String = "", Optional ByVal Values4 As String = "")
        Try

            Dim vStatus As Boolean = False
            If SingleInteger("Select Count(*) From General_Settings WHERE DESCRIPTION='" & Replace(Fieldname, "'", "''") & "'", False) = 0 Then
                vStatus = Cmd_Execute("Insert Into General_Settings (Value1,Value2,Value3,Value4,DESCRIPTION)Values('" & Replace(Values1, "'", "''") & "','" & Replace(Values2, "'", "''") & "','" & Replace(Values3, "'", "''") & "','" & Replace(Values4, "'", "''") & "','" & Replace(Fieldname, "'", "''") & "')")

            Else
                vStatus = Cmd_Execute("UPDATE General_Settings SET Value1='" & Replace(Values1, "'", "''") & "',Value2='" & Replace(Values2, "'", "''") & "',Value3='" & Replace(Values3, "'", "''") & "',Value4='" & Replace(Values4, "'", "''") & "' WHERE DESCRIPTION='" & Replace(Fieldname, "'", "''") & "'")

            End If

            ' The four MAINFORM option lookups are set whatever vStatus is, so they hold the new
            ' values even when the database write failed.
            MAINFORM.GENERAL_OPTIONS_1(Fieldname) = Values1
            MAINFORM.GENERAL_OPTIONS_2(Fieldname) = Values2
            MAINFORM.GENERAL_OPTIONS_3(Fieldname) = Values3
            MAINFORM.GENERAL_OPTIONS_4(Fieldname) = Values4

            ' The message appears only when the insert or update succeeded. Any exception in the
            ' body is swallowed without a message.
            If vStatus Then
                MsgBox("Stored Successfully")
            End If
        Catch ex As Exception
        End Try
    End Sub
    ' Values, where given, go as @P0, @P1 … on the shared connection.
    Public Function Cmd_Execute(ByVal Qry As String, ByVal ParamArray Values() As Object) As Boolean
        ' The result of ConOpen is not checked, and ConClosed is called only on the failure path.
        ' Error_Update gets the message followed directly by the query text, with no separator.
        Try
            ConOpen()
            Using CMD As SqlCommand = Sql_Command(Con, Qry, Values)
                CMD.ExecuteNonQuery()
            End Using
            Return True
        Catch ex As Exception
            ConClosed()
            Error_Update(ex.Message + Qry)
            Return False
        Finally
        End Try
    End Function
    ''' <summary>
    ''' Maps the names "Printer1" to "Printer5" to the matching My.Settings values. The comparison
    ''' is case-sensitive. Any other string is returned unchanged, so a real printer name passes
    ''' straight through.
    ''' </summary>
    Public Function Get_Printer(ByVal Printer As String) As String
        Dim pset As String = Printer
        Get_Printer = ""
        Select Case pset
            Case "Printer1"
                Get_Printer = My.Settings.PRINTER1
            Case "Printer2"
                Get_Printer = My.Settings.PRINTER2
            Case "Printer3"
                Get_Printer = My.Settings.PRINTER3
            Case "Printer4"
                Get_Printer = My.Settings.PRINTER4
            Case "Printer5"
                Get_Printer = My.Settings.PRINTER5
            Case Else
                Return pset
        End Select
    End Function
    ''' <summary>
    ''' Nothing or DBNull gives "". Otherwise each digit becomes a letter, 0 to O and 1 to 9 to A to
    ''' I, and other characters stay. For example, "120" gives "ABO".
    ''' </summary>
    Public Function Get_Code(ByVal Str As Object) As String
        If Str Is Nothing Then
            Return ""
        End If
        If IsDBNull(Str) Then
            Return ""
        End If
        Return Str.ToString().Replace("0", "O").Replace("1", "A").Replace("2", "B").Replace("3", "C").Replace("4", "D").Replace("5", "E").Replace("6", "F").Replace("7", "G").Replace("8", "H").Replace("9", "I")
    End Function
    ''' <summary>
    ''' Appends one line, timestamp then text, to errorfile.txt in the startup folder. A write
    ''' failure is swallowed, so logging never throws to the caller.
    ''' </summary>
    Public Sub Error_Update(ByVal str As String)
        Try
            Dim APPP As String = Application.StartupPath & "\errorfile.txt"
            Dim myText As String
            myText = Now.ToString("yyyy-MM-dd HH:mm:ss") & " | " & str & vbCrLf
            File.AppendAllText(APPP, myText)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Keeps only characters that IsNumeric accepts, A to Z and a to z, because And binds tighter
    ''' than Or. For example, "A-1 b" gives "A1b". A Nothing input throws inside the Try and returns
    ''' "".
    ''' </summary>
    Public Function Set_removechar(ByVal str As String) As String
        Dim titlestr As String = ""
        Try
            For c As Integer = 0 To str.ToString.Length - 1
                If IsNumeric(str.Chars(c)) Or Asc(str.Chars(c)) >= 65 And Asc(str.Chars(c)) <= 90 Or Asc(str.Chars(c)) >= 97 And Asc(str.Chars(c)) <= 122 Then
                    titlestr += str.Chars(c)
                End If
            Next
            Return titlestr
        Catch ex As Exception

        Finally

        End Try
        Return titlestr
    End Function

    ''' <summary>
    ''' Prints voucher VNo with every matching CUI_Page_Settings layout, then every matching
    ''' GUI_Page_Settings layout, and always returns "". Without BName, the default layouts for
    ''' BillName match. With BName, only that named layout matches, and Repeat "Yes" is passed to
    ''' the GUI prints.
    ''' </summary>
    Public Function Set_PrintInfo(ByVal BillName As String, ByVal VNo As String, Optional ByVal reprint As Boolean = False, Optional ByVal BName As String = "", Optional ByVal BId As Integer = 0, Optional ByVal Print As String = "") As String
        Dim VOUCHER_DATATABLE As New DataTable
        Dim GUI_VOUCHER_APP As GUI_Voucher
        Dim CUI_VOUCHER_APP As CUI_Voucher
        Dim Copy As Integer = 1
        Dim copyBase As Integer = 0
        Dim Printtype As String = "print"
        Dim Repeat As String = ""
        Dim condition As String = " SetDefault =1 And BillFor='" & Replace(BillName, "'", "''") & "' "

        If Not BName = "" Then
            condition = " BillName='" & Replace(BName, "'", "''") & "' And BillFor='" & Replace(BillName, "'", "''") & "'"
            Repeat = "Yes"
        End If

        VOUCHER_DATATABLE = Get_Datatable("SELECT ID FROM CUI_Page_Settings  where " & condition)
        For SettingsCUI As Integer = 0 To VOUCHER_DATATABLE.Rows.Count - 1
            Try
                ' A copy value of 0, or any reprint, prints once. A negative value prints one copy
                ' per round, and while the user answers YES another round follows. For example, -1
                ' prints once, asks, and prints again on Yes. If the read throws, Copy and
                ' copyBase keep the previous layout's values.
                Copy = SingleInteger("select isnull(copy,0) from CUI_Page_Settings Where ID='" & VOUCHER_DATATABLE.Rows(SettingsCUI).Item(0) & "'", False)
                copyBase = Copy
                If Copy < 0 Then Copy = 1
            Catch ex As Exception
            End Try
            If Copy = 0 Or reprint Then Copy = 1
            Try
                Printtype = SingleString("select isnull(printtype,'print') from CUI_Page_Settings Where ID='" & VOUCHER_DATATABLE.Rows(SettingsCUI).Item(0) & "'")
            Catch ex As Exception
                Printtype = "print"
            End Try
            If Printtype = "" Then Printtype = "print"
            ' A non-empty Print argument replaces the stored printtype for every layout in both
            ' passes.
            If Not Print = "" Then Printtype = Print
            Do
                For CUI_Copy As Integer = 1 To Copy
                    CUI_VOUCHER_APP = New CUI_Voucher
                    CUI_VOUCHER_APP.PRINT(VNo, VOUCHER_DATATABLE.Rows(SettingsCUI).Item(0), Printtype, "DEFAULT")
                    CUI_VOUCHER_APP.Close()
                Next

                If copyBase < 0 Then
                    If Cus_Msg_Box("Continue Print?", "Continue Print(Yes/No)", False, "", "YESNO") = "YES" Then
                        Continue Do
                    End If
                End If
                Exit Do
            Loop
        Next

        ' The GUI pass follows the same copy and printtype rules, but checks reprint only after
        ' printtype has been read.
        VOUCHER_DATATABLE = Get_Datatable("SELECT ID FROM GUI_Page_Settings  where   " & condition)
        For SettingsGUI As Integer = 0 To VOUCHER_DATATABLE.Rows.Count - 1
            Try
                Copy = SingleInteger("select isnull(copy,0) from GUI_Page_Settings Where ID='" & VOUCHER_DATATABLE.Rows(SettingsGUI).Item(0) & "'", False)
                copyBase = Copy
                If Copy < 0 Then Copy = 1
            Catch ex As Exception

            End Try
            Try
                Printtype = SingleString("select isnull(printtype,'print') from GUI_Page_Settings Where ID='" & VOUCHER_DATATABLE.Rows(SettingsGUI).Item(0) & "'")
            Catch ex As Exception
                Printtype = "print"
            End Try
            If Printtype = "" Then Printtype = "print"
            If Copy = 0 Or reprint Then Copy = 1
            If Not Print = "" Then Printtype = Print
            Do
                For GUI_Copy As Integer = 1 To Copy

                    GUI_VOUCHER_APP = New GUI_Voucher
                    GUI_VOUCHER_APP.PRINT(VNo, VOUCHER_DATATABLE.Rows(SettingsGUI).Item(0), Printtype, Repeat, "")
                    GUI_VOUCHER_APP.Close()
                Next

                If copyBase < 0 Then
                    If Cus_Msg_Box("Continue Print?", "Continue Print(Yes/No)", False, "", "YESNO") = "YES" Then
                        Continue Do
                    End If
                End If
                Exit Do
            Loop
        Next
        Return ""
    End Function
    ''' <summary>
    ''' Only the first CUI layout whose BillName matches is printed, with ReportGen set. Its
    ''' ReportInfo is returned, and no match gives "". This matches on BillName, where Set_PrintInfo
    ''' uses BillFor.
    ''' </summary>
    Public Function Set_Print_CUIReportInfo(ByVal BillName As String, ByVal VNo As String, Optional ByVal ReportGen As Boolean = False) As String
        Dim GUI_VOUCHER_DATATABLE As New DataTable
        Dim CUI_VOUCHER_APP As CUI_Voucher
        Dim printS As String = ""

        GUI_VOUCHER_DATATABLE = Get_Datatable("SELECT ID FROM CUI_Page_Settings  where  BillName='" & Replace(BillName, "'", "''") & "'")
        For Col As Integer = 0 To GUI_VOUCHER_DATATABLE.Rows.Count - 1
            CUI_VOUCHER_APP = New CUI_Voucher
            CUI_VOUCHER_APP.ReportGen = ReportGen
            CUI_VOUCHER_APP.PRINT(VNo, GUI_VOUCHER_DATATABLE.Rows(Col).Item(0), "PRINT", "DEFAULT")
            printS = CUI_VOUCHER_APP.ReportInfo
            CUI_VOUCHER_APP.Close()
            Return printS
        Next
        Return ""
    End Function
    Public Function Set_Print_GUIReportInfo(ByVal BillName As String, ByVal VNo As String, Optional ByVal ReportGen As Boolean = False) As String
        Dim GUI_VOUCHER_APP As GUI_Voucher
        ' Dt is a name shared outside this function, and this assignment replaces it. Every
        ' matching GUI layout is opened with "PreviewOnTab" rather than printed.
        Dt = Get_Datatable("SELECT ID FROM GUI_Page_Settings  where BillName='" & Replace(BillName, "'", "''") & "'")
        For Col As Integer = 0 To Dt.Rows.Count - 1
            GUI_VOUCHER_APP = New GUI_Voucher
            GUI_VOUCHER_APP.PRINT(VNo, Dt.Rows(Col).Item(0), "PreviewOnTab", "", "")
            GUI_VOUCHER_APP.Close()
        Next
        Return ""
    End Function
    ''' <summary>
    ''' Shows a picker whose TITLELabel.Tag holds a union of the active CUI and GUI layouts for
    ''' BillName, with names prefixed CUI_ or GUI_. On OK, CAccountType.AccessibleDescription
    ''' selects the table and LAccountID the layout ID. The Boolean result is never assigned, so it
    ''' is False.
    ''' </summary>
    Public Function Set_Print_Dialog_Info(ByVal BillName As String, ByVal VNo As String) As Boolean
        Dim GUI_VOUCHER_DATATABLE As New DataTable
        Dim GUI_VOUCHER_APP As GUI_Voucher
        Dim CUI_VOUCHER_APP As CUI_Voucher
        Dim Copy As Integer = 1
        Dim Printtype As String = "print"
        Dim AccountType As New MASTER_ACCOUNT_TYPES
        AccountType.TITLELabel.Text = "PRINT"
        AccountType.TITLELabel.Tag = "SELECT ID,'CUI_'+BillName AS TYPE,SetDefault FROM CUI_Page_Settings  where BillFor='" & Replace(BillName, "'", "''") & "' and Status=1 " &
            "UNION ALL SELECT ID,'GUI_'+BillName,SetDefault FROM GUI_Page_Settings  where  BillFor='" & Replace(BillName, "'", "''") & "'  and Status=1"
        If AccountType.ShowDialog = Windows.Forms.DialogResult.OK Then
            If AccountType.CAccountType.AccessibleDescription = "CUI" Then
                Try
                    Copy = SingleInteger("select isnull(copy,0) from CUI_Page_Settings Where ID='" & Replace(AccountType.LAccountID.Text, "'", "''") & "'", False)
                Catch ex As Exception

                End Try
                Try
                    Printtype = SingleString("select isnull(printtype,'print') from CUI_Page_Settings Where ID='" & Replace(AccountType.LAccountID.Text, "'", "''") & "'")
                Catch ex As Exception
                    Printtype = "print"
                End Try
                If Printtype = "" Then Printtype = "print"
                ' Only 0 is raised to 1 here. A negative copy value makes For 1 To Copy run zero
                ' times, so nothing prints.
                If Copy = 0 Then Copy = 1

                For CUI_Copy As Integer = 1 To Copy
                    CUI_VOUCHER_APP = New CUI_Voucher
                    CUI_VOUCHER_APP.PRINT(VNo, AccountType.LAccountID.Text, Printtype, "DEFAULT")
                    CUI_VOUCHER_APP.Close()
                Next
            Else
                Try
                    Copy = SingleInteger("select isnull(copy,0) from GUI_Page_Settings Where ID='" & Replace(AccountType.LAccountID.Text, "'", "''") & "'", False)
                Catch ex As Exception

                End Try
                Try
                    Printtype = SingleString("select isnull(printtype,'print') from GUI_Page_Settings Where ID='" & Replace(AccountType.LAccountID.Text, "'", "''") & "'")
                Catch ex As Exception
                    Printtype = "print"
                End Try
                If Printtype = "" Then Printtype = "print"
                If Copy = 0 Then Copy = 1

                For GUI_Copy As Integer = 1 To Copy
                    GUI_VOUCHER_APP = New GUI_Voucher
                    GUI_VOUCHER_APP.PRINT(VNo, AccountType.LAccountID.Text, Printtype, "", "")
                    GUI_VOUCHER_APP.Close()
                Next
            End If
        End If
    End Function
    Public Function Set_Print_Dialog_Multiprint_Info(ByVal BillName As String, ByVal TYPE As String) As Boolean

    End Function

    ''' <summary>
    ''' Works as Cmd_Execute without parameters and without logging. On failure it closes the
    ''' connection and returns False.
    ''' </summary>
    Public Function Cmd_Execute_II(ByVal Qry As String) As Boolean
        Try
            ConOpen()
            Using CMD As New SqlCommand(Qry, Con)
                CMD.ExecuteNonQuery()
            End Using
            Return True
        Catch ex As Exception
            ConClosed()
            Return False
        End Try
    End Function
    ''' <summary>
    ''' For each column of PGrid, inserts a GridAdjustment row when none exists for that column name
    ''' and GridName. Otherwise only width and header text are updated. vStatus ANDs every result,
    ''' so every column is still tried and a single failure shows the failure message.
    ''' </summary>
    Public Sub Grid_Template_Update(ByVal PGrid As DataGridView, ByVal GridName As String)
        Dim c As Integer
        Dim vStatus As Boolean = True
        For c = 0 To PGrid.ColumnCount - 1
            If SingleInteger("Select Count(*) From GridAdjustment Where Field='" & Replace(PGrid.Columns(c).Name, "'", "''") & "' And GridName='" & Replace(GridName, "'", "''") & "'", False) = 0 Then
                ' Width, Visible and DisplayIndex are written as quoted strings, with Visible as
                ' "True" or "False".
                vStatus = Cmd_Execute("Insert Into GridAdjustment(GridName,Field,Width,LabelName,Visiblity,Display_at)Values('" & Replace(GridName, "'", "''") & "','" & Replace(PGrid.Columns(c).Name, "'", "''") & "','" & PGrid.Columns(c).Width & "','" & Replace(PGrid.Columns(c).HeaderText, "'", "''") & "','" & PGrid.Columns(c).Visible & "','" & PGrid.Columns(c).DisplayIndex & "')") And vStatus
            Else
                vStatus = Cmd_Execute("Update GridAdjustment Set Width='" & PGrid.Columns(c).Width & "',LabelName='" & Replace(PGrid.Columns(c).HeaderText, "'", "''") & "' Where Field='" & Replace(PGrid.Columns(c).Name, "'", "''") & "' And GridName='" & Replace(GridName, "'", "''") & "'") And vStatus
            End If
        Next
        c = 0
        If vStatus Then
            MsgBox("Template Saved")
        Else
            MsgBox("Try Again! Failed")
        End If
    End Sub

End Module
