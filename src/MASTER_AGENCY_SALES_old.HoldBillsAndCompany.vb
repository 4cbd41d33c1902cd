' Parks and restores sales vouchers in a hold area, settles the payment term from the invoice,
' card and balance labels, and cycles the active company. HOLDCLICK_Click briefly points the
' shared TABLE and the invoice text at the hold tables, then puts the caller's values back, so
' saving or loading works on hold_header and hold_body. A restored hold is deleted from the hold
' tables once VIEWRowAdd has been called for it. LoadCompany must fill CList before Change_Company
' cycles through it, and Change_Company undoes its changes if a lookup fails.
Partial Public Class MASTER_AGENCY_SALES_old
    Inherits DevExpress.XtraEditors.XtraForm

    Private WithEvents Label31 As System.Windows.Forms.Label
    Private WithEvents TDate As System.Windows.Forms.Label

    ''' <summary>
    ''' With str "search" a voucher number is chosen in the search dialog and restored. Any other
    ''' value, including "add" or empty, saves the current entry through SaveHeader while TABLE is
    ''' "HOLD" and with the invoice text set to str, then starts a new entry if the save succeeds.
    ''' </summary>
    Private Sub HOLDCLICK_Click(Optional ByVal str As String = "")

        Dim STableNAME As String
        Dim SagentInvoice As String
        Dim Vno As String = ""


        If str = "search" Then
            Dim holdF As New frmSearchdialog
            holdF.Tag = "HOLDSEARCH"
            If holdF.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Vno = holdF.SEARCHTXT.Text
            Else
                Exit Sub
            End If
        ElseIf str = "add" Then

        End If

        Try
            ' A restore is refused whenever the grid has any row count other than one, and the
            ' empty Catch ignores errors reading the grid.
            If PGrid.RowCount <> 1 And str = "search" Then
                Lstatus.Text = "Cancel/Save Current Record and UnHold Records"
                Exit Sub
            Else

            End If
        Catch ex As Exception
        End Try

        ' These are restored at the end even after an error, because the Catch below does not
        ' exit.
        STableNAME = TABLE
        SagentInvoice = TInvoice.Text

        Try
            TABLE = "HOLD"
            TInvoice.Text = str
            If str = "search" Then
                VIEWRowAdd(TABLE, Vno, "")
                DateValue = Now
                TDate.Text = Format(DateValue, "dddd,  dd , MMMM,  yyyy")

                ' Deleting both hold tables after loading means a held voucher can be restored
                ' only once. Quotes are doubled for the SQL literal.
                Cmd_Execute("delete from hold_header where vno='" & Vno.Replace("'", "''") & "' ")
                Cmd_Execute("delete from hold_body where vno='" & Vno.Replace("'", "''") & "' ")
                Lstatus.Text = ""
            Else
                If SaveHeader() Then BTNNew_Click(Nothing, Nothing)
            End If

        Catch ex As Exception
            Lstatus.Text = ex.Message
        End Try

        ' Mode becomes NEW on every path that reaches here, including a failed save.
        Mode = "NEW"

        TInvoice.Text = SagentInvoice
        TABLE = STableNAME

    End Sub



    ''' <summary>
    ''' Acts only when Label31 is visible, the account type is not 1 and the cash receipt box is
    ''' hidden.
    ''' </summary>
    Public Sub f3_mode_of_payment()
        If Label31.Visible = True Then
            ' The account type is also kept on TAccount.AccessibleDescription.
            Dim AccountType As Integer = SingleInteger("Select accounttype from Master_Account Where ID='" & Convert.ToString(TAccount.Tag).Replace("'", "''") & "'", False)
            TAccount.AccessibleDescription = AccountType
            If AccountType <> 1 Then
                If TCashreceipt.Visible = False Then
                    ' With a balance, the cash receipt becomes invoice minus card: invoice 500 and
                    ' card 200 give 300, balance 0 and term CASH. If card equals invoice the term
                    ' is CREDITCARD; otherwise the remainder goes to balance as CREDIT.
                    If Val(LInvoicevalue.Text) <> 0 Then
                        If Val(LCBalance.Text) <> 0 Then
                            TCashreceipt.Text = Val(LInvoicevalue.Text) - Val(LCard.Text)
                            LCBalance.Text = 0
                            LTERM.Text = "CASH"
                        ElseIf Val(LInvoicevalue.Text) = Val(LCard.Text) Then
                            LTERM.Text = "CREDITCARD"
                        Else
                            TCashreceipt.Text = 0
                            LCBalance.Text = Val(LInvoicevalue.Text) - Val(LCard.Text)

                            LTERM.Text = "CREDIT"
                        End If
                    Else
                        ' On a zero invoice the term toggles between CREDIT and CASH.
                        If LTERM.Text = "CREDIT" Then
                            LTERM.Text = "CASH"
                        Else
                            Me.LTERM.Text = "CREDIT"
                        End If
                    End If
                End If
            End If
        End If
    End Sub


    Public Sub Edit_SET_Cursor()
        Try
            NetAmount.ReadOnly = True
            ' Targets the second-to-last row. Errors, such as fewer than two rows, are ignored.
            PGrid.CurrentCell = PGrid.Rows(PGrid.Rows.Count - 2).Cells(NetAmount.Name)
        Catch ex As Exception
        End Try
    End Sub

    Public Sub LoadCompany()
        Dim DtTempTable As New DataTable
        ' CList is rebuilt from the first column of Master_Company, in query order.
        CList.Clear()
        DtTempTable = Get_Datatable("Select Name from Master_Company")
        Dim I As Integer
        For I = 0 To DtTempTable.Rows.Count - 1
            CList.Add(DtTempTable.Rows(I).Item(0))
        Next
    End Sub
    Public Sub Change_Company()
        ' The company changes only for an unsaved voucher (VNoId 0) on a non-estimated form.
        If VNoId = 0 And Me.AccessibleName <> "ESTIMATED" Then
            Dim sOldCaption As String = MAINFORM.CompanyName.Caption
            Dim oOldCompanyTag As Object = MAINFORM.CompanyName.Tag
            Dim oOldPrefix As Object = TInvoice.Tag
            Try
                Dim s As String = ""
                Dim i As Integer
                ' This picks the first company after the current one in the list that differs,
                ' wrapping round. With one company, nothing changes.
                Dim StartIndex As Integer = CList.IndexOf(MAINFORM.CompanyName.Caption) + 1
                For i = 0 To CList.Count - 1
                    s = MAINFORM.CompanyName.Caption
                    ' With CList A, B, C and caption B, StartIndex is 2, so C is tried first and
                    ' chosen. An unlisted caption gives IndexOf -1 and a start of 0.
                    If s <> CList((StartIndex + i) Mod CList.Count) Then
                        MAINFORM.CompanyName.Caption = CList((StartIndex + i) Mod CList.Count)
                        s = MAINFORM.CompanyName.Caption
                        Exit For
                    End If
                Next
                ' The company id, voucher prefix and invoice number are then recomputed for the
                ' new company.
                MAINFORM.CompanyName.Tag = SingleInteger("Select id from master_company where Name='" & MAINFORM.CompanyName.Caption.Replace("'", "''") & "'", False)
                TInvoice.Tag = SingleString("select Defaultprefix from settings_voucherprefix Where formname='" & Salestype.Text.Replace("'", "''") & "'")
                TInvoice.Text = InvoiceID(Salestype.Text, TABLE & "_Header", Val(MAINFORM.Username.Tag), "", CInt(Val(TAccount.Tag)), Format(DateValue, "dd/MM/yy"), TInvoice.Tag)
            Catch ex As Exception
                ' Any failure restores the previous caption, company id and prefix.
                MAINFORM.CompanyName.Caption = sOldCaption
                MAINFORM.CompanyName.Tag = oOldCompanyTag
                TInvoice.Tag = oOldPrefix
                Lstatus.Text = ex.Message
            End Try
        End If
    End Sub

End Class
