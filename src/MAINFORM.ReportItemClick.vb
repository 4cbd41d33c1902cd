' Ribbon click handlers on the main form open report, accounts entry and lookup windows. Most
' report buttons share Report_ItemClick, which hides MainPanel and minimizes the ribbon. It then
' either brings an open document with the same caption to the front or passes the clicked item to
' LoadReport. LoadReport copies the item's identifying properties onto a new MASTER_REPORT2, so
' one report form serves many menu entries. The enquiry and update windows are shown as modal
' dialogs and are disposed when they close.
Partial Public Class MAINFORM
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Str defaults to an empty string and is passed to the new form as SendVno before it is shown
    ''' as an MDI child. Any exception is caught and ignored, so the caller gets no sign of failure.
    ''' </summary>
    Public Sub AccountsEntry(Optional ByVal Str As String = "")
        Try
            Dim Frm As New Master_Accountsentry
            Frm.SendVno = Str
            Frm.Text = "AccountsEntry"
            Frm.MdiParent = Me
            Frm.Show()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The clicked item's Caption and Name, read from e.Item, decide whether an existing window is
    ''' reused or a new report window is opened.
    ''' </summary>
    Public Sub Report_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SI_SALES_BILL_SUMMARY.ItemClick,
           SI_SALES_BILL_DETAILED.ItemClick, SI_PRODUCT_SALES.ItemClick, SI_CREDIT_SALES.ItemClick, PI_PURCHASE_BILL_SUMMARY.ItemClick,
           PI_PURCHASE_BILL_DETAILED.ItemClick, PI_PRODUCT_PURCHASE.ItemClick, PR_STOCK_LEDGER.ItemClick, PR_STOCK_SUMMARY.ItemClick,
           AC_DAYBOOK_SUMMARY.ItemClick, AC_BANK_BOOK.ItemClick, AC_ACCOUNTLEDGER.ItemClick, AC_GROUP_LEDGER.ItemClick, AC_ENTRY_SUMMARY.ItemClick, AC_ENTRY_DETAILED.ItemClick,
           PR_OPENING_STOCK_SUMMARY.ItemClick, AC_CREDITSUMMARY.ItemClick, AC_EXPENSESUMMARY.ItemClick, AC_DEBITSUMMARY.ItemClick,
           PR_OPENING_STOCK_DETAILED.ItemClick, AC_PROFIT_LOSS.ItemClick, AC_BALANCE_SHEET.ItemClick, SI_TANK_SALES_STOCK_REPORT.ItemClick,
           SI_SALES_PRODUCT_SUMMARY.ItemClick, SI_SALES_AGE_BALANCE.ItemClick, AC_ACCOUNT_DETAILS.ItemClick, AC_SUPPLIER_DETAILS.ItemClick,
           AC_GENERAL_ACCOUNTS.ItemClick, AC_JOURNAL_BOOK.ItemClick, SI_SALES_ACCOUNT_SUMMARY.ItemClick, SI_SALES_USER_SUMMARY.ItemClick,
           SI_LOAD_CHART.ItemClick, SI_SALES_ORDER_DETAILED.ItemClick, SI_SALES_DETAILED_PROFIT.ItemClick, SI_SALES_PRODUCT_PROFIT.ItemClick, PI_PURCHASE_RET_BILL_SUMMARY.ItemClick,
           PI_PURCHASE_RET_BILL_DETAILED.ItemClick, PR_STOCKVALUE_SALES.ItemClick, PR_STOCKVALUE_PURCHASE.ItemClick, PR_PRODUCTION_STOCK_INFO.ItemClick,
           PR_PHYSICAL_STOCKINFO.ItemClick, PR_INTERNAL_TRANSFERINFO.ItemClick, SI_CLAIM_SALES.ItemClick, AC_CREDITORSUMMARY.ItemClick,
           AC_OTHERINCEXPSUMMARY.ItemClick, AC_TRANSANCTION_SUMMARY.ItemClick, PL_SALARY_DETAILS.ItemClick, PL_SALARY_CREDIT_INFO.ItemClick, PL_SALESMAN_SUMMARY.ItemClick, PL_ATTENDANCE_INFO.ItemClick,
           PR_BATCH_STOCKSUMMARY.ItemClick, PR_PRICELIST_INFORMATION.ItemClick, AC_CHEQUE_BOOK.ItemClick, AC_ACCOUNT_AGE_BOOK.ItemClick, AC_DEBTORS_BILL_BALANCE.ItemClick,
           PI_PURCHASEPERFORMA_BILL_SUMMARY.ItemClick, PI_PURCHASEPERFORMA_BILL_DETAILED.ItemClick, PI_PURCHASERETURNPERFORMA_BILL_SUMMARY.ItemClick, PI_PURCHASERETURNPERFORMA_BILL_DETAILED.ItemClick,
           PR_PRODUCTINFO.ItemClick, PR_PRODUCT_CATEGORY_INFO.ItemClick, PR_PRODUCT_GROUP_INFO.ItemClick, SI_SALES_SHORTS_SUMMARY.ItemClick,
           SI_SALES_SUMMARY_PROFITS.ItemClick, AC_DAYBOOKLEDGER.ItemClick, AC_DAYBOOK_DAYBOOK.ItemClick,
           AC_DAYBOOK_ENTRY_SUMMARY.ItemClick, QI_STOCK_STATEMENT.ItemClick, SI_SALES_ORDER_SUMMARYS.ItemClick, SI_SALES_ORDER_PENDING.ItemClick,
           SI_SALES_ORDER_PENDING_DETAILED.ItemClick, PR_PRODUCT_LOCATION_INFO.ItemClick, AC_ACCOUNT_SUMMARY.ItemClick, AC_CASH_BOOK_INFO.ItemClick,
           AC_SHORT_CASH_BOOK.ItemClick, SI_INCENTIVE_SUMMARY.ItemClick, SI_INCENTIVE_LEDGER.ItemClick, AC_DEBTOR_SUMMARY.ItemClick, AC_DEBTOR_DETAILED.ItemClick,
           PR_PRODUCT_AGE_PURCHASE.ItemClick, PR_PRODUCT_AGE_SALE.ItemClick, AC_DEBTORS_DUE_BALANCE.ItemClick, SI_SALES_MOVEMENT_ANALYSIS.ItemClick,
           SI_SALES_NETCHARGES.ItemClick, SI_SALES_FOLLOW_UP.ItemClick, SI_POINTS_LEDGER.ItemClick, SI_POINTS_SUMMARY.ItemClick, SI_POINTS_DETAILS.ItemClick,
           PR_PRODUCT_COMPANY_INFO.ItemClick, SI_SALESPERFORMA_SUMMARY.ItemClick, SI_SALESRETURN_PERFORMA_SUMMARY.ItemClick, SI_SALES_USER_TIME_SUMMARY.ItemClick, AC_Creditors_Bill_Summary.ItemClick,
           AC_CREDITORS_BILLS_DETAILED.ItemClick, AC_CREDITORS_PENDING_BILLS.ItemClick, SI_SHORT_GROUPSUMMARY.ItemClick,
           PR_PRODUCT_MOVENT_ANALYSIS.ItemClick, AC_TRIAL_BALANCE_SUMMARY.ItemClick, AC_TRIAL_BALANCE_DETAILED.ItemClick,
           SI_SALES_DAYPROFITSUMMARY.ItemClick


        Dim IntStart As Integer
        Dim StrReportCaption As String = ""
        Dim StrReportName As String = ""

        MainPanel.Visible = False
        Call RibbonMinMize()
        Call ReportQueries()
        StrReportCaption = e.Item.Caption
        StrReportName = e.Item.Name
        ' IntStart is a flag: 0 means load a new report, and 1 means a matching window was found
        ' and selected.
        IntStart = 0
        ' Every open document whose Caption equals the clicked caption is selected in turn, so if
        ' several match, the last one ends up active.
        For i As Integer = 0 To DocumentManager1.View.Documents.Count - 1
            If DocumentManager1.View.Documents(i).Caption = StrReportCaption Then
                DocumentManager1.View.Documents(i).Form.Select()
                IntStart = 1
            End If
            ' This test runs on every pass after the caption test, so for the account ledger and
            ' stock ledger buttons the flag is always forced back to 0. A matching window is still
            ' selected, but a second one opens anyway. For example, clicking a button whose report
            ' is already open gives IntStart 1 and no new form, while the stock ledger gives 0 and
            ' a second window.
            If AC_ACCOUNTLEDGER.Name = StrReportName Or PR_STOCK_LEDGER.Name = StrReportName Then
                IntStart = 0
            End If
        Next
        ' With no open documents the loop never runs, so IntStart stays 0 and the report always
        ' loads.
        If IntStart = 0 Then
            Call RibbonMinMize()
            Call LoadReport(e.Item, StrReportCaption, StrReportName)
        End If
    End Sub
    ''' <summary>
    ''' ObjFrom is late bound, so it must expose Tag, AccessibleName, Caption,
    ''' AccessibleDescription, Description and Name at run time, or a member-access exception is
    ''' raised. There is no Try here, so that exception reaches the caller.
    ''' </summary>
    Public Sub LoadReport(ByVal ObjFrom As Object, ByVal StrCaption As String, ByVal StrName As String)
        Dim Frm As New MASTER_REPORT2
            ' The form's Tag holds the item name, and Reportbutton mirrors the clicked item's
            ' properties.
            Frm.Tag = StrName
            Frm.Reportbutton.Tag = ObjFrom.Tag
            Frm.Reportbutton.AccessibleName = ObjFrom.AccessibleName
            Frm.Reportbutton.Caption = ObjFrom.Caption
            Frm.Reportbutton.AccessibleDescription = ObjFrom.AccessibleDescription
            Frm.Reportbutton.Description = ObjFrom.Description
            Frm.Reportbutton.Name = ObjFrom.Name
            Frm.Text = StrCaption
            Frm.MdiParent = Me
            Frm.Show()
    End Sub
    Private Sub BTNStock_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BTNStock.ItemClick
        Try
            ' Errors from the product search are swallowed.
            General_Class.SearchLocationProduct()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub BTNENQUIRY_PRODUCT_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BTNENQUIRY_PRODUCT.ItemClick
        Try
            Using frm As New frmenquiryproduct
                ' The dialog result is not acted on.
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                End If
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The handler is wired to HP_ABOUT, shows frmUpdate modally and discards any exception.
    ''' </summary>
    Private Sub HP_UPDATE(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles HP_ABOUT.ItemClick
        Try
            Using Frm As New frmUpdate

                Frm.ShowDialog()
            End Using

        Catch ex As Exception

        End Try
    End Sub

End Class
