' Prepares, checks and lays out the rows of the DGV batch grid, and handles its buttons and keys.
' AssignInfo fills one row's cell Tags with an ID, a quoted date or the text Null, and puts 0 into
' empty rate cells; CheckError separately checks every row's expiry text. Btn_updatetemplate_Click
' writes column layout to GridAdjustment and Template reads it back, both under GridName, which
' defaults to MASTERBATCH. The mode text in AccessibleDescription (NEW, SELECT, EDIT) decides
' which handlers act.
Imports System.Data.SqlClient
Imports System.IO
Imports DevExpress
Partial Public Class MASTER_BATCH
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' A Tag counts as empty when it is Nothing, DBNull or Val reads it as 0, so "abc" counts too.
    ''' An empty BSTAX or BPTAX Tag gets the SingleInteger ID for an accounttype 50, TAXRATE 0
    ''' account, and Null if that is also 0; other columns just get Null. Since Val("Null") is 0, a
    ''' later call treats a Null Tag as empty again.
    ''' </summary>
    Public Sub ASSINGNULLVALUE(ByVal I As Integer, ByVal COLNAME As String)
        Dim CheckNull As Boolean = False
        If DGV.Rows(I).Cells(COLNAME).Tag Is Nothing Then
            CheckNull = True
        End If
        If CheckNull = False Then
            If IsDBNull(DGV.Rows(I).Cells(COLNAME).Tag) = True Then
                CheckNull = True
            End If
        End If
        If CheckNull = False Then
            If Val(DGV.Rows(I).Cells(COLNAME).Tag) = 0 Then
                CheckNull = True
            End If
        End If
        If COLNAME = "BSTAX" Then
            If CheckNull = True Then DGV.Rows(I).Cells(COLNAME).Tag = SingleInteger("SELECT ID FROM MASTER_account WHERE accounttype=50 AND TAXRATE=0", False)
            If Val(DGV.Rows(I).Cells(COLNAME).Tag) = 0 Then DGV.Rows(I).Cells(COLNAME).Tag = "Null"
        ElseIf COLNAME = "BPTAX" Then
            If CheckNull = True Then DGV.Rows(I).Cells(COLNAME).Tag = SingleInteger("SELECT ID FROM MASTER_account WHERE accounttype=50  AND TAXRATE=0", False)
            If Val(DGV.Rows(I).Cells(COLNAME).Tag) = 0 Then DGV.Rows(I).Cells(COLNAME).Tag = "Null"
        Else
            If CheckNull = True Then DGV.Rows(I).Cells(COLNAME).Tag = "Null"
        End If
    End Sub
    ''' <summary>
    ''' Nothing, DBNull or a Val of 0 all become 0, so "abc" turns into 0, while a value such as
    ''' "12abc" is kept as typed.
    ''' </summary>
    Public Sub ASSIGNZEROVALUE(ByVal I As Integer, ByVal COLNAME As String)
        If DGV.Rows(I).Cells(COLNAME).Value Is Nothing Then DGV.Rows(I).Cells(COLNAME).Value = 0 : Exit Sub
        If IsDBNull(DGV.Rows(I).Cells(COLNAME).Value) = True Then DGV.Rows(I).Cells(COLNAME).Value = 0 : Exit Sub
        If Val(DGV.Rows(I).Cells(COLNAME).Value) = 0 Then DGV.Rows(I).Cells(COLNAME).Value = 0 : Exit Sub
    End Sub
    Public Sub AssignInfo(ByVal I As Integer)
        ASSINGNULLVALUE(I, "BSTAX")
        ASSINGNULLVALUE(I, "BPTAX")
        ASSINGNULLVALUE(I, "BColor")
        ASSINGNULLVALUE(I, "BStyle")
        ASSINGNULLVALUE(I, "BPattern")
        ASSINGNULLVALUE(I, "BSize")
        ASSINGNULLVALUE(I, "Cess")
        ASSINGNULLVALUE(I, "BManufacturer")
        ASSINGNULLVALUE(I, "BFREEPRODUCT") : ASSINGNULLVALUE(I, BLocation.Name)
        If ExpiryProduct = True Then
            Try
                ' A Nothing Value throws on ToString and the Catch sets Null. Three parts go to
                ' Get_MMddyyyy in their typed order, wrapped in single quotes.
                Dim DAT As String = DGV.Rows(I).Cells("BEXPIRYDATE").Value.ToString
                Dim DATA As String() = DAT.Split("/")
                If DATA.Length = 3 Then
                    DGV.Rows(I).Cells("BEXPIRYDATE").Tag = "'" + Get_MMddyyyy(DATA(0), DATA(1), DATA(2)) + "'"
                ElseIf DATA.Length = 2 Then
                    If Val(DATA(1)) >= 10 And Val(DATA(1)) <= 50 Then
                        DATA(1) = Val(DATA(1)) + 2000
                        DGV.Rows(I).Cells("BEXPIRYDATE").Tag = "'" + Get_MMddyyyy(28, DATA(0), DATA(1)) + "'"
                    Else
                        DGV.Rows(I).Cells("BEXPIRYDATE").Tag = "'" + Get_MMddyyyy(28, DATA(0), DATA(1)) + "'"
                    End If
                End If
            Catch ex As Exception
                DGV.Rows(I).Cells("BEXPIRYDATE").Tag = "Null"
            End Try
        Else
            DGV.Rows(I).Cells("BEXPIRYDATE").Tag = "Null"
        End If
        ASSIGNZEROVALUE(I, "BSalesrate") : ASSIGNZEROVALUE(I, "BSalesrate1") : ASSIGNZEROVALUE(I, "BSalesrate2") : ASSIGNZEROVALUE(I, "BSalesrate3") : ASSIGNZEROVALUE(I, "BPurchaserate") : ASSIGNZEROVALUE(I, "BMrp") : ASSIGNZEROVALUE(I, "BDiscount") : ASSIGNZEROVALUE(I, "BFREEPRODUCTQTY")
    End Sub

    ''' <summary>
    ''' Stops at the first row whose expiry text fails and returns True, with the reason in that
    ''' row's ErrorText. Earlier rows have their ErrorText cleared, and later rows are not visited.
    ''' Returns False when ExpiryProduct is off or every row passes.
    ''' </summary>
    Public Function CheckError() As Boolean
        Dim Bexpiry As String
        CheckError = False
        If ExpiryProduct = True Then
            Dim I As Integer = 0
            For I = 0 To DGV.Rows.Count - 1
                DGV.Rows(I).ErrorText = ""
                Bexpiry = ""
                If Not IsDBNull(DGV.Rows(I).Cells("BEXPIRYDATE").Value) Then
                    Bexpiry = DGV.Rows(I).Cells("BEXPIRYDATE").Value
                Else
                    Bexpiry = Nothing
                End If
                If Bexpiry Is Nothing Then DGV.Rows(I).ErrorText += " Invalid In DateFormat ||" : Return True
                Dim BE As String = Bexpiry.ToString
                Dim BD() As String = BE.Split("/")
                If BD.Length = 3 Then
                    ' After the range checks the day must also fit the month: 31/4/2025 passes
                    ' them, but DaysInMonth(2025, 4) is 30, so the row is flagged.
                    If Val(BD(0)) >= 1 And Val(BD(0)) <= 31 And Val(BD(1)) >= 1 And Val(BD(1)) <= 12 And Val(BD(2)) >= 2010 And Val(BD(2)) <= 2050 Then
                        If Date.DaysInMonth(BD(2), BD(1)) >= (Val(BD(0))) Then

                        Else
                            DGV.Rows(I).ErrorText += " Error In DateFormat ||"
                        End If
                    Else
                        DGV.Rows(I).ErrorText += " Error In DateFormat ||"
                    End If
                ElseIf BD.Length = 2 Then
                    ' A two-digit year from 10 to 50 is accepted here, to match the +2000 in
                    ' AssignInfo. 13/2030 and 5/2060 are both flagged.
                    If Val(BD(0)) >= 1 And Val(BD(0)) <= 12 And Val(BD(1)) >= 2010 And Val(BD(1)) <= 2050 Then
                        If Date.DaysInMonth(BD(1), BD(0)) >= (Val(BD(0))) Then

                        Else
                            DGV.Rows(I).ErrorText += " Error In DateFormat ||"
                        End If
                    ElseIf Val(BD(0)) >= 1 And Val(BD(0)) <= 12 And Val(BD(1)) >= 10 And Val(BD(1)) <= 50 Then
                        If Date.DaysInMonth(BD(1), BD(0)) >= (Val(BD(0))) Then

                        Else
                            DGV.Rows(I).ErrorText += " Error In DateFormat ||"
                        End If
                    Else
                        DGV.Rows(I).ErrorText += " Error In DateFormat ||"
                    End If
                Else
                    ' Any other part count ends here: "" or "5-2027" gives one part.
                    DGV.Rows(I).ErrorText += " Error In DateFormat ||"
                End If
                If DGV.Rows(I).ErrorText <> "" Then Return True
            Next
        End If
    End Function

    ''' <summary>
    ''' Sno starts at 1 for row index 0. NEWBATCHNO runs only in NEW mode and only while
    ''' replicatework is not set.
    ''' </summary>
    Private Sub DGV_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DGV.RowsAdded
        DGV.Rows(e.RowIndex).Cells(Sno.Name).Value = e.RowIndex + 1
        If replicatework = True Then Exit Sub
        If Me.AccessibleDescription = "NEW" Then NEWBATCHNO(e.RowIndex)
    End Sub
    ''' <summary>
    ''' LPRODUCT gives up the mouse capture, then the press is sent again as WM_NCLBUTTONDOWN on
    ''' HTCAPTION. Windows then treats it as a title-bar press and starts moving the form.
    ''' </summary>
    Private Sub TITLELabel_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            LPRODUCT.Capture = False
            Const WM_NCLBUTTONDOWN As Integer = &HA1
            Const HTCAPTION As Integer = 2
            Dim msgMove As Message = Message.Create(Me.Handle, WM_NCLBUTTONDOWN, New IntPtr(HTCAPTION), IntPtr.Zero)
            Me.DefWndProc(msgMove)
        End If
    End Sub
    ''' <summary>
    ''' A column with no GridAdjustment row yet gets its width, header, visibility and display index
    ''' inserted. A column that already has a row gets only its Width updated.
    ''' </summary>
    Private Sub Btn_updatetemplate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_updatetemplate.Click
        Dim updated As Boolean = False
        If GridName = "" Then GridName = "MASTERBATCH"
        For i As Integer = 0 To DGV.ColumnCount - 1
            If SingleInteger("Select Count(*) From GridAdjustment Where Field='" & Replace(DGV.Columns(i).Name, "'", "''") & "' And GridName='" & Replace(GridName, "'", "''") & "'", False) = 0 Then
                ' Cmd_Execute runs before AndAlso checks the earlier result, so the columns after
                ' a failure are still written. If the grid has no columns, the flag stays False.
                updated = Cmd_Execute("Insert Into GridAdjustment(GridName,Field,Width,LabelName,Visiblity,Display_at)Values('" & Replace(GridName, "'", "''") & "','" & Replace(DGV.Columns(i).Name, "'", "''") & "','" & DGV.Columns(i).Width & "','" & Replace(DGV.Columns(i).HeaderText, "'", "''") & "','" & DGV.Columns(i).Visible & "','" & DGV.Columns(i).DisplayIndex & "')") AndAlso (i = 0 OrElse updated)
            Else
                updated = Cmd_Execute("Update GridAdjustment Set Width='" & DGV.Columns(i).Width & "' Where Field='" & Replace(DGV.Columns(i).Name, "'", "''") & "' And GridName='" & Replace(GridName, "'", "''") & "'") AndAlso (i = 0 OrElse updated)
            End If
        Next
        ' This is True only when every column was stored.
        If updated = True Then
            MsgBox("Stored successfully")
        Else
            MsgBox("Stored failed")
        End If
    End Sub
    ''' <summary>
    ''' Every column is hidden first, so only columns listed for GridName can reappear. Rows come
    ''' back ordered by Display_At, and a NULL Visiblity reads as True.
    ''' </summary>
    Public Sub Template()
        For i As Integer = 0 To DGV.ColumnCount - 1
            DGV.Columns(i).Visible = False
        Next
        Dim dt As New DataTable
        If GridName = "" Then GridName = "MASTERBATCH"
        dt = Get_Datatable("Select Field,Width,ISNull(Visiblity,'True') As Visiblity,LabelName,Display_At From GridAdjustment Where GridName='" + Replace(GridName, "'", "''") + "' Order By Display_At")
        For i As Integer = 0 To dt.Rows.Count - 1
            ' An error, such as a stored Field that is no longer in the grid, skips the rest of
            ' that row's settings and keeps the ones already set.
            Try
                DGV.Columns.Item(dt.Rows(i).Item(0)).Width = Val(dt.Rows(i).Item(1))
                DGV.Columns.Item(dt.Rows(i).Item(0)).Visible = dt.Rows(i).Item(2)
                DGV.Columns.Item(dt.Rows(i).Item(0)).HeaderText = dt.Rows(i).Item(3)
                DGV.Columns.Item(dt.Rows(i).Item(0)).DisplayIndex = Val(dt.Rows(i).Item(4))
                DGV.Columns.Item(dt.Rows(i).Item(0)).SortMode = Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Catch ex As Exception
            End Try
        Next
        ' Order matters here: RawMaterial set to True shows the purchase rate again after Sales
        ' has hidden it.
        If Callbatchfrom = "Sales" Then DGV.Columns("BPurchaserate").Visible = False
        Try
            If RawMaterial = True Then DGV.Columns("BPurchaserate").Visible = True
        Catch ex As Exception
        End Try
        Try
            PRODUCT_OPTION = MAINFORM.GENERAL_OPTIONS_1("PRODUCT_OPTION_" & MAINFORM.Usertype.Caption)
            If Not PRODUCT_OPTION Is Nothing Then
                If PRODUCT_OPTION.Contains("CHANGE BARCODE ACTIVE") Then
                    BTN_ChangeBarcode.Text = "Change Barcode(*)"
                Else
                    BTN_ChangeBarcode.Text = "Change Barcode"
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' NoTop skips exactly one call and then clears itself. The product's batches are numbered by
    ''' ID, and the MIN and MAX ID of row numbers LTop-50 to LTop are taken: LTop 100 covers rows 50
    ''' to 100, and the default of 50 covers rows 1 to 50.
    ''' </summary>
    Public Sub Toprecords()
        If NoTop = True Then NoTop = False : Exit Sub
        If Me.AccessibleDescription = "EDIT" Then
            Try
                If Val(LTop.Text) = 0 Then LTop.Text = 50
                Dim dt As New DataTable
                dt = Get_Datatable("WITH T AS (SELECT ROW_NUMBER ()OVER(ORDER BY ID ) AS SNO,ID,Product  FROM Master_BatchList where product=" & Val(LID.Text) & " ) Select  IsNull(MIN(ID),0) AS MINID,IsNull(MAX(ID),0) AS MAXID from T Where sno BETWEEN " & Val(LTop.Text) - 50 & " AND  " & Val(LTop.Text) & "")
                Dim Minid As Integer = 0, MaxId As Integer = 0
                If dt.Rows.Count <> 0 Then
                    Minid = dt.Rows(0)(0)
                    MaxId = dt.Rows(0)(1)
                End If
                ' An empty range gives 0 and 0 through IsNull. Any error skips LOADDATA silently.
                LTop.Tag = " AND ID BETWEEN " & Minid & " AND " & MaxId & ""
                LOADDATA()
            Catch ex As Exception
            Finally
            End Try
        End If
    End Sub

    Private Sub Control_KeyDown(sender As Object, e As KeyEventArgs) Handles BTN_CHANGE.KeyDown, DGV.KeyDown, BATCHTXT.KeyDown
        If My.Computer.Keyboard.CtrlKeyDown = True Then
            If e.KeyCode = Keys.S Then BTN_CHANGE_Click(sender, e)
            If e.KeyCode = Keys.N Then BTN_New_Click(sender, e)
            If e.KeyCode = Keys.O Then BTN_Select_Click(sender, e)
            ' Ctrl+Delete deletes only in EDIT mode, as shown by BTN_INFO, and only after
            ' confirmation. The row is deleted by its Tag.
            If BTN_INFO.Text = "EDIT" Then
                If e.KeyCode = Keys.Delete AndAlso DGV.CurrentRow IsNot Nothing Then
                    If MsgBox("Confirm to delete it?" & (DGV.CurrentRow.Cells("BatchNo").Value), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then DeleteInfo(DGV.CurrentRow.Tag)
                End If
            End If
        End If
        If e.KeyCode = Keys.Escape Then Me.DialogResult = Windows.Forms.DialogResult.Cancel
        ' The first key press after FirstStop was set True keeps the description; every later
        ' press clears it.
        If FirstStop = False Then Me.AccessibleDefaultActionDescription = ""
        FirstStop = False
    End Sub

    ''' <summary>
    ''' On success the grid's current row is removed, so the caller must pass the current row's ID.
    ''' Returns 1 on success and 0 for a DBNull ID or a failed delete.
    ''' </summary>
    Public Function DeleteInfo(Id As Object) As Integer
        If IsDBNull(Id) = True Then Exit Function
        Dim updated As Boolean = Cmd_Execute("Delete from Master_BatchLIST Where ID=" & Id & "")
        If updated = True Then
            MsgBox("Deleted Successfully")
            DGV.Rows.RemoveAt(DGV.CurrentRow.Index)
            Return 1
        Else
        End If
    End Function
    Private Sub BTNCancel_Click(sender As Object, e As EventArgs) Handles BTNCancel.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub BTN_New_Click(sender As Object, e As EventArgs) Handles BTN_New.Click
        Me.AccessibleDescription = "NEW"
        SEARCHDIALOG_Shown(sender, e)
        ' This is checked after SEARCHDIALOG_Shown has run, so the mode must still be NEW at that
        ' point.
        If GridName = "MASTERBATCH_SALES" And Me.AccessibleDescription = "NEW" Then BPurchaserate.Visible = True
    End Sub

    Private Sub BTN_Select_Click(sender As Object, e As EventArgs) Handles BTN_Select.Click
        Me.AccessibleDescription = "SELECT"
        SEARCHDIALOG_Shown(sender, e)
    End Sub
    Private Sub SEARCHTXT_TextChanged(sender As Object, e As EventArgs) Handles BATCHTXT.TextChanged
        If GridSearch = False Then LOADDATA()
    End Sub

    Private Sub MASTER_BATCH_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Then DGV.Focus()
        If e.KeyCode = Keys.Escape Then Me.DialogResult = Windows.Forms.DialogResult.Cancel
        If My.Computer.Keyboard.CtrlKeyDown = True Then
            ' Oem2 is the slash/question key on a US layout.
            If e.KeyCode = Keys.Oem2 Then ReplicateBatchSpaceToolStripMenuItem_Click(sender, e)
        End If
    End Sub

    Private Sub DGV_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellClick
        Try
            ' A row-header click has ColumnIndex -1, so the column lookup throws, and the Catch
            ' swallows it.
            If "BSCREATE" = DGV.Columns(e.ColumnIndex).Name Then SIZEGENERATE()
        Catch ex As Exception

        End Try
    End Sub

End Class
