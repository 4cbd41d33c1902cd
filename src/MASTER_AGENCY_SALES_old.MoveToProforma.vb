' Copies a saved sales voucher, or a sales return, into the proforma tables under another company
' that the user picks. A single click handler branches on TABLE. "SALESRETURN" copies
' SalesRETURN_Header and SalesRETURN_Body rows into the SALESPERFORMARETURN tables, and any other
' value copies Sales_Header and SALES_body rows into the Salesperforma tables. Each branch asks
' for a target company, builds a voucher prefix, and gets a new number from InvoiceID while the
' main form's company tag briefly points at the target. It then runs two INSERT ... SELECT
' statements keyed on TInvoice.Text, deleting the new rows if the body copy reports failure.
Imports System.Data.OleDb
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting

Partial Public Class MASTER_AGENCY_SALES_old
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The two branches follow the same steps. They differ only in the source and target tables,
    ''' the prefix subform keys, the fallback prefixes, and the three Chit columns that only the
    ''' sales header copy carries. A change to one branch usually needs the matching change in the
    ''' other.
    ''' </summary>
    Private Sub BTNMovetoPerforma_Click(sender As Object, e As EventArgs)
        ' TABLE picks the source. Only the exact text "SALESRETURN" takes the return path, and
        ' every other value, including an empty one, copies from the sales tables.
        If TABLE = "SALESRETURN" Then
            Try
                Dim Changevno = My.Settings.ChangeVNo
                ' The search dialog is set up to list companies, and its result comes back through
                ' SEARCHTXT.Tag.
                Dim SearchEmployee As New frmSearchdialog
                SearchEmployee.TABLENAME = "Company"
                SearchEmployee.Tag = "Company"

                ' The dialog receives the filter through AccessibleDescription, and it leaves out
                ' the company that is open now. For example, a company tag of 3 gives "  ID<>3",
                ' so the source company cannot be picked as the target.
                SearchEmployee.AccessibleDescription = "  ID<>" & Val(MAINFORM.CompanyName.Tag)
                Dim CompanyId As Integer = 0
                ' Cancelling the dialog ends the click before anything is written. A missing or
                ' non-numeric tag gives Val a company id of 0.
                If SearchEmployee.ShowDialog = Windows.Forms.DialogResult.OK Then
                    CompanyId = Val(SearchEmployee.SEARCHTXT.Tag)
                Else : Exit Sub
                End If
                Dim Prefix As String = ""
                ' The prefix starts as the target company's own prefix followed by the default
                ' prefix for return proformas. For example, "A" and "CN" give "ACN".
                Dim CmpPrefix As String = SingleString("select Prefix from Master_Company Where ID='" & Val(CompanyId) & "'")
                Dim VouPrefix As String = SingleString("Select Defaultprefix from Settings_VoucherPrefix Where subform='SALESPERFORMARETURN_5'")
                Prefix = CmpPrefix & VouPrefix
                ' When the voucher's account does not have Accounttype 1, the company part is
                ' dropped. The prefix is then just the default prefix for return proformas, or
                ' "CN" when that is empty. The account id has its quotes doubled because it is
                ' pasted into the SQL text.
                If SingleInteger("Select Accounttype from Master_Account where Id='" & Replace(CStr(TAccount.Tag), "'", "''") & "'", False) <> 1 Then
                    Prefix = SingleString("Select Defaultprefix from Settings_VoucherPrefix Where subform='SALESPERFORMARETURN_5'")
                    If Prefix = "" Then Prefix = "CN"
                End If
                Dim ref As String = ""
                ' CInt throws when the current company tag is not numeric. That happens before the
                ' tag is changed, so the outer Catch only shows the message.
                Dim OLD As Integer = CInt(MAINFORM.CompanyName.Tag)
                ' Point the main form at the target company only while InvoiceID runs, so the new
                ' number comes from that company's sequence. The old value is put back right
                ' after, and when InvoiceID throws it is put back before the exception is passed on.
                MAINFORM.CompanyName.Tag = CompanyId
                Try
                    ' InvoiceID takes the subform key, the target header table, the user id, the
                    ' account, the voucher date as dd/MM/yy and the prefix, and returns the new
                    ' VNo. Everything below writes under that VNo.
                    ref = InvoiceID("SALESPERFORMARETURN_5", "SALESPERFORMARETURN_Header", Val(MAINFORM.Username.Tag), "", Val(TAccount.Tag), Format(DateValue, "dd/MM/yy"), Prefix)
                Catch ex As Exception
                    MAINFORM.CompanyName.Tag = OLD
                    ' Throw sends the error to the outer Catch, which shows it, so no rows are
                    ' written when numbering fails.
                    Throw
                End Try
                MAINFORM.CompanyName.Tag = OLD
                ' The header row is copied column by column from the return whose VNo is
                ' TInvoice.Text. Only VNo and Company are replaced, with the new number and the
                ' target company. The columns map by position, so both lists must stay in the same
                ' order and have the same length.
                If Cmd_Execute("Insert into SALESPERFORMARETURN_Header ([VNo],[Account],[Contra],[Salesman],[Doctor],[Patient],[Pricelist],[TowardsVNo],[Date],[BillTime] ,[Quantity]   ,[FreeProductQty] ,[TotalItems] ,[Gross]  ,[Tax]  ,[DiscountID] ,[Discount] ,[Discount1] ,[NetAmount] ,[RoundedPaise] ,[Netcharges] ,[InvoiceValue] ,[CashRefund],[DueDays]  ,[CompBy]   ,[CheckedBy]  ,[OrderTaken]   ,[Message]    ,[RefVNo] ,[RefDate] ,[Systemname],[UserName] ,[Pointscustomer] ,[Referrer] ,[Company]  ,[CashReceipt]   ,[Cashaccount]  ,[BankReceipt]  ,[Bankaccount]  ,[Status]    ,[Remarks1] ,[Remarks2]  ,[Remarks3] ,[Remarks4] ,[Remarks5] ,[Remarks6] ,[PointDiscount]   ,[Branch]  ,[Division]    ,[Location],[Project]   ,[Billingtime],[POINTSVALUE]	      ,[POINTS]	      ,[DeliveryBoy]	      ,[CardDescription]	      ,[CoupenQty]	      ,[CoupenValue]	           ,[IGST]	      ,[Voucher]	      ,[VoucherAccount]	    	      ,[Term]	      ,[TAXTYPE]	      ,[SName]	      ,[SAddress1]	      ,[SAddress2]	      ,[SCity]	      ,[SPhone]	  ,[SPIN]    ,[SVerify]	      ,[SDeliverydetails]	      ,[SDeliveryCharges]	      ,[SVehicle]	      ,[SCharges]	      ,[Shipping]	      ,[DiscMessage]	      ,[SOtherreferrence]	      ,[IRNCode]	      ,[AckNo]	      ,[Ewaybillno]	   ,Transin,Transporter ,Distance ,TransMode,VehType ,TransDocNo ,TransDocDate ,EWayBDate,SignedInvoice ,SignedQR ,AckDate   ,[Card]	      ,[UPI]	      ,[UPIService]	      ,[Cheque]	      ,[Chequedate]	      ,[Message1]	      ,[Message2]	      ,[Message3]	      ,Cessamount,TCS,TCSAmount)SELECT '" & ref & "' AS [VNo],[Account],[Contra],[Salesman],[Doctor],[Patient],[Pricelist],[TowardsVNo],[Date],[BillTime] ,[Quantity]   ,[FreeProductQty] ,[TotalItems] ,[Gross]  ,[Tax]  ,[DiscountID] ,[Discount] ,[Discount1] ,[NetAmount] ,[RoundedPaise] ,[Netcharges] ,[InvoiceValue] ,[CashRefund],[DueDays]  ,[CompBy]   ,[CheckedBy]  ,[OrderTaken]   ,[Message]    ,[RefVNo] ,[RefDate] ,[Systemname],[UserName] ,[Pointscustomer] ,[Referrer] ," & CompanyId & " AS [Company]  ,[CashReceipt]   ,[Cashaccount]  ,[BankReceipt]  ,[Bankaccount]  ,[Status]    ,[Remarks1] ,[Remarks2]  ,[Remarks3] ,[Remarks4] ,[Remarks5] ,[Remarks6] ,[PointDiscount]   ,[Branch]  ,[Division]    ,[Location],[Project]   ,[Billingtime],[POINTSVALUE]	      ,[POINTS]	      ,[DeliveryBoy]	      ,[CardDescription]	      ,[CoupenQty]	      ,[CoupenValue]	         ,[IGST]	      ,[Voucher]	      ,[VoucherAccount]	           ,[Term]	      ,[TAXTYPE]	      ,[SName]	      ,[SAddress1]	      ,[SAddress2]	      ,[SCity]	      ,[SPhone]	 ,[SPIN]     ,[SVerify]	      ,[SDeliverydetails]	      ,[SDeliveryCharges]	      ,[SVehicle]	      ,[SCharges]	      ,[Shipping]	      ,[DiscMessage]	      ,[SOtherreferrence]	      ,[IRNCode]	      ,[AckNo]	      ,[Ewaybillno]	   ,Transin,Transporter ,Distance ,TransMode,VehType ,TransDocNo ,TransDocDate ,EWayBDate,SignedInvoice ,SignedQR ,AckDate    ,[Card]	      ,[UPI]	      ,[UPIService]	      ,[Cheque]	      ,[Chequedate]	      ,[Message1]	      ,[Message2]	      ,[Message3]	      ,Cessamount,TCS,TCSAmount FROM [SalesRETURN_Header] where VNo='" & Replace(TInvoice.Text, "'", "''") & "'") Then
                    ' The body copy runs only after the header copy reports success. It copies
                    ' every return line of that VNo and replaces VNo and Company the same way. Its
                    ' column lists must also stay aligned by position.
                    If Cmd_Execute("INSERT INTO SALESPERFORMARETURN_BODY ([VNo]	      ,[Product]	      ,[Package]	      ,[BatchNo]	      ,[Pricelist]	      ,[Unit]	      ,[UnitQty]	      ,[PurchaseRate]	      ,[SalesRate]	      ,[MRPRate]	      ,[Gross]	      ,[Tax]	      ,[TaxAmount]	      ,[DiscountRate]	      ,[DiscountAmount]	      ,[Variance]	      ,[OrderNo]	      ,[MaterialNo]	      ,[DeliveryNo]	      ,[Quantity]	      ,[FreeProduct]	      ,[FreeProductQty]	      ,[NetAmount]	      ,[Salesman]	      ,[Branch]	      ,[Division]	      ,[Location]	      ,[Project]	      ,[Company]	      ,[Systemname]	      ,[Username]	      ,[Remarks1]	      ,[Remarks2]	      ,[Remarks3]	      ,[Remarks4]	      ,[Remarks5]	      ,[Remarks6]	      ,[ExDuty]	      ,[ExDutyAmount]	      ,[WeightScale]	      ,[Weight]	      ,[Inclrate]	      ,[Deductionrate1]	      ,[Deductionamount1]	      ,[Deductionrate2]	      ,[Deductionamount2]	      ,[Othercostrate1]	      ,[Othercostamount1]	      ,[Othercostrate2]	      ,[Othercostamount2]	      ,[SPInclrate]	      ,[SalesMargin]	          ,[BPTax]	      ,[Taxable]	      ,[TaxRate]	      ,[Profit]	      ,[SP_Rate]	      ,[NSP_Rate]	      ,[Cess]	      ,[Cessamount]	      ,[Inc_GrossRate]	      ,[Inc_GrossDiscount]	      ,[Inc_Rate]	      ,[TotalWS]) SELECT '" & ref & "' AS  [VNo]	      ,[Product]	      ,[Package]	      ,[BatchNo]	      ,[Pricelist]	      ,[Unit]	      ,[UnitQty]	      ,[PurchaseRate]	      ,[SalesRate]	      ,[MRPRate]	      ,[Gross]	      ,[Tax]	      ,[TaxAmount]	      ,[DiscountRate]	      ,[DiscountAmount]	      ,[Variance]	      ,[OrderNo]	      ,[MaterialNo]	      ,[DeliveryNo]	      ,[Quantity]	      ,[FreeProduct]	      ,[FreeProductQty]	      ,[NetAmount]	      ,[Salesman]	      ,[Branch]	      ,[Division]	      ,[Location]	      ,[Project]	      ,'" & CompanyId & "' AS [Company]	      ,[Systemname]	      ,[Username]	      ,[Remarks1]	      ,[Remarks2]	      ,[Remarks3]	      ,[Remarks4]	      ,[Remarks5]	      ,[Remarks6]	      ,[ExDuty]	      ,[ExDutyAmount]	      ,[WeightScale]	      ,[Weight]	      ,[Inclrate]	      ,[Deductionrate1]	      ,[Deductionamount1]	      ,[Deductionrate2]	      ,[Deductionamount2]	      ,[Othercostrate1]	      ,[Othercostamount1]	      ,[Othercostrate2]	      ,[Othercostamount2]	      ,[SPInclrate]	      ,[SalesMargin]	         ,[BPTax]	      ,[Taxable]	      ,[TaxRate]	      ,[Profit]	      ,[SP_Rate]	      ,[NSP_Rate]	      ,[Cess]	      ,[Cessamount]	      ,[Inc_GrossRate]	      ,[Inc_GrossDiscount]	      ,[Inc_Rate]	      ,[TotalWS] FROM SALESRETURN_body WHERE VNo='" & Replace(TInvoice.Text, "'", "''") & "'") Then
                        ' Both copies succeeded. The new number is shown to the user, and Clear
                        ' resets the form for the next voucher.
                        Cus_Msg_Box("Transferred", ref & " Copied", False, "", "OK")
                        Clear()
                    Else
                        ' The two inserts run in no transaction, so a failed body copy is undone
                        ' by hand. Rows under the new VNo are deleted, body lines first and then
                        ' the header. This keeps a header without lines from remaining.
                        Cmd_Execute("Delete from SalesperformaRETURN_Body where vno='" & ref & "'")
                        Cmd_Execute("Delete from SalesperformaRETURN_Header where vno='" & ref & "'")
                    End If
                End If
            Catch ex As Exception
                ' Any error in this branch ends here as a message box, including one rethrown from
                ' InvoiceID and the CInt failure.
                MsgBox(ex.Message)
            End Try
        Else
            ' The sales branch follows the same steps as the return branch, but copies into the
            ' Salesperforma tables.
            Try
                Dim Changevno = My.Settings.ChangeVNo
                Dim SearchEmployee As New frmSearchdialog
                SearchEmployee.TABLENAME = "Company"
                SearchEmployee.Tag = "Company"

                ' The filter again leaves the current company out of the target list.
                SearchEmployee.AccessibleDescription = "  ID<>" & Val(MAINFORM.CompanyName.Tag)
                Dim CompanyId As Integer = 0
                ' Cancel exits before any query runs. Otherwise the selected company id is read
                ' through Val.
                If SearchEmployee.ShowDialog = Windows.Forms.DialogResult.OK Then
                    CompanyId = Val(SearchEmployee.SEARCHTXT.Tag)
                Else : Exit Sub
                End If
                Dim Prefix As String = ""
                ' The prefix is the target company's prefix followed by the default prefix of the
                ' SALESPERFORMA_3 subform.
                Dim CmpPrefix As String = SingleString("select Prefix from Master_Company Where ID='" & Val(CompanyId) & "'")
                Dim VouPrefix As String = SingleString("Select Defaultprefix from Settings_VoucherPrefix Where subform='SALESPERFORMA_3'")
                Prefix = CmpPrefix & VouPrefix
                ' For accounts whose Accounttype is not 1, the prefix comes from the SALESCREDIT
                ' subform instead of SALESPERFORMA_3, falling back to "INV" when that is empty.
                ' The type-1 combined prefix has no such fallback.
                If SingleInteger("Select Accounttype from Master_Account where Id='" & Replace(CStr(TAccount.Tag), "'", "''") & "'", False) <> 1 Then
                    Prefix = SingleString("Select Defaultprefix from Settings_VoucherPrefix Where subform='SALESCREDIT'")
                    If Prefix = "" Then Prefix = "INV"
                End If
                Dim ref As String = ""
                ' The current company tag is saved so it can be put back after numbering.
                Dim OLD As Integer = CInt(MAINFORM.CompanyName.Tag)
                ' The main form points at the target company only while InvoiceID runs, so the
                ' number comes from that company's sequence.
                MAINFORM.CompanyName.Tag = CompanyId
                Try
                    ref = InvoiceID("SALESPERFORMA_3", "SALESPERFORMA_Header", Val(MAINFORM.Username.Tag), "", Val(TAccount.Tag), Format(DateValue, "dd/MM/yy"), Prefix)
                Catch ex As Exception
                    ' The saved company is put back before the error is passed on.
                    MAINFORM.CompanyName.Tag = OLD
                    Throw
                End Try
                ' The tag is put back on the success path too, before any rows are written.
                MAINFORM.CompanyName.Tag = OLD
                ' The sales header copy also carries ChitmemberID, ChitCash and ChitGold, which
                ' the return header copy leaves out. VNo and Company are replaced, and the rest of
                ' the row comes from the Sales_Header row whose VNo is TInvoice.Text.
                If Cmd_Execute("Insert into Salesperforma_Header ([VNo],[Account],[Contra],[Salesman],[Doctor],[Patient],[Pricelist],[TowardsVNo],[Date],[BillTime] ,[Quantity]   ,[FreeProductQty] ,[TotalItems] ,[Gross]  ,[Tax]  ,[DiscountID] ,[Discount] ,[Discount1] ,[NetAmount] ,[RoundedPaise] ,[Netcharges] ,[InvoiceValue] ,[CashRefund],[DueDays]  ,[CompBy]   ,[CheckedBy]  ,[OrderTaken]   ,[Message]    ,[RefVNo] ,[RefDate] ,[Systemname],[UserName] ,[Pointscustomer] ,[Referrer] ,[Company]  ,[CashReceipt]   ,[Cashaccount]  ,[BankReceipt]  ,[Bankaccount]  ,[Status]    ,[Remarks1] ,[Remarks2]  ,[Remarks3] ,[Remarks4] ,[Remarks5] ,[Remarks6] ,[PointDiscount]   ,[Branch]  ,[Division]    ,[Location],[Project]   ,[Billingtime],[POINTSVALUE]	      ,[POINTS]	      ,[DeliveryBoy]	      ,[CardDescription]	      ,[CoupenQty]	      ,[CoupenValue]	           ,[IGST]	      ,[Voucher]	      ,[VoucherAccount]	      ,[ChitmemberID]	      ,[ChitCash]	      ,[ChitGold]	      ,[Term]	      ,[TAXTYPE]	      ,[SName]	      ,[SAddress1]	      ,[SAddress2]	      ,[SCity]	      ,[SPhone]	  ,[SPIN]    ,[SVerify]	      ,[SDeliverydetails]	      ,[SDeliveryCharges]	      ,[SVehicle]	      ,[SCharges]	      ,[Shipping]	      ,[DiscMessage]	      ,[SOtherreferrence]	      ,[IRNCode]	      ,[AckNo]	      ,[Ewaybillno]	   ,Transin,Transporter ,Distance ,TransMode,VehType ,TransDocNo ,TransDocDate ,EWayBDate,SignedInvoice ,SignedQR ,AckDate   ,[Card]	      ,[UPI]	      ,[UPIService]	      ,[Cheque]	      ,[Chequedate]	      ,[Message1]	      ,[Message2]	      ,[Message3]	      ,Cessamount,TCS,TCSAmount)SELECT '" & ref & "' AS [VNo],[Account],[Contra],[Salesman],[Doctor],[Patient],[Pricelist],[TowardsVNo],[Date],[BillTime] ,[Quantity]   ,[FreeProductQty] ,[TotalItems] ,[Gross]  ,[Tax]  ,[DiscountID] ,[Discount] ,[Discount1] ,[NetAmount] ,[RoundedPaise] ,[Netcharges] ,[InvoiceValue] ,[CashRefund],[DueDays]  ,[CompBy]   ,[CheckedBy]  ,[OrderTaken]   ,[Message]    ,[RefVNo] ,[RefDate] ,[Systemname],[UserName] ,[Pointscustomer] ,[Referrer] ," & CompanyId & " AS [Company]  ,[CashReceipt]   ,[Cashaccount]  ,[BankReceipt]  ,[Bankaccount]  ,[Status]    ,[Remarks1] ,[Remarks2]  ,[Remarks3] ,[Remarks4] ,[Remarks5] ,[Remarks6] ,[PointDiscount]   ,[Branch]  ,[Division]    ,[Location],[Project]   ,[Billingtime],[POINTSVALUE]	      ,[POINTS]	      ,[DeliveryBoy]	      ,[CardDescription]	      ,[CoupenQty]	      ,[CoupenValue]	         ,[IGST]	      ,[Voucher]	      ,[VoucherAccount]	      ,[ChitmemberID]	      ,[ChitCash]	      ,[ChitGold]	      ,[Term]	      ,[TAXTYPE]	      ,[SName]	      ,[SAddress1]	      ,[SAddress2]	      ,[SCity]	      ,[SPhone]	 ,[SPIN]     ,[SVerify]	      ,[SDeliverydetails]	      ,[SDeliveryCharges]	      ,[SVehicle]	      ,[SCharges]	      ,[Shipping]	      ,[DiscMessage]	      ,[SOtherreferrence]	      ,[IRNCode]	      ,[AckNo]	      ,[Ewaybillno]	   ,Transin,Transporter ,Distance ,TransMode,VehType ,TransDocNo ,TransDocDate ,EWayBDate,SignedInvoice ,SignedQR ,AckDate    ,[Card]	      ,[UPI]	      ,[UPIService]	      ,[Cheque]	      ,[Chequedate]	      ,[Message1]	      ,[Message2]	      ,[Message3]	      ,Cessamount,TCS,TCSAmount FROM [Sales_Header] where VNo='" & Replace(TInvoice.Text, "'", "''") & "'") Then
                    ' The lines are copied from SALES_body under the new VNo and target company.
                    ' The column order must match between the INSERT list and the SELECT list.
                    If Cmd_Execute("INSERT INTO SALESPERFORMA_BODY ([VNo]	      ,[Product]	      ,[Package]	      ,[BatchNo]	      ,[Pricelist]	      ,[Unit]	      ,[UnitQty]	      ,[PurchaseRate]	      ,[SalesRate]	      ,[MRPRate]	      ,[Gross]	      ,[Tax]	      ,[TaxAmount]	      ,[DiscountRate]	      ,[DiscountAmount]	      ,[Variance]	      ,[OrderNo]	      ,[MaterialNo]	      ,[DeliveryNo]	      ,[Quantity]	      ,[FreeProduct]	      ,[FreeProductQty]	      ,[NetAmount]	      ,[Salesman]	      ,[Branch]	      ,[Division]	      ,[Location]	      ,[Project]	      ,[Company]	      ,[Systemname]	      ,[Username]	      ,[Remarks1]	      ,[Remarks2]	      ,[Remarks3]	      ,[Remarks4]	      ,[Remarks5]	      ,[Remarks6]	      ,[ExDuty]	      ,[ExDutyAmount]	      ,[WeightScale]	      ,[Weight]	      ,[Inclrate]	      ,[Deductionrate1]	      ,[Deductionamount1]	      ,[Deductionrate2]	      ,[Deductionamount2]	      ,[Othercostrate1]	      ,[Othercostamount1]	      ,[Othercostrate2]	      ,[Othercostamount2]	      ,[SPInclrate]	      ,[SalesMargin]	          ,[BPTax]	      ,[Taxable]	      ,[TaxRate]	      ,[Profit]	      ,[SP_Rate]	      ,[NSP_Rate]	      ,[Cess]	      ,[Cessamount]	      ,[Inc_GrossRate]	      ,[Inc_GrossDiscount]	      ,[Inc_Rate]	      ,[TotalWS]) SELECT '" & ref & "' AS  [VNo]	      ,[Product]	      ,[Package]	      ,[BatchNo]	      ,[Pricelist]	      ,[Unit]	      ,[UnitQty]	      ,[PurchaseRate]	      ,[SalesRate]	      ,[MRPRate]	      ,[Gross]	      ,[Tax]	      ,[TaxAmount]	      ,[DiscountRate]	      ,[DiscountAmount]	      ,[Variance]	      ,[OrderNo]	      ,[MaterialNo]	      ,[DeliveryNo]	      ,[Quantity]	      ,[FreeProduct]	      ,[FreeProductQty]	      ,[NetAmount]	      ,[Salesman]	      ,[Branch]	      ,[Division]	      ,[Location]	      ,[Project]	      ,'" & CompanyId & "' AS [Company]	      ,[Systemname]	      ,[Username]	      ,[Remarks1]	      ,[Remarks2]	      ,[Remarks3]	      ,[Remarks4]	      ,[Remarks5]	      ,[Remarks6]	      ,[ExDuty]	      ,[ExDutyAmount]	      ,[WeightScale]	      ,[Weight]	      ,[Inclrate]	      ,[Deductionrate1]	      ,[Deductionamount1]	      ,[Deductionrate2]	      ,[Deductionamount2]	      ,[Othercostrate1]	      ,[Othercostamount1]	      ,[Othercostrate2]	      ,[Othercostamount2]	      ,[SPInclrate]	      ,[SalesMargin]	         ,[BPTax]	      ,[Taxable]	      ,[TaxRate]	      ,[Profit]	      ,[SP_Rate]	      ,[NSP_Rate]	      ,[Cess]	      ,[Cessamount]	      ,[Inc_GrossRate]	      ,[Inc_GrossDiscount]	      ,[Inc_Rate]	      ,[TotalWS] FROM SALES_body WHERE VNo='" & Replace(TInvoice.Text, "'", "''") & "'") Then
                        ' The user sees the new number, and Clear resets the form only when both
                        ' inserts reported success.
                        Cus_Msg_Box("Transferred", ref & " Copied", False, "", "OK")
                        Clear()
                    Else
                        ' When the body copy fails, the lines and then the header written under
                        ' the new number are removed, so no partial proforma remains.
                        Cmd_Execute("Delete from Salesperforma_Body where vno='" & ref & "'")
                        Cmd_Execute("Delete from Salesperforma_Header where vno='" & ref & "'")
                    End If
                End If
            Catch ex As Exception
                ' Errors from the lookups, numbering or inserts in this branch are shown as a
                ' message and end the click.
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

End Class
