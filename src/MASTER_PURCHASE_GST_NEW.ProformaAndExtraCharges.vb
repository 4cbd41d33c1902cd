' Copies the open purchase or purchase-return voucher into a proforma table under another company,
' spreads a user-entered extra charge across the grid rows in proportion to their net amounts, and
' opens barcode printing for the grid. The copy picks a target company through a search dialog and
' builds a new voucher number while that company is briefly set as the current one. It then
' inserts the header and body with INSERT…SELECT statements, and deletes both when the body insert
' fails. The extra-charge handlers write each row's share, then call RowSummations for each row
' and Summations to refresh the totals. EscapeQuotes doubles single quotes in text values placed
' inside quoted SQL literals.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors.Repository
Imports DevExpress

Partial Public Class MASTER_PURCHASE_GST_NEW
    Inherits System.Windows.Forms.Form

#Region "Performa Invoice"
    ''' <summary>
    ''' When TABLE is "PURCHASE", the source is Purchase_Header/Purchase_body and the key is
    ''' PURCHASEPERFORMA_8. Otherwise the source is the purchase-return tables and the key is
    ''' purchaseperformareturn_10. Exceptions in either branch are swallowed, so a failed copy shows
    ''' no message.
    ''' </summary>
    Private Sub BTNMovetoPerforma_Click(sender As Object, e As EventArgs) Handles BTNCopytoperforma.Click
        If TABLE = "PURCHASE" Then
            Try
                Dim title As String = My.Settings.ChangeVNo
                Dim AD1 As New frmSearchdialog
                AD1.TABLENAME = "Company"
                AD1.Tag = "Company"
                ' Builds the condition text "  ID<>n" from the current company ID. For example, a
                ' current company tag of 3 gives "  ID<>3", which leaves the current company out
                ' of the choice.
                AD1.AccessibleDescription = "  ID<>" & Val(MAINFORM.CompanyName.Tag)
                Dim TargetCompany As Integer = 0
                If AD1.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' Val turns an empty or non-numeric tag into 0, which the next check treats
                    ' the same as a cancelled dialog.
                    TargetCompany = Val(AD1.SEARCHTXT.Tag)
                Else
                    Exit Sub
                End If
                If TargetCompany = 0 Then Exit Sub
                Dim RECEIPT1 As String = ""
                Dim prefix As String = SingleString("select Prefix from Master_Company Where ID='" & Val(TargetCompany) & "'")
                Dim defaultprefix As String = SingleString("Select Defaultprefix from Settings_VoucherPrefix Where subform='PURCHASEPERFORMA_8'")
                ' The voucher prefix is the target company's Prefix followed by the default prefix
                ' stored for this subform key.
                RECEIPT1 = prefix & defaultprefix
                ' Saves the current company so it can be restored after the voucher number is
                ' generated for the target company.
                Dim CPY As Integer = Val(MAINFORM.CompanyName.Tag)
                Dim VNO As String
                VNO = ""
                Try
                    ' The company tag is switched only around InvoiceID. It is restored in both
                    ' the success and the Catch path, and once more afterwards, so the form always
                    ' ends on the original company.
                    MAINFORM.CompanyName.Tag = TargetCompany
                    VNO = InvoiceID("PURCHASEPERFORMA_8", "PURCHASEPERFORMA_HEADER", Val(MAINFORM.Username.Tag), "", Val(TAccount.Tag), Format(DateValue, "dd/MM/yy"), RECEIPT1)
                    MAINFORM.CompanyName.Tag = CPY
                Catch ex As Exception
                    MAINFORM.CompanyName.Tag = CPY
                End Try
                MAINFORM.CompanyName.Tag = CPY
                Dim Strsql As String
                ' Copies the header row matching TInvoice.Text column for column. Only VNo and
                ' Company are replaced, by the new voucher number and the target company ID.
                Strsql = "Insert into Purchaseperforma_Header (VNo, Account,Contra,Pricelist,Date,BillTime,Quantity,FreeProductQty,TotalItems,Tax,Discount,NetAmount,Systemname,Username,Status,CashAccount,CashReceipt,RoundedPaise,InvoiceValue,TowardsVNo,DiscountID,Gross,Netcharges,Company,ESTIMATEVALUE,RefVNo,Salesman,Message,Remarks6,RefDate,Remarks5,TaxType,Discount1,Remarks4,TCS)SELECT '" & EscapeQuotes(VNO) & "' AS VNo, Account,Contra,Pricelist,Date,BillTime,Quantity,FreeProductQty,TotalItems,Tax,Discount,NetAmount,Systemname,Username,Status,CashAccount,CashReceipt,RoundedPaise,InvoiceValue,TowardsVNo,DiscountID,Gross,Netcharges, " & TargetCompany & "  Company,ESTIMATEVALUE,RefVNo,Salesman,Message,Remarks6,RefDate,Remarks5,TaxType,Discount1,Remarks4,TCS FROM [Purchase_Header] where VNo='" & EscapeQuotes(TInvoice.Text) & "'"
                ' The body is copied only after the header insert reports success.
                If Cmd_Execute(Strsql) = True Then
                    Strsql = "INSERT INTO PURCHASEPERFORMA_BODY (VNo,Product,Package,BatchNo,SalesRate,MRPRate,Purchaserate,UnitPurchaserate,Gross,Quantity,Pricelist,UnitQty,Unit,FreeProduct,FreeProductQty,DiscountRate,DiscountAmount,Tax,TaxAmount,NetAmount, Variance,Weightscale,Weight,Inclrate,Company,Username,Systemname,Remarks2,othercostrate1,othercostrate2,othercostamount1,othercostamount2,deductionrate1,deductionamount1,Remarks3,Location,Taxable,Cess,CessAmount) SELECT '" & EscapeQuotes(VNO) & "' AS  VNo,Product,Package,BatchNo,SalesRate,MRPRate,Purchaserate,UnitPurchaserate,Gross,Quantity,Pricelist,UnitQty,Unit,FreeProduct,FreeProductQty,DiscountRate,DiscountAmount,Tax,TaxAmount,NetAmount, Variance,Weightscale,Weight,Inclrate," & TargetCompany & "  Company,Username,Systemname,Remarks2,othercostrate1,othercostrate2,othercostamount1,othercostamount2,deductionrate1,deductionamount1,Remarks3,Location,Taxable,Cess,CessAmount From Purchase_body WHERE VNo='" & EscapeQuotes(TInvoice.Text) & "'"
                    If Cmd_Execute(Strsql) = True Then
                        Cus_Msg_Box("Transferred", VNO & " Copied", False, "", "OK")
                        ' After both inserts succeed, the user is told the new number and the form
                        ' is cleared.
                        Clear()
                    Else
                        ' A failed body insert removes any body rows and then the header under the
                        ' new number, so no header is left without its lines.
                        Cmd_Execute("Delete from PURCHASEPERFORMA_BODY Where vno='" & EscapeQuotes(VNO) & "'")
                        Cmd_Execute("Delete from Purchaseperforma_Header where vno='" & EscapeQuotes(VNO) & "'")
                    End If
                End If
            Catch ex As Exception
            End Try
        Else
            ' Same sequence as the purchase branch, but it generates the number from
            ' purchaseperformareturn_10 and copies from the purchase-return header and body
            ' tables.
            Try
                Dim title As String = My.Settings.ChangeVNo
                Dim AD1 As New frmSearchdialog
                AD1.TABLENAME = "Company"
                AD1.Tag = "Company"
                AD1.AccessibleDescription = "  ID<>" & Val(MAINFORM.CompanyName.Tag)
                Dim TargetCompany As Integer = 0
                If AD1.ShowDialog = Windows.Forms.DialogResult.OK Then
                    TargetCompany = Val(AD1.SEARCHTXT.Tag)
                Else
                    Exit Sub
                End If
                If TargetCompany = 0 Then Exit Sub
                Dim RECEIPT1 As String = ""
                Dim prefix As String = SingleString("select Prefix from Master_Company Where ID='" & Val(TargetCompany) & "'")
                Dim defaultprefix As String = SingleString("Select Defaultprefix from Settings_VoucherPrefix Where subform='purchaseperformareturn_10'")
                RECEIPT1 = prefix & defaultprefix
                Dim CPY As Integer = Val(MAINFORM.CompanyName.Tag)
                Dim VNO As String
                VNO = ""
                Try
                    MAINFORM.CompanyName.Tag = TargetCompany
                    VNO = InvoiceID("purchaseperformareturn_10", "purchaseperformareturn_HEADER", Val(MAINFORM.Username.Tag), "", Val(TAccount.Tag), Format(DateValue, "dd/MM/yy"), RECEIPT1)
                    MAINFORM.CompanyName.Tag = CPY
                Catch ex As Exception
                    MAINFORM.CompanyName.Tag = CPY
                End Try
                MAINFORM.CompanyName.Tag = CPY
                Dim Strsql As String
                Strsql = "Insert into purchaseperformareturn_Header (VNo, Account,Contra,Pricelist,Date,BillTime,Quantity,FreeProductQty,TotalItems,Tax,Discount,NetAmount,Systemname,Username,Status,CashAccount,CashReceipt,RoundedPaise,InvoiceValue,TowardsVNo,DiscountID,Gross,Netcharges,Company,ESTIMATEVALUE,RefVNo,Salesman,Message,Remarks6,RefDate,Remarks5,TaxType,Discount1,Remarks4,TCS)SELECT '" & EscapeQuotes(VNO) & "' AS VNo, Account,Contra,Pricelist,Date,BillTime,Quantity,FreeProductQty,TotalItems,Tax,Discount,NetAmount,Systemname,Username,Status,CashAccount,CashReceipt,RoundedPaise,InvoiceValue,TowardsVNo,DiscountID,Gross,Netcharges, " & TargetCompany & "  Company,ESTIMATEVALUE,RefVNo,Salesman,Message,Remarks6,RefDate,Remarks5,TaxType,Discount1,Remarks4,TCS FROM [PurchaseReturn_Header] where VNo='" & EscapeQuotes(TInvoice.Text) & "'"
                If Cmd_Execute(Strsql) = True Then
                    Strsql = "INSERT INTO purchaseperformareturn_BODY (VNo,Product,Package,BatchNo,SalesRate,MRPRate,Purchaserate,UnitPurchaserate,Gross,Quantity,Pricelist,UnitQty,Unit,FreeProduct,FreeProductQty,DiscountRate,DiscountAmount,Tax,TaxAmount,NetAmount, Variance,Weightscale,Weight,Inclrate,Company,Username,Systemname,Remarks2,othercostrate1,othercostrate2,othercostamount1,othercostamount2,deductionrate1,deductionamount1,Remarks3,Location,Taxable,Cess,CessAmount) SELECT '" & EscapeQuotes(VNO) & "' AS  VNo,Product,Package,BatchNo,SalesRate,MRPRate,Purchaserate,UnitPurchaserate,Gross,Quantity,Pricelist,UnitQty,Unit,FreeProduct,FreeProductQty,DiscountRate,DiscountAmount,Tax,TaxAmount,NetAmount, Variance,Weightscale,Weight,Inclrate," & TargetCompany & "  Company,Username,Systemname,Remarks2,othercostrate1,othercostrate2,othercostamount1,othercostamount2,deductionrate1,deductionamount1,Remarks3,Location,Taxable,Cess,CessAmount From PurchaseRETURN_body WHERE VNo='" & EscapeQuotes(TInvoice.Text) & "'"
                    If Cmd_Execute(Strsql) = True Then
                        Cus_Msg_Box("Transferred", VNO & " Copied", False, "", "OK")
                        Clear()
                    Else
                        Cmd_Execute("Delete from purchaseperformareturn_BODY Where vno='" & EscapeQuotes(VNO) & "'")
                        Cmd_Execute("Delete from purchaseperformareturn_Header where vno='" & EscapeQuotes(VNO) & "'")
                    End If
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Returns an empty string for Nothing and doubles every single quote, so a'b becomes a''b and
    ''' stays one literal inside the SQL text.
    ''' </summary>
    Private Function EscapeQuotes(value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("'", "''")
    End Function
#End Region

#Region "Extra Charges"
    ''' <summary>
    ''' Spreads the entered amount over the rows by each row's share of the net amount, excluding
    ''' existing net charges. For example, with a base of 1000, a row net of 250 and an input of 40,
    ''' that row's othercostamount1 becomes 10. The loop stops before the last grid row.
    ''' </summary>
    Private Sub BTNExt1_Click(sender As Object, e As EventArgs) Handles BTNExt1.Click
        Try
            ' Subtracting NetchargeLBL keeps charges already on the voucher out of the proportion
            ' base.
            Dim NetAmt As Decimal = (Val(NetAmountLBL.Text) - Val(NetchargeLBL.Text))
            Dim Total As Decimal
            ' Val gives 0 for empty or non-numeric input, which writes 0 into every row.
            Dim input123 As Decimal = Val(Cus_Msg_Box("Extra 1", "Enter Ext1", True, "", "OK"))
            For r As Integer = 0 To PGrid.Rows.Count - 2
                ' A zero base turns the Double division into infinity, and converting that to
                ' Decimal throws. The Catch then silently skips all rows and the Summations call
                ' below.
                Dim AD As Decimal = Val(PGrid.Rows(r).Cells(NetAmount.Name).Value) / Val(NetAmt)
                Total = Val(input123) * AD
                PGrid.Rows(r).Cells(othercostamount1.Name).Value = Total
                ' Recomputes this row's totals right after its charge changes, before the next row
                ' is processed.
                RowSummations(r, "")
            Next
            Summations("")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same proportional split as Ext1, but it writes othercostamount2.
    ''' </summary>
    Private Sub BTNExt2_Click(sender As Object, e As EventArgs) Handles BTNExt2.Click
        Try
            Dim NetAmt As Decimal = (Val(NetAmountLBL.Text) - Val(NetchargeLBL.Text))
            Dim Total As Decimal
            Dim input1234 As Decimal = Val(Cus_Msg_Box("Extra 2", "Enter Ext2", True, "", "OK"))
            For r As Integer = 0 To PGrid.Rows.Count - 2
                Dim AD As Decimal = Val(PGrid.Rows(r).Cells(NetAmount.Name).Value) / Val(NetAmt)
                Total = Val(input1234) * AD
                PGrid.Rows(r).Cells(othercostamount2.Name).Value = Total
                RowSummations(r, "")
            Next
        Catch ex As Exception
        End Try
        ' Summations sits outside the Try here, so the voucher totals are refreshed even if the
        ' loop failed partway or never ran.
        Summations("")
    End Sub
#End Region


#Region "BARCODE"
    ''' <summary>
    ''' Sets the barcode form's date strings in three formats, a three-month expiry date and the
    ''' supplier short name, then hands it the grid and the sales-type title. The Using block
    ''' disposes the form after the dialog closes, and the dialog result is not used.
    ''' </summary>
    Private Sub BarcodePrintEvenTagToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BarcodePrintEvenTagToolStripMenuItem.Click
        Using Barcode As New BARCODE_PRINT
            Try
                Barcode.Evencode = 1
                Barcode.Packingdate = Format(DateValue, "dd-MM-yyyy")
                Barcode.Pkdate = Format(DateValue, "dd-MM-yy")
                Barcode.Pdate = Format(DateValue, "ddMMyy")
                Try
                    ' The inner Try keeps a failure in the date arithmetic from skipping the
                    ' supplier lookup.
                    Barcode.EXPDATE3M = Format(DateValue.AddMonths(3), "dd-MM-yyyy")
                Catch ex As Exception
                End Try
                ' The supplier short name is looked up by the account ID held in TAccount.Tag. If
                ' this lookup throws, the grid and title below are still assigned before the
                ' dialog opens.
                Barcode.Supcode = SingleString("Select shortname from Master_account where id='" & EscapeQuotes(Convert.ToString(TAccount.Tag)) & "'")
            Catch ex As Exception
            End Try
            Barcode.DGV = PGrid
            Barcode.Text = Salestype.Text
            Barcode.TITLELabel.Text = Salestype.Text
            If Barcode.ShowDialog = Windows.Forms.DialogResult.OK Then
            End If
        End Using
    End Sub

    Private Sub PGrid_UserDeletedRow(sender As Object, e As DataGridViewRowEventArgs) Handles PGrid.UserDeletedRow
    End Sub
#End Region


End Class
