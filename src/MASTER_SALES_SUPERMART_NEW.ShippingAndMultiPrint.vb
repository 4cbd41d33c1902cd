' Manages the sales form's shipping and e-invoice details, stock location, per-line discount,
' multi-bill printing, loading of earlier sales bills and manual invoice numbers. The shipping
' values live in form-level fields such as SName, Transin and IRNCode_Text, which three methods
' share. LoadShipping fills them from the TABLE_HEADER row of a voucher, Lship_Click edits them
' through frmShipping, and StoreShipping writes them back to the same row. Edits made in the
' dialog stay in memory until StoreShipping runs with the voucher number. SQL is built as text,
' and string values go through SqlText to double their single quotes.
Imports System.Math
Imports System.Drawing.Printing
Imports System.Windows.Forms

Partial Public Class MASTER_SALES_SUPERMART_NEW
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' RoundShape is applied again to the three panels on every resize, each time with 48 as its
    ''' argument.
    ''' </summary>
    Private Sub MASTER_SALES_GST_NEW_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        RoundShape(CenterPanel, 48)
        RoundShape(RPnl, 48)
        RoundShape(TopPanel, 48)
    End Sub
    ''' <summary>
    ''' Opens frmShipping with billing details read from Master_Account for the account in
    ''' TAccount.Tag, plus the current shipping fields. Clicking OK copies every dialog box back
    ''' into those fields; nothing is written to the database here.
    ''' </summary>
    Private Sub Lship_Click(sender As Object, e As EventArgs) Handles LName.Click, LShipping.Click
        Dim f1 As New frmShipping, dt As New DataTable
        ' Address, pin and state come through IsNull, and phone and register number go through
        ' ToString, so empty database values reach the text boxes as strings.
        dt = Get_Datatable("Select FullName,isnull(Address1,'') as Address1,IsNull(Address2,'') as Address2,City,isnull(Pin,'') as PIN,Phone1,Registerno,isnull(State,'') as State from Master_Account Where ID='" & SqlText(TAccount.Tag) & "'")
        ' If no account matches, the billing boxes keep the values the new dialog starts with.
        If dt.Rows.Count <> 0 Then
            f1.TName.Text = dt.Rows(0)("Fullname")
            f1.TAddress1.Text = dt.Rows(0)("Address1")
            f1.TAddress2.Text = dt.Rows(0)("Address2")
            f1.TCity.Text = dt.Rows(0)("City")
            f1.TPin.Text = dt.Rows(0)("Pin")
            f1.TPhone.Text = dt.Rows(0)("Phone1").ToString
            f1.TGST.Text = dt.Rows(0)("Registerno").ToString
            f1.TState.Text = dt.Rows(0)("State")
            ' The state code is the first two characters of the register number, so "33ABC…" gives
            ' "33". A number shorter than two characters makes Substring throw, and the code is
            ' left unchanged.
            Try : f1.TStatecode.Text = f1.TGST.Text.ToString.Substring(0, 2) : Catch ex As Exception : End Try
        End If
        ' Val turns a missing or non-numeric tag into 0 for both the points and the account id.
        f1.LPointscustomer.Tag = Val(LPointsCustomer.Tag)
        f1.AccountId = Val(TAccount.Tag)
        f1.SName.Text = SName
        f1.SAddress1.Text = SAddress1
        f1.SAddress2.Text = SAddress2
        f1.SCity.Text = SCity_Text
        f1.SPhone.Text = SPhone
        f1.SPin.Text = SPin
        f1.TVehicle.Text = SVehicle
        f1.TCharges.Text = SCharges
        f1.TDeliveryDetails.Text = SDeliveryDetails
        f1.TDeliveryBy.Text = LDeliveryBoy_Text '''''''''''''''''''''DELIVERY BOY
        f1.TVerifiedby.Text = SVerifiedBy
        f1.TOtherreferrence.Text = SOtherreferrence
        f1.TEWayBill.Text = EWayBilltxt_Text
        f1.TIrncode.Text = IRNCode_Text
        f1.TAckNo.Text = AckNotxt_Text
        f1.Transin.Text = Transin
        f1.Transporter.Text = Transporter
        f1.Distance.Text = Distance
        f1.TransMode.Text = TransMode
        f1.Transporter.Text = Transporter
        f1.VehType.Text = VehType
        f1.TransDocNo.Text = TransDocNo
        f1.TransDocDate.Text = TransDocDate
        f1.EWayBDate.Text = EWayBDate
        f1.SignedInvoice.Text = SignedInvoice
        f1.SignedQR.Text = SignedQR
        f1.AckDate.Text = AckDate
        ' LName's text is sent as the shipping name and is read back from CMB_Shipping when the
        ' user clicks OK.
        f1.CMB_Shipping.Text = LName.Text
        ' If the dialog is cancelled, every shipping field keeps its previous value.
        If f1.ShowDialog = Windows.Forms.DialogResult.OK Then
            SName = f1.SName.Text
            SAddress1 = f1.SAddress1.Text
            SAddress2 = f1.SAddress2.Text
            SCity_Text = f1.SCity.Text
            SPin = f1.SPin.Text
            SPhone = f1.SPhone.Text
            SVehicle = f1.TVehicle.Text
            SCharges = f1.TCharges.Text
            SDeliveryDetails = f1.TDeliveryDetails.Text
            LDeliveryBoy_Text = f1.TDeliveryBy.Text '''''''''''''''''''''DELIVERY BOY
            SVerifiedBy = f1.TVerifiedby.Text
            LName.Text = f1.CMB_Shipping.Text
            SOtherreferrence = f1.TOtherreferrence.Text
            EWayBilltxt_Text = f1.TEWayBill.Text
            IRNCode_Text = f1.TIrncode.Text
            AckNotxt_Text = f1.TAckNo.Text
            Transin = f1.Transin.Text
            Transporter = f1.Transporter.Text
            Distance = f1.Distance.Text
            TransMode = f1.TransMode.Text
            VehType = f1.VehType.Text
            TransDocNo = f1.TransDocNo.Text
            TransDocDate = f1.TransDocDate.Text
            EWayBDate = f1.EWayBDate.Text
            SignedInvoice = f1.SignedInvoice.Text
            SignedQR = f1.SignedQR.Text
            AckDate = f1.AckDate.Text
        End If
    End Sub

    ''' <summary>
    ''' Reads the header row of the given voucher. Each column is wrapped in IsNull, so no DBNull
    ''' reaches the string fields, and SCharges and Distance default to '0'. The delivery boy is
    ''' returned as an account name, looked up through the stored id. When several rows match, the
    ''' last row wins. When none match, the fields are left as they were. Exceptions are ignored.
    ''' </summary>
    Sub LoadShipping(ByVal V_No As String)
        Dim DATATABLE As New DataTable
        Try
            DATATABLE = Get_Datatable("SELECT IsNull(SOtherreferrence,'') as SOtherreferrence ,IsNull(IRNCode,'') as IRNCode ,isNull(AckNo,'') as AckNo ,isNull(Ewaybillno,'') as Ewaybillno,IsNull(SName,'') as SName, IsNull(SAddress1,'') as SAddress1, IsNull(SAddress2,'') as SAddress2, IsNull(SCity,'') as SCity, IsNull(SPhone,'')  as SPhone, IsNull(SVehicle,'') as SVehicle, IsNull(SCharges,'0') as SCharges, IsNull(SDeliveryDetails,'') as SDeliveryDetails, IsNull((Select Name from Master_Account Where ID=S.DeliveryBoy),'') as DeliveryBoy,IsNull(SVerify,'') as SVerify,IsNull(Shipping,'') as Shipping,IsNull(Transin,'') as Transin,IsNull(Transporter,'') as  Transporter,IsNull(Distance,'0') as Distance ,IsNull(TransMode,'') as TransMode ,IsNull(VehType,'') as VehType ,IsNull(TransDocNo,'') as TransDocNo ,IsNull(TransDocDate,'') as TransDocDate ,IsNull(EWayBDate,'') as EWayBDate,IsNull(SignedInvoice,'') as SignedInvoice ,IsNull(SignedQR,'') as SignedQR ,IsNull(AckDate,'') as AckDate ,IsNull(SPin,'') as SPin FROM " & TABLE & "_HEADER S Where Vno='" & SqlText(V_No) & "'")
            For RWCOUNT = 0 To DATATABLE.Rows.Count - 1
                SName = DATATABLE.Rows(RWCOUNT).Item("SName")
                SAddress1 = DATATABLE.Rows(RWCOUNT).Item("SAddress1")
                SAddress2 = DATATABLE.Rows(RWCOUNT).Item("SAddress2")
                SCity_Text = DATATABLE.Rows(RWCOUNT).Item("SCity")
                SPhone = DATATABLE.Rows(RWCOUNT).Item("SPhone")
                SPin = DATATABLE.Rows(RWCOUNT).Item("SPin")
                SVehicle = DATATABLE.Rows(RWCOUNT).Item("SVehicle")
                SCharges = DATATABLE.Rows(RWCOUNT).Item("SCharges")
                SOtherreferrence = DATATABLE.Rows(RWCOUNT).Item("SOtherreferrence")
                ' When StopCreditNote is True, only the address, phone, pin, vehicle, charges and
                ' other-reference values are loaded. Delivery, transport and e-invoice fields keep
                ' their current values.
                If StopCreditNote = False Then
                    SDeliveryDetails = DATATABLE.Rows(RWCOUNT).Item("SDeliveryDetails")
                    LDeliveryBoy_Text = DATATABLE.Rows(RWCOUNT).Item("DeliveryBoy")
                    SVerifiedBy = DATATABLE.Rows(RWCOUNT).Item("SVerify")
                    LName.Text = DATATABLE.Rows(RWCOUNT).Item("Shipping")
                    Transin = DATATABLE.Rows(RWCOUNT).Item("Transin")
                    Transporter = DATATABLE.Rows(RWCOUNT).Item("Transporter")
                    Distance = DATATABLE.Rows(RWCOUNT).Item("Distance")
                    TransMode = DATATABLE.Rows(RWCOUNT).Item("TransMode")
                    VehType = DATATABLE.Rows(RWCOUNT).Item("VehType")

                    TransDocNo = DATATABLE.Rows(RWCOUNT).Item("TransDocNo")
                    TransDocDate = DATATABLE.Rows(RWCOUNT).Item("TransDocDate")
                    EWayBDate = DATATABLE.Rows(RWCOUNT).Item("EWayBDate")
                    AckDate = DATATABLE.Rows(RWCOUNT).Item("AckDate")
                    SignedInvoice = DATATABLE.Rows(RWCOUNT).Item("SignedInvoice")
                    SignedQR = DATATABLE.Rows(RWCOUNT).Item("SignedQR")

                    IRNCode_Text = DATATABLE.Rows(RWCOUNT).Item("IRNCode")
                    AckNotxt_Text = DATATABLE.Rows(RWCOUNT).Item("AckNo")
                    EWayBilltxt_Text = DATATABLE.Rows(RWCOUNT).Item("Ewaybillno")
                End If

            Next
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The delivery boy is stored as an account id. The literal NULL goes into the SQL without
    ''' quotes, so the column becomes a database NULL when there is no name.
    ''' </summary>
    Sub StoreShipping(ByVal V_No As String)
        Try

            If LDeliveryBoy_Text = "" Then
                LDeliveryboy_Tag = "NULL"
            Else
                ' An id that evaluates to 0 is written as NULL instead of 0.
                LDeliveryboy_Tag = SingleInteger("Select Id from Master_Account where name='" & SqlText(LDeliveryBoy_Text) & "'", False)
                If Val(LDeliveryboy_Tag) = 0 Then LDeliveryboy_Tag = "NULL"
            End If

            ' SCharges goes through Val, so non-numeric text is saved as 0. Distance is saved as
            ' text. The row is matched on VNo alone within the TABLE_HEADER table. A failed update
            ' or any exception is reported with a message.
            If Not Cmd_Execute("Update " & TABLE & "_HEADER Set SName='" & SqlText(SName) & "', SAddress1='" & SqlText(SAddress1) & "', SAddress2='" & SqlText(SAddress2) & "', SCity='" & SqlText(SCity_Text) & "', SPin='" & SqlText(SPin) & "', SPhone='" & SqlText(SPhone) & "', SVehicle='" & SqlText(SVehicle) & "', SCharges='" & Val(SCharges) & "', SDeliveryDetails='" & SqlText(SDeliveryDetails) & "', DeliveryBoy=" & LDeliveryboy_Tag & ",Shipping='" & SqlText(LName.Text) & "',SVerify='" & SqlText(SVerifiedBy) & "',SOtherreferrence='" & SqlText(SOtherreferrence) & "' ,IRNCode='" & SqlText(IRNCode_Text) & "' ,AckNo='" & SqlText(AckNotxt_Text) & "' ,Ewaybillno='" & SqlText(EWayBilltxt_Text) & "',Transin='" & SqlText(Transin) & "',Transporter='" & SqlText(Transporter) & "' ,Distance='" & SqlText(Distance) & "' ,TransMode='" & SqlText(TransMode) & "' ,VehType='" & SqlText(VehType) & "' ,TransDocNo='" & SqlText(TransDocNo) & "' ,TransDocDate='" & SqlText(TransDocDate) & "' ,EWayBDate='" & SqlText(EWayBDate) & "',SignedInvoice='" & SqlText(SignedInvoice) & "' ,SignedQR='" & SqlText(SignedQR) & "' ,AckDate='" & SqlText(AckDate) & "' Where VNo='" & SqlText(V_No) & "'") Then MsgBox("Shipping details could not be saved.")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Picks a stock location through the search dialog. When location-wise stock is on, the
    ''' current location id is passed in. On OK, the id is kept in LLocation.Tag and saved as
    ''' defaultLocation for the company in MAINFORM.CompanyName.Tag. Errors are ignored.
    ''' </summary>
    Private Sub LLocation_Click(sender As Object, e As EventArgs) Handles LLocation.Click, Label34.Click
        Try
            Dim FRMSDIALOGUE As New frmSearchdialog
            If LOCATION_WISE_STOCK_MAINTAIN = 1 Then FRMSDIALOGUE.LocationID = Val(LLocation.Tag)
            FRMSDIALOGUE.Tag = "Locationstock"
            FRMSDIALOGUE.TABLENAME = "Locationstock"
            FRMSDIALOGUE.AccessibleDescription = "STOPENTER"
            FRMSDIALOGUE.Text = LLocation.Name
            If FRMSDIALOGUE.ShowDialog = Windows.Forms.DialogResult.OK Then
                LLocation.Tag = Val(FRMSDIALOGUE.SEARCHTXT.Tag)
                LLocation.Text = FRMSDIALOGUE.SEARCHTXT.Text
                Cmd_Execute("Update Master_Company Set defaultLocation='" & Val(LLocation.Tag) & "' Where ID='" & Val(MAINFORM.CompanyName.Tag) & "'")
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The grid name joins "SM_" and the sales type, so a type of "RETAIL" gives "SM_RETAIL".
    ''' USER_RIGHTS_Load and BTN_SHOW_Click run before the dialog is shown. The dialog's result is
    ''' not used.
    ''' </summary>
    Private Sub GridAdjustToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GridAdjustToolStripMenuItem.Click
        Dim FRM As New Rep_Gridadjust
        FRM.GridName.Text = "SM_" & Salestype.Text & ""
        FRM.Rep_Type = "Rep_Grid."
        FRM.Tag = "grid"

        FRM.USER_RIGHTS_Load(sender, e)
        FRM.BTN_SHOW_Click(sender, e)
        If FRM.ShowDialog = Windows.Forms.DialogResult.OK Then

        End If
    End Sub
    ''' <summary>
    ''' Edits the discount of the current grid row, unless ProductDiscount appears in
    ''' SALES_DISABLE_OPTIONS. Entry "10%" sets DiscountRate to 10, because Val stops at the percent
    ''' sign. Entry "25" sets DiscountAmount to 25 and calls Grid_Row_Batch_Less for that column.
    ''' </summary>
    Private Sub LDiscount_Click(sender As Object, e As EventArgs) Handles LDiscount.Click, Label22.Click

        Try
            If SALES_DISABLE_OPTIONS.Contains("ProductDiscount") = True Then Exit Sub

            Dim f1 As New frmdiscount
            f1.TDiscountReason.Text = Me.DiscMessage
            f1.TopMost = True
            f1.Text = PGrid.CurrentRow.Cells(Product.Name).Value
            f1.Nametxt.Text = Val(PGrid.CurrentRow.Cells("DiscountAmount").Value)
            f1.TDiscountReason.Text = PGrid.CurrentRow.Cells(SDMessage.Name).Value
            If f1.ShowDialog = Windows.Forms.DialogResult.OK Then
                If f1.Nametxt.Text.Contains("%") Then
                    PGrid.CurrentRow.Cells("DiscountRate").Value = Val(f1.Nametxt.Text)
                Else
                    PGrid.CurrentRow.Cells("DiscountAmount").Value = Val(f1.Nametxt.Text)
                    Grid_Row_Batch_Less("DiscountAmount", PGrid.CurrentRow.Index)
                End If
                PGrid.CurrentRow.Cells(SDMessage.Name).Value = f1.TDiscountReason.Text
            End If
            ' The row and grand totals are recalculated even when the dialog was cancelled.
            RowSummations(PGrid.CurrentRow.Index, "")
            Summations("")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The first dialog supplies a text and tag that are passed to Set_PrintInfo. If the grid holds
    ''' rows, the current bill is saved and printed, and the form is reset. Otherwise, an existing
    ''' invoice is chosen from TABLE_HEADER and printed.
    ''' </summary>
    Private Sub BTNMultiprint_Click(sender As Object, e As EventArgs) Handles BTNMultiprint.Click
        Dim FRMSDIALOGUE As New frmSearchdialog
        FRMSDIALOGUE.Tag = "Bill"
        If FRMSDIALOGUE.ShowDialog = Windows.Forms.DialogResult.OK Then
            Try
                If MAINFORM.Usertype.Caption <> "ADMIN" Then
                    ' Non-admin users stop here when the option evaluates to 1 or -1. If reading
                    ' the option throws, printing goes on.
                    If Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1("DISABLE_REPRINT_EXCEPT_ADMIN"))) = 1 Then
                        Exit Sub
                    End If
                End If
            Catch ex As Exception

            End Try
            If PGrid.Rows.Count <> 0 Then
                ' G_VNo is cleared before saving, so a save that sets no voucher number leaves it
                ' empty, and the method exits without printing.
                G_VNo = ""
                Me.BTNSave_Click(sender, e, "")
                If G_VNo = "" Then Exit Sub
                Set_PrintInfo(Salestype.Text, G_VNo, True, FRMSDIALOGUE.SEARCHTXT.Text, FRMSDIALOGUE.SEARCHTXT.Tag, "")
                Try
                    BTNNew_Click(sender, e)
                    Clear()
                Catch ex As Exception
                    Error_Update(ex.Message)
                End Try
            Else
                Using f As New frmSearchdialog
                    f.Table_Name = TABLE & "_HEADER"
                    f.Tag = "INVOICE"
                    ' With DATESEARCH set to 1, the invoice list is limited to the form's current
                    ' date.
                    If DATESEARCH = 1 Then
                        f.AccessibleDescription = " AND DATE='" & Format(DateValue, "yyyy-MM-dd") & "'"
                    End If

                    If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Set_PrintInfo(Salestype.Text, f.SEARCHTXT.Text, True, FRMSDIALOGUE.SEARCHTXT.Text, FRMSDIALOGUE.SEARCHTXT.Tag, "")
                    End If
                End Using
            End If
        End If
    End Sub
    ''' <summary>
    ''' Loads an earlier sales bill into the form. This works only while the grid is empty;
    ''' otherwise a status message is shown.
    ''' </summary>
    Private Sub LSalesbill_Click(sender As Object, e As EventArgs) Handles LSalesbill.Click
        If PGrid.RowCount <> 0 Then LStatus.Text = "Cancel/Save Current Records!, Can't Search" : Exit Sub
        MODE = "NEW"
        Using FRMSDIALOGUE As New frmSearchdialog
            FRMSDIALOGUE.Table_Name = "SALES_HEADER"
            FRMSDIALOGUE.Tag = "INVOICE"
            If DATESEARCH = 1 Then
                FRMSDIALOGUE.AccessibleDescription = " AND DATE='" & Format(DateValue, "yyyy-MM-dd") & "'"
            End If
            ' This filter is appended after the optional date filter, so both apply. Bills already
            ' named as TOWARDSVNO in SALESRETURN_HEADER are left out.
            FRMSDIALOGUE.AccessibleDescription = FRMSDIALOGUE.AccessibleDescription & " AND VNO NOT IN (SELECT TOWARDSVNO FROM SALESRETURN_HEADER )"
            If FRMSDIALOGUE.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The chosen number is checked against the current company. An empty result ends
                ' the method without loading.
                Dim TEMP As String = SingleString("Select VNo From SALES_Header Where VNo='" & SqlText(FRMSDIALOGUE.SEARCHTXT.Text) & "' And Company='" & Val(MAINFORM.CompanyName.Tag) & "'")
                If TEMP = "" Then Exit Sub
                ' AccessibleName is set to "NEW" only while VIEWRowAdd copies the bill's rows, and
                ' is cleared afterwards.
                Me.AccessibleName = "NEW"
                MODE = "NEW"
                LSalesbill.Text = TEMP
                VIEWRowAdd("SALES", TEMP, "")
                Me.AccessibleName = ""
            End If
        End Using
    End Sub
    ''' <summary>
    ''' Lets the user replace the numeric part of a new bill's number. For SALES, the text before
    ''' the first dash is kept, so "INV-105" with input 98 becomes "INV-98". Input that evaluates to
    ''' 0 leaves the number unchanged. AccessibleDescription "Insert" marks the number as entered by
    ''' hand.
    ''' </summary>
    Private Sub InsertManualBillToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InsertManualBillToolStripMenuItem.Click
        If MODE = "NEW" Then
            If MsgBox("Insert VNo?,Press Yes...", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                If TABLE = "SALES" And TInvoice.Text.Contains("-") Then
                    Try
                        Dim VNo() As String = TInvoice.Text.Split("-")
                        If VNo(0) <> "" Then
                            Dim TEMPvnos As Integer = Val(InputBox("Enter VNo " & VNo(0) & "-", "BILL", ""))
                            If TEMPvnos <> 0 Then
                                TInvoice.Text = VNo(0) & "-" & TEMPvnos
                                TInvoice.AccessibleDescription = "Insert" : MODE = "NEW"
                            End If
                        End If
                    Catch ex As Exception

                    End Try

                ElseIf TABLE = "SALESORDER" Or TABLE = "SALESPERFORMA" Then
                    ' For orders and proformas, the prefix is upper-cased. It must be non-empty,
                    ' non-numeric and free of dashes, so "so" with 12 gives "SO-12".
                    Dim TEMPvnos As String = InputBox("Enter Prefix", "Prefix", "").ToUpper
                    If IsNumeric(TEMPvnos) = False And TEMPvnos <> "" And TEMPvnos.Contains("-") = False Then
                        Dim VNOS As Integer = Val(InputBox("Enter VNo " & TEMPvnos & "-", "BILL", ""))
                        If VNOS <> 0 Then
                            TInvoice.Text = TEMPvnos & "-" & VNOS
                            TInvoice.AccessibleDescription = "Insert"
                        End If
                    End If
                End If
            End If

        Else
            MsgBox("ONLY FOR NEW BILL")
        End If
    End Sub

    ''' <summary>
    ''' Convert.ToString turns Nothing into an empty string. Doubling each single quote keeps a
    ''' value such as O'Neil inside its SQL quotes.
    ''' </summary>
    Private Shared Function SqlText(ByVal Value As Object) As String
        Return Convert.ToString(Value).Replace("'", "''")
    End Function
End Class
