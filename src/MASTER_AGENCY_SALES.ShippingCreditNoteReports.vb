' Event handlers for a sales form. They open modal dialogs for shipping, TCS percentage, message,
' printer and location, and copy the results back into the form's fields. They also pick an
' existing sales invoice to base a credit note on, reprint a bill for the current date, open
' report and bulk-invoice windows, and pull a purchase voucher's lines into the product grid. Most
' handlers use a search dialog whose Tag, Table_Name and AccessibleDescription choose what it
' lists. The chosen value comes back in SEARCHTXT.Text and SEARCHTXT.Tag.
Imports DevExpress.Spreadsheet.Export.OpenDocument
Imports DevExpress.XtraEditors
Imports System.IO
Imports DevExpress.Utils
Imports System.Data.SqlClient
Imports Newtonsoft.Json

Partial Public Class MASTER_AGENCY_SALES
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents LLocation As System.Windows.Forms.Label
    Private WithEvents TMessage As System.Windows.Forms.Label
    ''' <summary>
    ''' Its text holds the TCS percentage as a number. LTCS_Click reads it with Val and writes it
    ''' back after the dialog.
    ''' </summary>
    Private WithEvents LTCS As System.Windows.Forms.Label
    ''' <summary>
    ''' After a credit-note search it shows the voucher number of the source sales invoice, because
    ''' TInvoice is then given a new number.
    ''' </summary>
    Private WithEvents LTowards_VNo As System.Windows.Forms.Label
    ''' <summary>
    ''' Holds the bill format name chosen in LPrinter_Click.
    ''' </summary>
    Private WithEvents TPrinter As System.Windows.Forms.Label

    ''' <summary>
    ''' Fills the shipping dialog with the billing party's details from Master_Account and the
    ''' form's current shipping, e-way bill and e-invoice values. Only when the dialog returns OK
    ''' are the edited values copied back into the same fields, so Cancel leaves everything
    ''' unchanged.
    ''' </summary>
    Private Sub Lship_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lship.Click
        Dim SHIPFORM As New frmShipping
        Dim dt As New DataTable
        ' The account id comes from TAccount.Tag, with single quotes doubled before it goes into
        ' the SQL text.
        dt = Get_Datatable("Select FullName,Address1,Address2,City,isnull(Pin,'') as PIN,ISNULL(Phone1,'') AS Phone1,Registerno,State from Master_Account Where ID='" & Replace(CStr(TAccount.Tag), "'", "''") & "'")
        ' With no matching account row the billing fields stay empty, but the shipping and
        ' transport values are still passed in below.
        If dt.Rows.Count <> 0 Then
            SHIPFORM.TName.Text = dt.Rows(0).Item("Fullname")
            SHIPFORM.TAddress1.Text = dt.Rows(0).Item("Address1").ToString
            SHIPFORM.TAddress2.Text = dt.Rows(0).Item("Address2").ToString
            SHIPFORM.TCity.Text = dt.Rows(0).Item("City").ToString
            ' Pin and Phone1 are selected through ISNULL as empty strings, so they can be assigned
            ' without ToString.
            SHIPFORM.TPin.Text = dt.Rows(0).Item("Pin")
            SHIPFORM.TPhone.Text = dt.Rows(0).Item("Phone1")
            SHIPFORM.TGST.Text = dt.Rows(0).Item("Registerno").ToString
            SHIPFORM.TState.Text = dt.Rows(0).Item("State").ToString
            Try
                ' The state code is the first two characters of the registration number, for
                ' example "29XYZ..." gives "29". Text shorter than two characters throws, the
                ' error is swallowed and the state code is left blank.
                SHIPFORM.TStatecode.Text = SHIPFORM.TGST.Text.ToString.Substring(0, 2)
            Catch ex As Exception

            End Try
        End If

        ' The points-customer tag is forwarded only when it reads as a nonzero number.
        If Val(Pointscustomer.Tag) <> 0 Then
            SHIPFORM.LPointscustomer.Tag = Val(Pointscustomer.Tag)
        End If

        SHIPFORM.AccountId = Val(TAccount.Tag)

        SHIPFORM.SName.Text = SName
        SHIPFORM.SAddress1.Text = SAddress1
        SHIPFORM.SAddress2.Text = SAddress2
        SHIPFORM.SCity.Text = SCity
        SHIPFORM.SPhone.Text = SPhone
        SHIPFORM.SPin.Text = SPin
        SHIPFORM.TVehicle.Text = SVehicle
        SHIPFORM.TCharges.Text = SCharges
        SHIPFORM.TDeliveryDetails.Text = SDeliveryDetails
        SHIPFORM.TDeliveryBy.Text = LDeliveryBoy_Text
        SHIPFORM.TVerifiedby.Text = SVerifiedBy
        SHIPFORM.TOtherreferrence.Text = SOtherreferrence
        SHIPFORM.TEWayBill.Text = EWayBilltxt.Text
        SHIPFORM.TIrncode.Text = IRNCode.Text
        SHIPFORM.TAckNo.Text = AckNotxt.Text
        SHIPFORM.Transin.Text = Transin
        SHIPFORM.Transporter.Text = Transporter
        SHIPFORM.Distance.Text = Distance
        SHIPFORM.TransMode.Text = TransMode
        SHIPFORM.Transporter.Text = Transporter
        SHIPFORM.VehType.Text = VehType
        SHIPFORM.TransDocNo.Text = TransDocNo
        SHIPFORM.TransDocDate.Text = TransDocDate
        SHIPFORM.EWayBDate.Text = EWayBDate
        SHIPFORM.SignedInvoice.Text = SignedInvoice
        SHIPFORM.SignedQR.Text = SignedQR
        SHIPFORM.AckDate.Text = AckDate

        ' The shipping combo starts from LName and its final value is written back to LName on OK.
        SHIPFORM.CMB_Shipping.Text = LName.Text

        If SHIPFORM.ShowDialog = Windows.Forms.DialogResult.OK Then
            SName = SHIPFORM.SName.Text
            SAddress1 = SHIPFORM.SAddress1.Text
            SAddress2 = SHIPFORM.SAddress2.Text
            SCity = SHIPFORM.SCity.Text
            SPin = SHIPFORM.SPin.Text
            SPhone = SHIPFORM.SPhone.Text
            SVehicle = SHIPFORM.TVehicle.Text
            SCharges = SHIPFORM.TCharges.Text
            SDeliveryDetails = SHIPFORM.TDeliveryDetails.Text
            LDeliveryBoy_Text = SHIPFORM.TDeliveryBy.Text
            SVerifiedBy = SHIPFORM.TVerifiedby.Text
            LName.Text = SHIPFORM.CMB_Shipping.Text
            SOtherreferrence = SHIPFORM.TOtherreferrence.Text
            EWayBilltxt.Text = SHIPFORM.TEWayBill.Text
            IRNCode.Text = SHIPFORM.TIrncode.Text
            AckNotxt.Text = SHIPFORM.TAckNo.Text
            Transin = SHIPFORM.Transin.Text
            Transporter = SHIPFORM.Transporter.Text
            Distance = SHIPFORM.Distance.Text
            TransMode = SHIPFORM.TransMode.Text
            VehType = SHIPFORM.VehType.Text
            TransDocNo = SHIPFORM.TransDocNo.Text
            TransDocDate = SHIPFORM.TransDocDate.Text
            EWayBDate = SHIPFORM.EWayBDate.Text
            SignedInvoice = SHIPFORM.SignedInvoice.Text
            SignedQR = SHIPFORM.SignedQR.Text
            AckDate = SHIPFORM.AckDate.Text


        End If

    End Sub

    ''' <summary>
    ''' Reuses the discount dialog as a numeric prompt with its reason panel hidden. On OK the value
    ''' goes through Val, so non-numeric input becomes 0, and Summations("") recomputes the totals
    ''' with the new TCS rate.
    ''' </summary>
    Private Sub LTCS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LTCS.Click
        Dim DISCOUNT As New frmdiscount
        DISCOUNT.TDiscountReason.Text = "Enter TCS Charges(%)"
        DISCOUNT.TopMost = True
        DISCOUNT.Nametxt.Text = Val(LTCS.Text)
        DISCOUNT.PReason.Visible = False
        If DISCOUNT.ShowDialog = DialogResult.OK Then
            LTCS.Text = Val(DISCOUNT.Nametxt.Text)
            Summations("")
        End If
    End Sub
    Private Sub TMessage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TMessage.Click

        ' The current message is passed as the default text, and whatever the box returns replaces
        ' it.
        TMessage.Text = Cus_Msg_Box("Message", "Enter Message", True, TMessage.Text, "OK")

    End Sub

    ''' <summary>
    ''' Loads an existing sales invoice into this return form as the basis of a credit note. It runs
    ''' only while the grid holds its single empty row, so unsaved lines are never overwritten.
    ''' </summary>
    Private Sub BTN_Sales_Search_for_Credit_Note_Click(sender As Object, e As EventArgs) Handles BTN_Sales_Search_for_Credit_Note.Click
        If PGrid.RowCount <> 1 Then
            Lstatus.Text = "Cancel/Save Current Records!, Can't Search"
            Exit Sub
        End If
        Mode = "EDIT"
        ' Strips "RETURN" from the table name so the search runs on the matching sales table, for
        ' example "SALESRETURN" searches "SALES_HEADER".
        Dim CURTABLE As String = TABLE.ToUpper.Replace("RETURN", "")
        Using DIALOG As New frmSearchdialog
            DIALOG.Table_Name = CURTABLE & "_HEADER"
            DIALOG.Tag = ("INVOICE")
            Dim QRY As String = ""
            DIALOG.AccessibleName = "Top"

            If DIALOG.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' A search text made only of spaces or dots clears the form instead of loading
                ' anything.
                If DIALOG.SEARCHTXT.Text.Replace(" ", "").Replace(".", "") = "" Then
                    Try
                        Clear()
                    Catch ex As Exception
                    End Try
                    Exit Sub
                End If
                ' An unknown voucher number exits quietly, leaving Mode as "EDIT".
                If SingleInteger("Select Count(*) from " & CURTABLE & "_Header where VNo='" & DIALOG.SEARCHTXT.Text.Replace("'", "''") & "'", False) = 0 Then Exit Sub

                ' Bills whose TaxType is CANCELSALES cannot be used as a credit-note source.
                If SingleString("Select TaxType from " & CURTABLE & "_Header Where VNo='" & DIALOG.SEARCHTXT.Text.Replace("'", "''") & "'") = "CANCELSALES" Then
                    MsgBox(DIALOG.SEARCHTXT.Text & " Bill Cancelled")
                    Exit Sub
                End If

                AccessibleName = "NEW"
                Mode = "NEW"
                AccessibleDescription = DIALOG.SEARCHTXT.Text
                TInvoice.Text = DIALOG.SEARCHTXT.Text

                Dim TEMPTABLE As String = TABLE

                ' TABLE is switched to the sales table and StopCreditNote is raised only while
                ' ViewDataInfo loads the invoice. Finally restores both even if loading throws, so
                ' the form goes back to working on its own return table.
                Try
                    TABLE = CURTABLE
                    StopCreditNote = True
                    Call ViewDataInfo()

                Catch ex As Exception

                Finally
                    StopCreditNote = False
                    TABLE = TEMPTABLE
                End Try
                LTowards_VNo.Text = TInvoice.Text

                ' After TABLE is restored, a fresh voucher number is generated for the return
                ' table. It uses the sales type, current user, account, the date as dd/MM/yy and
                ' the prefix in TInvoice.Tag.
                TInvoice.Text = InvoiceID(Salestype.Text, TABLE + "_Header", Val(MAINFORM.Username.Tag), "", Val(TAccount.Tag), Format(DateValue, "dd/MM/yy"), TInvoice.Tag)
                AccessibleName = ""

            End If
        End Using


    End Sub

    ''' <summary>
    ''' Lets the user change the stock location only while the grid is empty and Master_User gives
    ''' the user no fixed location. A zero location makes Models = Nothing true. The choice is
    ''' stored as the company's default location, and any error is swallowed.
    ''' </summary>
    Private Sub LLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LLocation.Click
        Try
            If PGrid.RowCount <> 1 Then Exit Sub
            Dim Models As Integer = SingleInteger("Select Location from Master_User Where Id='" & Val(MAINFORM.Username.Tag) & "'", False)
            If Models = Nothing Then
                Dim SEARCH As New frmSearchdialog

                ' With location-wise stock on, the current location is passed so the dialog can
                ' use it.
                If LOCATION_WISE_STOCK_MAINTAIN = 1 Then
                    SEARCH.LocationID = Val(LLocation.Tag)
                End If
                SEARCH.Tag = "Location"
                SEARCH.TABLENAME = "Location"
                SEARCH.AccessibleDescription = "STOPENTER"
                SEARCH.Text = LLocation.Name
                If SEARCH.ShowDialog = Windows.Forms.DialogResult.OK Then
                    LLocation.Tag = Val(SEARCH.SEARCHTXT.Tag)
                    LLocation.Text = SEARCH.SEARCHTXT.Text
                    Cmd_Execute("Update Master_Company Set defaultLocation='" & Val(LLocation.Tag) & "' Where ID='" & Val(MAINFORM.CompanyName.Tag) & "'")
                End If

            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Opens the temporary sales report, or brings it forward if a document with its caption is
    ''' already open. TEMPSALES.TXT is read whole from the startup folder and must exist.
    ''' </summary>
    Private Sub BTN_TempSalesreport_Click(sender As Object, e As EventArgs) Handles BTN_TempSalesreport.Click
        Dim Data As String
        Dim FileName As String = Application.StartupPath & "\TEMPSALES.TXT"
        Data = ""
        Dim Str As String
        Using Sr As StreamReader = New StreamReader(FileName)
            Str = Sr.ReadToEnd
        End Using
        ' The file is split on backticks. The first piece goes to the report's Tag and the second
        ' to its AccessibleDescription, and a file with fewer pieces leaves the rest unset because
        ' the index error is caught.
        Dim B() As String = Str.Split("`")
        Try
            MAINFORM.Tempsales.Tag = B(0)
            MAINFORM.Tempsales.AccessibleDescription = B(1)
        Catch ex As Exception

        End Try
        MAINFORM.Tempsales.Description = "#textname1# #textname2# #textname3# #textname4# Sales Bill Detailed Summary from #fromdate# To #todate#"
        ' Filter definitions, one per CRLF-separated line, each as placeholder$filter
        ' key$label$flag. The placeholders match those used in Description above.
        MAINFORM.Tempsales.AccessibleName = "#quick#$none$Quick$1" & vbCrLf & "#fromdate#$none$Date From$1" & vbCrLf & "#todate#$none$Date To$1" & vbCrLf & "#textname1#$#CusGroup#$Customer Group$1" & vbCrLf & "#textname2#$#Customer#$Customer name$1" & vbCrLf & "#textname3#$#ProductGroup#$Product Group$1" & vbCrLf & "#textname4#$#Product#$Product Name$1" & vbCrLf & "#textname5#$#BatchNo#$Batch No$1" & vbCrLf & "#textname6#$#Vnoseries#$Voucher seriesr$1" & vbCrLf & "#textname7#$#Username#$Username$1" & vbCrLf & "#textname8#$#Salesman#$Salesman$0" & vbCrLf & "#textname9#$#Message#$Message$1"
        Dim j As Integer
        j = 0
        Dim Caption As String = MAINFORM.Tempsales.Caption
        Dim Tag As String = MAINFORM.Tempsales.Name
        ' Any open document whose caption matches is selected and sets j, so the report is loaded
        ' only when none matched.
        For Ct As Integer = 0 To MAINFORM.DocumentManager1.View.Documents.Count - 1
            If MAINFORM.DocumentManager1.View.Documents(Ct).Caption = Caption Then
                MAINFORM.DocumentManager1.View.Documents(Ct).Form.Select()
                j = 1
            End If
        Next
        If j = 0 Then
            MAINFORM.RibbonMinMize()
            MAINFORM.LoadReport(MAINFORM.Tempsales, Caption, Tag)
        End If
    End Sub

    Private Sub BTNEstimatedSales_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNEstimatedSales.Click
        ' Opens the estimated sales entry with voucher type code 101.
        MAINFORM.SalesGroup("SALES", 101, "ESTIMATED", "", "Sales Invoice")
    End Sub

    ''' <summary>
    ''' Same reuse-or-open pattern as the report above. A new bulk invoice window is created as an
    ''' MDI child of the main form only when none is open under its caption.
    ''' </summary>
    Private Sub BTNBulkInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNBulkInvoice.Click
        Dim j As Integer
        j = 0
        Dim Caption As String = "Bulk Invoice"
        Dim Tag As String = "PRODUCT"
        For Ct As Integer = 0 To MAINFORM.DocumentManager1.View.Documents.Count - 1
            If MAINFORM.DocumentManager1.View.Documents(Ct).Caption = Caption Then
                MAINFORM.DocumentManager1.View.Documents(Ct).Form.Select()
                j = 1
            End If
        Next
        If j = 0 Then
            Dim FRM As New frmBulkinvoice
            FRM.AccessibleName = Tag
            FRM.Text = Caption
            FRM.MdiParent = MAINFORM
            FRM.Show()
        End If
    End Sub
    ''' <summary>
    ''' Reprints a bill from the current table. The invoice search is limited to the form's date,
    ''' the voucher prefix and, if configured, the current user. A second dialog picks the bill
    ''' format, and Set_PrintInfo prints the chosen voucher in that format.
    ''' </summary>
    Public Sub oTHERbILL()
        Using SEARCH As New frmSearchdialog

            SEARCH.Table_Name = TABLE & "_HEADER"
            SEARCH.Tag = ("INVOICE")
            Dim FILTERNO As String = ""
            If MAINFORM.GENERAL_OPTIONS_1("DATESEARCH") = 1 Then
                If TInvoice.Tag Is Nothing Then TInvoice.Tag = ""
                Try
                    ' With date search on, the prefix is the text before the first hyphen, for
                    ' example "SI-105" gives "SI". A number with no hyphen gives the whole text.
                    If TInvoice.Tag = "" Then TInvoice.Tag = TInvoice.Text.ToString.Split("-")(0)
                Catch ex As Exception

                End Try

                If TInvoice.Tag = "" Then
                    If TInvoice.Text.Contains("SI") Then
                        TInvoice.Tag = "SI"
                    End If
                    If TInvoice.Text.Contains("SP") Then
                        TInvoice.Tag = "SP"
                    End If
                End If
                ' The filter matches vouchers that start with the prefix, for example " AND VNO
                ' LIKE 'SI%'", with quotes doubled.
                If TInvoice.Tag <> "" Then
                    FILTERNO = " AND VNO LIKE '" & Replace(CStr(TInvoice.Tag), "'", "''") & "%'"
                Else
                    If TInvoice.Tag.Contains("SI") = True Then
                        FILTERNO = " AND VNO LIKE 'SI%'"
                    ElseIf TInvoice.Tag.Contains("VI") = True Then
                        FILTERNO = " AND VNO LIKE 'VI%'"
                    ElseIf TInvoice.Tag.Contains("SP") = True Then
                        FILTERNO = " AND VNO LIKE 'SP%'"
                    ElseIf TInvoice.Tag.Contains("ES") = True Then
                        FILTERNO = " AND VNO LIKE 'ES%'"
                    End If
                End If
            End If
            Dim USERWISE As String = ""
            ' The per-user filter is never applied to SALESPERFORMA, and for other tables only
            ' when USER_WISE_SEARCH contains "SALES_".
            If Not TABLE = "SALESPERFORMA" Then
                If USER_WISE_SEARCH.ToUpper.Contains("SALES_") = True Then
                    USERWISE = "  And Username='" & Val(MAINFORM.Username.Tag) & "'"
                End If
            End If

            ' The date is formatted MM/dd/yyyy for the SQL comparison, whatever the display
            ' format.
            SEARCH.AccessibleDescription = (" AND DATE='" & Format(DateValue, "MM/dd/yyyy") & "' " & FILTERNO & USERWISE)
            If SEARCH.ShowDialog = Windows.Forms.DialogResult.OK Then
                Using BILLTYPE As New frmSearchdialog
                BILLTYPE.Tag = ("Bill")
                If BILLTYPE.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Try
                        If Not MAINFORM.Usertype.Caption = "ADMIN" Then
                            ' Non-admin users are stopped when the option reads 1 or -1. If
                            ' reading the option throws, the error is ignored and printing goes
                            ' ahead.
                            If Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1("DISABLE_REPRINT_EXCEPT_ADMIN"))) = 1 Then
                                Exit Sub
                            End If
                        End If
                    Catch ex As Exception

                    End Try

                    Dim SEARCHMAIN As String = SEARCH.SEARCHTXT.Text

                    Call Set_PrintInfo("SALES_1", SEARCHMAIN, True, BILLTYPE.SEARCHTXT.Text, BILLTYPE.SEARCHTXT.Tag, "print")
                End If
                End Using
            End If
        End Using
    End Sub


    Private Sub LPrinter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LPrinter.Click
        Try
            Dim SEARCH As New frmSearchdialog
            ' The format list is scoped to the current sales type by passing it after the "BILL@"
            ' marker.
            SEARCH.Tag = ("BILL@" & Salestype.Text)
            If SEARCH.ShowDialog = Windows.Forms.DialogResult.OK Then
                TPrinter.Text = SEARCH.SEARCHTXT.Text
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Copies a purchase voucher's lines into the grid, only when the grid has at most its one
    ''' starting row. Each line is added by batch when it has one and by product otherwise.
    ''' </summary>
    Private Sub BTN_Purchase_Click(sender As Object, e As EventArgs) Handles BTN_Purchase.Click

        If PGrid.Rows.Count > 1 Then
            Exit Sub
        End If

        Using DIALOG As New frmSearchdialog

            DIALOG.Table_Name = "PURCHASE_HEADER"
            DIALOG.Tag = ("INVOICE")
            Dim USERWISE As String = ""
            If USER_WISE_SEARCH.ToUpper.Contains("PURCHASE_") = True Then
                USERWISE = "  And Username='" & Val(MAINFORM.Username.Tag) & "'"
            End If


            DIALOG.AccessibleDescription = DIALOG.AccessibleDescription & USERWISE

            If DIALOG.ShowDialog = Windows.Forms.DialogResult.OK Then

                Dim DT As New DataTable
                Dim Product, BAtchno, QTY As Integer
                Product = 0
                BAtchno = 0
                QTY = 0
                ' ISNULL turns a missing batch into 0, and the loop uses that 0 to choose the
                ' product-only path.
                DT = Get_Datatable("Select  Product,isnull(Batchno,0),Quantity  From Purchase_Body Where VNo='" & DIALOG.SEARCHTXT.Text.Replace("'", "''") & "' ")
                For J As Integer = 0 To DT.Rows.Count - 1
                    Product = DT.Rows(J).Item(0)
                    BAtchno = DT.Rows(J).Item(1)
                    QTY = DT.Rows(J).Item(2)
                    If Not BAtchno = 0 Then
                        ' Batch-linked lines go through Grid_Row_BatchAdd_Only, which is given the
                        ' batch and quantity but no row index.
                        Grid_Row_BatchAdd_Only(BAtchno, "Grid", QTY)
                    Else
                        ' Product-only lines first add a grid row, then fill row J with the
                        ' product and quantity.
                        PGrid.Rows.Add()
                        Grid_Row_Product_Only(J, "xGrid", Product, QTY)
                    End If
                Next
            End If
        End Using
    End Sub

End Class
