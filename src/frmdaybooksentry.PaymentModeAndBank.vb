' Implements a payment dialog where the user picks a payment mode and the account it posts to. On
' load it reads options, fills the account list, sets default selections, restores values passed
' in through Term, BankName, CardType and UPIService, and trims the mode list by AccountType. Each
' mode change re-runs ModeofPay for panel visibility, LoadBank for the account list and LoadCal.
' OK and Print resolve the chosen account name to an ID and close the form with DialogResult.OK.
Imports DevExpress.XtraEditors
Partial Public Class frmdaybooksentry
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Hides every optional panel first and then shows the ones the current mode needs, so panels
    ''' from an earlier mode never stay visible. For example, TransferBank ends with PBank and
    ''' PCompany visible, while Openingbalance shows only the amount.
    ''' </summary>
    Public Sub ModeofPay()
        PBank.Visible = False
        PChequedate.Visible = False : PChequeno.Visible = False
        PCompany.Visible = False
        PUPIService.Visible = False : PCardType.Visible = False
        PRate.Visible = False
        PAmount.Visible = True
        If TMode.Text = "Cheque" Then
            PBank.Visible = True
            PChequedate.Visible = True : PChequeno.Visible = True

        End If
        If TMode.Text = "Bank" Or TMode.Text = "TransferBank" Then
            PBank.Visible = True

        End If
        If TMode.Text = "Cash" Or TMode.Text = "TransferCash" Then
            PBank.Visible = True
        End If
        If TMode.Text = "TransferBank" Or TMode.Text = "TransferCash" Then
            PCompany.Visible = True
        End If
        If TMode.Text = "UPI" Then
            PBank.Visible = True
            PUPIService.Visible = True
        End If
        If TMode.Text = "Card" Then
            PBank.Visible = True

            PCardType.Visible = True
        End If
        ' The location panel is hidden only when location-wise maintenance is off; otherwise its
        ' visibility is left unchanged.
        If LOCATION_WISE_ACCOUNT_MAINTAIN = 0 Then PLocation.Visible = False

    End Sub

    Public Sub LoadBank()
        Try
            Dim dt As New DataTable

            ' Transfer modes list every non-group company other than the current one, and the last
            ' row read becomes Company's text. With no other company, the mode falls back to Cash
            ' and then matches the Cash branch below.
            If TMode.Text = "TransferCash" Then
                Dim dtbankk As DataTable
                Try
                    Company.Properties.Items.Clear()
                    dtbankk = General_Class.Get_Datatable("Select Name from Master_Company Where id<>'" & MAINFORM.CompanyName.Tag & "' and isgroup=0")
                    For I = 0 To dtbankk.Rows.Count - 1
                        Company.Properties.Items.Add(dtbankk.Rows(I)(0))
                        Company.Text = dtbankk.Rows(I)(0)
                    Next
                    If dtbankk.Rows.Count = 0 Then
                        TMode.Text = "Cash"

                    Else
                        ' Jumps into the Cash branch, so a cash transfer draws from cash accounts
                        ' (AccountType=1).
                        GoTo 1
                    End If
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            ElseIf TMode.Text = "TransferBank" Then
                Dim dtbank As DataTable
                Try
                    Company.Properties.Items.Clear()
                    dtbank = General_Class.Get_Datatable("Select Name from Master_Company Where id<>'" & MAINFORM.CompanyName.Tag & "' and isgroup=0")
                    For I = 0 To dtbank.Rows.Count - 1
                        Company.Properties.Items.Add(dtbank.Rows(I)(0))
                        Company.Text = dtbank.Rows(I)(0)
                    Next
                    If dtbank.Rows.Count = 0 Then
                        TMode.Text = "Bank"
                    Else
                        ' Jumps into the bank branch, so a bank transfer uses bank accounts
                        ' together with the company filter.
                        GoTo 2
                    End If
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try

            End If
            If TMode.Text = "Cash" Then
1:
                dt = General_Class.Get_Datatable("Select Name from Master_Account Where AccountType=1 and isgroup=0")
            ElseIf TMode.Text = "Bank" Or TMode.Text = "UPI" Or TMode.Text = "Card" Or TMode.Text = "Cheque" Then
2:
                Dim Condq As String = ""
                ' Bank accounts are limited to the current company only when the option string
                ' contains "5".
                If COMPANY_WISE_ACCOUNT_TYPE <> "" Then
                    If COMPANY_WISE_ACCOUNT_TYPE.Contains("5") Then Condq = " and company='" & MAINFORM.CompanyName.Tag & "' "
                End If
                dt = General_Class.Get_Datatable("Select Name from Master_Account Where AccountType=5 and isgroup=0 " & Condq)
            ElseIf TMode.Text = "Openingbalance" Then
                ' Opening-balance accounts (AccountType=409) are listed with no isgroup filter.
                dt = General_Class.Get_Datatable("Select Name from Master_Account Where AccountType=409")
            End If


            ' If no branch matched, dt is still the empty table and the list is left empty. A
            ' failed query leaves dt Nothing, which the outer Catch reports.
            TBankName.Properties.Items.Clear()
            For I = 0 To dt.Rows.Count - 1
                TBankName.Properties.Items.Add(dt.Rows(I)(0))
            Next
            ' Any failure up to here is caught by the outer Catch and reported, and the location
            ' list below is then not loaded.
            TBankName.SelectedIndex = 0
            If LOCATION_WISE_ACCOUNT_MAINTAIN = 1 Then
                ' Locations are filtered by the numeric value of the company Tag.
                Dim dtl As DataTable = General_Class.Get_Datatable("Select Name from Master_Location where Company='" & Val(MAINFORM.CompanyName.Tag) & "'")
                TLocation.Properties.Items.Clear()
                For i = 0 To dtl.Rows.Count - 1
                    TLocation.Properties.Items.Add(dtl.Rows(i)(0))
                    ' Selects the first location once the list holds at least one entry.
                    If i = 0 Then TLocation.SelectedIndex = 0
                Next
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub


    Private Sub frmTENDER_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' If this option cannot be read, the previous value stays and no error is shown.
            COMPANY_WISE_ACCOUNT_TYPE = MAINFORM.GENERAL_OPTIONS_1("COMPANY_WISE_ACCOUNT_TYPE")
        Catch ex As Exception

        End Try
        ' Runs before a mode is selected, and the list is reloaded through
        ' TMode_SelectedIndexChanged when the selection changes.
        LoadBank()

        TMode.SelectedIndex = 0
        TBankName.SelectedIndex = 0
        TCardType.SelectedIndex = 0
        TUPIService.SelectedIndex = 0
        Try
            Dim AllowedUsers As String
            AllowedUsers = MAINFORM.GENERAL_OPTIONS_1("ACCOUNTSENTRY_VOUCHER")
            ' Voucher is removed unless the user-type caption occurs in the allowed-users string,
            ' ignoring case. For example, "admin" is found in "Admin,Manager".
            If Not AllowedUsers.ToLower.Contains(MAINFORM.Usertype.Caption.ToLower) Then TMode.Properties.Items.Remove("Voucher")
        Catch ex As Exception

        End Try
        ' Restores the values passed in by the caller.
        If Term <> "" Then TMode.Text = Term
        If BankName <> "" Then TBankName.Text = BankName
        If CardType <> "" Then TCardType.Text = CardType
        If UPIService <> "" Then TUPIService.Text = UPIService
        ' For AccountType 1, removing Cash and reselecting index 0 can change the mode. For
        ' AccountType 5, the Card, Cheque and UPI modes are removed.
        If AccountType = 1 Then
            TMode.Properties.Items.Remove("Cash")
            TMode.SelectedIndex = 0
        ElseIf AccountType = 5 Then
            TMode.Properties.Items.Remove("Card")
            TMode.Properties.Items.Remove("Cheque")
            TMode.Properties.Items.Remove("UPI")
        End If
        ' Term and BankName are applied again because the item removals, the reselection and the
        ' list reload above may have replaced them.
        If Term <> "" Then
            TMode.Text = Term
        End If
        If BankName <> "" Then TBankName.Text = BankName
        ModeofPay()
        Loadremarks()
        LoadCal()

    End Sub
    Public Sub Loadremarks()

    End Sub
    Private Sub frmTENDER_Shown(sender As System.Object, e As System.EventArgs) Handles Me.Shown
        TMode.Focus()
    End Sub
    ''' <summary>
    ''' OK and Print share this handler, and it acts only when Val(Bal) is zero or less. A bank name
    ''' whose lookup returns ID 0 stops the dialog with "Invalid Bank". PrintStatus keeps the
    ''' clicked button's text so the caller can tell the two buttons apart.
    ''' </summary>
    Private Sub Butt_Click(sender As Object, e As EventArgs) Handles Ok_btn.Click, BTNPrint.Click
        Status.Text = ""
        If Val(Bal) <= 0 Then
            If TMode.Text = "Cash" Or TMode.Text = "TransferCash" Or TMode.Text = "Bank" Or TMode.Text = "TransferBank" Or TMode.Text = "UPI" Or TMode.Text = "Card" Or TMode.Text = "Cheque" Or TMode.Text = "Openingbalance" Then
                TBankName.Tag = General_Class.SingleInteger("Select ID from Master_Account Where Name='" & TBankName.Text.Replace("'", "''") & "'", False)
                If Val(TBankName.Tag) = 0 Then
                    Status.Text = "Invalid Bank"
                    Return
                End If
            End If

            PrintStatus = sender.Text

            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        End If


    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_btn.Click

        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

    End Sub

    ''' <summary>
    ''' Panels are set first, then the account list is reloaded, then LoadCal runs.
    ''' </summary>
    Private Sub TMode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TMode.SelectedIndexChanged
        ModeofPay()
        LoadBank()
        LoadCal()
    End Sub


End Class
