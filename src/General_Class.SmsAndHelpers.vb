Imports System.Data.SqlClient
Imports System.Text
Imports System.IO

Partial Module General_Class
    'Purpose:Send Sms
    Public Function Send_sms(form As String, action As String, vno As String) As Integer
        ' Send_sms returns 0 when SMS is switched off in MAINFORM.GENERAL_OPTIONS_1, or when any
        ' row throws outside the inner Try. Otherwise it returns 1, also when no settings row
        ' matches or every row is skipped by its condition.
        Dim da As New DataTable
        If MAINFORM.GENERAL_OPTIONS_1("SMS") = 0 Then
            Return 0
        End If

        ' Rows are picked by Subform, matched to the form argument, and by Action. Quotes in both
        ' are doubled so the values stay inside their SQL literals.
        da = Get_Datatable("Select condition,[Name],[Form],[Subform],[Action],[Message],[Sender],[Receiver],[Status],url From Settings_Smssettings Where Subform=N'" & form.Replace("'", "''") & "' and Action='" & action.Replace("'", "''") & "'")
        For i As Integer = 0 To da.Rows.Count - 1
            Try
                Dim name, qform, subform, qaction, qmessage, con_text, qcondition, smsurl, s, r, retstr As String

                'Purpose:Get Default SMS Name
                name = da.Rows(i)("name")

                'Purpose:Get Default SMS Form
                qform = da.Rows(i)("form")

                'Purpose:Get Default SMS Sub Form
                subform = da.Rows(i)("subform")

                'Purpose:Get Default SMS Action
                qaction = da.Rows(i)("action")

                'Purpose:Get Default SMS Message
                qmessage = da.Rows(i)("message").Replace("আ", "'")

                'Purpose:Get Default SMS Condition
                qcondition = da.Rows(i)("condition").Replace("আ", "'").Replace("#field#", vno)

                ' The condition is query text with #field# replaced by the voucher number. When it
                ' is not empty it runs through SingleInteger, and a result of 0 skips this row, so
                ' nothing is built or logged for it.
                con_text = qcondition
                'Purpose:Condition Check
                If con_text <> "" Then
                    If SingleInteger(con_text, False) = 0 Then
                        Continue For
                    End If
                End If

                'Purpose:Edit Message
                qmessage = get_sms_message(qmessage, vno)

                'Purpose:Get Default URL
                smsurl = da.Rows(i)("url").Replace("আ", "'")

                'Purpose:Replace #message#
                smsurl = smsurl.Replace("#message#", Uri.EscapeDataString(qmessage))

                'Purpose:Get Default Sender Number
                s = SingleString(da.Rows(i)("sender").ToString().Replace("আ", "'").Replace("#field#", vno))

                'Purpose:Get Default Receiver Number
                r = SingleString(da.Rows(i)("receiver").ToString().Replace("আ", "'").Replace("#field#", vno))

                'Purpose:Replace #sender# and #receiver#
                smsurl = smsurl.Replace("#sender#", s)
                ' s and r are not the stored texts but the results of running them as queries with
                ' #field# filled in. They go into the URL as returned, while the message was
                ' passed through Uri.EscapeDataString first.
                smsurl = smsurl.Replace("#receiver#", r)

                'Purpose:Insert in Sms details Table
                retstr = Cmd_Execute("insert into [Settings_Smsdetails]([Name],[Form],[Subform],[Action],[Message],[Sender],[Receiver],[Status])values ('" & name.Replace("'", "''") & "','" & qform.Replace("'", "''") & "','" & subform.Replace("'", "''") & "',N'" & qaction.Replace("'", "''") & "',N'" & smsurl.Replace("'", "''") & "',N'" & s.Replace("'", "''") & "',N'" & r.Replace("'", "''") & "','0')")

                ' The finished URL, not the plain message, was stored in the Message column with
                ' Status '0'. The edit-history procedure then runs inside its own Try, so a
                ' failure there cannot make the method return 0.
                Try
                    Dim form_res As String
                    ' The part before the first underscore is sent, so "SALES_INVOICE" gives
                    ' "SALES". A name without an underscore is sent whole.
                    form_res = form.Split("_")(0)
                    Cmd_Execute("EXECUTE [dbo].[SP_Edited_History] '" & vno.Replace("'", "''") & "','" & form_res.Replace("'", "''") & "'")
                Catch ex As Exception
                End Try
            Catch ex As Exception
                ' An exception in one row ends the loop at once, so later rows are not processed.
                Return 0
            End Try
        Next
        Return 1
    End Function
    'Purpose:Get Sms Message
    Public Function get_sms_message(str As String, vno As String) As String
        ' The message is split on "~" and each piece is run as a query. A nonempty result replaces
        ' the piece, and an empty one keeps the piece as literal text. For "Total: ~Select 5+5~
        ' paid", the middle piece returns "10", which gives "Total: 10 paid". The "~" separators
        ' themselves are dropped.
        str = str.Replace("#field#", vno)
        Dim v3 As String
        Dim s1 = str.Split("~")
        v3 = ""
        For i As Integer = 0 To s1.Length - 1
            Dim v2 As String = SingleString(s1(i))
            If v2 = "" Then
                v3 = v3 & s1(i)
            Else
                v3 = v3 & v2
            End If
        Next
        Return v3
    End Function
    'Purpose:Get Expression
    Public Function Get_Expression(ByVal Str As Object) As Decimal
        ' Nothing gives 0. Otherwise "Select <Str>" is evaluated by the server, so "2*3+1" gives
        ' 7. The result passes through the String V before it is converted to Decimal on return,
        ' and any exception gives 0.
        Dim V As String = 0
        Try
            If Str Is Nothing Then
                Return 0
            End If
            V = SingleDouble("Select " & Str & " ")
        Catch ex As Exception
            V = 0
        End Try
        Return V
    End Function
    'Purpose:Get Timeout DataTable
    Public Function Get_Datatable_Timeout(ByVal Qry As String) As DataTable
        ' A private connection is opened and disposed here instead of the shared Con. The command
        ' timeout is 150 seconds, against 60 in SingleString.
        Dim resultTable As New DataTable
        Try
            Using conn = New SqlConnection(My.Settings.ConnectionString)
                conn.Open()
                Using da = New SqlDataAdapter(Qry, conn)
                    da.SelectCommand.CommandTimeout = 150
                    da.Fill(resultTable)
                End Using
            End Using
            Return resultTable
        Catch ex As SqlException When ex.Message.Contains("Timeout expired")
            ' Timeouts are recognised by their message text. Both failure paths log only the first
            ' 300 characters of the query and return Nothing, so callers must check before reading
            ' rows.
            Error_Update("Timeout expired: " & vbCrLf & Left(Qry, 300))
            Return Nothing
        Catch ex As Exception
            Error_Update("DB Error: " & ex.Message & vbCrLf & Left(Qry, 300))
            Return Nothing
        End Try
    End Function


    ''' <summary>
    ''' The result is month/day/year with no zero padding, so a single-digit day or month stays one
    ''' digit.
    ''' </summary>
    Public Function Get_MMddyyyy(ByVal dd As Integer, ByVal mm As Integer, ByVal yyyy As Integer) As String
        Return mm & "/" & dd & "/" & yyyy
    End Function
    'Purpose:Return Array Of Table 
    Public Function A_List_Column(ByVal TName As String) As Collections.ArrayList
        Dim ColList As New Collections.ArrayList
        Try
            ' Dt is the module's shared table and is overwritten here. Column names are added in
            ' the order the server returns them, and a table with no columns gives an empty list.
            Dt = Get_Datatable("SELECT COLUMN_NAME FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME='" & TName.Replace("'", "''") & "'")
            For I As Integer = 0 To Dt.Rows.Count - 1
                ColList.Add(Dt.Rows(I).Item(0))
            Next
            Return ColList
        Catch es2 As Exception
            ' On any failure the list holds only "None", which Get_SpaceColumns turns into " None
            ' ".
            ColList.Add("None")
            Return ColList
        End Try
    End Function
    ' Function To Duplicate Row In Table Particular Columns Can Be Diffrent Names Also 
    Public Function Get_Duplicate_Table_Row(ByVal TName As String, ByVal RemoveList As Collections.ArrayList, ByVal ReplaceList As Collections.ArrayList, ByVal Whereconditon As String, Optional ByVal Find As String = "", Optional ByVal Replace As String = "", Optional ByVal Find1 As String = "", Optional ByVal Replace1 As String = "") As Boolean
        Dim Success As Boolean = False
        Dim StrCol As String = ""
        Dim StrColInsert As String = ""
        Dim StrColSelect As String = ""
        Dim Str As String = ""
        Try
            StrCol = Get_SpaceColumns(TName)
            For I As Integer = 0 To RemoveList.Count - 1
                ' Removing B from " A , B , C " cuts " B ," and leaves " A , C ". The surrounding
                ' spaces stop B from matching inside a longer name such as AB.
                StrCol = StrCol.Replace(" " & RemoveList.Item(I).ToString & " ,", "")
                StrCol = StrCol.Replace(" " & RemoveList.Item(I).ToString & " ", " ")
            Next
            ' The insert list is fixed before any renaming, so each select item below keeps the
            ' position of the column it fills.
            StrColInsert = StrCol
            For I As Integer = 0 To ReplaceList.Count - 1
                ' Entries are "Old^New". " Old " in the select list becomes " New ", so
                ' "Name^'Copy'" selects the literal 'Copy' into Name. An entry without "^" makes
                ' FromList(1) throw, and the method returns False.
                Dim FromList() As String = ReplaceList.Item(I).ToString.Split("^")
                StrCol = StrCol.Replace(" " & FromList(0) & " ", " " & FromList(1) & " ")

            Next
            StrColSelect = StrCol
            ' The block runs only when Find and Replace are both nonempty. Find becomes a quoted
            ' literal, and the five named columns are wrapped in SQL Replace with Find1 and
            ' Replace1. These are plain substring replacements on the select list.
            If Not Find = "" And Not Replace = "" Then
                StrColSelect = StrColSelect.Replace(Find, "'" & Replace & "'")
                StrColSelect = StrColSelect.Replace("BaseTable", " Replace(BaseTable,'" & Find1 & "','" & Replace1 & "') ")
                StrColSelect = StrColSelect.Replace("Table1", " Replace(Table1,'" & Find1 & "','" & Replace1 & "') ")
                StrColSelect = StrColSelect.Replace("Tables", " Replace(Tables,'" & Find1 & "','" & Replace1 & "') ")
                StrColSelect = StrColSelect.Replace("FormulaExpression", " Replace(FormulaExpression,'" & Find1 & "','" & Replace1 & "') ")
                StrColSelect = StrColSelect.Replace("Condition", " Replace(Condition,'" & Find1 & "','" & Replace1 & "') ")
            End If
            ' Whereconditon is appended as given, so it must begin with WHERE or be empty. The
            ' statement reads like "Insert Into T( A , C )select A , 'Copy'  from T WHERE ...".
            Str = "Insert Into " & TName & "(" & StrColInsert & " )select " & StrColSelect & "  from " & TName & " " & Whereconditon
            Success = Cmd_Execute(Str)
            Return Success
        Catch es1 As Exception
            Return False
        End Try
    End Function
    'Purpose:Get Next VNumber
    Public Function Get_NextVNumber(ByVal TableName As String, ByVal Field As String, ByVal RemString As String, ByVal Wherecondition As String) As String
        Dim Str As String = ""
        Try
            ' RemString is stripped from each matching value, and the remainder is converted to
            ' BIGINT, maximised, incremented and prefixed again. With INV7 and INV12 and RemString
            ' "INV", this gives "INV13". Wherecondition follows the Like test, so it must begin
            ' with AND or be empty.
            Str = RemString & SingleInteger("SELECT MAX(Convert(BIGINT,Replace(" & Field & ",'" & RemString & "','')))   from " & TableName & " Where (" & Field & " Like '" & RemString & "%') " & Wherecondition, False) + 1
            Return Str
        Catch ex As Exception
            ' On an exception the result is the field name followed by 1.
            Return Field & "1"
        End Try
    End Function
    Public Function Get_NoDBDatatable(ByVal Qry As String) As DataTable
        Try
            ' The shared Con and Dt fields are both replaced. ConClosed runs on the success and
            ' failure paths, and failure returns Nothing.
            Con = New SqlConnection()
            Con.ConnectionString = My.Settings.ConnectionString
            Con.Open()
            Using sdr As New SqlDataAdapter(Qry, Con)
                Dt = New DataTable
                sdr.Fill(Dt)
            End Using
            ConClosed()
            Return Dt
        Catch ex As Exception
            ConClosed()
            Return Nothing
        End Try
    End Function
    Public Function DATAADAPTER(ByVal Qry As String) As SqlDataAdapter
        Try
            ' The adapter is bound to the shared Con that ConOpen prepares. Nothing here closes it
            ' afterwards, so that is left to the caller.
            ConOpen()
            Return New SqlDataAdapter(Qry, Con)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    Public Sub SearchLocationProduct()
        Try
            ' After OK, SEARCHTXT.Tag holds the chosen product's ID, used unquoted in the query,
            ' and SEARCHTXT.Text holds its name. Stock per location is Receipt minus Issued, so
            ' 120 received and 45 issued shows 75.00, one line per location. Any exception is
            ' swallowed.
            Dim DIA As New frmSearchdialog
            DIA.Tag = "CPRODUCT"
            If DIA.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Dim Dt As New DataTable
                Dt = Get_Datatable("Select (Select Name from Master_Location Where ID=M.Location) as Name,Convert(decimal(15,2),Sum(Receipt)-Sum(Issued)) as Stock from StockLedger M where Product=" & DIA.SEARCHTXT.Tag & " Group By Location")
                Dim Str As String = ""
                For i As Integer = 0 To Dt.Rows.Count - 1
                    Str = Str & Dt.Rows(i).Item(0) & ": " & Dt.Rows(i).Item(1) & vbCrLf
                Next
                Cus_Msg_Box(DIA.SEARCHTXT.Text, DIA.SEARCHTXT.Text & vbCrLf & vbCrLf & Str, False, "", "OK")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Public Function SingleString(ByVal Qry As String) As String
        Dim RetVale As Object = Nothing
        Try
            ' A failed open, no row, a null value and any error all return "". Finally runs
            ' ConClosed on every path, the early returns included.
            If Not ConOpen() Then
                Return ""
            End If
            Using cmd = New SqlCommand(Qry, Con)
                cmd.CommandTimeout = 60
                RetVale = cmd.ExecuteScalar()
            End Using
            If RetVale Is Nothing OrElse IsDBNull(RetVale) Then
                Return ""
            End If
            Return Convert.ToString(RetVale)
        Catch ex As SqlException When ex.Message.Contains("Timeout expired")
            Error_Update("Timeout: " & ex.Message & vbCrLf & Qry)
            Return ""
        Catch ex As Exception
            Error_Update(ex.Message & vbCrLf & Qry)
            Return ""
        Finally
            ConClosed()
        End Try
    End Function
    ''' <summary>
    ''' SingleObject follows the same pattern but returns the raw value. It gives Nothing for no
    ''' row, null or any error, does not log, and keeps the default command timeout.
    ''' </summary>
    Public Function SingleObject(ByVal Qry As String) As Object
        Dim RetVale As Object = Nothing
        Try
            If Not ConOpen() Then
                Return Nothing
            End If
            Using cmd = New SqlCommand(Qry, Con)
                RetVale = cmd.ExecuteScalar()
            End Using
            If RetVale Is Nothing OrElse IsDBNull(RetVale) Then
                Return Nothing
            End If
            Return RetVale
        Catch ex As Exception
            Return Nothing
        Finally
            ConClosed()
        End Try
    End Function
    ''' <summary>
    ''' Info overwrites W characters of the fixed-width line Str, starting at index L+PLeft. Align
    ''' must be exactly "0.Left", "2.Right" or "1.Center", and any other value leaves Info unpadded.
    ''' Centering "AB" with W 6 gives LeftSpaces Ceiling(4/2)=2 and RightSpaces 2, so "  AB  " is
    ''' written.
    ''' </summary>
    Public Function AssignLine(ByVal Str As String, ByVal PLeft As Integer, ByVal Info As String, ByVal L As Integer, ByVal W As Integer, ByVal Align As String) As String
        Dim S As New System.Text.StringBuilder()
        S.Append(Str)
        Dim InfoLength As Integer = Info.Length
        Dim LeftSpaces As Integer
        Dim RightSpaces As Integer
        ' A longer Info is cut to W characters, and exactly W characters of the line are replaced.
        If InfoLength > W Then
            Info = Info.Substring(0, W)
            S.Remove(L + PLeft, Info.Length)
        Else
            If Align = "0.Left" Then
                Info = Info.PadRight(W, " ")
            ElseIf Align = "2.Right" Then
                Info = Info.PadLeft(W, " ")
            ElseIf Align = "1.Center" Then
                LeftSpaces = System.Math.Ceiling((W - InfoLength) / 2)
                RightSpaces = W - InfoLength - LeftSpaces
                Info = Space(LeftSpaces) & Info & Space(RightSpaces)
            End If

            ' If the padded text runs past the end of S, a single "?" replaces one character when
            ' any remain at the index. For example, length 8, index 5 and width 6 give 8-11<0 and
            ' 8-5=3, so "?" goes at 5. Otherwise nothing is written.
            If S.Length - (L + PLeft + Info.Length) >= 0 Then
                S.Remove(L + PLeft, Info.Length)
            Else
                If S.Length - (L + PLeft) >= 1 Then
                    Info = "?"
                    S.Remove(L + PLeft, Info.Length)
                Else
                    Info = ""
                    S.Remove(L + PLeft, Info.Length)
                End If
            End If
        End If
        S.Insert(L + PLeft, Info)
        Return S.ToString
    End Function
    ''' <summary>
    ''' Settings live in a file beside the executable as "Name,Value" pairs joined by "~". When Obj
    ''' is given, its name minus the first four characters must equal FieldName, or "" is returned,
    ''' so "txt_SMS" matches SMS. An exception reading the name is ignored.
    ''' </summary>
    Public Function AssignTempSettings(ByVal FieldName As String, ByVal Value As String, ByVal AssignORGet As String, Optional ByVal Obj As Object = Nothing) As String
        Dim CurFiledName As String = ""
        If Not Obj Is Nothing Then
            Try
                CurFiledName = Obj.name.ToString.Substring(4)
                If Not FieldName = CurFiledName Then
                    Return ""
                End If
            Catch e As Exception
            End Try
        End If
        Dim path As String = System.Windows.Forms.Application.StartupPath + "\zgeneraloption.telvirix"
        If AssignORGet = "Assign" Then
            Dim newContent As String = ""
            Dim ContentFull As String = ""
            ' A missing or unreadable file leaves ContentFull empty, so Assign writes only the new
            ' pair.
            Try
                Dim sr As StreamReader = New StreamReader(path)
                ContentFull = sr.ReadToEnd().ToString()
                sr.Close()
            Catch ex As Exception
            End Try
            Try
                Dim Found As Boolean = False
                ' Every pair is rewritten, and pieces without a comma are dropped. Starting from
                ' "A,1~B,2~", assigning B=5 gives "A,1~B,5~" and assigning C=3 gives
                ' "A,1~B,2~C,3~". Only an existing name also updates MAINFORM.GENERAL_OPTIONS_1,
                ' while a new name goes to the file alone.
                Dim MetaList() As String = ContentFull.Split("~")
                For I As Integer = 0 To MetaList.Length - 1
                    If MetaList(I).Contains(",") Then
                        Dim NameVale() As String = MetaList(I).Split(",")
                        If NameVale(0) = FieldName Then
                            Found = True
                            NameVale(0) = FieldName
                            NameVale(1) = Value
                            MAINFORM.GENERAL_OPTIONS_1.Item(NameVale(0).ToString) = NameVale(1)
                        End If
                        If Not I = MetaList.Length - 1 Then
                            newContent = newContent & NameVale(0) & "," & NameVale(1) & "~"
                        Else
                            newContent = newContent & NameVale(0) & "," & NameVale(1)
                        End If
                    End If
                Next
                If Not Found Then
                    newContent = newContent & FieldName & "," & Value & "~"
                End If
            Catch ex As Exception
            End Try
            Try
                Dim SW As StreamWriter = New StreamWriter(path)
                SW.Write(newContent)
                SW.Close()
                ' Every Assign shows a message box, with either the success text or the exception
                ' message.
                MsgBox("Changed Successfully")
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        ElseIf AssignORGet = "Get" Then
            Dim ContentFull As String = ""
            Try
                Dim sr As StreamReader = New StreamReader(path)
                ContentFull = sr.ReadToEnd().ToString()
                sr.Close()
            Catch ex As Exception
            End Try
            Try
                Dim MetaList() As String = ContentFull.Split("~")
                ' The first matching name returns the text between its first and second commas. A
                ' matching piece without a comma throws, is caught and falls through to the
                ' default.
                For I As Integer = 0 To MetaList.Length - 1
                    Dim NameVale() As String = MetaList(I).Split(",")
                    If NameVale(0) = FieldName Then
                        Return NameVale(1)
                    End If
                Next
            Catch ex As Exception
            End Try
        End If

        ' Value is the fallback. It is returned after Assign, and by Get when the file or the name
        ' is missing.
        Return Value
    End Function
End Module
