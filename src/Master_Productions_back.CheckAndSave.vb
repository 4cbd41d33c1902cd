Imports DevExpress.XtraEditors
Imports VB = Microsoft.VisualBasic

Partial Public Class Master_Productions_back
    Inherits XtraForm

    ''' <summary>
    ''' Returns the first failing row's combined error text, or "" when every checked row passes. A
    ''' gridcheck of "" checks RGrid and then PGrid, while "r" or "p" checks only that grid. By
    ''' default each loop stops at Rows.Count - 2, which leaves out the last row (the new-row
    ''' placeholder). Passing 1 in R or P brings that row into the check.
    ''' </summary>
    Public Function ErrorCheck(Optional gridcheck As String = "", Optional P As Integer = 0, Optional R As Integer = 0) As String
        If gridcheck = "" Or gridcheck = "r" Then
            For IK As Integer = 0 To RGrid.Rows.Count - 2 + R
                ' An exception while checking a row is caught and ignored, so the loop moves on to
                ' the next row without returning an error for it.
                Try
                    ' Errors from an earlier check are cleared first, so each row shows only what
                    ' this pass finds.
                    RGrid.Rows(IK).Cells("rproduct").ErrorText = ""
                    RGrid.Rows(IK).Cells("rbatchno").ErrorText = ""
                    RGrid.Rows(IK).Cells("runit").ErrorText = ""
                    RGrid.Rows(IK).Cells("rnetamount").ErrorText = ""
                    RGrid.Rows(IK).Cells("RQuantity").ErrorText = ""
                    RGrid.Rows(IK).ErrorText = ""
                    ' The shown name must match, ignoring case, the product name stored for the ID
                    ' in the cell Tag. A non-numeric Tag gives Val 0.
                    If RGrid.Rows(IK).Cells("rproduct").Value.ToString.ToLower <> General_Class.SingleString("Select Name from Master_Product Where ID='" & Val(RGrid.Rows(IK).Cells("RProduct").Tag) & "'").ToLower Then RGrid.Rows(IK).Cells("rproduct").ErrorText = "Invalid " & RGrid.Columns("rproduct").Name
                    ' The batch text must match the batch number stored for the Tag ID.
                    If RGrid.Rows(IK).Cells("rbatchno").Value.ToString.ToLower <> General_Class.SingleString("Select BatchNo from Master_Batchlist Where ID='" & Val(RGrid.Rows(IK).Cells("rbatchno").Tag) & "'").ToLower Then
                        ' The text "base", in any case, is accepted in place of a real batch.
                        If RGrid.Rows(IK).Cells("rbatchno").Value.ToString.ToLower <> "base" Then
                            RGrid.Rows(IK).Cells("rbatchno").ErrorText = "Invalid " & RGrid.Columns("rbatchno").Name
                        Else
                            ' A Tag of "Null" is written unquoted by SaveHeader, so a base row
                            ' saves a SQL NULL batch.
                            RGrid.Rows(IK).Cells("rbatchno").Tag = "Null"
                        End If
                    End If
                    ' The unit Tag holds a price-list ID, and the expected unit name is looked up
                    ' through that price-list row.
                    If RGrid.Rows(IK).Cells("runit").Value.ToString.ToLower <> General_Class.SingleString("Select (Select Name From Master_Unit Where ID=Mp.Unit) from Master_Pricelist mp Where ID='" & Val(RGrid.Rows(IK).Cells("RUnit").Tag) & "'").ToLower Then RGrid.Rows(IK).Cells("runit").ErrorText = "Invalid " & RGrid.Columns("runit").Name
                    ' Val gives 0 for blank or non-numeric text, so empty amounts fail here.
                    If Val(RGrid.Rows(IK).Cells("rnetamount").Value) = 0 Then RGrid.Rows(IK).Cells("rnetamount").ErrorText = "Invalid " & RGrid.Columns("rnetamount").Name
                    If Val(RGrid.Rows(IK).Cells("RQuantity").Value) = 0 Then RGrid.Rows(IK).Cells("RQuantity").ErrorText = "Invalid " & RGrid.Columns("RQuantity").Name
                    ' Only RGrid gets the stock check. The available quantity is the balance
                    ' cell's Value plus its Tag. For example, balance 10 and Tag 5 against
                    ' quantity 16 marks "Negative Stock".
                    If NEGATIVE_STOCK = "NOT ALLOW" Then
                        If Val(RGrid.Rows(IK).Cells(RBALANCEQTY.Name).Value) + Val(RGrid.Rows(IK).Cells(RBALANCEQTY.Name).Tag) < Val(RGrid.Rows(IK).Cells(RQuantity.Name).Value) Then RGrid.Rows(IK).Cells(RQuantity.Name).ErrorText = "Negative Stock" Else RGrid.Rows(IK).Cells(RQuantity.Name).ErrorText = ""
                    End If
                    ' Cell errors are joined with no separator, for example "Invalid
                    ' rproductInvalid runit".
                    RGrid.Rows(IK).ErrorText = RGrid.Rows(IK).Cells("rproduct").ErrorText + _
                                               RGrid.Rows(IK).Cells("rbatchno").ErrorText + _
                                               RGrid.Rows(IK).Cells("runit").ErrorText + _
                                               RGrid.Rows(IK).Cells("rnetamount").ErrorText + _
                                               RGrid.Rows(IK).Cells(RQuantity.Name).ErrorText
                    ' The first row with an error stops the whole check, so later rows and PGrid
                    ' are not examined.
                    If RGrid.Rows(IK).ErrorText <> "" Then RGrid.Focus() : Return RGrid.Rows(IK).ErrorText
                Catch ex As Exception
                End Try
            Next
        End If
        If gridcheck = "" Or gridcheck = "p" Then
            ' PGrid follows the same rules as RGrid, but without the negative-stock check.
            For IK As Integer = 0 To PGrid.Rows.Count - 2 + P
                Try
                    PGrid.Rows(IK).Cells("pproduct").ErrorText = ""
                    PGrid.Rows(IK).Cells("pbatchno").ErrorText = ""
                    PGrid.Rows(IK).Cells("punit").ErrorText = ""
                    PGrid.Rows(IK).Cells("pnetamount").ErrorText = ""
                    PGrid.Rows(IK).Cells("PQuantity").ErrorText = ""
                    PGrid.Rows(IK).ErrorText = ""
                    If PGrid.Rows(IK).Cells("pproduct").Value.ToString.ToLower <> General_Class.SingleString("Select Name from Master_Product Where ID='" & Val(PGrid.Rows(IK).Cells("pProduct").Tag) & "'").ToLower Then PGrid.Rows(IK).Cells("pproduct").ErrorText = "Invalid " & PGrid.Columns("pproduct").Name
                    If PGrid.Rows(IK).Cells("pbatchno").Value.ToString.ToLower <> General_Class.SingleString("Select BatchNo from Master_Batchlist Where ID='" & Val(PGrid.Rows(IK).Cells("pbatchno").Tag) & "'").ToLower Then
                        If PGrid.Rows(IK).Cells("pbatchno").Value.ToString.ToLower <> "base" Then
                            PGrid.Rows(IK).Cells("pbatchno").ErrorText = "Invalid " & PGrid.Columns("pbatchno").Name
                        Else
                            ' This matches the RGrid branch: "base" becomes a SQL NULL batch when
                            ' saved.
                            PGrid.Rows(IK).Cells("pbatchno").Tag = "Null"
                        End If
                    End If
                    If PGrid.Rows(IK).Cells("punit").Value.ToString.ToLower <> General_Class.SingleString("Select (Select Name From Master_Unit Where ID=Mp.Unit) from Master_Pricelist mp Where ID='" & Val(PGrid.Rows(IK).Cells("pUnit").Tag) & "'").ToLower Then PGrid.Rows(IK).Cells("punit").ErrorText = "Invalid " & PGrid.Columns("punit").Name
                    If Val(PGrid.Rows(IK).Cells("pnetamount").Value) = 0 Then PGrid.Rows(IK).Cells("pnetamount").ErrorText = "Invalid " & PGrid.Columns("pnetamount").Name
                    If Val(PGrid.Rows(IK).Cells("PQuantity").Value) = 0 Then PGrid.Rows(IK).Cells("PQuantity").ErrorText = "Invalid " & PGrid.Columns("PQuantity").Name
                    PGrid.Rows(IK).ErrorText = PGrid.Rows(IK).Cells("pproduct").ErrorText + _
                                               PGrid.Rows(IK).Cells("pbatchno").ErrorText + _
                                               PGrid.Rows(IK).Cells("punit").ErrorText + _
                                               PGrid.Rows(IK).Cells("pnetamount").ErrorText + _
                                               PGrid.Rows(IK).Cells("PQuantity").ErrorText
                    If PGrid.Rows(IK).ErrorText <> "" Then PGrid.Focus() : Return PGrid.Rows(IK).ErrorText
                Catch ex As Exception
                End Try
            Next
        End If
        ' Reaching here means no checked row raised an error.
        Return ""
    End Function

    ''' <summary>
    ''' Doubles single quotes so the value stays inside a quoted SQL literal. Nothing becomes an
    ''' empty string.
    ''' </summary>
    Private Shared Function SqlText(value As Object) As String
        Return Convert.ToString(value).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Validates both grids, writes or updates the header for TInvoice.Text, then rewrites every
    ''' raw material and production body row for that voucher. Returns True only when the header and
    ''' all body inserts succeed.
    ''' </summary>
    Public Function SaveHeader() As Boolean
        ' ErrorCheck has already focused the failing grid, so the save stops before anything is
        ' written.
        If ErrorCheck() <> "" Then MsgBox("Check the error") : Return False
        Dim TEXT_DESCRIPTION As String = "", ACTION As String = "", SUCCESS As Boolean = False
        ' The date is sent as yyyy-MM-dd text, and the time in 12-hour form such as "02:30 PM".
        Dim DueDate = Format(DateValue, "yyyy-MM-dd")
        Dim BillTime = Format(Now, "hh:mm tt")
        ' An ID_V of 0 means a new voucher, which gets a generated number and a header insert.
        If ID_V = 0 Then
            TInvoice.Text = General_Class.InvoiceID("PRODUCTION_19", "Production_Header", "", "", 0, "", "")
            SUCCESS = General_Class.Cmd_Execute("INSERT INTO PRODUCTION_Header(VNo,Date,BillTime,Message,Type,Company)Values('" & TInvoice.Text & "' ,'" & DueDate & "' ,'" & BillTime & "','" & LMessage.Text.Replace("'", "''") & "','" & "Production" & "','" & Val(MAINFORM.CompanyName.Tag) & "')")
            ' ID_V is read back by voucher number before SUCCESS is checked.
            ID_V = General_Class.SingleInteger("Select ID from Production_Header where vno= '" & TInvoice.Text & "'", False)
            If SUCCESS = False Then MsgBox(TInvoice.Text & " storing failed, please check the error") : Return False
            ACTION = "insert"
        Else
            Dim Updatemsg As String = ""
            ' The update is keyed by the voucher number, not by ID_V.
            SUCCESS = General_Class.Cmd_Execute("UPDATE PRODUCTION_Header SET Date='" & DueDate & "',BillTime='" & BillTime & "',Message='" & LMessage.Text.Replace("'", "''") & "',Type='" & "Production" & "',Company='" & Val(MAINFORM.CompanyName.Tag) & "' Where VNo='" & TInvoice.Text & "'")

            ' Old body rows are deleted only after a successful header update, so the loops below
            ' rebuild them from scratch. The results of these deletes are not checked.
            If SUCCESS = True Then
                General_Class.Cmd_Execute("delete from Rawmaterial_body where vno='" & TInvoice.Text & "'")
                General_Class.Cmd_Execute("delete from Production_body where vno='" & TInvoice.Text & "'")
            End If
            ACTION = "update"
        End If
        If SUCCESS = True Then
            ' Stopping at RowCount - 2 skips the new-row placeholder, matching ErrorCheck's
            ' default range.
            For A As Integer = 0 To RGrid.RowCount - 2
                ' The batch Tag is concatenated unquoted, so "Null" becomes SQL NULL and a numeric
                ' ID goes in as a number.
                If RGrid.Rows(A).Cells("rBatchNO").Value.ToString.ToLower = "base" Then
                    RGrid.Rows(A).Cells("rBatchNO").Tag = "Null"
                End If
                ' A blank or zero location is saved as NULL.
                If Val(RGrid.Rows(A).Cells(RLOCATION.Name).Tag) = 0 Then
                    RGrid.Rows(A).Cells(RLOCATION.Name).Tag = "Null"
                End If
                ' The ID column gets the row position, 1 for the first row. Package is empty and
                ' Tax is NULL.
                TEXT_DESCRIPTION = "INSERT INTO rawmaterial_Body (VNo,Product,Package,BatchNo,SalesRate,MRPRate,Purchaserate,Gross,Quantity,UnitQty,Unit,NetAmount,Tax,ID,Location,cOMPANY) VALUES ('" & TInvoice.Text & "','" & SqlText(RGrid.Rows(A).Cells("rProduct").Tag) & "','" & "" & "'," & RGrid.Rows(A).Cells("rBatchNO").Tag & ",'" & Val(RGrid.Rows(A).Cells("rSalesrate").Value) & _
                "','" & "0" & "' ,'" & Val(RGrid.Rows(A).Cells("rPurchaserate").Value) & "','" & "0" & "','" & Val(RGrid.Rows(A).Cells("rQuantity").Value) & "','" & SqlText(RGrid.Rows(A).Cells("rUnitQty").Value) & "','" & SqlText(RGrid.Rows(A).Cells("rUnit").Tag) & "','" & Val(RGrid.Rows(A).Cells("RNetAmount").Value) & "'," & "Null" & "," & A + 1 & "," & RGrid.Rows(A).Cells(RLOCATION.Name).Tag & ",'" & Val(MAINFORM.CompanyName.Tag) & "' )"
                ' When one insert fails, a new voucher's header is removed and both body tables
                ' are cleared for this number. For an update the header stays, but its old body
                ' rows are already gone.
                If General_Class.Cmd_Execute(TEXT_DESCRIPTION) = False Then
                    If ACTION = "insert" Then SUCCESS = General_Class.Cmd_Execute("Delete from PRODUCTION_Header where vno='" & TInvoice.Text & "'")
                    SUCCESS = General_Class.Cmd_Execute("Delete from PRODUCTION_body where vno='" & TInvoice.Text & "'")
                    SUCCESS = General_Class.Cmd_Execute("Delete from rawmaterial_body where vno='" & TInvoice.Text & "'")
                    MsgBox(TInvoice.Text & " failed, please check the error") : Return False
                End If
            Next
            ' Production rows follow the same pattern, adding package name, MRP and Variance.
            For A As Integer = 0 To PGrid.RowCount - 2
                If PGrid.Rows(A).Cells("pBatchNO").Value.ToString.ToLower = "base" Then
                    PGrid.Rows(A).Cells("pBatchNO").Tag = "Null"
                End If
                If Val(PGrid.Rows(A).Cells(PLOCATION.Name).Tag) = 0 Then
                    PGrid.Rows(A).Cells(PLOCATION.Name).Tag = "Null"
                End If
                TEXT_DESCRIPTION = "INSERT INTO production_Body (VNo,Product,Package,BatchNo,SalesRate,MRPRate,Purchaserate,Gross,Quantity,UnitQty,Unit,NetAmount,Tax,ID,Location,COMPANY,Variance) VALUES ('" & TInvoice.Text & "','" & SqlText(PGrid.Rows(A).Cells("pProduct").Tag) & "','" & SqlText(PGrid.Rows(A).Cells("ppackagename").Value) & "'," & PGrid.Rows(A).Cells("pBatchNO").Tag & ",'" & Val(PGrid.Rows(A).Cells("pSalesrate").Value) & "','" & Val(PGrid.Rows(A).Cells("pmrprate").Value) & _
                "' ,'" & SqlText(PGrid.Rows(A).Cells("pPurchaserate").Value) & "','" & "0" & "','" & Val(PGrid.Rows(A).Cells("pQuantity").Value) & "','" & SqlText(PGrid.Rows(A).Cells("pUnitQty").Value) & "','" & SqlText(PGrid.Rows(A).Cells("pUnit").Tag) & "','" & Val(PGrid.Rows(A).Cells("pNetAmount").Value) & "',Null,'" & A + 1 & "'," & PGrid.Rows(A).Cells(PLOCATION.Name).Tag & ",'" & Val(MAINFORM.CompanyName.Tag) & "','" & Val(PGrid.Rows(A).Cells(PVariance.Name).Value) & "')"
                If General_Class.Cmd_Execute(TEXT_DESCRIPTION) = False Then
                    If ACTION = "insert" Then SUCCESS = General_Class.Cmd_Execute("Delete from PRODUCTION_Header where vno='" & TInvoice.Text & "'")
                    SUCCESS = General_Class.Cmd_Execute("Delete from PRODUCTION_body where vno='" & TInvoice.Text & "'")
                    SUCCESS = General_Class.Cmd_Execute("Delete from rawmaterial_body where vno='" & TInvoice.Text & "'")
                    MsgBox(TInvoice.Text & " failed, please check the error") : Return False
                End If
            Next
            ' Failed body inserts return earlier, so SUCCESS here still holds the result of the
            ' header write.
            If SUCCESS = True Then
                Return True
            Else
                MsgBox(TInvoice.Text & " failed, please check the error")
                Return False
            End If
        Else
            ' The header insert or update failed, so no body rows were written.
            MsgBox(TInvoice.Text & " failed, please check the error")
            Return False
        End If
    End Function

End Class
