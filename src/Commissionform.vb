Public Class Commissionform
    Public vno As String = ""
    ''' <summary>
    ''' Customer key that both queries compare against Pointscustomer.
    ''' </summary>
    Public PC As Integer = 0
    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Commissionform_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If My.Computer.Keyboard.CtrlKeyDown Then
            If e.KeyCode = Keys.O Then
                opendata()
            ElseIf e.KeyCode = Keys.I Then
                Loaddata()
            End If
        End If
    End Sub

    Private Sub Commissionform_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Loaddata()
    End Sub

    Public Sub Loaddata()
        Try
            ' Rows(i) below assumes the grid starts empty, so that each grid index matches its
            ' TEMP row.
            PGrid.Rows.Clear()
            Dim TEMP As New DataTable
            ' Style 103 formats the date as dd/mm/yyyy text. The filter isNull(Commission,0)=0
            ' selects bills with a null or zero commission.
            TEMP = General_Class.Get_Datatable("Select ID,VNo,Convert(NVarchar(20),Date,103) as Date,InvoiceValue,Convert(decimal(15,2),Isnull(Commission,0)) as Commission from Sales_Header Where (Pointscustomer ='" & PC & "' ) and isNull(Commission,0)=0")
            For i As Integer = 0 To TEMP.Rows.Count - 1
                PGrid.Rows.Add()
                ' btnsave_Click reads this ID back as the WHERE key of its update.
                PGrid.Rows(i).Tag = Val(TEMP.Rows(i).Item("ID"))
                PGrid.Rows(i).Cells(1).Value = TEMP.Rows(i).Item("Vno")
                PGrid.Rows(i).Cells(2).Value = TEMP.Rows(i).Item("Date")
                PGrid.Rows(i).Cells(3).Value = TEMP.Rows(i).Item("InvoiceValue")
                ' Here the commission goes to index 0, while opendata writes it through
                ' Commission.Name.
                PGrid.Rows(i).Cells(0).Value = TEMP.Rows(i).Item("Commission")
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Commissionform_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Try
            PGrid.Focus()
            ' This places the cursor on the first row's commission cell. With no rows, Rows(0)
            ' throws, and the empty Catch ignores it.
            PGrid.CurrentCell = PGrid.Rows(0).Cells(Commission.Name)
        Catch ex As Exception
        End Try
    End Sub
    Public Sub Loaddatainfo()
        Try
            Dim total As Double = 0
            For i As Integer = 0 To PGrid.Rows.Count - 1
                ' Val turns blank or non-numeric cells into 0. For example, cells 12.5, "" and 7
                ' give a total of 19.5.
                total = total + Val(PGrid.Rows(i).Cells(Commission.Name).Value)
            Next
            totalinfo.Text = total
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnsave_Click(sender As Object, e As EventArgs) Handles btnsave.Click
        Try
            For i As Integer = 0 To PGrid.Rows.Count - 1
                ' Every listed row is written, including rows left at 0. DialogResult becomes OK
                ' once any update reports success; a bill whose update fails is named in a message.
                If General_Class.Cmd_Execute("Update Sales_Header Set Commission='" & Val(PGrid.Rows(i).Cells(Commission.Name).Value) & "' Where ID='" & Val(PGrid.Rows(i).Tag) & "'") Then
                    Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Else
                    MsgBox(PGrid.Rows(i).Cells(1).Value & " failed, please check the error", MsgBoxStyle.Critical)
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    Public Sub opendata()
        Try
            PGrid.Rows.Clear()
            Dim TEMP As New DataTable
            ' top(20) with order by id desc keeps the 20 highest IDs among bills that have a
            ' non-zero commission.
            TEMP = General_Class.Get_Datatable("Select top(20) ID,VNo,isNull(Commission,0) as Commission,Convert(NVarchar(20),Date,103) as Date,InvoiceValue from Sales_Header Where Pointscustomer ='" & PC & "' and isNull(Commission,0)<>0 order by id desc")
            For i As Integer = 0 To TEMP.Rows.Count - 1
                PGrid.Rows.Add()
                PGrid.Rows(i).Tag = Val(TEMP.Rows(i).Item("ID"))
                PGrid.Rows(i).Cells(1).Value = TEMP.Rows(i).Item("Vno")
                ' The column order differs from Loaddata, so cells are set by index or name rather
                ' than by query position.
                PGrid.Rows(i).Cells(Commission.Name).Value = TEMP.Rows(i).Item("Commission")
                PGrid.Rows(i).Cells(2).Value = TEMP.Rows(i).Item("Date")
                PGrid.Rows(i).Cells(3).Value = TEMP.Rows(i).Item("InvoiceValue")
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub PGrid_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles PGrid.CellEndEdit
        Try
            ' The total is recomputed over every row after each edit, so it always reflects the
            ' current grid.
            Loaddatainfo()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles PGrid.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Try
                    PGrid.Focus()
                Catch ex As Exception
                End Try
            End If
            If e.KeyCode = Keys.Escape Then
                Me.DialogResult = System.Windows.Forms.DialogResult.OK

            End If
            If My.Computer.Keyboard.CtrlKeyDown Then
                If e.KeyCode = Keys.S Then
                    ' The Ctrl+S shortcut reuses the save handler. The KeyEventArgs passes as
                    ' EventArgs because it derives from that type.
                    btnsave_Click(sender, e)
                End If

            End If
            If My.Computer.Keyboard.CtrlKeyDown Then
                If e.KeyCode = Keys.O Then
                    opendata()
                ElseIf e.KeyCode = Keys.I Then
                    Loaddata()
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub BTNOpen_Click(sender As Object, e As EventArgs) Handles BTNOpen.Click
        opendata()
    End Sub
End Class
