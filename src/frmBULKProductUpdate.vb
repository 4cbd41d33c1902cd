''' <summary>
''' Sets one chosen Master_Batchlist column to a typed value for the batches of one product, or of
''' every product in a group, limited to products whose StockLedger balance is above zero. Loading
''' the form fills the group list, and picking a group fills the product list. When the column name
''' contains "month", the same row filter is reused to rebuild each row's WarrantyDetails text.
''' WarrantyUpdateFailed then tells the click handler whether to hold back the success message.
''' </summary>
Public Class frmBULKProductUpdate

    ''' <summary>
    ''' Reset at the start of each Update_DiscountInfo run, so a failure from an earlier click does
    ''' not carry over.
    ''' </summary>
    Private WarrantyUpdateFailed As Boolean = False

    Private Sub frmBULKProductUpdate_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadGroup()
    End Sub

    Sub LoadGroup()
        Try
            Dim Dt As New DataTable
            Dt = Get_Datatable("Select Name from Master_Product Where Isgroup=1 Order By Name")
            ' Product and column choices belong to the previous group, so they are cleared along
            ' with the group list.
            Groupname.Properties.Items.Clear()
            Productname.Properties.Items.Clear()
            Productname.Text = ""
            Batch.Text = ""
            For i = 0 To Dt.Rows.Count - 1
                Groupname.Properties.Items.Add(Dt.Rows(i)(0))
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Sub LoadProduct()
        Try
            Dim Dt As New DataTable
            Dt = Get_Datatable("Select Name from Master_Product Where Parent='" & Groupname.Text.Replace("'", "''") & "' Order By Name")
            Productname.Properties.Items.Clear()
            ' "All" goes in first, so it always heads the list and selects every product under the
            ' group.
            Productname.Properties.Items.Add("All")
            Batch.Text = ""
            For i = 0 To Dt.Rows.Count - 1
                Productname.Properties.Items.Add(Dt.Rows(i)(0))
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Btn_Update_Click(sender As Object, e As EventArgs) Handles Btn_Update.Click
        Dim Status As Boolean = False
        Dim ConDin As String = ""
        ' If any of the three combos is empty, or the field is not one of the listed columns,
        ' Status stays False and no message is shown.
        If Groupname.Text <> "" And Productname.Text <> "" And Batch.Text <> "" And Batch.Properties.Items.Contains(Batch.Text) Then
            If Productname.Text = "All" Then
                ' A product qualifies only if its summed Receipt minus summed Issued is above
                ' zero; Receipt 10 and Issued 10 gives 0, so it is skipped.
                ConDin = " Where Product In (Select Id from Master_Product Where Parent='" & Groupname.Text.Replace("'", "''") & "') And Product In (Select Product from StockLedger Group By Product Having (IsNull(Sum(Receipt),0)-IsNull(Sum(Issued),0))>0) "
                Status = Cmd_Execute("Update Master_Batchlist Set " & Batch.Text & "='" & Valuetxt.Text.Replace("'", "''") & "' " & ConDin)
            End If
            If Productname.Text <> "All" Then
                ConDin = "  Where Product In (Select Id from Master_Product Where Name='" & Productname.Text.Replace("'", "''") & "') And Product In (Select Product from StockLedger Group By Product Having (IsNull(Sum(Receipt),0)-IsNull(Sum(Issued),0))>0)"
                Status = Cmd_Execute("Update Master_Batchlist Set " & Batch.Text & "='" & Valuetxt.Text.Replace("'", "''") & "' " & ConDin)
            End If
        End If
        If Status = True Then
            If Batch.Text.ToLower.Contains("month") = True Then
                ' ConDin is passed on so the warranty rebuild touches the same rows that were just
                ' updated.
                Update_DiscountInfo(ConDin)
                If WarrantyUpdateFailed = True Then
                    MsgBox("Warranty details were not fully updated.", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
            End If
            Cus_Msg_Box(Batch.Text & "='" & Valuetxt.Text & "'", "Updated Successfully", False, "", "OK")
        End If
    End Sub

    Public Sub Update_DiscountInfo(ByVal condi As String)
        WarrantyUpdateFailed = False
        Try
            Dim ITable As New DataTable
            ITable = Get_Datatable("Select id,IsNull(GMonth,0) as GMonth,IsNull(DMonth,0) as DMonth,IsNull(SMonth,0) as SMonth from Master_Batchlist " & condi & " ")
            For i = 0 To ITable.Rows.Count - 1
                Dim TotalMonth As Integer = 0
                TotalMonth = Val(ITable.Rows(i)("GMonth")) + Val(ITable.Rows(i)("SMonth")) + Val(ITable.Rows(i)("DMonth"))
                Dim MonthYear As String = ""
                If TotalMonth <> 0 Then
                    Dim year As Integer = 0
                    ' For example, 30 months gives year 2 and Month 6, producing "2 Years 6
                    ' Months"; a total of 0 leaves MonthYear empty, so WarrantyDetails is blanked.
                    year = Math.Floor(TotalMonth / 12)
                    Dim Month As Integer = TotalMonth - (year * 12)
                    MonthYear = year & " Years " & Month & " Months"
                End If
                ' Each row is written separately; a failed write sets the flag but the loop goes
                ' on with the remaining rows.
                If Cmd_Execute("Update Master_Batchlist Set WarrantyDetails='" & MonthYear & "' " & "Where ID='" & ITable.Rows(i)("ID") & "' ") = False Then WarrantyUpdateFailed = True
            Next
        Catch ex As Exception
            ' An exception ends the loop, so rows after the failing one keep their old
            ' WarrantyDetails.
            WarrantyUpdateFailed = True
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Groupname_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Groupname.SelectedIndexChanged
        LoadProduct()
    End Sub
End Class
