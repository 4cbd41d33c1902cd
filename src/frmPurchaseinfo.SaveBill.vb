Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frmPurchaseinfo
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Saves the voucher. It inserts or updates the header, then writes one body row per grid row,
    ''' then the net charges. It returns True only when the header and every body insert succeed.
    ''' The voucher is updated if a header with its number exists; otherwise it is inserted.
    ''' </summary>
    Function SaveHeader() As Boolean
        Dim Accountype As Integer
        Dim Strtime, CashAccount, TDiscountID, TDiscountID1, RoundoffID As String
        Dim Strdate As String
        Dim CashRecipt As Decimal
        Dim Rqry As String
        Rqry = ""
        Action = ""
        ' An account type of 1 makes the supplier account the cash account, with the rounded net
        ' amount recorded as the cash receipt.
        Accountype = SingleInteger("Select AccountType From Master_Account Where ID='" & TAccount.Tag & "'", False)
        ' The smallest account ID with type 16 goes into DiscountID. When there is none, the text
        ' Null is placed unquoted in the SQL, so the column gets NULL.
        RoundoffID = SingleInteger("Select Min(ID) From Master_Account Where AccountType=16", False)
        If RoundoffID = 0 Then RoundoffID = "Null"
        CashAccount = ""
        CashRecipt = 0
        SaveHeader = False
        Strdate = (Format(DateValue, "yyyy-MM-dd"))
        Strtime = (Format(Now, "HH:mm:ss"))
        TDiscountID = ""
        TDiscountID1 = ""
        Dim NetAmount As Decimal
        Dim Diffrence As Decimal
        ' The net amount is rounded to Roundoff decimals, and the difference is stored as
        ' RoundedPaise. For example, with Roundoff 0, 1234.56 gives NetAmount 1235 and Diffrence
        ' 0.44. Math.Round rounds halves to even, so 1234.5 gives 1234.
        NetAmount = Math.Round(CDec(NetAmountLBL.Text), Roundoff)
        Diffrence = NetAmount - CDec(NetAmountLBL.Text)
        If IsDBNull(TAccount.Tag) Then
            TAccount.Tag = 1
        End If
        If Accountype = 1 Then
            CashAccount = TAccount.Tag
            ' This rounds to a whole number whatever Roundoff is. For example, with Roundoff 2,
            ' 1234.56 still gives a CashReceipt of 1235.
            CashRecipt = Math.Round(Val(NetAmountLBL.Text))
        Else
            ' The text Null is concatenated unquoted, so a non-cash voucher stores NULL in
            ' CashAccount.
            CashAccount = "Null"
            CashRecipt = 0
        End If
        Dim Duedays As Integer
        Dim CardNO As String
        Duedays = 0
        ' In NEW mode the number is taken just before saving, so the existence check below tests
        ' the newly assigned number.
        If Mode.ToUpper = "NEW" Then TInvoice.Text = InvoiceID(Salestype.Text, TABLE & "_Header", "", "", 0, "", "")
        ' Due days are looked up only for non-cash accounts. They are stored in Remarks6.
        If Accountype <> 1 Then Duedays = SingleInteger("select isnull(Duedays,0)  from Master_Account  Where ID='" & TAccount.Tag & "'", False)
        If SingleInteger("Select Count(*) From " & TABLE & "_Header Where VNO='" & TInvoice.Text & "'", False) = 0 Then
            ' TotalItems and the loop below both leave out the grid's last row. An insert sets
            ' Status 1, and RefDate.Tag supplies the yyyy-MM-dd reference date.
            SaveHeader = Cmd_Execute("INSERT INTO " & TABLE & "_Header(VNo, Account,Contra,Pricelist,Date,BillTime,Quantity,FreeProductQty,TotalItems,Tax,Discount,Discount1,NetAmount,Systemname,Username,Status,CashAccount,CashReceipt,RoundedPaise,InvoiceValue,TowardsVNo,DiscountID,Gross,Netcharges,Company,ESTIMATEVALUE,RefVNo,Salesman,Message,Remarks6,RefDate,Remarks5)VALUES ('" & TInvoice.Text & "' ," & TAccount.Tag & " ," & Salestype.Tag & ",'STANDARD','" & Strdate & "' ,'" & Strtime & "' ,'" & QuantityLBL.Text & "','" & FreeQuantityLBL.Text & "','" & PGrid.RowCount - 1 & "','" & TaxLBL.Text & "','" & DiscountLBL.Text & "','" & Val(CashDiscounttxt.Text) & "','" & NetAmountLBL.Text & "','" & MAINFORM.SERVERNAME.Caption.Split("\"c)(0) & "','" & Val(BTN_Local_UserID_Tag) & "',1," & CashAccount & ",'" & CashRecipt & "','" & Diffrence & "','" & NetAmount & "',''," & RoundoffID & ",'" & Val(GrossLBL.Text) & "','" & Val(NetchargeLBL.Text) & "','" & Val(BTN_Local_CompanyID_Tag) & "','" & Val(EstNetamountLBL.Text) & "','" & RefVNO.Text & "',Null,N'" & TMessage.Text & "','" & Val(Duedays) & "','" & RefDate.Tag & "',N'" & CommodityCode.Text & "')")
            If SaveHeader = False Then
                MsgBox(TInvoice.Text & " storing failed, please check the error")
                ' A failed insert shows its own message and returns here. The message at the end
                ' of the method is therefore reached only when an update fails.
                Exit Function
            End If
            Action = "insert"
        Else
            Dim frmcondition = ""
            If MAINFORM.GENERAL_OPTIONS_1.Item("EDITCOMPANYUSER") = 1 Then
                frmcondition = ",Username='" & Val(BTN_Local_UserID_Tag) & "',Company='" & Val(BTN_Local_CompanyID_Tag) & "'"
            End If
            ' The update leaves Username and Company as first saved and sets Status to 0.
            SaveHeader = Cmd_Execute("UPDATE " & TABLE & "_Header SET Account=" & TAccount.Tag & ",Contra=" & Salestype.Tag & ",Pricelist='STANDARD',Date='" & Strdate & "',BillTime='" & Strtime & "',Quantity='" & QuantityLBL.Text & "',FreeProductQty='" & FreeQuantityLBL.Text & "',TotalItems='" & PGrid.RowCount - 1 & "',Tax='" & TaxLBL.Text & "',Discount='" & DiscountLBL.Text & "',Discount1='" & Val(CashDiscounttxt.Text) & "',NetAmount='" & NetAmountLBL.Text & "',Systemname='" & MAINFORM.SERVERNAME.Caption.Split("\"c)(0) & "',Status=0,TowardsVNo='',DiscountID=" & RoundoffID & ",Gross='" & Val(GrossLBL.Text) & "',Netcharges='" & Val(NetchargeLBL.Text) & "',InvoiceValue='" & NetAmount & "',RoundedPaise='" & Diffrence & "',CashAccount=" & CashAccount & ",CashReceipt='" & CashRecipt & "',ESTIMATEVALUE='" & Val(EstNetamountLBL.Text) & "',Message=N'" & TMessage.Text & "',RefVNO='" & RefVNO.Text & "',RefDate=N'" & RefDate.Tag & "',Remarks5=N'" & CommodityCode.Text & "'  Where VNo='" & TInvoice.Text & "'")
            If SaveHeader = True Then
                ' Old body rows are removed only after the header update succeeded. The loop below
                ' then reinserts every grid row.
                Cmd_Execute("Delete from " & TABLE & "_body where vno='" & TInvoice.Text & "'")
            End If
            Action = "update"
        End If
        If SaveHeader = True Then
            Dim i As Integer
            Dim OrderMaterialIDS, SOVNOS, SalesOrderID, DeliveryVno, RQFVNOS, QuotationVNOS, DEliveryNoteVNOS, Deliveryorderid, MRVNOS, materialrequestid, deliverynoteid, ESTIMATIONVNOS, EstimationID As String
            i = 0
            ' RowCount - 2 skips the grid's last row, matching the TotalItems count.
            For i = 0 To PGrid.RowCount - 2
                AssignInfo(i)
                OrderMaterialIDS = " OrderNo,MaterialNo,DeliveryNo,"
                SalesOrderID = " '','','',"
                Dim OldVNO As String
                OldVNO = ""
                ' The source voucher number is lowercased. When the sales type before "_" is
                ' "purchase", the number is placed in OrderNo, MaterialNo or DeliveryNo according
                ' to whether it contains "so", "mr" or "dn", checked in that order. For example,
                ' "SO-12" is stored as 'so-12' in OrderNo. Any other number leaves all three
                ' empty.
                If PGrid.Rows(i).Cells("OrderDeliveryVNo").Value IsNot Nothing Then OldVNO = PGrid.Rows(i).Cells("OrderDeliveryVNo").Value.ToString.ToLower
                If Salestype.Text.ToString.ToLower.Split("_"c)(0) = "purchase" Then
                    If OldVNO.Contains("so") = True Then
                        SalesOrderID = " '" & OldVNO & "','','',"
                    ElseIf OldVNO.Contains("mr") = True Then
                        SalesOrderID = " '','" & OldVNO & "','',"
                    ElseIf OldVNO.Contains("dn") = True Then
                        SalesOrderID = " '','','" & OldVNO & "',"
                    End If
                End If
                ' DBNull cells are replaced with "" in the grid itself. Weight then goes through
                ' Val as 0, and WeightScale is written as empty text.
                If IsDBNull(PGrid.Rows(i).Cells("Weight").Value) Then PGrid.Rows(i).Cells("Weight").Value = ""
                If IsDBNull(PGrid.Rows(i).Cells("WeightScale").Value) Then PGrid.Rows(i).Cells("WeightScale").Value = ""
                ' stripqty is 1 on every path here, so UnitPurchaserate ends up equal to the row's
                ' PurchaseRate.
                Dim stripqty As Decimal = 1
                Try
                    If MAINFORM.GENERAL_OPTIONS_1.Item("MEDICAL") = 1 Or MAINFORM.GENERAL_OPTIONS_1.Item("PACKQTY") = 1 Then
                        If Val(PGrid.Rows(i).Cells("Package").Value) = 0 Then stripqty = 1
                    End If
                Catch ex As Exception

                End Try
                Dim Purchaserate As Decimal
                Purchaserate = Val(PGrid.Rows(i).Cells("PurchaseRate").Value)
                Try
                    Purchaserate = Purchaserate / stripqty
                Catch ex As Exception

                End Try
                Try
                    If MAINFORM.GENERAL_OPTIONS_1.Item("MEDICAL") = 1 Or MAINFORM.GENERAL_OPTIONS_1.Item("PACKQTY") = 1 Then
                        ' With MEDICAL or PACKQTY on, free quantity is subtracted from the grid's
                        ' UnitQty cell before the insert. For example, 12 with 2 free is stored as
                        ' 10, and the cell now shows 10.
                        PGrid.Rows(i).Cells("UnitQty").Value = Val(PGrid.Rows(i).Cells("UnitQty").Value) - Val(PGrid.Rows(i).Cells("FreeProductQty").Value)
                    End If
                Catch ex As Exception

                End Try
                ' BatchNO, FreeProduct and Tax tags are concatenated without quotes, so each must
                ' hold a number or the text Null. splinclrate is written to both Remarks2 and
                ' SPInclrate.
                Rqry = "INSERT INTO " & TABLE & _
                "_Body (VNo,Product,Package,BatchNo,SalesRate,MRPRate,Purchaserate,UnitPurchaserate,Gross,Quantity,Pricelist,UnitQty,Unit,FreeProduct,FreeProductQty,DiscountRate,DiscountAmount,Tax,TaxAmount,NetAmount," & _
                OrderMaterialIDS & _
                " Variance,Weightscale,Weight,Inclrate,Company,Username,Systemname,Remarks2,othercostrate1,othercostrate2,othercostamount1,othercostamount2,deductionrate1,deductionamount1,Cessrate,Cessamount,SPInclrate,DiffGain,OldSPInclRate,OldStockbal,MRPMargin,SalesMargin) VALUES ('" & _
                TInvoice.Text & "','" & _
                PGrid.Rows(i).Cells("Product").Tag & "','" & _
                PGrid.Rows(i).Cells("Package").Value & "'," & _
                PGrid.Rows(i).Cells("BatchNO").Tag & ",'" & _
                PGrid.Rows(i).Cells("Salesrate").Value & "','" & _
                PGrid.Rows(i).Cells("MRPRate").Value & "' ,'" & _
                PGrid.Rows(i).Cells("Purchaserate").Value & "','" & _
                Val(Purchaserate) & "','" & _
                PGrid.Rows(i).Cells("Gross").Value & "','" & _
                PGrid.Rows(i).Cells("Quantity").Value & "','" & _
                PGrid.Rows(i).Cells("Pricelist").Value & "','" & _
                PGrid.Rows(i).Cells("UnitQty").Value & "','" & _
                PGrid.Rows(i).Cells("Unit").Tag & "'," & _
                PGrid.Rows(i).Cells("FreeProduct").Tag & ",'" & _
                Val(PGrid.Rows(i).Cells("FreeProductQty").Value) & "','" & _
                Val(PGrid.Rows(i).Cells("DiscountRate").Value) & "','" & _
                Val(PGrid.Rows(i).Cells("DiscountAmount").Value) & "'," & _
                PGrid.Rows(i).Cells("Tax").Tag & ",'" & _
                PGrid.Rows(i).Cells("TaxAmount").Value & "','" & _
                PGrid.Rows(i).Cells("NetAmount").Value & "'," & _
                SalesOrderID & " '" & _
                Val(PGrid.Rows(i).Cells("Variance").Value) & "','" & _
                PGrid.Rows(i).Cells("WeightScale").Value & "','" & _
                Val(PGrid.Rows(i).Cells("Weight").Value) & "','" & _
                Val(PGrid.Rows(i).Cells("inclrate").Value) & "','" & _
                Val(BTN_Local_CompanyID_Tag) & "','" & _
                Val(BTN_Local_UserID_Tag) & "','" & _
                MAINFORM.Systemname.Caption & "','" & _
                Val(PGrid.Rows(i).Cells("splinclrate").Value) & "','" & _
                Val(PGrid.Rows(i).Cells("othercostrate1").Value) & "','" & _
                Val(PGrid.Rows(i).Cells("othercostrate2").Value) & "','" & _
                Val(PGrid.Rows(i).Cells("othercostamount1").Value) & "','" & _
                Val(PGrid.Rows(i).Cells("othercostamount2").Value) & "','" & _
                Val(PGrid.Rows(i).Cells("deductionrate1").Value) & "','" & _
                Val(PGrid.Rows(i).Cells("deductionamount1").Value) & "','" & _
                Val(PGrid.Rows(i).Cells(CessRate.Name).Value) & "','" & _
                Val(PGrid.Rows(i).Cells(Cessamount.Name).Value) & "','" & _
                Val(PGrid.Rows(i).Cells("splinclrate").Value) & "','" & _
                Val(PGrid.Rows(i).Cells(DiffGain.Name).Value) & "','" & _
                Val(PGrid.Rows(i).Cells(OldSPLRate.Name).Value) & "','" & _
                Val(PGrid.Rows(i).Cells(OldStockbal.Name).Value) & "','" & _
                Val(PGrid.Rows(i).Cells(MRPMargin.Name).Value) & "','" & _
                Val(PGrid.Rows(i).Cells(Salesmargin.Name).Value) & "')"


                ' When a row fails, only the header row is deleted here. The message gives the
                ' 1-based row number, and the method returns False whatever the delete returned.
                If Cmd_Execute(Rqry) = False Then
                    SaveHeader = Cmd_Execute("Delete from " & TABLE & "_header where vno='" & TInvoice.Text & "'")

                    MsgBox(TInvoice.Text & " failed,Please Check the Error In Row No." & i + 1)
                    Return False
                End If
                Try
                    ' A row Tag of 1 pushes the row's special inclusive rate to the masters. For
                    ' Purchase, this happens only when the rate is above 0, and it stamps today's
                    ' date on the batch and product. For OpeningStock, the rates fill only where
                    ' the stored value is 0 or NULL. Both set the product's BatchID, and errors
                    ' here do not stop the save.
                    If Val(PGrid.Rows(i).Tag) = 1 Then
                        If TABLE.ToUpper = "PURCHASE" Then
                            If Val(PGrid.Rows(i).Cells("splInclrate").Value) > 0 Then
                                Cmd_Execute("Update Master_Batchlist Set BatchDate=Convert(Date,Getdate()),SPLInclRate='" & Val(PGrid.Rows(i).Cells("splInclrate").Value) & "' Where ID='" & Val(PGrid.Rows(i).Cells("BatchNO").Tag) & "'")
                                Cmd_Execute("Update Master_Product Set BDate=Convert(Date,Getdate()),SPLInclRate='" & Val(PGrid.Rows(i).Cells("splInclrate").Value) & "' Where ID='" & Val(PGrid.Rows(i).Cells(Product.Name).Tag) & "'")
                                Cmd_Execute("Update Master_Product Set BatchID='" & Val(PGrid.Rows(i).Cells(BatchNO.Name).Tag) & "' Where ID='" & Val(PGrid.Rows(i).Cells(Product.Name).Tag) & "'")
                            End If
                        ElseIf TABLE.ToUpper = "OPENINGSTOCK" Then
                            Cmd_Execute("Update Master_Batchlist Set SPLInclRate='" & Val(PGrid.Rows(i).Cells("splInclrate").Value) & "' Where ID='" & Val(PGrid.Rows(i).Cells("BatchNO").Tag) & "' And IsNull(SPLInclRate,0)=0")
                            Cmd_Execute("Update Master_Product Set SPLInclRate='" & Val(PGrid.Rows(i).Cells("splInclrate").Value) & "' Where ID='" & Val(PGrid.Rows(i).Cells(Product.Name).Tag) & "'  And IsNull(SPLInclRate,0)=0")
                            Cmd_Execute("Update Master_Product Set BatchID='" & Val(PGrid.Rows(i).Cells(BatchNO.Name).Tag) & "' Where ID='" & Val(PGrid.Rows(i).Cells(Product.Name).Tag) & "'")

                        End If

                    End If
                Catch ex As Exception

                End Try
            Next i
            If SaveHeader = True Then

                ' Net charges are rewritten only after every body row has been inserted.
                Save_Netcharges(Accountype)
                ' The purchase order this voucher came from is deleted once the save succeeds.
                ' Ordervnos is then cleared, so a later save does not delete it again.
                If Ordervnos <> "" Then
                    Cmd_Execute("Delete from Purchaseorder_Body Where vno='" & Ordervnos & "'")
                    Cmd_Execute("Delete from Purchaseorder_Header Where vno='" & Ordervnos & "'")
                    Ordervnos = ""
                End If
                Return True
            Else
                MsgBox(TInvoice.Text & " failed, please check the error")
                Exit Function
            End If
        Else
            MsgBox(TInvoice.Text & " failed, please check the error")
            Exit Function
        End If
    End Function
End Class
