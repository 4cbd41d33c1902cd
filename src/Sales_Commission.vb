''' <summary>
''' Lists a points customer's sales bills that have no commission yet, spreads an entered incentive
''' across them in proportion to each bill's amount, and saves each row's incentive back to
''' sales_header. OK_Button picks the customer through a search dialog, LoadUser fills the grid from
''' the database, and Loaddata recomputes the totals after every change. LIncentive_Click reads the
''' total amount in LAmount, which must be current, and BTNUpdate writes the grid to the database.
''' </summary>
Public Class Sales_Commission

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Public Sub LoadUser(ByVal ID As String)
        U_DGV.Rows.Clear()
        Dim dt As New DataTable
        ' Fetches only bills whose commission is null or zero for accounts with this exact name.
        ' Doubling quotes keeps the name inside the SQL literal, and style 3 formats the date as
        ' dd/mm/yy.
        dt = Get_Datatable("select ID,Account,VNo,Convert(nvarchar(20),Date,3) as BDate,Netamount as Amount,(Select Name+','+isnull(City,'')+', ' +isnull(Phone1,'') from Master_account where id=M.Pointscustomer) as Data from sales_header m where isnull(commission,0)=0 And Pointscustomer In (Select id from Master_account where name='" & Replace(ID, "'", "''") & "') Order by Date")
        If dt Is Nothing Then : Exit Sub
        End If
        For I = 0 To dt.Rows.Count - 1
            ' The header label and its account tag come from the first row only.
            If I = 0 Then
                Label1.Text = dt.Rows(I)("data")
                Label1.Tag = dt.Rows(I)("Account")
            End If
            U_DGV.Rows.Add()
            U_DGV.Rows(I).Cells(VNo.Name).Value = dt.Rows(I)("VNo")
            U_DGV.Rows(I).Cells(BDate.Name).Value = dt.Rows(I)("BDate")
            U_DGV.Rows(I).Cells(Amount.Name).Value = dt.Rows(I)("Amount")
            U_DGV.Rows(I).Cells(Edit.Name).Value = "Edit"
        Next
        Loaddata()
    End Sub
    Public Sub Loaddata()
        Try
            ' Totals are rebuilt from zero on each call, and Val turns blank or non-numeric cells
            ' into 0.
            LAmount.Text = 0
            LIncentive.Text = 0
            For I = 0 To U_DGV.Rows.Count - 1
                LAmount.Text = Val(LAmount.Text) + Val(U_DGV.Rows(I).Cells("Amount").Value)
                LIncentive.Text = Val(LIncentive.Text) + Val(U_DGV.Rows(I).Cells("Incentive").Value)
            Next
        Catch ex As Exception
        End Try
    End Sub
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Using frmSearchdialog As New frmSearchdialog
            frmSearchdialog.Tag = "ACCOUNTSALES"
            frmSearchdialog.Text = "POINTS CUSTOMER"
            frmSearchdialog.AccessibleDescription = " AND accounttype IN (3,14) And IsGroup=0"
            If frmSearchdialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                LoadUser(frmSearchdialog.SEARCHTXT.Text)
            End If
        End Using
    End Sub
    Private Sub BTNUpdate_Click(sender As Object, e As EventArgs) Handles BTNUpdate.Click
        If Cus_Msg_Box("Confirm to Update Incentive?", "Update Incentives", False, "", "YESNO") = "YES" Then
            For I = 0 To U_DGV.Rows.Count - 1
                ' Each row is matched by VNo, and a blank incentive is saved as 0.
                Cmd_Execute("Update Sales_Header set commission='" & Val(U_DGV.Rows(I).Cells(Incentive.Name).Value) & "' Where VNo='" & U_DGV.Rows(I).Cells(VNo.Name).Value & "'")
            Next
            ' The dialog closes with Cancel even after a successful save.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If
    End Sub
    Private Sub U_DGV_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles U_DGV.CellEndEdit
        Loaddata()
    End Sub
    Private Sub LIncentive_Click(sender As Object, e As EventArgs) Handles LIncentive.Click, SimpleButton1.Click
        Try
            Dim value As Decimal = 0.0
            Dim Result As Decimal = 0.0
            value = Val(Cus_Msg_Box("Incentives", "Enter Incentives?", True, "", "OK"))
            ' Computes the share per unit of amount. For example, an incentive of 100 over a total
            ' of 2000 gives 0.05, so a 500 bill receives 25.00.
            Result = Val(value) / Val(LAmount.Text)
            For I = 0 To U_DGV.Rows.Count - 1
                U_DGV.Rows(I).Cells(Incentive.Name).Value = Math.Round(Val(Result * U_DGV.Rows(I).Cells(Amount.Name).Value), 2)
            Next
            Loaddata()
        Catch ex As Exception

        End Try
    End Sub
End Class
