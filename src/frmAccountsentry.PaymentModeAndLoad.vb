' A partial form lets the user pick a payment mode, shows only the input panels that mode needs,
' and fills the account, company and location lists from the database. On load, an option read
' from MAINFORM is stored in COMPANY_WISE_ACCOUNT_TYPE, and LoadBank then reads it. The mode list
' is trimmed by user type and AccountType, and the preset Term, BankName, CardType and UPIService
' values are applied. ModeofPay sets panel visibility from TMode.Text alone, so it runs after the
' mode is settled.
Imports DevExpress.XtraReports.Design.Commands
Imports DevExpress.XtraGrid.Columns
Imports Newtonsoft.Json
Imports CarlosAg.ExcelXmlWriter

Partial Public Class frmAccountsentry
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Every optional panel is hidden first and then re-shown by independent If checks, so a mode
    ''' can match several of them; TransferBank, for example, shows both the bank and company
    ''' panels.
    ''' </summary>
    Public Sub ModeofPay()
        PBank.Visible = False
        PChequedate.Visible = False
        PChequeno.Visible = False
        PCompany.Visible = False
        PUPIService.Visible = False
        PCardType.Visible = False
        PRate.Visible = False
        PAmount.Visible = True
        ' Example: "Cheque" shows the bank, cheque date and cheque number panels, while a mode
        ' such as "Voucher" matches no check and leaves only Amount visible.
        If TMode.Text = "Cheque" Then
            PBank.Visible = True
            PChequedate.Visible = True
            PChequeno.Visible = True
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
        ' This method can only hide the location panel, never show it.
        If LOCATION_WISE_ACCOUNT_MAINTAIN = 0 Then
            PLocation.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' The bank list is chosen by TMode.Text: AccountType 1 for cash modes, 5 for bank-like modes
    ''' and 409 for the opening balance. Transfer modes first fill Company with the other non-group
    ''' companies.
    ''' </summary>
    Public Sub LoadBank()
        Try
            Dim DS As New DataTable
            If TMode.Text = "TransferCash" Then
                Try
                    Company.Properties.Items.Clear()
                    Dim DT As DataTable = Get_Datatable("Select Name from Master_Company Where id<>'" & MAINFORM.CompanyName.Tag & "' and isgroup=0")
                    For i As Integer = 0 To DT.Rows.Count - 1
                        Me.Company.Properties.Items.Add(DT.Rows(i).Item(0))
                        ' Company.Text is set on every row, so the last company returned is the
                        ' one left selected.
                        Company.Text = DT.Rows(i).Item(0)
                    Next
                    ' With no other company to transfer to, the mode falls back to plain Cash, so
                    ' the cash branch below then runs. Errors in this block are silently ignored.
                    If DT.Rows.Count = 0 Then
                        TMode.Text = "Cash"
                    End If
                Catch ex As Exception
                End Try
            ElseIf TMode.Text = "TransferBank" Then
                Try
                    Company.Properties.Items.Clear()
                    Dim DT As DataTable = Get_Datatable("Select Name from Master_Company Where id<>'" & MAINFORM.CompanyName.Tag & "' and isgroup=0")
                    For i As Integer = 0 To DT.Rows.Count - 1
                        Me.Company.Properties.Items.Add(DT.Rows(i).Item(0))
                        Company.Text = DT.Rows(i).Item(0)
                    Next
                    If DT.Rows.Count = 0 Then
                        TMode.Text = "Bank"
                    End If
                Catch ex As Exception
                End Try
            End If
            If TMode.Text = "Cash" Or TMode.Text = "TransferCash" Then
                DS = Get_Datatable("Select Name from Master_Account Where AccountType=1 and isgroup=0")
            ElseIf TMode.Text = "Bank" Or TMode.Text = "UPI" Or TMode.Text = "Card" Or TMode.Text = "Cheque" Or TMode.Text = "TransferBank" Then
                Dim ACWB As String = ""
                If COMPANY_WISE_ACCOUNT_TYPE <> "" Then
                    ' The company filter applies only when the option contains "5", the bank
                    ' account type. For example, "1,5" limits bank accounts to the current
                    ' company, but "1" does not.
                    If COMPANY_WISE_ACCOUNT_TYPE.Contains("5") Then
                        ACWB = " and company='" & MAINFORM.CompanyName.Tag & "' "
                    End If
                End If
                DS = Get_Datatable("Select Name from Master_Account Where AccountType=5 and isgroup=0 " + ACWB)
            ElseIf TMode.Text = "Openingbalance" Then
                DS = Get_Datatable("Select Name from Master_Account Where AccountType=409")
            End If
            ' For any mode not matched above, DS is still the empty table, so the list ends up
            ' empty.
            Me.TBankName.Properties.Items.Clear()
            For i As Integer = 0 To DS.Rows.Count - 1
                Me.TBankName.Properties.Items.Add(DS.Rows(i).Item(0))
            Next

            TBankName.SelectedIndex = 0
            If LOCATION_WISE_ACCOUNT_MAINTAIN = 1 Then

                ' CStr(Val(...)) turns the company tag into a number string, so a non-numeric tag
                ' becomes "0".
                Dim Sql1 As String = "Select Name from Master_Location where Company='" + CStr(Val(MAINFORM.CompanyName.Tag)) + "'"

                Dim DT As DataTable = Get_Datatable(Sql1)
                TLocation.Properties.Items.Clear()
                For i As Integer = 0 To DT.Rows.Count - 1
                    Dim row As DataRow = DT.Rows(i)
                    Me.TLocation.Properties.Items.Add(row.Item(0))
                    If i = 0 Then
                        TLocation.SelectedIndex = 0
                    End If
                Next
            End If

        Catch ex As Exception
            ' Any failure shows its message, and the lists may be left partly filled.
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub frmTENDER_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            COMPANY_WISE_ACCOUNT_TYPE = MAINFORM.GENERAL_OPTIONS_1("COMPANY_WISE_ACCOUNT_TYPE")
        Catch ex As Exception

        End Try
        ' LoadBank runs before the mode index is reset, so it uses whatever text TMode holds at
        ' that moment.
        LoadBank()
        Me.TMode.SelectedIndex = 0
        Me.TBankName.SelectedIndex = 0
        Me.TCardType.SelectedIndex = 0
        Me.TUPIService.SelectedIndex = 0
        Try
            Dim AMC As String = MAINFORM.GENERAL_OPTIONS_1("ACCOUNTSENTRY_VOUCHER")
            ' Voucher stays only if the option text contains the user's type caption, ignoring
            ' case. If the option cannot be read, Voucher is kept.
            If AMC.ToLower.Contains(MAINFORM.Usertype.Caption.ToLower) = False Then
                TMode.Properties.Items.Remove("Voucher")
            End If
        Catch ex As Exception
        End Try
        If Term <> "" Then
            TMode.Text = Term
        End If
        If BankName <> "" Then
            TBankName.Text = BankName
        End If
        If CardType <> "" Then
            TCardType.Text = CardType
        End If
        If UPIService <> "" Then
            TUPIService.Text = UPIService
        End If

        ' AccountType 1 drops Cash and falls back to the first remaining mode. AccountType 5 drops
        ' Card, Cheque and UPI.
        If AccountType = 1 Then
            TMode.Properties.Items.Remove("Cash")
            TMode.SelectedIndex = 0
        ElseIf AccountType = 5 Then
            TMode.Properties.Items.Remove("Card")
            TMode.Properties.Items.Remove("Cheque")
            TMode.Properties.Items.Remove("UPI")
        End If
        ' Term is applied again because the removals and index reset above can overwrite the mode
        ' chosen earlier. A mode change reloads the bank list, so the bank is applied again too.
        If Term <> "" Then
            TMode.Text = Term
        End If
        If BankName <> "" Then
            TBankName.Text = BankName
        End If
        ' Visibility is set last, once the mode is final, followed by the remarks, calculation and
        ' clearing steps.
        ModeofPay()
        Loadremarks()
        LoadCal()
        ManualClear()
    End Sub
    Public Sub Loadremarks()

    End Sub
    ''' <summary>
    ''' Shown fires after Load, so focus goes to the mode list once all lists are filled.
    ''' </summary>
    Private Sub frmTENDER_Shown(sender As System.Object, e As System.EventArgs) Handles Me.Shown
        TMode.Focus()
    End Sub

End Class
