' Runs a report query on a background worker and binds the returned rows to the DevExpress grid.
' It also builds PIVOT column lists from the values a query returns, drives the report option
' dialog (quick date ranges and name lookups), and handles grid actions such as drill-down, going
' back, reprinting bills and setting product sub groups. Backhead reads the table off the UI
' thread and reports progress to backwork. backcomp then rebinds the grid, keeps the column lists,
' sort and filter in the Run_ fields and hands them to GridAdjust. Each lookup box keeps its token
' in AccessibleDescription; Lookup_Query maps that token to a Select, and Lookup_Text runs it to
' fill a drop-down menu.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports DevExpress.XtraBars

Partial Public Class MASTER_REPORT2
    Inherits DevExpress.XtraEditors.XtraForm

    ' Settings of the query GSTR_1_B_ started, kept for the completion handler.
    Dim Run_Num As String = ""
    Dim Run_NumTOT As String = ""
    Dim Run_Sort As String = ""
    Dim Run_Filter As String = ""

#Region "Query worker"
    ''' <summary>
    ''' DoWork of the worker GSTR_1_B_ starts: the argument holds the query, the column lists, the
    ''' subtitle, a ready table (used as is when given), sort and filter.
    ''' </summary>
    Private Sub Backhead(sender As Object, e As DoWorkEventArgs)
        ' Argument slots: 0 query text, 1 and 2 column lists, 4 optional ready table, 5 sort, 6
        ' filter. Slot 3 is not carried into the result.
        Dim Arg As Object() = CType(e.Argument, Object())
        Dim Bgw As BackgroundWorker = CType(sender, BackgroundWorker)
        ' ReportProgress throws unless the worker was created with WorkerReportsProgress set, so
        ' the caller must enable it.
        Bgw.ReportProgress(10)
        Dim Table As DataTable = TryCast(Arg(4), DataTable)
        ' A table passed in slot 4 skips the database read entirely; only when it is missing or
        ' not a DataTable does the query in slot 0 run.
        If Table Is Nothing Then Table = General_Class.Get_Datatable(CStr(Arg(0)))
        Bgw.ReportProgress(100)
        ' The result reorders the slots to table, column list, total list, sort, filter, which is
        ' the order backcomp unpacks.
        e.Result = New Object() {Table, Arg(1), Arg(2), Arg(5), Arg(6)}
    End Sub

    Private Sub backwork(sender As Object, e As ProgressChangedEventArgs)
        Try
            ' Errors are swallowed so a late progress event, arriving after the bar is gone,
            ' cannot break the worker.
            ProgressBarControl1.EditValue = e.ProgressPercentage
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shows the rows the worker read, then lays out the grid (GridAdjust: sums, balances, grouping).
    ''' </summary>
    Private Sub backcomp(sender As Object, e As RunWorkerCompletedEventArgs)
        Try
            ProgressBarControl1.Visible = False
            ' An exception thrown in Backhead arrives here as e.Error; reading e.Result in that
            ' case would rethrow it, so the handler exits first.
            If e.Error IsNot Nothing Then
                Error_Update("GSTR_1_B_ Error: " & e.Error.Message)
                Exit Sub
            End If
            Dim Res As Object() = CType(e.Result, Object())
            Dim Table As DataTable = TryCast(Res(0), DataTable)
            ' A null result still binds an empty grid, so the status shows "0 Rows" instead of
            ' failing.
            If Table Is Nothing Then Table = New DataTable
            Run_Num = CStr(Res(1)) : Run_NumTOT = CStr(Res(2)) : Run_Sort = CStr(Res(3)) : Run_Filter = CStr(Res(4))
            Dt = Table
            ' Grouping, summaries, sorting and columns from the previous report are cleared before
            ' binding. PopulateColumns then rebuilds the columns from the new table, so GridAdjust
            ' only ever sees this report's columns.
            GridView1.GroupSummary.Clear()
            GridView1.ClearGrouping()
            GridView1.ClearSorting()
            GridView1.OptionsView.ShowGroupPanel = True
            GridView1.Columns.Clear()
            DGV.DataSource = Table
            GridView1.PopulateColumns()
            ' ConFormat is reset before GridAdjust runs so no formatting from the previous report
            ' carries over.
            ConFormat = ""
            GridAdjust(Run_Num, Run_NumTOT, Run_Sort, Run_Filter)
            ' Sort0 keeps the rows in the order the query gives (no header sorting).
            If Val(Run_Sort) = 0 Then
                For i As Integer = 0 To GridView1.Columns.Count - 1
                    GridView1.Columns(i).OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
                Next
            End If
            LStatus.Caption = Table.Rows.Count & " Rows"
        Catch ex As Exception
            Error_Update("GSTR_1_B_ Error: " & ex.Message)
        End Try
    End Sub
#End Region

#Region "Pivot column lists"
    ''' <summary>
    ''' The first column of the query's rows as a bracketed list for PIVOT ... IN ( ) and a
    ''' select list: "[Shop],[Store]". No rows give the one blank column "[ ]" (PIVOT … IN () is no
    ''' SQL). A list of locations gets the blank column too while some stock has no location:
    ''' Product Location Info shows that stock under it.
    ''' </summary>
    Function Get_Columns_Square(ByVal Qry As String) As String
        ' Example: rows "Shop", null, "A]B" give "[Shop],[A]]B]". The null row is skipped, and a
        ' closing bracket inside a name is doubled so the bracketed name stays one identifier.
        Dim Str As String = ""
        Dim Table As DataTable = General_Class.Get_Datatable(Qry)
        ' An empty string comes back only when the query gives no table; an empty table gives "[
        ' ]" below.
        If Table Is Nothing Then Return ""
        For Each Row As DataRow In Table.Rows
            If IsDBNull(Row(0)) Then Continue For
            If Str <> "" Then Str &= ","
            Str &= "[" & Row(0).ToString.Replace("]", "]]") & "]"
        Next
        If Str = "" Then
            Str = "[ ]"
        ElseIf NoLocationStock(Qry) Then
            Str &= ",[ ]"
        End If
        Return Str
    End Function
    ''' <summary>
    ''' The same columns added up: "IsNull([Shop],0)+IsNull([Store],0)" ("IsNull([ ],0)" for no rows,
    ''' and added for stock with no location).
    ''' </summary>
    Function Get_Columns_Square_Total(ByVal Qry As String) As String
        ' Mirrors Get_Columns_Square item by item, so each bracketed column there has a matching
        ' IsNull term here. Example: "Shop","Store" give "IsNull([Shop],0)+IsNull([Store],0)".
        Dim Str As String = ""
        Dim Table As DataTable = General_Class.Get_Datatable(Qry)
        ' "0" keeps the expression valid SQL when the query gives no table.
        If Table Is Nothing Then Return "0"
        For Each Row As DataRow In Table.Rows
            If IsDBNull(Row(0)) Then Continue For
            If Str <> "" Then Str &= "+"
            Str &= "IsNull([" & Row(0).ToString.Replace("]", "]]") & "],0)"
        Next
        If Str = "" Then
            Str = "IsNull([ ],0)"
        ElseIf NoLocationStock(Qry) Then
            Str &= "+IsNull([ ],0)"
        End If
        Return Str
    End Function
    ''' <summary>True when Qry lists locations and some stock rows name no location.</summary>
    Private Function NoLocationStock(ByVal Qry As String) As Boolean
        ' The text check is case-sensitive and runs first, so the StockLedger count is queried
        ' only for location lists. The count takes rows whose Location matches no Master_Location
        ' ID, or matches one with a null Name.
        Return Qry.Contains("Master_Location") AndAlso Val(General_Class.Sql_Scalar("Select Count(*) From StockLedger S Where (Select Name From Master_Location Where ID=S.Location) Is Null")) > 0
    End Function
