' Sets up the supermarket sales form from stored general options and database lookups, then
' applies a per-sales-type grid layout and the grid body font. Template reads each option into
' form-level fields and shows, hides or disables controls to match. Most option reads sit in their
' own Try block, so a failing read leaves that field as it was and the remaining options still
' load. Order matters: the final rate-hiding step uses ALLOW_WHOLE_SALE_QTY after the admin-only
' rule has adjusted it, and SetFont runs only after the grid columns are configured.
Imports DevExpress.XtraEditors

Imports CarlosAg.ExcelXmlWriter

Imports System.Math
Imports System.Data.SqlClient
Imports System.Data.Common
Imports System.IO.Ports
Imports System.Drawing.Drawing2D

Partial Public Class MASTER_SALES_SUPERMART
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Caption labels for the rate, discount and MRP boxes; Template hides each one together with
    ''' its input box.
    ''' </summary>
    Private WithEvents TLRate As System.Windows.Forms.Label
    Private WithEvents TLDisc As System.Windows.Forms.Label
    Private WithEvents TLMRP As System.Windows.Forms.Label

    Sub Template()
        Try
            ' Val turns a blank or non-numeric option into 0, while an exception leaves Roundoff
            ' unchanged.
            Roundoff = Val(MAINFORM.GENERAL_OPTIONS_1("Roundoff"))
        Catch ex As Exception
        End Try
        Dim dt As DataTable
Try
Barcode_Weighing_Sticker = Val(MAINFORM.GENERAL_OPTIONS_1("Barcode_Weighing_Sticker"))
Barcode_Sep = MAINFORM.GENERAL_OPTIONS_4("Barcode_Weighing_Sticker")
Wei_Sep_Scan_Sticker = Val(MAINFORM.GENERAL_OPTIONS_1("Wei_Sep_Scan_Sticker"))
' The weight-sticker button appears only when the option is exactly 1; any other value hides it.
If (Barcode_Weighing_Sticker = 1) Then
    BTN_WeightSticker.Visible = True
Else
    BTN_WeightSticker.Visible = False
End If
Catch ex As Exception

