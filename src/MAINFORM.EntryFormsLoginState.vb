' Opens voucher entry windows as MDI children of this ribbon form, and switches the menus between
' the logged-in and logged-out states. PurchaseGroup, SalesGroup and PhysicalGroup each pick a
' form class from option values, look up the account ID and name for the given account type in
' MASTER_ACCOUNT, and pass in the edit mode and voucher number. Most of those forms also get a
' running counter (P_NO, s_NO or I_NO) as their Tag and are added to the matching list, and the
' counter is incremented before the form is shown. LOGINDETAILS and LOGOUTDETAILS flip many of the
' same menu items in opposite directions. HideRights hides ribbon pages, groups and items named in
' MENU_SETTINGS, choosing which by the length of REPORTID.
Imports DevExpress.XtraBars
Imports LanvaTec.General_Class

Partial Public Class MAINFORM
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' The success message appears only when the printer dialog returns OK; any other result closes
    ''' without feedback.
    ''' </summary>
    Private Sub PrinterName_ButtonClick(sender As System.Object, e As System.EventArgs) Handles BTNPrinters.ItemClick

        Dim FRM As New PRINTERFORM
        If FRM.ShowDialog() = Windows.Forms.DialogResult.OK Then
            MsgBox("Stored Successfully")
        End If

    End Sub

    ''' <summary>
    ''' An empty access means a new entry; otherwise access is the edit mode and VNO is the voucher
    ''' number to open. ID is an account type, resolved to an account below.
    ''' </summary>
    Public Sub PurchaseGroup(ByVal SalesInfo As String, ByVal ID As Integer, Optional ByVal access As String = "", Optional ByVal VNO As String = "", Optional ByVal StrName As String = "")
        Me.Text = "PURCHASE"
        Dim GENERAL_ENTRYLIST As String = ""
        Dim ufrm As Object
        Dim str As String
        ' Line breaks are removed and the text is lower-cased before matching, so "PurchaseOrder"
        ' becomes "purchaseorder" and maps to "Purchaseorder".
        Dim GetEntryList As String = StrName.Replace(vbCrLf, "").ToLower()
        Try
            GENERAL_ENTRYLIST = GENERAL_OPTIONS_1("FORM_MULTIPLEPAGES")
            ' Captions are renamed only when the FORM_MULTIPLEPAGES option mentions purchase. In
            ' that case any unmatched name, including an empty one, becomes "Purchase".
            If GENERAL_ENTRYLIST.ToLower.Contains("purchase") Then
                If GetEntryList = "purchaseorder" Then
                    StrName = "Purchaseorder"
                ElseIf GetEntryList = "purchase return" Then
                    StrName = "Purchasereturn"
                ElseIf GetEntryList = "purchase performa" Then
                    StrName = "Purchaseperforma"
                ElseIf GetEntryList = "purchasereturn performa" Then
                    StrName = "Purchasereturn performa"
                ElseIf GetEntryList = "openingstock" Then
                    StrName = "Opening stock"
                Else
                    StrName = "Purchase"
                End If
            End If
        Catch ex As Exception
            ' If reading the option fails, StrName keeps the caller's value.
            GENERAL_ENTRYLIST = ""
        End Try

        ' Only the exact value "AGENCYMART" uses MASTER_PURCHASE_GST_NEW through the late-bound
        ' code below. Every other value, including empty, opens Main_Purchase.
        str = GENERAL_OPTIONS_1("SUPERPURCHASE")
        Select Case str
            Case "AGENCYMART"
                ufrm = New MASTER_PURCHASE_GST_NEW

            Case Else
                ' This path returns early; the form is added to PurchaseList at its P_NO, as below.
                Dim ufrm1 As New Main_Purchase
                ufrm1.AccessibleName = SalesInfo
                ' The account ID for the type becomes the tag, so SalesInfo "PURCHASE" with ID 5
                ' gives the text "PURCHASE_5".
                ufrm1.Salestype_Tag = General_Class.SingleInteger("SELECT ID FROM MASTER_ACCOUNT WHERE ACCOUNTTYPE=" & ID, False)
                ufrm1.Salestype_Text = SalesInfo & "_" & ufrm1.Salestype_Tag
                ufrm1.BTN_TYPE.Text = General_Class.SingleString("SELECT NAME FROM MASTER_ACCOUNT WHERE ACCOUNTTYPE=" & ID)
                ufrm1.BTN_TYPE.Tag = SalesInfo

                ufrm1.Text = StrName
                ufrm1.EditMode = access
                ufrm1.EditVNo = VNO
                ufrm1.MdiParent = Me
                ' The form is tagged with P_NO before the increment, so consecutive forms get
                ' consecutive numbers.
                ufrm1.Tag = P_NO
                PurchaseList.Add(ufrm1)
                P_NO = P_NO + 1
                ufrm1.Show()
                Exit Sub
        End Select


        ' ufrm is an Object, so these members are resolved at run time. A form class lacking
        ' SalesType, BTN_Type, EDITMODE or TABLE fails here rather than at compile time.
        ufrm.SalesType.Tag = General_Class.SingleInteger("SELECT ID FROM MASTER_ACCOUNT WHERE ACCOUNTTYPE=" & ID, False)
        ufrm.SalesType.Text = SalesInfo & "_" & ufrm.SalesType.Tag
        ufrm.BTN_Type.Text = General_Class.SingleString("SELECT NAME FROM MASTER_ACCOUNT WHERE ACCOUNTTYPE=" & ID)
        ufrm.BTN_Type.Tag = SalesInfo
        ufrm.EDITMODE = access
        ufrm.EDITVNO = VNO
        ufrm.TABLE = SalesInfo
        ufrm.Text = StrName
        ufrm.Tag = P_NO
        PurchaseList.Add(ufrm)
        P_NO = P_NO + 1
        ' A new entry is described by its caption; an edited entry is described by its voucher
        ' number.
        ufrm.AccessibleName = access
        If access = "" Then
            ufrm.AccessibleDescription = ufrm.Text
        Else
            ufrm.AccessibleDescription = VNO
        End If
        ufrm.MdiParent = Me
        ufrm.Show()
    End Sub
    Public Sub SalesGroup(ByVal SalesInfo As String, ByVal ID As Integer, Optional ByVal access As String = "", Optional ByVal VNO As String = "", Optional ByVal StrName As String = "")
        Me.Text = StrName
        ' The SUPERMART option is the default. The current user's SYSTEMNAME overrides it when it
        ' is non-empty, and quotes in the user ID are doubled. A failed lookup leaves the option
        ' value in place.
        Dim radd As String = GENERAL_OPTIONS_1("SUPERMART")
        Dim str1 As String
        Try
            str1 = SingleString("sELECT SYSTEMNAME FROM MASTER_USER WHERE ID='" & Replace(CStr(Username.Tag), "'", "''") & "'")
            If str1 <> "" Then
                radd = str1
            End If
        Catch ex As Exception

        End Try

        Dim GENERAL_ENTRYLIST As String = ""
        Try
            GENERAL_ENTRYLIST = GENERAL_OPTIONS_1("FORM_MULTIPLEPAGES")
            If GENERAL_ENTRYLIST.ToLower.Contains("sales") Then


                ' Only this first test keeps line breaks and spaces. The later tests strip line
                ' breaks, and for performa also spaces, so "Sales Performa" becomes
                ' "Salesperforma". Unmatched names become "Sales".
                If StrName.ToLower = "sales order" Then
                    StrName = "Salesorder"
                ElseIf StrName.Replace(vbCrLf, "").ToLower = "salesreturn" Then
                    StrName = "Salesreturn"
                ElseIf StrName.Replace(vbCrLf, "").Replace(" ", "").ToLower = "salesperforma" Then
                    StrName = "Salesperforma"
                ElseIf StrName.Replace(vbCrLf, "").ToLower = "salesperformareturn" Then
                    StrName = "Salesperformareturn"
                Else
                    StrName = "Sales"
                End If
            End If
        Catch ex As Exception
            GENERAL_ENTRYLIST = ""
        End Try

        ' Only "SUPERMARKET" opens the supermart form. That branch neither tags the form nor adds
        ' it to SalesList.
        Select Case radd
            Case "SUPERMARKET"
                Dim ufrm As Object = New MASTER_SALES_SUPERMART_NEW
                ufrm.Text = StrName
                ufrm.TABLE = SalesInfo
                ' min(id) picks the lowest account ID when several accounts share the type.
                ufrm.Salestype.Tag = General_Class.SingleInteger("SELECT min(id) FROM MASTER_ACCOUNT WHERE ACCOUNTTYPE=" & ID, False)
                ufrm.Salestype.Text = SalesInfo & "_" & ufrm.Salestype.Tag
                ufrm.AccessibleName = access
                ufrm.editmode = access
                ufrm.editvno = VNO
                ufrm.MdiParent = Me
                ufrm.Show()
            Case Else
                Dim Frm As New MASTER_AGENCY_SALES
                ' Both normalisations are tested, so a performa name containing either a line
                ' break or a space still matches.
                If StrName.Replace(vbCrLf, "").ToLower = "salesperforma" Or StrName.Replace(" ", "").ToLower = "salesperforma" Then
                    StrName = "Salesperforma"
                    Dim Salesperforma_affect_stock_and_accounts As Integer = 0
                    Try
                        ' Val returns 0 for non-numeric text, so a missing option leaves the
                        ' proforma as passed. With the value 1, the proforma is opened as a sales
                        ' entry with SalesInfo "SALES", account type 101 and access "ESTIMATED".
                        Salesperforma_affect_stock_and_accounts = Val(GENERAL_OPTIONS_1("Salesperforma_affect_stock_and_accounts"))
                        If Salesperforma_affect_stock_and_accounts = 1 Then
                            SalesInfo = "SALES"
                            ID = 101
                            access = "ESTIMATED"
                        End If
                    Catch ex As Exception
                    End Try

                End If
                ' This lookup runs after the override, so with the option on it uses account type
                ' 101.
                Frm.Salestype.Tag = General_Class.SingleInteger("SELECT min(id) FROM MASTER_ACCOUNT WHERE ACCOUNTTYPE=" & ID, False)
                Frm.Salestype.Text = SalesInfo & "_" & Frm.Salestype.Tag
                Frm.TABLE = SalesInfo
                Frm.LoadTable = SalesInfo
                Frm.Text = StrName
                ' Tagging and counting with s_NO follow the same order as P_NO in PurchaseGroup.
                Frm.Tag = s_NO
                SalesList.Add(Frm)
                s_NO = s_NO + 1
                ' This is set after the override, so it carries "ESTIMATED" when the proforma
                ' option is on. That value then drives the caption and the invoice tag just below.
                Frm.AccessibleName = access
                If access = "ESTIMATED" Then
                    Frm.Text = "Estimate_Sales"
                    Frm.TInvoice.Tag = "SP"
                End If
                ' New entries need nothing more. Edits also set Goto_VNO so the form can jump to
                ' the voucher.
                If access = "" Then

                Else
                    Frm.AccessibleDescription = VNO
                    Frm.Goto_VNO = VNO
                End If

                Frm.MdiParent = Me
                Frm.Show()
        End Select

    End Sub
    ''' <summary>
    ''' The caption is the lower-cased table name, so InventoryInfo "STOCK" gives "stock". Unlike
    ''' the other groups, AccessibleDescription is always the voucher number, even when it is empty.
    ''' </summary>
    Public Sub PhysicalGroup(ByVal InventoryInfo As String, ByVal ID As Integer, Optional ByVal access As String = "", Optional ByVal VNO As String = "")
        Dim Frm As New Master_Physicalstock2
        Frm.AccessibleName = access
        Frm.AccessibleDescription = VNO

        Frm.Salestype.Tag = General_Class.SingleInteger("SELECT ID FROM MASTER_ACCOUNT WHERE ACCOUNTTYPE=" & ID, False)
        Frm.Salestype.Text = InventoryInfo & "_" & Frm.Salestype.Tag
        Frm.BTN_Type.Text = General_Class.SingleString("SELECT NAME FROM MASTER_ACCOUNT WHERE ACCOUNTTYPE=" & ID)
        Frm.TABLE = InventoryInfo
        Frm.Text = Frm.TABLE.ToLower
        Frm.Tag = I_NO
        InventoryList.Add(Frm)
        I_NO = I_NO + 1
        Frm.MdiParent = Me
        Frm.Show()
    End Sub

    ''' <summary>
    ''' All open documents and the main panel are cleared before the menus are reset. One Try wraps
    ''' every step, so an exception silently skips all the changes after the failing line.
    ''' </summary>
    Public Sub LOGOUTDETAILS()
        Try

            DocumentManager1.View.Documents.Clear()
            ribbonControl.Minimized = True
            MainPanel.Controls.Clear()
            Menu_Login.Visibility = BarItemVisibility.Always
            Menu_NewCompany.Visibility = BarItemVisibility.Always
            Menu_Voucher.Visibility = BarItemVisibility.Always
            Menu_Logout.Visibility = BarItemVisibility.Never
            Menu_Connection.Visibility = BarItemVisibility.Always
            Menu_Company.Visibility = BarItemVisibility.Never
            Menu_PrintSettings.Visibility = BarItemVisibility.Never
            Menu_SMS_Settings.Visibility = BarItemVisibility.Never
            Menu_Settings.Visibility = BarItemVisibility.Never
            BTNStock.Visibility = BarItemVisibility.Never
            BTNENQUIRY_PRODUCT.Visibility = BarItemVisibility.Never
            RBN_ACCOUNT.Visible = False
            RBN_PRODUCT.Visible = False
            RBN_SALES.Visible = False
            RBN_PURCHASE.Visible = False
            RBN_BACKUP.Visible = False
            RBN_PAYROLL.Visible = False
            RBN_SKIN.Visible = False
            RBN_HELP.Visible = False
            RBN_FRONTOFFICE.Visible = False
            RBN_RESTAURENT.Visible = False
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Only rows with VISIBLITY 'True' are hidden, matched by their HEADERTEXT column. A
    ''' two-character REPORTID names a ribbon page, a four-character one a group, and five or more
    ''' characters an item.
    ''' </summary>
    Public Sub HideRights()
        Dim dt As DataTable = General_Class.Get_Datatable("SELECT REPORTID,REPORTNAME,HEADERTEXT,CLICK FROM MENU_SETTINGS mp WHERE  VISIBLITY='True' and LEN(REPORTID)=2 ")
        Dim I As Integer
        Dim str As String
        For I = 0 To dt.Rows.Count - 1
            str = dt.Rows(I).Item(2)
            Try
                ' The Try wraps each row separately, so a name with no matching page, group or
                ' item skips only that row.
                ribbonControl.Pages.GetPageByName(str).Visible = False
            Catch ex1 As Exception
            End Try
        Next
        dt = General_Class.Get_Datatable("SELECT REPORTID,REPORTNAME,HEADERTEXT,CLICK FROM MENU_SETTINGS mp WHERE  VISIBLITY='True'  and LEN(REPORTID)=4 ")
        For I = 0 To dt.Rows.Count - 1
            str = dt.Rows(I).Item(2)
            Try
                ribbonControl.GetGroupByName(str).Visible = False
            Catch ex1 As Exception
            End Try
        Next
        dt = General_Class.Get_Datatable("SELECT REPORTID,REPORTNAME,HEADERTEXT,CLICK FROM MENU_SETTINGS mp WHERE  VISIBLITY='True' and LEN(REPORTID)>=5 ")
        For I = 0 To dt.Rows.Count - 1
            str = dt.Rows(I).Item(2)
            Try
                ribbonControl.Items(str).Visibility = BarItemVisibility.Never
            Catch ex1 As Exception
            End Try

        Next
    End Sub
    ''' <summary>
    ''' After the menus are reset, settings, rights and admin state load in that order. A failure in
    ''' any of them skips those after it.
    ''' </summary>
    Public Sub LOGINDETAILS()
        Dim I As Integer
        Try
            ribbonControl.Minimized = True
            MainPanel.Controls.Clear()
            Menu_Login.Visibility = BarItemVisibility.Never
            Menu_Connection.Visibility = BarItemVisibility.Never
            Menu_NewCompany.Visibility = BarItemVisibility.Never
            Menu_Company.Visibility = BarItemVisibility.Always
            Menu_PrintSettings.Visibility = BarItemVisibility.Always
            Menu_SMS_Settings.Visibility = BarItemVisibility.Always
            Menu_Settings.Visibility = BarItemVisibility.Always
            Menu_Logout.Visibility = BarItemVisibility.Always
            Menu_Voucher.Visibility = BarItemVisibility.Always
            BTNShortcut.Visibility = BarItemVisibility.Never
            BTNStock.Visibility = BarItemVisibility.Always
            BTNENQUIRY_PRODUCT.Visibility = BarItemVisibility.Always
            LOADSETTINGS()
            LoadRights()
            LoadAdmin()
        Catch ex As Exception

        End Try
        ' This has its own Try so that the shortcut button can still be set when the loads above
        ' fail.
        Try
            ' The option text is converted implicitly to Integer. A non-numeric value throws and
            ' is caught, leaving the shortcut hidden; only 1 shows it.
            I = GENERAL_OPTIONS_1("SHORTCUT_MENU")
            If I = 1 Then
                BTNShortcut.Visibility = BarItemVisibility.Always
            End If
        Catch ex As Exception

        End Try
    End Sub


End Class
