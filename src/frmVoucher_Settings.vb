' A settings form for bill page layouts: choosing a BILLFOR entry loads matching rows into DGrid,
' the user edits the default flag, copies and print type, and Save writes each row back by ID.
' Loading and saving both read from and write to a table whose name is the Billtype text plus
' "_page_settings". Both do nothing unless Billtype contains "CUI" or "GUI". The grid columns BID,
' BNAME, BSETDEFAULT, BPRINTTYPE and BCOPY hold the state that the two steps share.
Imports DevExpress.XtraEditors
Public Class frmVoucher_Settings

    ''' <summary>
    ''' Pressing the left button on the title label drags the borderless form. Releasing the label's
    ''' capture and sending message 0xA1 with hit-test 2 makes Windows treat the press as a press on
    ''' the window caption.
    ''' </summary>
    Private Sub TITLELabel_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles TITLELabel.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            TITLELabel.Capture = False
            Dim m As Message = Message.Create(Me.Handle, &HA1, New IntPtr(&H2), IntPtr.Zero)
            Me.DefWndProc(m)
        End If
    End Sub
    ''' <summary>
    ''' Although its name suggests a printer list, this handler runs on BILLFOR selection changes.
    ''' For example, Billtype "CUI" with BILLFOR "Report" reads [CUI_page_settings] rows where
    ''' Billfor='Report'.
    ''' </summary>
    Private Sub PRINTER2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BILLFOR.SelectedIndexChanged

        If Not (Billtype.Text.Contains("CUI") Or Billtype.Text.Contains("GUI")) Then
            Exit Sub
        End If

        Dim tbl As New DataTable

        ' The grid is cleared before the query, so a failed query, whose exception is swallowed,
        ' leaves it empty.
        DGrid.Rows.Clear()
        Try
            ' Null copy and printtype values arrive as 1 and 'Print', so the grid never shows them
            ' blank.
            tbl = General_Class.Get_Datatable("select ID,Billname,setdefault,isnull(copy,1) as copy,isnull(printtype,'Print') as Printtype  from [" & Billtype.Text.Replace("]", "]]") & "_page_settings] Where Billfor='" & BILLFOR.Text.Replace("'", "''") & "'")
            For i As Integer = 0 To tbl.Rows.Count - 1
                DGrid.Rows.Add()

                DGrid.Rows(i).Cells("BID").Value = tbl.Rows(i)("ID")
                DGrid.Rows(i).Cells("BNAME").Value = tbl.Rows(i)("Billname")
                ' Val then Abs turns a stored -1 into 1, and any non-numeric text into 0.
                DGrid.Rows(i).Cells("BSETDEFAULT").Value = Math.Abs(Val(tbl.Rows(i)("SETDEFAULT")))
                DGrid.Rows(i).Cells("BPRINTTYPE").Value = tbl.Rows(i)("PRINTTYPE")
                DGrid.Rows(i).Cells("BCOPY").Value = tbl.Rows(i)("COPY")
            Next

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The list is cleared first, so repeated calls do not duplicate items. Accounts with a numeric
    ''' AccountType from 100 to 440 appear as PARTYTYPE_ID, such as "SALES_12", followed by the
    ''' fixed entries.
    ''' </summary>
    Sub Loaddata_Info()
        Dim tbl As New DataTable

        BILLFOR.Items.Clear()

        tbl = General_Class.Get_Datatable("select PARTYTYPE + '_' + CONVERT(NVARCHAR(15), ID) FROM MASTER_ACCOUNT " & _
                            "WHERE (CASE WHEN ISNUMERIC(AccountType)=1 THEN CONVERT(BIGINT, AccountType ) END BETWEEN 100 AND 440) AND (ISNUMERIC(AccountType)=1)")

        For i As Integer = 0 To tbl.Rows.Count - 1
            BILLFOR.Items.Add(tbl.Rows(i)(0))
        Next
        BILLFOR.Items.Add("Report")
        BILLFOR.Items.Add("DayBookEntry")
        BILLFOR.Items.Add("LABENTRY")
        BILLFOR.Items.Add("LABREPORT")
        BILLFOR.Items.Add("DAYCASH")
        BILLFOR.Items.Add("USERCASH")
        BILLFOR.Items.Add("CASH")
        BILLFOR.Items.Add("BANK")
        BILLFOR.Items.Add("HOTELBOOK")
        BILLFOR.Items.Add("HOTELCHECKIN")
        BILLFOR.Items.Add("HOTELCHECKOUT")
        BILLFOR.Items.Add("ORDERFORM")
        BILLFOR.Items.Add("SALARYPRINT")
        BILLFOR.Items.Add("ACCOUNTSENTRY")
        BILLFOR.Items.Add("LABEL4INCH")
        BILLFOR.Items.Add("LABEL5INCH")
        BILLFOR.Items.Add("LABEL8INCH")
        BILLFOR.Items.Add("POINTSISSUE")
        BILLFOR.Items.Add("KOTSALES")
        BILLFOR.Items.Add("Miscellaneous")
        BILLFOR.Items.Add("PRODUCTGROUPPRINT")
        BILLFOR.Items.Add("Internaltransfer")
        BILLFOR.Items.Add("Hold")

    End Sub


    Private Sub btnSAVE_Click(sender As Object, e As EventArgs) Handles btnSAVE.Click
        Dim R As Boolean = False
        ' The check is case-sensitive, so "cui" does not pass.
        If Not (Billtype.Text.Contains("CUI") Or Billtype.Text.Contains("GUI")) Then

            Exit Sub
        End If
        Try
            For i As Integer = 0 To DGrid.Rows.Count - 1

                ' The loop stops at the first UPDATE that fails, so the message shows only when
                ' every row was saved. An empty grid shows no message.
                R = General_Class.Cmd_Execute("UPDATE [" & Billtype.Text.Replace("]", "]]") & "_page_settings] SET SetDefault='" & Val(DGrid.Rows(i).Cells("BSetDefault").Value) & "',Copy='" & Convert.ToString(DGrid.Rows(i).Cells("BCopy").Value).Replace("'", "''") & "',Printtype ='" & Convert.ToString(DGrid.Rows(i).Cells("BPrinttype").Value).Replace("'", "''") & "' WHERE ID='" & Convert.ToString(DGrid.Rows(i).Cells("BID").Value).Replace("'", "''") & "'")
                If R = False Then Exit For

            Next

        Catch ex As Exception

        End Try


        ' R stays False when an exception is swallowed, and no failure message is ever shown.
        If R = True Then
            MsgBox("Update Succeed")

            Exit Sub
        End If

    End Sub

    Private Sub INVOICESETTINGS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Loaddata_Info()
    End Sub

    Private Sub DGrid_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DGrid.CellEndEdit

        ' An edit in column 4 is expanded from its first letter, in any case: "dialog" becomes
        ' "PreviewOnDialog". Text starting with any other letter stays as typed.
        If e.ColumnIndex = 4 Then
            If DGrid.CurrentCell.Value.ToString.ToLower.StartsWith("t") Then
                DGrid.CurrentCell.Value = "PreviewOnTab"
            ElseIf DGrid.CurrentCell.Value.ToString.ToLower.StartsWith("d") Then
                DGrid.CurrentCell.Value = "PreviewOnDialog"
            ElseIf DGrid.CurrentCell.Value.ToString.ToLower.StartsWith("p") Then
                DGrid.CurrentCell.Value = "Print"
            End If
        End If

    End Sub


End Class
