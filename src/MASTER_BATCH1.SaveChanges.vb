' Saves the product's batch grid to Master_BatchList. The form's AccessibleDescription selects the
' mode: "EDIT" updates existing batch rows, and "NEW" inserts new ones. Every row is checked
' before anything is written, and any failed check shows a message and stops the save. In NEW
' mode, each inserted row's ID is read back into the row Tag and into BATCHTXT, and the product's
' batchid is set. Success is reported with MsgBox and DialogResult.OK.
Imports System.Data.SqlClient
Partial Public Class MASTER_BATCH1
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns "" for Nothing or DBNull. Otherwise it returns the text with each single quote
    ''' doubled, so it can sit inside a quoted SQL literal: O'Neil becomes O''Neil. The callers
    ''' supply the surrounding quotes themselves.
    ''' </summary>
    Private Function SqlText(ByVal Value As Object) As String
        If Value Is Nothing OrElse IsDBNull(Value) Then Return ""
        Return CStr(Value).Replace("'", "''")
    End Function

    Private Sub BTN_CHANGE_Click(sender As System.Object, e As System.EventArgs) Handles BTN_CHANGE.Click

        Dim Chk As Integer
        Dim SQL, Erromsg As String
        Erromsg = ""
        Dim k, i As Integer
        Dim Sok, SaveFailed As Boolean
        ' Any error from CheckError stops the save before anything is written. The message shows
        ' every row's ErrorText and the accepted date formats.
        If CheckError() = True Then
            For k = 0 To DGV.Rows.Count - 1
                Erromsg = Erromsg + DGV.Rows(k).ErrorText
            Next
            MsgBox(Erromsg + vbNewLine + "Dateformat:(dd/MM/yyyy) or (MM/yyyy) or (MM/yy)")
            Exit Sub
        End If

        Try
            ' These checks apply to each row in both modes. Rates must be above zero and the
            ' discount must be at least 0 and below 100. MRP may not be under the sales rate
            ' unless it is 0: MRP 50 with sales 60 is rejected, but MRP 0 with sales 60 passes.
            For i = 0 To DGV.Rows.Count - 1
                Try
                    ' Only the "a" comparison strips spaces first, so " a " is rejected, but " . "
                    ' is not.
                    If DGV.Rows(i).Cells(BatchNo.Name).Value.ToString.Replace(" ", "").ToLower = "a" Or DGV.Rows(i).Cells(BatchNo.Name).Value.ToString.ToLower = "." Or DGV.Rows(i).Cells(BatchNo.Name).Value.ToString.ToLower = "stopenter" Then
                        MsgBox("a,.(dot),stopenter are not supported")
                        Exit Sub
                    End If

                Catch ex As Exception

                End Try

                Erromsg = Erromsg + DGV.Rows(i).ErrorText
                If Val(DGV.Rows(i).Cells.Item("BPurchaserate").Value) <= 0 Then
                    MsgBox(DGV.Columns("BPurchaserate").HeaderText + " Invalid Amount")
                    Exit Sub
                End If
                If Val(DGV.Rows(i).Cells.Item("BSalesrate").Value) <= 0 Then
                    MsgBox(DGV.Columns("BSalesrate").HeaderText + " Invalid Amount")
                    Exit Sub
                End If
                If Val(DGV.Rows(i).Cells.Item("BDiscount").Value) < 0 Or Val(DGV.Rows(i).Cells.Item("BDiscount").Value) >= 100 Then
                    MsgBox(DGV.Columns("BDiscount").HeaderText + " Invalid Discount")
                    Exit Sub
                End If
                If Val(DGV.Rows(i).Cells(BMrp.Name).Value) < Val(DGV.Rows(i).Cells(BSalesrate.Name).Value) And Val(DGV.Rows(i).Cells(BMrp.Name).Value) <> 0 Then
                    MsgBox(DGV.Columns(BMrp.Name).HeaderText + " Invalid MRP")
                    Exit Sub
                End If
            Next

        Catch ex As Exception

        End Try

        ' In EDIT mode, Chk starts at 1 and is cleared by the first row with an orange header. If
        ' it stays at 1, no row was marked and the form closes with Cancel.
        Chk = 0
        If Me.AccessibleDescription = "EDIT" Then

            Sok = False
            Chk = 1

            For i = 0 To DGV.Rows.Count - 1
                If DGV.Rows(i).HeaderCell.Style.BackColor <> Color.Orange Then
                    Continue For
                Else
                    Chk = 0
                End If
                ' The Tag values of several cells are spliced into the SQL below without quotes,
                ' so each must already be valid SQL text, such as a number or Null.
                AssignInfo(i)
                ' A row Tag of 0 means the row has no database ID. The row is skipped, but it has
                ' already cleared Chk.
                If Val(DGV.Rows(i).Tag) = 0 Then
                    Continue For
                End If
                ' Text columns are passed through SqlText inside quotes, numeric columns through
                ' Val, and Tag columns are inserted as they are.
                SQL = "UPDATE Master_BatchList SET WSQty='" & Val(DGV.Rows(i).Cells(WSQty.Name).Value) & "',Unit=" & DGV.Rows(i).Cells(Unit.Name).Tag & ",UnitQty='" & Val(DGV.Rows(i).Cells(UnitQty.Name).Value) & "',FreeManualQty='" & Val(DGV.Rows(i).Cells(FreeManualQty.Name).Value) & "',BDescription='" & SqlText(DGV.Rows(i).Cells("BDescription").Value) & "',PACKAGE='" & SqlText(DGV.Rows(i).Cells("BPACKAGE").Value) & "',SALESRATE='" & SqlText(DGV.Rows(i).Cells("BSALESRATE").Value) & "',SALESRATE1='" & SqlText(DGV.Rows(i).Cells("BSALESRATE1").Value) & "',SALESRATE2='" & SqlText(DGV.Rows(i).Cells("BSALESRATE2").Value) & "',SALESRATE3='" & SqlText(DGV.Rows(i).Cells("BSALESRATE3").Value) & "',PURCHASERATE='" & SqlText(DGV.Rows(i).Cells("BPURCHASERATE").Value) & "',MRP='" & SqlText(DGV.Rows(i).Cells("BMRP").Value) & "',EXPIRYDATE=" & DGV.Rows(i).Cells("BEXPIRYDATE").Tag & ",STAX=" & DGV.Rows(i).Cells("BSTAX").Tag & ",PTAX=" & DGV.Rows(i).Cells("BPTAX").Tag & ",DISCOUNT='" & Val(DGV.Rows(i).Cells("BDISCOUNT").Value) & "',MANUFACTURER=" & DGV.Rows(i).Cells("BManufacturer").Tag & ",SIZE=" & DGV.Rows(i).Cells("BSize").Tag & ",COLOR=" & DGV.Rows(i).Cells("BColor").Tag & ",PATTERN=" & DGV.Rows(i).Cells("BPattern").Tag & ",STYLE=" & DGV.Rows(i).Cells("BStyle").Tag & ",FREEPRODUCT=" & DGV.Rows(i).Cells("BFREEPRODUCT").Tag & ",FREEPRODUCTQTY=" & Val(DGV.Rows(i).Cells("BFREEPRODUCTQTY").Value) & ",COMMENT1='" & SqlText(DGV.Rows(i).Cells("BCOMMENT1").Value) & "',COMMENT2='" & SqlText(DGV.Rows(i).Cells("BCOMMENT2").Value) & "',COMMENT3='" & SqlText(DGV.Rows(i).Cells("BCOMMENT3").Value) & "',BWeight='" & SqlText(DGV.Rows(i).Cells("BWeight").Value) & "',Alternatebarcode='" & SqlText(DGV.Rows(i).Cells("Alternatebarcode").Value) & "',Freedescriptions='" & SqlText(DGV.Rows(i).Cells(Freedescriptions.Name).Value) & "'   WHERE ID='" & Val(DGV.Rows(i).Tag) & "'"
                ' Sok keeps only the result of the last update, and SaveFailed records any failed
                ' update.
                Sok = General_Class.Cmd_Execute(SQL)
                If Sok = False Then SaveFailed = True

            Next
            ' If no row was updated, Sok stays False and no success message appears.
            If Sok = True And SaveFailed = False Then
                MsgBox("Update Successfully")
                DialogResult = DialogResult.OK
            End If

            If Chk = 1 Then
                MsgBox("No Chages Made..")
                DialogResult = DialogResult.Cancel
            End If
        ElseIf Me.AccessibleDescription = "NEW" Then
            ''''Validation 
            Sok = False

            ' When the MEDICAL or PACKQTY option is 1 and Package is above 0, the sales rate being
            ' compared is the per-unit rate times Package. With sales 5, package 10 and purchase
            ' 40, 50 > 40 passes. Without the option, 5 <= 40 fails.
            For iRow As Integer = 0 To DGV.Rows.Count - 1
                Try
                    Dim prate As Decimal = Val(DGV.Rows(iRow).Cells("BPurchaserate").Value)
                    Dim SRate As Decimal = Val(DGV.Rows(iRow).Cells("BSalesrate").Value)
                    If MAINFORM.GENERAL_OPTIONS_1!MEDICAL = 1 Or MAINFORM.GENERAL_OPTIONS_1!PACKQTY = 1 Then
                        If Val(DGV.Rows(iRow).Cells("Package").Value) > 0 Then SRate = Val(DGV.Rows(iRow).Cells("BSalesrate").Value) * Val(DGV.Rows(iRow).Cells("Package").Value)
                    End If

                    If prate = 0 Then
                        MsgBox("purchase rate not allowed zero")
                        Exit Sub
                    End If
                    If SRate = 0 Then
                        MsgBox("sales rate not allowed zero")
                        Exit Sub
                    End If
                    ' This rejects a sales rate below the purchase rate as well as one equal to
                    ' it.
                    If SRate <= prate Then
                        MsgBox("sales rate should not equal to purchase rate")
                        Exit Sub
                    End If
                Catch ex As Exception

                End Try

            Next

            ' CompanyID and UserID are spliced into the INSERT unquoted, so the text Null stores
            ' SQL NULL when either has no numeric value.
            If Val(CompanyID) = 0 Then
                CompanyID = "Null"
            End If
            If Val(UserID) = 0 Then
                UserID = "Null"
            End If
            ' Rows are inserted in grid order. A duplicate batch number stops the loop, but the
            ' rows already inserted remain.
            For i = 0 To DGV.Rows.Count - 1

                AssignInfo(i)
                ' A nonzero ID means the batch number is already stored.
                Chk = General_Class.SingleInteger("Select ID From Master_BatchList Where BatchNo=N'" & SqlText(DGV.Rows(i).Cells("BATCHNO").Value) & "'", False)
                If Chk <> 0 Then
                    MsgBox(DGV.Rows(i).Cells("BATCHNO").Value & " Already Exist")
                    Exit Sub
                End If


                ' PRODUCT comes from LID.Text, and BatchDate is the server's current date with the
                ' time removed. SPLInclRate takes the InclPurchase column.
                SQL = "INSERT INTO Master_BatchList(WSQty,Unit,UnitQty,BATCHNO,PRODUCT,PACKAGE,BDescription,SALESRATE,SALESRATE1,SALESRATE2,SALESRATE3,PURCHASERATE,MRP,EXPIRYDATE,STAX,PTAX,DISCOUNT,MANUFACTURER,SIZE,COLOR,PATTERN,STYLE,FREEPRODUCT,FREEPRODUCTQTY,COMMENT1,COMMENT2,COMMENT3,CompanyName,UserName,VNo,BWeight,Alternatebarcode,Freedescriptions,BatchDate,FreeManualQty,SPLInclRate)" & _
                      "VALUES('" & Val(DGV.Rows(i).Cells(WSQty.Name).Value) & "'," & DGV.Rows(i).Cells("Unit").Tag & ",'" & Val(DGV.Rows(i).Cells(UnitQty.Name).Value) & "','" & SqlText(DGV.Rows(i).Cells("BATCHNO").Value) & "','" & Val(LID.Text) & "','" & SqlText(DGV.Rows(i).Cells("BPACKAGE").Value) & "','" & SqlText(DGV.Rows(i).Cells("BDescription").Value) & "','" & SqlText(DGV.Rows(i).Cells("BSALESRATE").Value) & "','" & SqlText(DGV.Rows(i).Cells("BSALESRATE1").Value) & "','" & SqlText(DGV.Rows(i).Cells("BSALESRATE2").Value) & "','" & SqlText(DGV.Rows(i).Cells("BSALESRATE3").Value) & "','" & SqlText(DGV.Rows(i).Cells("BPURCHASERATE").Value) & "','" & SqlText(DGV.Rows(i).Cells("BMRP").Value) & "'," & DGV.Rows(i).Cells("BEXPIRYDATE").Tag & "," & DGV.Rows(i).Cells("BSTAX").Tag & "," & DGV.Rows(i).Cells("BPTAX").Tag & ",'" & Val(DGV.Rows(i).Cells("BDISCOUNT").Value) & "'," & DGV.Rows(i).Cells("BManufacturer").Tag & "," & DGV.Rows(i).Cells("BSize").Tag & "," & DGV.Rows(i).Cells("BColor").Tag & "," & DGV.Rows(i).Cells("BPattern").Tag & "," & DGV.Rows(i).Cells("BStyle").Tag & "," & DGV.Rows(i).Cells("BFREEPRODUCT").Tag & "," & Val(DGV.Rows(i).Cells("BFREEPRODUCTQTY").Value) & ",'" & SqlText(DGV.Rows(i).Cells("BCOMMENT1").Value) & "','" & SqlText(DGV.Rows(i).Cells("BCOMMENT2").Value) & "','" & SqlText(DGV.Rows(i).Cells("BCOMMENT3").Value) & "'," & CompanyID & "," & UserID & ",'" & SqlText(VNo) & "','" & SqlText(DGV.Rows(i).Cells("BWeight").Value) & "','" & SqlText(DGV.Rows(i).Cells("Alternatebarcode").Value) & "',N'" & SqlText(DGV.Rows(i).Cells(Freedescriptions.Name).Value) & "',Convert(Date,Getdate()),'" & Val(DGV.Rows(i).Cells(FreeManualQty.Name).Value) & "','" & Val(DGV.Rows(i).Cells(InclPurchase.Name).Value) & "')"
                Sok = General_Class.Cmd_Execute(SQL)
                If Sok = False Then SaveFailed = True
                If Sok = True Then
                    ' The new ID is found by batch number, which the duplicate check above makes
                    ' unique at this point, and it is stored in the row Tag.
                    DGV.Rows(i).Tag = General_Class.SingleInteger("SELECT ID FROM MASTER_BATCHLIST WHERE BATCHNO= '" & SqlText(DGV.Rows(i).Cells("BATCHNO").Value) & "'", False)
                    ' GridSearch is True only while BATCHTXT is being filled.
                    GridSearch = True
                    BATCHTXT.Text = DGV.Rows(i).Cells("BATCHNO").Value
                    BATCHTXT.Tag = DGV.Rows(i).Tag
                    ' AccessibleName collects comma-ended IDs, for example "12,13,".
                    BATCHTXT.AccessibleName += Val(DGV.Rows(i).Tag).ToString + ","
                    GridSearch = False
                    ' This product, if it has no batch, gets this ID. Because this runs after each
                    ' insert, the first batch saved takes it.
                    General_Class.Cmd_Execute("update master_product set batchid='" & Val(DGV.Rows(i).Tag) & "' where id='" & Val(LID.Text) & "' and batchid is null")

                End If

            Next
            Try
                ' Removes the trailing comma, so "12,13," becomes "12,13". If nothing was
                ' inserted, Substring(0, -1) throws and the name stays empty.
                BATCHTXT.AccessibleName = BATCHTXT.AccessibleName.Substring(0, BATCHTXT.AccessibleName.Length() - 1)

            Catch ex As Exception

            End Try
            ' Sok reflects only the last insert, and SaveFailed records any failed insert.
            If Sok = True And SaveFailed = False Then
                MsgBox("Stored Successfully")
                ' DialogResult.OK is set only when every insert succeeded.
                DialogResult = System.Windows.Forms.DialogResult.OK
            End If

        End If

    End Sub

End Class
