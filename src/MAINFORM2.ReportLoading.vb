' Opens report windows from the ribbon's report items. One click handler serves every report item.
' It hides the main panel, collapses the ribbon and runs ReportQueries. Then it either brings
' forward an open document whose caption matches the item's caption, or passes the clicked item to
' LoadReport. LoadReport builds a MASTER_REPORT2 child form and copies the item's identifying
' properties onto that form's Reportbutton, so the child form knows which report it stands for.
' Open reports are matched by caption alone, so two items with the same caption share one window.
Partial Public Class MAINFORM2
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region "XTRAREPORT LOAD"

    Sub Report_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SI_SALES_BILL_SUMMARY.ItemClick, SI_SALES_BILL_DETAILED.ItemClick, _
        SI_PRODUCT_SALES.ItemClick, SI_CREDIT_SALES.ItemClick, _
        PI_PURCHASE_BILL_SUMMARY.ItemClick, PI_PURCHASE_BILL_DETAILED.ItemClick, PI_PRODUCT_PURCHASE.ItemClick, _
        PR_STOCK_LEDGER.ItemClick, PR_STOCK_SUMMARY.ItemClick, _
        AC_DAYBOOK_SUMMARY.ItemClick, AC_CASH_BOOK.ItemClick, AC_BANK_BOOK.ItemClick, AC_ACCOUNTLEDGER.ItemClick, AC_GROUP_LEDGER.ItemClick, _
        AC_ENTRY_SUMMARY.ItemClick, AC_ENTRY_DETAILED.ItemClick, PR_OPENING_STOCK_SUMMARY.ItemClick, _
        AC_CREDITSUMMARY.ItemClick, AC_EXPENSESUMMARY.ItemClick, AC_DEBITSUMMARY.ItemClick, PR_OPENING_STOCK_DETAILED.ItemClick, _
        AC_TRIAL_BALANCE.ItemClick, AC_PROFIT_LOSS.ItemClick, AC_BALANCE_SHEET.ItemClick, _
        SI_TANK_SALES_STOCK_REPORT.ItemClick, SI_SALES_PRODUCT_SUMMARY.ItemClick, SI_SALES_AGE_BALANCE.ItemClick, _
        AC_ACCOUNT_DETAILS.ItemClick, AC_SUPPLIER_DETAILS.ItemClick, AC_GENERAL_ACCOUNTS.ItemClick, AC_JOURNAL_BOOK.ItemClick, _
        SI_SALES_ACCOUNT_SUMMARY.ItemClick, SI_SALES_USER_SUMMARY.ItemClick, SI_LOAD_CHART.ItemClick, SI_SALES_ORDER_DETAILED.ItemClick, _
        SI_SALES_DETAILED_PROFIT.ItemClick, SI_SALES_PRODUCT_PROFIT.ItemClick, _
        PI_PURCHASE_RET_BILL_SUMMARY.ItemClick, PI_PURCHASE_RET_BILL_DETAILED.ItemClick, _
        PR_STOCKVALUE_SALES.ItemClick, PR_STOCKVALUE_PURCHASE.ItemClick, PR_PRODUCT_AGE_SALES.ItemClick, _
        PR_PRODUCTION_STOCK_INFO.ItemClick, PR_PHYSICAL_STOCKINFO.ItemClick, PR_INTERNAL_TRANSFERINFO.ItemClick, _
        SI_CLAIM_SALES.ItemClick, AC_CREDITORSUMMARY.ItemClick, AC_OTHERINCEXPSUMMARY.ItemClick, AC_DEBTORSUMMARY.ItemClick, AC_TRANSANCTION_SUMMARY.ItemClick, _
        PL_SALARY_DETAILS.ItemClick, PL_SALARY_CREDIT_INFO.ItemClick, PL_SALESMAN_SUMMARY.ItemClick, PL_ATTENDANCE_INFO.ItemClick, _
        PR_BATCH_STOCKSUMMARY.ItemClick, PR_PRICELIST_INFORMATION.ItemClick, SI_SALES_PERFORMA_SUMMARY.ItemClick, _
        AC_CHEQUE_BOOK.ItemClick, AC_ACCOUNT_AGE_BOOK.ItemClick, AC_DEBTORS_BILL_BALANCE.ItemClick, AC_CREDITORS_BILL_BALANCE.ItemClick, _
        SI_SALES_POINTS_SUMMARY.ItemClick, PR_PRODUCTINFO.ItemClick, PR_PRODUCT_CATEGORY_INFO.ItemClick, PR_PRODUCT_GROUP_INFO.ItemClick, _
        AC_DAYBOOKLEDGER.ItemClick, AC_DAYBOOK_DAYBOOK.ItemClick, AC_DAYBOOK_ENTRY_SUMMARY.ItemClick, QI_STOCK_STATEMENT.ItemClick, _
        SI_SALES_ORDER_SUMMARYS.ItemClick, SI_SALES_ORDER_PENDING.ItemClick


        MainPanel.Visible = False
        RibbonMinMize()
        ReportQueries()
        Dim objExistStatus As Integer
        ' The caption is the key for finding an already open report, while the name is passed on
        ' to become the new form's Tag.
        Dim StrText As String = e.Item.Caption
        Dim StrName As String = e.Item.Name

        objExistStatus = 0
        ' The loop never exits early, so every document whose caption matches is selected, and
        ' with duplicates the last match stays selected. objExistStatus stays 0 only when nothing
        ' matched, including when no documents are open.
        For docIndex = 0 To DocumentManager1.View.Documents.Count - 1
            If Me.DocumentManager1.View.Documents(docIndex).Caption = StrText Then
                Me.DocumentManager1.View.Documents(docIndex).Form.Select()
                objExistStatus = 1
            End If
        Next
        If objExistStatus = 0 Then
            RibbonMinMize()
            LoadReport(e.Item, StrText, StrName)
        End If

    End Sub
    ''' <summary>
    ''' ObjFrom is typed Object, so the property reads below are late-bound and resolved at run
    ''' time. An argument lacking Tag, Caption, Name, AccessibleName, AccessibleDescription or
    ''' Description fails at that line.
    ''' </summary>
    Sub LoadReport(ByVal ObjFrom As Object, ByVal StrCaption As String, ByVal StrName As String)

        Dim rptForm As New MASTER_REPORT2
        rptForm.Tag = StrName

        rptForm.Reportbutton.Tag = ObjFrom.Tag
        rptForm.Reportbutton.AccessibleName = ObjFrom.AccessibleName

        rptForm.Reportbutton.Caption = ObjFrom.Caption
        rptForm.Reportbutton.AccessibleDescription = ObjFrom.AccessibleDescription
        rptForm.Reportbutton.Description = ObjFrom.Description


        rptForm.Reportbutton.Name = ObjFrom.Name
        ' The form's Text gets the same caption the click handler compares document captions
        ' against.
        rptForm.Text = StrCaption


        ' Making the form an MDI child of this form lets DocumentManager1 host it, which is where
        ' the duplicate check looks.
        rptForm.MdiParent = Me
        rptForm.Show()

    End Sub
#End Region

End Class
