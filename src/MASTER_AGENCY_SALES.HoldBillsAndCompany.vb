' Runs the sales form's extra actions: toggling tax type and payment term, parking the current
' bill as a held voucher or restoring one, focusing the grid's net-amount cell, and switching
' between companies. The hold and company routines share the form's TABLE, Mode and TInvoice state
' with other form methods. HOLDCLICK_Click swaps TABLE and the invoice number temporarily and
' always puts them back. LoadCompany must fill CList before Change_Company can step through it.
Partial Public Class MASTER_AGENCY_SALES
    Inherits DevExpress.XtraEditors.XtraForm

    Private WithEvents LInvoicevalue As System.Windows.Forms.Label
    Private WithEvents LTERM As System.Windows.Forms.Label
    Private WithEvents Label31 As System.Windows.Forms.Label
    Private WithEvents TDate As System.Windows.Forms.Label
    Private WithEvents LCBalance As System.Windows.Forms.Label
    Private WithEvents LCard As System.Windows.Forms.Label
    Private WithEvents LTaxType As System.Windows.Forms.Label
    Private WithEvents TAccount As System.Windows.Forms.Label

#Region "Variables"
#End Region
#Region "UserDefined-function"
    ''' <summary>
    ''' Flips between the two tax labels; any text other than "STATE TAX", including empty, becomes
    ''' "STATE TAX".
    ''' </summary>
    Public Sub TaxType()
        If LTaxType.Text = "STATE TAX" Then
            LTaxType.Text = "INTER STATE TAX"
        Else
            LTaxType.Text = "STATE TAX"
        End If
    End Sub
    ''' <summary>
    ''' With "search", a held voucher chosen in the search dialog is reloaded into the form. Any
    ''' other value saves the current bill under a new hold number and then clears the form.
    ''' </summary>
    Private Sub HOLDCLICK_Click(Optional str As String = "")

        Dim TEXT As String = ""
        If str = "search" Then
            Dim SEARCH As New frmSearchdialog
            SEARCH.Tag = "HOLDSEARCH"
            If SEARCH.ShowDialog = Windows.Forms.DialogResult.OK Then
                TEXT = SEARCH.SEARCHTXT.Text
            Else
                Exit Sub
            End If
        ElseIf str = "add" Then

        End If
        Try
            ' Restoring is refused while the grid holds more than its single row, so an unsaved
            ' bill is not mixed with held rows; grid errors here are ignored.
            If Not PGrid.RowCount = 1 And str = "search" Then
                Lstatus.Text = "Cancel/Save Current Record and UnHold Records"
                Exit Sub
            End If
        Catch
        End Try
        Dim TBL As String
        Dim INVO As String
        ' The caller's table and invoice number are kept so they can be restored after the hold
        ' work, whichever branch ran.
        TBL = TABLE
        INVO = TInvoice.Text
        Try
            TABLE = "HOLD"
            ' The next hold number is one above the highest numeric part of existing "H-"
            ' vouchers, so with H-7 the highest, this gives H-8.
            TInvoice.Text = "H-" & (General_Class.SingleInteger("Select MAX(CONVERT(BIGINT,REPLACE(VNO,'H-',''))) FROM HOLD_HEADER WHERE VNO LIKE 'H-%'", False) + 1)
            If str = "search" Then
                VIEWRowAdd(TABLE, TEXT, "")
                DateValue = Now
                TDate.Text = Format(DateValue, "ddd,dd-MM-yyyy")
                ' The restored voucher's header and body rows are removed so it is no longer
                ' listed as held; quotes are doubled for the SQL literal.
                General_Class.Cmd_Execute("delete from hold_header where vno='" & Replace(TEXT, "'", "''") & "' ")
                General_Class.Cmd_Execute("delete from hold_body where vno='" & Replace(TEXT, "'", "''") & "' ")
                Lstatus.Text = ""
            Else
                Mode = "NEW"
                ' The hold number is kept here while saving and cleared again after the Try block.
                TInvoice.AccessibleDescription = TInvoice.Text
                If SaveHeader() Then
                    Try
                        General_Class.Set_PrintInfo("HOLD", TInvoice.Text, False, "", 0, "")
                    Catch EX As Exception
                    End Try

                    BTNNew_Click(Nothing, Nothing)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        TInvoice.AccessibleDescription = ""
        Mode = "NEW"
        TInvoice.Text = INVO
        TABLE = TBL
    End Sub
    ''' <summary>
    ''' Runs only when Label31 is shown, the account type is not 1 and the cash receipt box is
    ''' hidden. For an invoice of 1000 with 300 on card and a nonzero balance, the receipt becomes
    ''' 700 and the term CASH. With a zero balance, a card of 1000 gives CREDITCARD, while 300 gives
    ''' a balance of 700 and the term CREDIT. A zero invoice value just toggles CREDIT and CASH.
    ''' </summary>
    Public Sub f3_mode_of_payment()
        If Label31.Visible Then
            Dim TAccType As Integer
            TAccType = General_Class.SingleInteger("Select accounttype from Master_Account Where ID='" & TAccount.Tag & "'", False)
            TAccount.AccessibleDescription = TAccType
            If Not TAccType = 1 Then
                If TCashreceipt.Visible = False Then

                    If Not Val(LInvoicevalue.Text) = 0 Then
                        If Not Val(LCBalance.Text) = 0 Then
                            TCashreceipt.Text = Val(LInvoicevalue.Text) - Val(LCard.Text)
                            LCBalance.Text = 0
                            LTERM.Text = "CASH"
                        Else
                            If Val(LInvoicevalue.Text) = Val(LCard.Text) Then
                                LTERM.Text = "CREDITCARD"
                            Else
                                TCashreceipt.Text = 0
                                LCBalance.Text = Val(LInvoicevalue.Text) - Val(LCard.Text)
                                LTERM.Text = "CREDIT"
                            End If
                        End If
                    Else
                        If LTERM.Text = "CREDIT" Then
                            LTERM.Text = "CASH"
                        Else
                            LTERM.Text = "CREDIT"
                        End If
                    End If
                End If
            End If
        End If
    End Sub
    Public Sub Edit_SET_Cursor()
        Try
            NetAmount.ReadOnly = True
            ' Targets the second-to-last row; any failure, such as too few rows, is swallowed.
            PGrid.CurrentCell = PGrid.Rows(PGrid.Rows.Count - 2).Cells(NetAmount.Name)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds CList from scratch in the order the query returns names.
    ''' </summary>
    Public Sub LoadCompany()
        Dim DtCompany As New DataTable
        CList.Clear()
        DtCompany = General_Class.Get_Datatable("Select Name from Master_Company")
        For ij As Integer = 0 To DtCompany.Rows.Count - 1
            CList.Add(DtCompany.Rows(ij).Item(0))
        Next
    End Sub
#End Region
    Public Sub Change_Company()
        ' Only allowed before the voucher has an id and outside the estimate form.
        If VNoId = 0 And Me.AccessibleName <> "ESTIMATED" Then
            ' Caption, company id and prefix are saved so a failed lookup leaves the previous
            ' company in place.
            Dim oldCaption As String = MAINFORM.CompanyName.Caption
            Dim oldTag As Object = MAINFORM.CompanyName.Tag
            Dim oldPrefix As Object = TInvoice.Tag
            Try
                Dim cpname As String
                cpname = ""
                ' This picks the first company after the current one in the list whose name
                ' differs, wrapping round, so with A, B and C it goes A, B, C, A. With one, the
                ' caption stays the same.
                Dim StartIndex As Integer = CList.IndexOf(MAINFORM.CompanyName.Caption) + 1
                For I As Integer = 0 To CList.Count - 1
                    cpname = MAINFORM.CompanyName.Caption
                    If cpname <> CList((StartIndex + I) Mod CList.Count) Then
                        MAINFORM.CompanyName.Caption = CList((StartIndex + I) Mod CList.Count)
                        cpname = MAINFORM.CompanyName.Caption
                        Exit For
                    End If
                Next
                MAINFORM.CompanyName.Tag = General_Class.SingleInteger("Select id from master_company where Name='" & Replace(MAINFORM.CompanyName.Caption, "'", "''") & "'", False)
                TInvoice.Tag = General_Class.SingleString("select Defaultprefix from settings_voucherprefix Where formname='" & Salestype.Text & "'")
                ' The invoice number is regenerated for the new company, using the sales type, the
                ' table's header, the user, the account and the date.
                TInvoice.Text = General_Class.InvoiceID(Salestype.Text, TABLE + "_Header", Val(MAINFORM.Username.Tag), "", Val(TAccount.Tag), Format(DateValue, "dd/MM/yy"), TInvoice.Tag)
            Catch ex As Exception
                MAINFORM.CompanyName.Caption = oldCaption
                MAINFORM.CompanyName.Tag = oldTag
                TInvoice.Tag = oldPrefix
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub
End Class
