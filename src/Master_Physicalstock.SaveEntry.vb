Imports DevExpress.XtraEditors
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraGrid.Views.Base
Imports System.Net.Mail
Imports System.Drawing.Drawing2D

Partial Public Class Master_Physicalstock
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Writes the voucher header for TInvoice.Text, then rewrites every body line from PGrid. It
    ''' inserts the header when no header with that number exists and updates it otherwise. Returns
    ''' True only when the header write and every line insert succeed. On failure it shows a message
    ''' and returns False, and BTNSave_Click then keeps the grid. Action is left as "insert" or
    ''' "update" for the later SMS step.
    ''' </summary>
    Function SaveHeader() As Boolean
        Dim BUILDBODYSQL As String = ""
        ' Cleared first, so a failed header insert returns with Action still empty.
        Action = ""
        ' AccountType 1 puts the account ID into CashAccount. Every other type stores Null there.
        Dim FLG_as_ACCOUNT_take = SingleInteger("Select AccountType From Master_Account Where ID='" & TAccount.Tag & "'", False)
        ' The lowest AccountType 16 ID is written as DiscountID by the update branch. When none
        ' exists, the text Null is written so the column gets SQL NULL.
        Dim Roundaccountnumber As String = SingleInteger("Select Min(ID) From Master_Account Where AccountType=16", False)
        If Roundaccountnumber = 0 Then
            Roundaccountnumber = "Null"
        End If
        Dim Cashbtagact As String = ""
        Dim CASHPAID As Decimal = 0
        Dim SS As Boolean = False
        Dim DT As String = Format(DateValue, "MM/dd/yyyy")
        Dim TIME As String = Format(Now, "HH:mm:ss")
        Dim TOWDSVNO As String = ""
        Dim REF As String = ""
        ' The invoice value is rounded to a whole unit and OthVal, the difference, is stored as
        ' RoundedPaise. For example, 1234.60 gives 1235 and 0.40, and 1234.40 gives 1234 and
        ' -0.40. Math.Round rounds halves to even, so 1234.50 gives 1234.
        Dim RoundedPaisevalLuePurchase As Decimal = Math.Round(Val(InvoiceValueLBL.Text), 0)
        Dim OthVal As Decimal = RoundedPaisevalLuePurchase - Val(Me.InvoiceValueLBL.Text)

        If IsDBNull(TAccount.Tag) = True Then
            TAccount.Tag = 1
        End If
        ' The cash received is written as 0 in both branches; only the CashAccount value differs.
        If FLG_as_ACCOUNT_take = 1 Then
            Cashbtagact = TAccount.Tag
            CASHPAID = 0
        Else
            Cashbtagact = "Null"
            CASHPAID = 0
        End If
        Dim DDDAYS As Integer = 0
        If FLG_as_ACCOUNT_take <> 1 Then
            DDDAYS = SingleInteger("select isnull(Duedays,0)  from Master_Account  Where ID='" & TAccount.Tag & "'", False)
        End If

        ' Whether a header with this voucher number already exists decides between insert and
        ' update.
        If Sql_Decimal("Select Count(*) From " & TABLE & "_Header Where VNO=@P0", TInvoice.Text) = 0 Then

            ' TotalItems is RowCount - 1 because the last grid row is the blank new-entry row.
            ' Systemname keeps the server caption up to its first backslash, so "PC1\SQLEXPRESS"
            ' gives "PC1". Single quotes in the message are doubled, and the N prefix keeps
            ' Unicode text. The trailing argument fills @P0.
            SS = Cmd_Execute("INSERT INTO " & TABLE & "_Header(VNo, Account,Contra,Pricelist,Date,BillTime,Quantity,FreeProductQty,TotalItems,Tax,Discount,Discount1,NetAmount,Systemname,Username,Status,CashAccount,CashReceipt,RoundedPaise,InvoiceValue,TowardsVNo,DiscountID,Gross,Netcharges,Company,RefVNo,Salesman,Message,Remarks6)VALUES (@P0 ," & TAccount.Tag & " ," & Salestype.Tag & ",'STANDARD','" & DT & "' ,'" & TIME & "' ,'" & Me.QuantityLBL.Text & "','0','" & Me.PGrid.RowCount - 1 & "','0','0','0','" & Val(Me.InvoiceValueLBL.Text) & "','" & CType(MAINFORM.SERVERNAME, DevExpress.XtraBars.BarItem).Caption.Split("\")(0) & "','" & Val(CType(MAINFORM.Username, DevExpress.XtraBars.BarItem).Tag) & "',1," & Cashbtagact & ",'" & CASHPAID & "','" & OthVal & "','" & RoundedPaisevalLuePurchase & "','',Null,'" & Val(0) & "','" & Val(0) & "','" & Val(CType(MAINFORM.CompanyName, DevExpress.XtraBars.BarItem).Tag) & "','',Null,N'" & Replace(TMessage.Text, "'", "''") & "','')", Me.TInvoice.Text)
            If SS = False Then
                MsgBox(Me.TInvoice.Text & " storing failed, please check the error")
                Return False
            End If
            Action = "insert"
        Else

            Dim USEREDITED As String = ""

            ' With EDITCOMPANYUSER set to 1, an edit also takes the local user and company buttons
            ' as the voucher's owner. Otherwise the stored Username and Company are kept.
            If MAINFORM.GENERAL_OPTIONS_1("EDITCOMPANYUSER") = 1 Then
                USEREDITED = ",Username='" & Val(BTN_Local_UserID.Tag) & "',Company='" & Val(BTN_Local_CompanyID.Tag) & "'"
            End If

            ' The update writes Status 0, while a new header gets Status 1.
            SS = Cmd_Execute("UPDATE " & TABLE & "_Header SET Account=" & TAccount.Tag & ",Contra=" & Salestype.Tag & ",Pricelist='STANDARD',Date='" & DT & "',BillTime='" & TIME & "',Quantity='" & Me.QuantityLBL.Text & "',FreeProductQty='0',TotalItems='" & Me.PGrid.RowCount - 1 & "',Tax='0',Discount='0',Discount1='0',NetAmount='" & Val(Me.InvoiceValueLBL.Text) & "',Systemname='" & CType(MAINFORM.SERVERNAME, DevExpress.XtraBars.BarItem).Caption.Split("\")(0) & "',Status=0,TowardsVNo='',DiscountID=" & Roundaccountnumber & ",Gross='0',Netcharges='0',InvoiceValue='" & RoundedPaisevalLuePurchase & "',RoundedPaise='" & OthVal & "',CashAccount=" & Cashbtagact & ",CashReceipt='" & CASHPAID & "',Message=N'" & Replace(Me.TMessage.Text, "'", "''") & "',RefVNO=''" & USEREDITED & "  Where VNo=@P0", Me.TInvoice.Text)
            ' Old body lines are deleted only after a successful update, so the loop below
            ' replaces them. A failed update leaves them in place.
            If SS = True Then
                Cmd_Execute("Delete from " & TABLE & "_body where vno=@P0", TInvoice.Text)
            End If
            Action = "update"
        End If

        If SS = True Then


            ' Stops at RowCount - 2 to skip the blank new-entry row. AssignInfo runs for each line
            ' before its insert is built.
            For ItemLoopcnt As Integer = 0 To Me.PGrid.RowCount - 2
                AssignInfo(ItemLoopcnt)

                ' The order, material and delivery reference columns default to empty strings.
                Dim ColumnIs As String = " OrderNo,MaterialNo,DeliveryNo,"
                Dim checkDN As String = " '','','',"
                Dim whatVno As String = ""

                If PGrid.Rows(ItemLoopcnt).Cells("OrderDeliveryVNo").Value Is Nothing = False Then
                    whatVno = (PGrid.Rows(ItemLoopcnt).Cells("OrderDeliveryVNo").Value.ToString.ToLower)
                End If

                ' Only for purchase-type vouchers is the line's reference number placed, as @P1,
                ' into one of them. The type is the Salestype text before the first underscore,
                ' lowercased. The tests run in order, so "so" wins over "mr" and "dn": "so-dn1"
                ' goes to OrderNo.
                If Salestype.Text.ToString.ToLower.Split("_")(0) = "purchase" Then
                    If whatVno.Contains("so") = True Then
                        checkDN = " @P1,'','',"
                    ElseIf whatVno.Contains("mr") = True Then
                        checkDN = " '',@P1,'',"
                    ElseIf whatVno.Contains("dn") = True Then
                        checkDN = " '','',@P1,"
                    End If
                End If

                ' DBNull weight cells become empty text, so Val and the @P4 binding receive a
                ' string.
                If IsDBNull(PGrid.Rows(ItemLoopcnt).Cells("Weight").Value) Then PGrid.Rows(ItemLoopcnt).Cells("Weight").Value = ""
                If IsDBNull(PGrid.Rows(ItemLoopcnt).Cells("WeightScale").Value) Then PGrid.Rows(ItemLoopcnt).Cells("WeightScale").Value = ""

                Dim UnitPerPackage As Decimal = 1

                Try
                    If MAINFORM.GENERAL_OPTIONS_1("MEDICAL") = 1 Or MAINFORM.GENERAL_OPTIONS_1("PACKQTY") = 1 Then
                        If Val(PGrid.Rows(ItemLoopcnt).Cells("Package").Value) = 0 Then
                            UnitPerPackage = 1
                        End If
                    End If
                Catch ex As Exception

                End Try

                Dim QTyyrate As Decimal = Val(PGrid.Rows(ItemLoopcnt).Cells("PurchaseRate").Value)

                Try
                    QTyyrate = QTyyrate / UnitPerPackage
                Catch ex As Exception

                End Try

                ' With MEDICAL or PACKQTY on, the stored UnitQty excludes the free quantity: 12
                ' units with 2 free stores 10. Otherwise the cell value is stored unchanged.
                Dim UnitQty As Object = PGrid.Rows(ItemLoopcnt).Cells("UnitQty").Value
                Try
                    If MAINFORM.GENERAL_OPTIONS_1("MEDICAL") = 1 Or MAINFORM.GENERAL_OPTIONS_1("PACKQTY") = 1 Then
                        UnitQty = Val(PGrid.Rows(ItemLoopcnt).Cells("UnitQty").Value) - Val(PGrid.Rows(ItemLoopcnt).Cells("FreeProductQty").Value)
                    End If
                Catch ex As Exception

                End Try

                ' Location is written as SQL Null unless the location cell's Tag is nonzero.
                Dim LocationAss As String = "Null"
                If Not (Val(PGrid.Rows(ItemLoopcnt).Cells(LOCATION.Name).Tag) = 0) Then
                    LocationAss = Val(PGrid.Rows(ItemLoopcnt).Cells(LOCATION.Name).Tag)
                End If

                ' Parameters are @P0 voucher, @P1 reference, @P2 package, @P3 price list and @P4
                ' weightscale, bound from the call below. The BatchNO, FreeProduct and Tax tags
                ' and LocationAss are written unquoted. Remarks2 receives splinclrate.
                BUILDBODYSQL = "INSERT INTO " & TABLE & "_Body (VNo,Product,Package,BatchNo,SalesRate,MRPRate,Purchaserate,Gross,Quantity,Pricelist,UnitQty,Unit,FreeProduct,FreeProductQty,DiscountRate,DiscountAmount,Tax,TaxAmount,NetAmount," & ColumnIs & " Variance,Weightscale,Weight,Inclrate,Company,Username,Systemname,Remarks2,othercostrate1,othercostrate2,othercostamount1,othercostamount2,deductionrate1,deductionamount1,Location) VALUES (@P0,'" & PGrid.Rows(ItemLoopcnt).Cells("Product").Tag & "',@P2," & PGrid.Rows(ItemLoopcnt).Cells("BatchNO").Tag & ",'" & Me.PGrid.Rows(ItemLoopcnt).Cells("Salesrate").Value & "','" & PGrid.Rows(ItemLoopcnt).Cells("MRPRate").Value & "' ,'" & Me.PGrid.Rows(ItemLoopcnt).Cells("Purchaserate").Value & "','" & Me.PGrid.Rows(ItemLoopcnt).Cells("Gross").Value & "','" & PGrid.Rows(ItemLoopcnt).Cells("Quantity").Value & "',@P3,'" & UnitQty & "','" & Me.PGrid.Rows(ItemLoopcnt).Cells("Unit").Tag & "'," & PGrid.Rows(ItemLoopcnt).Cells("FreeProduct").Tag & ",'" & Val(Me.PGrid.Rows(ItemLoopcnt).Cells("FreeProductQty").Value) & "','" & Val(Me.PGrid.Rows(ItemLoopcnt).Cells("DiscountRate").Value) & "','" & Val(Me.PGrid.Rows(ItemLoopcnt).Cells("DiscountAmount").Value) & "'," & PGrid.Rows(ItemLoopcnt).Cells("Tax").Tag & ",'" & PGrid.Rows(ItemLoopcnt).Cells("TaxAmount").Value & "','" & Me.PGrid.Rows(ItemLoopcnt).Cells("NetAmount").Value & "'," & checkDN & " '" & Val(Me.PGrid.Rows(ItemLoopcnt).Cells("Variance").Value) & "',@P4,'" & Val(Me.PGrid.Rows(ItemLoopcnt).Cells("Weight").Value) & "','" & Val(Me.PGrid.Rows(ItemLoopcnt).Cells("inclrate").Value) & "','" & Val(CType(MAINFORM.CompanyName, DevExpress.XtraBars.BarItem).Tag) & "','" & Val(CType(MAINFORM.Username, DevExpress.XtraBars.BarItem).Tag) & "','" & CType(MAINFORM.Systemname, DevExpress.XtraBars.BarItem).Caption & "','" & (Val(PGrid.Rows(ItemLoopcnt).Cells("splinclrate").Value)) & "','" & (Val(PGrid.Rows(ItemLoopcnt).Cells("othercostrate1").Value)) & "','" & (Val(PGrid.Rows(ItemLoopcnt).Cells("othercostrate2").Value)) & "','" & (Val(PGrid.Rows(ItemLoopcnt).Cells("othercostamount1").Value)) & "','" & (Val(PGrid.Rows(ItemLoopcnt).Cells("othercostamount2").Value)) & "','" & (Val(PGrid.Rows(ItemLoopcnt).Cells("deductionrate1").Value)) & "','" & (Val(PGrid.Rows(ItemLoopcnt).Cells("deductionamount1").Value)) & "'," & LocationAss & ")"

                ' The "" & prefixes turn Nothing cell values into empty strings before they are
                ' bound.
                If Cmd_Execute(BUILDBODYSQL, TInvoice.Text, whatVno, "" & PGrid.Rows(ItemLoopcnt).Cells("Package").Value, "" & PGrid.Rows(ItemLoopcnt).Cells("Pricelist").Value, "" & PGrid.Rows(ItemLoopcnt).Cells("WeightScale").Value) = False Then
                    ' Only a voucher inserted by this save is removed, with the lines it already stored; an
                    ' edited voucher keeps its header.
                    If Action = "insert" Then
                        Cmd_Execute("Delete from " & TABLE & "_body where vno=@P0", TInvoice.Text)
                        SS = Cmd_Execute("Delete from " & TABLE & "_header where vno=@P0", TInvoice.Text)
                    End If
                    MsgBox(Me.TInvoice.Text & " failed, please check the error")
                    Return False
                End If

                ' After each stored line with a nonzero batch tag, that batch's SPLInclRate takes
                ' the line's value. An error here is ignored and does not fail the save.
                Try
                    If Val(PGrid.Rows(ItemLoopcnt).Cells("BatchNO").Tag) <> 0 Then
                        Cmd_Execute("Update Master_Batchlist Set SPLInclRate='" & Val(PGrid.Rows(ItemLoopcnt).Cells("splInclrate").Value) & "' Where ID='" & Val(PGrid.Rows(ItemLoopcnt).Cells("BatchNO").Tag) & "'")
                    End If
                Catch ex As Exception

                End Try

            Next

            If SS = True Then
                Return True
            Else
                MsgBox(Me.TInvoice.Text & " failed, please check the error")
                Return False
            End If
        Else
            ' Reached only when the header update failed, because a failed insert returns earlier
            ' with its own message.
            MsgBox(Me.TInvoice.Text & " failed, please check the error")
            Return False
        End If

    End Function
End Class
