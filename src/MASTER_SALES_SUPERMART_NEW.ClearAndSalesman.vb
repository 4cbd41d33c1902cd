' Resets the supermart sales form for a new bill, prepares grid row tags before they are used as
' ids, and picks or enforces a salesman and points customer. Clear wipes the bill fields, reloads
' the standard price list's second name, draws a fresh invoice number and re-enables entry
' controls. The salesman picker and the compulsory check share LSalesman.Tag and
' LPointsCustomer.Tag: the check opens the pickers when a tag is zero and fails if it is still
' zero afterwards.
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports System.Threading.Thread

Partial Public Class MASTER_SALES_SUPERMART_NEW
    Inherits DevExpress.XtraEditors.XtraForm

    Private WithEvents TPrinter As System.Windows.Forms.Label
    Private WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label26 As System.Windows.Forms.Label
    Public WithEvents Salestype As System.Windows.Forms.Label
    Private WithEvents LPrinter As System.Windows.Forms.Label

    Public Sub Clear()
        LSalesbill.Text = ""
        Salesbill_VNO = ""
        TPrinter.Text = ""
        TAccount.Tag = 0
        DeleteAL.Clear()
        LTaxType.Text = "STATE TAX"
        SName = ""
        SAddress1 = ""
        SAddress2 = ""
        SCity_Text = ""
        SPin = ""
        SPhone = ""
        SVehicle = ""
        SCharges = ""
        SDeliveryDetails = ""
        LDeliveryBoy_Text = ""
        SVerifiedBy = ""
        LName.Text = ""
        SOtherreferrence = ""
        EWayBilltxt_Text = ""
        IRNCode_Text = ""
        PLPhone.Text = ""
        PLPlace.Text = ""
        AckNotxt_Text = ""
        Transin = ""
        Transporter = ""
        Distance = ""
        TransMode = "1-Road"
        VehType = "Regular"
        TransDocNo = ""
        TransDocDate = ""
        EWayBDate = ""
        SignedInvoice = ""
        SignedQR = ""
        AckDate = ""
        ClBalance.Text = "0.00"
        SDeliveryDetails = ""
        GPay = ""
        LName.Text = "NOT SHIPPING"
        Transno = ""
        PGrid.Rows.Clear()
        TPricelist.Text = "STANDARD"
        ' Must stay after the price list is set to STANDARD, because the query looks up that
        ' name's second name.
        SECONDPRICE.Text = SingleString("Select Secondname from Master_Pricename where Name='" & TPricelist.Text & "'")
        LAcccountinformation.Tag = 0
        LAcccountinformation.AccessibleName = "0"
        LDiscount_II.AccessibleName = "%"
        CoupenValue.AccessibleDescription = ""
        CoupenValue.Text = 0
        CoupenQty.Text = 0
        ' DateValue is taken once, so the displayed date and the date passed to InvoiceID come
        ' from the same moment.
        DateValue = Now
        TDate.Text = Format(DateValue, "dddd,  dd , MMMM,  yyyy")
        LName.Text = ""
        ' The invoice number depends on the sales type, the header table named from TABLE, the
        ' user id in MAINFORM.Username.Tag, the account tag (already reset to 0 above) and the
        ' date as dd/MM/yy.
        TInvoice.Text = InvoiceID(Salestype.Text, TABLE + "_Header", Val(MAINFORM.Username.Tag), TInvoice.Tag, CInt(Val(TAccount.Tag)), Format(DateValue, "dd/MM/yy"), "")
        TCashreceipt.Text = ""
        LPointsCustomer.Tag = 0
        LDeliveryboy_Tag = 0
        LDeliveryBoy_Text = ""
        LPointsDiscount.Text = "0.00"
        TCashreceipt.Tag = ""
        LStatus.Text = ""
        LDiscount_II.Tag = 0
        TBatchNo.Clear()
        LDiscount_II.Text = "0.00"
        LPointsCustomer.Text = ""
        ' Loads account details for account 0, because TAccount.Tag was reset earlier in this
        ' method.
        Accountinfor(CInt(TAccount.Tag))
        LPointscustomerdetails.Text = "POINTS CUSTOMER HERE" & vbCrLf &
        "PRESS->(F1) TO ASSIGN" & vbCrLf &
        "CLEAR->(CTRL+F1)"
        LRefund.Text = "0.00"
        LBalance.Text = "0.00"
        LInvoiceamount.Text = "0.00"
        LCurrentpoints.Text = "0.00"
        LEditpoints.Text = "0.00"
        LIssuedpoints.Text = "0.00"
        LBalancepoint.Text = "0.00"
        LOldpoints.Text = "0.00"
        Grossamount = "0.00"
        LTax.Text = "0.00"
        LUnitQty.Text = "0.00"
        LQty.Text = "0.00"
        LFreeQty.Text = "0.00"
        LMrpValue.Text = "0.00"
        LDiscount.Text = "0.00"
        LNetamount.Text = "0.00"
        LInvoicevalue.Text = "0.00"
        LCard.Text = "0.00"
        LVoucher.Text = "0.00"
        LCInvoicevalue.Text = "0.00"
        BTNDELETE.Visible = False
        LSalesman.Text = "Salesman"
        LSalesman.Tag = 0
        ' Any exception while re-enabling the entry controls is swallowed, so Clear still goes on
        ' to the table check.
        Try
            LStatus.Text = ""
            TBatchNo.Enabled = True
            TMrp.Enabled = True
            TQuantity.Enabled = True
            TDiscount.Enabled = True
            TRate.Enabled = True
            TCashreceipt.Enabled = True
            BTNSave.Enabled = True
            BTNPrint.Enabled = True
        Catch ex As Exception
        End Try
        ' When the form was working on a hold table, it switches back to ORIGINALTABLE in NEW
        ' mode, but only if that table name contains "sales".
        If TABLE.ToLower.Contains("hold") Then
            If ORIGINALTABLE.ToLower.Contains("sales") Then
                TABLE = ORIGINALTABLE
                MODE = "NEW"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sets the cell Tag to the string "Null" when it is Nothing, DBNull or evaluates to zero
    ''' through Val, so any text that is not numeric also becomes "Null". For example, a Tag of "0"
    ''' becomes "Null", while 12 is left unchanged.
    ''' </summary>
    Public Sub ASSINGNULLVALUE(ByVal I As Integer, ByVal COLNAME As String)
        Dim ALLOWNULL As Boolean = False
        If PGrid.Rows(I).Cells(COLNAME).Tag Is Nothing Then ALLOWNULL = True
        If Not ALLOWNULL Then If IsDBNull(PGrid.Rows(I).Cells(COLNAME).Tag) Then ALLOWNULL = True
        If Not ALLOWNULL Then If Val(PGrid.Rows(I).Cells(COLNAME).Tag) = 0 Then ALLOWNULL = True
        If ALLOWNULL Then PGrid.Rows(I).Cells(COLNAME).Tag = "Null"
    End Sub
    ''' <summary>
    ''' Normalises row I's TAX, FreeProduct, Salesman, BatchNo and Cess tags to "Null" when they are
    ''' empty, and turns a DBNull free quantity into 0.
    ''' </summary>
    Public Sub AssignInfo(ByVal I As Integer)
        ASSINGNULLVALUE(I, "TAX")
        ASSINGNULLVALUE(I, "FreeProduct")
        ASSINGNULLVALUE(I, "Salesman")
        ASSINGNULLVALUE(I, "BatchNo")
        ASSINGNULLVALUE(I, "Cess")
        If IsDBNull(PGrid.Rows(I).Cells("FreeProductQty").Value) Then
            PGrid.Rows(I).Cells("FreeProductQty").Value = 0
        End If
    End Sub
    ''' <summary>
    ''' Runs on clicks on LSalesman or Ls22, and is also called directly with Nothing arguments by
    ''' Sales_User_Compulsory_.
    ''' </summary>
    Private Sub Salesman_Click(sender As Object, e As EventArgs) Handles LSalesman.Click, Ls22.Click
        Using SEARCH As New frmSearchdialog
            With SEARCH
                SEARCH.Tag = "ACCOUNT"
                .Text = "SALES MAN"
                ' Extra filter that limits the search to accounts of type 6.
                .AccessibleDescription = " AND accounttype IN (6)"
                If SEARCH.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' Single quotes in the name are doubled for the SQL text. If no account
                    ' matches, EDIT_ACCOUNT is opened as STAFF, type 6, with the typed name
                    ' prefilled.
                    If SingleInteger("Select Id from Master_Account Where Name='" & .SEARCHTXT.Text.Replace("'", "''") & "'", False) = 0 Then
                        EDIT_ACCOUNT(LSalesman, 0, "STAFF", 6, .SEARCHTXT.Text, "")
                    Else
                        LSalesman.Text = .SEARCHTXT.Text
                        LSalesman.Tag = SingleInteger("Select Id from Master_Account Where Name='" & .SEARCHTXT.Text.Replace("'", "''") & "'", False)
                    End If
                    PGrid.Focus()
                End If
            End With
        End Using
    End Sub
    ''' <summary>
    ''' Returns False only when a required points customer or salesman is still missing after one
    ''' prompt. Otherwise it returns True, including when an exception occurs.
    ''' </summary>
    Public Function Sales_User_Compulsory_(ByVal Actype As Integer) As Boolean
        Try
            If Sales_User_Compulsory.ToLower.Contains("poscustomer") Then
                If Val(LPointsCustomer.Tag) = 0 Then LPoint_Click(Nothing, Nothing)
                If Val(LPointsCustomer.Tag) = 0 Then Return False
            End If

            ' The salesrepcredit setting applies only when the account tag is not 37, while the
            ' salesman setting always applies.
            If Sales_User_Compulsory.ToLower.Contains("salesman") Or (Sales_User_Compulsory.ToLower.Contains("salesrepcredit") And Val(TAccount.Tag) <> 37) Then
                If IsDBNull(LSalesman.Tag) Then LSalesman.Tag = 0
                If Val(LSalesman.Tag) = 0 Then Salesman_Click(Nothing, Nothing)
                If Val(LSalesman.Tag) = 0 Then Return False
            End If

        Catch ex As Exception
        End Try
        Return True
    End Function

End Class
