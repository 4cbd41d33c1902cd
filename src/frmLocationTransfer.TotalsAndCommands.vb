' Numbering, totals of quantity and value (Calcul), checks, save, search, delete, new, date and batch-pick of the transfer, under the
' voucher prefix LT- (as LocationTransfered numbers them) and type LocationTransfer.
Partial Public Class frmLocationTransfer
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Val turns blank or non-numeric cells into 0. For example, quantities 2, blank and 3.5 total
    ''' 5.5.
    ''' </summary>
    Public Sub Calcul()
        Try
            A_Qty.Text = 0
            LNetvalue.Text = 0

            For i As Integer = 0 To Pgrid.Rows.Count - 1

                A_Qty.Text = Val(A_Qty.Text) + Val(Pgrid.Rows(i).Cells(MQty.Name).Value)
                LNetvalue.Text = Val(LNetvalue.Text) + Val(Pgrid.Rows(i).Cells(Netvalue.Name).Value)

            Next
        Catch ex As Exception

        End Try

    End Sub


    Sub Gen_Query()
        Try
            ' Takes the largest numeric part of the LT- numbers in Production_Header and adds one,
            ' so LT-41 leads to LT-42. With no LT- voucher, the null maximum becomes "" and Val
            ' gives 0, so the result is LT-1.
            TInvoice.Text = "LT-" & (Val(Convert.ToString(Sql_Scalar("Select max(Convert(Decimal(15,0),replace(Vno,'LT-',''))) from Production_Header Where VNo Like 'LT-%'"))) + 1)
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Resolves the source location name to its id in SLocation.Tag. It then checks each row for a
    ''' location id, a quantity not above stock and a quantity above zero. The first failure writes
    ''' lstatus and returns False; any exception shows its message and fails.
    ''' </summary>
    Function ErrorCheck() As Boolean
        Try
            SLocation.Tag = SingleInteger("Select id from MasteR_Location where Name='" & SLocation.Text.Replace("'", "''") & "'", False)
            lstatus.Text = ""

            If Val(SLocation.Tag) = 0 Then
                lstatus.Text = " Select Location"

                Return False
            End If
            For i As Integer = 0 To Pgrid.RowCount - 1

                If Val(Pgrid.Rows(i).Cells(MLocation.Name).Tag) = 0 Then
                    lstatus.Text = "error location"

                    Return False
                End If
                If Pgrid.Rows(i).Cells(MQty.Name).Value > Pgrid.Rows(i).Cells(MStock.Name).Value Then
                    lstatus.Text = " Transfer qty greater than stock"
                    Return False
                End If

                If Pgrid.Rows(i).Cells(MQty.Name).Value <= 0 Then
                    lstatus.Text = " Transfer qty IS ZERO"
                    Return False
                End If
            Next

            Return True
        Catch ex As Exception
            lstatus.Text = ex.Message
            Return False
        End Try

    End Function
    Sub Save_Header(ByVal PrintStr As String, ByVal sender As Object, ByVal e As Object)
        ' In NEW mode the number is regenerated before validation, so the saved voucher gets the
        ' latest free number.
        If Mode = "NEW" Then
            Gen_Query()
        End If
        If ErrorCheck() = False Then
            Exit Sub
        End If
        Dim sender_str1 As String = sender.Name.ToString.ToUpper.Replace("BTN", "")
        ' After a successful save, the number is announced and printed only when PrintStr is
        ' "Print". The form is then reset through BTNNew_Click.
        If SaveHeader() = True Then
            MsgBox("Location Transfer" & vbNewLine & "Voucher " & TInvoice.Text & " Created")
            If PrintStr = "Print" Then
                Set_PrintInfo("LocationTransfer", TInvoice.Text, False, "", 0, "")
            End If
            BTNNew_Click(sender, e)
        End If
    End Sub

    Private Sub BTNSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNSave.Click
        Save_Header("", sender, e)
    End Sub
    Private Sub BTNPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNPrint.Click
        Save_Header("Print", sender, e)
    End Sub
    Private Sub BTNSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNSearch.Click
        Dim Ok As Boolean = False
        Using passform As New PASSWORDFORM()
            If passform.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Search requires the password of an ADMIN user and lists only LocationTransfer
                ' vouchers dated at DateValue.
                If 0 <> SingleInteger("select Count(*) from Master_User Where UserType IN ('ADMIN') And Password='" & passform.TextBox1.Text.Replace("'", "''") & "'", False) Then
                    Using f As New frmSearchdialog
                        f.Table_Name = "PRODUCTION_HEADER"
                        f.Tag = "PRODUCTION_HEADER"
                        f.AccessibleDescription = " And Type='LocationTransfer' AND DATE='" & DateValue & "'"
                        If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
                            LoadData(f.SEARCHTXT.Text)
                        End If
                    End Using
                End If
            End If
        End Using

    End Sub
    ''' <summary>
    ''' Resets to a new voucher. TDate shows dd/MM/yyyy, while DateValue keeps yyyy-MM-dd for
    ''' queries.
    ''' </summary>
    Sub Clear()
        Mode = "NEW"
        Gen_Query()
        Pgrid.Rows.Clear()

        TDate.Text = Format(Now.Date, "dd/MM/yyyy")
        DateValue = Format(Now.Date, "yyyy-MM-dd")

        A_Qty.Text = "0.00"
        LNetvalue.Text = "0.00"

        ID_V = 0

    End Sub
    Private Sub BTNNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNNew.Click
        Clear()
    End Sub
    Private Sub BTNDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNDelete.Click
        Dim ok As Boolean = False
        Using passform As New PASSWORDFORM()
            If passform.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Needs an ADMIN or MANAGER password. The body tables are deleted before the
                ' header, and ok keeps only the header delete's result, which decides the reset.
                If 0 <> SingleInteger("select Count(*) from Master_User Where UserType IN ('ADMIN','MANAGER') And Password='" & passform.TextBox1.Text.Replace("'", "''") & "'", False) Then
                    If MsgBox("Confirm To Delete This " & TInvoice.Text & " Voucher?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        ok = Cmd_Execute("Delete From Rawmaterial_Body Where VNo='" & TInvoice.Text & "'")
                        ok = Cmd_Execute("Delete From Production_Body Where VNo='" & TInvoice.Text & "'")
                        ok = Cmd_Execute("Delete From Production_Header Where VNo='" & TInvoice.Text & "'")
                        If ok = True Then
                            BTNNew_Click(sender, e)
                        End If
                    End If
                End If
            End If
        End Using
    End Sub
    Public Sub Invalid()
        Try

            ' Only warns; callers carry on whatever the answer.
            If SLocation.Text = "" Then
                Cus_Msg_Box("Location", "Please Select Location", False, "", "OK")
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TCode_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles TCode.ButtonClick
        Invalid()
        Using f As New frmSearchdialog
            f.Tag = "BATCHINFO"
            f.Text = "Batch"
            f.Searchfrom = "SALES"
            f.TABLENAME = "BATCHINFO"
            If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' The picked batch text and its Tag go into the code box and are scanned with
                ' quantity 0.
                TCode.Text = f.SEARCHTXT.Text
                TCode.Tag = f.SEARCHTXT.Tag
                ScanItems(0)
            End If
        End Using

    End Sub
    Private Sub BTN_Show_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Show.Click
        Try
            ' RemoveAt does not raise UserDeletingRow, so no confirmation is asked and
            ' PGrid_UP_Deleted is left unchanged. With no current row, the exception is swallowed.
            Pgrid.Rows.RemoveAt(Pgrid.CurrentRow.Index)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TDate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TDate.Click, Label2.Click
        ' Non-ADMIN users cannot change the date when SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER is
        ' 1.
        If MAINFORM.Usertype.Caption <> "ADMIN" Then
            If MAINFORM.GENERAL_OPTIONS_1("SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER") = 1 Then
                Exit Sub
            End If
        End If
        Using F As New DATESEARCH
            If F.ShowDialog = Windows.Forms.DialogResult.OK Then
                TDate.Text = Format(F.MCalender.SelectionStart.Date, "dd-MM-yyyy")
                DateValue = Format(F.MCalender.SelectionStart.Date, "yyyy-MM-dd")
            End If

        End Using
    End Sub
    Private Sub Pgrid_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles Pgrid.RowsAdded

        ' Row headers show 1-based numbers, and the new-row placeholder is numbered too.
        ' NewRowIndex is -1 when there is no placeholder, which the Try absorbs.
        Pgrid.Rows(e.RowIndex).HeaderCell.Value = (e.RowIndex + 1).ToString()

        If Pgrid.Rows.Count > 1 Then
            Try
                Pgrid.Rows(Pgrid.NewRowIndex).HeaderCell.Value = (Pgrid.NewRowIndex + 1).ToString()
            Catch ex As Exception
            End Try
        End If
    End Sub
    Private Sub Pgrid_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles Pgrid.RowsRemoved
        Try
            ' Renumbers every header after a removal, so numbers stay consecutive.
            For i As Integer = 0 To Pgrid.Rows.Count - 1
                Pgrid.Rows(i).HeaderCell.Value = (i + 1).ToString()
            Next
        Catch ex As Exception
        End Try
    End Sub
End Class

