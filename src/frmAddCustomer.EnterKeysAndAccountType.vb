' Handles keyboard navigation and account lookups on the add-customer form, and lets the user
' reassign the account type of an already saved account. Enter on any listed editor moves focus to
' the next control. F5 on the commission-person box opens a search dialog whose filter is built
' from general options. Clicking the account-type label opens a second search and rewrites the
' saved account's type fields directly in the database.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

Partial Public Class frmAddCustomer
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub Nametxt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles StateTxt.KeyDown, PINTxt.KeyDown, CityTxt.KeyDown, Address2Txt.KeyDown, Address1Txt.KeyDown, Parenttxt.KeyDown, TBirthdate.KeyDown, Phone2txt.KeyDown, PanNotxt.KeyDown, AadharNotxt.KeyDown, Emailidtxt.KeyDown, TMarriagedate.KeyDown, Registnotxt.KeyDown, Creditlimittxt.KeyDown, Fullnametxt.KeyDown, Shortnametxt.KeyDown, Countrytxt.KeyDown, Phone1txt.KeyDown, Banktxt.KeyDown, TDueDays.KeyDown, TPRICETYPE.KeyDown, TCommission.KeyDown, Description.KeyDown, TComPerson.KeyDown, TCategory.KeyDown
        ' Sending a Tab keystroke makes Enter move focus in the form's tab order instead of being
        ' handled by the editor.
        If e.KeyCode = Keys.Enter Then
            Try
                SendKeys.Send("{TAB}")
            Catch ex As Exception

            End Try
        End If

        If e.KeyCode = Keys.F5 Then
            Try
                ' All these editors share this handler, so the F5 lookup is limited to the
                ' commission-person box by comparing the sender's name.
                If sender.Name = TComPerson.Name Then

                    Dim FRMSEARCHACCOUNT As New frmSearchdialog
                    Dim Str As String = ""
                    Try
                        ' If reading this option throws, Str stays empty and the line below does
                        ' not run, so the filter falls back to all four account types.
                        Str = MAINFORM.GENERAL_OPTIONS_1("Sales_POS_Search")
                        COMPANY_WISE_ACCOUNT_TYPE = MAINFORM.GENERAL_OPTIONS_1("COMPANY_WISE_ACCOUNT_TYPE")
                    Catch ex As Exception

                    End Try

                    Dim CDTYPE As String = "3,4,6,14"

                    ' The search option narrows the account types, for example
                    ' "POSCustomer,Customer Only" yields "3,14". An unrecognised value keeps
                    ' "3,4,6,14".
                    If Str = "POSCustomer Only" Then
                        CDTYPE = "14"
                    ElseIf Str = "POSCustomer,Customer Only" Then
                        CDTYPE = "3,14"
                    ElseIf Str = "Customer Only" Then
                        CDTYPE = "3"
                    ElseIf Str = "POSCustomer,Salesman Only" Then
                        CDTYPE = "6,14"
                    ElseIf Str = "POSCustomer,Customer,Salesman Only" Then
                        CDTYPE = "3,6,14"
                    ElseIf Str = "POSCustomer,Customer,Salesman,Supplier Only" Then
                        CDTYPE = "3,4,6,14"
                    End If
                    Dim CWA As String = ""
                    ' A non-empty company-wise list adds a clause that also limits rows to the
                    ' current company, whose key is held in MAINFORM.CompanyName.Tag.
                    If COMPANY_WISE_ACCOUNT_TYPE <> "" Then CWA = " And  (Accounttype In (" & COMPANY_WISE_ACCOUNT_TYPE & ") AND cOMPANY='" & MAINFORM.CompanyName.Tag & "') "
                    ' The search dialog reads this clause and appends it to its account query.
                    FRMSEARCHACCOUNT.AccessibleDescription = " And Accounttype In (" & CDTYPE & ") " & CWA
                    FRMSEARCHACCOUNT.Tag = "ACCOUNT"
                    If FRMSEARCHACCOUNT.ShowDialog = Windows.Forms.DialogResult.OK Then

                        TComPerson.Text = FRMSEARCHACCOUNT.SEARCHTXT.Text
                        ' Val turns the chosen account's key into a number, giving 0 when the tag
                        ' is not numeric.
                        TComPerson.Tag = Val(FRMSEARCHACCOUNT.SEARCHTXT.Tag)
                    End If
                    FRMSEARCHACCOUNT.Dispose()
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub


    Private Sub frmAddCustomer_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Fullnametxt.Focus()
    End Sub

    Private Sub LabelControl22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LAcctype.Click
        Dim FRM As New frmSearchdialog

        FRM.Tag = "ACCOUNTTYPE"
        If FRM.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Updates apply only to an account that already has an ID.
            If ID <> 0 Then
                ' Each recognised choice sets root, parent, account type and party type together.
                ' Any other text changes nothing, yet the form still closes with OK.
                If FRM.SEARCHTXT.Text = "SUNDRY DEBTORS" Then
                    General_Class.Cmd_Execute("UPDATE MASTER_aCCOUNT SET ROOT='SUNDRY DEBTORS',PARENT='CUSTOMER',ACCOUNTTYPE=3,PARTYTYPE='CUSTOMER' WHERE ID='" & ID & "'")
                End If
                If FRM.SEARCHTXT.Text = "POINTSCUSTOMER" Then
                    General_Class.Cmd_Execute("UPDATE MASTER_aCCOUNT SET ROOT='POINTSCUSTOMER',PARENT='COMMISSION',ACCOUNTTYPE=14,PARTYTYPE='POINTSCUSTOMER' WHERE ID='" & ID & "'")
                End If
                If FRM.SEARCHTXT.Text = "SUNDRY CREDITORS" Then
                    General_Class.Cmd_Execute("UPDATE MASTER_aCCOUNT SET ROOT='SUNDRY CREDITORS',PARENT='SUPPLIERS',ACCOUNTTYPE=4,PARTYTYPE='SUNDRY CREDITORS' WHERE ID='" & ID & "'")
                End If
                If FRM.SEARCHTXT.Text = "STAFF" Then
                    General_Class.Cmd_Execute("UPDATE MASTER_aCCOUNT SET ROOT='STAFF',PARENT='SALES MAN',ACCOUNTTYPE=6,PARTYTYPE='STAFF' WHERE ID='" & ID & "'")
                End If
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        End If
        FRM.Dispose()
    End Sub
End Class
