Partial Public Class MASTER_BATCH
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Clears the Stopsales flag on the batch whose ID is held in the current row's Tag.
    ''' Cmd_Execute returns True on success, and only then is the row's text colour set back to
    ''' black. A failed update leaves the row as it was and shows a message.
    ''' </summary>
    Private Sub BTNStartSales_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BTNStartSales.Click
        Try
            Dim id As Integer = Val(DGV.CurrentRow.Tag)
            If Cmd_Execute("Update Master_BatchList Set Stopsales='0'  Where ID='" & id & "'") = True Then
                DGV.CurrentRow.DefaultCellStyle.ForeColor = Color.Black
            Else
                MsgBox("Sales could not be started for this batch.")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Asks for confirmation first. It then nulls the free product for the current batch, zeroes
    ''' both free quantities and empties the free description. Last, it blanks the row header text.
    ''' </summary>
    Private Sub RemoveAllFreeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RemoveAllFreeToolStripMenuItem.Click
        Try
            If MsgBox("Confirm To Clear It's Free?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Cmd_Execute("Update master_batchlist Set FreeProduct=Null ,FreeProductQty=0 ,FreeManualQty=0,Freedescriptions='' Where ID='" & Val(DGV.CurrentRow.Tag) & "'")
                DGV.CurrentRow.HeaderCell.Value = ""
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A button caption that contains "*" skips the password prompt. Otherwise the typed password
    ''' must match at least one ADMIN or MANAGER user, giving a non-zero count, before cHANGEBARCODE
    ''' runs. A cancelled dialog or an unmatched password does nothing and shows no message.
    ''' </summary>
    Private Sub BTN_ChangeBarcode_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BTN_ChangeBarcode.Click
        Try
            If BTN_ChangeBarcode.Text.Contains("*") Then
                cHANGEBARCODE()
            Else
                Using f As New PASSWORDFORM
                    If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                        ' Quotes in the typed password are doubled so it stays inside the SQL
                        ' literal.
                        If SingleInteger("select Count(*) from Master_User Where UserType IN ('ADMIN','MANAGER') And Password='" & f.TextBox1.Text.Replace("'", "''") & "'", False) <> 0 Then
                            cHANGEBARCODE()
                        End If
                    End If
                End Using
            End If


        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Opens with the current batch number already filled in. InputBox returns an empty string on
    ''' Cancel, so cancelling and clearing the box both stop without a change. After confirmation,
    ''' the batch row is updated by the ID in the row Tag. The cell takes the new value only when
    ''' that update succeeds.
    ''' </summary>
    Sub cHANGEBARCODE()
        Try
            Dim Aobject As String
            Aobject = InputBox("Enter Barcode?", "Barcode", CStr(DGV.CurrentRow.Cells(BatchNo.Name).Value), 0)
            If Aobject = "" Then Exit Sub
            If MsgBox("Confirm To Change This Barcode,Old: " & DGV.CurrentRow.Cells(BatchNo.Name).Value & " New:" & Aobject, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Dim CODE As Integer = Val(DGV.CurrentRow.Tag)
                If General_Class.Cmd_Execute("Update Master_BatchList Set BatchNo='" & Aobject.Replace("'", "''") & "' Where ID=" & CODE) = True Then
                    DGV.CurrentRow.Cells(BatchNo.Name).Value = Aobject
                Else
                    MsgBox("Barcode could not be changed.")
                End If
            End If
        Catch ex As Exception
            General_Class.Error_Update(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Collects the alternate barcodes of batches whose alternate barcode and batch number are both
    ''' 4 characters long. A batch is only collected when another batch uses that alternate as its
    ''' batch number and has an alternate of at least 10 characters.
    ''' </summary>
    Private Sub BTNChangeAlternate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BTNChangeAlternate.Click
        Try
            If MsgBox("Confirm TO AlternateBarcode ReSET?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Dim DTBL As New DataTable
                DTBL = Get_Datatable("Select AlternateBarcode from Master_BatchList M where Len(ALTERNATEBARCODE)=4 And  Len(BatchNo)=4 And (Select COUNT(*) from Master_BatchList where m.ALTERNATEBARCODE =batchno  And Len(AlternateBarcode)>=10)>=1")
                ' The second prompt shows how many candidates were found. Answering No stops
                ' before any update.
                If MsgBox("" & DTBL.Rows.Count & " Record Found,Can ReSET?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    ' Each short code is replaced by the long alternate of the batch that uses it
                    ' as its batch number. For example, batch X with alternate "AB12" takes
                    ' "ABCDEFGHIJKL" when batch "AB12" carries that alternate. Every row holding
                    ' "AB12" as its alternate is updated.
                    For I = 0 To DTBL.Rows.Count - 1
                        Dim OLDBARCODE As String = CStr(DTBL.Rows(I).Item(0)).Replace("'", "''")
                        Dim ALTERNATEBARCODE As String = SingleString("Select AlternateBarcode from Master_BatchList M where BatchNO ='" & OLDBARCODE & "'")
                        If ALTERNATEBARCODE.Length >= 10 Then
                            Cmd_Execute("Update  Master_BatchList Set ALTERNATEBARCODE ='" & ALTERNATEBARCODE.Replace("'", "''") & "' where ALTERNATEBARCODE ='" & OLDBARCODE & "'")
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            General_Class.Error_Update(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Always asks for an ADMIN or MANAGER password, then edits the current row's Alternatebarcode
    ''' the same way cHANGEBARCODE edits the batch number. A failed update leaves the cell unchanged
    ''' and shows no message.
    ''' </summary>
    Private Sub BTN_ChangeAlternateBarcode_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BTN_ChangeAlternateBarcode.Click
        Try
            Using f As New PASSWORDFORM
                If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                    If SingleInteger("select Count(*) from Master_User Where UserType IN ('ADMIN','MANAGER') And Password='" & f.TextBox1.Text.Replace("'", "''") & "'", False) <> 0 Then
                        Dim Aobject As String
                        Aobject = InputBox("Enter ALTERNATEBARCODE?", "ALTERNATEBARCODE", CStr(DGV.CurrentRow.Cells(Alternatebarcode.Name).Value), 0)
                        If Aobject = "" Then Exit Sub
                        If MsgBox("Confirm To Change This ALTERNATEBARCODE,Old: " & DGV.CurrentRow.Cells(Alternatebarcode.Name).Value & " New:" & Aobject, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                            Dim CODE As Integer = Val(DGV.CurrentRow.Tag)
                            If General_Class.Cmd_Execute("Update Master_BatchList Set ALTERNATEBARCODE='" & Aobject.Replace("'", "''") & "' Where ID=" & CODE) = True Then
                                DGV.CurrentRow.Cells(Alternatebarcode.Name).Value = Aobject
                            End If
                        End If
                    End If
                End If

            End Using

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Up, Down or Alt (Keys.Menu), pressed or released on BTN_Select, sends focus back to the grid
    ''' so arrow navigation continues there.
    ''' </summary>
    Private Sub BTNPREVIOUS_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles BTN_Select.KeyUp, BTN_Select.KeyDown
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Menu Then
            Me.DGV.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Passes the product name, the current batch number and its row ID (in Batchtxt.Tag) to
    ''' Master_Batch_Barcode. The dialog's result leads to no further action here.
    ''' </summary>
    Private Sub additional_Barcode_Click(ByVal sender As Object, ByVal e As EventArgs) Handles additional_Barcode.Click
        Using frm As New Master_Batch_Barcode
            frm.Productnametxt.Text = LPRODUCT.Text
            frm.Batchtxt.Text = DGV.CurrentRow.Cells(BatchNo.Name).Value
            frm.Batchtxt.Tag = Val(DGV.CurrentRow.Tag)
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            End If
        End Using
    End Sub

    Private Sub GToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles GToolStripMenuItem.Click
        GridAdjust(GridName, Nothing, Nothing, "Rep_Grid")
    End Sub

    ''' <summary>
    ''' Splits the current batch number on a comma, or else on CR LF, and spreads the parts over
    ''' rows. For example, "A1, A2, A3" leaves A1 in the current row and inserts rows A2 and A3
    ''' below it. With neither separator present, nothing changes.
    ''' </summary>
    Private Sub ReplicateBatchSpaceToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ReplicateBatchSpaceToolStripMenuItem.Click
        Try


            Dim ValueStr As String = ""
            If DGV.Rows(DGV.CurrentRow.Index).Cells(BatchNo.Name).Value.ToString.Contains(",") Then
                ValueStr = ","
            ElseIf DGV.Rows(DGV.CurrentRow.Index).Cells(BatchNo.Name).Value.ToString.Contains(Chr(13) + Chr(10)) Then
                ValueStr = Chr(13) + Chr(10)

            Else
                Exit Sub
            End If

            ' Each later part may still begin with LF characters or spaces, which the loop strips
            ' before use.
            Dim strarray As String() = DGV.Rows(DGV.CurrentRow.Index).Cells(BatchNo.Name).Value.ToString.Split(ValueStr)
            DGV.Rows(DGV.CurrentRow.Index).Cells(BatchNo.Name).Value = ""
            Dim STRINGADD As String = strarray(0)

            If STRINGADD.StartsWith(" ") Then STRINGADD = STRINGADD.Substring(1)
            STRINGADD = STRINGADD.Replace(ValueStr, "").Replace(Chr(13) + Chr(10), "")
            DGV.Rows(DGV.CurrentRow.Index).Cells(BatchNo.Name).Value = STRINGADD
            Dim J As Integer = 0
            Dim R As Integer = DGV.CurrentRow.Index
            ' Runs once for each part after the first. J indexes strarray and advances even when a
            ' blank part is skipped. R advances only after an insert, so the new rows stay in
            ' order beneath the source row.
            For I = DGV.CurrentRow.Index To DGV.CurrentRow.Index + strarray.Count - 2
                ' replicatework stays True while rows are inserted and is reset after the loop.
                Me.replicatework = True
                STRINGADD = strarray(J + 1)
                If STRINGADD.Trim(" "c, ChrW(10), ChrW(13)) = "" Then GoTo NEXTRECORD
                If STRINGADD.Substring(0, 1) = " " Then STRINGADD = STRINGADD.Substring(1)
                STRINGADD = STRINGADD.Replace(ValueStr, "")
                STRINGADD = STRINGADD.Replace(Chr(13) + Chr(10), "")
                ' Up to two leading LF characters (code 10) are removed, then up to three leading
                ' spaces. A part that ends up empty adds no row.
                Dim OS As String = AscW(STRINGADD.Substring(0, 1))
                If OS = 10 Then
                    STRINGADD = STRINGADD.Substring(1)
                End If
                OS = AscW(STRINGADD.Substring(0, 1))
                If OS = 10 Then
                    STRINGADD = STRINGADD.Substring(1)
                End If
                If STRINGADD.Substring(0, 1) = " " Then STRINGADD = STRINGADD.Substring(1)
                If STRINGADD.Substring(0, 1) = " " Then STRINGADD = STRINGADD.Substring(1)
                If STRINGADD.Substring(0, 1) = " " Then STRINGADD = STRINGADD.Substring(1)
                If STRINGADD = "" Then
                    GoTo NEXTRECORD
                End If

                DGV.Rows.Insert(R + 1, 1)
                DGV.Rows(R + 1).Cells(BatchNo.Name).Value = (STRINGADD.ToString.Replace(ValueStr, ""))
                If DGV.Rows(R + 1).Cells(BatchNo.Name).Value = "" Then GoTo NEXTRECORD
                ' Copies both Value and Tag from column 1 onward, so lookup IDs held in Tags carry
                ' over to the new row. Column 0 is not copied.
                For c = 1 To DGV.Columns.Count - 1
                    DGV.Rows(R + 1).Cells(c).Value = DGV.Rows(R).Cells(c).Value
                    DGV.Rows(R + 1).Cells(c).Tag = DGV.Rows(R).Cells(c).Tag
                Next
                R = R + 1
NEXTRECORD:
                J = J + 1
            Next
            Me.replicatework = False

        Catch ex As Exception
            General_Class.Error_Update(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Asks for a batch number in input mode and appends a grid row holding it. Nothing is written
    ''' to the database here.
    ''' </summary>
    Private Sub AddBatchToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AddBatchToolStripMenuItem.Click
        Try
            Using f As New Message_Box
                f.TxtBOX.Text = ""
                f.TxtBOX.Visible = True
                f.Tag = "INPUTOKCANCEL"
                f.Label1.Text = "Enter Batchno"
                If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                    DGV.Rows.Add()
                    DGV.Rows(DGV.Rows.Count - 1).Cells(BatchNo.Name).Value = f.TxtBOX.Text
                End If
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Renumbers the Sno column from 1 after any removal. For example, deleting the second of three
    ''' rows leaves the numbers 1 and 2.
    ''' </summary>
    Private Sub DGV_RowsRemoved(ByVal sender As Object, ByVal e As DataGridViewRowsRemovedEventArgs) Handles DGV.RowsRemoved
        Try
            For I = 0 To DGV.Rows.Count - 1
                DGV.Rows(I).Cells(Sno.Name).Value = I + 1
            Next
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The form's AccessibleDefaultActionDescription holds "a" only for the duration of the
    ''' NEWBATCHNO(0) call. It is then cleared, so the Enter checks against "STOPENTER" see an empty
    ''' value afterwards.
    ''' </summary>
    Private Sub BTNBatch_New_No_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BTNBatch_New_No.Click
        Me.AccessibleDefaultActionDescription = "a"
        NEWBATCHNO(0)
        Me.AccessibleDefaultActionDescription = ""
    End Sub
End Class
