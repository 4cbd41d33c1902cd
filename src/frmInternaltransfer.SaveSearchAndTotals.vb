' Save, search, delete, new, date and batch-pick of the transfer and its totals (Calcul); LoadOrders, which the
' order reports call, loads a sales order's lines as a transfer (ImportBill, frmInternaltransfer.ImportAndMenus.vb).
Partial Public Class frmInternaltransfer
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Loads the lines of sales order vno (SALESORDER_Body) as a new transfer, each from the
    ''' location the order line (or else its product) names, with the stock there.
    ''' </summary>
    Public Sub LoadOrders(ByVal vno As String)
        ' Callers load the order before showing the form; its Load clears the grid, so the order
        ' is loaded once the form is shown.
        If Not IsHandleCreated Then PendingOrderVNo = vno : Exit Sub
        ' Once the form is shown, the import runs at once. Its Clear replaces any lines already on
        ' the form.
        ImportBill("SALESORDER", vno)
        ' Only this path records the order number; the menu import does not.
        salesorderno = vno
    End Sub

    ''' <summary>
    ''' Holds an order number requested before the form's handle existed. An empty string means
    ''' nothing is pending.
    ''' </summary>
    Private PendingOrderVNo As String = ""

    ''' <summary>
    ''' Shown fires after Load. The field is emptied before LoadOrders is called, so the pending
    ''' order is imported only once.
    ''' </summary>
    Private Sub LoadPendingOrder(sender As Object, e As EventArgs) Handles Me.Shown
        If PendingOrderVNo = "" Then Exit Sub
        Dim vno As String = PendingOrderVNo
        PendingOrderVNo = ""
        LoadOrders(vno)
    End Sub

    Public Sub Calcul()
        Try
            ' Both totals restart at 0 and are accumulated through the label text. For example,
            ' rows with 1.5 and 2 give 3.5, and an empty cell adds 0. An error leaves the sums
            ' reached so far.
            A_Qty.Text = 0
            LNetvalue.Text = 0

            For i As Integer = 0 To Pgrid.Rows.Count - 1

                A_Qty.Text = Val(A_Qty.Text) + Val(Pgrid.Rows(i).Cells(MQty.Name).Value)
                LNetvalue.Text = Val(LNetvalue.Text) + Val(Pgrid.Rows(i).Cells(Netvalue.Name).Value)

            Next
        Catch ex As Exception

        End Try

    End Sub


    Function SaveHeader() As Boolean
        Dim query As String = ""
        Dim action As String = ""
        Dim Save As Boolean = False
        ' The bill time is the current time in 12-hour form.
        Dim Time As String = Format(Now, "hh:mm tt")
        ' ID_V 0 means the voucher has not been stored, so a header is inserted. Otherwise the
        ' existing header is updated and its lines are rewritten.
        If ID_V = 0 Then ' NEW SAVE
            ' The number is regenerated just before the insert, so it follows the highest IT-
            ' number stored at that moment.
            Gen_Query()
            Save = Cmd_Execute("INSERT INTO PRODUCTION_Header(VNo,Date,BillTime,Message,Location,Type,Company) Select '" & TInvoice.Text & "' ,'" & DateValue & "' ,'" & Time & "','' as Message,'" & SLocation.Tag & "','InternalTransfer','" & Val(MAINFORM.CompanyName.Tag) & "' ")
            ' ID_V is read back by voucher number, so later saves of this voucher take the update
            ' path.
            ID_V = SingleInteger("Select ID from Production_Header where vno= '" & TInvoice.Text & "'", False)

            If Save = False Then
                MsgBox(TInvoice.Text & " storing failed, please check the error")
                Return False
            End If
            action = "insert"
        Else
            Dim a As String = ""
            ' Both old body tables are cleared only after the header update succeeded. The loops
            ' below then insert every grid line again.
            Save = Cmd_Execute("UPDATE PRODUCTION_Header SET Date='" & DateValue & "',Message='',Location='" & SLocation.Tag & "' Where VNo='" & TInvoice.Text & "'")
            If Save = True Then
                Cmd_Execute("delete from Rawmaterial_body where vno='" & TInvoice.Text & "'")
                Cmd_Execute("delete from Production_body where vno='" & TInvoice.Text & "'")
            End If
            action = "update"
        End If
        ' The receiving company (the chosen location's), whose dashboard accepts the transfer, and
        ' the transfer's value, as the location transfer saves them.
        If Save = True Then Save = Sql_Execute("UPDATE PRODUCTION_Header SET Company=IsNull((Select Company from Master_Location Where ID=@P0),@P1),NetAmount=@P2,InvoiceValue=@P2 Where VNo=@P3", Val(SLocation.Tag), Val(MAINFORM.CompanyName.Tag), Val(LNetvalue.Text), TInvoice.Text)
        If Save = True Then
            For i As Integer = 0 To Pgrid.RowCount - 1

                ' The Tag becomes the text Null, which is placed unquoted in the insert, so
                ' BatchNo is stored as SQL NULL. The Tag keeps "Null" afterwards.
                If Pgrid.Rows(i).Cells(MBatchNo.Name).Value.ToString.ToLower = "base" Then
                    Pgrid.Rows(i).Cells(MBatchNo.Name).Tag = "Null"
                End If
                ' Rawmaterial_Body stores each line at its own source location, with that
                ' location's company. ID is the line's 1-based position, Quantity is Val of the
                ' cell, UnitQty is its text, and the rates and amount are stored as 0.
                query = "INSERT INTO rawmaterial_Body (VNo,Product,Package,BatchNo,SalesRate,MRPRate,Purchaserate,Gross,Quantity,UnitQty,Unit,NetAmount,Tax,ID,Location,company) Select '" & TInvoice.Text & "','" & Pgrid.Rows(i).Cells(MProduct.Name).Tag & "',''," & Pgrid.Rows(i).Cells(MBatchNo.Name).Tag & ",0 as Salesvalue,'0' ,0 as Purchase,'0','" & Val(Pgrid.Rows(i).Cells(MQty.Name).Value) & "','" & Convert.ToString(Pgrid.Rows(i).Cells(MQty.Name).Value).Replace("'", "''") & "','" & Pgrid.Rows(i).Cells(MUnit.Name).Tag & "',0 as Netamount,Null," & i + 1 & "," & Pgrid.Rows(i).Cells(MLocation.Name).Tag & ",(Select Company from Master_Location Where ID=" & Val(Pgrid.Rows(i).Cells(MLocation.Name).Tag) & ")  "
                ' If any line fails, the header and both bodies of this voucher number are
                ' deleted, even when an earlier saved voucher was being updated, and the save
                ' returns False.
                If Cmd_Execute(query) = False Then
                    Save = Cmd_Execute("Delete from PRODUCTION_Header where vno='" & TInvoice.Text & "'")
                    Save = Cmd_Execute("Delete from PRODUCTION_body where vno='" & TInvoice.Text & "'")
                    Save = Cmd_Execute("Delete from rawmaterial_body where vno='" & TInvoice.Text & "'")
                    MsgBox(TInvoice.Text & " failed, please check the error")
                    Return False
                End If
            Next

            For i As Integer = 0 To Pgrid.Rows.Count - 1
                If Pgrid.Rows(i).Cells(MBatchNo.Name).Value.ToString.ToLower = "base" Then
                    Pgrid.Rows(i).Cells(MBatchNo.Name).Tag = "Null"
                End If
                ' Production_Body stores the same lines at the header location (SLocation) with
                ' its company, which is the receiving side of the transfer.
                query = "INSERT INTO PRODUCTION_body (VNo,Product,Package,BatchNo,SalesRate,MRPRate,Purchaserate,Gross,Quantity,UnitQty,Unit,NetAmount,Tax,ID,Location,Company) Select '" & TInvoice.Text & "','" & Pgrid.Rows(i).Cells(MProduct.Name).Tag & "',''," & Pgrid.Rows(i).Cells(MBatchNo.Name).Tag & ",0 as Salesvalue,'0' ,0 as Purchase,'0','" & Val(Pgrid.Rows(i).Cells(MQty.Name).Value) & "','" & Convert.ToString(Pgrid.Rows(i).Cells(MQty.Name).Value).Replace("'", "''") & "','" & Pgrid.Rows(i).Cells(MUnit.Name).Tag & "',0 as Netamount,Null," & i + 1 & "," & Val(SLocation.Tag) & ",(Select Company from Master_Location Where ID=" & Val(SLocation.Tag) & ") "
                If Cmd_Execute(query) = False Then
                    Save = Cmd_Execute("Delete from PRODUCTION_Header where vno='" & TInvoice.Text & "'")
                    Save = Cmd_Execute("Delete from PRODUCTION_body where vno='" & TInvoice.Text & "'")
                    Save = Cmd_Execute("Delete from rawmaterial_body where vno='" & TInvoice.Text & "'")
                    MsgBox(TInvoice.Text & " failed, please check the error")
                    Return False
                End If
            Next


            ' The loops return early on any failure, so Save here still holds the result of the
            ' company update.
            If Save = True Then
                Return True
            Else
                MsgBox(TInvoice.Text & " failed, please check the error")
                Return False
            End If
        Else
            MsgBox(TInvoice.Text & " failed, please check the error")
            Return False
        End If
    End Function
    Sub Gen_Query()
        Try
            ' The next number is the highest numeric part of the IT- vouchers plus 1, so IT-99 and
            ' IT-100 give IT-101. On error the number stays unchanged.
            TInvoice.Text = "IT-" & SingleInteger("Select max(Convert(Decimal(15,0),replace(Vno,'IT-',''))) from Production_Header" & " " & " Where VNo Like 'IT-%'", False) + 1
        Catch ex As Exception

        End Try

    End Sub
    Function ErrorCheck() As Boolean
        Try
            ' The location ID is resolved from the shown name, and an unknown name gives 0 and the
            ' "Select Location" refusal.
            SLocation.Tag = SingleInteger("Select id from MasteR_Location where Name='" & SLocation.Text.Replace("'", "''") & "'", False)
            lstatus.Text = ""

            If Val(SLocation.Tag) = 0 Then
                lstatus.Text = " Select Location"

                Return False
            End If
            If Pgrid.RowCount = 0 Then
                lstatus.Text = " No Rows Found"
                Return False
            End If
            ' Checking stops at the first bad line, and its reason is left in lstatus.
            For i As Integer = 0 To Pgrid.RowCount - 1

                If Val(Pgrid.Rows(i).Cells(MLocation.Name).Tag) = 0 Then
                    lstatus.Text = "error location"

                    Return False
                End If
                ' The quantity is compared with the stock at the line's own location, so a
                ' quantity of 5 against a stock of 4 is refused.
                If Pgrid.Rows(i).Cells(MQty.Name).Value > Pgrid.Rows(i).Cells(MStock.Name).Value Then
                    lstatus.Text = " Transfer qty greater than stock"
                    Return False
                End If

                ' Zero and negative quantities are refused.
                If Pgrid.Rows(i).Cells(MQty.Name).Value <= 0 Then
                    lstatus.Text = " Transfer qty IS ZERO"
                    Return False
                End If
            Next

            Return True
        Catch ex As Exception
            ' Any exception, such as a comparison on an empty cell, shows its message and refuses
            ' the save.
            lstatus.Text = ex.Message
            Return False
        End Try

    End Function
    Sub Save_Header(ByVal PrintStr As String, ByVal sender As Object, ByVal e As Object)
        ' A new voucher gets a fresh number before the checks run, and SaveHeader generates it
        ' again on insert.
        If Mode = "NEW" Then
            Gen_Query()
        End If
        If ErrorCheck() = False Then
            Exit Sub
        End If
        Dim sender_str1 As String = sender.Name.ToString.ToUpper.Replace("BTN", "")
        ' On success the form shows a message, optionally prints by voucher number, and is then
        ' cleared for the next voucher.
        If SaveHeader() = True Then
            MsgBox("Production" & vbNewLine & "Job " & TInvoice.Text & " Created")
            If PrintStr = "Print" Then
                Set_PrintInfo("Internaltransfer", TInvoice.Text, False, "", 0, "")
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
        ' The search opens only when the password matches an ADMIN user. It lists internal
        ' transfers of the currently chosen date only.
        Dim Ok As Boolean = False
        Using passform As New PASSWORDFORM()
            If passform.ShowDialog() = Windows.Forms.DialogResult.OK Then
                If 0 <> SingleInteger("select Count(*) from Master_User Where UserType IN ('ADMIN') And Password='" & passform.TextBox1.Text.Replace("'", "''") & "'", False) Then
                    Using f As New frmSearchdialog
                        f.Table_Name = "PRODUCTION_HEADER"
                        f.Tag = "PRODUCTION_HEADER"
                        f.AccessibleDescription = " And Type='InternalTransfer' AND DATE='" & DateValue & "'"
                        If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
                            LoadData(f.SEARCHTXT.Text)
                        End If
                    End Using
                End If
            End If
        End Using

    End Sub
    Sub Clear()
        ' Clear does not reset SLocation or lstatus.
        Mode = "NEW"
        Gen_Query()
        Pgrid.Rows.Clear()

        TDate.Text = Format(Now.Date, "dd/MM/yyyy")
        DateValue = Format(Now.Date, "yyyy-MM-dd")

        A_Qty.Text = "0.00"
        LNetvalue.Text = "0.00"

        ' ID_V 0 makes the next save an insert.
        ID_V = 0

    End Sub
    Private Sub BTNNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNNew.Click
        Clear()
    End Sub
    Private Sub BTNDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNDelete.Click
        Dim ok As Boolean = False
        Using passform As New PASSWORDFORM()
            If passform.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Deleting needs an ADMIN or MANAGER password. Each assignment overwrites ok, so
                ' only the header delete's result decides whether the form is cleared.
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

            ' This only warns; TCode_ButtonClick goes on to open the batch search anyway.
            If SLocation.Text = "" Then
                Cus_Msg_Box("Location", "Please Select Location", False, "", "OK")
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TCode_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles TCode.ButtonClick
        Invalid()
        Using f As New frmSearchdialog
            ' The chosen batch's code is put into TCode and scanned in with ScanItems.
            f.Tag = "BATCHINFO"
            f.Text = "Batch"
            f.Searchfrom = "SALES"
            f.TABLENAME = "BATCHINFO"
            If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
                TCode.Text = f.SEARCHTXT.Text
                TCode.Tag = f.SEARCHTXT.Tag
                ScanItems(TCode.Text, 0)
            End If
        End Using

    End Sub
    Private Sub BTN_Show_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Show.Click
        Try
            ' With no current row, or on the new-row placeholder, the error is swallowed and
            ' nothing is removed.
            Pgrid.Rows.RemoveAt(Pgrid.CurrentRow.Index)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TDate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TDate.Click, Label2.Click
        ' Non-admin users cannot change the date while that option is set to 1.
        If MAINFORM.Usertype.Caption <> "ADMIN" Then
            If MAINFORM.GENERAL_OPTIONS_1("SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER") = 1 Then
                Exit Sub
            End If
        End If
        Using F As New DATESEARCH
            If F.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' TDate shows dd-MM-yyyy here, while DateValue keeps the yyyy-MM-dd form used in
                ' queries.
                TDate.Text = Format(F.MCalender.SelectionStart.Date, "dd-MM-yyyy")
                DateValue = Format(F.MCalender.SelectionStart.Date, "yyyy-MM-dd")
            End If

        End Using
    End Sub
    Private Sub Pgrid_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles Pgrid.RowsAdded

        ' Row headers show 1-based line numbers.
        Pgrid.Rows(e.RowIndex).HeaderCell.Value = (e.RowIndex + 1).ToString()

        If Pgrid.Rows.Count > 1 Then
            Try
                ' Rows are added before the new-row placeholder, so the placeholder's number is
                ' moved on.
                Pgrid.Rows(Pgrid.NewRowIndex).HeaderCell.Value = (Pgrid.NewRowIndex + 1).ToString()
            Catch ex As Exception
            End Try
        End If
    End Sub
    Private Sub Pgrid_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles Pgrid.RowsRemoved
        Try
            ' After a removal, every remaining row is renumbered from 1.
            For i As Integer = 0 To Pgrid.Rows.Count - 1
                Pgrid.Rows(i).HeaderCell.Value = (i + 1).ToString()
            Next
        Catch ex As Exception
        End Try
    End Sub
End Class

