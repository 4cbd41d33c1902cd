' Handlers on a report grid form that take the grid's focused value as a product name, group name
' or bill number. Most of them let the user pick a target in frmSearchdialog, confirm through
' Cus_Msg_Box, and then write the choice into Master_Product with one concatenated UPDATE,
' doubling single quotes in the values. A success box appears only when Cmd_Execute returns true,
' and most handlers discard exceptions silently. An API message template is stored in
' General_Settings under the report button's name, and SendMSG fills that template once per grid
' row and queues each message as an insert into Settings_Smsdetails.
Partial Public Class MASTER_REPORT2
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub ChangeCategoryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ChangeCategoryToolStripMenuItem.Click
        Dim curvalue As String = GridView1.GetFocusedValue
        ' The CASE maps IsGroup=0 to 'N' and any other value to 'Y'; if the lookup comes back as
        ' an empty string, the handler does nothing.
        Dim ISGROUP As String = SingleString("select case when IsGroup=0 then 'N' Else 'Y' End  from Master_Product Where Name='" & Replace(curvalue, "'", "''") & "'")
        If ISGROUP <> "" Then
            Dim search As New frmSearchdialog With {.Tag = "Benefit"}
            If search.ShowDialog = Windows.Forms.DialogResult.OK Then
                If ISGROUP = "Y" Then
                    If Cus_Msg_Box("Update Group", "Update all product of " & curvalue & " to " & search.SEARCHTXT.Text, False, "", "YESNO") = "YES" Then
                        ' For a group, the Parent column is matched against the focused name, so
                        ' every product under that group changes. The value written is
                        ' SEARCHTXT.Tag, while SEARCHTXT.Text only appears in the prompt.
                        If Cmd_Execute("Update Master_Product Set Benefitname='" & Replace(CStr(search.SEARCHTXT.Tag), "'", "''") & "' Where Parent='" & Replace(curvalue, "'", "''") & "'") Then
                            Cus_Msg_Box("Updated", "Successfully", False, "", "OK")
                        End If
                    End If
                Else
                    If Cus_Msg_Box("Update Product", "Update " & curvalue & " product to " & search.SEARCHTXT.Text, False, "", "YESNO") = "YES" Then
                        ' For a single product, only the row whose Name equals the focused value
                        ' is updated.
                        If Cmd_Execute("Update Master_Product Set Benefitname='" & Replace(CStr(search.SEARCHTXT.Tag), "'", "''") & "' Where Name='" & Replace(curvalue, "'", "''") & "'") Then
                            Cus_Msg_Box("Updated", "Successfully", False, "", "OK")
                        End If
                    End If
                End If

            End If
        End If
    End Sub
    Private Sub BTNChangeGroup_Click_1(sender As Object, e As EventArgs) Handles BTNChangeGroup.Click
        Dim curvalue As String = GridView1.GetFocusedValue

        Try

            Using search As New frmSearchdialog

                search.Tag = "SearchproductGroup"
                If search.ShowDialog = Windows.Forms.DialogResult.OK Then
                    If Cus_Msg_Box("Update Group", "Update product Group of " & curvalue & " to " & search.SEARCHTXT.Text, False, "", "YESNO") = "YES" Then
                        ' Unlike the other handlers, this one stores SEARCHTXT.Text rather than
                        ' its Tag, so the new Parent is the text exactly as the dialog shows it.
                        If Cmd_Execute("Update Master_Product Set Parent='" & Replace(search.SEARCHTXT.Text, "'", "''") & "' Where Name='" & Replace(curvalue, "'", "''") & "'") Then
                            Cus_Msg_Box("Updated", "Successfully", False, "", "OK")
                        End If

                    End If
                End If
            End Using

        Catch ex As Exception

        End Try
    End Sub
    Private Sub BTNSupplier_Click(sender As Object, e As EventArgs) Handles BTNSupplier.Click
        Dim curvalue As String = GridView1.GetFocusedValue

        Try
            Using SEARCH As New frmSearchdialog
                SEARCH.Tag = "ACCOUNT" : SEARCH.Text = "SUPPLIER"
                ' The account type is fixed at 4. When COMPANY_WISE_ACCOUNT_TYPE is set, CON adds
                ' a second condition on its type list and on the current company taken from
                ' MAINFORM.CompanyName.Tag.
                Dim ACCOUNTTYPE As String = "4", CON As String = ""
                If COMPANY_WISE_ACCOUNT_TYPE <> "" Then CON = " And  (Accounttype In (" & COMPANY_WISE_ACCOUNT_TYPE & ") AND cOMPANY='" & MAINFORM.CompanyName.Tag & "') "
                ' With COMPANY_WISE_ACCOUNT_TYPE "4,5" and company tag "C1", the fragment becomes
                ' " AND accounttype IN (4)  And  (Accounttype In (4,5) AND cOMPANY='C1') ". Both
                ' conditions must hold, so only type 4 accounts of that company qualify.
                SEARCH.AccessibleDescription = " AND accounttype IN (" & ACCOUNTTYPE & ") " & CON
                If SEARCH.ShowDialog = Windows.Forms.DialogResult.OK Then
                    If Cus_Msg_Box("Update Supplier", "Update Supplier of " & vbCrLf & vbCrLf & curvalue & vbCrLf & " to " & SEARCH.SEARCHTXT.Text, False, "", "YESNO") = "YES" Then
                        If Cmd_Execute("Update Master_Product Set Supplier='" & Replace(CStr(SEARCH.SEARCHTXT.Tag), "'", "''") & "' Where Name='" & Replace(curvalue, "'", "''") & "'") Then
                            Cus_Msg_Box("Updated", "Successfully", False, "", "OK")
                        End If
                    End If
                End If
            End Using

        Catch ex As Exception

        End Try
    End Sub
    Private Sub BTNChangeBrand_Click(sender As Object, e As EventArgs) Handles BTNChangeBrand.Click
        Dim curvalue As String = GridView1.GetFocusedValue

        Try

            Using search As New frmSearchdialog

                search.Tag = "Searchproductbrand"
                If search.ShowDialog = Windows.Forms.DialogResult.OK Then
                    If Cus_Msg_Box("Update Group", "Update product of " & curvalue & vbCrLf & " to " & search.SEARCHTXT.Text, False, "", "YESNO") = "YES" Then
                        If Cmd_Execute("Update Master_Product Set Manufacturer='" & Replace(CStr(search.SEARCHTXT.Tag), "'", "''") & "' Where Name='" & Replace(curvalue, "'", "''") & "'") Then
                            ' After a successful update, the focused row's Brand cell is set to
                            ' the chosen display text, so the grid shows the change without
                            ' reloading. If the row has no Brand column, the error is ignored.
                            Dim ROWINDEX As Integer = GridView1.FocusedRowHandle
                            Cus_Msg_Box("Updated", "Successfully", False, "", "OK")
                            Try
                                GridView1.SetRowCellValue(ROWINDEX, GridView1.Columns("Brand"), search.SEARCHTXT.Text)
                            Catch ex As Exception

                            End Try


                        End If
                    End If
                End If
            End Using

        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        Dim curvalue As String = GridView1.GetFocusedValue

        Try

            Using search As New frmSearchdialog

                search.Tag = "Searchproductbrand"
                If search.ShowDialog = Windows.Forms.DialogResult.OK Then
                    If Cus_Msg_Box("Update Group", "Update product Group of " & curvalue & vbCrLf & " to " & search.SEARCHTXT.Text, False, "", "YESNO") = "YES" Then
                        ' Every product whose Parent equals the focused value gets the new
                        ' Manufacturer, but only the focused row's Brand cell is refreshed in the
                        ' grid.
                        If Cmd_Execute("Update Master_Product Set Manufacturer='" & Replace(CStr(search.SEARCHTXT.Tag), "'", "''") & "' Where Parent='" & Replace(curvalue, "'", "''") & "'") Then
                            Dim ROWINDEX As Integer = GridView1.FocusedRowHandle
                            Cus_Msg_Box("Updated", "Successfully", False, "", "OK")
                            Try
                                GridView1.SetRowCellValue(ROWINDEX, GridView1.Columns("Brand"), search.SEARCHTXT.Text)
                            Catch ex As Exception

                            End Try


                        End If
                    End If
                End If
            End Using

        Catch ex As Exception

        End Try
    End Sub

    Private Sub APIConfigure_Click(sender As Object, e As EventArgs) Handles APIConfigure.Click
        Try
            Dim SAVED As Boolean = False
            Dim RPTNAME As String = ""
            RPTNAME = Reportbutton.Name
            ' The text returned by Cus_Msg_Box becomes the template that SendMSG fills; Value6 is
            ' always written as an empty string.
            Dim VALUE1 As String = Cus_Msg_Box("Enter API " & RPTNAME, "API Message", True, APIMessage, "OK")
            Dim VALUE2 As String = ""
            ' This is a count-then-write upsert keyed on DESCRIPTION = the report button name.
            ' When no row matches, a new row is inserted; otherwise every matching row is updated.
            If SingleInteger("Select Count(*) From General_Settings WHERE DESCRIPTION='" & RPTNAME & "'", False) = 0 Then
                SAVED = Cmd_Execute("Insert Into General_Settings (Value5,Value6,DESCRIPTION) Values('" & Replace(VALUE1, "'", "''") & "','" & VALUE2 & "','" & RPTNAME & "')")
            Else
                SAVED = Cmd_Execute("UPDATE General_Settings SET Value5='" & Replace(VALUE1, "'", "''") & "', Value6='" & VALUE2 & "' WHERE DESCRIPTION='" & RPTNAME & "'")
            End If

            If SAVED Then MsgBox("Stored Successfully")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BTN_SendAPI_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BTN_SendAPI.ItemClick
        ' Sending runs only for the debtors due balance report, since SendMSG reads that grid's
        ' Phone, Name, Duedays and Balance columns.
        If Reportbutton.Name = MAINFORM.AC_DEBTORS_DUE_BALANCE.Name Then
            SendMSG("ok")
        End If
    End Sub


    ''' <summary>
    ''' When str is "ok", a message is built and queued for each row. When str is "preview", the
    ''' messages are built but nothing is inserted. Any other value only reports the row count.
    ''' </summary>
    Public Sub SendMSG(ByVal str As String)
        Dim btext As String = "", Duedays As String, balance As String = "", vcnt As Integer = 0, Msg As String = ""
        If str = "ok" Or str = "preview" Then
            For nDx As Integer = 0 To GridView1.RowCount - 1

                Dim PHONE As String = GridView1.GetRowCellValue(nDx, GridView1.Columns("Phone"))
                Dim NAme As String = GridView1.GetRowCellValue(nDx, GridView1.Columns("Name"))

                Duedays = "0"
                ' A DBNull Duedays falls back to "0"; Balance is read without that check.
                If Not IsDBNull(GridView1.GetRowCellValue(nDx, GridView1.Columns("Duedays"))) Then Duedays = GridView1.GetRowCellValue(nDx, GridView1.Columns("Duedays"))
                balance = GridView1.GetRowCellValue(nDx, GridView1.Columns("Balance"))
                ' Rows whose phone is not exactly 10 characters are skipped and never counted.
                If PHONE.Length <> 10 Then Continue For
                ' Placeholders are replaced in sequence. With the template "Dear #name##vbn#Due
                ' #balance#", Name "ABC" and Balance "500", the result is "Dear ABC", a line
                ' break, then "Due 500".
                Msg = APIMessage.Replace("#receiver#", PHONE).Replace("#name#", NAme).Replace("#due#", Duedays).Replace("#balance#", balance).Replace("#Company#", MAINFORM.CompanyName.Caption).Replace("#vbn#", vbCrLf)

                If str = "ok" Then
                    ' Each message is only queued as a row with Status '0', fixed BULKSMS labels
                    ' and sender '12345'. The Boolean result from Cmd_Execute is held as a String,
                    ' and vcnt counts the rows whose insert succeeded.
                    Dim REsult As String = Cmd_Execute("insert into [Settings_Smsdetails]([Name],[Form],[Subform],[Action],[Message],[Sender],[Receiver],[Status])" &
                                                         "values ('BULKSMS','BULKSMS','BULKSMS',N'INSERT',N'" & Replace(Msg, "'", "''") & "',N'12345',N'" & Replace(PHONE, "'", "''") & "','0')")
                    If REsult Then
                        vcnt += 1
                    End If
                End If

            Next

        Else
            MsgBox(GridView1.RowCount & " Data's Were Found")
        End If
        If str = "ok" Then
            ' The reported count covers only queued rows, not the skipped ones.
            MsgBox(vcnt & " Were Submitted Successfull")
        End If
    End Sub

    Private Sub PURCHASEBILL_Click(sender As Object, e As EventArgs) Handles PURCHASEBILL.Click
        Try
            Dim search As New frmSearchdialog With {.Tag = "purchaseBill"}
            If search.ShowDialog = Windows.Forms.DialogResult.OK Then
                Try
                    ' The reprint check runs after the bill is chosen. If reading the option
                    ' throws, the error is swallowed and printing proceeds.
                    If MAINFORM.Usertype.Caption <> "ADMIN" Then
                        ' Because of Math.Abs, an option value of either 1 or -1 blocks non-ADMIN
                        ' users. A non-numeric value gives Val = 0, which allows the reprint.
                        If Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1("DISABLE_REPRINT_EXCEPT_ADMIN"))) = 1 Then Exit Sub
                    End If
                Catch ex As Exception
                End Try
                Dim BILLNO As String = GridView1.GetFocusedValue
                ' The focused grid value is passed as the bill number with report key PURCHASE_6.
                ' If SEARCHTXT.Tag is not numeric, CInt throws, the outer Try catches it, and
                ' nothing prints.
                Set_PrintInfo("PURCHASE_6", BILLNO, True, search.SEARCHTXT.Text, CInt(search.SEARCHTXT.Tag), "previewondialog")
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
