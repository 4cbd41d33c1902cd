' Handles four click actions on the sales entry form: editing shipping and e-way bill details,
' setting a TCS percentage, entering a message, and starting a credit note from an existing
' invoice. Shipping and transport details live in form-level fields that are copied into the
' shipping dialog and copied back only on OK. The credit-note search briefly points TABLE at the
' base transaction table and loads the chosen invoice with StopCreditNote set. It then restores
' both and gives the form a new number in the return table.
Imports Microsoft.SqlServer.Management.Smo
Imports Microsoft.SqlServer.Management.Common
Imports DevExpress.Spreadsheet
Imports QRCoder
Imports Newtonsoft.Json
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors

Partial Public Class MASTER_SALES_GST_NEW
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Shows the number of the original invoice a credit note refers to; set after an invoice is
    ''' loaded in the credit-note search.
    ''' </summary>
    Private WithEvents LTowards_VNo As Label

    ''' <summary>
    ''' Fills the dialog's billing side from the account in TAccount.Tag and its shipping side from
    ''' the form's fields, then copies the edited values back only when the dialog returns OK.
    ''' </summary>
    Private Sub Lship_Click(sender As Object, e As EventArgs)
        Dim ShipForm As New frmShipping
        Dim Dt1 As New DataTable
        ' Only Pin is null-guarded in the query. A null second address, phone, GST number or
        ' state is shown as empty text.
        Dt1 = General_Class.Get_Datatable("Select FullName,Address1,Address2,City,isnull(Pin,'') as PIN,Phone1,Registerno,State from Master_Account Where ID='" & TAccount.Tag & "'")
        ' With no matching account row the billing boxes stay blank, but the dialog still opens
        ' with the stored shipping details.
        If Dt1.Rows.Count <> 0 Then
            ShipForm.TName.Text = Dt1.Rows(0)("Fullname")
            ShipForm.TAddress1.Text = Dt1.Rows(0)("Address1")
            ShipForm.TAddress2.Text = Dt1.Rows(0)("Address2").ToString
            ShipForm.TCity.Text = Dt1.Rows(0)("City")
            ShipForm.TPin.Text = Dt1.Rows(0)("Pin")
            ShipForm.TPhone.Text = Dt1.Rows(0)("Phone1").ToString
            ShipForm.TGST.Text = Dt1.Rows(0)("Registerno").ToString
            ShipForm.TState.Text = Dt1.Rows(0)("State").ToString
            Try
                ' The state code is the first two characters of the GST number, so a number
                ' beginning "33" gives "33". A number shorter than two characters makes Substring
                ' throw, and the empty catch leaves the state code unchanged.
                ShipForm.TStatecode.Text = ShipForm.TGST.Text.ToString.Substring(0, 2)
            Catch ex As Exception

            End Try

        End If

        ' Val turns an empty or non-numeric tag into 0.
        ShipForm.AccountId = Val(TAccount.Tag)
        ShipForm.SName.Text = SName
        ShipForm.SAddress1.Text = SAddress1
        ShipForm.SAddress2.Text = SAddress2
        ShipForm.SCity.Text = SCity
        ShipForm.SPhone.Text = SPhone
        ShipForm.SPin.Text = SPin
        ShipForm.TVehicle.Text = SVehicle
        ShipForm.TCharges.Text = SCharges
        ShipForm.TDeliveryDetails.Text = SDeliveryDetails
        ShipForm.TDeliveryBy.text = LDeliveryBoy_Text
        ShipForm.TVerifiedby.Text = SVerifiedBy
        ShipForm.TOtherreferrence.Text = SOtherreferrence
        ShipForm.TEWayBill.Text = EWayBilltxt.Text
        ShipForm.TIrncode.Text = IRNCode.Text
        ShipForm.TAckNo.Text = AckNotxt.Text

        ShipForm.Transin.Text = Transin
        ShipForm.Transporter.Text = Transporter
        ShipForm.Distance.Text = Distance
        ShipForm.TransMode.text = TransMode
        ShipForm.Transporter.Text = Transporter
        ShipForm.VehType.text = VehType
        ShipForm.TransDocNo.Text = TransDocNo
        ShipForm.TransDocDate.Text = TransDocDate
        ShipForm.EWayBDate.Text = EWayBDate
        ShipForm.SignedInvoice.Text = SignedInvoice
        ShipForm.SignedQR.Text = SignedQR
        ShipForm.AckDate.Text = AckDate
        ShipForm.CMB_Shipping.text = LName.Text
        ' On cancel nothing below runs, so the form keeps its earlier shipping values.
        If ShipForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            SName = ShipForm.SName.Text
            SAddress1 = ShipForm.SAddress1.Text
            SAddress2 = ShipForm.SAddress2.Text
            SCity = ShipForm.SCity.Text
            SPin = ShipForm.SPin.Text
            SPhone = ShipForm.SPhone.Text
            SVehicle = ShipForm.TVehicle.Text
            SCharges = ShipForm.TCharges.Text
            SDeliveryDetails = ShipForm.TDeliveryDetails.Text
            LDeliveryBoy_Text = ShipForm.TDeliveryBy.text
            SVerifiedBy = ShipForm.TVerifiedby.Text
            LName.Text = ShipForm.CMB_Shipping.text
            SOtherreferrence = ShipForm.TOtherreferrence.Text
            EWayBilltxt.Text = ShipForm.TEWayBill.Text
            IRNCode.Text = ShipForm.TIrncode.Text
            AckNotxt.Text = ShipForm.TAckNo.Text
            Transin = ShipForm.Transin.Text
            Transporter = ShipForm.Transporter.Text
            Distance = ShipForm.Distance.Text
            TransMode = ShipForm.TransMode.text
            VehType = ShipForm.VehType.text
            TransDocNo = ShipForm.TransDocNo.Text
            TransDocDate = ShipForm.TransDocDate.Text
            EWayBDate = ShipForm.EWayBDate.Text
            SignedInvoice = ShipForm.SignedInvoice.Text
            SignedQR = ShipForm.SignedQR.Text
            AckDate = ShipForm.AckDate.Text
        End If
    End Sub
    ''' <summary>
    ''' Reuses the discount dialog as a percentage prompt with its reason panel hidden. Both
    ''' directions go through Val, so an entry like "1.5x" is stored as 1.5 and text with no leading
    ''' number as 0. Summations then recalculates the totals with the new rate.
    ''' </summary>
    Private Sub LTCS_Click(sender As Object, e As EventArgs)
        Dim f As New frmdiscount
        f.TDiscountReason.Text = "Enter TCS Charges(%)"
        f.TopMost = True
        f.Nametxt.Text = Val(LTCS.Text)
        f.PReason.Visible = False
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            LTCS.Text = Val(f.Nametxt.Text)
            Summations("")
        End If
    End Sub
    Private Sub TMessage_Click(sender As Object, e As EventArgs)
        ' The current message is passed in as the dialog's starting text.
        TMessage.Text = General_Class.Cus_Msg_Box("Message", "Enter Message", True, TMessage.Text, "OK")
    End Sub
    Private Sub BTN_Sales_Search_for_Credit_Note_Click(sender As Object, e As EventArgs)
        ' Searching is only allowed when the grid holds exactly one row; any other count means
        ' entered lines must be saved or cancelled first.
        If PGrid.RowCount <> 1 Then
            Lstatus.Text = "Cancel/Save Current Records!, Can't Search"
            Exit Sub
        End If
        Mode = "EDIT"
        ' For example, a TABLE of "SalesReturn" gives "SALES", so the search and lookups use
        ' SALES_HEADER.
        Dim Trans As String = TABLE.ToUpper.Replace("RETURN", "")
        Using Dialog As New frmSearchdialog
            Dialog.Table_Name = Trans & "_HEADER"
            Dialog.Tag = "INVOICE"
            Dim SearchingString As String = ""
            Dialog.AccessibleName = "Top"
            If Dialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Quotes are doubled before the number goes into the query. A number with no
                ' header row ends the search silently, leaving Mode as "EDIT".
                If General_Class.SingleInteger("Select Count(*) from " & Trans & "_Header where VNo='" & Dialog.SEARCHTXT.Text.Replace("'", "''") & "'", False) = 0 Then Exit Sub
                ' Search text made only of spaces and dots clears the form instead of loading a
                ' bill.
                If Dialog.SEARCHTXT.Text.Replace(" ", "").Replace(".", "") = "" Then
                    Try
                        Clear()
                    Catch ex As Exception

                    End Try

                    Exit Sub
                End If
                ' A bill whose TaxType is "CANCELSALES" cannot be the basis of a credit note.
                If General_Class.SingleString("Select TaxType from " & Trans & "_Header Where VNo='" & Dialog.SEARCHTXT.Text.Replace("'", "''") & "'") = "CANCELSALES" Then
                    MsgBox(Dialog.SEARCHTXT.Text & " Bill Cancelled")
                    Exit Sub
                End If
                Me.AccessibleName = "NEW"
                Mode = "NEW"
                Me.AccessibleDescription = Dialog.SEARCHTXT.Text
                TInvoice.Text = Dialog.SEARCHTXT.Text
                Dim Oldtable As String = TABLE
                ' The Finally block resets StopCreditNote and restores TABLE even when
                ' ViewDataInfo throws; the error itself is discarded.
                Try
                    Oldtable = TABLE
                    TABLE = Trans
                    StopCreditNote = True
                    ViewDataInfo()
                Catch ex As Exception

                Finally
                    StopCreditNote = False
                    TABLE = Oldtable
                End Try
                ' TInvoice still holds the loaded invoice's number here, so it is kept in the
                ' label before being replaced.
                LTowards_VNo.Text = TInvoice.Text
                ' Gives the credit note its own number for the return table's header, with the
                ' date passed as dd/MM/yy.
                TInvoice.Text = General_Class.InvoiceID(Salestype.Text, TABLE & "_Header", Val(MAINFORM.Username.Tag), "", Val(TAccount.Tag), Format(DateValue, "dd/MM/yy"), TInvoice.Tag)
                Me.AccessibleName = ""
            End If
        End Using
    End Sub
End Class
