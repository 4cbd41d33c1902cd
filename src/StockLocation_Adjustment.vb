''' <summary>
''' Shows, for one product, every location's stock and lets the user either shift quantity between
''' the first two grid rows or, after a manager password check, enter target quantities that are
''' saved to Location_Transfer. On load, LoadProduct fills the grid from Master_Location and the
''' form starts in transfer mode. Label1_Click switches to quantity mode. The OK button runs
''' SaveData, which reads the Qty column and writes one Location_Transfer row per filled location.
''' </summary>
Public Class StockLocation_Adjustment
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    ''' <summary>
    ''' Each StockQty cell keeps two numbers: Value is the summed Stock_Location quantity and Tag is
    ''' the existing Location_Transfer quantity, or 0 when there is none. Rows(i) is read right
    ''' after Rows.Add, so the grid must start empty for row i to be the row just added.
    ''' </summary>
    Public Sub LoadProduct()
        Try
            Dim DtTemp As New DataTable
            DtTemp = Get_Datatable("SELECT ID,Name,IsNull((Select IsNull(sum(qty),0) from Stock_Location Where Product='" & Val(LProductName.Tag) & "'  And Location=M.ID),0) as StockQty,IsNull((Select IsNull(Quantity,0) from Location_Transfer Where Product='" & Val(LProductName.Tag) & "' And Location=M.ID),0) as Qty FROM Master_Location M")
            For i = 0 To DtTemp.Rows.Count - 1
                DGV.Rows.Add()
                DGV.Rows(i).Cells(Location.Name).Tag = DtTemp.Rows(i).Item("Id")
                DGV.Rows(i).Cells(Location.Name).Value = DtTemp.Rows(i).Item("Name")
                DGV.Rows(i).Cells(StockQty.Name).Value = Val(DtTemp.Rows(i).Item("StockQty"))
                DGV.Rows(i).Cells(StockQty.Name).Tag = Val(DtTemp.Rows(i).Item("Qty"))
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Trans becomes True if any row saved and Failed if any did not, so a partial save shows the
    ''' message and still returns OK.
    ''' </summary>
    Public Sub SaveData()
        Try
            Dim Trans As Boolean = False
            Dim Failed As Boolean = False
            For i = 0 To DGV.Rows.Count - 1
                Dim QtyText As String = DGV.Rows(i).Cells(Qty.Name).Value
                If QtyText IsNot Nothing Then
                    ' Blank or spaces-only entries are skipped, leaving that location untouched.
                    If QtyText.Replace(" ", "") <> "" Then
                        If SingleInteger("Select Count(*) from Location_Transfer where Location='" & Val(DGV.Rows(i).Cells(Location.Name).Tag) & "' And Product='" & Val(LProductName.Tag) & "'", False) = 0 Then
                            If Cmd_Execute("Insert Into Location_Transfer(Product,Location,Quantity)Values('" & Val(LProductName.Tag) & "','" & Val(DGV.Rows(i).Cells(Location.Name).Tag) & "','" & Val(DGV.Rows(i).Cells(Qty.Name).Tag) + Val(DGV.Rows(i).Cells(Qty.Name).Value) - Val(DGV.Rows(i).Cells(StockQty.Name).Value) & "')") Then Trans = True Else Failed = True
                        Else
                            ' The stored amount is set so that stock without the old transfer,
                            ' plus the new one, equals the entered quantity. For example, stock 10
                            ' including a stored 3, entered 12: 12 − (10 − 3) = 5.
                            Dim Quan As Decimal = Val(DGV.Rows(i).Cells(Qty.Name).Value) - (Val(DGV.Rows(i).Cells(StockQty.Name).Value) - Val(DGV.Rows(i).Cells(StockQty.Name).Tag))
                            If Cmd_Execute("Update Location_Transfer Set Quantity='" & Quan & "' where Location='" & Val(DGV.Rows(i).Cells(Location.Name).Tag) & "' And Product='" & Val(LProductName.Tag) & "'") Then Trans = True Else Failed = True
                        End If
                    End If
                End If
            Next
            If Failed Then
                MsgBox("Some location quantities could not be saved.")
            End If
            If Trans Then
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        SaveData()
    End Sub
    ''' <summary>
    ''' LProductName.Tag must hold the product id before the form loads, since LoadProduct reads it.
    ''' </summary>
    Private Sub StockLocation_Adjustment_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadProduct()
        Qty.ReadOnly = True
        Transfer.ReadOnly = False
        DGV.Columns(Qty.Name).DefaultCellStyle.BackColor = Color.Gray
        DGV.Columns(Transfer.Name).DefaultCellStyle.BackColor = Color.White
    End Sub
    Private Sub DGV_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellEndEdit
        Try
            ' Column 3 on rows 0 and 1 is mirrored with the opposite sign, and column 2 is
            ' recomputed as column 1 plus column 3. For example, with row 0 column 1 at 10,
            ' entering 4 gives row 1 column 3 = −4 and row 0 column 2 = 14. Any exception, such as
            ' a grid with fewer than two rows, is swallowed.
            If e.ColumnIndex = 3 And e.RowIndex = 0 Then
                DGV.Rows(1).Cells(e.ColumnIndex).Value = -DGV.Rows(0).Cells(e.ColumnIndex).Value
                DGV.Rows(0).Cells(2).Value = Val(DGV.Rows(0).Cells(1).Value) + DGV.Rows(0).Cells(e.ColumnIndex).Value
                DGV.Rows(1).Cells(2).Value = Val(DGV.Rows(1).Cells(1).Value) + DGV.Rows(1).Cells(e.ColumnIndex).Value
            ElseIf e.ColumnIndex = 3 And e.RowIndex = 1 Then
                DGV.Rows(0).Cells(e.ColumnIndex).Value = -DGV.Rows(1).Cells(e.ColumnIndex).Value
                DGV.Rows(1).Cells(2).Value = Val(DGV.Rows(1).Cells(1).Value) + DGV.Rows(1).Cells(e.ColumnIndex).Value
                DGV.Rows(0).Cells(2).Value = Val(DGV.Rows(0).Cells(1).Value) + DGV.Rows(0).Cells(e.ColumnIndex).Value
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click
        Try
            Using objPass As New PASSWORDFORM
                If objPass.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' Single quotes are doubled so the typed text stays inside the SQL literal. A
                    ' match swaps which column is editable, the reverse of the load state.
                    If 0 <> SingleInteger("select Count(*) from Master_User Where UserType IN ('ADMIN','MANAGER') And Password='" & objPass.TextBox1.Text.Replace("'", "''") & "'", False) Then
                        Qty.ReadOnly = False
                        Transfer.ReadOnly = True
                        DGV.Columns(Qty.Name).DefaultCellStyle.BackColor = Color.White
                        DGV.Columns(Transfer.Name).DefaultCellStyle.BackColor = Color.Gray
                    End If
                End If
            End Using
        Catch ex As Exception

        End Try
    End Sub
End Class
