Imports DevExpress.XtraBars
Imports DevExpress.Utils
''' <summary>
''' Lookup dialog: the caller sets Tag to choose a search and shows the form. On OK, the picked
''' row's column 1 is in SEARCHTXT.Text and its column 0, usually the hidden ID, is in
''' SEARCHTXT.Tag.
''' </summary>
Public Class SEARCHDIALOG
    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTN_CANCEL.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Dim STRURL As String = ""
    ''' <summary>
    ''' SQL template from LOADQUERY that still holds the #VALUES# placeholder. It stays empty when
    ''' Tag matches no search, which turns off live search in TextChanged.
    ''' </summary>
    Dim QUERY As String = ""
    ''' <summary>
    ''' The last query run, with the placeholder filled from the search box.
    ''' </summary>
    Dim QRY As String = ""
    ''' <summary>
    ''' True while code copies a grid row into SEARCHTXT, so the TextChanged that this raises does
    ''' not re-query and replace the grid under the cursor.
    ''' </summary>
    Dim GridSearch As Boolean = False
    ''' <summary>
    ''' For INVOICE this is the FROM table, and its name picks supplier or customer parties. For the
    ''' order tags it is the Type value matched.
    ''' </summary>
    Public Table_Name As String = ""
    ''' <summary>
    ''' "SALES", in any case, adds the stop-sales filter to the BATCHINFO search.
    ''' </summary>
    Public Searchfrom As String = ""
    ''' <summary>
    ''' Builds the select list, source and WHERE text for the current Tag, then runs it once with
    ''' the box text. Every #VALUES# becomes that text with quotes doubled. The If blocks are
    ''' independent, and a Tag matching none leaves SELECTION empty, so no query runs.
    ''' </summary>
    Sub LOADQUERY()
        Dim SELECTION As String = ""
        Dim FIELDS As String = ""
        Dim CLAUSE As String = ""
        QUERY = ""
        ' AccessibleDescription is pasted between the condition and ORDER BY, so it must be empty
        ' or start with a connective such as " And …".
        If Me.Tag = "UNIT" Then
            FIELDS = " Top(50) ID,Name,Qty,Description"
            SELECTION = " Master_Unit "
            CLAUSE = "(Name Like '%#VALUES#%') " & Me.AccessibleDescription & " ORDER BY Name"
        End If
        If Me.Tag = "Labproduct_Header" Then
            ' Headers get a constant ID of 0, so the hidden column carries no key and the voucher
            ' number in column 1 is what is returned. Patient details come from subqueries on
            ' master_account by lh.patient.
            FIELDS = " Top(50)0 as ID, vno,Date,(Select Name from master_account where lh.patient=id) as Patient,(Select fullname from master_account where lh.patient=id) as fullname,(Select phone1 from master_account where lh.patient=id) as cell,(Select city from master_account where lh.patient=id) as city,age "
            SELECTION = " Labproduct_Header lh "
            CLAUSE = "((vno Like '%#VALUES#%') or (Convert(Varchar(20),Date,103) Like '%#VALUES#%') or (Select Name from master_account where lh.patient=id) Like '%#VALUES#%' or (Select fullName from master_account where lh.patient=id)  Like '%#VALUES#%' or (Select city from master_account where lh.patient=id)  Like '%#VALUES#%' or (Select phone1 from master_account where lh.patient=id)  Like '%#VALUES#%')  " & Me.AccessibleDescription & "  ORDER BY dbo.removechar(vno)"
        End If
        If Me.Tag = "Labreport_Header" Then
            FIELDS = " Top(50)0 as ID, vno,Date,(Select Name from master_account where lh.patient=id) as Patient,(Select fullname from master_account where lh.patient=id) as fullname,(Select phone1 from master_account where lh.patient=id) as cell,(Select city from master_account where lh.patient=id) as city,age "
            SELECTION = " Labreport_Header lh "
            CLAUSE = "(vno Like '%#VALUES#%') or (Convert(Varchar(20),Date,103) Like '%#VALUES#%') or (Select Name from master_account where lh.patient=id) Like '%#VALUES#%' or (Select fullName from master_account where lh.patient=id)  Like '%#VALUES#%' or (Select city from master_account where lh.patient=id)  Like '%#VALUES#%' or (Select phone1 from master_account where lh.patient=id)  Like '%#VALUES#%'  ORDER BY dbo.removechar(vno)"
        End If
        ' Tax names are matched only among AccountType=50 accounts.
        If Me.Tag = "TAX" Then
            FIELDS = " Top(50) ID,NAME,taxRATE,DESCRIPTION"
            SELECTION = " Master_Account "
            CLAUSE = "(Name Like '%#VALUES#%') And AccountType=50 ORDER BY Name"
        End If
        ' STYLE, SIZE, PATTERN, COLOR and MANUFACTURER share one shape: a name match on their own
        ' master table.
        If Me.Tag = "STYLE" Then
            FIELDS = " Top(50) ID,NAME,DESCRIPTION1"
            SELECTION = " MASTER_STYLE "
            CLAUSE = "(Name Like '%#VALUES#%') ORDER BY Name"
        End If
        If Me.Tag = "SIZE" Then
            FIELDS = " Top(50) ID,NAME,DESCRIPTION1"
            SELECTION = " MASTER_SIZE "
            CLAUSE = "(Name Like '%#VALUES#%') ORDER BY Name"
        End If
        If Me.Tag = "PATTERN" Then
            FIELDS = " Top(50) ID,NAME,DESCRIPTION1"
            SELECTION = " MASTER_PATTERN "
            CLAUSE = "(Name Like '%#VALUES#%') ORDER BY Name"
        End If
        If Me.Tag = "COLOR" Then
            FIELDS = " Top(50) ID,NAME,DESCRIPTION1"
            SELECTION = " MASTER_COLOR "
            CLAUSE = "(Name Like '%#VALUES#%') ORDER BY Name"
        End If
        If Me.Tag = "MANUFACTURER" Then
            FIELDS = " Top(50) ID,NAME,DESCRIPTION1"
            SELECTION = " MASTER_MANUFACTURER "
            CLAUSE = "(Name Like '%#VALUES#%') ORDER BY Name"
        End If

        ' Keeps only group products (ISGroup=1), while GPRODUCT keeps only non-group ones.
        If Me.Tag = "BULKPRODUCT" Then   'Preventing to select Combination Product
            FIELDS = " Top(50) ID,Name ,Parent ,Description"
            SELECTION = " Master_Product "
            CLAUSE = "(Name Like '%#VALUES#%') And ISGroup=1 ORDER BY Name"
        End If

        If Me.Tag = "GPRODUCT" Then   'Preventing to select Combination Product
            FIELDS = " Top(50) ID,Name ,Shortname as short,Parent ,BatchPrefix as Prefix,Description,Quantity as Balance"
            SELECTION = " Master_Product "
            CLAUSE = "(Name Like '%#VALUES#%') and Isgroup=0 ORDER BY Name"
        End If

        ' A row matches when the text appears in the name, full name, city or phone.
        If Me.Tag = "ACCOUNTFULL" Then
            FIELDS = " Top(50) ID,Name ,Fullname,Address1,City,Phone1 as Phone"
            SELECTION = " Master_Account "
            CLAUSE = "((Name Like '%#VALUES#%') or (Fullname Like '%#VALUES#%') or (City Like '%#VALUES#%') or (Phone1 Like '%#VALUES#%')) " & Me.AccessibleDescription & " ORDER BY Name"
        End If

        If Me.Tag = "PETROLBUNK" Then
            FIELDS = " Top(50) ID,Name ,Parent ,Shortname,Description"
            SELECTION = " Master_Account "
            CLAUSE = "(Name Like '%#VALUES#%') " & Me.AccessibleDescription & "  AND ISGROUP=0 ORDER BY Name"
        End If

        If Me.Tag = "USERRIGHTS" Then
            ' DISTINCT lists each user type once with a constant ID of 0, and there is no Top
            ' limit.
            FIELDS = " DISTINCT 0 AS ID,[USERTYPE]"
            SELECTION = " USER_RIGHTS "
            CLAUSE = "(USERTYPE Like '%#VALUES#%') " & Me.AccessibleDescription & " ORDER BY USERTYPE"
        End If

        If Me.Tag = "BATCH" Then  'Preventing to select Combination Product
            FIELDS = " Top(50) ID,Batchno,(Select Name from master_product where id=mb.product) as name ,(Select Shortname from master_product where id=mb.product) as Shortname ,Package,Quantity as Balance"
            SELECTION = " Master_Batchlist mb "
            ' Matches the text in the product's batch prefix, the batch number, the product name
            ' or short name, or the package.
            CLAUSE = "( ((Select BatchPrefix from master_product where id=mb.product) Like '%#VALUES#%') or (BatchNo Like '%#VALUES#%') or((Select Name from master_product where id=mb.product) Like '%#VALUES#%') or ((Select shortname from master_product where id=mb.product) Like '%#VALUES#%')or (Package Like '%#VALUES#%'))  ORDER BY dbo.removechar(Batchno)"
        End If

        If Me.Tag = "POINTSCUSTOMER" Then
            FIELDS = " Top(50) ID,Name As PointID ,FullName as Name,Phone1 as Mobile,Address1 as Address,City ,Description"
            SELECTION = " Master_Account "
            ' Limited to non-group accounts of party type POINTSCUSTOMER, matched by name, phone
            ' or full name.
            CLAUSE = "(Name='#VALUES#' OR (Name Like '%#VALUES#%') or (Phone1 Like '%#VALUES#%') or (FullName Like '%#VALUES#%')) AND PARTYTYPE='POINTSCUSTOMER' And ISGroup=0 ORDER BY Name"
        End If

        If Me.Tag = "REFERRER" Then
            FIELDS = " Top(50) ID,Name ,Parent ,Description"
            SELECTION = " Master_Account "
            CLAUSE = "(Name Like '%#VALUES#%') AND PARTYTYPE='REFERRER' And ISGroup=0 ORDER BY Name"
        End If

        If Me.Tag = "CASHBILL_CLEAR" Then
            ' Grouping by VNO, Date and Account sums Netamount, so each bill shows as one row.
            ' Only vouchers starting with BI are listed.
            FIELDS = " Top(50) 0 as ID, VNo,(Select Name From Master_Account Where ID=TH.Account) As Name , Convert(Varchar(20),Date,103) As Date,SUM(Netamount) AS Netamount"
            SELECTION = " Cashbill_Clear th"
            CLAUSE = "((VNo Like '%#VALUES#%') Or (Convert(Varchar(20),Date,103) Like '%#VALUES#%') Or (Account In(Select ID From Master_Account Where  Name Like '%#VALUES#%' ))  ) and vno like 'BI%'  Group By VNO,Date,Account ORDER BY  convert(bigint,DBO.REMOVECHAR(VNo))"
        End If

        If Me.Tag = "CASH_HEADER" Then 'Cash Customer and Supplier Others
            Dim USERFILTER As String = ""
            ' When the Uservisevno_sales option is 1, vouchers are limited to the user whose ID is
            ' in MAINFORM.Username.Tag.
            If MAINFORM.GENERAL_OPTIONS_1.Item("Uservisevno_sales") = 1 Then
                USERFILTER = " And Username=" & Val(MAINFORM.Username.Tag) & ""
            End If
            ' The user filter is dropped when the password in PASSWORDFORM matches any ADMIN or
            ' MANAGER user. Quotes in it are doubled first.
            If 0 <> General_Class.SingleInteger("select Count(*) from Master_User Where UserType IN ('ADMIN','MANAGER') And Password='" & PASSWORDFORM.TextBox1.Text.Replace("'", "''") & "'", False) Then
                USERFILTER = " "
            End If
            ' The aliases swap the headings: stored Debit shows under Credit and stored Credit
            ' under Debit.
            FIELDS = " ID,VNO,Convert(Varchar(20),Date,103) As Date,(Select Name from Master_Account Where s.account=id) as Account,Debit as Credit,Credit as Debit"
            SELECTION = " CASH_HEADER s"
            ' There is no Top and no ORDER BY, so every matching voucher is returned in whatever
            ' order the database gives.
            CLAUSE = "(VNO Like '%#VALUES#%')  " & Me.AccessibleDescription & USERFILTER
        End If

        If Me.Tag = "PRODUCT" Then
            FIELDS = " Top(50) ID,Name ,Barcode as Code"
            SELECTION = " Master_Product "
            ' Name and short name match anywhere in the text, but the barcode must equal the
            ' search text exactly.
            CLAUSE = "((Name Like '%#VALUES#%') or (Shortname Like '%#VALUES#%')  or (Barcode='#VALUES#') ) And ISGroup=0 ORDER BY Name,LEN(Name)"
        End If

        If Me.Tag = "ACCOUNT" Then
            FIELDS = " Top(50) ID,Name ,City"
            SELECTION = " Master_Account "
            CLAUSE = "(Name Like '%#VALUES#%') " & Me.AccessibleDescription & " ORDER BY Name"
        End If
        ' Matches by voucher number or by the dd/mm/yyyy date text, with no ordering.
        If Me.Tag = "DAYCASH" Then
            FIELDS = " Top(50) ID,VNO,DATE ,BALANCE,TODAYCASH"
            SELECTION = " Daycash_clear "
            CLAUSE = "(VNO Like '%#VALUES#%') OR (Convert(Varchar(20),Date,103) Like '%#VALUES#%')"
        End If
        ' Same user limit as CASH_HEADER, but the ADMIN or MANAGER exemption is checked by the
        ' current user's ID instead of a typed password.
        If Me.Tag = "INVOICE" Then
            Dim USERFILTER As String = ""
            If MAINFORM.GENERAL_OPTIONS_1.Item("Uservisevno_sales") = 1 Then
                USERFILTER = " And Username=" & Val(MAINFORM.Username.Tag) & ""
            End If
            If 0 <> General_Class.SingleInteger("select Count(*) from Master_User Where UserType IN ('ADMIN','MANAGER') And ID='" & Val(MAINFORM.Username.Tag) & "'", False) Then
                USERFILTER = " "
            End If

            Dim ACCOUNTTYPE As String = ""
            ' A table name containing "purchase" or "openingstock", in any case, searches
            ' suppliers, for example PURCHASE_HEADER gives Supplier. Every other table searches
            ' customers.
            If Table_Name.ToLower.Contains("purchase") Or Table_Name.ToLower.Contains("openingstock") Then
                ACCOUNTTYPE = "Supplier"
            Else
                ACCOUNTTYPE = "Customer"
            End If

            If IsDBNull(AccessibleDescription) Then
                AccessibleDescription = ""
            End If
            FIELDS = "  0 AS ID,VNo,(Select Name From Master_Account Where ID=TH.Account) As Name , Convert(Varchar(20),Date,103) As Date,Invoicevalue "
            ' Only the exact name PURCHASE_HEADER adds the Estimate column, which shows 0 where
            ' the value is null.
            If Table_Name = "PURCHASE_HEADER" Then
                FIELDS = FIELDS & ",ISNull(ESTIMATEVALUE,0) as Estimate"
            End If
            ' Production tables replace the whole field list with job number and date.
            If Table_Name.ToUpper.Contains("PRODUCTION_HEADER") Then
                FIELDS = "  0 AS ID,VNo as JobNo, Convert(Varchar(20),Date,103) As Date"
            End If

            ' The alias TH is what the account subquery in the select list refers to.
            SELECTION = Table_Name & " TH "
            ' USERFILTER sits inside the outer parentheses, so it is ANDed with the whole OR
            ' group. " And Username=3" gives ((VNo… Or Date… Or Account…) And Username=3).
            ' AccessibleDescription then follows outside.
            CLAUSE = " (((VNo Like '%#VALUES#%') Or (Convert(Varchar(20),Date,103) Like '%#VALUES#%') Or (Account In(Select ID From Master_Account Where PartyType='" & ACCOUNTTYPE & "' And Name Like '%#VALUES#%' ))   ) " & USERFILTER & ") " & Me.AccessibleDescription & "  ORDER BY  convert(bigint,DBO.REMOVECHAR(VNo))"

            ' For production tables the clause drops the account, user and extra filters and the
            ' ordering.
            If Table_Name.ToUpper.Contains("PRODUCTION_HEADER") Then
                CLAUSE = "  (VNo Like '%#VALUES#%') Or (Convert(Varchar(20),Date,103) Like '%#VALUES#%') "
            End If

        End If

        If Me.Tag = "BATCHINFO" Then
            Dim STR_SCH As String = ""
            ' A failed option read leaves STR_SCH empty. Any value other than FIRST, empty
            ' included, gives the contains pattern below.
            Try
                STR_SCH = MAINFORM.GENERAL_OPTIONS_1.Item("SALES_SEARCH_FORMAT")
            Catch err As Exception

            End Try
            If STR_SCH Is Nothing Then STR_SCH = "MIDDLE"

            Dim sizeinclude As String = ""
            Try
                ' When SIZE_BATCH_SEARCH is 1, a Size column is added. A failed read leaves it
                ' out.
                If Val(MAINFORM.GENERAL_OPTIONS_1.Item("SIZE_BATCH_SEARCH")) = 1 Then
                    sizeinclude = ",(Select Name from Master_Size Where ID=B.Size ) as Size"
                End If
            Catch ex As Exception
            End Try

            ' With FIRST, the product name must start with the text: abc becomes 'abc%' instead of
            ' '%abc%'.
            If STR_SCH.ToUpper = "FIRST" Then
                STR_SCH = "'#VALUES#%'"
            Else
                STR_SCH = "'%#VALUES#%'"
            End If
            Dim QLBALFILTER As String = ""
            If Searchfrom.ToUpper() = "SALES" Then

                ' From sales, batches with Stopsales set are left out, and a null Stopsales counts
                ' as 0.
                QLBALFILTER = " and IsNull(Stopsales,0) =0 "
            End If

            ' TOPSEARCH sets the row limit. A value that Val reads as 0 gives TOP(0) and an empty
            ' grid.
            FIELDS = " TOP(" & Val(MAINFORM.GENERAL_OPTIONS_1.Item("TOPSEARCH")) & ") ID,BatchNO,(Select Name from Master_Product Where ID=B.Product ) as Product,Convert(Decimal(15,2),Mrp) as MRP,(Select Description  from Master_Product Where ID=B.Product ) as Tamil,Convert(decimal(15,2),SalesRate) as SRate,Quantity as BQty " & sizeinclude
            SELECTION = "  Master_BatchList B "
            ' The alternate barcode and batch number match only at the start or end: 12 finds 12A
            ' and A12 but not A12B. The product name uses STR_SCH.
            CLAUSE = " (AlternateBarcode Like '#VALUES#%' Or AlternateBarcode Like '%#VALUES#' Or BatchNO Like '%#VALUES#' Or BatchNO Like '#VALUES#%' Or (Select Name from Master_Product Where ID=B.Product ) Like " & STR_SCH & "  )  " & QLBALFILTER

        End If

        ' These tags match by substring in any case. Table_Name becomes the Type and
        ' AccessibleName the account, both as quoted literals. Rows are grouped per voucher, with
        ' Quantity summed.
        If Me.Tag.ToString.ToLower.Contains("deliverynote") Or Me.Tag.ToString.ToLower.Contains("salesorder") Or Me.Tag.ToString.ToLower.Contains("purchaseorder") Or Me.Tag.ToString.ToLower.Contains("materialreceipt") Then
            Dim USERFILTER As String = ""


            FIELDS = " Top(50) 0 as ID, VNo,Date,Sum(Quantity) As Qty,Invoicevalue "
            SELECTION = " Orderreport TH "
            CLAUSE = " VNo Like '%#VALUES#%' And Type='" & Table_Name & "' And Account='" & Me.AccessibleName & "' Group By VNo,Date,Invoicevalue "

        End If


        ' FIELDS is uppercased, so the column names it sets, ID included, come out in capitals.
        If SELECTION <> "" Then
            If CLAUSE <> "" Then
                QUERY = "SELECT " & FIELDS.ToUpper() & " FROM " & SELECTION & " WHERE " & CLAUSE
            Else
                QUERY = "SELECT " & FIELDS.ToUpper() & " FROM " & SELECTION
            End If

            ' The first load filters by whatever text Load placed in the box.
            DGV.DataSource = General_Class.Get_Datatable(QUERY.Replace("#VALUES#", SEARCHTXT.Text.Replace("'", "''")))
            ASIGNINDEX()
        End If

        ' The ID column stays in the grid as cell 0, which is read into SEARCHTXT.Tag, but is
        ' hidden.
        If DGV.Columns.Contains("ID") Then DGV.Columns("ID").Visible = False

        ' PRODUCT and ACCOUNT split the width 80/20 between columns 1 and 2. A grid with fewer
        ' columns is swallowed by the Catch.
        If Me.Tag = "PRODUCT" Or Me.Tag = "ACCOUNT" Then
            DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            Try
                DGV.Columns(1).FillWeight = 80
                DGV.Columns(2).FillWeight = 20
            Catch ex As Exception

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Turns off header sorting so rows keep the query's ORDER BY, and numbers the row headers 1 to
    ''' n. It runs after every rebind because a new data source replaces the rows.
    ''' </summary>
    Public Sub ASIGNINDEX()
        For I = 0 To DGV.ColumnCount - 1
            DGV.Columns(I).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        For L = 0 To DGV.Rows.Count - 1
            DGV.Rows(L).HeaderCell.Value = (L + 1).ToString
        Next
    End Sub
    Private Sub SEARCHTXT_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SEARCHTXT.TextChanged
        ' Any text change clears the STOPENTER mark, so Enter in the box then accepts the current
        ' row.
        Me.AccessibleDefaultActionDescription = ""
        If Not GridSearch Then
            If QUERY <> "" Then
                QRY = QUERY.Replace("#VALUES#", SEARCHTXT.Text.Replace("'", "''"))
                DGV.DataSource = General_Class.Get_Datatable(QRY)
                ASIGNINDEX()
            End If

        End If
    End Sub
    ''' <summary>
    ''' Toggled on each call because one handler takes both KeyDown and KeyUp. For a Down press,
    ''' KeyDown acts and sets it to 1, and KeyUp sees 1, resets it and exits.
    ''' </summary>
    Dim S_txt_count As Integer = 0
    Private Sub SEARCHTXT_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles SEARCHTXT.KeyDown, SEARCHTXT.KeyUp
        If S_txt_count = 0 Then
            S_txt_count = 1
        Else
            S_txt_count = 0
            Exit Sub
        End If
        GridSearch = True
        Dim MOVEDOWN As Boolean = False
        ' With no current row, the first of cells 0 to 2 of row 0 that is visible becomes current.
        ' If none is visible, the handler exits.
        If DGV.CurrentRow Is Nothing Then
            Dim rowindex As Integer = 0
            If DGV.RowCount <> 0 Then
                If DGV.Rows(0).Cells(0).Visible = True Then
                    DGV.CurrentCell = DGV.Rows(rowindex).Cells(0)
                Else
                    If DGV.Rows(0).Cells(1).Visible = True Then
                        DGV.CurrentCell = DGV.Rows(rowindex).Cells(1)
                    Else
                        If DGV.Rows(0).Cells(2).Visible = True Then
                            DGV.CurrentCell = DGV.Rows(rowindex).Cells(2)
                        Else
                            Exit Sub
                        End If
                    End If
                End If
            End If
        End If

        If Not DGV.CurrentRow Is Nothing Then
            ' Up and Down move one row and keep the column. At the first or last row nothing moves
            ' and the box is left alone.
            If e.KeyCode = Keys.Down Then
                If (DGV.CurrentRow.Index + 1) <> DGV.RowCount Then
                    DGV.CurrentCell = DGV.Rows(DGV.CurrentRow.Index + 1).Cells(DGV.CurrentCell.ColumnIndex)
                    MOVEDOWN = True
                End If
            ElseIf e.KeyCode = Keys.Up Then
                If DGV.CurrentRow.Index <> 0 Then
                    DGV.CurrentCell = DGV.Rows(DGV.CurrentRow.Index - 1).Cells(DGV.CurrentCell.ColumnIndex)
                    MOVEDOWN = True
                End If
            End If
        End If

        If MOVEDOWN = True Then
            If DGV.Rows.Count <> 0 Then
                If Not DGV Is Nothing Then
                    Try
                        ' Copies the row's display value and key into the box. SelectAll lets the
                        ' next keystroke replace it, and a failed copy is swallowed.
                        Me.SEARCHTXT.Text = DGV.CurrentRow.Cells(1).Value
                        Me.SEARCHTXT.Tag = DGV.CurrentRow.Cells(0).Value
                        SEARCHTXT.SelectAll()
                    Catch ex As Exception

                    End Try
                End If
            End If
        End If

        ' With STOPENTER still set, Enter only clears it, so a second Enter accepts.
        If e.KeyCode = Keys.Enter Then
            If Me.AccessibleDefaultActionDescription <> "STOPENTER" Then
                If DGV.Rows.Count <> 0 Then
                    If Not DGV Is Nothing Then
                        Try
                            Me.SEARCHTXT.Text = DGV.CurrentRow.Cells(1).Value
                            Me.SEARCHTXT.Tag = DGV.CurrentRow.Cells(0).Value
                        Catch ex As Exception

                        End Try
                    End If
                End If
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
            Me.AccessibleDefaultActionDescription = ""
        End If
        ' Reset so that later typing queries again.
        GridSearch = False
    End Sub


    ''' <summary>
    ''' Set True only when Enter in the grid closes the dialog; the other ways of closing never set
    ''' it.
    ''' </summary>
    Public DGV_Enter As Boolean = False
    Private Sub DGV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DGV.KeyUp, DGV.KeyUp
        ' Arrow keys that moved the grid copy the new row into the box, with GridSearch raised so
        ' that no re-query runs. A DBNull key skips the copy.
        If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Then
            If DGV.Rows.Count <> 0 Then
                GridSearch = True
                If Not IsDBNull(DGV.CurrentRow.Cells(0).Value) Then
                    Me.SEARCHTXT.Text = DGV.CurrentRow.Cells(1).Value
                    Me.SEARCHTXT.Tag = DGV.CurrentRow.Cells(0).Value
                End If
                GridSearch = False
            End If
        ElseIf e.KeyCode = Keys.Enter Then
            DGV_Enter = True
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' NameDATA replaces the title text when set, and SearchValue is the starting search text.
    ''' </summary>
    Public NameDATA As String = ""
    Public SearchValue As String = ""

    Private Sub SEARCHDIALOG_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If NameDATA <> "" Then
            Me.TITLELabel.Text = NameDATA
        End If

        ' Marks that the first Enter in the box should not close the dialog. Setting a different
        ' text on the next line raises TextChanged and clears the mark again.
        Me.AccessibleDefaultActionDescription = "STOPENTER"
        SEARCHTXT.Text = SearchValue
        ' 0 means that no row has been copied yet.
        SEARCHTXT.Tag = 0
        Me.BringToFront()

        ' Runs after the text is set so the first grid is already filtered by SearchValue.
        LOADQUERY()
        Try
            ' Puts the caret after the preset text. A failure is swallowed.
            SEARCHTXT.Select(SEARCHTXT.Text.Length, SEARCHTXT.Text.Length)
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' A click copies the clicked row into the box like the arrow keys do, but does not close the
    ''' dialog.
    ''' </summary>
    Private Sub DGV_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DGV.MouseClick
        If DGV.Rows.Count <> 0 Then
            GridSearch = True
            If Not DGV.CurrentRow Is Nothing Then
                If Not IsDBNull(DGV.CurrentRow.Cells(0).Value) Then
                    Me.SEARCHTXT.Text = DGV.CurrentRow.Cells(1).Value
                    Me.SEARCHTXT.Tag = DGV.CurrentRow.Cells(0).Value
                End If
            End If
            GridSearch = False
        End If
    End Sub
    ''' <summary>
    ''' TITLELabel_MouseDown sends these values through DefWndProc so the form handles a press on
    ''' the label as a press on its caption, which lets the window be dragged by the label.
    ''' </summary>
    Public Const WM_LBLKeyDown As Integer = &HA1
    Public Const HTCaption = 2
    ''' <summary>
    ''' Accepts whatever SEARCHTXT holds, without the STOPENTER check.
    ''' </summary>
    Private Sub BTN_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_OK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub SEARCHDIALOG_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Focus goes to the search box so typing starts a search straight away.
        SEARCHTXT.Focus()
    End Sub

    Private Sub TITLELabel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TITLELabel.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Capture is released first so the form, not the label, receives the drag that
            ' follows.
            TITLELabel.Capture = False
            Dim msg As System.Windows.Forms.Message = Windows.Forms.Message.Create(Me.Handle, WM_LBLKeyDown, New IntPtr(HTCaption), IntPtr.Zero)
            Me.DefWndProc(msg) 'Send The Message To The Target And Get Back The Result In The Current Message Object
        End If
    End Sub

    Private Sub TITLELabel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TITLELabel.Click

    End Sub
End Class
