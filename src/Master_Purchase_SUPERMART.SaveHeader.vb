Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraPivotGrid
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

Partial Public Class Master_Purchase_SUPERMART
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the bill. A VNo that already exists is updated, and its body rows are replaced.
    ''' Otherwise a new header is inserted. Each grid line is then inserted into the body table. It
    ''' returns True only when the header and every body row are stored, and only then are net
    ''' charges saved and a loaded purchase order removed.
    ''' </summary>
    Public Function SaveHeader() As Boolean
        Dim saveparameter As String = ""
        Dim Created As Integer
        Dim Billtime As String
        Dim CashAcc As String
        Dim DiscID As String
        Dim CashAmt As Decimal
        Dim oldcash As Boolean
        Dim dtable As Boolean


        Action = ""
        ' Created holds the supplier's AccountType. When it is 1, the account itself becomes
        ' CashAccount and the rounded net amount becomes CashReceipt.
        Created = General_Class.SingleInteger("Select AccountType From Master_Account Where ID='" & TAccount.Tag & "'", False)
        ' DiscountID takes the lowest account id of AccountType 16. When there is none, the count
        ' comes back as 0 and the bare word Null is written unquoted into the SQL.
        DiscID = General_Class.SingleInteger("Select Min(ID) From Master_Account Where AccountType=16", False)
        If DiscID = 0 Then DiscID = "Null"
        CashAcc = ""
        CashAmt = Nothing
        oldcash = False
        ' The date goes into SQL as yyyy-MM-dd. BillTime is the clock time of this save, so an
        ' update overwrites the earlier time.
        Dim TDATE As String = Format(DateValue, "yyyy-MM-dd")
        Billtime = Format(Now(), "HH:mm:ss")
        Dim FinalPayment1, CashInHand As String
        Dim Roundoff1 As Decimal
        FinalPayment1 = "" : CashInHand = ""
        ' Roundoff is a number of decimal places. With Roundoff 0 and net 1234.56, InvoiceValue is
        ' 1235 and RoundedPaise is 0.44. With net 1234.40 the values are 1234 and -0.40. Decimal
        ' Math.Round rounds halves to even, so 1234.5 gives 1234.
        Roundoff1 = Math.Round(CDec(NetAmountLBL.Text), Roundoff)
        Dim Roundedoff As Decimal
        Roundedoff = (Roundoff1 - CDec(NetAmountLBL.Text))

        If IsDBNull(TAccount.Tag) = True Then TAccount.Tag = 1
        If Created = 1 Then
            CashAcc = TAccount.Tag
            ' CashReceipt is always rounded to a whole number, whatever Roundoff is.
            CashAmt = Math.Round(Val(NetAmountLBL.Text))
        Else
            CashAcc = "Null"
            ' Nothing for a Decimal is zero, so credit bills store CashReceipt 0 and a SQL Null
            ' CashAccount.
            CashAmt = Nothing

        End If
        Dim Salesflag As Integer = 0
        ' In NEW mode a fresh number from InvoiceID replaces the displayed one just before saving.
        If Mode.ToUpper = "NEW" Then TInvoice.Text = General_Class.InvoiceID(Salestype.Text, TABLE & "_Header", "", "", 0, "", "")

        If Created <> 1 Then
            ' For non-cash suppliers, the account's Duedays (0 when null) is saved into Remarks6.
            Salesflag = General_Class.SingleInteger("select isnull(Duedays,0)  from Master_Account  Where ID='" & TAccount.Tag & "'", False)
        End If
        ' The count decides the path. Zero rows means insert, and anything else means update.
        If General_Class.SingleInteger("Select Count(*) From " & TABLE & "_Header Where VNO='" & TInvoice.Text & "'", False) = 0 Then
            Dim Qstring As String
            ' TotalItems is RowCount - 1 because the last grid row is the blank new-row line. An
            ' insert sets Status 1 and Salesman Null.
            Qstring = "INSERT INTO " & TABLE & "_Header(VNo, Account,Contra,Pricelist,Date,BillTime,Quantity,FreeProductQty,TotalItems,Tax,Discount,Discount1,NetAmount,Systemname,Username,Status,CashAccount,CashReceipt,RoundedPaise,InvoiceValue,TowardsVNo,DiscountID,Gross,Netcharges,Company,ESTIMATEVALUE,RefVNo,Salesman,Message,Remarks6,RefDate,Remarks5)" &
             "VALUES ('" & TInvoice.Text & "' ," & TAccount.Tag & " ," & Salestype.Tag & ",'STANDARD','" & TDATE & "' ,'" & Billtime & "' ,'" & QuantityLBL.Text & "','" & FreeQuantityLBL.Text & "','" & PGrid.RowCount - 1 & "','" & TaxLBL.Text & "','" & DiscountLBL.Text & "','" & Val(CashDiscounttxt.Text) & "','" & NetAmountLBL.Text & "','" & MAINFORM.SERVERNAME.Caption.Split("\")(0) & "','" & Val(BTN_Local_UserID.Tag) & "',1," & CashAcc & ",'" & CashAmt & "','" & Roundedoff & "','" & Roundoff1 & "',''," & DiscID & ",'" & Val(GrossLBL.Text) & "','" & Val(NetchargeLBL.Text) & "','" & Val(BTN_Local_CompanyID.Tag) & "','" & Val(EstNetamountLBL.Text) & "','" & RefVNO.Text.Replace("'", "''") & "',Null,N'" & TMessage.Text.Replace("'", "''") & "','" & Val(Salesflag) & "','" & RefDate.Text.Replace("'", "''") & "',N'" & CommodityCode.Text.Replace("'", "''") & "')"
            dtable = General_Class.Cmd_Execute(Qstring)
            If dtable = False Then
                MsgBox(TInvoice.Text + " storing failed, please check the error")
                Return False
            End If
            ' Action records which path ran: "insert" or "update".
            Action = "insert"
        Else
            Dim strlockUserId As String = ""
            If MAINFORM.GENERAL_OPTIONS_1("EDITCOMPANYUSER") = 1 Then
                strlockUserId = ",Username='" & Val(BTN_Local_UserID.Tag) & "',Company='" & Val(BTN_Local_CompanyID.Tag) & "'"
            End If
            ' The update sets Status 0. It leaves Salesman and Remarks6 as stored, and it also
            ' leaves Username and Company, since this string never sets them.
            dtable = General_Class.Cmd_Execute("UPDATE " & TABLE & "_Header SET Account=" & TAccount.Tag & ",Contra=" & Salestype.Tag & ",Pricelist='STANDARD',Date='" & TDATE & "',BillTime='" & Billtime & "',Quantity='" & QuantityLBL.Text & "',FreeProductQty='" & FreeQuantityLBL.Text & "',TotalItems='" & PGrid.RowCount - 1 & "',Tax='" & TaxLBL.Text & "',Discount='" & DiscountLBL.Text & "',Discount1='" & Val(CashDiscounttxt.Text) & "',NetAmount='" & NetAmountLBL.Text & "',Systemname='" & MAINFORM.SERVERNAME.Caption.Split("\")(0) & "',Status=0,TowardsVNo='',DiscountID=" & DiscID & ",Gross='" & Val(GrossLBL.Text) & "',Netcharges='" & Val(NetchargeLBL.Text) & "',InvoiceValue='" & Roundoff1 & "',RoundedPaise='" & Roundedoff & "',CashAccount=" & CashAcc & ",CashReceipt='" & CashAmt & "',ESTIMATEVALUE='" & Val(EstNetamountLBL.Text) & "',Message=N'" & TMessage.Text.Replace("'", "''") & "',RefVNO='" & RefVNO.Text.Replace("'", "''") & "',RefDate=N'" & RefDate.Text.Replace("'", "''") & "',Remarks5=N'" & CommodityCode.Text.Replace("'", "''") & "'  Where VNo='" & TInvoice.Text & "'")
            If dtable = True Then
                ' Old body rows are deleted only after the header update succeeds. Every line is
                ' re-inserted below, so a failed update keeps the old body.
                General_Class.Cmd_Execute("Delete from " & TABLE & "_body where vno='" & TInvoice.Text & "'")
            End If
            Action = "update"
        End If
        If dtable = True Then
            ' The upper bound RowCount - 2 leaves out the blank new-row line.
            For i = 0 To PGrid.RowCount - 2
                AssignInfo(i)
                Dim fields, Fieldvalues As String
                Dim datas As String = ""
                fields = " OrderNo,MaterialNo,DeliveryNo,"
                Fieldvalues = " '','','',"
                ' The lower-cased OrderDeliveryVNo goes to OrderNo, MaterialNo or DeliveryNo by
                ' substring, tested in that order. For example, "dnso1" lands in OrderNo. A value
                ' matching none leaves all three empty. The routing applies only when Salestype's
                ' text before the first "_" is "purchase".
                If Not (PGrid.Rows(i).Cells("OrderDeliveryVNo").Value Is Nothing) Then datas = PGrid.Rows(i).Cells("OrderDeliveryVNo").Value.ToString.ToLower

                If Salestype.Text.ToString.ToLower.Split("_")(0) = "purchase" Then


                    If datas.Contains("so") = True Then
                        Fieldvalues = " '" + datas + "','','',"

                    ElseIf datas.Contains("mr") = True Then
                        Fieldvalues = " '','" + datas + "','',"

                    ElseIf datas.Contains("dn") = True Then
                        Fieldvalues = " '','','" & datas & "',"

                    End If

                End If
                ' DBNull weight cells are replaced with empty strings, so the concatenation and
                ' Val below see text.
                If IsDBNull(PGrid.Rows(i).Cells("Weight").Value) Then PGrid.Rows(i).Cells("Weight").Value = ""
                If IsDBNull(PGrid.Rows(i).Cells("WeightScale").Value) Then PGrid.Rows(i).Cells("WeightScale").Value = ""

                Dim iPackQty As Decimal = 1
                Dim iPurRateGri As Decimal
                Try
                    If MAINFORM.GENERAL_OPTIONS_1("MEDICAL") = 1 Or MAINFORM.GENERAL_OPTIONS_1("PACKQTY") = 1 Then
                        If Val(PGrid.Rows(i).Cells("Package").Value) = 0 Then
                            iPackQty = 1
                        End If
                    End If
                Catch ex As Exception

                End Try
                iPurRateGri = Val(PGrid.Rows(i).Cells("PurchaseRate").Value)
                Try
                    iPurRateGri = iPurRateGri / iPackQty
                Catch ex As Exception

                End Try
                Try
                    If MAINFORM.GENERAL_OPTIONS_1("MEDICAL") = 1 Or MAINFORM.GENERAL_OPTIONS_1("PACKQTY") = 1 Then
                        ' Under the MEDICAL or PACKQTY option, free quantity is taken out of the
                        ' grid cell's UnitQty before the insert. For example, UnitQty 12 with 2
                        ' free stores 10.
                        PGrid.Rows(i).Cells("UnitQty").Value = Val(PGrid.Rows(i).Cells("UnitQty").Value) - Val(PGrid.Rows(i).Cells("FreeProductQty").Value)
                    End If
                Catch ex As Exception

                End Try

                ' BatchNO, FreeProduct and Tax come from cell Tags and are inserted without
                ' quotes, so the Tag text goes into the SQL as it is. The splinclrate value fills
                ' both Remarks2 and SPInclrate.
                saveparameter = "INSERT INTO " & TABLE & "_Body (VNo,Product,Package,BatchNo,SalesRate,MRPRate,Purchaserate,UnitPurchaserate,Gross,Quantity,Pricelist,UnitQty,Unit,FreeProduct,FreeProductQty,DiscountRate,DiscountAmount,Tax,TaxAmount,NetAmount," & fields & " Variance,Weightscale,Weight,Inclrate,Company,Username,Systemname,Remarks2,othercostrate1,othercostrate2,othercostamount1,othercostamount2,deductionrate1,deductionamount1,Cessrate,Cessamount,SPInclrate,DiffGain,OldSPInclRate,OldStockbal,MRPMargin,SalesMargin) VALUES ('" & TInvoice.Text & "','" & PGrid.Rows(i).Cells("Product").Tag & "','" & PGrid.Rows(i).Cells("Package").Value & "'," & PGrid.Rows(i).Cells("BatchNO").Tag & ",'" & PGrid.Rows(i).Cells("Salesrate").Value & "','" & PGrid.Rows(i).Cells("MRPRate").Value & "' ,'" & PGrid.Rows(i).Cells("Purchaserate").Value & "','" & Val(iPurRateGri) & "','" & PGrid.Rows(i).Cells("Gross").Value & "','" & PGrid.Rows(i).Cells("Quantity").Value & "','" & PGrid.Rows(i).Cells("Pricelist").Value & "','" & PGrid.Rows(i).Cells("UnitQty").Value & "','" & PGrid.Rows(i).Cells("Unit").Tag & "'," & PGrid.Rows(i).Cells("FreeProduct").Tag & ",'" & Val(PGrid.Rows(i).Cells("FreeProductQty").Value) & "','" & Val(PGrid.Rows(i).Cells("DiscountRate").Value) & "','" & Val(PGrid.Rows(i).Cells("DiscountAmount").Value) & "'," & PGrid.Rows(i).Cells("Tax").Tag & ",'" & PGrid.Rows(i).Cells("TaxAmount").Value & "','" & PGrid.Rows(i).Cells("NetAmount").Value & "'," & Fieldvalues & " '" & Val(PGrid.Rows(i).Cells("Variance").Value) & "','" & PGrid.Rows(i).Cells("WeightScale").Value & "','" & Val(PGrid.Rows(i).Cells("Weight").Value) & "','" & Val(PGrid.Rows(i).Cells("inclrate").Value) & "','" & val(BTN_Local_CompanyID.Tag) & "','" & val(BTN_Local_UserID.Tag) & "','" & MAINFORM.Systemname.Caption & "','" & Val(PGrid.Rows(i).Cells("splinclrate").Value) & "','" & Val(PGrid.Rows(i).Cells("othercostrate1").Value) & "','" & Val(PGrid.Rows(i).Cells("othercostrate2").Value) & "','" & Val(PGrid.Rows(i).Cells("othercostamount1").Value) & "','" & Val(PGrid.Rows(i).Cells("othercostamount2").Value) & "','" & Val(PGrid.Rows(i).Cells("deductionrate1").Value) & "','" & Val(PGrid.Rows(i).Cells("deductionamount1").Value) & "','" & Val(PGrid.Rows(i).Cells(CessRate.Name).Value) & "','" & Val(PGrid.Rows(i).Cells(Cessamount.Name).Value) & "','" & Val(PGrid.Rows(i).Cells("splinclrate").Value) & "','" & Val(PGrid.Rows(i).Cells(DiffGain.Name).Value) & "','" & Val(PGrid.Rows(i).Cells(OldSPLRate.Name).Value) & "','" & Val(PGrid.Rows(i).Cells(OldStockbal.Name).Value) & "','" & Val(PGrid.Rows(i).Cells(MRPMargin.Name).Value) & "','" & Val(PGrid.Rows(i).Cells(Salesmargin.Name).Value) & "')"
                If General_Class.Cmd_Execute(saveparameter) = False Then
                    ' A failed line deletes this VNo's header and returns False. The row number
                    ' shown is 1-based, so the third line is reported as 3.
                    dtable = General_Class.Cmd_Execute("Delete from " & TABLE & "_header where vno='" & TInvoice.Text & "'")
                    MsgBox(TInvoice.Text + " failed,Please Check the Error In Row No." + (i + 1).ToString)
                    Return False
                End If
                Try
                    ' Only rows whose Tag is 1 push their special inclusive rate to the masters.
                    ' For PURCHASE, a positive rate updates the batch and the product and makes
                    ' that batch the product's BatchID. For OPENINGSTOCK, rates are filled only
                    ' where the stored one is null or zero, but BatchID is always set. Errors here
                    ' are ignored and do not fail the save.
                    If Val(PGrid.Rows(i).Tag) = 1 Then
                        If TABLE.ToUpper = "PURCHASE" Then
                            If Val(PGrid.Rows(i).Cells("splInclrate").Value) > 0 Then
                                General_Class.Cmd_Execute("Update Master_Batchlist Set BatchDate=Convert(Date,Getdate()),SPLInclRate='" & Val(PGrid.Rows(i).Cells("splInclrate").Value) & "' Where ID='" & Val(PGrid.Rows(i).Cells("BatchNO").Tag) & "'")
                                General_Class.Cmd_Execute("Update Master_Product Set BDate=Convert(Date,Getdate()),SPLInclRate='" & Val(PGrid.Rows(i).Cells("splInclrate").Value) & "' Where ID='" & Val(PGrid.Rows(i).Cells(Product.Name).Tag) & "'")
                                General_Class.Cmd_Execute("Update Master_Product Set BatchID='" & Val(PGrid.Rows(i).Cells(BatchNO.Name).Tag) & "' Where ID='" & Val(PGrid.Rows(i).Cells(Product.Name).Tag) & "'")
                            End If

                        ElseIf TABLE.ToUpper = "OPENINGSTOCK" Then
                            General_Class.Cmd_Execute("Update Master_Batchlist Set SPLInclRate='" & Val(PGrid.Rows(i).Cells("splInclrate").Value) & "' Where ID='" & Val(PGrid.Rows(i).Cells("BatchNO").Tag) & "' And IsNull(SPLInclRate,0)=0")
                            General_Class.Cmd_Execute("Update Master_Product Set SPLInclRate='" & Val(PGrid.Rows(i).Cells("splInclrate").Value) & "' Where ID='" & Val(PGrid.Rows(i).Cells(Product.Name).Tag) & "'  And IsNull(SPLInclRate,0)=0")
                            General_Class.Cmd_Execute("Update Master_Product Set BatchID='" & Val(PGrid.Rows(i).Cells(BatchNO.Name).Tag) & "' Where ID='" & Val(PGrid.Rows(i).Cells(Product.Name).Tag) & "'")

                        End If

                    End If
                Catch ex As Exception

                End Try

            Next
            If dtable = True Then
                ' After the body is saved, net charges are written. Then any purchase order loaded
                ' into this bill is deleted, body first and then header, and Ordervnos is cleared
                ' so the next save leaves it alone.
                Save_Netcharges(Created)
                If Ordervnos <> "" Then
                    General_Class.Cmd_Execute("Delete from Purchaseorder_Body Where vno='" & Ordervnos & "'")
                    General_Class.Cmd_Execute("Delete from Purchaseorder_Header Where vno='" & Ordervnos & "'")
                    Ordervnos = ""

                End If
                Return True
            Else
                MsgBox(TInvoice.Text + " failed, please check the error")
                Return False
            End If
        Else
            ' This message is reached when the header update fails.
            MsgBox(TInvoice.Text + " failed, please check the error")
            Return False
        End If
    End Function

End Class
