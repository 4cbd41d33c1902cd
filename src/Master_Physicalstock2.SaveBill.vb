Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraEditors.Controls

Partial Public Class Master_Physicalstock2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Saves the voucher held in TInvoice. The header is inserted or updated first, and each grid
    ''' row is then written as a body line. Action ends as "insert" or "update" so the failure path
    ''' knows whether the header was new. Every failure shows a message and returns False.
    ''' </summary>
    Function SaveHeader() As Boolean
        Dim query As String = ""
        Dim m1, CashAcc As String
        Dim cashamt As Decimal
        Dim CashReceiptStatus As Boolean
        Dim sFDiscountRate As String
        Dim CashReceiptStatusID As Integer
        Dim SFDiscountAmount As Decimal
        Dim lastid As String
        Action = ""
        ' The account type of the chosen account decides below whether it is stored as the cash
        ' account.
        CashReceiptStatusID = SingleInteger("Select AccountType From Master_Account Where ID='" & SqlString(TAccount.Tag) & "'", False)
        ' lastid holds the smallest id of an account of type 16. When the lookup gives 0, it holds
        ' the text Null so the SQL gets a null. It goes into DiscountID on update only; the insert
        ' writes Null.
        lastid = SingleInteger("Select Min(ID) From Master_Account Where AccountType=" & 16 & "", False)
        If lastid = 0 Then lastid = "Null"
        CashAcc = "" : cashamt = 0
        CashReceiptStatus = False : m1 = ""
        ' The date comes from DateValue, not from TDate's display text. It uses a fixed
        ' month/day/year form whatever the UI culture is.
        Dim InvoiceDate As String = Format(DateValue, "MM/dd/yyyy")
        Dim InvoiceTime As String = Format(Now, "HH:mm:ss")
        Dim chqdate As String = ""
        Dim BankName As String = ""
        ' The invoice value is rounded to a whole amount, and RoundedAmt keeps the difference. For
        ' example, 1234.56 becomes 1235 with RoundedAmt 0.44. Math.Round on a Double rounds halves
        ' to even, so 1234.5 becomes 1234 with RoundedAmt -0.5.
        Dim InvoiceAmt As Decimal = Math.Round(Val(InvoiceValueLBL.Text), 0)
        Dim RoundedAmt As Decimal = InvoiceAmt - Val(InvoiceValueLBL.Text)
        If IsDBNull(TAccount.Tag) = True Then TAccount.Tag = 1
        ' Only an account of type 1 is stored as CashAccount. Any other type writes SQL Null.
        ' CashReceipt is 0 in both cases.
        If CashReceiptStatusID = 1 Then
            CashAcc = TAccount.Tag
            cashamt = 0
        Else
            CashAcc = "Null"
            cashamt = 0
        End If
        Dim DueDays As Integer = 0
        If CashReceiptStatusID <> 1 Then
            DueDays = SingleInteger("select isnull(Duedays,0)  from Master_Account  Where ID='" & SqlString(TAccount.Tag) & "'", False)
        End If

        ' A VNo that already exists in the header table makes this save an update of that voucher;
        ' otherwise a new header is inserted.
        If SingleInteger("Select Count(*) From " & Table & "_Header Where VNO='" & SqlString(TInvoice.Text) & "'", False) = 0 Then
            ' TAccount.Tag, Salestype.Tag and CashAcc are put in without quotes, so each must hold
            ' a number or the text Null. TotalItems is RowCount - 1 because the grid's new-row
            ' line is not an item.
            query = "INSERT INTO " & Table & "_Header(" _
                    & "VNo, " _
                    & "Account,Contra,Pricelist,Date,BillTime,Quantity,FreeProductQty,TotalItems,Tax,Discount,Discount1,NetAmount,Systemname,Username,Status,CashAccount,CashReceipt,RoundedPaise,InvoiceValue,TowardsVNo,DiscountID,Gross,Netcharges,Company,RefVNo,Salesman,Message,Remarks6" _
                    & ")VALUES (" _
                    & "'" & SqlString(TInvoice.Text) & "' ," _
                    & "" & TAccount.Tag & " ," _
                    & "" & Salestype.Tag & "," _
                    & "'STANDARD','" & InvoiceDate & "' ,'" & InvoiceTime & "' ," _
                    & "'" & SqlString(QuantityLBL.Text) & "','" & 0 & "','" & PGrid.RowCount - 1 & "','" & 0 & "','" & 0 & "','0','" & Val(InvoiceValueLBL.Text) & "','" & SqlString(MAINFORM.SERVERNAME.Caption.Split("\")(0)) & "','" & Val(MAINFORM.Username.Tag) & "',1," _
                    & "" & CashAcc & ",'" & cashamt & "','" & RoundedAmt & "','" & InvoiceAmt & "','',Null,'" & Val(0) & "','" & Val(0) & "','" & Val(MAINFORM.CompanyName.Tag) & "','',Null,N'" & TMessage.Text.Replace("'", "''") & "','')"

            CashReceiptStatus = Cmd_Execute(query)

            ' A failed header insert returns before any body line is written.
            If CashReceiptStatus = False Then
                MsgBox(TInvoice.Text & " storing failed, please check the error")
                Return False : Exit Function
            End If
            Action = "insert"
        Else
            Dim str As String = ""
            ' With the EDITCOMPANYUSER option set to 1, an update also rewrites Username and
            ' Company from the local user and company labels.
            If MAINFORM.GENERAL_OPTIONS_1.Item("EDITCOMPANYUSER") = 1 Then
                str = ",Username='" & Val(BTN_Local_UserID.Tag) & "',Company='" & Val(BTN_Local_CompanyID.Tag) & "'"
            End If

            query = "UPDATE " & Table & "_Header SET Account=" & TAccount.Tag & "," _
                    & "Contra=" & Salestype.Tag & ",Pricelist='STANDARD',Date='" & InvoiceDate & "',BillTime='" & InvoiceTime & "'," _
                    & "Quantity='" & SqlString(QuantityLBL.Text) & "',FreeProductQty='0',TotalItems='" & PGrid.RowCount - 1 & "',Tax='0',Discount='0',Discount1='0'," _
                    & "NetAmount='" & Val(InvoiceValueLBL.Text) & "',Systemname='" & SqlString(MAINFORM.SERVERNAME.Caption.Split("\")(0)) & "',Status=0,TowardsVNo=''," _
                    & "DiscountID=" & lastid & ",Gross='0',Netcharges='0',InvoiceValue='" & InvoiceAmt & "',RoundedPaise='" & RoundedAmt & "',CashAccount=" & CashAcc & "," _
                    & "CashReceipt='" & cashamt & "',Message=N'" & TMessage.Text.Replace("'", "''") & "',RefVNO=''" & str & "  Where VNo='" & SqlString(TInvoice.Text) & "'"
            CashReceiptStatus = Cmd_Execute(query)
            ' The old body lines are deleted only after the header update succeeds. The loop below
            ' then writes them again from the grid, so the stored lines always match the grid
            ' after a successful save.
            If CashReceiptStatus = True Then
                Cmd_Execute("Delete from " & Table & "_body where vno='" & SqlString(TInvoice.Text) & "'")
            End If
            Action = "update"
        End If

        If CashReceiptStatus = True Then
            ' RowCount - 2 is the last real row, which leaves out the new-row line.
            For i = 0 To PGrid.RowCount - 2
                ' AssignInfo runs for each row before that row's cells are read into the insert.
                AssignInfo(i)
                Dim Orders, OrderDeliveryVNo As String
                Orders = " OrderNo,MaterialNo,DeliveryNo,"
                OrderDeliveryVNo = " '','','',"
                Dim OrderVno As String = ""
                If PGrid.Rows(i).Cells("OrderDeliveryVNo").Value Is Nothing = False Then OrderVno = PGrid.Rows(i).Cells("OrderDeliveryVNo").Value.ToString.ToLower

                ' Order links are only filled when the Salestype text before its first underscore
                ' is "purchase". The lowered order number goes to OrderNo if it contains "so", to
                ' MaterialNo for "mr" and to DeliveryNo for "dn". The checks run in that order, so
                ' a value containing both "so" and "dn" lands in OrderNo.
                If Salestype.Text.ToString.ToLower.Split("_")(0) = "purchase" Then
                    If OrderVno.Contains("so") = True Then
                        OrderDeliveryVNo = " '" & SqlString(OrderVno) & "','','',"
                    ElseIf OrderVno.Contains("mr") = True Then
                        OrderDeliveryVNo = " '','" & SqlString(OrderVno) & "','',"
                    ElseIf OrderVno.Contains("dn") = True Then
                        OrderDeliveryVNo = " '','','" & SqlString(OrderVno) & "',"
                    End If
                End If

                ' DBNull weight cells are turned into empty text in the grid itself, so the insert
                ' below reads text rather than DBNull.
                If IsDBNull(PGrid.Rows(i).Cells("Weight").Value) = True Then
                    PGrid.Rows(i).Cells("Weight").Value = ""
                End If
                If IsDBNull(PGrid.Rows(i).Cells("WeightScale").Value) = True Then
                    PGrid.Rows(i).Cells("WeightScale").Value = ""
                End If
                Dim package As Decimal = 1
                Try
                    If MAINFORM.GENERAL_OPTIONS_1.Item("MEDICAL") = 1 Or MAINFORM.GENERAL_OPTIONS_1.Item("PACKQTY") = 1 Then
                        If Val(PGrid.Rows(i).Cells("Package").Value) = 0 Then package = 1
                    End If
                Catch ex As Exception

                End Try

                Dim pr As Decimal = Val(PGrid.Rows(i).Cells("PurchaseRate").Value)
                Try
                    pr = pr / package
                Catch ex As Exception

                End Try

                ' With the MEDICAL or PACKQTY option set to 1, the free quantity is taken off the
                ' stored unit quantity. For example, UnitQty 12 with FreeProductQty 2 stores 10.
                ' Otherwise the cell value is stored as it is.
                Dim unitQty As Object = PGrid.Rows(i).Cells("UnitQty").Value
                Try
                    If MAINFORM.GENERAL_OPTIONS_1.Item("MEDICAL") = 1 Or MAINFORM.GENERAL_OPTIONS_1.Item("PACKQTY") = 1 Then
                        unitQty = Val(PGrid.Rows(i).Cells("UnitQty").Value) - Val(PGrid.Rows(i).Cells("FreeProductQty").Value)
                    End If
                Catch ex As Exception

                End Try

                ' Location is written as SQL Null unless the location cell's Tag holds a non-zero
                ' id.
                Dim locationID As String = "Null"
                If Val(PGrid.Rows(i).Cells(LOCATION.Name).Tag) <> 0 Then
                    locationID = Val(PGrid.Rows(i).Cells(LOCATION.Name).Tag)
                End If
                ' The BatchNO, FreeProduct and Tax cell tags go in unquoted, so they must be
                ' numbers or the text Null. The splinclrate cell is stored in Remarks2.
                m1 = "INSERT INTO " & Table & "_Body (" _
                            & "VNo,Product,Package,BatchNo,SalesRate,MRPRate,Purchaserate,Gross,Quantity,Pricelist,UnitQty,Unit,FreeProduct,FreeProductQty,DiscountRate,DiscountAmount,Tax,TaxAmount,NetAmount," _
                            & "" & Orders & " Variance,Weightscale,Weight,Inclrate,Company,Username,Systemname,Remarks2,othercostrate1,othercostrate2,othercostamount1,othercostamount2,deductionrate1,deductionamount1,Location" _
                            & ") VALUES (" _
                            & "'" & SqlString(TInvoice.Text) & "','" & SqlString(PGrid.Rows(i).Cells("Product").Tag) & "','" & SqlString(PGrid.Rows(i).Cells("Package").Value) & "'," _
                            & "" & PGrid.Rows(i).Cells("BatchNO").Tag & ",'" & SqlString(PGrid.Rows(i).Cells("Salesrate").Value) & "','" & SqlString(PGrid.Rows(i).Cells("MRPRate").Value) & "' ," _
                            & "'" & SqlString(PGrid.Rows(i).Cells("Purchaserate").Value) & "','" & SqlString(PGrid.Rows(i).Cells("Gross").Value) & "','" & SqlString(PGrid.Rows(i).Cells("Quantity").Value) & "'," _
                            & "'" & SqlString(PGrid.Rows(i).Cells("Pricelist").Value) & "','" & SqlString(unitQty) & "','" & SqlString(PGrid.Rows(i).Cells("Unit").Tag) & "'," _
                            & "" & PGrid.Rows(i).Cells("FreeProduct").Tag & ",'" & Val(PGrid.Rows(i).Cells("FreeProductQty").Value) & "','" & Val(PGrid.Rows(i).Cells("DiscountRate").Value) & "'," _
                            & "'" & Val(PGrid.Rows(i).Cells("DiscountAmount").Value) & "'," & PGrid.Rows(i).Cells("Tax").Tag & ",'" & SqlString(PGrid.Rows(i).Cells("TaxAmount").Value) & "'," _
                            & "'" & SqlString(PGrid.Rows(i).Cells("NetAmount").Value) & "'," & OrderDeliveryVNo & " '" & Val(PGrid.Rows(i).Cells("Variance").Value) & "'," _
                            & "'" & SqlString(PGrid.Rows(i).Cells("WeightScale").Value) & "'," _
                            & "'" & Val(PGrid.Rows(i).Cells("Weight").Value) & "','" & Val(PGrid.Rows(i).Cells("inclrate").Value) & "','" & Val(MAINFORM.CompanyName.Tag) & "'," _
                            & "'" & Val(MAINFORM.Username.Tag) & "','" & SqlString(MAINFORM.Systemname.Caption) & "','" & Val(PGrid.Rows(i).Cells("splinclrate").Value) & "','" & Val(PGrid.Rows(i).Cells("othercostrate1").Value) & "'," _
                            & "'" & Val(PGrid.Rows(i).Cells("othercostrate2").Value) & "','" & Val(PGrid.Rows(i).Cells("othercostamount1").Value) & "','" & Val(PGrid.Rows(i).Cells("othercostamount2").Value) & "','" & Val(PGrid.Rows(i).Cells("deductionrate1").Value) & "','" & Val(PGrid.Rows(i).Cells("deductionamount1").Value) & "'," & locationID & ")"

                If Cmd_Execute(m1) = False Then
                    ' Only a voucher inserted by this save is removed, with the lines it already stored; an
                    ' edited voucher keeps its header.
                    If Action = "insert" Then
                        Cmd_Execute("Delete from " & Table & "_body where vno=@P0", TInvoice.Text)
                        CashReceiptStatus = Cmd_Execute("Delete from " & Table & "_header where vno='" & SqlString(TInvoice.Text) & "'")
                    End If
                    MsgBox(TInvoice.Text & " failed, please check the error")
                    Return False
                End If
                Try
                    ' For rows with a batch, the batch list's SPLInclRate is set to the row's
                    ' value. A failure here is ignored and does not stop the save.
                    If Val(PGrid.Rows(i).Cells("BatchNO").Tag) <> 0 Then
                        Cmd_Execute("Update Master_Batchlist Set SPLInclRate='" & Val(PGrid.Rows(i).Cells("splInclrate").Value) & "' Where ID='" & Val(PGrid.Rows(i).Cells("BatchNO").Tag) & "'")
                    End If
                Catch ex As Exception

                End Try

            Next
            If CashReceiptStatus = True Then
                Return True : Exit Function
            Else
                MsgBox(TInvoice.Text & " failed, please check the error")
                Return False : Exit Function
            End If
        Else
            ' Reached when the header insert or update failed; no body lines were written.
            MsgBox(TInvoice.Text & " failed, please check the error") : Return False
            Exit Function
        End If

    End Function

    ''' <summary>
    ''' Convert.ToString turns Nothing and DBNull into empty text, and each single quote is doubled
    ''' so the value can sit inside a quoted SQL literal; for example, it's becomes it''s.
    ''' </summary>
    Private Shared Function SqlString(ByVal value As Object) As String
        Return Convert.ToString(value).Replace("'", "''")
    End Function
End Class
