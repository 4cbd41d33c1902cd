' Saves the batch rows in the DGV grid to Master_BatchList after validating them. The click
' handler first checks every row: reserved batch numbers, rates, discount and MRP. Then
' AccessibleDescription picks the mode: "EDIT" runs an UPDATE for each orange-marked row, and
' "NEW" runs an INSERT for each row. Each statement is built by concatenation: SqlText escapes
' text values, Val turns numeric cells into numbers, and cell Tags are spliced in directly. Each
' row's Tag carries its batch ID, and new IDs are also reported through BATCHTXT and linked to the
' product in LID. DialogResult becomes OK only when every statement attempted has succeeded.
Imports Newtonsoft
Imports Newtonsoft.Json
Partial Public Class MASTER_BATCH
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Doubles each single quote so the text can sit inside a '...' SQL literal; Convert.ToString
    ''' turns Nothing into an empty string instead of throwing.
    ''' </summary>
    Private Function SqlText(value As Object) As String
        Return Convert.ToString(value).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Validates, then saves. A failing validation check shows a message and leaves through Exit
    ''' Sub before any database write, so DialogResult stays unchanged.
    ''' </summary>
    Private Sub BTN_CHANGE_Click(sender As Object, e As EventArgs) Handles BTN_CHANGE.Click
        Dim SQL As String = ""
        Dim errMsg As String = ""
        ' When CheckError returns True, the ErrorText of every row is joined into one message with
        ' the accepted date formats appended, and nothing is saved.
        If CheckError() = True Then
            For i = 0 To DGV.Rows.Count - 1
                errMsg = errMsg & DGV.Rows(i).ErrorText
            Next
            MsgBox(errMsg & vbNewLine & "Dateformat:(dd/MM/yyyy) or (MM/yyyy) or (MM/yy)")
            Exit Sub
        End If
        ' Any exception in this validation loop is caught below and ignored, and the save
        ' continues with the mode branch.
        Try
            For i = 0 To DGV.Rows.Count - 1
                ' A cell whose Value is Nothing throws here, and the inner catch skips only the
                ' batch-number check for that row. "a" is matched after removing all spaces and
                ' lowercasing, so " A " is rejected, while "." and "stopenter" are matched
                ' case-insensitively without removing spaces.
                Try
                    If DGV.Rows(i).Cells(BatchNo.Name).Value.ToString.Replace(" ", "").ToLower = "a" Or DGV.Rows(i).Cells(BatchNo.Name).Value.ToString.ToLower = "." Or DGV.Rows(i).Cells(BatchNo.Name).Value.ToString.ToLower = "stopenter" Then
                        MsgBox("a,.(dot),stopenter are not supported")
                        Exit Sub
                    End If
                Catch ex As Exception

                End Try
                errMsg = errMsg & DGV.Rows(i).ErrorText
                ' Val reads the leading number of the cell text and gives 0 for blank or
                ' non-numeric text, so an empty rate fails as not above zero.
                If Val(DGV.Rows(i).Cells("BPurchaserate").Value) <= 0 Then
                    MsgBox(DGV.Columns("BPurchaserate").HeaderText & " Invalid Amount")
                    Exit Sub
                End If
                If Val(DGV.Rows(i).Cells("BSalesrate").Value) <= 0 Then
                    MsgBox(DGV.Columns("BSalesrate").HeaderText & " Invalid Amount")
                    Exit Sub
                End If
                Dim salerate As Boolean = False
                ' For this grid the inclusive purchase rate must stay strictly below the sales
                ' rate: InclPurchase 100 with BSalesrate 100 is rejected, and 99 passes.
                If GridName = "MASTERBATCH_PRODUCT" Then
                    If Val(DGV.Rows(i).Cells(InclPurchase.Name).Value) >= Val(DGV.Rows(i).Cells("BSalesrate").Value) Then
                        If salerate = False Then
                            MsgBox("Purchase Rate Should Not Less Than Or Equal To Sales Rate Invalid Amount")
                            Exit Sub
                        End If
                    End If
                End If
                ' Sales rate 1 is optional: a value of 0 skips the check, and the check is
                ' enforced only while the BSalesrate1 column is visible.
                If Val(DGV.Rows(i).Cells(InclPurchase.Name).Value) >= Val(DGV.Rows(i).Cells("BSalesrate1").Value) And Val(DGV.Rows(i).Cells("BSalesrate1").Value) <> 0 Then
                    If BSalesrate1.Visible = True Then
                        If salerate = False Then
                            MsgBox("Purchase Rate Should Not Less Than Or Equal To Sales Rate 1 Invalid Amount")
                            Exit Sub
                        End If
                    End If
                End If
                ' Discount must lie from 0 up to but not including 100, so 99.5 passes and 100
                ' fails.
                If Val(DGV.Rows(i).Cells("BDiscount").Value) < 0 Or Val(DGV.Rows(i).Cells("BDiscount").Value) >= 100 Then
                    MsgBox(DGV.Columns("BDiscount").HeaderText & " Invalid Discount")
                    Exit Sub
                End If
                ' An MRP of 0 skips the check; otherwise MRP must be at least the sales rate, so
                ' MRP 90 with sales rate 100 is rejected.
                If Val(DGV.Rows(i).Cells(BMrp.Name).Value) < Val(DGV.Rows(i).Cells(BSalesrate.Name).Value) And Val(DGV.Rows(i).Cells(BMrp.Name).Value) <> 0 Then
                    MsgBox(DGV.Columns(BMrp.Name).HeaderText & " Invalid MRP")
                    Exit Sub
                End If
            Next
        Catch ex As Exception

        End Try
        ' decrement is overwritten on every row, so after the loop it reflects only the last row:
        ' 1 when that row is not orange.
        Dim decrement As Integer = 0
        ' Any other AccessibleDescription value saves nothing.
        If AccessibleDescription = "EDIT" Then
            ' chg keeps the result of the last UPDATE run, allOk turns False once any UPDATE
            ' fails, and anyEdited records whether any row was orange.
            Dim chg As Boolean = False
            Dim anyEdited As Boolean = False
            Dim allOk As Boolean = True
            For i = 0 To DGV.Rows.Count - 1
                ' Only rows whose header cell is painted orange are written; the others are left
                ' untouched.
                If DGV.Rows(i).HeaderCell.Style.BackColor <> Color.Orange Then
                    decrement = 1
                Else
                    decrement = 0
                    anyEdited = True
                    AssignInfo(i)
                    ' A row Tag of 0 or blank gives no ID for the WHERE clause, so that row is
                    ' skipped without an UPDATE.
                    If Val(DGV.Rows(i).Tag) = 0 Then Continue For
                    ' Warranty text comes from the sum of the three month cells. 30 gives 2 years
                    ' and 6 months, written as "2 Years 6 Months". 24 gives "2 Years " with the
                    ' month part left out. 0 leaves it empty.
                    Dim mnt As Integer = CInt(Val(DGV.Rows(i).Cells(GMonth.Name).Value) + Val(DGV.Rows(i).Cells(DMonth.Name).Value) + Val(DGV.Rows(i).Cells(SMonth.Name).Value))
                    Dim yrStr As String = ""
                    If mnt <> 0 Then
                        Dim years As Integer = (Math.Floor(mnt / 12))
                        Dim months As Integer = mnt - (years * 12)
                        Dim mntstr As String = ""
                        If months <> 0 Then mntstr = months & " Months"
                        yrStr = years & " Years " & mntstr
                    End If
                    ' Text cells go through SqlText inside quotes and numeric cells through Val.
                    ' The Tags of expiry date, taxes, manufacturer, size, color, pattern, style,
                    ' free product and Cess are spliced in unquoted, so each must already hold SQL
                    ' literal text. The row Tag's ID selects the record.
                    SQL = "UPDATE Master_BatchList SET WSQty='" & Val(DGV.Rows(i).Cells(WSQty.Name).Value) & "',PackQty='" & Val(DGV.Rows(i).Cells(PackQty.Name).Value) & "',FreeManualQty='" & Val(DGV.Rows(i).Cells(FreeManualQty.Name).Value) & "',BDescription='" & SqlText(DGV.Rows(i).Cells("BDescription").Value) & "',PACKAGE='" & SqlText(DGV.Rows(i).Cells("BPACKAGE").Value) & "',SALESRATE='" & SqlText(DGV.Rows(i).Cells("BSALESRATE").Value) & "',SALESRATE1='" & SqlText(DGV.Rows(i).Cells("BSALESRATE1").Value) & "',SALESRATE2='" & SqlText(DGV.Rows(i).Cells("BSALESRATE2").Value) & "',SALESRATE3='" & SqlText(DGV.Rows(i).Cells("BSALESRATE3").Value) & "',PURCHASERATE='" & SqlText(DGV.Rows(i).Cells("BPURCHASERATE").Value) & "',MRP='" & SqlText(DGV.Rows(i).Cells("BMRP").Value) & "',EXPIRYDATE=" & DGV.Rows(i).Cells("BEXPIRYDATE").Tag & ",STAX=" & DGV.Rows(i).Cells("BSTAX").Tag & ",PTAX=" & DGV.Rows(i).Cells("BPTAX").Tag & ",DISCOUNT='" & Val(DGV.Rows(i).Cells("BDISCOUNT").Value) & "',MANUFACTURER=" & DGV.Rows(i).Cells("BManufacturer").Tag & ",SIZE=" & DGV.Rows(i).Cells("BSize").Tag & ",COLOR=" & DGV.Rows(i).Cells("BColor").Tag & ",PATTERN=" & DGV.Rows(i).Cells("BPattern").Tag & ",STYLE=" & DGV.Rows(i).Cells("BStyle").Tag & ",FREEPRODUCT=" & DGV.Rows(i).Cells("BFREEPRODUCT").Tag & ",FREEPRODUCTQTY=" & Val(DGV.Rows(i).Cells("BFREEPRODUCTQTY").Value) & ",COMMENT1='" & SqlText(DGV.Rows(i).Cells("BCOMMENT1").Value) & "',COMMENT2='" & SqlText(DGV.Rows(i).Cells("BCOMMENT2").Value) & "',COMMENT3='" & SqlText(DGV.Rows(i).Cells("BCOMMENT3").Value) & "',BWeight='" & SqlText(DGV.Rows(i).Cells("BWeight").Value) & "',Alternatebarcode='" & SqlText(DGV.Rows(i).Cells("Alternatebarcode").Value) & "',Freedescriptions='" & SqlText(DGV.Rows(i).Cells(Freedescriptions.Name).Value) & "',Cess=" & DGV.Rows(i).Cells(Cess.Name).Tag & ",GMonth=" & Val(DGV.Rows(i).Cells(GMonth.Name).Value) & ",DMonth=" & Val(DGV.Rows(i).Cells(DMonth.Name).Value) & ",SMonth=" & Val(DGV.Rows(i).Cells(SMonth.Name).Value) & ",WarrantyDetails='" & yrStr & "',BasicRate=" & Val(DGV.Rows(i).Cells(BasicRate.Name).Value) & ",Charges=" & Val(DGV.Rows(i).Cells(Charges.Name).Value) & ",ExpenseRate=" & Val(DGV.Rows(i).Cells(ExpenseRate.Name).Value) & ",Comment4='" & SqlText(DGV.Rows(i).Cells(BComment4.Name).Value) & "',Comment5='" & SqlText(DGV.Rows(i).Cells(BComment5.Name).Value) & "',Comment6='" & SqlText(DGV.Rows(i).Cells(BComment6.Name).Value) & "',Comment7='" & SqlText(DGV.Rows(i).Cells(BComment7.Name).Value) & "',Comment8='" & SqlText(DGV.Rows(i).Cells(BComment8.Name).Value) & "',Comment9='" & SqlText(DGV.Rows(i).Cells(BComment9.Name).Value) & "' ,SMARGIN='" & SqlText(DGV.Rows(i).Cells(Margin.Name).Value) & "' ,S1MARGIN='" & SqlText(DGV.Rows(i).Cells(S1Margin.Name).Value) & "',QtyDiscount='" & SqlText(DGV.Rows(i).Cells(QtyDiscount.Name).Value) & "'   WHERE ID='" & Val(DGV.Rows(i).Tag) & "'"
                    ' The success message needs every UPDATE to succeed.
                    chg = General_Class.Cmd_Execute(SQL)
                    If chg = False Then allOk = False
                End If
            Next
            ' chg must be True, so the last UPDATE ran and succeeded; if every orange row was
            ' skipped for a zero Tag, no message appears and the dialog stays open.
            If chg = True And allOk Then
                MsgBox("Update Successfully")
                ' On a form shown with ShowDialog, setting DialogResult closes it and hands this
                ' result to the caller.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
            ' Not anyEdited means no orange row. The message then appears when the grid has at
            ' least one row, because the last row set decrement to 1; an empty grid shows nothing.
            If decrement = 1 And Not anyEdited Then
                MsgBox("No Chages Made..")
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
        ElseIf AccessibleDescription = "NEW" Then
            ' insertBatch keeps the result of the last INSERT, and insertFailed records whether
            ' any INSERT failed.
            Dim insertBatch As Boolean = False
            Dim insertFailed As Boolean = False
            For i = 0 To DGV.Rows.Count - 1
                Try
                    ' This loop checks the rate rules again on the raw grid values before any
                    ' INSERT; an exception for a row is swallowed and skips the rest of that row's
                    ' checks.
                    Dim purchaserate As Decimal = Val(DGV.Rows(i).Cells("BPurchaserate").Value)
                    Dim salesrate As Decimal = Val(DGV.Rows(i).Cells("BSalesrate").Value)
                    ' When the MEDICAL or PACKQTY option is 1 and the Package cell is above 0, the
                    ' compared sales rate is per package: sales rate 5 with package 10 gives 50,
                    ' so purchase rate 40 passes and 60 fails.
                    If MAINFORM.GENERAL_OPTIONS_1("MEDICAL") = 1 Or MAINFORM.GENERAL_OPTIONS_1("PACKQTY") = 1 Then
                        If Val(DGV.Rows(i).Cells("Package").Value) > 0 Then
                            salesrate = Val(DGV.Rows(i).Cells("BSalesrate").Value) * Val(DGV.Rows(i).Cells("Package").Value)
                        End If
                    End If

                    If (purchaserate) = 0 Then
                        MsgBox("purchase rate not allowed zero")
                        Exit Sub
                    End If
                    If (salesrate) = 0 Then
                        MsgBox("sales rate not allowed zero")
                        Exit Sub
                    End If
                    ' Equal rates also fail, so purchase 50 with sales 50 is rejected.
                    If salesrate <= purchaserate Then
                        MsgBox("sales rate should not equal to purchase rate")
                        Exit Sub
                    End If
                Catch ex As Exception

                End Try
            Next
            ' CompanyID and UserID are spliced unquoted into the INSERT, so a zero or blank value
            ' becomes the text Null and stores SQL NULL.
            If Val(CompanyID) = 0 Then CompanyID = "Null"
            If Val(UserID) = 0 Then UserID = "Null"
            For i = 0 To DGV.Rows.Count - 1
                AssignInfo(i)
                ' Unlike the EDIT branch, the month part is always written, so 24 months gives "2
                ' Years 0 Months".
                Dim mnt As Integer = CInt(Val(DGV.Rows(i).Cells(GMonth.Name).Value) + Val(DGV.Rows(i).Cells(DMonth.Name).Value) + Val(DGV.Rows(i).Cells(SMonth.Name).Value))
                Dim yrStr As String = ""
                If mnt <> 0 Then
                    Dim years As Integer = (Math.Floor(mnt / 12))
                    Dim months As Integer = mnt - (years * 12)
                    yrStr = years & " Years " & months & " Months"
                End If
                ' Looks up an existing batch with the same number through an N'' Unicode literal;
                ' a result of 0 is taken as no existing batch.
                Dim batchid As Int32 = SingleInteger("Select ID From Master_BatchList Where BatchNo=N'" & SqlText(DGV.Rows(i).Cells("BATCHNO").Value) & "'", False)
                If batchid <> 0 Then
                    MsgBox(DGV.Rows(i).Cells("BATCHNO").Value & " Already Exist")
                    ' With several rows, a duplicate only gets the existing ID in its Tag and the
                    ' loop moves on; with a single row the sub exits before any INSERT and
                    ' DialogResult stays unset.
                    If DGV.Rows.Count > 1 Then
                        DGV.Rows(i).Tag = SingleInteger("SELECT ID FROM MASTER_BATCHLIST WHERE BATCHNO= '" & SqlText(DGV.Rows(i).Cells("BATCHNO").Value) & "'", False)
                        Continue For
                    Else
                        Exit Sub
                    End If
                Else
                    ' The database fills BatchDate with today's date, and Convert(Date,Getdate())
                    ' drops the time part. PRODUCT comes from LID and SPLInclRate from the
                    ' InclPurchase cell. The Location Tag is spliced unquoted like the other Tags.
                    SQL = "INSERT INTO Master_BatchList(WSQty,BATCHNO,PRODUCT,PACKAGE,BDescription,SALESRATE,SALESRATE1,SALESRATE2,SALESRATE3,PURCHASERATE,MRP,EXPIRYDATE,STAX,PTAX,DISCOUNT,MANUFACTURER,SIZE,COLOR,PATTERN,STYLE,FREEPRODUCT,FREEPRODUCTQTY,COMMENT1,COMMENT2,COMMENT3,CompanyName,UserName,VNo,BWeight,Alternatebarcode,Freedescriptions,BatchDate,FreeManualQty,SPLInclRate,Cess,GMonth,DMonth,SMonth,WarrantyDetails,Location,PackQty,BasicRate,Charges,ExpenseRate,COMMENT4,COMMENT5,COMMENT6,COMMENT7,COMMENT8,COMMENT9,SMARGIN,S1MARGIN,QtyDiscount)VALUES('" & Val(DGV.Rows(i).Cells(WSQty.Name).Value) & "','" & SqlText(DGV.Rows(i).Cells("BATCHNO").Value) & "','" & Val(LID.Text) & "','" & SqlText(DGV.Rows(i).Cells("BPACKAGE").Value) & "','" & SqlText(DGV.Rows(i).Cells("BDescription").Value) & "','" & SqlText(DGV.Rows(i).Cells("BSALESRATE").Value) & "','" & SqlText(DGV.Rows(i).Cells("BSALESRATE1").Value) & "','" & SqlText(DGV.Rows(i).Cells("BSALESRATE2").Value) & "','" & SqlText(DGV.Rows(i).Cells("BSALESRATE3").Value) & "','" & SqlText(DGV.Rows(i).Cells("BPURCHASERATE").Value) & "','" & SqlText(DGV.Rows(i).Cells("BMRP").Value) & "'," & DGV.Rows(i).Cells("BEXPIRYDATE").Tag & "," & DGV.Rows(i).Cells("BSTAX").Tag & "," & DGV.Rows(i).Cells("BPTAX").Tag & ",'" & Val(DGV.Rows(i).Cells("BDISCOUNT").Value) & "'," & DGV.Rows(i).Cells("BManufacturer").Tag & "," & DGV.Rows(i).Cells("BSize").Tag & "," & DGV.Rows(i).Cells("BColor").Tag & "," & DGV.Rows(i).Cells("BPattern").Tag & "," & DGV.Rows(i).Cells("BStyle").Tag & "," & DGV.Rows(i).Cells("BFREEPRODUCT").Tag & "," & Val(DGV.Rows(i).Cells("BFREEPRODUCTQTY").Value) & ",'" & SqlText(DGV.Rows(i).Cells("BCOMMENT1").Value) & "','" & SqlText(DGV.Rows(i).Cells("BCOMMENT2").Value) & "','" & SqlText(DGV.Rows(i).Cells("BCOMMENT3").Value) & "'," & CompanyID & "," & UserID & ",'" & VNo & "','" & SqlText(DGV.Rows(i).Cells("BWeight").Value) & "','" & SqlText(DGV.Rows(i).Cells("Alternatebarcode").Value) & "',N'" & SqlText(DGV.Rows(i).Cells(Freedescriptions.Name).Value) & "',Convert(Date,Getdate()),'" & Val(DGV.Rows(i).Cells(FreeManualQty.Name).Value) & "','" & Val(DGV.Rows(i).Cells(InclPurchase.Name).Value) & "'," & DGV.Rows(i).Cells(Cess.Name).Tag & "," & Val(DGV.Rows(i).Cells(GMonth.Name).Value) & "," & Val(DGV.Rows(i).Cells(DMonth.Name).Value) & "," & Val(DGV.Rows(i).Cells(SMonth.Name).Value) & ",'" & yrStr & "'," & DGV.Rows(i).Cells(BLocation.Name).Tag & "," & Val(DGV.Rows(i).Cells(PackQty.Name).Value) & "," & Val(DGV.Rows(i).Cells(BasicRate.Name).Value) & "," & Val(DGV.Rows(i).Cells(Charges.Name).Value) & "," & Val(DGV.Rows(i).Cells(ExpenseRate.Name).Value) & ",'" & SqlText(DGV.Rows(i).Cells(BComment4.Name).Value) & "','" & SqlText(DGV.Rows(i).Cells(BComment5.Name).Value) & "','" & SqlText(DGV.Rows(i).Cells(BComment6.Name).Value) & "','" & SqlText(DGV.Rows(i).Cells(BComment7.Name).Value) & "','" & SqlText(DGV.Rows(i).Cells(BComment8.Name).Value) & "','" & SqlText(DGV.Rows(i).Cells(BComment9.Name).Value) & "','" & Val(DGV.Rows(i).Cells(Margin.Name).Value) & "','" & Val(DGV.Rows(i).Cells(S1Margin.Name).Value) & "','" & SqlText(DGV.Rows(i).Cells(QtyDiscount.Name).Value) & "')"
                    insertBatch = General_Class.Cmd_Execute(SQL)
                    If insertBatch = False Then insertFailed = True
                    If insertBatch = True Then
                        ' The new ID is read back by batch number into the row Tag, and the next
                        ' lines copy it into BATCHTXT.
                        DGV.Rows(i).Tag = SingleInteger("SELECT ID FROM MASTER_BATCHLIST WHERE BATCHNO= '" & SqlText(DGV.Rows(i).Cells("BATCHNO").Value) & "'", False)
                        ' GridSearch is True only while BATCHTXT.Text and Tag are assigned, and it
                        ' is set back to False right after.
                        GridSearch = True
                        BATCHTXT.Text = DGV.Rows(i).Cells("BATCHNO").Value
                        BATCHTXT.Tag = DGV.Rows(i).Tag
                        ' AccessibleName gathers each new ID followed by a comma, giving for
                        ' example "12,13," after two inserts.
                        BATCHTXT.AccessibleName += Val(DGV.Rows(i).Tag).ToString + ","
                        GridSearch = False
                        ' Only the product in LID gets this batch, and only while its batchid is
                        ' null.
                        Cmd_Execute("update master_product set batchid='" & Val(DGV.Rows(i).Tag) & "' where batchid is null and ID='" & Val(LID.Text) & "'")
                    End If
                End If
            Next
            Try
                ' Trims the final comma, so "12,13," becomes "12,13"; if no ID was added to an
                ' empty value, Substring throws and the catch leaves the value as it was.
                BATCHTXT.AccessibleName = BATCHTXT.AccessibleName.Substring(0, BATCHTXT.AccessibleName.Length - 1)  ''remove last comma(,) 
            Catch ex As Exception

            End Try
            ' Holds the result of the last INSERT attempted. A duplicate row skipped later leaves
            ' it unchanged. The success message also needs every INSERT to have succeeded.
            If insertBatch = True And Not insertFailed Then
                MsgBox("Stored Successfully")
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        End If
    End Sub

End Class
