' Prepares and checks the rows of the batch grid DGV and manages its column layout and keys.
' AssignInfo normalises one row by calling ASSINGNULLVALUE on lookup columns and ASSIGNZEROVALUE
' on amount columns, and turns the expiry text into a quoted date or Null in the cell Tag.
' CheckError validates expiry text row by row. Btn_updatetemplate_Click writes column layout to
' the GridAdjustment table, and Template reads it back by GridName. The form's
' AccessibleDescription holds the NEW or SELECT mode that the row-added and button handlers read.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Partial Public Class MASTER_BATCH1
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' A Tag counts as empty when it is Nothing, DBNull or Val gives 0, so non-numeric text such as
    ''' "abc" also counts as empty. Empty BSTAX and BPTAX Tags get the ID of a zero-rate tax
    ''' account, and they fall back to the text "Null" if that lookup also yields 0. Empty Tags in
    ''' any other column become "Null".
    ''' </summary>
    Public Sub ASSINGNULLVALUE(ByVal I As Integer, ByVal COLNAME As String)
        Dim FLAG As Boolean = False
        If DGV.Rows(I).Cells(COLNAME).Tag Is Nothing Then
            FLAG = True
        End If
        If FLAG = False Then
            If IsDBNull(DGV.Rows(I).Cells(COLNAME).Tag) Then
                FLAG = True
            End If
        End If
        If FLAG = False Then
            If Val(DGV.Rows(I).Cells(COLNAME).Tag) = 0 Then
                FLAG = True
            End If
        End If
        If COLNAME = "BSTAX" Then
            If FLAG Then
                DGV.Rows(I).Cells(COLNAME).Tag = SingleInteger("SELECT ID FROM MASTER_account WHERE accounttype=50 AND TAXRATE=0", False)
            End If
            If Val(DGV.Rows(I).Cells(COLNAME).Tag) = 0 Then
                DGV.Rows(I).Cells(COLNAME).Tag = "Null"
            End If
        Else
            If FLAG Then
                DGV.Rows(I).Cells(COLNAME).Tag = "Null"
            End If
        End If

        If COLNAME = "BPTAX" Then
            If FLAG Then
                DGV.Rows(I).Cells(COLNAME).Tag = SingleInteger("SELECT ID FROM MASTER_account WHERE accounttype=50  AND TAXRATE=0", False)
            End If
            If Val(DGV.Rows(I).Cells(COLNAME).Tag) = 0 Then
                DGV.Rows(I).Cells(COLNAME).Tag = "Null"
            End If
        ElseIf COLNAME <> "BSTAX" Then
            If FLAG Then
                DGV.Rows(I).Cells(COLNAME).Tag = "Null"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Nothing, DBNull and any value Val reads as 0 (such as "" or "abc") become numeric 0. Any
    ''' other value, such as "12.5", is left as it is.
    ''' </summary>
    Public Sub ASSIGNZEROVALUE(ByVal I As Integer, ByVal COLNAME As String)
        If DGV.Rows(I).Cells(COLNAME).Value Is Nothing Then
            DGV.Rows(I).Cells(COLNAME).Value = 0
            Exit Sub
        End If
        If IsDBNull(DGV.Rows(I).Cells(COLNAME).Value) Then
            DGV.Rows(I).Cells(COLNAME).Value = 0
            Exit Sub
        End If
        If Val(DGV.Rows(I).Cells(COLNAME).Value) = 0 Then
            DGV.Rows(I).Cells(COLNAME).Value = 0
            Exit Sub
        End If
    End Sub
    Public Sub AssignInfo(ByVal I As Integer)

        ASSINGNULLVALUE(I, "BSTAX")
        ASSINGNULLVALUE(I, "Unit")
        ASSINGNULLVALUE(I, "BPTAX")
        ASSINGNULLVALUE(I, "BColor")
        ASSINGNULLVALUE(I, "BStyle")
        ASSINGNULLVALUE(I, "BPattern")
        ASSINGNULLVALUE(I, "BSize")
        ASSINGNULLVALUE(I, "BManufacturer")
        ASSINGNULLVALUE(I, "BFREEPRODUCT")
        ' Expiry text is split on "/". Three parts go to Get_MMddyyyy in the order they were
        ' typed. Two parts are treated as month/year on day 28. Any other part count leaves the
        ' Tag unchanged.
        If ExpiryProduct = True Then
            Try

                Dim S() As String = DGV.Rows(I).Cells("BEXPIRYDATE").Value.ToString.Split("/")
                If S.Length = 3 Then
                    DGV.Rows(I).Cells("BEXPIRYDATE").Tag = "'" & Get_MMddyyyy(S(0), S(1), S(2)) & "'"
                ElseIf S.Length = 2 Then
                    ' A two-digit year from 10 to 50 is widened, so "05/25" gives S(1) = "2025"
                    ' and calls Get_MMddyyyy(28, "05", "2025"). Other years, such as "05/2026",
                    ' are passed as typed.
                    If Val(S(1)) >= 10 And Val(S(1)) <= 50 Then

                        S(1) = Val(S(1)) + 2000

                        DGV.Rows(I).Cells("BEXPIRYDATE").Tag = "'" & Get_MMddyyyy(28, S(0), S(1)) & "'"
                    Else

                        DGV.Rows(I).Cells("BEXPIRYDATE").Tag = "'" & Get_MMddyyyy(28, S(0), S(1)) & "'"
                    End If
                End If
            Catch ex As Exception
                DGV.Rows(I).Cells("BEXPIRYDATE").Tag = "Null"
            End Try
        Else
            DGV.Rows(I).Cells("BEXPIRYDATE").Tag = "Null"
        End If
        ASSIGNZEROVALUE(I, "BSalesrate")
        ASSIGNZEROVALUE(I, "BSalesrate1")
        ASSIGNZEROVALUE(I, "BSalesrate2")
        ASSIGNZEROVALUE(I, "BSalesrate3")
        ASSIGNZEROVALUE(I, "BPurchaserate")
        ASSIGNZEROVALUE(I, "BMrp")
        ASSIGNZEROVALUE(I, "BDiscount")
        ASSIGNZEROVALUE(I, "BFREEPRODUCTQTY")

    End Sub
    ''' <summary>
    ''' Returns True at the first row with a bad expiry, after putting the message in that row's
    ''' ErrorText. Earlier rows have their ErrorText cleared, and later rows are not touched. It
    ''' returns False when ExpiryProduct is off or every row passes.
    ''' </summary>
    Public Function CheckError() As Boolean
        CheckError = False

        If ExpiryProduct = True Then
            Dim S As String
            Dim Dt() As String
            For qrow As Integer = 0 To DGV.Rows.Count - 1
                DGV.Rows(qrow).ErrorText = ""
                S = ""

                If Not IsDBNull(DGV.Rows(qrow).Cells("BEXPIRYDATE").Value) Then

                    ' A Value of Nothing also leaves S as Nothing, so blank and DBNull cells both
                    ' fail the next check.
                    S = DGV.Rows(qrow).Cells("BEXPIRYDATE").Value
                Else
                    S = Nothing
                End If
                If S Is Nothing Then

                    DGV.Rows(qrow).ErrorText &= " Invalid In DateFormat ||"
                    Return True
                End If
                Dt = S.ToString.Split("/")
                If Dt.Length = 3 Then
                    ' Three parts are read as day/month/year with a year from 2010 to 2050.
                    ' DaysInMonth rejects days past the month's end, so 31/04/2024 fails because
                    ' April has 30 days.
                    If Val(Dt(0)) >= 1 And Val(Dt(0)) <= 31 And Val(Dt(1)) >= 1 And Val(Dt(1)) <= 12 And Val(Dt(2)) >= 2010 And Val(Dt(2)) <= 2050 Then
                        If Date.DaysInMonth(Dt(2), Dt(1)) < Val(Dt(0)) Then
                            DGV.Rows(qrow).ErrorText &= " Error In DateFormat ||"
                        End If
                    Else
                        DGV.Rows(qrow).ErrorText &= " Error In DateFormat ||"

                    End If
                ElseIf Dt.Length = 2 Then

                    ' Two parts are read as month/year, with either a four-digit year from 2010 to
                    ' 2050 or a two-digit year from 10 to 50, so both 05/2025 and 05/25 pass.
                    If Val(Dt(0)) >= 1 And Val(Dt(0)) <= 12 And Val(Dt(1)) >= 2010 And Val(Dt(1)) <= 2050 Then
                        If Date.DaysInMonth(Dt(1), Dt(0)) < Val(Dt(0)) Then
                            DGV.Rows(qrow).ErrorText &= " Error In DateFormat ||"
                        End If
                    ElseIf Val(Dt(0)) >= 1 And Val(Dt(0)) <= 12 And Val(Dt(1)) >= 10 And Val(Dt(1)) <= 50 Then
                        If Date.DaysInMonth(Dt(1), Dt(0)) < Val(Dt(0)) Then
                            DGV.Rows(qrow).ErrorText &= " Error In DateFormat ||"
                        End If
                    Else
                        DGV.Rows(qrow).ErrorText &= " Error In DateFormat ||"

                    End If
                Else
                    DGV.Rows(qrow).ErrorText &= " Error In DateFormat ||"

                End If
                If DGV.Rows(qrow).ErrorText <> "" Then
                    Return True
                End If
            Next
        End If

    End Function

    ''' <summary>
    ''' In NEW mode each added row gets a batch number from NEWBATCHNO for the index the event
    ''' reports.
    ''' </summary>
    Private Sub DGV_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs) Handles DGV.RowsAdded
        If Me.AccessibleDescription = "NEW" Then
            NEWBATCHNO(e.RowIndex)
        End If
    End Sub

    ''' <summary>
    ''' Pressing the left button on the label drags the borderless form. Capture is released, and
    ''' WM_NCLBUTTONDOWN (&amp;HA1) with HTCAPTION (2) goes to the default window procedure, so
    ''' Windows moves the window as if its caption were dragged.
    ''' </summary>
    Private Sub TITLELabel_MouseDown(sender As Object, e As MouseEventArgs) Handles LProduct.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            LProduct.Capture = False
            Dim msg As Message = _
                Message.Create(Me.Handle, &HA1, _
                               New IntPtr(2), IntPtr.Zero)
            Me.DefWndProc(msg)
        End If
    End Sub

    ''' <summary>
    ''' _flag starts True only if the grid has columns and is ANDed with every command result, so
    ''' one failed insert or update reports failure. Unknown columns are inserted with width,
    ''' header, visibility and display index, but known columns only get their width updated. Single
    ''' quotes are doubled to keep names valid inside SQL string literals.
    ''' </summary>
    Private Sub Btn_updatetemplate_Click(sender As Object, e As EventArgs) Handles BTN_UpTempate.Click
        Dim _flag As Boolean = DGV.ColumnCount > 0
        If GridName = "" Then GridName = "MASTERBATCH"
        For i As Integer = 0 To DGV.ColumnCount - 1

            If SingleInteger("Select Count(*) From GridAdjustment Where Field='" & DGV.Columns(i).Name.Replace("'", "''") & "' And GridName='" & GridName.Replace("'", "''") & "'", False) = 0 Then
                _flag = Cmd_Execute("Insert Into GridAdjustment(GridName,Field,Width,LabelName,Visiblity,Display_at)Values('" & GridName.Replace("'", "''") & "','" & DGV.Columns(i).Name.Replace("'", "''") & "','" & DGV.Columns(i).Width & "','" & DGV.Columns(i).HeaderText.Replace("'", "''") & "','" & DGV.Columns(i).Visible & "','" & DGV.Columns(i).DisplayIndex & "')") And _flag
            Else
                _flag = Cmd_Execute("Update GridAdjustment Set Width='" & DGV.Columns(i).Width & "' Where Field='" & DGV.Columns(i).Name.Replace("'", "''") & "' And GridName='" & GridName.Replace("'", "''") & "'") And _flag

            End If
        Next
        If _flag Then
            MsgBox("Stored successfully")
        Else
            MsgBox("Stored failed")
        End If
    End Sub
    ''' <summary>
    ''' Every column is hidden first, so only columns that have a GridAdjustment row and a true
    ''' Visiblity are shown. A null Visiblity counts as 'True'. Rows come ordered by Display_At, so
    ''' DisplayIndex values are set in ascending order.
    ''' </summary>
    Public Sub Template()
        For I As Integer = 0 To DGV.ColumnCount - 1
            DGV.Columns(I).Visible = False
        Next
        Dim DT As New DataTable
        If GridName = "" Then GridName = "MASTERBATCH"
        DT = Get_Datatable("Select Field,Width,ISNull(Visiblity,'True') As Visiblity,LabelName,Display_At From GridAdjustment Where GridName='" & GridName.Replace("'", "''") & "' Order By Display_At")
        For I As Integer = 0 To DT.Rows.Count - 1
            Try
                DGV.Columns(DT.Rows(I).Item(0)).Width = Val(DT.Rows(I).Item(1))
                DGV.Columns(DT.Rows(I).Item(0)).Visible = DT.Rows(I).Item(2)
                DGV.Columns(DT.Rows(I).Item(0)).HeaderText = DT.Rows(I).Item(3)
                DGV.Columns(DT.Rows(I).Item(0)).DisplayIndex = Val(DT.Rows(I).Item(4))
                DGV.Columns(DT.Rows(I).Item(0)).SortMode = DataGridViewColumnSortMode.NotSortable
            Catch ex As Exception

            End Try
        Next


        If Callbatchfrom = "Sales" Then
            DGV.Columns("BPurchaserate").Visible = False
        End If
        ' RawMaterial is checked after the Sales rule, so it shows BPurchaserate even for Sales.
        Try
            If RawMaterial = True Then
                DGV.Columns("BPurchaserate").Visible = True
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' With Ctrl held, S, N and O run the change, new and select buttons. Ctrl+Delete in EDIT mode
    ''' deletes the current row after confirmation. Escape cancels the dialog.
    ''' AccessibleDefaultActionDescription survives only the first keystroke while FirstStop is
    ''' True, and every later key clears it.
    ''' </summary>
    Private Sub Control_KeyDown(sender As Object, e As KeyEventArgs) Handles BTN_CHANGE.KeyDown, BATCHTXT.KeyDown, DGV.KeyDown
        If My.Computer.Keyboard.CtrlKeyDown Then
            If e.KeyCode = Keys.S Then
                BTN_CHANGE_Click(sender, e)
            End If
            If e.KeyCode = Keys.N Then
                BTN_New_Click(sender, e)
            End If
            If e.KeyCode = Keys.O Then
                BTN_Select_Click(sender, e)
            End If
            If BTN_info = "EDIT" Then
                If e.KeyCode = Keys.Delete AndAlso Me.DGV.CurrentRow IsNot Nothing Then
                    If MsgBox("Confirm to delete it?" & Me.DGV.CurrentRow.Cells("BatchNo").Value, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        Me.DeleteInfo(Me.DGV.CurrentRow.Tag)
                    End If
                End If
            End If
        End If
        If e.KeyCode = Keys.Escape Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If
        If FirstStop = False Then
            Me.AccessibleDefaultActionDescription = ""
        End If
        FirstStop = False
    End Sub
    ''' <summary>
    ''' Id comes from the row Tag and is placed in the SQL unquoted, so it must be numeric. DBNull
    ''' returns 0 without a query. On success the grid's current row is removed and 1 is returned.
    ''' On failure the function ends without a Return and yields 0.
    ''' </summary>
    Public Function DeleteInfo(ByVal Id) As Integer

        If IsDBNull(Id) Then
            Return 0
        End If
        Dim _Flag As Boolean = Cmd_Execute("Delete from Master_BatchLIST Where ID=" & Id)
        If _Flag = True Then
            MsgBox("Deleted Successfully")
            Me.DGV.Rows.RemoveAt(Me.DGV.CurrentRow.Index)
            Return 1
        Else

        End If
    End Function

    Private Sub BTNCancel_Click(sender As Object, e As EventArgs) Handles BTNCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' The mode is set before the shown handler runs again so that it loads for a new batch. The
    ''' sales grid then also shows the purchase rate column.
    ''' </summary>
    Private Sub BTN_New_Click(sender As Object, e As EventArgs) Handles BTN_New.Click
        Me.AccessibleDescription = "NEW"
        SEARCHDIALOG_Shown(sender, e)
        If GridName = "MASTERBATCH_SALES" And Me.AccessibleDescription = "NEW" Then
            BPurchaserate.Visible = True
        End If
    End Sub
    Private Sub BTN_Select_Click(sender As Object, e As EventArgs) Handles BTN_Select.Click
        Me.AccessibleDescription = "SELECT"
        SEARCHDIALOG_Shown(sender, e)
    End Sub
    Private Sub SEARCHTXT_TextChanged(sender As Object, e As EventArgs) Handles BATCHTXT.TextChanged
        ' While GridSearch is set, typing does not reload the data.
        If Not GridSearch Then LOADDATA()
    End Sub
    Private Sub MASTER_BATCH_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Up and Down move focus to the grid so the arrows browse rows from anywhere on the form.
        If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Then
            Me.DGV.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If
    End Sub

    ''' <summary>
    ''' Clicking a cell in the BSCREATE column runs SIZEGENERATE. A row-header click has ColumnIndex
    ''' -1, and the exception from Columns(-1) is swallowed here.
    ''' </summary>
    Private Sub DGV_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellClick
        Try
            If "BSCREATE" = Me.DGV.Columns(e.ColumnIndex).Name Then
                SIZEGENERATE()
            End If
        Catch ex As Exception

        End Try

    End Sub
End Class
