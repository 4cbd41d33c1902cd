Partial Public Class frmLocationTransfer
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declarations"
#End Region

    ''' <summary>
    ''' SaveHeader writes the header row first, then gathers every body statement and pending
    ''' deletion into one text and runs it through a single Cmd_Execute call. It returns True only
    ''' when both the header step and that batch report success. On any failure it shows a message
    ''' and returns False.
    ''' </summary>
    Function SaveHeader() As Boolean

        ' Records which branch ran, "insert" or "update", so the failure path at the end knows
        ' whether to remove the rows it just created.
        Dim isUpdate As String = ""
        Dim _success As Boolean = False

        ' Uses a 12-hour clock with AM/PM, so 14:05 is stored as "02:05 PM".
        Dim time As String = Format(Now, "hh:mm tt")
        ' Doubling single quotes keeps a voucher number such as A'1 inside one SQL string literal.
        ' The escaped text is reused in the header statement, the body statements and every lookup
        ' by vno.
        Dim VNoText As String = Replace(TInvoice.Text, "'", "''")
        Dim SCompanyID As Integer
        Dim FCompanyID As Integer

        ' Company and location names are turned into IDs by looking them up by name. FLocation.Tag
        ' is overwritten here with the looked-up ID before either header statement reads it.
        SCompanyID = General_Class.SingleInteger("Select ID from Master_COmpany where name='" & Replace(SCompany.Text, "'", "''") & "'", False)
        FCompanyID = General_Class.SingleInteger("Select ID from Master_COmpany where name='" & Replace(FCompany.Text, "'", "''") & "'", False)
        FLocation.Tag = General_Class.SingleInteger("Select ID from Master_Location where name='" & Replace(FLocation.Text, "'", "''") & "'", False)

        ' ID_V of 0 means no header exists yet for this voucher, so a row is inserted. Any other
        ' value is the ID of the header row to update.
        If ID_V = 0 Then

            ' Gen_Query is called only on the insert path, immediately before the statement that
            ' reads DateValue and towardsvno.
            Gen_Query()
            _success = General_Class.Cmd_Execute("INSERT INTO PRODUCTION_Header(VNo,Date,BillTime,Message,Location,Type,Company,Netamount,Invoicevalue,Towardsvno,FromCompany,FromLocation) Select '" & VNoText & "' ,'" & DateValue & "' ,'" & time & "','' as Message,'" & SLocation.Tag & "','LocationTransfer','" & SCompanyID & "', '" & Val(LNetvalue.Text) & "','" & Val(LNetvalue.Text) & "','" & towardsvno & "','" & FCompanyID & "','" & FLocation.Tag & "'")
            ' The new header's ID is read back by voucher number and kept in ID_V. Every body
            ' row's ID column and the cleanup deletes use this value.
            Dim InvoiceID As Integer = General_Class.SingleInteger("Select ID from Production_Header where vno= '" & VNoText & "'", False)
            ID_V = InvoiceID
            If _success = False Then
                MsgBox(TInvoice.Text & " storing failed, please check the error")
                Return False
            End If
            isUpdate = "insert"
        Else
            ' The update leaves VNo, BillTime, Type and Towardsvno unchanged. On failure it does
            ' not return here; _success stays False, so the final Else shows the error and returns
            ' False.
            _success = General_Class.Cmd_Execute("UPDATE PRODUCTION_Header SET Date='" & DateValue & "',Company='" & SCompanyID & "',FromCompany='" & FCompanyID & "',Message='',Location='" & SLocation.Tag & "',FromLocation='" & FLocation.Tag & "',Netamount='" & Val(LNetvalue.Text) & "',Invoicevalue='" & Val(LNetvalue.Text) & "' Where ID='" & ID_V & "'")
            If _success = False Then
                General_Class.MSG_BOX("Storing Failed", "Failed", "Storing Faild", DialogResult.OK)
            End If
            isUpdate = "update"
        End If
        Dim Query As String = ""
        Dim Query_RawBody As String
        Dim Query_ShoeBody As String
        Dim Query_RawBody_Update As String
        Dim Query_ShoeBody_Update As String

        If _success = True Then
            For I As Integer = 0 To Pgrid.RowCount - 1
                ' A batch cell reading "base", a DBNull value, or a Tag that Val reads as 0 all
                ' become the literal Null, which is spliced unquoted into BatchNo. Val("Null") is
                ' 0, so a Tag that is already Null stays Null. The Try discards any error raised
                ' while reading the Tag.
                If Pgrid.Rows(I).Cells(MBatchNo.Name).Value.ToString.ToLower = "base" Then Pgrid.Rows(I).Cells(MBatchNo.Name).Tag = "Null"
                If IsDBNull(Pgrid.Rows(I).Cells(MBatchNo.Name).Value) Then Pgrid.Rows(I).Cells(MBatchNo.Name).Tag = "Null"
                Try
                    If Val(Pgrid.Rows(I).Cells(MBatchNo.Name).Tag) = 0 Then Pgrid.Rows(I).Cells(MBatchNo.Name).Tag = "Null"
                Catch ex As Exception

                End Try

                Dim Batch As String = ""
                ' The batch filter is added only for a non-zero batch, so Tag 17 gives " And
                ' BatchNo=17". For Null there is no filter, and the lookup matches on voucher,
                ' product and location alone.
                If Not Val(Pgrid.Rows(I).Cells(MBatchNo.Name).Tag) = 0 Then Batch = "  And BatchNo=" & Pgrid.Rows(I).Cells(MBatchNo.Name).Tag & ""
                Query_RawBody_Update = ""
                ' Quantity stores Val of the cell while UnitQty stores the raw cell text. For a
                ' cell of "12 pcs", Quantity is 12 and UnitQty is "12 pcs".
                Dim QtyText As String = Replace(Convert.ToString(Pgrid.Rows(I).Cells(MQty.Name).Value), "'", "''")
                ' The raw material row uses the grid row's own location (MLocation.Tag). Its
                ' company is taken from that location through a subquery on Master_Location.
                Query_RawBody = "INSERT INTO rawmaterial_Body (VNo,Product,Package,BatchNo,SalesRate,MRPRate,Purchaserate,Gross,Quantity,UnitQty,Unit,NetAmount,Tax,ID,Location,company) Select '" & VNoText & "','" & Pgrid.Rows(I).Cells(MProduct.Name).Tag & "',''," & Pgrid.Rows(I).Cells(MBatchNo.Name).Tag & ",0 as Salesvalue,'0' ," & Val(Pgrid.Rows(I).Cells(Rate.Name).Value) & " as Purchase,'0','" & Val(Pgrid.Rows(I).Cells(MQty.Name).Value) & "','" & QtyText & "','" & Pgrid.Rows(I).Cells(MUnit.Name).Tag & "'," & Val(Pgrid.Rows(I).Cells(Netvalue.Name).Value) & " as Netamount,Null," & ID_V & "," & Pgrid.Rows(I).Cells(MLocation.Name).Tag & ",(Select Company from Master_Location Where ID=" & Val(Pgrid.Rows(I).Cells(MLocation.Name).Tag) & ")  "

                ' When ID_V is 0, Query_RawBody_Update stays empty and nothing for this row joins
                ' the batch.
                If Not ID_V = 0 Then
                    ' CHECK is the Idv of an existing matching row. A value of 0 means there is
                    ' none, so the INSERT is used; otherwise the row is updated by that Idv. This
                    ' is why saving the same voucher again updates its rows instead of duplicating
                    ' them.
                    Dim CHECK As Integer = General_Class.SingleInteger("Select Idv from rawmaterial_Body where vno='" & VNoText & "' and Product='" & Pgrid.Rows(I).Cells(MProduct.Name).Tag & "' " & Batch & " And Location=" & Pgrid.Rows(I).Cells(MLocation.Name).Tag & "", False)

                    If CHECK = 0 Then
                        Query_RawBody_Update = Query_RawBody
                    Else
                        Query_RawBody_Update = "Update rawmaterial_Body set  Product='" & Pgrid.Rows(I).Cells(MProduct.Name).Tag & "',Package='',BatchNo=" & Pgrid.Rows(I).Cells(MBatchNo.Name).Tag & _
                                     ",SalesRate=0,MRPRate=0,Purchaserate=" & Val(Pgrid.Rows(I).Cells(Rate.Name).Value) & ",Gross=0,Quantity='" & Val(Pgrid.Rows(I).Cells(MQty.Name).Value) & "',UnitQty='" & Val(Pgrid.Rows(I).Cells(MQty.Name).Value) & "',Unit='" & Pgrid.Rows(I).Cells(MUnit.Name).Tag & "',NetAmount=" & Val(Pgrid.Rows(I).Cells(Netvalue.Name).Value) & ",Tax=Null,Location=" & Pgrid.Rows(I).Cells(MLocation.Name).Tag & ",company=(Select Company from Master_Location Where ID=" & Val(Pgrid.Rows(I).Cells(MLocation.Name).Tag) & _
                                     ") Where idv='" & CHECK & "'"
                    End If
                End If

                Query_ShoeBody_Update = ""
                ' This mirrors the raw material row but always uses the header's SLocation. Each
                ' grid row therefore yields one rawmaterial_Body row at the row's location and one
                ' PRODUCTION_body row at SLocation.
                Query_ShoeBody = "INSERT INTO PRODUCTION_body (VNo,Product,Package,BatchNo,SalesRate,MRPRate,Purchaserate,Gross,Quantity,UnitQty,Unit,NetAmount,Tax,ID,Location,Company) Select '" & VNoText & "','" & Pgrid.Rows(I).Cells(MProduct.Name).Tag & "',''," & Pgrid.Rows(I).Cells(MBatchNo.Name).Tag & ",0 as Salesvalue,'0' ," & Val(Pgrid.Rows(I).Cells(Rate.Name).Value) & " as Purchase,'0','" & Val(Pgrid.Rows(I).Cells(MQty.Name).Value) & "','" & QtyText & "','" & Pgrid.Rows(I).Cells(MUnit.Name).Tag & "'," & Val(Pgrid.Rows(I).Cells(Netvalue.Name).Value) & " as Netamount,Null," & ID_V & "," & Val(SLocation.Tag) & ",(Select Company from Master_Location Where ID=" & Val(SLocation.Tag) & ") "

                If Not ID_V = 0 Then
                    Dim CHECK As Integer = General_Class.SingleInteger("Select Idv from PRODUCTION_body where vno='" & VNoText & "' and Product='" & Pgrid.Rows(I).Cells(MProduct.Name).Tag & "' " & Batch & " And Location=" & Val(SLocation.Tag) & "", False)

                    If CHECK = 0 Then
                        Query_ShoeBody_Update = Query_ShoeBody
                    Else
                        Query_ShoeBody_Update = "Update PRODUCTION_body set  Product='" & Pgrid.Rows(I).Cells(MProduct.Name).Tag & "',Package='',BatchNo=" & Pgrid.Rows(I).Cells(MBatchNo.Name).Tag & _
                                     ",SalesRate=0,MRPRate=0,Purchaserate=" & Val(Pgrid.Rows(I).Cells(Rate.Name).Value) & ",Gross=0,Quantity='" & Val(Pgrid.Rows(I).Cells(MQty.Name).Value) & "',UnitQty='" & Val(Pgrid.Rows(I).Cells(MQty.Name).Value) & "',Unit='" & Pgrid.Rows(I).Cells(MUnit.Name).Tag & "',NetAmount=" & Val(Pgrid.Rows(I).Cells(Netvalue.Name).Value) & ",Tax=Null,Location=" & Val(SLocation.Tag) & ",company=(Select Company from Master_Location Where ID=" & Val(SLocation.Tag) & _
                                     ") Where idv='" & CHECK & "'"
                    End If
                End If

                ' Statements are separated by blank lines and collected here. Nothing runs until
                ' the whole text is sent in one call.
                Query = Query & Query_ShoeBody_Update & vbCrLf & "  " & vbCrLf & Query_RawBody_Update & vbCrLf & "  " & vbCrLf
            Next

            ' Each entry is expected to be "rawIdv~productionIdv", so "41~42" deletes
            ' rawmaterial_Body idv 41 and PRODUCTION_body idv 42. An entry with no "~" appends
            ' only the first delete before the index error on dd(1) is swallowed.
            For i As Integer = 0 To PGrid_UP_Deleted.Count - 1
                Try
                    Dim g As String = PGrid_UP_Deleted(i).ToString
                    Dim dd() As String = g.Split("~"c)
                    Query = Query & " Delete from rawmaterial_Body Where idv=" & dd(0) & vbCrLf
                    Query = Query & " Delete from PRODUCTION_body Where idv=" & dd(1) & vbCrLf
                Catch ex As Exception

                End Try
            Next

            ' If the batch fails for a newly inserted voucher, the body rows and the header with
            ' this ID are deleted. ID_V is reset to 0 so the next save inserts again. On the
            ' update path, the header change stays in place.
            If Not General_Class.Cmd_Execute(Query) Then
                If isUpdate = "insert" Then
                    _success = General_Class.Cmd_Execute("Delete from PRODUCTION_body where id='" & ID_V & "'")
                    _success = General_Class.Cmd_Execute("Delete from rawmaterial_body where id='" & ID_V & "'")
                    _success = General_Class.Cmd_Execute("Delete from PRODUCTION_Header where id='" & ID_V & "'")

                    ID_V = 0
                End If

                MsgBox(TInvoice.Text & " failed, please check the error")
                Return False
            Else
                If _success = True Then
                    Return True
                Else
                    MsgBox(TInvoice.Text & " failed, please check the error")
                    Return False
                End If
            End If

        Else
            ' Reached only when the header update failed, because a failed insert has already
            ' returned above.
            MsgBox(TInvoice.Text & " failed, please check the error")

            Return False
        End If

    End Function
End Class
