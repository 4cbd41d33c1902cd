''' <summary>
''' Shows the Cash_Body lines of one salary voucher for a chosen date, and lets the user add, delete
''' and print salary vouchers. LDate holds the date twice: Text as dd/MM/yyyy for display and Tag as
''' yyyy-MM-dd, which LoadData writes into its SQL. LoadData fills grid GV with a highlighted
''' voucher header row and one row per employee line, and sums them into LAmount and LPaid. The new,
''' delete, date and refresh handlers each finish by calling LoadData, so the grid reflects the
''' database after every change.
''' </summary>
Public Class Main_Salarypayment
#Region "Variable Declarations"

#End Region
    Public Salestype_Tag As Integer = 0
    Public Salestype_Text As String = ""

    Private Sub PanelControl17_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    ''' <summary>
    ''' Opens the search dialog in "PendingSalary" mode. The chosen text and the current date go to
    ''' the salary credit form, and the grid reloads only if both dialogs return OK.
    ''' </summary>
    Private Sub BTNNEw_Click(sender As Object, e As EventArgs) Handles BTNNEw.Click
        Dim mtxt As String
        Using frm As New frmSearchdialog
        frm.Tag = "PendingSalary"
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            mtxt = frm.SEARCHTXT.Text
            Using F As New frmSalarycredits
            ' The credit form gets both date formats, so it works on the same day the grid is
            ' showing.
            F.TDate.Tag = LDate.Tag
            F.TDate.Text = LDate.Text
            F.LSalaryinfo.Text = frm.SEARCHTXT.Text
            If F.ShowDialog = Windows.Forms.DialogResult.OK Then
                LoadData(frm.SEARCHTXT.Text)
            End If
            End Using

        End If
        End Using

    End Sub

    ''' <summary>
    ''' Sets LDate to today before LoadData runs, because the query reads LDate.Tag.
    ''' </summary>
    Private Sub Master_Order_Jwellary_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LDate.Text = Format(Today.Date, "dd/MM/yyyy")
        LDate.Tag = Format(Today.Date, "yyyy-MM-dd")

        LoadData(Format(Today.Date, "MMM-yyyy") + "-Salary")

    End Sub
    ''' <summary>
    ''' Loads the Cash_Body lines of type Salary for the highest VNo dated LDate.Tag, so only the
    ''' latest voucher of that day is listed. Each VNo gets a header row, followed by its employee
    ''' rows.
    ''' </summary>
    Public Sub LoadData(Optional ByVal Str As String = "")
        Try
            Dim mTable As New DataTable

            ' Each column comes from a correlated subquery. SName is the account on the voucher's
            ' Cash_Header, and Debit is that header's amount. The salary figures come from
            ' Salarysummary and default to 0. aid is the account id with a '_' prefix, so VNo &
            ' aid gives each employee row its own key. NetPay is Comment3, or '0' when that is
            ' null.
            mTable = General_Class.Get_Datatable("Select ID,VNo as VNo,'_'+convert(nvarchar(20),Account) as aid,Convert(nvarchar(20),Date,103) as Date,(Select Name from Master_Account Where Id=(Select Account from Cash_Header Where VNo=H.VNo)) as SName,(Select Name from Master_Account Where H.Account =ID) as Name,(Select Phone1 from Master_Account Where H.Account =ID ) as Phone," &
                      "(Select Debit from Cash_Header Where h.VNo =VNo) as Debit,IsNull((Select BasicSalary from Salarysummary Where VNo=h.vno And H.Account=Account),0) as BasicSalary,Isnull((Select Duties from Salarysummary Where VNo=h.vno  And H.Account=Account),0) as Duties,Isnull((Select TWdays from Salarysummary Where VNo=h.vno  And H.Account=Account),0) as TWdays, Credit as Salary,IsNull(Comment3,'0') as NetPay from Cash_Body H Where  vno=(select max(vno) from cash_body where type='Salary' and Date='" & LDate.Tag & "') And type='Salary' Order By Name,VNo  Desc ")
            GV.Rows.Clear()
            Dim mGridRow As Integer = 0
            Dim mVno As String = ""
            LAmount.Text = 0
            LPaid.Text = 0

            For k As Int32 = 0 To mTable.Rows.Count - 1

                ' Inserts a header row whenever VNo changes. With one voucher returned, three
                ' employee lines give four grid rows, and the header is at index 0.
                If mTable.Rows(k)("VNo") <> mVno Then

                    GV.Rows.Add()

                    GV.Rows(mGridRow).Cells(SName.Name).Value = mTable.Rows(k)("SName")
                    GV.Rows(mGridRow).Cells(VNo.Name).Value = mTable.Rows(k)("VNo")
                    ' The header shows the voucher total from Cash_Header.Debit. This value is not
                    ' added to LAmount.
                    GV.Rows(mGridRow).Cells(NetSalary.Name).Value = Val(mTable.Rows(k)("Debit"))
                    ' Only header rows get the "DELETE" text, and the click handler tests for it,
                    ' so deleting works on whole vouchers only.
                    GV.Rows(mGridRow).Cells(Editbutton.Name).Value = "DELETE"
                    GV.Rows(mGridRow).DefaultCellStyle.BackColor = Color.LightGreen
                    GV.Rows(mGridRow).DefaultCellStyle.ForeColor = Color.DarkBlue
                    GV.Rows(mGridRow).Cells(Editbutton.Name).Style.ForeColor = Color.White
                    GV.Rows(mGridRow).Cells(Editbutton.Name).Style.BackColor = Color.Brown
                    GV.Rows(mGridRow).Cells(Editbutton.Name).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
                    GV.Rows(mGridRow).Cells(NetSalary.Name).Style.Alignment = DataGridViewContentAlignment.MiddleLeft

                    ' If the bold font cannot be created, the row keeps its normal font.
                    Try
                        GV.Rows(mGridRow).DefaultCellStyle.Font = New Font(GV.DefaultCellStyle.Font, FontStyle.Bold)
                    Catch ex As Exception

                    End Try
                    mVno = mTable.Rows(k)("VNo")
                    mGridRow = mGridRow + 1

                End If
                GV.Rows.Add()

                GV.Rows(mGridRow).Cells(SName.Name).Style.Alignment = DataGridViewContentAlignment.MiddleRight
                ' The row Tag keeps the Cash_Body ID of the line.
                GV.Rows(mGridRow).Tag = Val(mTable.Rows(k)("ID"))
                GV.Rows(mGridRow).Cells(VNo.Name).Value = mTable.Rows(k)("VNo") & mTable.Rows(k)("aid")
                GV.Rows(mGridRow).Cells(SName.Name).Value = mTable.Rows(k)("Name")
                GV.Rows(mGridRow).Cells(Phone.Name).Value = mTable.Rows(k)("Phone")
                GV.Rows(mGridRow).Cells(BasicSalary.Name).Value = Val(mTable.Rows(k)("BasicSalary"))
                GV.Rows(mGridRow).Cells(WDays.Name).Value = Val(mTable.Rows(k)("TWdays"))
                GV.Rows(mGridRow).Cells(Duty.Name).Value = Val(mTable.Rows(k)("Duties"))
                GV.Rows(mGridRow).Cells(NetSalary.Name).Value = Val(mTable.Rows(k)("Salary"))
                GV.Rows(mGridRow).Cells(Netpay.Name).Value = Val(mTable.Rows(k)("NetPay"))
                ' The totals grow only from employee rows, so LAmount is the sum of Credit and
                ' LPaid is the sum of NetPay.
                LAmount.Text = Val(LAmount.Text) + Val(GV.Rows(mGridRow).Cells(NetSalary.Name).Value)
                LPaid.Text = Val(LPaid.Text) + Val(GV.Rows(mGridRow).Cells(Netpay.Name).Value)

                GV.Rows(mGridRow).Cells(PrintButton.Name).Value = "PRINT"
                GV.Rows(mGridRow).Cells(Editbutton.Name).Style.ForeColor = Color.White
                GV.Rows(mGridRow).Cells(Editbutton.Name).Style.BackColor = Color.Green
                GV.Rows(mGridRow).Cells(Editbutton.Name).Style.Alignment = DataGridViewContentAlignment.MiddleRight
                mGridRow = mGridRow + 1
            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub PGrid_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles GV.CellClick
        Try
            ' This is true only on a header row, because employee rows style the edit cell but
            ' leave its value empty.
            If GV.Columns(e.ColumnIndex).Name = Editbutton.Name And GV.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = "DELETE" Then
                Try

                    Dim mVno As String = GV.Rows(e.RowIndex).Cells(VNo.Name).Value
                    Dim Auth As Boolean = False
                    Using Fr As New PASSWORDFORM

                        If Fr.ShowDialog = Windows.Forms.DialogResult.OK Then
                            ' Any ADMIN or MANAGER user whose password matches the typed text
                            ' gives permission to delete. Single quotes are doubled before the
                            ' text goes into the SQL.
                            If 0 <> General_Class.SingleInteger("select Count(*) from Master_User Where UserType IN ('ADMIN','MANAGER') And Password='" & Replace(Fr.TextBox1.Text, "'", "''") & "'", False) Then
                                If MsgBox("Confirm To Delete This " & mVno & " Voucher?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                                    ' Deletes the voucher's body lines first and then its header,
                                    ' both matched by the plain VNo from the header row.
                                    General_Class.Cmd_Execute("Delete from Cash_Body Where Vno='" & Replace(mVno, "'", "''") & "'")
                                    General_Class.Cmd_Execute("Delete from Cash_Header Where Vno='" & Replace(mVno, "'", "''") & "'")
                                    Me.DialogResult = Windows.Forms.DialogResult.No

                                End If
                            End If
                        End If
                    End Using
                    ' Reloads the grid using the month label stored in LDate.AccessibleName.
                    LoadData(LDate.AccessibleName)
                Catch ex As Exception

                End Try
            End If
            If GV.Columns(e.ColumnIndex).Name = PrintButton.Name Then

                ' A header row sends the plain VNo to print. An employee row sends VNo plus
                ' "_account", which identifies one employee's slip.
                General_Class.Set_PrintInfo("SALARYPRINT", GV.Rows(e.RowIndex).Cells(VNo.Name).Value, False, "", 0, "")

            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the calendar at the current Tag date. On OK it updates all three formats: Tag for the
    ''' query, Text for display and AccessibleName as the "MMM-yyyy-Salary" label. Then it reloads
    ''' the grid.
    ''' </summary>
    Private Sub LDate_Click(sender As Object, e As EventArgs) Handles LDate.Click
        Try
            Dim f As New DATESEARCH
            Dim date2 As Object = sender.Tag
            f.MCalender.SetDate(date2)
            If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                sender.Tag = Format(f.MCalender.SelectionStart.Date, "yyyy-MM-dd")
                sender.Text = Format(f.MCalender.SelectionStart.Date, "dd/MM/yyyy")
                sender.AccessibleName = Format(f.MCalender.SelectionStart.Date, "MMM-yyyy") + "-Salary"
                LoadData(sender.AccessibleName)
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs the Load handler again, which resets the date to today and reloads.
    ''' </summary>
    Private Sub BTNEstimate_Click(sender As Object, e As EventArgs) Handles BTNRefresh.Click
        Master_Order_Jwellary_Load(Nothing, Nothing)
    End Sub

    Private Sub LabelControl1_Click(sender As Object, e As EventArgs) Handles LabelControl1.Click
        ' Starts at 1 to skip the header row at index 0, and prints each employee row in turn.
        For K As Int32 = 1 To GV.RowCount - 1
            General_Class.Set_PrintInfo("SALARYPRINT", GV.Rows(K).Cells(VNo.Name).Value, False, "", 0, "")
        Next

    End Sub

End Class
