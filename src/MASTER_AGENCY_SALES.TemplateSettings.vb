' Template sets up the sales form when it loads. It reads general option values from MAINFORM into
' form-level fields, then shows, hides or locks controls according to TABLE, the user type and
' those options. It also lays out PGrid's columns from the GridAdjustment table for the current
' Salestype and chains the columns whose labels carry '*' into Gridenter. After that it calls
' Setfont, sizes CGrid and resolves the CreditCard account. Most option reads sit in their own Try
' block that discards exceptions, so one failed lookup leaves that field unchanged and the later
' steps still run.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPivotGrid
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.Office.Drawing
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraSpreadsheet.Model
Imports System.Drawing.Printing
Imports System.Drawing.Imaging
Imports System.Data.OleDb
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraBars
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraSpreadsheet.API.Native.Implementation
Imports System.Net.Mail
Imports Microsoft.ReportingServices.RdlExpressions.ExpressionHostObjectModel
Imports LanvaTec.GeneralClass_Modules
Imports System.ComponentModel

Partial Public Class MASTER_AGENCY_SALES
    Inherits DevExpress.XtraEditors.XtraForm
#Region "Load"
    ''' <summary>
    ''' Some flags, such as SET_ENABLE_SALES_SEARCH_ALL, DELETE_SALES_ORDER_AFTER_SALES,
    ''' BILLWISEONLY and NEGATIVELOCATION_STOCK, are only ever raised to 1 here; nothing in this
    ''' method sets them back to 0.
    ''' </summary>
    Sub Template()
        ' This comparison is case-sensitive, unlike the later checks on TABLE, which use ToUpper,
        ' ToLower or Contains.
        If TABLE = "SALES" Or TABLE = "SALESRETURN" Then
            BTNMovetoPerforma.Visible = True
            BTNMovetoPerforma.Visible = True
        Else
            BTNMovetoPerforma.Visible = False
            BTNMovetoPerforma.Visible = False
        End If

        Try
            ' Both fields come from the same option key, one from GENERAL_OPTIONS_1 and one from
            ' GENERAL_OPTIONS_2; if either read throws, the field that read was assigning keeps
            ' its old value.
            COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH = MAINFORM.GENERAL_OPTIONS_1("COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH")
            COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH_NEGATIVE = MAINFORM.GENERAL_OPTIONS_2("COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH")
        Catch ex As Exception
        End Try
        ' These two reads have no Try, so an exception here leaves Template before any later setup
        ' runs.
        NEGATIVE_STOCK = MAINFORM.GENERAL_OPTIONS_1("NEGATIVESTOCK")
        NEGATIVE_COST = MAINFORM.GENERAL_OPTIONS_2("NEGATIVESTOCK")
        If TABLE.ToUpper = "SALESORDER" Then
            LC1.Visible = False
            Lc2.Visible = False
            LC4.Visible = False
        End If
        ' The card panel stays visible only when TABLE is "sales", in any letter case.
        If TABLE.ToLower <> "sales" Then LCARDPANEL.Visible = False
        Try
            Sales_History_Qty_Entry = MAINFORM.GENERAL_OPTIONS_1("Sales_History_Qty_Entry").ToString
        Catch ex As Exception
            Sales_History_Qty_Entry = ""
        End Try
        Try
            COMPANY_WISE_ACCOUNT_TYPE = MAINFORM.GENERAL_OPTIONS_1("COMPANY_WISE_ACCOUNT_TYPE")
        Catch ex As Exception
        End Try
        Try
            ' Val turns a non-numeric option into 0, so the button is shown only for the value 1
            ' and is otherwise left as it already was.
            If Val(MAINFORM.GENERAL_OPTIONS_1("CONVERT_VNO_ANOTHER_FORMAT")) = 1 Then BTN_ChangeVNo.Visible = True
        Catch ex As Exception
        End Try
        Try
            EInvoiceGenerate = MAINFORM.GENERAL_OPTIONS_1("EInvoiceGenerate")
        Catch ex As Exception
        End Try
        Try
            USER_WISE_SEARCH = MAINFORM.GENERAL_OPTIONS_1("USER_WISE_SEARCH")
        Catch ex As Exception
            USER_WISE_SEARCH = ""
        End Try
        ' Nothing becomes an empty string here so that later string operations on USER_WISE_SEARCH
        ' do not fail.
        Try
            If USER_WISE_SEARCH Is Nothing Then USER_WISE_SEARCH = ""
        Catch ex As Exception
        End Try
        Try
            If Val(MAINFORM.GENERAL_OPTIONS_1("SET_ENABLE_SALES_SEARCH_ALL")) = 1 Then
                SET_ENABLE_SALES_SEARCH_ALL = 1
            End If
        Catch ex As Exception
        End Try
        Try
            If Val(MAINFORM.GENERAL_OPTIONS_1("DELETE_SALES_ORDER_AFTER_SALES")) = 1 Then DELETE_SALES_ORDER_AFTER_SALES = 1
        Catch ex As Exception
        End Try
        Try
            ' The field is reset to 0 first, so a missing option or an exception still leaves a
            ' defined value.
            Sales_Product_Edit_Set_Default_Qty = 0
            If Val(MAINFORM.GENERAL_OPTIONS_1("Sales_Product_Edit_Set_Default_Qty")) = 1 Then
                Sales_Product_Edit_Set_Default_Qty = 1
            End If
        Catch ex As Exception
        End Try
        Try
            ' When the cash-receipt option is 1, the receipt and refund controls are hidden;
            ' otherwise only Label31 is hidden.
            NO_NEED_SALES_CASHRECEIPT = Val(MAINFORM.GENERAL_OPTIONS_1("NO_NEED_SALES_CASHRECEIPT"))
            NO_NEED_SALES = MAINFORM.GENERAL_OPTIONS_2("NO_NEED_SALES_CASHRECEIPT")
            If NO_NEED_SALES_CASHRECEIPT = 1 Then
                LC1.Visible = False
                Panel14.Visible = False

                LC21.Visible = False
                LRefund.Visible = False

            Else
                Label31.Visible = False

            End If
        Catch ex As Exception
        End Try
        Try
            ' The admin check lowercases Usertype, so the price list is not restricted for an
            ' admin user in any letter case.
            If Val(MAINFORM.GENERAL_OPTIONS_1("DISABLE_PRICELIST_TO_CASHIER")) = 1 And MAINFORM.Usertype.ToString.ToLower <> "admin" Then
                DISABLE_PRICELIST_TO_CASHIER = 1
            End If
        Catch ex As Exception
        End Try
        Try
            CompanyWise = MAINFORM.GENERAL_OPTIONS_1("Companywise")
        Catch ex As Exception
        End Try
        Try
            If Val(MAINFORM.GENERAL_OPTIONS_1("UNSET_REPRINT_SEARCH_SETPRINT_CASHIER")) = 1 And MAINFORM.Usertype.ToString.ToLower <> "admin" Then
                UNSET_REPRINT_SEARCH_SETPRINT_CASHIER = 1
            Else
                UNSET_REPRINT_SEARCH_SETPRINT_CASHIER = 0
            End If
        Catch ex As Exception
        End Try

        Try
            Pricelist_Changes_for = MAINFORM.GENERAL_OPTIONS_1("Pricelist_Changes_for")
        Catch ex As Exception
            Pricelist_Changes_for = ""
        End Try
        Try
            If Val(MAINFORM.GENERAL_OPTIONS_1("BILLWISEONLY")) = 1 Then BILLWISEONLY = 1
        Catch ex As Exception
        End Try
        Try
            If Val(MAINFORM.GENERAL_OPTIONS_1("NEGATIVELOCATION_STOCK")) = 1 Then NEGATIVELOCATION_STOCK = 1
        Catch ex As Exception
        End Try
        Try
            LOCATION_WISE_STOCK_MAINTAIN = Val(MAINFORM.GENERAL_OPTIONS_1("LOCATION_WISE_STOCK_MAINTAIN"))
            If LOCATION_WISE_STOCK_MAINTAIN = 1 Then
                ' Val(Userlocation) = Nothing is true when the user's location is 0, so that case
                ' falls back to the company's default location; in the fallback loop, the last
                ' returned row sets LLocation.
                Dim Userlocation As Integer = SingleInteger("Select Location from Master_User Where Id='" & Val(MAINFORM.Username.Tag) & "'", False)
                If Val(Userlocation) = Nothing Then
                    Dim Location As New DataTable
                    Location = Get_Datatable("Select defaultLocation,(Select Name from MasteR_Location Where M.defaultLocation=id) as Locationname from  Master_Company M  Where ID='" & Val(MAINFORM.CompanyName.Tag) & "'")
                    For k = 0 To Location.Rows.Count - 1
                        LLocation.Tag = Location.Rows(k)(0)
                        LLocation.Text = Location.Rows(k)(1)
                    Next
                Else
                    LLocation.Tag = Userlocation
                    LLocation.Text = SingleString("Select Name from Master_Location Where id='" & Userlocation & "'")
                End If
                PP9.Visible = True
            Else
                PP9.Visible = False
            End If
        Catch ex As Exception
        End Try
        Try
            ' Math.Abs turns a negative setting into a positive one, and Val makes a non-numeric
            ' setting 0.
            MULTIUSER_BILLING = Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1("MULTIUSER_BILLING")))
        Catch ex As Exception
        End Try
        Try
            SALES_THREAD_SLEEP = Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1("SALES_THREAD_SLEEP")))
        Catch ex As Exception
        End Try
        Try
            Sales_User_Compulsory = MAINFORM.GENERAL_OPTIONS_1("Sales_User_Compulsory")
            If Sales_User_Compulsory Is Nothing Then Sales_User_Compulsory = ""
        Catch ex As Exception
        End Try
        Try
            If Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1("MEDICAL"))) = 0 Then
                PDoctor.Visible = False
            End If
        Catch ex As Exception

        End Try
        Try
            ' This value comes from GENERAL_OPTIONS_2 under the same key that gave
            ' SALES_THREAD_SLEEP.
            SALES_THREAD_SLEEP_TIME = Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_2("SALES_THREAD_SLEEP")))

        Catch ex As Exception
        End Try
        Try
            NEWBILL_PRICELIST_CHANGE = Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1("NEWBILL_PRICELIST_CHANGE")))

        Catch ex As Exception
        End Try
        Try
            PRICELIST_COUNT = Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1("PRICELIST_COUNT")))

        Catch ex As Exception
        End Try
        Try
            Manual_Tamil_Dummy_Product = Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1("Manual_Tamil_Dummy_Product")))
        Catch ex As Exception
        End Try
        ' Every column is hidden first, so the only visible columns are those that a
        ' GridAdjustment row marks visible.
        For Q = 0 To PGrid.ColumnCount - 1
            PGrid.Columns(Q).Visible = False
        Next

        Dim DT1 As New DataTable
        PGrid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        CGrid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Gridenter.Clear()
        Dim Gridenterlist As New ArrayList
        ' Quotes in the grid name are doubled for the SQL literal, and a NULL Visiblity counts as
        ' 'True'; the rows arrive sorted by Display_At, which sets the order of the starred list.
        DT1 = Get_Datatable("Select Field,Width,ISNull(Visiblity,'True') As Visiblity,LabelName,Display_At,Readonlyfield From GridAdjustment Where GridName='" & Salestype.Text.Replace("'", "''") & "' Order By Display_At")

        For K = 0 To DT1.Rows.Count - 1
            Try
                ' Each row is applied inside a Try, so a field name that matches no column skips
                ' that row. The width doubles as FillWeight, so Fill mode keeps the configured
                ' proportions; Tag holds the row's position K.
                PGrid.Columns(DT1.Rows(K)(0)).Width = Val(DT1.Rows(K)(1))
                PGrid.Columns(DT1.Rows(K)(0)).Visible = DT1.Rows(K)(2)
                PGrid.Columns(DT1.Rows(K)(0)).HeaderText = DT1.Rows(K)(3)
                PGrid.Columns(DT1.Rows(K)(0)).DisplayIndex = Val(DT1.Rows(K)(4))
                PGrid.Columns(DT1.Rows(K)(0)).Tag = K
                PGrid.Columns(DT1.Rows(K)(0)).SortMode = DataGridViewColumnSortMode.NotSortable
                PGrid.Columns(DT1.Rows(K)(0)).FillWeight = Val(DT1.Rows(K)(1))
                If DT1.Rows(K)(3).ToString.Contains("*") Then Gridenterlist.Add(DT1.Rows(K)(0))
            Catch ex As Exception
            End Try
            Try
                ' "true" or "1" makes a column read-only; this loop never sets ReadOnly back to
                ' False.
                If DT1.Rows(K)("Readonlyfield").ToString.ToLower = "true" Or DT1.Rows(K)("Readonlyfield").ToString.ToLower = "1" Then
                    PGrid.Columns(DT1.Rows(K)(0)).ReadOnly = True
                End If
            Catch ex As Exception

            End Try
        Next
        ' Each starred column is paired with the next starred one, so starred A, B and C give A→B
        ' and B→C, and the last starred column gets no entry.
        For K = 0 To Gridenterlist.Count - 2
            Gridenter.Add(Gridenterlist(K), Gridenterlist(K + 1))
        Next
        Setfont()

        Try
            ' A POINTS value of 0 hides the points controls; any other value takes POINTSTYPE from
            ' GENERAL_OPTIONS_4.
            If MAINFORM.GENERAL_OPTIONS_1("POINTS") = 0 Then
                PPointscustomer.Visible = False
                Pointscustomer.Visible = False
                Label15.Visible = False

            Else
                POINTSTYPE = MAINFORM.GENERAL_OPTIONS_4("POINTS")
            End If
        Catch ex As Exception
        End Try
        Try
            ' The Else after the colon belongs to the single-line If, so any value other than 1
            ' sets the flag to 0.
            If Val(MAINFORM.GENERAL_OPTIONS_1("Sales_Customer_Select_Must")) = 1 Then Sales_Customer_Select_Must = 1 Else : Sales_Customer_Select_Must = 0
        Catch ex As Exception
        End Try
        Try
            If Val(MAINFORM.GENERAL_OPTIONS_1("Set_ReadOnly_User_Search_Bill")) = 1 Then Set_ReadOnly_User_Search_Bill = 1 Else : Set_ReadOnly_User_Search_Bill = 0
        Catch ex As Exception
        End Try

        Try
            ' Unlike the other checks, this one compares the option without Val.
            If MAINFORM.GENERAL_OPTIONS_1("SET_DISABLE_SEARCH_ONLY_CASHIER") = 1 And MAINFORM.Usertype.ToString.ToLower <> "admin" Then
                BTNSearch.Enabled = False
            Else
                BTNSearch.Enabled = True
            End If
        Catch ex As Exception
        End Try

        Try
            ' CGrid is at least 450 wide and is pinned to MAINFORM's right edge. For example, a
            ' setting of 600 places it at MAINFORM.Width − 600 with a width of 600, while a
            ' setting of 300 keeps it at 450.
            Dim COST_LISTWIDTH As Integer = 450
            Dim Width As Integer = Val(MAINFORM.GENERAL_OPTIONS_1("SALESSUMMARYWIDTH"))
            If Width > 450 Then
                COST_LISTWIDTH = Width
            End If
            CGrid.Location = New Point(MAINFORM.Width - COST_LISTWIDTH, 0)
            CGrid.Width = COST_LISTWIDTH
        Catch ex As Exception
        End Try
        Try
            If TABLE.ToLower.Contains("return") Then
                BTN_Sales_Search_for_Credit_Note.Visible = True
            Else
                BTN_Sales_Search_for_Credit_Note.Visible = False
            End If
        Catch ex As Exception
        End Try

        Try
            ' Here Caption is compared with "ADMIN" case-sensitively. The rate fields become
            ' read-only only when option 1 is 1 and option 2 is "READONLY" or empty.
            If (MAINFORM.Usertype).Caption <> "ADMIN" Then
                SET_ENABLE_QTY_ONLY_CASHIER = Val(MAINFORM.GENERAL_OPTIONS_1("SET_ENABLE_QTY_ONLY_CASHIER"))
                SET_ENABLE_QTY_ONLY_CASHIER2 = MAINFORM.GENERAL_OPTIONS_2("SET_ENABLE_QTY_ONLY_CASHIER")
                If SET_ENABLE_QTY_ONLY_CASHIER = 1 Then
                    If SET_ENABLE_QTY_ONLY_CASHIER2 = "READONLY" Or SET_ENABLE_QTY_ONLY_CASHIER2 = "" Then
                        SalesRate.ReadOnly = True
                        Inclrate.ReadOnly = True
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
        ' NS and LWS are copied only after NEGATIVE_STOCK and LOCATION_WISE_STOCK_MAINTAIN have
        ' been set above, so they pick up this load's values.
        NS = NEGATIVE_STOCK

        LWS = LOCATION_WISE_STOCK_MAINTAIN

        Try
            ' The lookup first tries Shortname 'Creditcard' with Accounttype 5, then Name
            ' 'Creditcard' with any type. If both give 0, or a query throws, CreditCard becomes
            ' the string "Null".
            If Val(CreditCard) = 0 Then
                CreditCard = SingleInteger("Select Max(ID) from Master_Account Where ( Shortname='Creditcard') And Accounttype=5", False)
            End If
            If Val(CreditCard) = 0 Then
                CreditCard = SingleInteger("Select Max(ID) from Master_Account Where ( Name='Creditcard') ", False)
            End If
            If Val(CreditCard) = 0 Then
                CreditCard = "Null"
            End If
        Catch ex As Exception
            CreditCard = "Null"
        End Try
        ' PP3 is hidden every time, whatever the options say.
        PP3.Visible = False
        Dim v As String = ""
        ' If the CASHIER_HIDE lookup throws, v stays "" and LCOST stays visible; a Nothing result
        ' makes Contains throw, which the second Try catches.
        If (MAINFORM.Usertype).Caption = "CASHIER" Then
            Try
                v = MAINFORM.GENERAL_OPTIONS_1("CASHIER_HIDE")
            Catch ex As Exception
            End Try
            Try
                If v.Contains("SI_LCOST") Then LCOST.Visible = False
            Catch ex As Exception
            End Try
        End If


    End Sub

#End Region
End Class
