' Provides single-value database queries, a converter that spells a whole number as words in
' English or Tamil form, and a few grid and font helpers. SingleDecimal and SingleBoolean run one
' scalar query on the shared Con, opened by ConOpen and released by ConClosed in Finally, and
' return 0 or False instead of throwing; SingleWeightscale evaluates an expression through
' SingleDecimal. NumToWord rounds its input to a whole number and consumes its digits from the
' left, one or two at a time depending on how many remain. Each group goes to
' ConvertONEs/ConvertTWOs or the Tamil TConvertONEs/TConvertTWOs, which build text from
' MAINFORM.ArrWordList or MAINFORM.tArrWordList.
Imports System.Data.SqlClient
Imports Microsoft.SqlServer

Partial Module General_Class
    ''' <summary>
    ''' Returns the first column of the first row as Decimal, or 0 when the connection fails, the
    ''' result is empty or DBNull, or any error occurs, so callers cannot tell a real zero from a
    ''' failure.
    ''' </summary>
    Function SingleDecimal(ByVal Qry As String) As Decimal
        Dim Dec As Decimal
        Dim Rdr As Object = Nothing
        Dec = 0
        Try
            ' Finally still runs on this early Return, so ConClosed is called even when opening
            ' failed.
            If ConOpen() = False Then
                Return 0
            End If
            Using Cmd As New SqlCommand(Qry, Con)
                Cmd.CommandTimeout = 60
                Rdr = Cmd.ExecuteScalar
            End Using
            If Rdr Is Nothing OrElse IsDBNull(Rdr) Then
                Return 0
            End If
            Dec = Convert.ToDecimal(Rdr)
            Return Dec
        Catch ex As SqlException When ex.Message.Contains("Timeout expired")
            Error_Update("Timeout: " & ex.Message & vbNewLine & Qry)
            Return 0
        Catch ex As Exception
            Error_Update(ex.Message & vbNewLine & Qry)
            Return 0
        Finally
            ConClosed()
        End Try
    End Function
    Function SingleBoolean(ByVal Qry As String) As Boolean
        Dim Bool As Boolean = False
        Dim Rdr As Object = Nothing
        Try
            If ConOpen() = False Then
                Return False
            End If
            Using Cmd As New SqlCommand(Qry, Con)
                ' No CommandTimeout is set, so the SqlCommand default of 30 seconds applies.
                ' As in SingleDecimal, errors are logged.
                Rdr = Cmd.ExecuteScalar
            End Using

            If Rdr Is Nothing OrElse IsDBNull(Rdr) Then
                Return False
            End If

            ' Accepts a native bit, any numeric value (e.g. 2 gives True, 0 gives False) or the
            ' text "true" in any case with surrounding spaces; every other text gives False.
            If TypeOf (Rdr) Is Boolean Then
                Bool = CBool(Rdr)
            ElseIf IsNumeric(Rdr) Then
                ' CInt rounds before the comparison, so a value such as 0.4 becomes 0 and yields
                ' False.
                Bool = CInt(Rdr) <> 0
            Else
                If LCase(Trim(Rdr.ToString)) = "true" Then
                    Bool = True
                Else
                    Bool = False
                End If

            End If
            Return Bool
        Catch ex As Exception
            Error_Update(ex.Message & vbNewLine & Qry)
            Return False
        Finally
            ConClosed()
        End Try
    End Function

    ''' <summary>
    ''' Any Type other than "TAMIL" (case-insensitive) uses the English tables; the input goes
    ''' through Val then CLng, so "12.7" becomes 13 and non-numeric text becomes 0, and any
    ''' exception yields an empty string.
    ''' </summary>
    Function NumToWord(ByVal Num As String, ByVal Type As String) As String
        Dim numValue, STR3 As String
        Dim tridgit, LenNum, WholeNumValueLen As Integer
        Dim TNumValue, Str, FraValue As String
        Dim Length, TwoLength As Integer
        Try
            If Type.ToUpper <> "TAMIL" Then
                STR3 = ""
                numValue = CLng(Val(Num))
                tridgit = 0
                ' A value of 14 or more digits returns an empty string.
                If numValue.Length >= 14 Then
                    NumToWord = ""
                    Exit Function
                End If
                ' Each pass consumes leading digits and shortens numValue until it is empty.
                ' Example 45200: the 5-digit branch adds words for 45 and 1000 and leaves "200";
                ' the 3-digit branch adds words for 2 and 100, sees 200/100 = 2 and stops.
                Do While numValue.Length <> 0
                    If numValue.Length = 6 = True Or numValue.Length = 8 = True Or numValue.Length = 10 = True Or numValue.Length = 12 = True Then
                        ' The quotient's text has one character only when it is a whole single
                        ' digit, meaning every digit after the first is zero (300000 gives "3",
                        ' 305000 gives "3.05"); in that case the number is finished after this
                        ' group.
                        LenNum = (Val(Val(numValue) / 10 ^ (numValue.Length - 1))).ToString.Length
                        If IsNumeric(Val(numValue) / 10 ^ (numValue.Length - 1)) = True And LenNum = 1 Then

                            ' ConvertONEs uses only the first character of the whole string passed
                            ' here.
                            STR3 = STR3 & ConvertONEs(numValue, numValue.Length - 1)
                            numValue = ""
                        Else

                            tridgit = CInt(numValue.Substring(0, 1))
                            STR3 = STR3 & ConvertONEs(numValue, numValue.Length - 1)
                            numValue = numValue.Substring(1)
                        End If
                    ElseIf numValue.Length = 5 = True Or numValue.Length = 7 = True Or numValue.Length = 9 = True Or numValue.Length = 11 = True Or numValue.Length = 13 = True Then
                        ' A quotient of one or two characters means the remaining digits are all
                        ' zero; one character covers a group left with a leading zero, e.g.
                        ' "05000" gives 5.
                        WholeNumValueLen = (Val(Val(numValue) / 10 ^ (numValue.Length - 2))).ToString.Length
                        tridgit = CInt(numValue.Substring(0, 2))
                        STR3 = STR3 & ConvertTWOs(tridgit, numValue.Length - 2)
                        If IsNumeric(Val(numValue) / 10 ^ (numValue.Length - 2)) = True And (WholeNumValueLen = 1 Or WholeNumValueLen = 2) Then
                            numValue = ""
                        Else
                            numValue = numValue.Substring(2)
                        End If
                    ElseIf numValue.Length = 3 = True Or numValue.Length = 4 = True Then
                        ' A leading zero here (e.g. "020" left over from 45020) makes ConvertONEs
                        ' return nothing, and the loop moves on to the last two digits.
                        tridgit = CInt(numValue.Substring(0, 1))
                        STR3 = STR3 & ConvertONEs(tridgit, numValue.Length - 1)
                        If IsNumeric(Val(numValue) / 10 ^ (numValue.Length - 1)) = True And (Val(Val(numValue) / 10 ^ (numValue.Length - 1))).ToString.Length = 1 Then
                            numValue = ""
                        Else
                            numValue = numValue.Substring(1)
                        End If
                    ElseIf numValue.Length = 2 = True Then
                        ' Only the last two digits reach this point, with place 0 so no place word
                        ' is appended.
                        STR3 = STR3 & ConvertTWOs(numValue, 0)
                        numValue = ""
                    ElseIf numValue.Length = 1 = True Then
                        STR3 = STR3 & ConvertONEs(numValue, 0)
                        numValue = ""
                    End If
                Loop
                Return STR3
            End If

            'Type = TAMIL
            Str = ""
            ' Same digit grouping as the English branch, but a group followed by further non-zero
            ' digits is passed CV "0", which the Tamil converters prefix to their place-word keys;
            ' the last group passes no CV.
            TNumValue = CLng(Val(Num))

            FraValue = "0"
            If TNumValue.Length >= 14 Then
                NumToWord = ""
                Exit Function
            End If
            Do While TNumValue.Length <> 0
                If TNumValue.Length = 6 = True Or TNumValue.Length = 8 = True Or TNumValue.Length = 10 = True Or TNumValue.Length = 12 = True Then
                    Length = (Val(Val(TNumValue) / 10 ^ (TNumValue.Length - 1))).ToString.Length
                    If IsNumeric(Val(TNumValue) / 10 ^ (TNumValue.Length - 1)) = True And Length = 1 Then
                        Str = Str & TConvertONEs(TNumValue, TNumValue.Length - 1)
                        TNumValue = ""
                    Else
                        FraValue = TNumValue.Substring(0, 1)
                        Str = Str & TConvertONEs(TNumValue, TNumValue.Length - 1, "0")
                        TNumValue = TNumValue.Substring(1)
                    End If
                ElseIf TNumValue.Length = 5 = True Or TNumValue.Length = 7 = True Or TNumValue.Length = 9 = True Or TNumValue.Length = 11 = True Or TNumValue.Length = 13 = True Then

                    TwoLength = (Val(Val(TNumValue) / 10 ^ (TNumValue.Length - 2))).ToString.Length
                    FraValue = TNumValue.Substring(0, 2)
                    ' TwoLength of 1 or 2 means only zeros follow these two digits, so this group
                    ' is the last one.
                    If IsNumeric(Val(TNumValue) / 10 ^ (TNumValue.Length - 2)) = True And (TwoLength = 1 Or TwoLength = 2) Then
                        Str = Str & TConvertTWOs(FraValue, TNumValue.Length - 2)
                        TNumValue = ""
                    Else
                        Str = Str & TConvertTWOs(FraValue, TNumValue.Length - 2, "0")
                        TNumValue = TNumValue.Substring(2)
                    End If
                ElseIf TNumValue.Length = 3 = True Or TNumValue.Length = 4 = True Then
                    FraValue = TNumValue.Substring(0, 1)
                    If IsNumeric(Val(TNumValue) / 10 ^ (TNumValue.Length - 1)) = True And (Val(Val(TNumValue) / 10 ^ (TNumValue.Length - 1))).ToString.Length = 1 Then
                        Str = Str & TConvertONEs(FraValue, TNumValue.Length - 1)
                        TNumValue = ""
                    Else
                        Str = Str & TConvertONEs(FraValue, TNumValue.Length - 1, "0")
                        TNumValue = TNumValue.Substring(1)
                    End If
                ElseIf TNumValue.Length = 2 = True Then
                    Str = Str & TConvertTWOs(TNumValue, 0)
                    TNumValue = ""
                ElseIf TNumValue.Length = 1 = True Then
                    Str = Str & TConvertONEs(TNumValue, 0)
                    TNumValue = ""
                End If
            Loop
            Return Str
        Catch ex As Exception
        End Try
        Return ""
    End Function
    ''' <summary>
    ''' Spells a value up to two digits followed by the word for 10^Tens; a zero value returns
    ''' nothing, so empty groups add no place word either.
    ''' </summary>
    Private Function ConvertTWOs(ByVal Num As String, ByVal Tens As Integer) As String
        Dim STR1 As String = ""
        Dim FLEN As Integer
        Dim TensValuePlace As Long
        Dim length As Long = Val(Num)
        ' FLEN is 1 only when Num/10 is a whole single digit, i.e. Num is 10, 20 … 90.
        FLEN = (Val(Val(Num) / 10)).ToString.Length
        If length = 0 Then
            Return ""
        Else

            ' And binds tighter than Or: the value is looked up whole when it is a round ten or
            ' when the table has an entry for it; otherwise it is split, e.g. 45 into the entries
            ' for 40 and 5.
            If IsNumeric(Val(Num) / 10) = True And FLEN = 1 Or MAINFORM.ArrWordList(length) <> "" Then
                STR1 = MAINFORM.ArrWordList(length)
            Else
                length = CLng(Num.Substring(0, 1) & "0")
                STR1 = STR1 & MAINFORM.ArrWordList(length)
                Num = Num.Substring(1)
                length = CLng(Val(Num.Substring(0, 1)))
                STR1 = STR1 & MAINFORM.ArrWordList(length)
            End If
            TensValuePlace = CLng(10 ^ Tens)
            ' Place 0 uses entry 0 rather than entry 1 (10^0), so the units group does not get the
            ' word for one appended.
            If Tens = 0 Then TensValuePlace = 0
            Return STR1 & MAINFORM.ArrWordList(TensValuePlace)

        End If
    End Function
    ''' <summary>
    ''' Spells the first digit of Num followed by the word for 10^Tens, e.g. "2" with Tens 2 gives
    ''' entries 2 and 100; a zero value returns nothing.
    ''' </summary>
    Private Function ConvertONEs(ByVal Num As String, ByVal Tens As Integer) As String
        Dim STR1 As String = ""
        Dim TensValuePlace As Long
        Dim length As Long = Val(Num)
        If length = 0 Then
            Return ""
        Else
            length = CLng(Num.Substring(0, 1))
            STR1 = MAINFORM.ArrWordList(length)
            TensValuePlace = CLng(10 ^ Tens)
            If Tens = 0 Then TensValuePlace = 0
            STR1 = STR1 & MAINFORM.ArrWordList(TensValuePlace)
            Return STR1
        End If
    End Function
    ''' <summary>
    ''' Tamil form of ConvertTWOs, with string keys; CV is prefixed to every key that carries a
    ''' place word.
    ''' </summary>
    Private Function TConvertTWOs(ByVal Num As String, ByVal Tens As Integer, Optional ByVal CV As String = "") As String
        Dim STR1, t3 As String
        STR1 = ""
        Dim TensValuePlace As Long
        Dim t, t2 As String
        Dim FLEN As Integer
        ' t is the value without leading zeros, so "05" becomes "5" and "00" matches the zero
        ' check below.
        t = Val(Num)
        FLEN = (Val(Val(Num) / 10)).ToString.Length
        If t = "0" Then
            Return ""
        Else

            t3 = ""
            TensValuePlace = CLng(10 ^ Tens)
            If Tens = 0 Then TensValuePlace = 0
            If IsNumeric(Val(Num) / 10) = True And FLEN = 1 Or MAINFORM.tArrWordList(t) <> "" Then
                ' Builds a combined key of digits plus place zeros, e.g. t "5" and Tens 3 give
                ' "5000"; with Tens 0 the suffix is empty and t2 equals t.
                t2 = t & TensValuePlace.ToString.Substring(1) '17th husi and100th digit number
                If MAINFORM.tArrWordList(t2) <> "" Then
                    ' The combined entry is checked without CV but read with CV prefixed.
                    STR1 = MAINFORM.tArrWordList(CV & t2)
                Else
                    STR1 = MAINFORM.tArrWordList(t) & MAINFORM.tArrWordList(CV & TensValuePlace.ToString)
                End If
            Else
                ' Tens digit key with a leading zero, e.g. 45 gives "040", followed by the key for
                ' the units digit.
                t = "0" & Num.Substring(0, 1) & "0"
                STR1 = STR1 & MAINFORM.tArrWordList(t)
                Num = Num.Substring(1)
                t = Val(Num.Substring(0, 1))
                STR1 = STR1 & MAINFORM.tArrWordList(t)
                STR1 = STR1 & MAINFORM.tArrWordList(CV & TensValuePlace.ToString)
            End If
            Return STR1
        End If
    End Function
    ''' <summary>
    ''' Tamil form of ConvertONEs: uses the first digit of Num, preferring a combined
    ''' digit-and-place entry (e.g. "2" with Tens 2 gives key "200") over the digit word plus the
    ''' place word.
    ''' </summary>
    Private Function TConvertONEs(ByVal Num As String, ByVal Tens As Integer, Optional ByVal CV As String = "") As String
        Dim t2 As String
        Dim STR1 As String = ""
        Dim TensValuePlace As Long
        Dim t As String
        t = Val(Num)
        t = Num.Substring(0, 1)
        STR1 = MAINFORM.tArrWordList(t)
        TensValuePlace = CLng(10 ^ Tens)
        ' A zero digit returns nothing even though the lookup above has already run.
        If Val(t) = 0 Then Return ""
        If Tens = 0 Then TensValuePlace = 0
        t2 = t & TensValuePlace.ToString.Substring(1) '1000TH PLACE WITH 100TH DIGIT NUMBER
        If MAINFORM.tArrWordList(t2) <> "" Then
            STR1 = MAINFORM.tArrWordList(CV & t2)
        Else
            STR1 = STR1 & MAINFORM.tArrWordList(CV & TensValuePlace.ToString)
        End If
        Return STR1
    End Function
    ''' <summary>
    ''' Runs the statement through the connection context of a new SMO Server object, not the shared
    ''' Con; returns the text "True" on success or the exception message, so callers compare against
    ''' the string.
    ''' </summary>
    Function Server_Update(ByVal Query As String) As String
        Try
            Dim ServerCon As New Microsoft.SqlServer.Management.Common.ServerConnection
            Dim sq As New Microsoft.SqlServer.Management.Smo.Server
            sq.ConnectionContext.ExecuteNonQuery(Query)
            Return "True"
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Opens the grid adjustment form as a modal dialog for the named grid and report type.
    ''' </summary>
    Sub GridAdjust(ByVal GridName As String, ByVal sender As Object, ByVal e As System.EventArgs, Optional ByVal GridType As String = "Rep_Grid")
        Dim RG As New Rep_Gridadjust
        RG.GridName.Text = GridName
        RG.Rep_Type = GridType
        RG.Tag = "grid"
        ' Both handlers are called directly with the caller's sender and e, rights first and then
        ' the show action, so the form is populated before it is displayed.
        RG.USER_RIGHTS_Load(sender, e)
        RG.BTN_SHOW_Click(sender, e)
        If RG.ShowDialog = Windows.Forms.DialogResult.OK Then
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here; the
        ' dialog result is not used.
        RG.Dispose()
    End Sub
    ''' <summary>
    ''' Prefixes "Select " to the expression and evaluates it on the server, e.g. "2*3.5" gives 7;
    ''' errors are logged by SingleDecimal and give 0.
    ''' </summary>
    Function SingleWeightscale(ByVal str As String) As Double
        Try
            Dim v As Double = Convert.ToDouble(SingleDecimal("Select " & str))
            Return v
        Catch ex As Exception
            Return 0.0
        End Try
    End Function
    Function Setheaderfont() As Font

        Try
            ' A SPECIALFONT option of 1 means no header font; an error reading the option is
            ' ignored and the setting below is read.
            If Val(MAINFORM.GENERAL_OPTIONS_1("SPECIALFONT")) = 1 Then

                Return Nothing
            End If
        Catch ex As Exception

        End Try
        Try
            ' Expects exactly three comma-separated parts, name, size and style, e.g. "Arial,10,1"
            ' for a 10-point bold Arial; any other count or an error returns Nothing.
            Dim str() As String = MAINFORM.GENERAL_OPTIONS_1("GRIDHEADERFONT").ToString.Split(",")
            If str.Length = 3 Then
                Dim gridfontname As String = str(0)

                Dim gridfontsize As Single = Val(str(1))

                ' The third part is taken as a FontStyle flag value (0 regular, 1 bold, 2 italic,
                ' 4 underline, 8 strikeout, combinable by adding).
                Dim gridfontcolor As FontStyle = Val(str(2))

                Return New Font(gridfontname, gridfontsize, gridfontcolor)
            Else
                Return Nothing
            End If

        Catch ex As Exception
            Return Nothing
        End Try
        Return Nothing

    End Function
End Module
