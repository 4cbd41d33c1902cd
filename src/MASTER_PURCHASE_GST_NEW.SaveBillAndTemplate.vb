Imports System.Data.SqlClient

' The screen's footer clear, estimate amount, header save, Save button, template save and load, view, line
' clear, negative stock check and batch line (Grid_Row_BatchAdd_Only); the net charges button and label open
' BTNNetcharges_Click.
Partial Public Class MASTER_PURCHASE_GST_NEW
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The net charges button and its label both open the net charges entry through one handler,
    ''' passing 0 as the extra argument that BTNNetcharges_Click takes.
    ''' </summary>
    Private Sub BTNNetcharges_Click_Handler(sender As Object, e As EventArgs) Handles BTNNetcharges.Click, NetchargeLBL.Click
        BTNNetcharges_Click(sender, e, 0)
    End Sub

    ''' <summary>
    ''' Ordervnos holds a purchase order number whose header and body SaveHeader deletes after a
    ''' successful save, and it is then emptied so the next save does not delete it again.
    ''' </summary>
    Private Ordervnos As String = ""
    ''' <summary>
    ''' Roundoff is the number of decimals the net amount is rounded to in SaveHeader; Template
    ''' loads it from the Roundoff option, and it stays 0 (whole units) if that read fails.
    ''' </summary>
    Private Roundoff As Integer = 0
    ''' <summary>
    ''' Template reads this option only when TABLE is "OPENINGSTOCK"; for any other table it stays
    ''' 0.
    ''' </summary>
    Private OPENINGSTOCK_INCLRATE_INSTEADOF_PURCHASERATE As Integer = 0

    ''' <summary>
    ''' Empties every grid line and resets the footer totals, invoice number and net charges
    ''' description, so the screen is blank after a save and before NewSales_Click starts the next
    ''' bill.
    ''' </summary>
    Public Sub Footerclear()
        PGrid.Rows.Clear()
        GrossLBL.Text = 0
        TaxLBL.Text = 0
        QuantityLBL.Text = 0
        FreeQuantityLBL.Text = 0
        DiscountLBL.Text = 0
        NetAmountLBL.Text = 0
        TInvoice.Text = ""
        NetchargeLBL.Text = 0
        LDiscount_II.Text = 0
        LInvoicevalue.Text = "0.00"
        NetchargeLBL.AccessibleDescription = ""
    End Sub

    ''' <summary>
    ''' Asks for the estimate amount and then the code that SaveHeader stores in Remarks5; a blank
    ''' or cancelled first prompt leaves both the estimate and the code unchanged.
    ''' </summary>
    Private Sub BTN_Estimate_Netamount_Click(sender As Object, e As EventArgs) Handles BTN_Estimateamount.Click
        Dim retVal As String
        retVal = InputBox("Enter Estimate Amount", "Netamount", EstNetamountLBL.Text)
        If retVal.Replace(" ", "") = "" Then Exit Sub
        ' Val keeps the leading number, so "12.5abc" becomes 12.5.
        EstNetamountLBL.Text = Val(retVal)

        ' Cancelling this prompt clears the code.
        retVal = InputBox("Enter Type", "Code", CommodityCode.Text)

        CommodityCode.Text = retVal
    End Sub

    ''' <summary>
    ''' The values SaveHeader's statements take, each as the text it stands for; "Null", the screen's mark for no
    ''' account, batch, tax or free product, as NULL.
    ''' </summary>
    Private Shared Function SqlArgs(ByVal ParamArray Values() As Object) As Object()
        ' Each value is turned into text with Convert.ToString, so Nothing becomes "" and a
        ' Decimal of 0 becomes "0"; only the exact text "Null" is passed as Nothing.
        Return Values.Select(Function(V) If(Convert.ToString(V) = "Null", Nothing, CObj(Convert.ToString(V)))).ToArray()
    End Function

    ''' <summary>
    ''' Inserts the bill header, or updates it when the VNo already exists and then deletes that
    ''' bill's body lines, then writes each grid line and the batch and product rates; it returns
    ''' True only when the header and every line were written.
    ''' </summary>
    Public Function SaveHeader() As Boolean
        Dim Created As Integer
        Dim Billtime As String
        Dim CashAcc As String
        Dim DiscID As String
        Dim CashAmt As Decimal
        Dim oldcash As Boolean
        Dim dtable As Boolean


        Action = ""
        ' An AccountType of 1 marks the party as a cash account, so the bill carries a cash
        ' account and a cash receipt; any other type takes the account's Duedays instead.
        Created = General_Class.SingleInteger("Select AccountType From Master_Account Where ID='" & TAccount.Tag & "'", False)
        ' The lowest account of type 16 becomes the DiscountID; when none exists Min gives 0,
        ' which is turned into "Null" and stored as NULL.
        DiscID = General_Class.SingleInteger("Select Min(ID) From Master_Account Where AccountType=16", False)
        If DiscID = 0 Then DiscID = "Null"
        CashAcc = ""
        CashAmt = Nothing
        oldcash = False
        Dim TDATE As String = Format(DateValue, "yyyy-MM-dd")
        Billtime = Format(Now(), "HH:mm:ss")
        Dim FinalPayment1, CashInHand As String
        Dim Roundoff1 As Decimal
        FinalPayment1 = "" : CashInHand = ""
        ' The net amount is rounded away from zero to Roundoff decimals: with Roundoff 0, 123.45
        ' gives 123 and RoundedPaise -0.45, while 123.50 gives 124 and +0.50.
        Roundoff1 = Math.Round(CDec(NetAmountLBL.Text), Roundoff, MidpointRounding.AwayFromZero)
        Dim Roundedoff As Decimal
        Roundedoff = (Roundoff1 - CDec(NetAmountLBL.Text))

        If IsDBNull(TAccount.Tag) = True Then TAccount.Tag = 1
        ' For a cash account the receipt is the net amount rounded to whole units; otherwise
        ' CashAccount becomes NULL through "Null", and CashAmt, a Decimal set to Nothing, is
        ' stored as "0".
        If Created = 1 Then
            CashAcc = TAccount.Tag
            CashAmt = Math.Round(Val(NetAmountLBL.Text), 0, MidpointRounding.AwayFromZero)
        Else
            CashAcc = "Null"
            CashAmt = Nothing

        End If
        Dim Salesflag As Integer = 0
        ' A new bill takes its next invoice number here, just before the VNo existence check below
        ' decides between insert and update.
        If Mode.ToUpper = "NEW" Then TInvoice.Text = General_Class.InvoiceID(Salestype.Text, TABLE & "_Header", "", "", 0, "", "")

        If Created <> 1 Then
            ' For a credit account Duedays (0 when NULL) goes to Remarks6 in the insert; the
            ' update does not set Remarks6.
            Salesflag = General_Class.SingleInteger("select isnull(Duedays,0)  from Master_Account  Where ID='" & TAccount.Tag & "'", False)
        End If
        If General_Class.SingleInteger("Select Count(*) From " & TABLE & "_Header Where VNO='" & TInvoice.Text & "'", False) = 0 Then
            ' A new header gets Status 1, a blank TowardsVNo, a NULL Salesman and TotalItems equal
            ' to RowCount - 1, the same rows the line loop below writes.
            dtable = Sql_Execute("INSERT INTO " & TABLE & "_Header(VNo, Account,Contra,Pricelist,Date,BillTime,Quantity,FreeProductQty,TotalItems,Tax,Discount,Discount1,NetAmount,Systemname,Username,Status,CashAccount,CashReceipt,RoundedPaise,InvoiceValue,TowardsVNo,DiscountID,Gross,Netcharges,Company,ESTIMATEVALUE,RefVNo,Salesman,Message,Remarks6,RefDate,Remarks5) VALUES (@P0,@P1,@P2,'STANDARD',@P3,@P4,@P5,@P6,@P7,@P8,@P9,@P10,@P11,@P12,@P13,1,@P14,@P15,@P16,@P17,'',@P18,@P19,@P20,@P21,@P22,@P23,Null,@P24,@P25,@P26,@P27)",
                SqlArgs(TInvoice.Text, TAccount.Tag, Salestype.Tag, TDATE, Billtime, QuantityLBL.Text, FreeQuantityLBL.Text, PGrid.RowCount - 1, TaxLBL.Text, DiscountLBL.Text, Val(LDiscount_II.Text), NetAmountLBL.Text, MAINFORM.SERVERNAME.Caption.Split("\")(0), Val(BTN_Local_UserID.Tag), CashAcc, CashAmt, Roundedoff, Roundoff1, DiscID, Val(GrossLBL.Text), Val(NetchargeLBL.Text), Val(BTN_Local_CompanyID.Tag), Val(EstNetamountLBL.Text), RefVNO.Text, TMessage.Text, Val(Salesflag), RefDate.Text, CommodityCode.Text))
            If dtable = False Then
                MsgBox(TInvoice.Text + " storing failed, please check the error")
                Return False
            End If
            Action = "insert"
        Else
            Dim strlockUserId As String = ""
            If MAINFORM.GENERAL_OPTIONS_1("EDITCOMPANYUSER") = 1 Then
                ' With EDITCOMPANYUSER set to 1 this text holds the current user and company for
                ' the header; the UPDATE statement below does not include it.
                strlockUserId = ",Username='" & Val(BTN_Local_UserID.Tag) & "',Company='" & Val(BTN_Local_CompanyID.Tag) & "'"
            End If
            ' The update sets Status to 0 and keeps the VNo; the old body lines are deleted only
            ' when this update succeeded, and all current grid lines are inserted again below.
            dtable = Sql_Execute("UPDATE " & TABLE & "_Header SET Account=@P0,Contra=@P1,Pricelist='STANDARD',Date=@P2,BillTime=@P3,Quantity=@P4,FreeProductQty=@P5,TotalItems=@P6,Tax=@P7,Discount=@P8,Discount1=@P9,NetAmount=@P10,Systemname=@P11,Status=0,TowardsVNo='',DiscountID=@P12,Gross=@P13,Netcharges=@P14,InvoiceValue=@P15,RoundedPaise=@P16,CashAccount=@P17,CashReceipt=@P18,ESTIMATEVALUE=@P19,Message=@P20,RefVNO=@P21,RefDate=@P22,Remarks5=@P23 Where VNo=@P24",
                SqlArgs(TAccount.Tag, Salestype.Tag, TDATE, Billtime, QuantityLBL.Text, FreeQuantityLBL.Text, PGrid.RowCount - 1, TaxLBL.Text, DiscountLBL.Text, Val(LDiscount_II.Text), NetAmountLBL.Text, MAINFORM.SERVERNAME.Caption.Split("\")(0), DiscID, Val(GrossLBL.Text), Val(NetchargeLBL.Text), Roundoff1, Roundedoff, CashAcc, CashAmt, Val(EstNetamountLBL.Text), TMessage.Text, RefVNO.Text, RefDate.Text, CommodityCode.Text, TInvoice.Text))
            If dtable = True Then
                General_Class.Cmd_Execute("Delete from " & TABLE & "_body where vno='" & TInvoice.Text & "'")
            End If
            Action = "update"
        End If
        If dtable = True Then
            For i = 0 To PGrid.RowCount - 2
                ' AssignInfo is called with the row index before any of that row's cells are read
                ' for the insert.
                AssignInfo(i)
                Dim datas As String = ""
                ' OrderNo, MaterialNo, DeliveryNo: a purchase line's order, receipt or delivery number goes to its column.
                Dim OrderNos() As String = {"", "", ""}
                ' The reference is lowercased so the tests below match "SO", "MR" and "DN" in any
                ' case.
                If Not (PGrid.Rows(i).Cells("OrderDeliveryVNo").Value Is Nothing) Then datas = PGrid.Rows(i).Cells("OrderDeliveryVNo").Value.ToString.ToLower

                ' Only a sales type whose text before the first underscore is "purchase" sorts the
                ' reference, e.g. "Purchase_GST"; for other types all three order columns stay
                ' empty.
                If Salestype.Text.ToString.ToLower.Split("_")(0) = "purchase" Then


                    ' The tests are substring matches taken in this order, so a reference
                    ' containing both "so" and "dn" goes to OrderNo only.
                    If datas.Contains("so") = True Then
                        OrderNos(0) = datas

                    ElseIf datas.Contains("mr") = True Then
                        OrderNos(1) = datas

                    ElseIf datas.Contains("dn") = True Then
                        OrderNos(2) = datas

                    End If

                End If
                ' DBNull weight cells become "" before they are read for the insert.
                If IsDBNull(PGrid.Rows(i).Cells("Weight").Value) Then PGrid.Rows(i).Cells("Weight").Value = ""
                If IsDBNull(PGrid.Rows(i).Cells("WeightScale").Value) Then PGrid.Rows(i).Cells("WeightScale").Value = ""

                ' iPackQty is 1 on each path shown, so UnitPurchaserate equals the row's
                ' PurchaseRate, e.g. 45.5 stays 45.5.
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
                        ' With MEDICAL or PACKQTY on, the free quantity is taken out of UnitQty in
                        ' the grid cell itself before it is stored, e.g. UnitQty 12 with 2 free
                        ' stores 10.
                        PGrid.Rows(i).Cells("UnitQty").Value = Val(PGrid.Rows(i).Cells("UnitQty").Value) - Val(PGrid.Rows(i).Cells("FreeProductQty").Value)
                    End If
                Catch ex As Exception

                End Try

                ' The special inclusive rate goes to both Remarks2 and SPInclrate, and the last
                ' five columns are stored as '0'; if a line fails, the header is deleted and the
                ' failing row is reported counting from 1.
                If Not Sql_Execute("INSERT INTO " & TABLE & "_Body (VNo,Product,Package,BatchNo,SalesRate,MRPRate,Purchaserate,UnitPurchaserate,Gross,Quantity,Pricelist,UnitQty,Unit,FreeProduct,FreeProductQty,DiscountRate,DiscountAmount,Tax,TaxAmount,NetAmount,OrderNo,MaterialNo,DeliveryNo,Variance,Weightscale,Weight,Inclrate,Company,Username,Systemname,Remarks2,othercostrate1,othercostrate2,othercostamount1,othercostamount2,deductionrate1,deductionamount1,Cessrate,Cessamount,SPInclrate,DiffGain,OldSPInclRate,OldStockbal,MRPMargin,SalesMargin) VALUES (@P0,@P1,@P2,@P3,@P4,@P5,@P6,@P7,@P8,@P9,@P10,@P11,@P12,@P13,@P14,@P15,@P16,@P17,@P18,@P19,@P20,@P21,@P22,@P23,@P24,@P25,@P26,@P27,@P28,@P29,@P30,@P31,@P32,@P33,@P34,@P35,@P36,@P37,@P38,@P39,'0','0','0','0','0')",
                    SqlArgs(TInvoice.Text, PGrid.Rows(i).Cells("Product").Tag, PGrid.Rows(i).Cells("Package").Value, PGrid.Rows(i).Cells("BatchNO").Tag, PGrid.Rows(i).Cells("Salesrate").Value, PGrid.Rows(i).Cells("MRPRate").Value, PGrid.Rows(i).Cells("Purchaserate").Value, Val(iPurRateGri), PGrid.Rows(i).Cells("Gross").Value, PGrid.Rows(i).Cells("Quantity").Value, PGrid.Rows(i).Cells("Pricelist").Value, PGrid.Rows(i).Cells("UnitQty").Value, PGrid.Rows(i).Cells("Unit").Tag, PGrid.Rows(i).Cells("FreeProduct").Tag, Val(PGrid.Rows(i).Cells("FreeProductQty").Value), Val(PGrid.Rows(i).Cells("DiscountRate").Value), Val(PGrid.Rows(i).Cells("DiscountAmount").Value), PGrid.Rows(i).Cells("Tax").Tag, PGrid.Rows(i).Cells("TaxAmount").Value, PGrid.Rows(i).Cells("NetAmount").Value, OrderNos(0), OrderNos(1), OrderNos(2),
                    Val(PGrid.Rows(i).Cells("Variance").Value), PGrid.Rows(i).Cells("WeightScale").Value, Val(PGrid.Rows(i).Cells("Weight").Value), Val(PGrid.Rows(i).Cells("inclrate").Value), Val(BTN_Local_CompanyID.Tag), Val(BTN_Local_UserID.Tag), MAINFORM.Systemname.Caption, Val(PGrid.Rows(i).Cells("splinclrate").Value), Val(PGrid.Rows(i).Cells("othercostrate1").Value), Val(PGrid.Rows(i).Cells("othercostrate2").Value), Val(PGrid.Rows(i).Cells("othercostamount1").Value), Val(PGrid.Rows(i).Cells("othercostamount2").Value), Val(PGrid.Rows(i).Cells("deductionrate1").Value), Val(PGrid.Rows(i).Cells("deductionamount1").Value), Val(PGrid.Rows(i).Cells(Cess.Name).Value), Val(PGrid.Rows(i).Cells(CessAmount.Name).Value), Val(PGrid.Rows(i).Cells("splinclrate").Value))) Then
                    dtable = General_Class.Cmd_Execute("Delete from " & TABLE & "_header where vno='" & TInvoice.Text & "'")
                    MsgBox(TInvoice.Text + " failed,Please Check the Error In Row No." + (i + 1).ToString)
                    Return False
                End If
                Try
                    ' A row Tag of 1 marks a batch-tracked line; only such lines update the batch
                    ' and product masters, and any error here is ignored so the remaining lines
                    ' are still saved.
                    If Val(PGrid.Rows(i).Tag) = 1 Then
                        If TABLE.ToUpper = "PURCHASE" Then
                            ' For a purchase, a special rate above 0 is copied to the batch and
                            ' the product with today's date, and the product's BatchID is set to
                            ' this line's batch.
                            If Val(PGrid.Rows(i).Cells("splInclrate").Value) > 0 Then
                                General_Class.Cmd_Execute("Update Master_Batchlist Set BatchDate=Convert(Date,Getdate()),SPLInclRate='" & Val(PGrid.Rows(i).Cells("splInclrate").Value) & "' Where ID='" & Val(PGrid.Rows(i).Cells("BatchNO").Tag) & "'")
                                General_Class.Cmd_Execute("Update Master_Product Set BDate=Convert(Date,Getdate()),SPLInclRate='" & Val(PGrid.Rows(i).Cells("splInclrate").Value) & "' Where ID='" & Val(PGrid.Rows(i).Cells(Product.Name).Tag) & "'")
                                General_Class.Cmd_Execute("Update Master_Product Set BatchID='" & Val(PGrid.Rows(i).Cells(BatchNO.Name).Tag) & "' Where ID='" & Val(PGrid.Rows(i).Cells(Product.Name).Tag) & "'")
                            End If

                        ElseIf TABLE.ToUpper = "OPENINGSTOCK" Then
                            ' For opening stock the rate is written only where none is set yet
                            ' (NULL or 0), with no date, while the product's BatchID is always
                            ' pointed at this batch.
                            General_Class.Cmd_Execute("Update Master_Batchlist Set SPLInclRate='" & Val(PGrid.Rows(i).Cells("splInclrate").Value) & "' Where ID='" & Val(PGrid.Rows(i).Cells("BatchNO").Tag) & "' And IsNull(SPLInclRate,0)=0")
                            General_Class.Cmd_Execute("Update Master_Product Set SPLInclRate='" & Val(PGrid.Rows(i).Cells("splInclrate").Value) & "' Where ID='" & Val(PGrid.Rows(i).Cells(Product.Name).Tag) & "'  And IsNull(SPLInclRate,0)=0")
                            General_Class.Cmd_Execute("Update Master_Product Set BatchID='" & Val(PGrid.Rows(i).Cells(BatchNO.Name).Tag) & "' Where ID='" & Val(PGrid.Rows(i).Cells(Product.Name).Tag) & "'")

                        End If

                    End If
                Catch ex As Exception

                End Try

            Next
            If dtable = True Then
                ' Net charges are saved only after the header and every line were written, and
                ' they receive the account type read above.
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
            MsgBox(TInvoice.Text + " failed, please check the error")
            Return False
        End If
    End Function

    ''' <summary>
    ''' Save and Print share this handler: they check relationships, ask for any missing purchase
    ''' reference or estimate, save, then print (Print only), send the message, clear the screen and
    ''' start a new bill.
    ''' </summary>
    Private Sub BTNSave_Click(sender As Object, e As EventArgs) Handles BTNPrint.Click, BTNSave.Click

        ' Mode is compared here exactly as "NEW"; SaveHeader fetches the number again when Mode is
        ' "NEW" in any case.
        If Mode = "NEW" Then TInvoice.Text = InvoiceID(Salestype.Text, TABLE & "_Header", "", "", 0, "", "")

        'CHECK RELATIONSHIP
        If Check_Relationship() = False Then Exit Sub

        If TransactionType = "purchase" Or TransactionType = "purchaseorder" Then
            If RefVNO.Text = "" Then BTNRefVNo_Click(Nothing, Nothing)
            ' A zero estimate opens the same prompts as the estimate button, so a purchase cannot
            ' be saved without first being asked for one.
            If Val(EstNetamountLBL.Text) = 0 Then BTN_Estimate_Netamount_Click(sender, e)
            ' Mode-less Math.Round rounds to even; the estimate is accepted when it equals the net
            ' amount rounded, its ceiling or its floor, so for a net of 100.4 both 100 and 101
            ' pass.
            If Not (Math.Round(Val(EstNetamountLBL.Text), 0) = Math.Round(Val(NetAmountLBL.Text), 0) Or Math.Round(Val(EstNetamountLBL.Text), 0) = Math.Ceiling(Val(NetAmountLBL.Text)) Or Math.Round(Val(EstNetamountLBL.Text), 0) = Math.Floor(Val(NetAmountLBL.Text))) Then
                If MsgBox("Estimate Amount Mis-Matched!Continue...", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
            End If
        Else
            ' Other transaction types never keep a reference number or an estimate.
            RefVNO.Text = "" : EstNetamountLBL.Text = 0
        End If

        Dim RtnVal As Boolean = SaveHeader()
        ' The button name loses its first three characters, so "BTNPrint" gives "PRINT" and
        ' "BTNSave" gives "SAVE".
        Dim ThisButton As String = sender.Name.ToString.Substring(3).ToUpper
        If RtnVal = True Then
            ' Purchase_Return is called only after a successful save, with the saved invoice
            ' number and its net amount.
            Purchase_Return(TInvoice.Text, Val(NetAmountLBL.Text))

            If ThisButton = "PRINT" Then
                Set_PrintInfo(Salestype.Text, TInvoice.Text, False, "", 0, "")
            End If

            'Save And Send Short Message
            Send_sms(Salestype.Text, Action, TInvoice.Text)

            Footerclear()
            NewSales_Click(sender, e, True, False)
        End If

    End Sub

    ''' <summary>
    ''' Writes each grid column's layout under the grid name "SM_" plus the sales type; Result holds
    ''' only the last column's outcome, so the message reflects that statement, and a grid with no
    ''' columns reports failure.
    ''' </summary>
    Private Sub SaveTemplate_Click(sender As Object, e As EventArgs) Handles BTNSaveTemplate.Click
        Dim Wid As Integer, Result As Boolean = False
        'FILLWEIGHT
        For i As Integer = 0 To PGrid.Columns.Count - 1
            ' A column with no stored row is inserted with its FillWeight as Width (0 if reading
            ' it fails), along with its header, visibility and display position.
            If SingleInteger("Select Count(*) From GridAdjustment Where Field='" & PGrid.Columns(i).Name & "' And GridName='SM_" & Salestype.Text & "'", False) = 0 Then
                Try
                    Wid = PGrid.Columns(i).FillWeight
                Catch ex As Exception
                    Wid = 0
                End Try
                Result = Cmd_Execute("Insert Into GridAdjustment(GridName,Field,Width,LabelName,Visiblity,Display_at)Values('SM_" & Salestype.Text & "','" & PGrid.Columns(i).Name & "','" & Wid & "','" & PGrid.Columns(i).HeaderText & "','" & PGrid.Columns(i).Visible & "','" & PGrid.Columns(i).DisplayIndex & "')")
            Else
                Try
                    Wid = PGrid.Columns(i).FillWeight
                Catch ex As Exception
                    Wid = 0
                End Try
                ' A column already stored only has its Width updated, and that value is the
                ' column's current pixel Width.
                Result = Cmd_Execute("Update GridAdjustment Set Width='" & PGrid.Columns(i).Width & "' Where Field='" & PGrid.Columns(i).Name & "' And GridName='SM_" & Salestype.Text & "'")
            End If

        Next
        If Result = True Then MsgBox("Template Saved") Else MsgBox("Try Again! Failed")
    End Sub

    ''' <summary>
    ''' Applies the stored layout for this sales type: every column is hidden first, so only columns
    ''' listed in GridAdjustment become visible, and the stored Width is used as both the pixel
    ''' width and the fill weight.
    ''' </summary>
    Public Sub Template()
        Try
            Roundoff = Val(MAINFORM.GENERAL_OPTIONS_1!Roundoff)
        Catch ex As Exception
        End Try
        Try
            If TABLE = "OPENINGSTOCK" Then
                OPENINGSTOCK_INCLRATE_INSTEADOF_PURCHASERATE = Val(MAINFORM.GENERAL_OPTIONS_1!OPENINGSTOCK_INCLRATE_INSTEADOF_PURCHASERATE)
            End If
        Catch ex As Exception

        End Try

        For i As Integer = 0 To PGrid.ColumnCount - 1
            PGrid.Columns(i).Visible = False
        Next

        Dim DT As New DataTable
        PGrid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        CGrid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill

        ' A NULL Visiblity reads as 'True', so a stored column without that value is shown, and
        ' the rows come in Display_At order.
        DT = Get_Datatable("Select Field,Width,ISNull(Visiblity,'True') As Visiblity,LabelName,Display_At,Readonlyfield From GridAdjustment Where GridName='SM_" & Salestype.Text & "' Order By Display_At")
        For i As Integer = 0 To DT.Rows.Count - 1
            Try
                ' A field name that matches no grid column throws and is skipped by the Catch; the
                ' read-only check below still runs for that row.
                PGrid.Columns(DT.Rows(i).Item(0)).Width = Val(DT.Rows(i).Item(1))
                PGrid.Columns(DT.Rows(i).Item(0)).Visible = DT.Rows(i).Item(2)
                PGrid.Columns(DT.Rows(i).Item(0)).HeaderText = DT.Rows(i).Item(3)
                PGrid.Columns(DT.Rows(i).Item(0)).DisplayIndex = Val(DT.Rows(i).Item(4))

                PGrid.Columns(DT.Rows(i).Item(0)).SortMode = DataGridViewColumnSortMode.NotSortable
                PGrid.Columns(DT.Rows(i).Item(0)).FillWeight = Val(DT.Rows(i).Item(1))
            Catch ex As Exception
            End Try

            'READONLYFIELD
            Try
                ' Readonlyfield counts as set when its text is "true" or "1" in any case; any
                ' other value leaves the column's ReadOnly setting as it was.
                If DT.Rows(i).Item("Readonlyfield").ToString.ToLower = "true" Or DT.Rows(i).Item("Readonlyfield").ToString.ToLower = "1" Then
                    PGrid.Columns(DT.Rows(i).Item(0)).ReadOnly = True
                End If
            Catch ex As Exception

            End Try

        Next
    End Sub

    Public Sub ViewDataInfo()
        ' ViewData is cleared before VIEWRowAdd loads the rows of the invoice in TInvoice for this
        ' TABLE.
        ViewData = False
        VIEWRowAdd(TABLE, TInvoice.Text, "")
    End Sub

    Private Sub BTNNew_Click_Handler(sender As Object, e As EventArgs) Handles BTNNew.Click
        NewSales_Click(sender, e, True, False)
    End Sub

    Private Sub BTNSearch_Click_Handler(sender As Object, e As EventArgs) Handles BTNSearch.Click
        BTNSearch_Click(sender, e, "")
    End Sub


    ''' <summary>
    ''' Resets row RN to blank defaults: numeric cells become 0, and text cells and their tags
    ''' become empty.
    ''' </summary>
    Sub Grid_Row_Clear(ByVal RN As Integer)
        PGrid.Rows(RN).Cells("Package").Value = ""
        PGrid.Rows(RN).Cells("BatchNO").Value = ""
        ' A row whose Tag is 0 gets the batch number BASE instead of a blank.
        If PGrid.Rows(RN).Tag = 0 Then
            PGrid.Rows(RN).Cells("BatchNO").Value = "BASE"
        End If
        PGrid.Rows(RN).Cells("Quantity").Value = 0
        PGrid.Rows(RN).Cells("UnitQty").Value = 0
        ' UnitQty.Tag is set to 0 here; Grid_Row_BatchAdd_Only treats a 0 tag as a factor of 1.
        PGrid.Rows(RN).Cells("UnitQty").Tag = 0
        PGrid.Rows(RN).Cells("Unit").Value = ""
        PGrid.Rows(RN).Cells("Unit").Tag = ""
        PGrid.Rows(RN).Cells("SalesRate").Value = ""
        PGrid.Rows(RN).Cells("MRPRate").Value = ""
        PGrid.Rows(RN).Cells("Code").Value = ""
        PGrid.Rows(RN).Cells("PurchaseRate").Value = 0
        PGrid.Rows(RN).Cells("DiscountAmount").Value = 0
        PGrid.Rows(RN).Cells("DiscountRate").Value = 0
        PGrid.Rows(RN).Cells("CessAmount").Value = 0
        PGrid.Rows(RN).Cells("Cess").Value = 0
        PGrid.Rows(RN).Cells("TaxAmount").Value = 0
        PGrid.Rows(RN).Cells("Tax").Value = ""
        PGrid.Rows(RN).Cells("Tax").Tag = ""
        PGrid.Rows(RN).Cells("FreeProduct").Value = ""
        PGrid.Rows(RN).Cells("FreeProduct").Tag = ""
        PGrid.Rows(RN).Cells("FreeProductQty").Value = 0
        PGrid.Rows(RN).Cells("Gross").Value = 0
        PGrid.Rows(RN).Cells("NetAmount").Value = 0
        PGrid.Rows(RN).Cells("OrderDeliveryVNo").Value = ""
        PGrid.Rows(RN).Cells("Variance").Value = 0
        PGrid.Rows(RN).Cells("Remarks1").Value = 0
        PGrid.Rows(RN).Cells("BExpiryDate").Value = ""
        PGrid.Rows(RN).Cells("BDescription").Value = ""
        PGrid.Rows(RN).Cells("BMFRDate").Value = ""

    End Sub

    ''' <summary>
    ''' Returns False and shows a message only when the stock check below refuses the quantity;
    ''' TABLEs names the table read, STOCKID is its row ID, and TABLE is the form's own table.
    ''' </summary>
    Public Function NEGATIVESTOCK(ByVal TABLEs As String, ByVal STOCKID As Integer, Optional ByVal qty As Decimal = 0) As Boolean
        If TABLE.ToLower = "sales" And MODE = "NEW" Then
            If MAINFORM.GENERAL_OPTIONS_1("NEGATIVESTOCK") = "NOT ALLOW" Then
                ' The check applies only when the form's TABLE is "sales" (in any case) and MODE
                ' is "NEW". Stock plus qty below 0.01 is blocked, so with the default qty of 0, a
                ' stock of 0.005 is refused.
                If Convert.ToDouble(General_Class.SingleDecimal("Select Quantity From " & TABLEs & " Where ID='" & STOCKID & "' ") + qty) < 0.01 Then
                    MsgBox("Negative stock not allowed")
                    Return False
                End If
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Puts each batch of BatchValue (one Master_BatchList ID, or IDs joined by commas as the batch
    ''' dialog returns them) on PGrid: a batch already on the grid keeps its row, else the current
    ''' row (from the grid) or a new row is used. Product, unit, tax and location come from
    ''' Grid_Row_Product_Only; batch number, code and rates from the batch. A Qty other than 0
    ''' becomes the row's quantity.
    ''' </summary>
    Public Sub Grid_Row_BatchAdd_Only(ByVal BatchValue As Object, ByVal Indexfrom As String, Optional ByVal Qty As Decimal = 0)
        Try
            Dim BatchText As String = Convert.ToString(BatchValue)
            ' A blank or Nothing value adds nothing and does not run Summations.
            If BatchText.Trim = "" Then Exit Sub
            Dim UseCurrent As Boolean = (Indexfrom = "Grid")
            ' Each part is read with Val, so "12, 15,x" gives batches 12 and 15, and the part "x"
            ' becomes 0 and is skipped.
            For Each BatchPart As String In BatchText.Split(","c)
                Dim BatchID As Integer = CInt(Val(BatchPart))
                If BatchID = 0 Then Continue For
                Dim BDT As DataTable = Sql_Table("Select Product,IsNull(BatchNo,'') As BatchNo,IsNull(Code,'') As Code,IsNull(Purchaserate,0) As Purchaserate,IsNull(SalesRate,0) As SalesRate,IsNull(Mrp,0) As Mrp,IsNull(BDescription,'') As BDescription,ExpiryDate From Master_BatchList Where ID=@P0", BatchID)
                ' An ID with no Master_BatchList row is skipped without a message.
                If BDT.Rows.Count = 0 Then Continue For
                ' 10001 means no grid row holds this batch yet; the search skips the new-row
                ' placeholder.
                Dim RN As Integer = 10001
                For a As Integer = 0 To PGrid.Rows.Count - 1
                    If Not PGrid.Rows(a).IsNewRow AndAlso Val(PGrid.Rows(a).Cells("BatchNO").Tag) = BatchID Then RN = a : Exit For
                Next
                If RN = 10001 Then
                    ' Only the first batch found may reuse the current row, since UseCurrent is
                    ' cleared below, so the later batches of a list get their own rows.
                    If UseCurrent AndAlso PGrid.CurrentRow IsNot Nothing AndAlso Not PGrid.CurrentRow.IsNewRow Then
                        RN = PGrid.CurrentRow.Index
                    Else
                        PGrid.Rows.Add()
                        RN = PGrid.Rows.Count - 1
                        ' With user-added rows on, the last row after Add can be the blank entry
                        ' row, so the index steps back to the row just added.
                        If PGrid.AllowUserToAddRows AndAlso RN > 0 AndAlso PGrid.Rows(RN).IsNewRow Then RN -= 1
                    End If
                End If
                UseCurrent = False
                ' The quantity is kept before loading the product, because a different product
                ' sets Quantity to 0 and Grid_Row_Product_Only refills the row.
                Dim OldQty As Decimal = Val(PGrid.Rows(RN).Cells("Quantity").Value)
                If Val(PGrid.Rows(RN).Cells("Product").Tag) <> Val(BDT.Rows(0)("Product")) Then
                    PGrid.Rows(RN).Cells("Quantity").Value = 0
                    Grid_Row_Product_Only(RN, "", CStr(BDT.Rows(0)("Product")))
                End If
                PGrid.Rows(RN).Cells("BatchNO").Value = BDT.Rows(0)("BatchNo")
                PGrid.Rows(RN).Cells("BatchNO").Tag = BatchID
                ' The batch rates replace what the product loaded, rounded to 4 decimals, e.g.
                ' 12.345678 becomes 12.3457.
                PGrid.Rows(RN).Cells("PurchaseRate").Value = Math.Round(CDec(BDT.Rows(0)("Purchaserate")), 4)
                PGrid.Rows(RN).Cells("SalesRate").Value = Math.Round(CDec(BDT.Rows(0)("SalesRate")), 4)
                PGrid.Rows(RN).Cells("MRPRate").Value = Math.Round(CDec(BDT.Rows(0)("Mrp")), 4)
                ' A batch without a code keeps the code already on the row.
                If BDT.Rows(0)("Code").ToString <> "" Then PGrid.Rows(RN).Cells("Code").Value = BDT.Rows(0)("Code")
                Try
                    PGrid.Rows(RN).Cells("BDescription").Value = BDT.Rows(0)("BDescription")
                    If Not IsDBNull(BDT.Rows(0)("ExpiryDate")) Then PGrid.Rows(RN).Cells("BExpiryDate").Value = Format(BDT.Rows(0)("ExpiryDate"), "dd/MM/yyyy")
                Catch ex As Exception
                End Try
                ' An explicit Qty wins; otherwise a quantity zeroed by a product change is
                ' restored from OldQty, and a row still at 0 gets 1. A batch already on the grid
                ' with 5 keeps 5.
                If Qty <> 0 Then
                    PGrid.Rows(RN).Cells("Quantity").Value = Qty
                ElseIf OldQty <> 0 And Val(PGrid.Rows(RN).Cells("Quantity").Value) = 0 Then
                    PGrid.Rows(RN).Cells("Quantity").Value = OldQty
                ElseIf Val(PGrid.Rows(RN).Cells("Quantity").Value) = 0 Then
                    PGrid.Rows(RN).Cells("Quantity").Value = 1
                End If
                ' The UnitQty tag is the unit conversion factor, 1 when unset, so a quantity of 3
                ' with a factor of 12 gives a UnitQty of 36.
                If Val(PGrid.Rows(RN).Cells("UnitQty").Tag) = 0 Then PGrid.Rows(RN).Cells("UnitQty").Tag = 1
                PGrid.Rows(RN).Cells("UnitQty").Value = Val(PGrid.Rows(RN).Cells("Quantity").Value) * Val(PGrid.Rows(RN).Cells("UnitQty").Tag)
                ' Each row is summed as it is filled, and the bill totals are computed once after
                ' the loop.
                RowSummations(RN, "")
                ' From CellEndEdit (a code typed into the grid) the grid cannot move its current cell.
                Try : PGrid.CurrentCell = PGrid.Rows(RN).Cells("Quantity") : Catch ex As InvalidOperationException : End Try
            Next
            ' Summations runs once after all batches, covering every row changed above.
            Summations("")
        Catch ex As Exception
            ' An error stops the remaining batches and is logged with this method's name instead
            ' of being shown to the user.
            General_Class.Error_Update("Grid_Row_BatchAdd_Only: " & ex.Message)
        End Try
    End Sub

End Class