#End Region

#Region "Option dialog"
    Private Sub OK_BUTTON_Click(sender As Object, e As EventArgs) Handles OK_BUTTON.Click
        Try
            ' V is reset before Report_Click reruns the report with the button's stored tag,
            ' descriptions and name in "Option" mode.
            V = 0
            Report_Dialog.Visible = False
            Report_Click(sender, e, Reportbutton.Tag, Reportbutton.AccessibleDescription, Reportbutton.Description, Reportbutton.AccessibleName, Reportbutton.Name, "Option", Nothing)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TQuick_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TQuick.SelectedIndexChanged
        ' The first character of the quick-range text picks the range, so items must begin with a
        ' digit 1–7. Any other first character gives 0 and leaves the dates unchanged.
        Dim pos As Integer = Val(TQuick.Text.Substring(0, 1))
        If pos = 1 Then
            Tfromdate.Value = Date.Today
            Ttodate.Value = Date.Today
        ElseIf pos = 2 Then
            Dim Modnum_weekends As Integer = 6
            ' DayOfWeek counts Sunday as 0, so this picks the week from Sunday to Saturday.
            ' Example: on a Wednesday (3), from is today minus 3 and to is today plus 3.
            Dim Modnum As Integer = (Modnum_weekends - (Date.Today.DayOfWeek))
            Dim dayofweek As Integer
            dayofweek = (Date.Today.DayOfWeek)
            Tfromdate.Value = Date.Today.AddDays(-(dayofweek))
            Ttodate.Value = Date.Today.AddDays(Modnum)
        ElseIf pos = 3 Then
            Dim dayinmonth As Integer = Date.DaysInMonth(Now.Year, Now.Month)
            ' Example: on the 10th of a 30-day month, dayminus is 9 and dayplus is 21. From is the
            ' 1st, and to is today plus 20, the 30th.
            Dim dayminus As Integer = Date.Today.Day - 1
            Dim dayplus As Integer = (dayinmonth - dayminus)
            Tfromdate.Value = Date.Today.AddDays(-dayminus)
            Ttodate.Value = Date.Today.AddDays(dayplus - 1)
        ElseIf pos = 4 Then
            Tfromdate.Value = Date.Today.AddDays(-1)
            Ttodate.Value = Date.Today.AddDays(-1)
        ElseIf pos = 5 Then
            Dim Modnum_days As Integer = 7
            ' Example: on a Wednesday (3), Modnum_weekends is 4 and Modnum is 11. From is today
            ' minus 10, the previous week's Sunday, and to is today minus 4, its Saturday.
            Dim Modnum_weekends As Integer = Date.Today.DayOfWeek + 1
            Dim Modnum As Integer = Modnum_weekends + Modnum_days
            Tfromdate.Value = Date.Today.AddDays(-Modnum + 1)
            Ttodate.Value = Date.Today.AddDays(-Modnum_weekends)
        ElseIf pos = 6 Then
            Dim daysinlastmonth As Integer
            Try
                Dim month As Integer = Now.Month
                If month = 1 Then
                    month = 12
                Else
                    month = Now.Month - 1
                End If
                daysinlastmonth = DateTime.DaysInMonth(Now.Year, month)
                ' Example: on 10 March with a 28-day February, to is today minus 10, 28 February.
                ' From is today minus 37, 1 February. In January the month becomes 12 of the
                ' current year, which has 31 days like the previous December.
                Dim numberOfDays As Integer = Date.Today.Day + 1
                Dim finalnumber As Integer = daysinlastmonth + numberOfDays
                Tfromdate.Value = Date.Today.AddDays(-finalnumber + 2)
                Ttodate.Value = Date.Today.AddDays(-numberOfDays + 1)
            Catch ex As Exception
            End Try
        ElseIf pos = 7 Then
            Try
                ' The company year is read by the ID held in the main form's CompanyName.Tag. A
                ' missing row throws and is swallowed, leaving both dates unchanged.
                Dim DT As DataTable = Get_Datatable("Select Startdate,Enddate From Master_Company where id='" & MAINFORM.CompanyName.Tag & "'")
                Using DT
                    Tfromdate.Value = DT.Rows(0)(0)
                    Ttodate.Value = DT.Rows(0)(1)
                End Using
            Catch ex As Exception
            End Try

        End If
    End Sub

    ''' <summary>
    ''' The names a lookup token of the option spec (#Customer#, #Product#, …) offers. A spec may
    ''' also carry its own Select (quotes written as আ, turned back by LoadDialog).
    ''' </summary>
    Function Lookup_Query(ByVal Token As String) As String
        ' Matching ignores # signs and letter case, so "#customer#" and "CUSTOMER" pick the same
        ' query. Every built-in query narrows by the @Value prefix parameter.
        Select Case Token.Replace("#", "").ToUpper
            Case "CUSTOMER" : Return "Select Name from Master_Account Where IsNull(IsGroup,0)=0 And AccountType=3 And Name Like @Value Order By Name"
            Case "SUPPLIER" : Return "Select Name from Master_Account Where IsNull(IsGroup,0)=0 And AccountType=4 And Name Like @Value Order By Name"
            Case "CUSSUP" : Return "Select Name from Master_Account Where IsNull(IsGroup,0)=0 And AccountType In (3,4) And Name Like @Value Order By Name"
            Case "POSCUSTOMER", "POINTSCUSTOMER" : Return "Select Name from Master_Account Where IsNull(IsGroup,0)=0 And AccountType=14 And Name Like @Value Order By Name"
            Case "STAFF", "SALESMAN" : Return "Select Name from Master_Account Where IsNull(IsGroup,0)=0 And AccountType=6 And Name Like @Value Order By Name"
            Case "LEDGERACCOUNT", "ACCOUNT" : Return "Select Name from Master_Account Where IsNull(IsGroup,0)=0 And Name Like @Value Order By Name"
            Case "BANK" : Return "Select Name from Master_Account Where IsNull(IsGroup,0)=0 And AccountType=2 And Name Like @Value Order By Name"
            Case "CUSGROUP" : Return "Select Distinct Parent from Master_Account Where AccountType In (3,4) And Parent Like @Value Order By Parent"
            Case "ACCOUNTGROUP", "ALLGROUP" : Return "Select Distinct Parent from Master_Account Where Parent Like @Value Order By Parent"
            Case "PRODUCT" : Return "Select Name from Master_Product Where IsNull(IsGroup,0)=0 And Name Like @Value Order By Name"
            Case "PRODUCTGROUP" : Return "Select Name from Master_Product Where IsGroup=1 And Name Like @Value Union Select Distinct Parent from Master_Product Where IsNull(IsGroup,0)=0 And Parent Like @Value Order By 1"
            Case "BENEFIT", "CATEGORY" : Return "Select Name from Master_Benefit Where Name Like @Value Order By Name"
            Case "BRAND", "MANUFACTURER" : Return "Select Name from MASTER_manufacturer Where Name Like @Value Order By Name"
            Case "LOCATION" : Return "Select Name from Master_Location Where Company=@Company And Name Like @Value Order By Name"
            Case "COMPANY" : Return "Select Name from Master_Company Where Name Like @Value Order By Name"
            Case "USER", "USERNAME" : Return "Select Name from Master_User Where Name Like @Value Order By Name"
            Case "STOCKLEVEL" : Return "Select Name From (Select 'Minimum' as Name Union All Select 'Normal') T Where Name Like @Value"
            Case "PAYMODE" : Return "Select Name From (Select 'CASH' as Name Union All Select 'CREDIT') T Where Name Like @Value"
        End Select
        ' A spec's own Select is wrapped as a derived table and gets no parameters unless its text
        ' contains @Value or @Company.
        If Token.Trim.ToLower.StartsWith("select") Then Return "Select * From (" & Token & ") T"
        ' An empty string means the token has no lookup; both callers test for it.
        Return ""
    End Function

    ''' <summary>
    ''' Offers the names for the lookup token under the box (the typed text narrows them) and puts
    ''' the chosen one in the box.
    ''' </summary>
    Sub Lookup_Text(ByVal Box As Control, ByVal Token As String)
        Dim Qry As String = Lookup_Query(Token)
        If Qry = "" Then Exit Sub
        Dim Names As New List(Of String)
        Try
            Using Cn As New SqlConnection(My.Settings.ConnectionString)
                Cn.Open()
                Using Cmd As New SqlCommand(Qry, Cn)
                    ' Parameters are bound only when the query text names them, since a custom
                    ' Select may use neither. The typed text plus "%" makes a prefix match.
                    If Qry.Contains("@Value") Then Cmd.Parameters.AddWithValue("@Value", Box.Text & "%")
                    If Qry.Contains("@Company") Then Cmd.Parameters.AddWithValue("@Company", Val(MAINFORM.CompanyName.Tag))
                    Using Rd As SqlDataReader = Cmd.ExecuteReader()
                        ' At most 200 names are read, which bounds the menu size.
                        While Rd.Read() AndAlso Names.Count < 200
                            If Not IsDBNull(Rd(0)) Then Names.Add(Rd(0).ToString)
                        End While
                    End Using
                End Using
            End Using
        Catch ex As Exception
            Error_Update("Report Lookup: " & ex.Message)
            Exit Sub
        End Try
        ' When the typed text matches nothing, the box is cleared and the lookup reruns
        ' unfiltered. The second call has empty text, so this recurses at most once.
        If Names.Count = 0 And Box.Text <> "" Then
            Box.Text = ""
            Lookup_Text(Box, Token)
            Exit Sub
        End If
        Dim Menu As New ContextMenuStrip
        Menu.MaximumSize = New Size(400, 400)
        For Each N As String In Names
            Dim Item As New ToolStripMenuItem(N)
            ' The lambda captures Box, so each menu item writes its own text back into the box the
            ' lookup was opened for.
            AddHandler Item.Click, Sub(s As Object, a As EventArgs) Box.Text = CType(s, ToolStripMenuItem).Text
            Menu.Items.Add(Item)
        Next
        Menu.Show(Box, New Point(0, Box.Height))
    End Sub

    Private Sub BTN_textname_Click(sender As Object, e As EventArgs) Handles BTN_textname1.Click, BTN_textname2.Click, BTN_textname3.Click, BTN_textname4.Click, BTN_textname5.Click, BTN_textname6.Click, BTN_textname7.Click, BTN_textname8.Click, BTN_textname9.Click
        Try
            ' The box is found by name: BTN_textname3 maps to Ttextname3. Its
            ' AccessibleDescription holds the lookup token.
            Dim Box As Control = CType(List.Item("T" & CType(sender, Control).Name.Replace("BTN_", "")), Control)
            Lookup_Text(Box, Box.AccessibleDescription)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Ttextname_KeyDown(sender As Object, e As KeyEventArgs) Handles Ttextname1.KeyDown, Ttextname2.KeyDown, Ttextname3.KeyDown, Ttextname4.KeyDown, Ttextname5.KeyDown, Ttextname6.KeyDown, Ttextname7.KeyDown, Ttextname8.KeyDown, Ttextname9.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Dim Box As Control = CType(sender, Control)
                ' Enter opens the lookup when the box has a token with a query; otherwise it
                ' submits the dialog as if OK were pressed.
                If Lookup_Query(Box.AccessibleDescription) <> "" Then
                    Lookup_Text(Box, Box.AccessibleDescription)
                Else
                    OK_BUTTON.PerformClick()
                End If
                ' Marking the key handled stops Enter from reaching the form as well.
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BTN_Company_Click(sender As Object, e As EventArgs) Handles BTN_Company.Click
        Lookup_Text(companyname, "#Company#")
    End Sub

    Private Sub BTN_Username_Click(sender As Object, e As EventArgs) Handles BTN_Username.Click
        Lookup_Text(Username, "#User#")
    End Sub
#End Region

#Region "Grid"
    Private Sub DGV_DoubleClick(sender As Object, e As EventArgs) Handles DGV.DoubleClick
        Show_Data(sender, e)
    End Sub

    Private Sub DGV_KeyDown(sender As Object, e As KeyEventArgs) Handles DGV.KeyDown
        If e.KeyCode = Keys.Enter Then
            Show_Data(sender, e)
            e.Handled = True
        ElseIf e.KeyCode = Keys.Back Then
            ' Backspace passes Nothing for the item event arguments; BTNBack_ItemClick does not
            ' read them.
            BTNBack_ItemClick(sender, Nothing)
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Back from a drill-down: reruns the report the window opened with.
    ''' </summary>
    Private Sub BTNBack_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BTNBack.ItemClick
        ' Refresh runs only after a drill-down has changed the report name; on the original report
        ' Back does nothing.
        If Reportbutton.Name <> Reportbutton_Original Then BTNRefresh_Click(sender, e)
    End Sub

    Private Sub SALESBILL_Click(sender As Object, e As EventArgs) Handles SALESBILL.Click
        BillView("salesBill", "SALES_1")
    End Sub

    Private Sub SALESORDERBILL_Click(sender As Object, e As EventArgs) Handles SALESORDERBILL.Click
        BillView("salesorderBill", "SALESORDER_4")
    End Sub

    ''' <summary>
    ''' Reprints the bill of the focused cell with a chosen layout, as PURCHASEBILL does.
    ''' </summary>
    Sub BillView(ByVal SearchTag As String, ByVal BillFor As String)
        Try
            Dim search As New frmSearchdialog With {.Tag = SearchTag}
            If search.ShowDialog = Windows.Forms.DialogResult.OK Then
                Try
                    If MAINFORM.Usertype.Caption <> "ADMIN" Then
                        ' For non-admin users, an option value of 1 or -1 blocks reprinting. If
                        ' reading the option throws, the error is swallowed and the reprint goes
                        ' ahead.
                        If Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1("DISABLE_REPRINT_EXCEPT_ADMIN"))) = 1 Then Exit Sub
                    End If
                Catch ex As Exception
                End Try
                ' The focused cell is taken as the bill number, so the user must focus the bill
                ' number column before choosing reprint.
                Dim BILLNO As String = GridView1.GetFocusedValue
                ' The layout chosen in the search dialog is passed as its text and its integer
                ' Tag; a Tag that is not an integer throws, and the error is swallowed.
                Set_PrintInfo(BillFor, BILLNO, True, search.SEARCHTXT.Text, CInt(search.SEARCHTXT.Tag), "previewondialog")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Openingstock_Click(sender As Object, e As EventArgs) Handles Openingstock.Click
        Try
            Dim Vno As String = GridView1.GetFocusedValue
            ' A blank focused cell opens nothing.
            If Vno <> "" Then MAINFORM.PurchaseGroup("OPENINGSTOCK", 301, "VIEW", Vno, "Opening Stock")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sets the sub group of the focused product, or of every product of the focused group.
    ''' </summary>
    Private Sub SetSubGroupToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SetSubGroupToolStripMenuItem.Click
        Try
            Dim curvalue As String = GridView1.GetFocusedValue
            If curvalue = "" Then Exit Sub
            Dim SubGroup As String = Cus_Msg_Box("Set SubGroup", "SubGroup of " & curvalue, True, "", "OK")
            ' A cancelled or blank entry leaves the products unchanged.
            If SubGroup Is Nothing OrElse SubGroup.Trim = "" Then Exit Sub
            Dim HT As New Hashtable
            HT.Add("@SubGroup", SubGroup.Trim)
            HT.Add("@Name", curvalue)
            ' The focused value matches either a product name or a parent group name, so choosing
            ' a group updates every non-group product directly under it. Values go in as
            ' parameters, not as SQL text.
            Cmd_ExecuteParameter("Update Master_Product Set SubGroup=@SubGroup Where IsNull(IsGroup,0)=0 And (Name=@Name Or Parent=@Name)", HT)
            Cus_Msg_Box("Updated", "Successfully", False, "", "OK")
        Catch ex As Exception
        End Try
    End Sub
#End Region

End Class
