Imports System.Data.SqlClient
Imports System.ComponentModel
''' <summary>
''' A search dialog whose Tag chooses what is searched. LOADQUERY builds a query template holding a
''' #VALUES# placeholder, and each change to SEARCHTXT reruns it with the typed text in place of the
''' placeholder. The caller reads the choice from SEARCHTXT.Text (grid column 1) and SEARCHTXT.Tag
''' (column 0, usually the ID) once DialogResult is OK.
''' </summary>
Public Class frmSearchdialog
    Dim STRURL As String = ""
    ''' <summary>
    ''' The query template with #VALUES# placeholders. It stays empty when no block matches the Tag,
    ''' and then typing runs no query.
    ''' </summary>
    Dim QUERY As String = ""
    Dim QRY As String = ""
    ''' <summary>
    ''' True while code itself writes a grid value into SEARCHTXT. TextChanged then skips the
    ''' requery, which would otherwise replace the rows being browsed.
    ''' </summary>
    Dim GridSearch As Boolean = False
    ''' <summary>
    ''' The table searched by the INVOICE and PRODUCTION_HEADER tags. For the order tags it is the
    ''' value matched against Orderreport.Type instead.
    ''' </summary>
    Public Table_Name As String = ""
    Public TABLENAME As String = ""
    ''' <summary>
    ''' When this is SALES, the batch search leaves out batches stopped for sale.
    ''' </summary>
    Public Searchfrom As String = ""
    Public LocationID As Integer = 0
    Public NegativeStock As String = ""
    Dim I As Integer = 0
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    ''' <summary>
    ''' Each Tag block sets FIELD1 (the select list), FIELD (the FROM part) and condition (WHERE
    ''' plus ORDER BY). The query is assembled from these further down. A few tags set QUERY
    ''' directly and leave FIELD empty, so no assembled query overwrites theirs.
    ''' </summary>
    Sub LOADQUERY()
        Dim FIELD As String = ""
        Dim FIELD1 As String = ""
        Dim condition As String = ""
        QUERY = ""
        If Me.Tag = "UNIT" Then
            FIELD1 = " Top(50) ID,Name,Qty,Description"
            FIELD = " Master_Unit "
            ' AccessibleDescription is a SQL fragment set by the caller and placed before ORDER
            ' BY. It therefore has to start with its own AND or OR.
            condition = "(Name Like '%#VALUES#%') " & AccessibleDescription & " ORDER BY Name"
        End If
        If Me.Tag = "LINE" Then
            FIELD1 = " Top(50) ID,Name,Prefix"
            FIELD = " Master_Line "
            condition = "(Name Like '%#VALUES#%') ORDER BY Name"
        End If

        If Me.Tag = "Labproduct_Header" Then
            FIELD1 = " Top(50)0 as ID, vno,Date,(Select Name from master_account where lh.patient=id) as Patient,(Select fullname from master_account where lh.patient=id) as fullname,(Select phone1 from master_account where lh.patient=id) as cell,(Select city from master_account where lh.patient=id) as city,age "
            FIELD = " Labproduct_Header lh "
            ' The name, city and phone come from subqueries on the patient's account. The search
            ' is wrapped in parentheses, so the caller's fragment applies to all of the OR terms
            ' together.
            condition = "((vno Like '%#VALUES#%') or (Convert(Varchar(20),Date,103) Like '%#VALUES#%') or (Select Name from master_account where lh.patient=id) Like '%#VALUES#%' or (Select fullName from master_account where lh.patient=id)  Like '%#VALUES#%' or (Select city from master_account where lh.patient=id)  Like '%#VALUES#%' or (Select phone1 from master_account where lh.patient=id)  Like '%#VALUES#%')  " & AccessibleDescription & "  ORDER BY dbo.removechar(vno)"
        End If

        If Me.Tag = "Labreport_Header" Then
            FIELD1 = " Top(50)0 as ID, vno,Date,(Select Name from master_account where lh.patient=id) as Patient,(Select fullname from master_account where lh.patient=id) as fullname,(Select phone1 from master_account where lh.patient=id) as cell,(Select city from master_account where lh.patient=id) as city,age "
            FIELD = " Labreport_Header lh "
            condition = "(vno Like '%#VALUES#%') or (Convert(Varchar(20),Date,103) Like '%#VALUES#%') or (Select Name from master_account where lh.patient=id) Like '%#VALUES#%' or (Select fullName from master_account where lh.patient=id)  Like '%#VALUES#%' or (Select city from master_account where lh.patient=id)  Like '%#VALUES#%' or (Select phone1 from master_account where lh.patient=id)  Like '%#VALUES#%'  ORDER BY dbo.removechar(vno)"
        End If


        If Me.Tag = "TAX" Then
            FIELD1 = " Top(50) ID,NAME,taxRATE,DESCRIPTION"
            FIELD = " Master_Account "
            ' Limited to accounts of AccountType 50.
            condition = "(Name Like '%#VALUES#%') And AccountType=50 ORDER BY Name"
        End If

        If Me.Tag = "STYLE" Then
            FIELD1 = " Top(50) ID,NAME,DESCRIPTION1"
            FIELD = " MASTER_STYLE "
            condition = "(Name Like '%#VALUES#%') ORDER BY Name"
        End If

        If Me.Tag = "SIZE" Then
            FIELD1 = " Top(50) ID,NAME,DESCRIPTION1"
            FIELD = " MASTER_SIZE "
            condition = "(Name Like '%#VALUES#%') ORDER BY Name"
        End If

        If Me.Tag = "PATTERN" Then
            FIELD1 = " Top(50) ID,NAME,DESCRIPTION1"
            FIELD = " MASTER_PATTERN "
            condition = "(Name Like '%#VALUES#%') ORDER BY Name"
        End If
        If Me.Tag = "COLOR" Then
            FIELD1 = " Top(50) ID,NAME,DESCRIPTION1"
            FIELD = " MASTER_COLOR "
            condition = "(Name Like '%#VALUES#%') ORDER BY Name"
        End If
        If Me.Tag = "MANUFACTURER" Then
            FIELD1 = " Top(50) ID,NAME,DESCRIPTION1"
            FIELD = " MASTER_MANUFACTURER "
            condition = "(Name Like '%#VALUES#%') ORDER BY Name"
        End If



        If Me.Tag = "BULKPRODUCT" Then
            FIELD1 = " Top(50) ID,Name ,Parent ,Description"
            FIELD = " Master_Product "
            ' Only group rows (ISGroup=1) are listed.
            condition = "(Name Like '%#VALUES#%') And ISGroup=1 ORDER BY Name"
        End If

        If Me.Tag = "GPRODUCT" Then
            FIELD1 = " Top(50) ID,Name ,Shortname as short,Parent ,BatchPrefix as Prefix,Description,Quantity as Balance"
            FIELD = " Master_Product "
            condition = "(Name Like '%#VALUES#%') and Isgroup=0 ORDER BY Name"
        End If

        If Me.Tag = "GROUPPRODUCT" Then
            FIELD1 = " Top(50) ID,Name "
            FIELD = " Master_Product "
            condition = "(Name Like '%#VALUES#%') and Isgroup=1 ORDER BY Name"
        End If
        ' The sales screens' customer search (ACCOUNTSALES) finds a customer as ACCOUNT does: by name, phone or points ID.
        If Me.Tag = "ACCOUNT" Or Me.Tag = "ACCOUNTSALES" Then
            ' For these two tags FIELD only needs to be non-empty. The query assembled from these
            ' parts is later replaced by the ranked account query.
            FIELD1 = " Top(60) ID,Name ,City,Parent as GroupName"
            FIELD = " Master_Account "
            ' #VALUES#% is a prefix match and %#VALUES#% a contains match. Typing "ra" matches
            ' "Ravi" here but not "Bharat".
            condition = "(Name Like '#VALUES#%') " & AccessibleDescription & " ORDER BY Name"
        End If
        If Me.Tag = "ACCOUNTGROUP" Then
            FIELD1 = " Top(50) ID,Name "
            FIELD = " Master_Account "
            condition = "(Name Like '#VALUES#%') AND ISGROUP=1 " & AccessibleDescription & " ORDER BY Name"
        End If
        If Me.Tag = "PRODUCTGROUP" Or Me.Tag = "SearchproductGroup" Then
            FIELD1 = " Top(50) ID,Name "
            FIELD = " Master_PRODUCT "
            condition = "(Name Like '#VALUES#%') AND ISGROUP=1 " & AccessibleDescription & " ORDER BY Name"
        End If
        If Me.Tag = "ACCOUNTDATA" Then
            FIELD1 = " Top(50) ID,Name "
            FIELD = " Master_Account "
            condition = "(Name Like '#VALUES#%') AND ISGROUP=0 " & AccessibleDescription & " ORDER BY Name"
        End If
        If Me.Tag = "ACCOUNTFULL" Then
            FIELD1 = " Top(50) ID,Name ,Fullname,Address1,City,Phone1 as Phone"
            FIELD = " Master_Account "
            condition = "((Name Like '%#VALUES#%') or (Fullname Like '%#VALUES#%') or (City Like '%#VALUES#%') or (Phone1 Like '%#VALUES#%')) " & AccessibleDescription & " ORDER BY Name"
        End If

        If Me.Tag = "PETROLBUNK" Then
            FIELD1 = " Top(50) ID,Name ,Parent ,Shortname,Description"
            FIELD = " Master_Account "
            condition = "(Name Like '%#VALUES#%') " & AccessibleDescription & "  AND ISGROUP=0 ORDER BY Name"
        End If
        If Me.Tag = "USERRIGHTS" Then
            FIELD1 = " DISTINCT 0 AS ID,[USERTYPE]"
            FIELD = " USER_RIGHTS "
            condition = "(USERTYPE Like '%#VALUES#%') " & AccessibleDescription & " ORDER BY USERTYPE"
        End If


        If Me.Tag = "PRODUCT" Or Me.Tag = "CPRODUCT" Then
            FIELD1 = " Top(50) ID,Name ,Shortname as short,Barcode ,Description,Quantity As Balance"
            FIELD = " Master_Product "
            ' Name and short name match by prefix and barcode by contains. Ties in name are broken
            ' by name length.
            condition = "((Name Like '#VALUES#%'    ) or (Shortname Like '#VALUES#%')or (Barcode Like '%#VALUES#%')) And ISGroup=0 ORDER BY Name,LEN(Name)"
        End If
        If Me.Tag = "POINTSCUSTOMER" Then
            FIELD1 = " Top(50) ID,Name As PointID ,FullName as Name,Phone1 as Mobile,Address1 as Address,City ,Description"
            FIELD = " Master_Account "
            ' The account's Name is shown as PointID and FullName as Name. An exact Name match is
            ' listed first, and only POINTSCUSTOMER accounts are searched.
            condition = "(Name='#VALUES#' OR (Name Like '%#VALUES#%') or (Phone1 Like '%#VALUES#%') or (FullName Like '%#VALUES#%')) AND PARTYTYPE='POINTSCUSTOMER' And ISGroup=0 ORDER BY Name"
        End If
        If Me.Tag = "REFERRER" Then
            FIELD1 = " Top(50) ID,Name ,Parent ,Description"
            FIELD = " Master_Account "
            condition = "(Name Like '%#VALUES#%') AND PARTYTYPE='REFERRER' And ISGroup=0 ORDER BY Name"
        End If
        If Me.Tag = "CASHBILL_CLEAR" Then
            FIELD1 = " Top(50) 0 as ID, VNo,(Select Name From Master_Account Where ID=TH.Account) As Name , Convert(Varchar(20),Date,103) As Date,SUM(Netamount) AS Netamount"
            FIELD = " Cash_Body th"
            ' Only vouchers whose VNo starts with BI are listed. Rows are grouped per voucher,
            ' date and account, with Netamount summed.
            condition = "((VNo Like '%#VALUES#%') Or (Convert(Varchar(20),Date,103) Like '%#VALUES#%') Or (Account In(Select ID From Master_Account Where  Name Like '%#VALUES#%' ))  ) and vno like 'BI%'  Group By VNO,Date,Account ORDER BY  convert(bigint,DBO.REMOVECHAR(VNo))"
        End If
        If Me.Tag = "CASH_BILL" Then
            Dim Rates As String = ""
            If Not (0 = General_Class.SingleInteger("select Count(*) from Master_User Where UserType IN ('ADMIN','MANAGER') And Password='" & PASSWORDFORM.TextBox1.Text.Replace("'", "''") & "'", False)) Then Rates = " "
            ' The account shown is the highest CONTRA when the voucher's highest comment3 is
            ' CREDIT, and otherwise the highest ACCOUNT from CASH_BODY.
            FIELD1 = " ID,VNO,Convert(Varchar(20),Date,103) As Date,(SELECT NAME FROM MASTER_ACCOUNT WHERE ID IN (SELECT CASE WHEN MAX(comment3)='CREDIT' THEN MAX(CONTRA) ELSE MAX(ACCOUNT) END FROM CASH_BODY WHERE VNO=CASH_HEADER.VNO)) AS Account,NETAMOUNT"
            FIELD = " CASH_HEADER "
            ' AccessibleName gives the voucher TYPE. The newest vouchers come first, in descending
            ' order of dbo.removechar(VNO).
            condition = "TYPE='" & Me.AccessibleName & "' And (((SELECT NAME FROM MASTER_ACCOUNT WHERE ID IN (SELECT CASE WHEN MAX(comment3)='CREDIT' THEN MAX(CONTRA) ELSE MAX(ACCOUNT) END FROM CASH_BODY WHERE VNO=CASH_HEADER.VNO)) LIKE '%#VALUES#%' OR VNO Like '%#VALUES#%')) order by dbo.removechar(VNO) Desc"
        End If
        If Me.Tag = "CASH_HEADER" Then
            Dim Adminuser As String = ""
            ' With Uservisevno_sales set to 1, only the current user's vouchers are searched,
            ' using the numeric value of MAINFORM.Username.Tag.
            If MAINFORM.GENERAL_OPTIONS_1("Uservisevno_sales") = 1 Then Adminuser = " And Username=" & Val(MAINFORM.Username.Tag) & ""
            Dim vnousername As String = ""
            Try
                If Val(MAINFORM.GENERAL_OPTIONS_1("MULTIUSER_BILLING")) = 1 And MAINFORM.Usertype.Caption <> "ADMIN" Then 'Note:This code is for if Admin 1 and Operators Only Show Own Sales 
                    Adminuser = " And Username='" & Val(MAINFORM.Username.Tag) & "'"
                Else
                    ' When MULTIUSER_BILLING does not apply, the user filter stays only if
                    ' Uservisevno_sales is 1. Any error reading the options keeps whatever filter
                    ' was already set.
                    If MAINFORM.GENERAL_OPTIONS_1("Uservisevno_sales") <> 1 Then Adminuser = ""
                End If
            Catch ex As Exception

            End Try
            ' A user listed in Master_User as ADMIN or MANAGER gets a blank filter and sees every
            ' voucher, whichever option set it above.
            If Not (0 = General_Class.SingleInteger("select Count(*) from Master_User Where UserType IN ('ADMIN','MANAGER') And ID='" & Val(MAINFORM.Username.Tag) & "'", False)) Then Adminuser = " "
            FIELD1 = " ID,VNO,Convert(Varchar(20),Date,103) As Date,NETAMOUNT"
            FIELD = " CASH_HEADER "
            ' The caller's AccessibleDescription comes before the user filter. Both are appended
            ' after the TYPE test.
            condition = "(VNO Like '%#VALUES#%') AND TYPE='" & Me.AccessibleName & "' " & Me.AccessibleDescription & "" & Adminuser & ""
        End If

        If Me.Tag = "DAYCASH" Then
            FIELD1 = " Top(50) ID,VNO,DATE ,BALANCE,TODAYCASH"
            FIELD = " Daycash_clear "
            ' Dates are matched as text in style 103, so typing "05/" finds any date whose text
            ' contains 05/.
            condition = "(VNO Like '%#VALUES#%') OR (Convert(Varchar(20),Date,103) Like '%#VALUES#%')"
        End If

        If Me.Tag = "DAYCASH" Then
            FIELD1 = " Top(50) ID,VNO,DATE ,BALANCE,TODAYCASH"
            FIELD = " Daycash_clear "
            condition = "(VNO Like '%#VALUES#%') OR (Convert(Varchar(20),Date,103) Like '%#VALUES#%')"
        End If
        If Me.Tag.ToString.ToUpper = "LOCATION" Then
            ' The location grid fills the dialog's width.
            DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            FIELD1 = " Top(50) ID,NAME"
            FIELD = " Master_Location "
            condition = "(NAME Like '%#VALUES#%')"
        End If

        If Me.Tag = "INVOICE" Or Me.Tag = "PRODUCTION_HEADER" Then

            Dim vnousername As String = ""
            If MAINFORM.GENERAL_OPTIONS_1("Uservisevno_sales") = 1 Then vnousername = " And Username=" & Val(MAINFORM.Username.Tag) & ""
            ' As in CASH_HEADER, an ADMIN or MANAGER user has the per-user VNo filter removed.
            If Not (0 = General_Class.SingleInteger("select Count(*) from Master_User Where UserType IN ('ADMIN','MANAGER') And ID='" & Val(MAINFORM.Username.Tag) & "'", False)) Then vnousername = " "
            Dim CUST As String = ""
            ' Purchase and opening stock tables search account names among Supplier accounts;
            ' every other table searches Customer accounts.
            If Table_Name.ToLower.Contains("purchase") Or Table_Name.ToLower.Contains("openingstock") Then
                CUST = "Supplier"
            Else
                CUST = "Customer"
            End If
            If IsDBNull(Me.AccessibleDescription) Then Me.AccessibleDescription = ""
            FIELD1 = "  0 AS ID,VNo,(Select Name From Master_Account Where ID=TH.Account) As Name , Convert(Varchar(20),Date,103) As Date,Invoicevalue ,Message,(Select Name From Master_Account Where ID=TH.PointsCustomer) as PC,TaxType,OrderTaken as Orders"
            If Table_Name = "PURCHASE_HEADER" Then
                ' Only PURCHASE_HEADER adds the estimate column, with NULL shown as 0.
                FIELD1 = FIELD1 + ",ISNull(ESTIMATEVALUE,0) as Estimate"
            End If
            If Table_Name.ToUpper.Contains("PHYSICALSTOCK_HEADER") Then
                FIELD1 = "  0 AS ID,VNo,(Select Name From Master_Account Where ID=TH.Account) As Name , Convert(Varchar(20),Date,103) As Date,Invoicevalue "
            End If
            If Table_Name.ToUpper.Contains("PRODUCTION_HEADER") Then
                ' A production job is shown by its VNo as JobNo, with the product taken from the
                ' highest Product of its RawMaterial_Body rows.
                FIELD1 = "  0 AS ID,VNo as JobNo, (Select Name from Master_Product Where ID=(Select Max(Product) from RawMaterial_Body Where VNo=Th.VNo)) as Product,Convert(Varchar(20),Date,103) As Date"
            End If
            FIELD = Table_Name & " TH "
            ' The text is tried against VNo, the points customer, OrderTaken, the date prefix and
            ' the account name. The per-user filter sits inside the outer parentheses and the
            ' caller's fragment outside them. Vouchers are ordered by the bigint of
            ' dbo.removechar(VNo).
            condition = " (((VNo Like '%#VALUES#%') or (Select Name From Master_Account Where ID=TH.PointsCustomer)  Like '%#VALUES#%' Or (OrderTaken  Like '%#VALUES#%')  Or (Convert(Varchar(20),Date,103) Like '#VALUES#%') Or (Account In(Select ID From Master_Account Where PartyType='" & CUST & "' And Name Like '%#VALUES#%' ))   ) " & vnousername & ") " & Me.AccessibleDescription & "  ORDER BY  convert(bigint,DBO.REMOVECHAR(VNo))"
            If Table_Name.ToUpper.Contains("PRODUCTION_HEADER") Then
                ' Production searches only VNo and date, so the account and user filters above do
                ' not apply to it.
                condition = "  ((VNo Like '%#VALUES#%') Or (Convert(Varchar(20),Date,103) Like '#VALUES#%')) " & Me.AccessibleDescription
            End If
        End If
        If Me.Tag.ToString.ToLower.Contains("deliverynote") Or Me.Tag.ToString.ToLower.Contains("salesorder") Or Me.Tag.ToString.ToLower.Contains("purchaseorder") Or Me.Tag.ToString.ToLower.Contains("materialreceipt") Then
            Dim vnousername As String = ""
            FIELD1 = " Top(50) 0 as ID, VNo,Date,Sum(Quantity) As Qty,Invoicevalue "
            FIELD = " Orderreport TH "
            ' Lines are grouped per voucher to sum Quantity. Type comes from Table_Name and
            ' Account from AccessibleName.
            condition = " VNo Like '%#VALUES#%' And Type='" & Table_Name & "' And Account='" & Me.AccessibleName & "' Group By VNo,Date,Invoicevalue "
        End If
        If Me.Tag = "STAFF" Then
            ' FIELD is set only so the assembly block below runs. The query it builds there is
            ' then replaced by the STAFF query.
            FIELD = "STAFF"
        End If
        If Me.Tag = "ACCOUNTDEBITBILL" Then
            FIELD = "ACCOUNTDEBITBILL"
        End If
        If Me.Tag = "BATCHINFO" Then
            ' The text is placed in many terms and each hit gets a rank OId. Typing ABC ranks a
            ' batch numbered exactly ABC, or with that alternate barcode, as 1. A batch ending in
            ' ABC ranks 2, a product named exactly ABC 3, and an exact short name or barcode 4. A
            ' product name starting with ABC ranks 5 and one containing it 6. Top(50) is taken in
            ' the inner query, before the outer sort by OId.
            QUERY = " Select ID,BatchNo,Product ,MRP,Tamil,SRate,BQty as Stock,Size from (Select  Top(50) ID,(Case When BatchNO='#VALUES#' OR ALTERNATEBARCODE='#VALUES#'  Then 1 When BatchNO Like '%#VALUES#' Then 2 When (Select Name from Master_Product Where ID=B.Product )='#VALUES#' Then 3   When (Select ShortName  from Master_Product Where ID=B.Product )='#VALUES#' Or (Select BarCode  from Master_Product Where ID=B.Product )='#VALUES#' Then 4  When (Select Name from Master_Product Where ID=B.Product ) Like '#VALUES#%' Then 5 When (Select Name from Master_Product Where ID=B.Product )  Like '%#VALUES#%' Then 6 Else 7 End) as OId,BatchNo,(Select Name from Master_Product Where ID=B.Product ) as Product,Convert(Decimal(15,2),Mrp) as MRP,(Select Description  from Master_Product Where ID=B.Product ) as Tamil,Convert(decimal(15,2),SalesRate) as SRate,Convert(Decimal(15,2),Quantity) as BQty ,(Select Name from Master_Size Where ID=B.Size ) as Size from Master_BatchList B Where  BatchNO='#VALUES#' OR ALTERNATEBARCODE='#VALUES#'  Or BatchNO Like '%#VALUES#' Or (Select Name from Master_Product Where ID=B.Product )='#VALUES#' Or (Select ShortName  from Master_Product Where ID=B.Product )='#VALUES#' Or (Select BarCode  from Master_Product Where ID=B.Product )='#VALUES#' Or (Select Name from Master_Product Where ID=B.Product )  Like '#VALUES#%' Or (Select Name from Master_Product Where ID=B.Product ) Like '%#VALUES#%')T Order By OID"
            ' A search from sales leaves out batches stopped for sale.
            If Searchfrom.ToUpper() = "SALES" Then QUERY = QUERY.Replace(" from Master_BatchList B Where ", " from Master_BatchList B Where IsNull(Stopsales,0)=0 And (").Replace(")T Order By OID", "))T Order By OID")
        End If
        If Me.Tag.ToString.ToUpper = "LOCATION" Then
            QUERY = " Select ID,Name from Master_Location Where Name Like'%#VALUES#%' Order By ID"
        End If

        If Me.Tag = "Bill" Then
            ' The print layouts of the sales bills (Settings > Print); the caller prints the bill with the one chosen.
            QUERY = " Select 0 as ID,BillName From (Select BillName From GUI_Page_Settings Where Status=1 And BillFor Like 'SALES%' Union Select BillName From CUI_Page_Settings Where Status=1 And BillFor Like 'SALES%')T Order By BillName"
        End If
        If Me.Tag = "SALESMAN" Then
            QUERY = " Select ID,Name from Master_Account Where Name Like'%#VALUES#%' And AccountType=6 Order By ID"
        End If
        If Me.Tag = "Medicine" Then

            FIELD1 = " Top(50) ID,Name,(Select Name from Master_Account Where ID=Master_Product.Combination) as Combination"
            FIELD = " Master_Product "
            condition = "(Name Like '%#VALUES#%') Or ((Select Name from Master_Account Where ID=Master_Product.Combination) Like '%#VALUES#%')  ORDER BY Name"
        End If
        If Me.Tag = "Company" Then
            FIELD1 = " ID,Name"
            FIELD = " Master_Company "
            ' Unlike the other tags, the caller's fragment here gets its own " And " and is
            ' skipped when blank.
            condition = "(Name Like '%#VALUES#%')" & If(Me.AccessibleDescription Is Nothing OrElse Me.AccessibleDescription.Trim = "", "", " And " & Me.AccessibleDescription) & " Order By Name"
        End If
        ' FIELD1 is uppercased, but the assembled query is kept only when FIELD is set. Tags that
        ' set QUERY directly keep their own query.
        If FIELD <> "" Then
            If condition <> "" Then
                QUERY = "SELECT " & FIELD1.ToUpper & " FROM " & FIELD & " WHERE " & condition & ""
            Else
                QUERY = "SELECT " & FIELD1.ToUpper & " FROM " & FIELD & ""

            End If
            If Me.Tag = "ACCOUNT" Or Me.Tag = "ACCOUNTSALES" Then
                ' Ranks an exact PointsID as 1, an exact name as 2 and an exact phone as 3, then
                ' ID order. Typing a full mobile number lists that account above names that merely
                ' contain the digits.
                QUERY = "Select ID,Name,GroupName ,City ,Phone from (Select  ID,(Case When IsNull(PointsID,'')='#VALUES#' then 1 When Name='#VALUES#' Then 2 When Phone1 ='#VALUES#' Then 3 Else 4 End )as OID,Name ,City,Parent as GroupName,Phone1 AS Phone from master_Account Where (PointsID Like '%#VALUES#%' Or Name Like '%#VALUES#%' or Phone1 Like '%#VALUES#%') " & AccessibleDescription & ") T Order By OID,ID"
            End If
            Try
                If Me.Tag = "ACCOUNTDEBITBILL" Then
                    ' Lists credit vouchers whose summed Balance is not zero, with the account as
                    ' ID. A voucher matches when dbo.removechar(vno) equals the text or the
                    ' account name starts with it.
                    QUERY = "Select Account as ID,VNo,(Select Name from Master_account where id= bv.account) as Accountname,Sum(Balance) as Balance FROM Balancevoucher bv WHERE MODE='CREDIT' AND (dbo.removechar(vno)='#VALUES#' or (Select Name from Master_account where id=bv.Account) Like '#VALUES#%') Group by Mode,Account,VNo Having Sum(Balance)<>0"

                End If
            Catch ex As Exception

            End Try
            Try
                If Me.Tag = "STAFF" Then
                    ' Staff are accounts of AccountType 6, plus an ALL row with ID 0, filtered by
                    ' name prefix.
                    QUERY = "SELECT * FROM (SELECT ID,NAME FROM MASTER_ACCOUNT WHERE ACCOUNTTYPE=6 AND ISGROUP=0 UNION ALL SELECT 0 AS ID,'ALL' AS NAME)T WHERE T.NAME  Like '#VALUES#%'"
                End If

            Catch ex As Exception

            End Try

        End If
        If QUERY <> "" Then
            ' Each quote in the text is doubled before it replaces #VALUES#, so O'Brien is sent as
            ' O''Brien. When no query exists, the layout below is skipped.
            DGV.DataSource = General_Class.Get_Datatable(QUERY.Replace("#VALUES#", SEARCHTXT.Text.Replace("'", "''")))
            ASIGNINDEX()
        Else : Exit Sub
        End If
        If DGV.Columns.Contains("ID") Then
            ' The ID column stays in the grid as cell 0, because selection copies it into
            ' SEARCHTXT.Tag; it is only hidden.
            DGV.Columns("ID").Visible = False
        End If
        ' Layout errors, such as a column a query did not return, are ignored so the results still
        ' show.
        Try
            If Me.Tag = "PRODUCT" Or Me.Tag = "CPRODUCT" Then
                DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
                DGV.Columns("Name").FillWeight = 35
                DGV.Columns("Description").FillWeight = 35
                DGV.Columns("short").FillWeight = 10
                DGV.Columns("Barcode").FillWeight = 10
                DGV.Columns("Balance").FillWeight = 10
            End If
            If Me.Tag = "BATCHINFO" Then
                DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
                ' With SIZE_BATCH_SEARCH set to 1, the Size column is hidden.
                If Val(MAINFORM.GENERAL_OPTIONS_1("SIZE_BATCH_SEARCH")) = 1 Then DGV.Columns("Size").Visible = False
                DGV.Columns("BatchNo").FillWeight = 20
                DGV.Columns("Product").FillWeight = 30
                DGV.Columns("Tamil").FillWeight = 30
                DGV.Columns("MRP").FillWeight = 10
                DGV.Columns("MRP").DefaultCellStyle.ForeColor = Color.Green
                DGV.Columns("SRate").FillWeight = 10
                DGV.Columns("SRate").DefaultCellStyle.ForeColor = Color.Brown
                DGV.Columns("Stock").FillWeight = 10
                DGV.Columns("Size").FillWeight = 10
            End If

            If Me.Tag = "Medicine" Then
                DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
                DGV.Columns("Name").FillWeight = 40
                DGV.Columns("Combination").FillWeight = 60
            End If
            If Me.Tag = "ACCOUNT" Or Me.Tag = "ACCOUNTSALES" Then
                DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
                DGV.Columns("Name").FillWeight = 50
                DGV.Columns("City").FillWeight = 32
                DGV.Columns("GroupName").FillWeight = 23
                DGV.Columns("Phone").FillWeight = 23


            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Sorting is turned off so the rows keep the query's ranking order. Rows are numbered 1, 2, 3
    ''' in their header cells.
    ''' </summary>
    Sub ASIGNINDEX()
        For i As Integer = 0 To DGV.ColumnCount - 1
            DGV.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        For r As Integer = 0 To DGV.Rows.Count - 1
            DGV.Rows(r).HeaderCell.Value = (r + 1).ToString
        Next
    End Sub
    Private Sub SEARCHTXT_GotFocus(sender As Object, e As System.EventArgs) Handles SEARCHTXT.GotFocus
        SEARCHTXT.ForeColor = Color.Green
    End Sub

    Private Sub SEARCHTXT_TextChanged(sender As Object, e As System.EventArgs) Handles SEARCHTXT.TextChanged
        ' Any change to the text clears STOPENTER, so the next Return is accepted.
        AccessibleDefaultActionDescription = ""
        If GridSearch = True Then Exit Sub
        If QUERY = "" Then Exit Sub
        ' QRY keeps the last query that was run.
        QRY = QUERY.Replace("#VALUES#", SEARCHTXT.Text.Replace("'", "''"))
        DGV.DataSource = General_Class.Get_Datatable(QRY)
        ASIGNINDEX()
    End Sub
    Dim S_txt_count As Integer = 0
    Private Sub SEARCHTXT_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles SEARCHTXT.KeyUp, SEARCHTXT.KeyDown
        ' The handler serves both KeyDown and KeyUp. The toggle lets it act on one event, skip the
        ' next, and so run once per key press and release.
        If S_txt_count = 0 Then S_txt_count = 1 Else S_txt_count = 0 : Exit Sub
        GridSearch = True
        ' With no row selected, the first visible cell among the first three columns of row 0
        ' becomes current. Because ID is hidden, that is usually column 1.
        If DGV.CurrentRow Is Nothing Then
            Dim J As Integer = 0
            If DGV.RowCount <> 0 Then
                If DGV.Rows(0).Cells(0).Visible = True Then
                    DGV.CurrentCell = DGV.Rows(J).Cells(0)
                ElseIf DGV.Rows(0).Cells(1).Visible = True Then
                    DGV.CurrentCell = DGV.Rows(J).Cells(1)
                ElseIf DGV.Rows(0).Cells(2).Visible = True Then
                    DGV.CurrentCell = DGV.Rows(J).Cells(2)
                Else : Exit Sub
                End If
            End If
        End If
        Dim I As Boolean = False
        If DGV.CurrentRow IsNot Nothing Then
            ' Arrows move one row and stop at the first and last rows without wrapping.
            If e.KeyCode = Keys.Down Then
                If DGV.CurrentRow.Index + 1 <> DGV.RowCount Then
                    DGV.CurrentCell = DGV.Rows(DGV.CurrentRow.Index + 1).Cells(DGV.CurrentCell.ColumnIndex)
                    I = True
                End If
            ElseIf e.KeyCode = Keys.Up Then
                If DGV.CurrentRow.Index <> 0 Then
                    DGV.CurrentCell = DGV.Rows(DGV.CurrentRow.Index - 1).Cells(DGV.CurrentCell.ColumnIndex)
                    I = True
                End If
            End If
        End If
        If I = True Then
            If DGV.Rows.Count <> 0 Then
                If DGV IsNot Nothing Then
                    Try
                        ' Column 1 goes into the text and column 0 into Tag. SelectAll lets the
                        ' next keystroke replace the text. A NULL cell throws, and the error is
                        ' ignored.
                        SEARCHTXT.Text = DGV.CurrentRow.Cells(1).Value
                        SEARCHTXT.Tag = DGV.CurrentRow.Cells(0).Value
                        SEARCHTXT.SelectAll()
                    Catch ex As Exception
                    Finally
                    End Try
                End If
            End If
        End If
        If e.KeyCode = Keys.Escape Then
            DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.Close()
        End If
        If e.KeyCode = Keys.Return Then
            ' STOPENTER is set on Load and survives only if no text change clears it. Opened with
            ' an empty SearchValue, the first Return is therefore swallowed and a second one
            ' accepts.
            If AccessibleDefaultActionDescription <> "STOPENTER" Then
                If DGV.Rows.Count <> 0 Then
                    If DGV IsNot Nothing Then
                        Try
                            SEARCHTXT.Text = DGV.CurrentRow.Cells(1).Value
                            SEARCHTXT.Tag = DGV.CurrentRow.Cells(0).Value
                        Catch ex As Exception
                        Finally
                        End Try
                    End If
                End If
                ' OK is returned even with an empty grid. Tag then keeps the 0 set on Load or the
                ' last row copied.
                DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Close()
            End If
            AccessibleDefaultActionDescription = ""
        End If
        GridSearch = False
    End Sub
    ''' <summary>
    ''' The caller can read this to tell that the choice was confirmed with Enter in the grid.
    ''' </summary>
    Public DGV_Enter As Boolean = False
    Private Sub DGV_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles DGV.KeyUp, DGV.KeyUp
        ' Runs on key release, when the grid has already moved its current row. That row is then
        ' copied into the text box.
        If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Then
            If DGV.Rows.Count <> 0 Then
                GridSearch = True
                If IsDBNull(DGV.CurrentRow.Cells(0).Value) = False Then
                    SEARCHTXT.Text = DGV.CurrentRow.Cells(1).Value
                    SEARCHTXT.Tag = DGV.CurrentRow.Cells(0).Value
                End If
                GridSearch = False
            End If
        ElseIf e.KeyCode = Keys.Enter Then
            DGV_Enter = True
            DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub
    Public NameDATA As String = ""
    Public SearchValue As String = ""
    ''' <summary>
    ''' Sets the caption, STOPENTER and SearchValue before LOADQUERY. QUERY is still empty when the
    ''' text is set, so that change runs no query. LOADQUERY then fills the first results filtered
    ''' by SearchValue.
    ''' </summary>
    Private Sub SEARCHDIALOG_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        If NameDATA <> "" Then Me.Text = NameDATA
        AccessibleDefaultActionDescription = "STOPENTER"
        SEARCHTXT.Text = SearchValue
        ' A Tag of 0 means nothing has been chosen yet.
        SEARCHTXT.Tag = 0
        Me.BringToFront()
        LOADQUERY()

        Try
            ' Puts the caret after the preloaded text so typing continues it.
            SEARCHTXT.Select(SEARCHTXT.Text.Length, SEARCHTXT.Text.Length)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub DGV_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles DGV.MouseClick
        If DGV.Rows.Count <> 0 Then
            GridSearch = True
            If DGV.CurrentRow IsNot Nothing Then
                ' Rows whose ID cell is NULL are not copied.
                If IsDBNull(DGV.CurrentRow.Cells(0).Value) = False Then
                    SEARCHTXT.Text = DGV.CurrentRow.Cells(1).Value
                    SEARCHTXT.Tag = DGV.CurrentRow.Cells(0).Value
                End If
            End If
            GridSearch = False
        End If
    End Sub

    Private Sub BTN_OK_Click(sender As System.Object, e As System.EventArgs) Handles BTN_OK.Click
        ' Accepts whatever SEARCHTXT.Text and Tag hold now, whether typed or copied from the grid.
        DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Public Const WM_LBLKeyDown As Integer = 161
    Public Const HTCaption As Integer = 2

    Private Sub SEARCHDIALOG_Resize(sender As System.Object, e As System.EventArgs) Handles MyBase.Resize
        Roundshapemod.RoundShape(Me, 48)
        Roundshapemod.RoundShape(Searchpanel, 48)
    End Sub
    Private Sub SEARCHDIALOG_Shown(sender As System.Object, e As System.EventArgs) Handles MyBase.Shown
        ' Focus goes to the search box so its key handler receives arrows, Return and Escape.
        SEARCHTXT.Focus()
    End Sub
    Private Sub SEARCHTXT_LostFocus(sender As System.Object, e As System.EventArgs) Handles SEARCHTXT.LostFocus
        SEARCHTXT.ForeColor = Color.Black

    End Sub

End Class