End Try
        Try


            ' Math.Abs makes a stored negative flag count as set, so -1 behaves like 1.
            VEGITABLEREAD = Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1("VEGITABLEREAD")))
            If VEGITABLEREAD = 1 Then
                BaudRate = Val(My.Settings.BaudRate)
                DataBit = Val(My.Settings.Databits)
                Portname = My.Settings.PortName
                ' If baud rate, data bits or port name is missing, scale reading is switched off
                ' instead of opening the port, so ReadSerialPort runs only when all three settings
                ' are present.
                If BaudRate = 0 Or DataBit = 0 Or Portname = "" Then
                    VEGITABLEREAD = 0
                Else
                    ReadSerialPort()
                End If

            End If
        Catch ex As Exception

        End Try
        Try
            ' Lookup falls back in order: an account with short name Creditcard and account type
            ' 5, then any account named Creditcard, and otherwise the literal text Null.
            If Val(CreditCard) = 0 Then CreditCard = SingleInteger("Select Max(ID) from Master_Account Where ( Shortname='Creditcard') And Accounttype=5", False)
            If Val(CreditCard) = 0 Then CreditCard = SingleInteger("Select Max(ID) from Master_Account Where ( Name='Creditcard') ", False)
            If Val(CreditCard) = 0 Then CreditCard = "Null"
        Catch ex As Exception
            CreditCard = "Null"
        End Try
        Try

            NOT_ALLOW_NEGATIVE_QUANTITY = Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1("NOT_ALLOW_NEGATIVE_QUANTITY")))
        Catch ex As Exception

        End Try

        Try
            ALLOW_WHOLE_SALE_QTY = Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1("ALLOW_WHOLE_SALE_QTY")))
            If Val(MAINFORM.GENERAL_OPTIONS_1("ALLOW_WHOLE_SALE_QTY_ADMIN_ONLY")) = 1 Then
                ' When the admin-only flag is 1, this overrides the base option: ADMIN users get 1
                ' even if the base option is 0, and every other user gets 0.
                If MAINFORM.Usertype.Caption <> "ADMIN" Then ALLOW_WHOLE_SALE_QTY = 0 Else ALLOW_WHOLE_SALE_QTY = 1
            End If
        Catch ex As Exception

        End Try
        Try

            Manual_Tamil_Dummy_Product = Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1("Manual_Tamil_Dummy_Product")))

        Catch ex As Exception

        End Try
        Try
            ' Same fallback as the credit card lookup: the highest matching account ID, or the
            ' text Null when none is found or the query fails.
            Voucher = SingleInteger("Select Max(ID) from Master_Account Where Name='Voucher'", False)
            If Val(Voucher) = 0 Then Voucher = "Null"
        Catch ex As Exception
            Voucher = "Null"
        End Try

        Try

            BARCODE_TO_QTY_999 = Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1("BARCODE_TO_QTY")))
            ALL_BARCODE_FOCUS_QTY = Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1("ALL_BARCODE_FOCUS_QTY")))
        Catch ex As Exception

        End Try


        Try
            ALLOW_NEGATIVE_DISCOUNT = Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1("ALLOW_NEGATIVE_DISCOUNT")))
        Catch ex As Exception

        End Try
        Try
            Pricelist_Change_Each_Sales_Row = Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1("Pricelist_Change_Each_Sales_Row")))
        Catch ex As Exception

        End Try

        Try
            COUPEN_SALES = Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1("COUPEN_SALES")))
        Catch ex As Exception

        End Try
        ' With coupon sales off, the coupon fields are hidden and Label34 fills the freed space,
        ' showing the company name centred.
        If COUPEN_SALES = 0 Then
            CoupenQty.Visible = False : CoupenValue.Visible = False
            Label34.Text = MAINFORM.CompanyName.Caption
            Label34.TextAlign = ContentAlignment.MiddleCenter
            Label43.Visible = False
            Label34.Dock = DockStyle.Fill
        End If

        Try
            CREDIT_LIMIT = Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1("CREDIT_LIMIT")))

        Catch ex As Exception

        End Try
        Try
            ALERT_PURCHASERATE_LESS_SALESRATE = Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1("ALERT_PURCHASERATE_LESS_SALESRATE")))
        Catch ex As Exception

        End Try
        Try
            PRICELIST_COUNT = Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1("PRICELIST_COUNT")))
        Catch ex As Exception

        End Try
        Try
            ALLOW_UNHOLD_TO_ALL_USER = Val(MAINFORM.GENERAL_OPTIONS_1("ALLOW_UNHOLD_TO_ALL_USER"))
        Catch ex As Exception

        End Try
        Try
            NO_NEED_SALES_CASHRECEIPT = Val(MAINFORM.GENERAL_OPTIONS_1("NO_NEED_SALES_CASHRECEIPT"))
        Catch ex As Exception

        End Try
        Try
            NOT_ALLOW_RATE_TYPE_WHOLESALE_RETAILSALE_PRICE_ONLY = Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1("NOT_ALLOW_RATE_TYPE_WHOLESALE_RETAILSALE_PRICE_ONLY")))
        Catch ex As Exception

        End Try
        Try
            CREDIT_NOT_ALLOW_CASHRECEIPT = Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1("CREDIT_NOT_ALLOW_CASHRECEIPT")))
        Catch ex As Exception

        End Try


        Try

            ' These restrictions apply only to non-ADMIN users.
            If MAINFORM.Usertype.Caption <> "ADMIN" Then
                If (MAINFORM.GENERAL_OPTIONS_1("DISABLE_SEARCH_EXCEPT_ADMIN") = 1) Then
                    BTNSearch.Enabled = False
                End If
                If MAINFORM.GENERAL_OPTIONS_1("SET_ENABLE_QTY_ONLY_CASHIER") = "1" Then
                    ' For a quantity-only cashier, the discount, MRP and rate boxes are hidden
                    ' along with their caption labels.
                    TDiscount.Visible = False : TMrp.Visible = False : TLRate.Visible = False : TRate.Visible = False
                    TLMRP.Visible = False : TLDisc.Visible = False
                End If
                If MAINFORM.GENERAL_OPTIONS_1("SET_DISABLE_SEARCH_ONLY_CASHIER") = "1" Then
                    BTNSearch.Enabled = False
                End If
            End If
            ' This rule hides MRP and discount for every user, while the next one hides them only
            ' for non-ADMIN users.
            If Val(MAINFORM.GENERAL_OPTIONS_1("DISABLE_MRP_DISCOUNT")) = 1 Then
                TLMRP.Visible = False : TLDisc.Visible = False : TMrp.Visible = False : TDiscount.Visible = False
            End If
            If Val(MAINFORM.GENERAL_OPTIONS_1("DISABLE_MRP_DISCOUNT_EXCEPT_ADMIN")) = 1 Then
                If MAINFORM.Usertype.Caption <> "ADMIN" Then
                    TLMRP.Visible = False : TLDisc.Visible = False : TMrp.Visible = False : TDiscount.Visible = False
                End If
            End If
            ' Delivery_Boy_Option and both captions switch together between the delivery boy
            ' wording and the salesman wording.
            If MAINFORM.GENERAL_OPTIONS_1("DELIVERYBOY") = "1" Then
                Delivery_Boy_Option = 1
                LDeliveryBoy.Text = "Deliveryboy"
                Label24.Text = "(C+B) Deliveryboy:"
            Else
                Delivery_Boy_Option = 0
                LDeliveryBoy.Text = "Salesman"
                Label24.Text = "(C+B) Salesman:"
            End If
        Catch ex As Exception

        End Try
        Try
            WRSFORMAT = Val(MAINFORM.GENERAL_OPTIONS_1("PRICELIST_RWS_FORMAT"))
        Catch ex As Exception

        End Try

        Try
            If Val(MAINFORM.GENERAL_OPTIONS_1("HIDE_POINTSDETAILS")) = 1 Then
                Panel32.Visible = False
                Panel33.Visible = False
                Label13.Visible = False
                LBalancepoint.Visible = False
                Label18.Visible = False
                LPointsvalue.Visible = False


            End If
        Catch ex As Exception

        End Try

        ' All columns are hidden first, so only the fields listed in GridAdjustment for this sales
        ' type become visible again.
        For i = 0 To PGrid.ColumnCount - 1 Step +1
            PGrid.Columns(i).Visible = False
        Next
        dt = New DataTable
        PGrid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        ' The grid name is SM_ plus the sales type, with quotes doubled to keep the SQL literal
        ' intact; for example, Retail becomes SM_Retail. A null Visiblity counts as True.
        dt = Get_Datatable("Select Field,Width,ISNull(Visiblity,'True') As Visiblity,LabelName,Display_At From GridAdjustment Where GridName='SM_" & Replace(Salestype.Text, "'", "''") & "' Order By Display_At")
        For i = 0 To dt.Rows.Count - 1 Step +1


            ' Each row has its own Try, so an unknown field name or a bad value skips only that
            ' column.
            Try
                PGrid.Columns(dt.Rows(i).Item(0)).Visible = dt.Rows(i).Item(2)
                PGrid.Columns(dt.Rows(i).Item(0)).HeaderText = dt.Rows(i).Item(3)
                PGrid.Columns(dt.Rows(i).Item(0)).DisplayIndex = Val(dt.Rows(i).Item(4))
                PGrid.Columns(dt.Rows(i).Item(0)).SortMode = DataGridViewColumnSortMode.NotSortable
                ' Under Fill mode the Width value acts as a proportional weight, not pixels; for
                ' example, visible weights 100 and 50 split the width 2:1. Hidden columns keep
                ' their existing weight.
                If PGrid.Columns(dt.Rows(i).Item(0)).Visible = True Then PGrid.Columns(dt.Rows(i).Item(0)).FillWeight = Val(dt.Rows(i).Item(1))
            Catch ex As Exception

            End Try
        Next
        ' The font is applied after the layout, overriding the grid's default cell font.
        SetFont()
        Try
            If Val(MAINFORM.GENERAL_OPTIONS_1("CASH_SALES_TEMPORARY_NAME")) = 0 Then
                PNL_1_CASH.Visible = False
                PNL_2_CASH.Visible = False
            End If
        Catch ex As Exception

        End Try
        Try
            ' In wholesale-quantity mode the rate box and its caption are hidden.
            If (ALLOW_WHOLE_SALE_QTY = 1) Then
                TLRate.Visible = False : TRate.Visible = False
            End If

        Catch ex As Exception
        End Try

    End Sub

    Sub SetFont()
        Try
            ' The option is expected as family,size,style; for example, Arial,12,1 gives Arial at
            ' 12 points in Bold, since FontStyle 1 is Bold.
            Dim sHeaderFont As String() = MAINFORM.GENERAL_OPTIONS_1("SALESGRIDBODYFONT").ToString.Split(","c)
            Dim BFontFamily As String
            Dim BFontSize As Single
            Dim BFontStyle As FontStyle

            ' Any other number of comma-separated parts sets BFont to Nothing and leaves the grid
            ' font unchanged.
            If sHeaderFont.Length = 3 Then
                BFontFamily = sHeaderFont(0)
                BFontSize = Val(sHeaderFont(1))
                BFontStyle = Val(sHeaderFont(2))
                BFont = New Font(BFontFamily, BFontSize, BFontStyle)

                PGrid.DefaultCellStyle.Font = BFont
            Else
                BFont = Nothing
            End If
        Catch ex As Exception
            ' A failure, such as a missing option or an invalid font, also clears BFont without
            ' touching the grid font.
            BFont = Nothing
        End Try
    End Sub

End Class
