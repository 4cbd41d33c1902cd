' Handles click actions on a sales entry form: the shipping and e-way details dialog, the TCS
' rate, the message text, a search that bases a credit note on an existing invoice, the location
' choice, report and bulk-invoice windows, and bill reprints. The shipping values live in
' form-level fields that the shipping dialog reads and writes back. The credit-note search briefly
' swaps the shared TABLE name and the StopCreditNote flag so that ViewDataInfo loads the source
' invoice, then gives the form a new voucher number. The window-opening handlers first look for an
' open MAINFORM document with the same caption and select it instead of opening a second copy.
Imports System.IO

Partial Public Class MASTER_AGENCY_SALES_old
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Set by the credit-note search to the voucher number of the invoice the note was loaded from,
    ''' before TInvoice is replaced by a new number.
    ''' </summary>
    Private WithEvents LTowards_VNo As System.Windows.Forms.Label

    ''' <summary>
    ''' Fills the shipping dialog with the customer's details from Master_Account, found by
    ''' TAccount.Tag, and with the current form-level shipping and e-way values. Edits are copied
    ''' back only on OK, so Cancel leaves every field as it was.
    ''' </summary>
    Private Sub Lship_Click(sender As System.Object, e As System.EventArgs)
        Dim Frmship As frmShipping = New frmShipping()
        Dim dt As DataTable = New DataTable()
        ' Pin and Phone1 are wrapped in ISNULL so they can be assigned without ToString; the other
        ' nullable columns go through ToString instead. Single quotes in the tag are doubled to
        ' keep it inside the quoted literal.
        dt = Get_Datatable("Select FullName,Address1,Address2,City,isnull(Pin,'') as PIN,ISNULL(Phone1,'') AS Phone1,Registerno,State from Master_Account Where ID='" & Replace(CStr(TAccount.Tag), "'", "''") & "'")
        If dt.Rows.Count <> 0 Then
            Frmship.TName.Text = dt.Rows(0)("Fullname")
            Frmship.TAddress1.Text = dt.Rows(0)("Address1").ToString
            Frmship.TAddress2.Text = dt.Rows(0)("Address2").ToString
            Frmship.TCity.Text = dt.Rows(0)("City").ToString
            Frmship.TPin.Text = dt.Rows(0)("Pin")
            Frmship.TPhone.Text = dt.Rows(0)("Phone1")
            Frmship.TGST.Text = dt.Rows(0)("Registerno").ToString
            Frmship.TState.Text = dt.Rows(0)("State").ToString
            ' The state code is the first two characters of the registration number, so "33ABC"
            ' gives "33". A value shorter than two characters throws, and the empty Catch leaves
            ' TStatecode untouched.
            Try
                Frmship.TStatecode.Text = Frmship.TGST.Text.ToString.Substring(0, 2)
            Catch ex As Exception

            End Try
        End If
        ' Val turns a missing or non-numeric tag into 0.
        Frmship.AccountId = Val(TAccount.Tag)
        Frmship.SName.Text = SName
        Frmship.SAddress1.Text = SAddress1
        Frmship.SAddress2.Text = SAddress2
        Frmship.SCity.Text = SCity
        Frmship.SPhone.Text = SPhone
        Frmship.SPin.Text = SPin
        Frmship.TVehicle.Text = SVehicle
        Frmship.TCharges.Text = SCharges
        Frmship.TDeliveryDetails.Text = SDeliveryDetails
        Frmship.TDeliveryBy.Text = LDeliveryBoy_Text
        Frmship.TVerifiedby.Text = SVerifiedBy
        Frmship.TOtherreferrence.Text = SOtherreferrence
        Frmship.TEWayBill.Text = EWayBilltxt.Text
        Frmship.TIrncode.Text = IRNCode.Text
        Frmship.TAckNo.Text = AckNotxt.Text
        Frmship.Transin.Text = Transin
        Frmship.Transporter.Text = Transporter
        Frmship.Distance.Text = Distance
        Frmship.TransMode.Text = TransMode
        Frmship.Transporter.Text = Transporter
        Frmship.VehType.Text = VehType
        Frmship.TransDocNo.Text = TransDocNo
        Frmship.TransDocDate.Text = TransDocDate
        Frmship.EWayBDate.Text = EWayBDate
        Frmship.SignedInvoice.Text = SignedInvoice
        Frmship.SignedQR.Text = SignedQR
        Frmship.AckDate.Text = AckDate
        Frmship.CMB_Shipping.Text = LName.Text
        ' LName takes the shipping name picked in CMB_Shipping only when the dialog returns OK.
        If Frmship.ShowDialog() = Windows.Forms.DialogResult.OK Then
            SName = Frmship.SName.Text
            SAddress1 = Frmship.SAddress1.Text
            SAddress2 = Frmship.SAddress2.Text
            SCity = Frmship.SCity.Text
            SPin = Frmship.SPin.Text
            SPhone = Frmship.SPhone.Text
            SVehicle = Frmship.TVehicle.Text
            SCharges = Frmship.TCharges.Text
            SDeliveryDetails = Frmship.TDeliveryDetails.Text
            LDeliveryBoy_Text = Frmship.TDeliveryBy.Text
            SVerifiedBy = Frmship.TVerifiedby.Text
            LName.Text = Frmship.CMB_Shipping.Text
            SOtherreferrence = Frmship.TOtherreferrence.Text
            EWayBilltxt.Text = Frmship.TEWayBill.Text
            IRNCode.Text = Frmship.TIrncode.Text
            AckNotxt.Text = Frmship.TAckNo.Text
            Transin = Frmship.Transin.Text
            Transporter = Frmship.Transporter.Text
            Distance = Frmship.Distance.Text
            TransMode = Frmship.TransMode.Text
            VehType = Frmship.VehType.Text
            TransDocNo = Frmship.TransDocNo.Text
            TransDocDate = Frmship.TransDocDate.Text
            EWayBDate = Frmship.EWayBDate.Text
            SignedInvoice = Frmship.SignedInvoice.Text
            SignedQR = Frmship.SignedQR.Text
            AckDate = Frmship.AckDate.Text
        End If
    End Sub
    ''' <summary>
    ''' Reuses the discount dialog as a TCS percentage prompt, with the reason panel hidden. On OK,
    ''' Val turns non-numeric input into 0, and Summations then recalculates the totals with the new
    ''' rate.
    ''' </summary>
    Private Sub LTCS_Click(sender As System.Object, e As System.EventArgs)
        Dim Dis As New frmdiscount
        Dis.TDiscountReason.Text = "Enter TCS Charges(%)"
        Dis.TopMost = True
        Dis.Nametxt.Text = Val(LTCS.Text)
        Dis.PReason.Visible = False
        If Dis.ShowDialog = Windows.Forms.DialogResult.OK Then
            LTCS.Text = Val(Dis.Nametxt.Text)
            Summations("")
        End If
    End Sub
    Private Sub TMessage_Click(sender As System.Object, e As System.EventArgs)
        ' The message box opens with the current text and its result replaces it.
        TMessage.Text = Cus_Msg_Box("Message", "Enter Message", True, TMessage.Text, "OK")
    End Sub
    ''' <summary>
    ''' Loads an existing invoice into this return form so that a credit note can be raised against
    ''' it. The search is refused unless the grid holds exactly one row.
    ''' </summary>
    Private Sub BTN_Sales_Search_for_Credit_Note_Click(sender As System.Object, e As System.EventArgs)
        If PGrid.RowCount <> 1 Then
            Lstatus.Text = "Cancel/Save Current Records!, Can't Search"
            Exit Sub
        End If
        Mode = "EDIT"
        ' Drops "RETURN" from the upper-cased table name, so "SALESRETURN" becomes "SALES" and the
        ' search runs on SALES_HEADER.
        Dim Invtype As String = TABLE.ToUpper.Replace("RETURN", "")
        Using FRM_search As New frmSearchdialog
            FRM_search.Table_Name = Invtype & "_HEADER"
            FRM_search.Tag = "INVOICE"
            Dim SearchStr As String = ""
            FRM_search.AccessibleName = "Top"
            If FRM_search.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' A search text that is empty once spaces and dots are removed clears the form
                ' instead of loading anything.
                If FRM_search.SEARCHTXT.Text.Replace(" ", "").Replace(".", "") = "" Then
                    Try
                        Clear()
                    Catch ex As Exception
                    End Try
                    Exit Sub
                End If
                ' An unknown voucher number exits without changes, but Mode stays "EDIT" as set
                ' above.
                If SingleInteger("Select Count(*) from " & Invtype & "_Header where VNo='" & Replace(FRM_search.SEARCHTXT.Text, "'", "''") & "'", False) = 0 Then Exit Sub

                ' Bills whose TaxType is "CANCELSALES" are reported as cancelled and are not
                ' loaded.
                If SingleString("Select TaxType from " & Invtype & "_Header Where VNo='" & Replace(FRM_search.SEARCHTXT.Text, "'", "''") & "'") = "CANCELSALES" Then
                    MsgBox(FRM_search.SEARCHTXT.Text & " Bill Cancelled")
                    Exit Sub
                End If
                ' Mode and AccessibleName are "NEW" while the source invoice loads, and
                ' AccessibleDescription holds its voucher number.
                Me.AccessibleName = "NEW"
                Mode = "NEW"
                Me.AccessibleDescription = FRM_search.SEARCHTXT.Text
                TInvoice.Text = FRM_search.SEARCHTXT.Text
                Dim Ty As String = TABLE
                ' ViewDataInfo reads from the TABLE in effect when it runs, so TABLE points at the
                ' source invoice tables while StopCreditNote is set. Finally restores both values
                ' even if the load throws, and any such error is swallowed.
                Try
                    TABLE = Invtype
                    StopCreditNote = True
                    ViewDataInfo()
                Catch ex As Exception

                Finally
                    StopCreditNote = False
                    TABLE = Ty
                End Try
                ' The source voucher number is kept here first, because TInvoice is then
                ' overwritten with a fresh number from InvoiceID for the restored return table.
                LTowards_VNo.Text = TInvoice.Text
                TInvoice.Text = InvoiceID(Salestype.Text, TABLE & "_Header", Val(MAINFORM.Username.Tag), "", Val(TAccount.Tag), Format(DateValue, "dd/MM/yy"), TInvoice.Tag)
                BTNReprint.Visible = True
                Me.AccessibleName = ""
            End If
        End Using
    End Sub
    ''' <summary>
    ''' Runs only when the grid has exactly one row and the user's Location column is 0. The chosen
    ''' location is shown on the form and also saved as the company's defaultLocation. All errors
    ''' are swallowed.
    ''' </summary>
    Private Sub LLocation_Click(sender As System.Object, e As System.EventArgs)
        Try
            If PGrid.RowCount <> 1 Then Exit Sub
            Dim ok As Integer = SingleInteger("Select Location from Master_User Where Id='" & Val(MAINFORM.Username.Tag) & "'", False)
            If ok = 0 Then
                Dim frmString As New frmSearchdialog
                ' With location-wise stock (flag 1), the dialog receives the current location id.
                If LOCATION_WISE_STOCK_MAINTAIN = 1 Then frmString.LocationID = Val(LLocation.Tag)
                frmString.Tag = "Location"
                frmString.TABLENAME = "Location"
                frmString.AccessibleDescription = "STOPENTER"
                frmString.Text = LLocation.Name
                If frmString.ShowDialog = Windows.Forms.DialogResult.OK Then
                    LLocation.Tag = Val(frmString.SEARCHTXT.Tag)
                    LLocation.Text = frmString.SEARCHTXT.Text
                    Cmd_Execute("Update Master_Company Set defaultLocation='" & Val(LLocation.Tag) & "' Where ID='" & Val(MAINFORM.CompanyName.Tag) & "'")
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Reads TEMPSALES.TXT from the startup folder and splits it on backticks. Parts 0 and 1 become
    ''' the report's Tag and AccessibleDescription. A file without a backtick yields one part, so
    ''' arr(1) throws after Tag is set, and the error is swallowed.
    ''' </summary>
    Private Sub BTN_TempSalesreport_Click(sender As System.Object, e As System.EventArgs)
        Dim path As String = Application.StartupPath & "\TEMPSALES.TXT"
        Dim Reportname As String = ""
        Dim lineinfo As String
        Using tr As New StreamReader(path)
            lineinfo = tr.ReadToEnd
        End Using
        Dim arr() As String = lineinfo.Split("`"c)
        Try
            MAINFORM.Tempsales.Tag = arr(0)
            MAINFORM.Tempsales.AccessibleDescription = arr(1)
        Catch ex As Exception

        End Try
        ' The #...# placeholders in the title are filled from the report's filters and date range.
        MAINFORM.Tempsales.Description = "#textname1# #textname2# #textname3# #textname4#" & " " & "Sales Bill Detailed Summary from" & " " & "#fromdate#" & " " & "To" & " " & "#todate#"
        ' Defines the filters, one per line, each as four $-separated fields: placeholder, source
        ' token, label and a trailing 1 or 0; Salesman alone has 0.
        MAINFORM.Tempsales.AccessibleName = "#quick#$none$Quick$1" & ControlChars.NewLine & "#fromdate#$none$Date From$1" & ControlChars.NewLine & "#todate#$none$Date To$1" & ControlChars.NewLine & "#textname1#$#CusGroup#$Customer Group$1" & ControlChars.NewLine & "#textname2#$#Customer#$Customer name$1" & ControlChars.NewLine & "#textname3#$#ProductGroup#$Product Group$1" & ControlChars.NewLine & "#textname4#$#Product#$Product Name$1" & ControlChars.NewLine & "#textname5#$#BatchNo#$Batch No$1" & ControlChars.NewLine & "#textname6#$#Vnoseries#$Voucher seriesr$1" & ControlChars.NewLine & "#textname7#$#Username#$Username$1" & ControlChars.NewLine & "#textname8#$#Salesman#$Salesman$0" & ControlChars.NewLine & "#textname9#$#Message#$Message$1"
        Dim k As Integer = 0
        Dim ActualCaption As String = MAINFORM.Tempsales.Caption
        Dim FormName = MAINFORM.Tempsales.Name

        ' If a document with the same caption is open, it is selected and k is set to 1, so the
        ' report is not loaded a second time.
        For jj = 0 To MAINFORM.DocumentManager1.View.Documents.Count - 1
            If MAINFORM.DocumentManager1.View.Documents(jj).Caption = ActualCaption Then
                MAINFORM.DocumentManager1.View.Documents(jj).Form.Select()
                k = 1
            End If
        Next

        If k = 0 Then
            MAINFORM.RibbonMinMize()
            MAINFORM.LoadReport(MAINFORM.Tempsales, ActualCaption, FormName)
        End If
    End Sub

    Private Sub BTNEstimatedSales_Click(sender As System.Object, e As System.EventArgs)
        ' Passes fixed arguments to MAINFORM.SalesGroup to open the estimated sales invoice.
        MAINFORM.SalesGroup("SALES", 101, "ESTIMATED", "", "Sales Invoice")
    End Sub


    ''' <summary>
    ''' Opens one Bulk Invoice window as an MDI child, or selects it if one is already open. Later
    ''' clicks find it by the caption "Bulk Invoice", so the caption set below must match the one
    ''' searched for.
    ''' </summary>
    Private Sub BTNBulkInvoice_Click(sender As System.Object, e As System.EventArgs)
        Dim k As Integer = 0
        For jj = 0 To MAINFORM.DocumentManager1.View.Documents.Count - 1
            If MAINFORM.DocumentManager1.View.Documents(jj).Caption = "Bulk Invoice" Then
                MAINFORM.DocumentManager1.View.Documents(jj).Form.Select()
                k = 1
            End If
        Next

        If k = 0 Then
            Dim GridFrm1 As New frmBulkinvoice
            GridFrm1.AccessibleName = "PRODUCT"
            GridFrm1.Text = "Bulk Invoice"
            GridFrm1.MdiParent = MAINFORM
            GridFrm1.Show()
        End If
    End Sub
    ''' <summary>
    ''' Reprints a bill in two steps: a search limited to the form's current date picks the voucher,
    ''' and a "Bill" dialog picks the print option. Both results go to Set_PrintInfo.
    ''' </summary>
    Sub oTHERbILL()
        Using frmString As New frmSearchdialog
            frmString.Table_Name = TABLE & "_HEADER"
            frmString.Tag = "INVOICE"
            Dim SearchStr As String = ""
            ' The voucher-prefix filter is built only when the DATESEARCH option is 1.
            If MAINFORM.GENERAL_OPTIONS_1("DATESEARCH") = 1 Then
                If TInvoice.Tag Is Nothing Then TInvoice.Tag = ""
                Try
                    ' The prefix is the text before the first hyphen, so "SI-105" gives "SI". Text
                    ' with no hyphen is used whole.
                    If TInvoice.Tag = "" Then TInvoice.Tag = TInvoice.Text.ToString.Split("-"c)(0)
                Catch ex As Exception

                End Try
                If TInvoice.Tag = "" Then
                    If TInvoice.Text.Contains("SI") Then TInvoice.Tag = "SI"
                    If TInvoice.Text.Contains("SP") Then TInvoice.Tag = "SP"
                End If
                ' Any non-empty tag becomes a LIKE prefix filter, e.g. "SI" gives " AND VNO LIKE
                ' 'SI%'".
                If TInvoice.Tag <> "" Then
                    SearchStr = " AND VNO LIKE '" & Replace(CStr(TInvoice.Tag), "'", "''") & "%'"
                ElseIf TInvoice.Tag.Contains("SI") = True Then
                    SearchStr = " AND VNO LIKE 'SI%'"
                ElseIf TInvoice.Tag.Contains("VI") = True Then
                    SearchStr = " AND VNO LIKE 'VI%'"
                ElseIf TInvoice.Tag.Contains("SP") = True Then
                    SearchStr = " AND VNO LIKE 'SP%'"
                ElseIf TInvoice.Tag.Contains("ES") = True Then
                    SearchStr = " AND VNO LIKE 'ES%'"
                End If
            End If
            Dim Cond As String = ""
            ' Except for SALESPERFORMA, a USER_WISE_SEARCH value containing "SALES_" limits the
            ' search to bills by the current user.
            If TABLE <> "SALESPERFORMA" Then
                If USER_WISE_SEARCH.ToUpper.Contains("SALES_") = True Then
                    Cond = "  And Username='" & Val(MAINFORM.Username.Tag) & "'"
                End If
            End If
            ' The search dialog receives its filter through AccessibleDescription: the form's
            ' DateValue as MM/dd/yyyy, followed by the prefix and user conditions.
            frmString.AccessibleDescription = " AND DATE='" & Format(DateValue, "MM/dd/yyyy") & "' " & SearchStr & Cond
            If frmString.ShowDialog = Windows.Forms.DialogResult.OK Then
                Using FFRA As New frmSearchdialog
                FFRA.Tag = "Bill"
                If FFRA.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Try
                        ' Non-admin users get no print when DISABLE_REPRINT_EXCEPT_ADMIN is 1 or
                        ' -1, since Math.Abs is applied. If reading the option throws, the error
                        ' is swallowed and printing goes ahead.
                        If Not (MAINFORM.Usertype.Caption = "ADMIN") Then
                            If Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1("DISABLE_REPRINT_EXCEPT_ADMIN"))) = 1 Then
                                Exit Sub
                            End If
                        End If
                    Catch ex As Exception

                    End Try
                    Dim VNo As String = frmString.SEARCHTXT.Text
                    ' Prints as "SALES_1", using the chosen voucher and the print option's text
                    ' and tag.
                    Call Set_PrintInfo("SALES_1", VNo, True, FFRA.SEARCHTXT.Text, FFRA.SEARCHTXT.Tag, "print")
                End If
                End Using
            End If
        End Using
    End Sub

End Class
