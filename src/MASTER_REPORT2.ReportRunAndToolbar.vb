' Runs one report on this form and serves its toolbar. Report_Click splits the report's settings
' and calls OptionDialog, which reloads the option dialog and copies its dates and text boxes into
' shared fields. OptionValue then fills the placeholders in the SQL template from those fields, so
' it must run after OptionDialog. GSTR_1_B_ passes the finished query to a BackgroundWorker whose
' handlers Backhead, backwork and backcomp do the work. MASTER_REPORT_Load saves the report
' button's first settings, and BTNRefresh_Click puts them back before it runs the report again.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports System.Drawing.Printing

Partial Public Class MASTER_REPORT2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns the run of non-digit characters before the first digit, e.g. "INV12to20" gives
    ''' "INV". If the loop ends without meeting a digit, the result is reset to "", so "ABC" also
    ''' gives "".
    ''' </summary>
    Function GetString(str As Object) As String
        GetString = ""
        For i As Integer = 0 To str.ToString.Length - 1

            If IsNumeric(str(i)) = False Then
                GetString = GetString & str(i)
            Else
                Exit Function
            End If

        Next
        GetString = ""
    End Function
    ''' <summary>
    ''' Turns a "prefix start to end" range into a SQL condition, e.g. "INV12to20": V = "INV", the
    ''' rest becomes "12~20", Q = {"12","20"}, result " ( VNo Like 'INV%' And Dbo.removechar(VNo)
    ''' Between 12 And 20 ) ". With no "to", Q(1) throws, and the Catch returns "".
    ''' </summary>
    Function BilltoBill(Str As Object) As String
        Dim Q() As String, V As String
        Try
            V = GetString(Str)
            ' String.Replace throws when V is "" (input that starts with a digit or has none), so
            ' such input also ends in the Catch and returns "". Every occurrence of the prefix is
            ' removed, not just the leading one.
            Str = Str.Replace(V, "").ToString.ToLower.Replace("to", "~")
            Q = Str.ToString.ToLower.Split("~")
            ' Val reads only the leading number of each part, so a non-numeric bound becomes 0.
            BilltoBill = " ( VNo Like '" & Replace(V, "'", "''") & "%' And  Dbo.removechar(VNo) Between " & Val(Q(0)) & " And " & Val(Q(1)) & " ) "
        Catch ex As Exception
            BilltoBill = ""
        End Try
    End Function
    ''' <summary>
    ''' Fills the placeholders in a SQL template. Dates come in yyyy-MM-dd from OptionDialog and
    ''' text fields have their quotes doubled. Each pivot token is filled only if the template
    ''' contains it, so its lookup query runs only when needed.
    ''' </summary>
    Function OptionValue(ByVal Str As String) As String
        Str = Str.Replace("#fromdate#", fromDate).Replace("#todate#", Todate) _
             .Replace("#textname1#", SqlText(textname1)) _
             .Replace("#textname2#", SqlText(textname2)) _
             .Replace("#textname3#", SqlText(textname3)) _
             .Replace("#textname4#", SqlText(textname4)) _
             .Replace("#textname5#", SqlText(textname5)) _
             .Replace("#textname6#", SqlText(textname6)) _
             .Replace("#textname7#", SqlText(textname7)) _
             .Replace("#textname8#", SqlText(textname8)) _
             .Replace("#textname9#", SqlText(textname9))
        ' Val of the company tag gives 0 when the tag is not numeric.
        Str = Str.Replace("#company#", Val(MAINFORM.CompanyName.Tag).ToString)
        Dim billValue As String
        If Str.Contains("#BillToBill#") Then
            billValue = BilltoBill(textname2)
            ' An empty range becomes the always-true condition ''='', so a WHERE clause that holds
            ' the token stays valid.
            If billValue = "" Then billValue = "''=''"
            Str = Str.Replace("#BillToBill#", billValue)
        End If
        If Str.Contains("#Pivotcolumnloc#") Then
            Dim str1 As String
            str1 = Get_Columns_Square("Select Name from Master_Location where company='" & Val(MAINFORM.CompanyName.Tag) & "'")
            Str = Str.Replace("#Pivotcolumnloc#", str1)
        End If
        If Str.Contains("#Pivottotalloc#") Then
            Dim str2 As String
            str2 = Get_Columns_Square_Total("Select Name from Master_Location  where company='" & Val(MAINFORM.CompanyName.Tag) & "'")
            Str = Str.Replace("#Pivottotalloc#", str2)
        End If
        If Str.Contains("#Pivotcolumncom#") Then
            Dim str3 As String
            str3 = Get_Columns_Square("Select Name from Master_Company")
            Str = Str.Replace("#Pivotcolumncom#", str3)
        End If
        If Str.Contains("#Pivottotalcom#") Then
            Dim str4 As String
            str4 = Get_Columns_Square_Total("Select Name from Master_Company")
            Str = Str.Replace("#Pivottotalcom#", str4)
        End If
        If Str.Contains("#MONTHSALESDATEV#") Then
            Dim str5 As String
            ' Month labels are year, zero-padded month number and a three-letter month name. The
            ' padding makes them sort by date even though they are sorted as text.
            str5 = Get_Columns_Square("select date from (Select distinct convert(nvarchar(20),year(date))+'-'+case when len(month(date))=1 then '0' else '' end+ convert(nvarchar(20),month(date))+'-'+convert(nvarchar(20),Left(datename(month,date),3)) as date from SALES_HEADER where DATE between '" & fromDate & "' and '" & Todate & "')t  order by date")
            Str = Str.Replace("#MONTHSALESDATEV#", str5)
        End If
        If Str.Contains("#pivotnetcharges#") Then
            Dim str6 As String
            str6 = Get_Columns_Square("Select (Select Name from Master_account where id=T.Account) from (select Distinct Account  from netcharges_body where contra=1)T")
            Str = Str.Replace("#pivotnetcharges#", str6)
            ' Each "[" in the column list becomes "0 as [", so every bracketed account column gets
            ' a literal zero. This token is replaced only inside the #pivotnetcharges# branch.
            Str = Str.Replace("#pivotzeronetcharges#", str6.Replace("[", "0 as ["))
        End If
        OptionValue = Str
    End Function
    ''' <summary>
    ''' Nothing gives ""; other values have their single quotes doubled so they can go inside a
    ''' quoted SQL literal.
    ''' </summary>
    Private Function SqlText(ByVal value As Object) As String
        If value Is Nothing Then Return ""
        Return value.ToString().Replace("'", "''")
    End Function
    ''' <summary>
    ''' Starts the report asynchronously and returns at once; Report_Click passes its from and to
    ''' values as Num and NumTOT.
    ''' </summary>
    Sub GSTR_1_B_(Str As String, Num As String, NumTOT As String, STitle As String, dtt As DataTable, G_Sort As String, G_Filter As String, ByVal pb As DevExpress.XtraEditors.ProgressBarControl, ByVal frm As Form)

        Try
            pb.Visible = True

            pb.Properties.ShowTitle = True
            pb.Properties.PercentView = True
            pb.EditValue = 0
            pb.Properties.Minimum = 0
            pb.Properties.Maximum = 100

            'Set Position empty space
            pb.Left = (frm.ClientSize.Width - pb.Width) \ 2
            ' Centres the bar in the client area with integer division, e.g. width 800 and bar 300
            ' give Left 250.
            pb.Top = (frm.ClientSize.Height - pb.Height) \ 2

            'this Will Bring the ProgressBar to Front
            pb.BringToFront()
            pb.Update()
            ' Update and DoEvents let the bar paint before the worker starts.
            Application.DoEvents()

            ' Each run gets a new worker with its handlers attached before RunWorkerAsync.
            ' WorkerReportsProgress must be True, or ReportProgress throws
            ' InvalidOperationException.
            Dim bgw As New System.ComponentModel.BackgroundWorker
            bgw.WorkerReportsProgress = True
            AddHandler bgw.DoWork, AddressOf Backhead
            AddHandler bgw.ProgressChanged, AddressOf backwork
            AddHandler bgw.RunWorkerCompleted, AddressOf backcomp
            ' Backhead must unpack this array in this exact order: query, from, to, title, table,
            ' sort, filter.
            bgw.RunWorkerAsync(New Object() {Str, Num, NumTOT, STitle, dtt, G_Sort, G_Filter})

        Catch ex As Exception
            ' Only errors raised while starting are caught here; errors inside the worker are not.
            Error_Update("GSTR_1_B_ Error: " & ex.Message)
            pb.Visible = False
        End Try
    End Sub


    ''' <summary>
    ''' Shows each data row's 1-based position among visible rows, so the numbers follow sorting and
    ''' filtering; group rows are skipped. ImageIndex -1 removes the indicator image.
    ''' </summary>
    Private Sub GridView1_CustomDrawRowIndicator(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles GridView1.CustomDrawRowIndicator
        Dim View As GridView = TryCast(sender, GridView)

        If View.IsDataRow(e.RowHandle) Then
            e.Info.DisplayText = (View.GetVisibleIndex(e.RowHandle) + 1).ToString()
            e.Info.ImageIndex = -1
        End If
    End Sub

    Private Sub GridView1_CustomUnboundColumnData(sender As Object, e As CustomColumnDataEventArgs) Handles GridView1.CustomUnboundColumnData
        ' SNo gets the row handle of the source row, which counts from 0; setting the value is
        ' ignored.
        If e.Column.FieldName = "SNo" And e.IsGetData Then
            e.Value = GridView1.GetRowHandle(e.ListSourceRowIndex)
        End If
    End Sub
    ''' <summary>
    ''' Report_Load runs first because it rebuilds the control list and dialog that supply the
    ''' values read next. There are two date formats: yyyy-MM-dd for SQL and dd/MM/yyyy for the
    ''' subtitle.
    ''' </summary>
    Sub OptionDialog(str As String, Obj As String)
        Dia_String = str
        Report_Load(Nothing, Nothing)
        fromDate = Format(Tfromdate.Value, "yyyy-MM-dd")
        Todate = Format(Ttodate.Value, "yyyy-MM-dd")
        fromdateV = Format(Tfromdate.Value, "dd/MM/yyyy")
        todateV = Format(Ttodate.Value, "dd/MM/yyyy")
        textname1 = Ttextname1.Text
        textname2 = Ttextname2.Text
        textname3 = Ttextname3.Text
        textname4 = Ttextname4.Text
        textname5 = Ttextname5.Text
        textname6 = Ttextname6.Text
        textname7 = Ttextname7.Text
        textname8 = Ttextname8.Text
        textname9 = Ttextname9.Text
    End Sub
    Private Sub Report_Click(sender As System.Object, e As System.EventArgs, Tag As String, AccessibleDescription As String, Description As String, Accessiblename As String, Reportname As String, Optional Obj As String = "", Optional ByVal dtt As DataTable = Nothing)
        Try
            Dim QueryStr As String, FromVal As String, ToVal As String, SortVal As String, FilterVal As String, DiaVal As String
            U_Entry = Nothing
            GridView1.IndicatorWidth = 50
            QueryStr = Tag
            ' AccessibleDescription needs at least five "~"-separated parts: from, to, grid
            ' description, "Sort..." and "Filter...". With fewer, Split indexing throws, the Catch
            ' logs and shows the error, and the report does not run.
            FromVal = AccessibleDescription.Split("~")(0)
            ToVal = AccessibleDescription.Split("~")(1)
            DGV.AccessibleDescription = AccessibleDescription.Split("~")(2)
            ' Replace removes every "Sort" in the part, e.g. "SortVNo" gives "VNo", and "Filter"
            ' is removed the same way below.
            SortVal = AccessibleDescription.Split("~")(3).Replace("Sort", "")
            FilterVal = AccessibleDescription.Split("~")(4).Replace("Filter", "")
            SubTitle = Description
            DiaVal = Accessiblename
            Report_Name = Reportname
            DGV.AccessibleName = Reportname
            ' Must come before OptionValue, because the placeholders read the fields set here.
            OptionDialog(DiaVal, Obj)
            'Apply
            BTN_Option.Tag = sender
            QueryStr = OptionValue(QueryStr)
            ' The subtitle gets the display dates and the raw text values, without doubled quotes,
            ' because it is shown and not sent to SQL.
            SubTitle = SubTitle.Replace("#fromdate#", fromdateV) _
                                .Replace("#todate#", todateV) _
                                .Replace("#textname1#", textname1) _
                                .Replace("#textname2#", textname2) _
                                .Replace("#textname3#", textname3) _
                                .Replace("#textname4#", textname4) _
                                .Replace("#textname5#", textname5) _
                                .Replace("#textname6#", textname6) _
                                .Replace("#textname7#", textname7) _
                                .Replace("#textname8#", textname8) _
                                .Replace("#textname9#", textname9)
            Reportbutton.Caption = SubTitle
            ' Hidden first; GSTR_1_B_ shows and centres it again.
            ProgressBarControl1.Visible = False
            GSTR_1_B_(QueryStr, FromVal, ToVal, SubTitle, dtt, SortVal, FilterVal, ProgressBarControl1, Me)
            ' Saves the run's six parts joined by "$@$" in the order query, from, to, subtitle,
            ' sort, filter, with the query already filled in.
            RefQuery = QueryStr & "$@$" & FromVal & "$@$" & ToVal & "$@$" & SubTitle & "$@$" & SortVal & "$@$" & FilterVal
            RefDTT = dtt
        Catch ex As Exception
            Error_Update("Report_Click Error: " & ex.Message)
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Opens the grid-adjust dialog under the same Reportbutton.Name key that Rep_GridUpdate_Click
    ''' saves under, and loads its rights and data before showing it.
    ''' </summary>
    Private Sub Rep_GridAdjust_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rep_GridAdjust.Click
        Dim Dia As New Rep_Gridadjust
        Dia.GridName.Text = Reportbutton.Name
        Dia.Rep_Type = "Rep_Grid"
        Dia.Tag = "grid"
        Dia.USER_RIGHTS_Load(sender, e)
        Dia.BTN_SHOW_Click(sender, e)
        If Dia.ShowDialog = Windows.Forms.DialogResult.OK Then

        End If
    End Sub
    ''' <summary>
    ''' Three controls share this handler; it saves GridView1's layout under the report button's
    ''' name.
    ''' </summary>
    Private Sub Rep_GridUpdate_Click(sender As Object, e As EventArgs) Handles Rep_GridUpdate.Click, UpdateTemplateToolStripMenuItem.Click, BTNSaveTemplate.Click
        Grid_Template_Update_Dev(GridView1, Reportbutton.Name)
    End Sub
    ''' <summary>
    ''' Shows the option dialog; any exception is ignored.
    ''' </summary>
    Private Sub BTN_Option_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Option.ItemClick
        Try
            Report_Dialog.Visible = True
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Runs the report again with the button settings saved in MASTER_REPORT_Load; errors are
    ''' ignored here, while Report_Click reports its own.
    ''' </summary>
    Private Sub BTNRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNRefresh.ItemClick
        Try
            V = 0
            ' For these three reports, all nine text filters are cleared before the rerun.
            If Reportbutton_Original = "AC_DEBTOR_SUMMARY" Or Reportbutton_Original = "AC_CREDITORSUMMARY" Or Reportbutton_Original = "AC_DEBTOR_DETAILED" Then
                Ttextname1.Text = ""
                Ttextname2.Text = ""
                Ttextname3.Text = ""
                Ttextname4.Text = ""
                Ttextname5.Text = ""
                Ttextname6.Text = ""
                Ttextname7.Text = ""
                Ttextname8.Text = ""
                Ttextname9.Text = ""
            End If
            Reportbutton.Name = Reportbutton_Original
            Reportbutton.AccessibleDescription = Reportbutton_AccessibleDescription
            Reportbutton.AccessibleName = Reportbutton_DescriptionName
            Reportbutton.Description = Reportbutton_Description
            Reportbutton.Tag = ReportTag
            Report_Dialog.Visible = False
            ' Passes the title control's Name, not its caption, as the report name.
            Report_Click(sender, e, Reportbutton.Tag, Reportbutton.AccessibleDescription, Reportbutton.Description, Reportbutton.AccessibleName, Reportname.Name, "Option", Nothing)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Chooses the edit or print screen by the clicked item's text; any other text does nothing.
    ''' The voucher or name comes from the focused cell, so it depends on which column has focus.
    ''' </summary>
    Private Sub GoTo_EDIT_Click(sender As System.Object, e As System.EventArgs) Handles Sales.Click, Salesreturn.Click, Purchase.Click, Purchasereturn.Click, EditAccount.Click, _
ToolStripMenuItem1.Click, Salesprint.Click, AccountEntry.Click, EditBatchToolStripMenuItem.Click
        Dim Tex As String
        Dim Vno As String
        Dim AccType As Integer
        Tex = sender.text
        Vno = GridView1.GetFocusedValue
        If Tex = "Edit Product" Then
            Goto_Info("EditProduct", Vno, Val(MAINFORM.Username.Tag), 0)
        ElseIf Tex = "Sales" Then
            Goto_Info("Edit_Sales", Vno, Val(MAINFORM.Username.Tag), 0)
        ElseIf Tex = "Salesreturn" Then
            Goto_Info("Edit_Salesreturn", Vno, Val(MAINFORM.Username.Tag), 0)
        ElseIf Tex = "Purchase" Then
            Goto_Info("Edit_Purchase", Vno, Val(MAINFORM.Username.Tag), 0)
        ElseIf Tex = "Purchasereturn" Then
            Goto_Info("Edit_Purchasereturn", Vno, Val(MAINFORM.Username.Tag), 0)
        ElseIf Tex = "Accounts Entry" Then
            Goto_Info("Accounts Entry", Vno, Val(MAINFORM.Username.Tag), 0)
        ElseIf Tex = "Edit Batch" Then
            Goto_Info("EditBatch", Vno, Val(MAINFORM.Username.Tag), 0)
        ElseIf Tex = "Edit Account" Then
            ' The account type is looked up by name with quotes doubled, then passed to the
            ' account editor.
            AccType = SingleInteger("Select accounttype from master_account where name='" & Replace(Vno, "'", "''") & "'", False)
            Call EDIT_ACCOUNT(Nothing, 0, "unknown", AccType, Vno, "")
        ElseIf Tex = "Salesprint" Then
            Call Set_PrintInfo("SALES_1", Vno, False, "", 0, "")
        End If
    End Sub
    ''' <summary>
    ''' Saves the report button's first settings for BTNRefresh_Click; a missing general option
    ''' leaves COMPANY_WISE_ACCOUNT_TYPE as it was.
    ''' </summary>
    Private Sub MASTER_REPORT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ProgressBarControl1.Visible = False
        Try
            COMPANY_WISE_ACCOUNT_TYPE = MAINFORM.GENERAL_OPTIONS_1("COMPANY_WISE_ACCOUNT_TYPE")
        Catch ex As Exception
        End Try

        ' The title label shows the report item's caption, which LoadReport puts on Reportbutton.
        Reportname.Caption = Reportbutton.Caption
        Reportbutton_Original = Reportbutton.Name
        Reportbutton_AccessibleDescription = Reportbutton.AccessibleDescription
        Reportbutton_DescriptionName = Reportbutton.AccessibleName
        Reportbutton_Description = Reportbutton.Description
        ReportTag = Reportbutton.Tag
        ' Cleared until Report_Click stores the control that started the run.
        BTN_Option.Tag = Nothing
        Report_Load(Nothing, Nothing)
        V = 0
    End Sub

    ''' <summary>
    ''' The clicked item's name picks the file filter and export format; if the dialog is cancelled,
    ''' nothing is written.
    ''' </summary>
    Private Sub BTNExport_Click(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BTN_ExpPDF.ItemClick, BTN_ExpExcel.ItemClick, BTN_ExpToText.ItemClick, Btn_ExpExcelX.ItemClick
        Dim chos_Type As New SaveFileDialog
        Dim TYPE As String
        TYPE = e.Item.Name
        If TYPE = BTN_ExpPDF.Name Then
            chos_Type.Filter = "PDF Document | *.pdf"
            chos_Type.DefaultExt = "pdf"
        ElseIf TYPE = BTN_ExpExcel.Name Then
            chos_Type.Filter = "Excel Work Book | *.xls"
            chos_Type.DefaultExt = "xls"
        ElseIf TYPE = Btn_ExpExcelX.Name Then
            chos_Type.Filter = "Excel Work Book | *.xlsx"
            chos_Type.DefaultExt = "xlsx"
        ElseIf TYPE = BTN_ExpToText.Name Then
            chos_Type.Filter = "Text File| *.txt"
            chos_Type.DefaultExt = "txt"
        End If
        If chos_Type.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If TYPE = BTN_ExpPDF.Name Then
                DGV.ExportToPdf(chos_Type.FileName)
            ElseIf TYPE = BTN_ExpExcel.Name Then
                DGV.ExportToXls(chos_Type.FileName)
            ElseIf TYPE = Btn_ExpExcelX.Name Then
                DGV.ExportToXlsx(chos_Type.FileName)
            ElseIf TYPE = BTN_ExpToText.Name Then
                DGV.ExportToText(chos_Type.FileName)
            End If

        End If
    End Sub
    ''' <summary>
    ''' Maps 36 controls by name: the L, T and P versions of Quick, fromdate, todate and textname1
    ''' to textname9. Report_Load calls this on every run through OptionDialog, so the list is
    ''' cleared first and each rebuild starts empty.
    ''' </summary>
    Sub Addtable()
        List.Clear()
        List.Add("Lquick", LQuick)
        List.Add("Lfromdate", Lfromdate)
        List.Add("Ltodate", Ltodate)
        List.Add("Ltextname1", Ltextname1)
        List.Add("Ltextname2", Ltextname2)
        List.Add("Ltextname3", Ltextname3)
        List.Add("Ltextname4", Ltextname4)
        List.Add("Ltextname5", Ltextname5)
        List.Add("Ltextname6", Ltextname6)
        List.Add("Ltextname7", Ltextname7)
        List.Add("Ltextname8", Ltextname8)
        List.Add("Ltextname9", Ltextname9)
        List.Add("Tquick", TQuick)
        List.Add("Tfromdate", Tfromdate)
        List.Add("Ttodate", Ttodate)
        List.Add("Ttextname1", Ttextname1)
        List.Add("Ttextname2", Ttextname2)
        List.Add("Ttextname3", Ttextname3)
        List.Add("Ttextname4", Ttextname4)
        List.Add("Ttextname5", Ttextname5)
        List.Add("Ttextname6", Ttextname6)
        List.Add("Ttextname7", Ttextname7)
        List.Add("Ttextname8", Ttextname8)
        List.Add("Ttextname9", Ttextname9)
        List.Add("Pquick", PQuick)
        List.Add("Pfromdate", Pfromdate)
        List.Add("Ptodate", Ptodate)
        List.Add("Ptextname1", Ptextname1)
        List.Add("Ptextname2", Ptextname2)
        List.Add("Ptextname3", Ptextname3)
        List.Add("Ptextname4", Ptextname4)
        List.Add("Ptextname5", Ptextname5)
        List.Add("Ptextname6", Ptextname6)
        List.Add("Ptextname7", Ptextname7)
        List.Add("Ptextname8", Ptextname8)
        List.Add("Ptextname9", Ptextname9)
    End Sub

    ''' <summary>
    ''' Clears the control map when the form closes.
    ''' </summary>
    Private Sub Report_Dialog1_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        List.Clear()
    End Sub
    Private Sub REPORT_DIALOG_KeyDown(ByVal sender As Object, ByVal e As Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Ctrl+O sets the form's DialogResult to OK, the value a ShowDialog caller checks.
        If My.Computer.Keyboard.CtrlKeyDown = True Then
            If e.KeyCode = Keys.O Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        End If
    End Sub
    ''' <summary>
    ''' Dia_String comes from the report button; company and user captions are copied, and any
    ''' errors doing so are ignored. Addtable runs before LoadDialog so the control map is full
    ''' first.
    ''' </summary>
    Private Sub Report_Load(sender As System.Object, e As System.EventArgs)
        Dia_String = Reportbutton.AccessibleName
        Try
            companyname.Text = MAINFORM.CompanyName.Caption
            Username.Text = MAINFORM.Username.Caption
        Catch ex As Exception
        End Try
        Addtable()
        LoadDialog()
    End Sub

End Class
