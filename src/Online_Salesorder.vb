''' <summary>
''' Lists online sales orders that are neither cancelled nor already invoiced, one grid row per
''' order and account. LoadData fills the grid when the form loads. Clicking the "Click" cell puts
''' that order number in the form's Text and sets DialogResult to OK, where a caller reads it.
''' Clicking "Cancel" asks for confirmation, marks the order cancelled in the database and closes
''' with DialogResult Cancel.
''' </summary>
Public Class Online_Salesorder
    Dim Dt As New DataTable
    Dim A_Dt As New DataTable
    Private Sub UploadCustomers_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadData()
    End Sub
    Public Sub LoadData()
        Try
            Dim OrderTable As New DataTable
            OrderTable = General_Class.Get_Datatable("select Vno,AccountID,Sum(Quantity) as Quantity,Sum(Quantity*Rate) as Amount from Onlinesales_order Where ISNULL(REFVNO,'')<>'CANCEL' AND VNo Not In (Select IsNull(RefVno,'0') from Sales_Header) Group By VNo,AccountID Order By VNO  ")
            REPORTGRID.Rows.Clear()
            Dim amountheader = 0
            Dim cno = 0
            For i = 0 To OrderTable.Rows.Count - 1
                REPORTGRID.Rows.Add()
                REPORTGRID.Rows(cno).Cells(VNo.Name).Value = OrderTable.Rows(i)(0)
                REPORTGRID.Rows(cno).HeaderCell.Value = (i + 1).ToString
                ' Each row runs separate lookups for the account name and its Parent, with quotes
                ' doubled in the id.
                REPORTGRID.Rows(cno).Cells(AccountID.Name).Value = General_Class.SingleString("Select Name from Master_Account Where id='" & OrderTable.Rows(i).Item(AccountID.Name).ToString().Replace("'", "''") & "'")
                ' Value shows the account name, and Tag keeps the numeric id.
                REPORTGRID.Rows(cno).Cells(AccountID.Name).Tag = Val(OrderTable.Rows(i).Item(AccountID.Name))
                REPORTGRID.Rows(cno).Cells(Area.Name).Value = General_Class.SingleString("Select Parent from Master_Account Where id='" & OrderTable.Rows(i).Item(AccountID.Name).ToString().Replace("'", "''") & "'")
                REPORTGRID.Rows(cno).Cells(Quantity.Name).Value = OrderTable.Rows(i).Item(Quantity.Name)
                REPORTGRID.Rows(cno).Cells(Amount.Name).Value = Val(OrderTable.Rows(i).Item(Amount.Name))
                REPORTGRID.Rows(cno).Cells(And_Status.Name).Value = "Click"
                REPORTGRID.Rows(cno).Cells(CancelOrder.Name).Value = "Cancel"
                cno += 1
            Next
        Catch ex As Exception
            ' Rows added before an error stay in the grid.
            MsgBox(ex.Message)

        End Try
    End Sub

    Private Sub REPORTGRID_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles REPORTGRID.CellClick
        Try
            If REPORTGRID.Columns(e.ColumnIndex).Name = And_Status.Name Then
                Me.Text = REPORTGRID.Rows(e.RowIndex).Cells(VNo.Name).Value
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
            End If
            If REPORTGRID.Columns(e.ColumnIndex).Name = CancelOrder.Name Then
                If MsgBox("OrderNo:" & REPORTGRID.Rows(e.RowIndex).Cells(VNo.Name).Value & vbCrLf & "Customer:" & REPORTGRID.Rows(e.RowIndex).Cells(AccountID.Name).Value & vbCrLf & "Confirm To Cancel Order!", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    ' The 'CANCEL' marker is what makes LoadData's filter leave this order out.
                    If Not General_Class.Cmd_Execute("Update Onlinesales_order Set RefVNo='CANCEL' Where VNo='" & Val(REPORTGRID.Rows(e.RowIndex).Cells(VNo.Name).Value) & "'") Then MsgBox("Order Not Cancelled")
                End If
                ' The form closes with Cancel whether or not the cancel was confirmed, so the
                ' caller reads no order number.
                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            End If
        Catch ex As Exception

        End Try

    End Sub
End Class
