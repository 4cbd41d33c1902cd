' Handlers of this batch screen's menu items and buttons (the grid layout is opened by the BTN_GridAdjust label).
Partial Public Class MASTER_BATCH1
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Marks the current row's batch as on sale by setting Stopsales to 0, then turns its text
    ''' black. The ID is Val of the row Tag, so a missing or non-numeric Tag gives ID 0. Any
    ''' exception, such as having no current row, is shown in a message box.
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

    Private Sub RemoveAllFreeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RemoveAllFreeToolStripMenuItem.Click
        Try
            ' After confirmation, the free product, both free quantities and the description are
            ' cleared for the current batch, and the row header text is emptied to match. Errors
            ' are ignored without a message.
            If MsgBox("Confirm To Clear It's Free?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Cmd_Execute("Update master_batchlist Set FreeProduct=Null ,FreeProductQty=0 ,FreeManualQty=0,Freedescriptions='' Where ID='" & Val(DGV.CurrentRow.Tag) & "'")
                DGV.CurrentRow.HeaderCell.Value = ""
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' If the button text contains "*", no password is asked. Otherwise the entered password must
    ''' match at least one ADMIN or MANAGER user before cHANGEBARCODE runs. A cancelled dialog or a
    ''' wrong password does nothing and shows no message.
    ''' </summary>
    Private Sub BTN_ChangeBarcode_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BTN_ChangeBarcode.Click
        Try
            If BTN_ChangeBarcode.Text.Contains("*") Then
                cHANGEBARCODE()
            Else
                Using f As New PASSWORDFORM
                    If f.ShowDialog = Windows.Forms.DialogResult.OK Then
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
    ''' Offers the current BatchNo as the default. An empty answer, which is also what Cancel
    ''' returns, stops here. The grid cell is changed only after the database update succeeds.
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
        End Try
    End Sub

    Private Sub BTNChangeAlternate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BTNChangeAlternate.Click
        Try
            If MsgBox("Confirm TO AlternateBarcode ReSET?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Dim DTBL As New DataTable
                ' Finds rows whose AlternateBarcode and BatchNo both have four characters, where
                ' that AlternateBarcode is also the BatchNo of a batch with an alternate barcode
                ' of ten or more characters. For example, if row A has alternate 1234, and row B
                ' has BatchNo 1234 and alternate 1234567890, then A qualifies.
                DTBL = Get_Datatable("Select AlternateBarcode from Master_BatchList M where Len(ALTERNATEBARCODE)=4 And  Len(BatchNo)=4 And (Select COUNT(*) from Master_BatchList where m.ALTERNATEBARCODE =batchno  And Len(AlternateBarcode)>=10)>=1")
                If MsgBox("" & DTBL.Rows.Count & " Record Found,Can ReSET?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    For I = 0 To DTBL.Rows.Count - 1
                        Dim OLDBARCODE As String = CStr(DTBL.Rows(I).Item(0)).Replace("'", "''")
                        ' SingleString fetches one AlternateBarcode for that BatchNo. Every row
                        ' whose alternate is the four-character code then receives it, but only
                        ' when it is at least ten characters long. In the example, A's alternate
                        ' becomes 1234567890.
                        Dim ALTERNATEBARCODE As String = SingleString("Select AlternateBarcode from Master_BatchList M where BatchNO ='" & OLDBARCODE & "'")
                        If ALTERNATEBARCODE.Length >= 10 Then
                            Cmd_Execute("Update  Master_BatchList Set ALTERNATEBARCODE ='" & ALTERNATEBARCODE.Replace("'", "''") & "' where ALTERNATEBARCODE ='" & OLDBARCODE & "'")
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A manager or admin password is always required here. A "*" in the button text does not skip
    ''' it, unlike the BatchNo change. A failed update leaves the cell unchanged and shows no
    ''' message.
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
    ''' Handles both KeyUp and KeyDown. Up, Down or Alt (Keys.Menu) on the Select button move focus
    ''' to the grid.
    ''' </summary>
    Private Sub BTNPREVIOUS_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles BTN_Select.KeyUp, BTN_Select.KeyDown
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Menu Then
            Me.DGV.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Passes the product name, the current BatchNo and the numeric batch ID (in Batchtxt.Tag) to
    ''' the extra-barcode dialog. Its result is not used.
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

    Private Sub BTN_GridAdjust_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BTN_GridAdjust.Click
        GridAdjust(GridName, Nothing, Nothing, "Rep_Grid")
    End Sub

End Class
