' Brings an existing SQL Server database up to the table and column layout the rest of the program
' expects, inside the shared General_Class module. Update_Database first calls View_Updates, then
' runs a long, fixed sequence of guarded steps from top to bottom. Each step counts a marker,
' usually a row in INFORMATION_SCHEMA.COLUMNS and sometimes a Menu_Settings row, through
' SingleInteger, and only when the count is zero sends its ALTER, CREATE, INSERT or UPDATE
' statements through Cmd_Execute. The marker is normally something the step itself creates, so a
' second run over the same database finds it and skips that step. A few steps fill or compute from
' columns that must already exist, so their place in the order matters.
Imports System.IO.Ports
Imports DevExpress.Spreadsheet
Imports System.Math
Imports DevExpress.XtraCharts
Imports Microsoft.SqlServer.Management.Smo
Imports Microsoft.SqlServer.Management.Common
Imports MySql.Data.MySqlClient
Partial Module General_Class
    ''' <summary>
    ''' Every step follows the same check-then-act shape. A new step should test a column or row
    ''' that its own statements create, so that repeated runs stay no-ops. It should also go below
    ''' any step whose columns it reads.
    ''' </summary>
    Public Sub Update_Database()
        ' Called ahead of all the column checks, so it runs on every call even when every guard
        ' below finds its marker present.
        View_Updates()
        'REPORT IDENTITY ADDED TO USERRIGHTS
        If (SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='USER_RIGHTS' AND COLUMN_NAME = 'REPORT_ID'", False) = 0) Then
            ' The ALTER and the UPDATE go through separate Cmd_Execute calls. SQL Server compiles
            ' a whole batch before running it, so an UPDATE placed in the same batch as the ALTER
            ' could not see the new column.
            Cmd_Execute("ALTER TABLE USER_RIGHTS ADD REPORT_ID NVARCHAR(250) NULL")
            ' Correlated subquery: for each User_Rights row it finds the Menu_Settings row whose
            ' ID equals that row's REPORTID and copies that row's REPORTID text into REPORT_ID.
            ' Rows with no matching ID get NULL. SQL Server rejects the statement if the subquery
            ' returns more than one row for any user row. For example, a user row with REPORTID 12
            ' takes the REPORTID text of Menu_Settings ID 12.
            Cmd_Execute("UPDATE User_Rights SET REPORT_ID=(SELECT REPORTID FROM Menu_Settings WHERE User_Rights.REPORTID =ID)")
        End If
        'Canvas Added To Master_Company
        Dim Espl() As String
        ' Unlike the other guards, this one runs when the column already exists (count = 1). The
        ' method adds no Canvas column, so on a database without Canvas the whole fill is skipped.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Master_Company' AND COLUMN_NAME = 'Canvas'", False) = 1 Then
            ' The integer count is used directly as the condition: Visual Basic treats any nonzero
            ' count as True. The fill therefore runs when at least one company row has a NULL
            ' Canvas.
            If SingleInteger("Select Count(*) from Master_Company Where Canvas Is Null", False) Then
                Try
                    ' Convert style 103 formats the date as dd/mm/yyyy, so the later split yields
                    ' day, month and year in that order. Only the company row with id 1 is read.
                    Dim DateEnds As String = SingleString("Select Convert(NVarchar(20),Enddate,103) from master_Company where id=1")
                    ' Splitting on "/" gives three parts for a style-103 date. Any other shape,
                    ' such as an empty or NULL result, leaves too few parts, and the indexing
                    ' below throws.
                    Espl = DateEnds.Split("/")
                    ' Val turns each part into a number for Get_Date_Canvas, and its result passes
                    ' through Set_Date_Canvas before being quoted into the SQL. The UPDATE has no
                    ' WHERE clause, so every Master_Company row gets the value derived from
                    ' company 1. Any exception from the read, the split or the update is caught
                    ' and ignored, and the next step still runs.
                    Cmd_Execute("Update Master_Company Set Canvas='" & Set_Date_Canvas(Get_Date_Canvas(Val(Espl(0)), Val(Espl(1)), Val(Espl(2)))) & "'")
                Catch ex As Exception
                End Try
            End If
        End If
        'Master_pricelist Added-------------------------------------------->>
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Master_Pricegroup' AND COLUMN_NAME = 'Name'", False) = 0 Then
            ' ID is IDENTITY(1,1) on a brand-new table. The four inserts below therefore receive
            ' IDs 1 to 4 in the order they are written: SALESRATE 1, SALESRATE1 2, SALESRATE2 3
            ' and SALESRATE3 4.
            Cmd_Execute("CREATE TABLE [dbo].[Master_Pricegroup](	[ID] [bigint] IDENTITY(1,1) NOT NULL,	[Name] [nvarchar](50) NULL,	[Shortname] [nvarchar](50) NULL, CONSTRAINT [PK_Master_Pricegroup] PRIMARY KEY CLUSTERED (	[ID] ASC)WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]) ON [PRIMARY]")
            Cmd_Execute("INSERT INTO [dbo].[Master_Pricegroup]([Name],[Shortname])VALUES('SALESRATE','SRATE')")
            Cmd_Execute("INSERT INTO [dbo].[Master_Pricegroup]([Name],[Shortname])VALUES('SALESRATE1','SRATE1')")
            Cmd_Execute("INSERT INTO [dbo].[Master_Pricegroup]([Name],[Shortname])VALUES('SALESRATE2','SRATE2')")
            Cmd_Execute("INSERT INTO [dbo].[Master_Pricegroup]([Name],[Shortname])VALUES('SALESRATE3','SRATE3')")
        End If
        ' Same table-detection pattern as the price group step, here for Master_Pricename.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Master_Pricename' AND COLUMN_NAME = 'Name'", False) = 0 Then
            ' Name and SecondName are NOT NULL here, so any later insert must supply both. The
            ' five seed rows get IDs 1 to 5, with STANDARD as 1 and PRICE4 as 5.
            Cmd_Execute("CREATE TABLE [dbo].[Master_Pricename](	[ID] [bigint] IDENTITY(1,1) NOT NULL,	[Name] [nvarchar](100) NOT NULL,	[SecondName] [nvarchar](100) NOT NULL, CONSTRAINT [PK_Master_Pricename] PRIMARY KEY CLUSTERED (	[ID] ASC)WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]) ON [PRIMARY]")
            Cmd_Execute("Insert into [Master_Pricename](Name,SecondName )Values('STANDARD','STANDARD')")
            Cmd_Execute("Insert into [Master_Pricename](Name,SecondName )Values('PRICE1','PRICE1')")
            Cmd_Execute("Insert into [Master_Pricename](Name,SecondName )Values('PRICE2','PRICE2')")
            Cmd_Execute("Insert into [Master_Pricename](Name,SecondName )Values('PRICE3','PRICE3')")
            Cmd_Execute("Insert into [Master_Pricename](Name,SecondName )Values('PRICE4','PRICE4')")
        End If

        'ECCommerce
        If SingleInteger("SELECT COUNT(*) FROM menu_settings WHERE REPORTID = 'M1_4'", False) = 0 Then
            ' Parent entry of the group. Its HEADERTEXT, RPG_ECOMMERCE_ITEMS, is the REPORTNAME
            ' that the two child rows below use. Their REPORTIDs M1_4_1 and M1_4_2 extend the
            ' parent's M1_4.
            Cmd_Execute("insert into menu_settings(REPORTNAME ,HEADERTEXT ,REPORTID ,CLICK ,VISIBLITY )values('RBN_PRODUCT' ,'RPG_ECOMMERCE_ITEMS' ,'M1_4' ,1 ,1 )")
            Cmd_Execute("insert into menu_settings(REPORTNAME ,HEADERTEXT ,REPORTID ,CLICK ,VISIBLITY )values('RPG_ECOMMERCE_ITEMS' ,'PR_ECOMMERCE_ITEMS' ,'M1_4_1' ,1 ,1 )")
            Cmd_Execute("insert into menu_settings(REPORTNAME ,HEADERTEXT ,REPORTID ,CLICK ,VISIBLITY )values('RPG_ECOMMERCE_ITEMS' ,'PR_ECOMMERCEMEMBERS' ,'M1_4_2' ,1 ,1 )")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Master_Pricelist' AND COLUMN_NAME = 'Underunit'", False) = 0 Then
            Cmd_Execute("Alter Table Master_Pricelist Add Underunit BigInt null")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Enquiry_Product' AND COLUMN_NAME = 'Product'", False) = 0 Then
            Cmd_Execute("CREATE TABLE [dbo].[Enquiry_Product](	[ID] [bigint] IDENTITY(1,1) NOT NULL,	[Username] [bigint] NULL,	[Product] [bigint] NULL,	[Narration] [nvarchar](max) NULL,	[Qty] [decimal](18, 2) NULL,	[MRP] [decimal](18, 2) NULL,	[Status] [nvarchar](50) NULL, CONSTRAINT [PK_Enquiry_Product] PRIMARY KEY CLUSTERED (	[ID] ASC)WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]")
        End If
        ' The guard tests only S, while the ALTER adds S, S1, S2 and S3 together in one statement.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Master_Pricelist' AND COLUMN_NAME = 'S'", False) = 0 Then
            Cmd_Execute("ALTER TABLE MASTER_PRICELIST ADD S DECIMAL(15,2) NULL,S1 DECIMAL(15,2) NULL,S2 DECIMAL(15,2) NULL,S3 DECIMAL(15,2) NULL")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='staffattendance_body' AND COLUMN_NAME = 'hours'", False) = 0 Then
            ' Adds a computed column, so no data is written. Each DATEDIFF counts hour boundaries
            ' crossed, not elapsed time. For example, 09:50 to 10:10 counts 1, and 09:10 to 09:50
            ' counts 0. If any of the four time columns is NULL, hours is NULL. The four source
            ' columns must already exist on staffattendance_body.
            Cmd_Execute("alter table staffattendance_body add hours as (datediff(hour,[mintime],[mouttime])+datediff(hour,[eintime],[eouttime]))")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Master_Pricelist' AND COLUMN_NAME = 'Code'", False) = 0 Then
            Cmd_Execute("Alter Table Master_Pricelist Add Code nvarchar(50) null")
        End If
        ' Only Comment4 is tested, but the statement adds Comment4 through Comment9 in a single
        ' ALTER.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Master_Batchlist' AND COLUMN_NAME = 'Comment4'", False) = 0 Then
            Cmd_Execute("Alter Table Master_Batchlist Add Comment4 nvarchar(100) null,Comment5 nvarchar(100) null,Comment6 nvarchar(100) null,Comment7 nvarchar(100) null,Comment8 nvarchar(100) null,Comment9 nvarchar(100) null")
        End If
        'Identity
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Rawmaterial_Body' AND COLUMN_NAME = 'IDV'", False) = 0 Then
            ' Adding an IDENTITY column to a table that already holds rows makes SQL Server number
            ' those rows. SQL Server allows only one identity column per table.
            Cmd_Execute("ALTER TABLE [dbo].[Rawmaterial_Body] add [IDV] [bigint] IDENTITY(1,1) NOT NULL")
            Cmd_Execute("ALTER TABLE [dbo].[Production_Body] add [IDV] [bigint] IDENTITY(1,1) NOT NULL")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Master_Product' AND COLUMN_NAME = 'MarginPricelist'", False) = 0 Then
            Cmd_Execute("Alter Table Master_Product Add MarginPricelist nvarchar(100) null")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Master_Product' AND COLUMN_NAME = 'Margin1'", False) = 0 Then
            Cmd_Execute("Alter Table Master_Product Add Margin1 Decimal(15,2) Null,Margin2 Decimal(15,2) Null,Margin3 Decimal(15,2) Null,Margin4 Decimal(15,2) Null")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Master_Pricelist' AND COLUMN_NAME = 'BasicRate'", False) = 0 Then
            Cmd_Execute("Alter Table Master_Pricelist Add BasicRate Decimal(15,3) null,PurDiscount Decimal(15,3) Null")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Master_Account' AND COLUMN_NAME = 'CATEGORY'", False) = 0 Then
            Cmd_Execute("Alter Table Master_Account Add CATEGORY nvarchar(100) null")
        End If
        'Column Added for database
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='master_user' AND COLUMN_NAME = 'Active'", False) = 0 Then
            Cmd_Execute("Alter Table master_user Add Active int null")
            ' Marks every existing user active so that rows created before the column existed are
            ' not left NULL.
            Cmd_Execute("Update master_user Set Active=1")
            ' Sets Status to 1 on every Master_Account row. Status is assumed to exist already,
            ' since no step here adds it.
            Cmd_Execute("Update Master_Account set Status=1")
        End If
        ' Tested on Master_Account, but the block also adds ECommerce and ImageValues to
        ' Master_Product.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Master_Account' AND COLUMN_NAME = 'ImageValues'", False) = 0 Then
            Cmd_Execute("Alter Table Master_Account Add ImageValues Varchar(MAX) null")
            Cmd_Execute("Alter Table Master_Product Add ECommerce int null,ImageValues Varchar(MAX) null")
        End If
        ' The marker is the Master_Batchlist column, which is added second, after the
        ' Master_Product column.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Master_Batchlist' AND COLUMN_NAME = 'ExpenseRate'", False) = 0 Then
            Cmd_Execute("Alter Table Master_Product Add ExpenseRate Decimal(15,2) null")
            Cmd_Execute("Alter Table Master_Batchlist Add ExpenseRate Decimal(15,2) null")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Master_Batchlist' AND COLUMN_NAME = 'SMargin'", False) = 0 Then
            Cmd_Execute("Alter Table Master_Batchlist Add SMargin Decimal(15,2) null,S1Margin Decimal(15,2) null")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Master_Batchlist' AND COLUMN_NAME = 'QtyDiscount'", False) = 0 Then
            Cmd_Execute("Alter Table Master_Batchlist Add QtyDiscount nvarchar(100) null")
        End If
        ' Adds the same Location column to both the cash body and cash header tables, gated on the
        ' body table.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Cash_body' AND COLUMN_NAME = 'Location'", False) = 0 Then
            Cmd_Execute("Alter Table Cash_body Add Location Bigint null")
            Cmd_Execute("Alter Table Cash_Header Add Location Bigint null")
        End If
        ' Billinfo and Billinfoamount are added by two separate statements, and only
        ' Billinfoamount is tested.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Cash_body' AND COLUMN_NAME = 'Billinfoamount'", False) = 0 Then
            Cmd_Execute("Alter Table Cash_body Add Billinfo nvarchar(150) null")
            Cmd_Execute("Alter Table Cash_body Add Billinfoamount decimal(15,2) null")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Cash_body' AND COLUMN_NAME = 'Staff'", False) = 0 Then
            Cmd_Execute("Alter Table Cash_body Add Staff Bigint null")
        End If
        ' POSRate on Master_Product gates a wide change. Amount columns go on six header tables
        ' and the matching rate columns on six body tables: sales, sales return, sales order,
        ' sales performa, hold and edit.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Master_Product' AND COLUMN_NAME = 'POSRate'", False) = 0 Then
            Cmd_Execute("Alter Table Master_Product Add POSRate Decimal(15,2) null,SMRate Decimal(15,2) null,SRepRate Decimal(15,2) null")
            Cmd_Execute("ALTER TABLE SALES_Header ADD POSAmount Decimal(15,2) null,SMAmount Decimal(15,2) null,SRepAmount Decimal(15,2) null")
            Cmd_Execute("ALTER TABLE SALESRETURN_Header ADD POSAmount Decimal(15,2) null,SMAmount Decimal(15,2) null,SRepAmount Decimal(15,2) null")
            Cmd_Execute("ALTER TABLE SALESORDER_Header ADD POSAmount Decimal(15,2) null,SMAmount Decimal(15,2) null,SRepAmount Decimal(15,2) null")
            Cmd_Execute("ALTER TABLE SALESPERFORMA_Header ADD POSAmount Decimal(15,2) null,SMAmount Decimal(15,2) null,SRepAmount Decimal(15,2) null")
            Cmd_Execute("ALTER TABLE Hold_Header ADD POSAmount Decimal(15,2) null,SMAmount Decimal(15,2) null,SRepAmount Decimal(15,2) null")
            Cmd_Execute("ALTER TABLE Edit_Header ADD POSAmount Decimal(15,2) null,SMAmount Decimal(15,2) null,SRepAmount Decimal(15,2) null")

            Cmd_Execute("ALTER TABLE SALES_Body ADD POSRate Decimal(15,2) null,SMRate Decimal(15,2) null,SRepRate Decimal(15,2) null")
            Cmd_Execute("ALTER TABLE SALESRETURN_Body ADD POSRate Decimal(15,2) null,SMRate Decimal(15,2) null,SRepRate Decimal(15,2) null")
            Cmd_Execute("ALTER TABLE SALESORDER_Body ADD POSRate Decimal(15,2) null,SMRate Decimal(15,2) null,SRepRate Decimal(15,2) null")
            Cmd_Execute("ALTER TABLE SALESPERFORMA_Body ADD POSRate Decimal(15,2) null,SMRate Decimal(15,2) null,SRepRate Decimal(15,2) null")
            Cmd_Execute("ALTER TABLE Hold_Body ADD POSRate Decimal(15,2) null,SMRate Decimal(15,2) null,SRepRate Decimal(15,2) null")
            Cmd_Execute("ALTER TABLE Edit_Body ADD POSRate Decimal(15,2) null,SMRate Decimal(15,2) null,SRepRate Decimal(15,2) null")
        End If
        ' MVNo is tested on SALES_Header alone and then added to the same six header tables as the
        ' POS amounts.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='SALES_Header' AND COLUMN_NAME = 'MVNo'", False) = 0 Then
            Cmd_Execute("ALTER TABLE SALES_Header ADD MVNo Nvarchar(100) Null")
            Cmd_Execute("ALTER TABLE SALESRETURN_Header ADD MVNo Nvarchar(100) Null")
            Cmd_Execute("ALTER TABLE SALESORDER_Header ADD MVNo Nvarchar(100) Null")
            Cmd_Execute("ALTER TABLE SALESPERFORMA_Header ADD MVNo Nvarchar(100) Null")
            Cmd_Execute("ALTER TABLE Hold_Header ADD MVNo Nvarchar(100) Null")
            Cmd_Execute("ALTER TABLE Edit_Header ADD MVNo Nvarchar(100) Null")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Master_Account' AND COLUMN_NAME = 'Distance'", False) = 0 Then
            Cmd_Execute("Alter Table Master_Account Add Distance Decimal(10,2) null")
        End If
        ' The test is for a TCS column on SALES_Header, but the statements add DiscMessage. The
        ' block therefore runs whenever SALES_Header has no TCS column, whatever the state of
        ' DiscMessage, and nothing here adds TCS to SALES_Header.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='SALES_Header' AND COLUMN_NAME = 'TCS'", False) = 0 Then
            Cmd_Execute("ALTER TABLE SALES_Header ADD DiscMessage Nvarchar(100) Null")
            Cmd_Execute("ALTER TABLE SALESRETURN_Header ADD DiscMessage Nvarchar(100) Null")
            Cmd_Execute("ALTER TABLE SALESORDER_Header ADD DiscMessage Nvarchar(100) Null")
            Cmd_Execute("ALTER TABLE SALESPERFORMA_Header ADD DiscMessage Nvarchar(100) Null")
        End If
        'Order Location
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='SALES_Header' AND COLUMN_NAME = 'OrderLocation'", False) = 0 Then
            Cmd_Execute("ALTER TABLE SALES_Header ADD OrderLocation Bigint Null")
            Cmd_Execute("ALTER TABLE SALESRETURN_Header ADD OrderLocation Bigint Null")
            Cmd_Execute("ALTER TABLE SALESORDER_Header ADD OrderLocation Bigint Null")
            Cmd_Execute("ALTER TABLE SALESPERFORMA_Header ADD OrderLocation Bigint Null")
        End If
        ' This uses the same Master_Pricelist S test as the earlier step. Once that step has added
        ' S, this one finds a count of 1 and does nothing.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Master_Pricelist' AND COLUMN_NAME = 'S'", False) = 0 Then
            Cmd_Execute("Alter Table Master_Pricelist Add S decimal(15,2) null,S1 decimal(15,2) null,S2 decimal(15,2) null,S3 decimal(15,2) null")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Sales_Header' AND COLUMN_NAME = 'Commission'", False) = 0 Then
            Cmd_Execute("ALTER TABLE SALES_Header ADD Commission Decimal(15,2) Null")
            Cmd_Execute("ALTER TABLE SALESRETURN_Header ADD Commission Decimal(15,2) Null")
            Cmd_Execute("ALTER TABLE SALESORDER_Header ADD Commission Decimal(15,2) Null")
            Cmd_Execute("ALTER TABLE SALESPERFORMA_Header ADD Commission Decimal(15,2) Null")
        End If

        'General_Settings
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='General_Settings' AND COLUMN_NAME = 'Value5'", False) = 0 Then
            Cmd_Execute("ALTER TABLE General_Settings ADD Value5 text Null,Value6 text Null")
        End If
        ' Gated on Sales_Header. Hold_Header is altered first, and Master_Account also gets
        ' ComPerson in the same block.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Sales_Header' AND COLUMN_NAME = 'Salesrep'", False) = 0 Then
            Cmd_Execute("ALTER TABLE Hold_Header ADD Salesrep Decimal(15,2) Null")
            Cmd_Execute("ALTER TABLE SALES_Header ADD Salesrep Decimal(15,2) Null")
            Cmd_Execute("ALTER TABLE SALESRETURN_Header ADD Salesrep Decimal(15,2) Null")
            Cmd_Execute("ALTER TABLE SALESORDER_Header ADD Salesrep Decimal(15,2) Null")
            Cmd_Execute("ALTER TABLE SALESPERFORMA_Header ADD Salesrep Decimal(15,2) Null")
            Cmd_Execute("ALTER TABLE Master_Account ADD ComPerson Decimal(15,2) Null")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Sales_Header' AND COLUMN_NAME = 'Enquirystatus'", False) = 0 Then
            Cmd_Execute("ALTER TABLE Hold_Header ADD Enquirystatus nvarchar(200) Null,Followupmsg nvarchar(50) Null")
            Cmd_Execute("ALTER TABLE SALES_Header ADD Enquirystatus nvarchar(200) Null,Followupmsg nvarchar(50) Null")
            Cmd_Execute("ALTER TABLE SALESRETURN_Header ADD Enquirystatus nvarchar(200) Null,Followupmsg nvarchar(50) Null")
            Cmd_Execute("ALTER TABLE SALESORDER_Header ADD Enquirystatus nvarchar(200) Null,Followupmsg nvarchar(50) Null")
            Cmd_Execute("ALTER TABLE SALESPERFORMA_Header ADD Enquirystatus nvarchar(200) Null,Followupmsg nvarchar(50) Null")
        End If

        'Taxable GST CESS
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='OPENINGSTOCK_Body' AND COLUMN_NAME = 'Taxable'", False) = 0 Then
            Cmd_Execute("ALTER TABLE PURCHASE_Body ADD Taxable DECIMAL(18,4) NULL,Cess Bigint NULL")
            Cmd_Execute("ALTER TABLE OPENINGSTOCK_Body ADD Taxable DECIMAL(18,4) NULL,Cess Bigint NULL")
            Cmd_Execute("ALTER TABLE Materialreceipt_Body ADD Taxable DECIMAL(18,4) NULL,Cess Bigint NULL")
            Cmd_Execute("ALTER TABLE Purchaseorder_Body ADD Taxable DECIMAL(18,4) NULL,Cess Bigint NULL")
            Cmd_Execute("ALTER TABLE Purchaseperforma_Body ADD Taxable DECIMAL(18,4) NULL,Cess Bigint NULL")

        End If
        ' Adds Tcs to five purchase-side header tables, gated on the first one, PURCHASE_Header.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='PURCHASE_Header' AND COLUMN_NAME = 'TCS'", False) = 0 Then
            Cmd_Execute("ALTER TABLE PURCHASE_Header ADD Tcs DECIMAL(18,2) NULL")
            Cmd_Execute("ALTER TABLE OPENINGSTOCK_Header ADD Tcs DECIMAL(18,2) NULL")
            Cmd_Execute("ALTER TABLE Materialreceipt_Header ADD Tcs DECIMAL(18,2) NULL")
            Cmd_Execute("ALTER TABLE Purchaseorder_Header ADD Tcs DECIMAL(18,2) NULL")
            Cmd_Execute("ALTER TABLE Purchaseperforma_Header ADD Tcs DECIMAL(18,2) NULL")

        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Master_Commission' AND COLUMN_NAME = 'Product'", False) = 0 Then
            Cmd_Execute("CREATE TABLE [dbo].[Master_Commission](	[ID] [bigint] IDENTITY(1,1) NOT NULL,	[Product] [bigint] NULL,	[Groupid] [bigint] NULL,	[Qty] [decimal](18, 3) NULL, CONSTRAINT [PK_Master_Commission] PRIMARY KEY CLUSTERED (	[ID] ASC)WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]) ON [PRIMARY]")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='cui_line_settings' AND COLUMN_NAME = 'condition'", False) = 0 Then
            Cmd_Execute("ALTER TABLE cui_line_settings ADD condition nvarchar(512) NULL")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Master_Company' AND COLUMN_NAME = 'State'", False) = 0 Then
            Cmd_Execute("ALTER TABLE Master_Company ADD State nvarchar(50) NULL,StateCode nvarchar(50) NULL")
            ' Runs after the State columns exist, through a separate call. Left(Register,2) is
            ' compared with the integer 34, so SQL Server converts the two characters to int.
            ' Prefixes that are not numeric make the conversion fail. A Register starting "34"
            ' gets State '34.PUDUCHERRY' and StateCode '34'. Any other prefix, or a NULL Register
            ' (the comparison is then unknown), falls to the ELSE branch: '33.TAMILNADU' and '33'.
            Cmd_Execute("Update Master_Company Set State=Case When Left(Register,2)=34 Then '34.PUDUCHERRY' Else '33.TAMILNADU' END,StateCode=Case When Left(Register,2)=34 Then '34' Else '33' END ")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Master_Account' AND COLUMN_NAME = 'ECA'", False) = 0 Then
            Cmd_Execute("ALTER TABLE Master_Account ADD ECA INT NULL")
        End If
        ' Gated on Credit_OLD, but the block first adds TaxType to OPENINGSTOCK_Header and then
        ' the two balance columns.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Master_Account' AND COLUMN_NAME = 'Credit_OLD'", False) = 0 Then
            Cmd_Execute("ALTER TABLE OPENINGSTOCK_Header ADD TaxType nvarchar(20) NULL")
            Cmd_Execute("ALTER TABLE Master_Account ADD Credit_OLD Decimal(15,2) NULL,Debit_OLD Decimal(15,2) NULL")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='purchasereturn_body' AND COLUMN_NAME = 'Taxable'", False) = 0 Then
            Cmd_Execute("Alter table purchasereturn_body add Taxable decimal(15,3) null,Cess Bigint Null")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='master_product' AND COLUMN_NAME = 'Producttype'", False) = 0 Then
            ' New product-type column. The following UPDATE gives every existing product the value
            ' 'Goods', and rows added later get NULL unless the inserting code sets it.
            Cmd_Execute("Alter table master_product add Producttype nvarchar(20) Null")
            Cmd_Execute("update master_product set  Producttype='Goods'")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Master_Batchlist' AND COLUMN_NAME = 'DMonth'", False) = 0 Then
            Cmd_Execute("Alter Table Master_Batchlist Add GMonth int null,DMonth int null ,WarrantyDetails nvarchar(100) Null")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Master_Batchlist' AND COLUMN_NAME = 'BasicRate'", False) = 0 Then
            Cmd_Execute("Alter Table Master_Batchlist Add BasicRate Decimal(15,3) null,Charges Decimal(15,2) null")
        End If
        ' The menu steps from here test HEADERTEXT. Each INSERT supplies REPORTNAME as the
        ' parent's HEADERTEXT and a REPORTID extending the parent's ID, for example M1_1_7 under
        ' the product group.
        If SingleInteger("SELECT count(*) FROM Menu_settings WHere HEADERTEXT='PR_INDENT_ENTRY' ", False) = 0 Then
            Cmd_Execute("Insert Into Menu_settings( REPORTNAME,	HEADERTEXT,	REPORTID,	CLICK,	VISIBLITY) Values('RPG_PRODUCT','PR_INDENT_ENTRY','M1_1_7','1','1')")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Master_Product' AND COLUMN_NAME = 'Date'", False) = 0 Then
            Cmd_Execute("Alter Table Master_Product Add Date Date null")
        End If
        ' One guard, three rows: the RPG_SELF_ACCOUNT_BOOK group under RBN_ACCOUNT with ID M2_9,
        ' then its two children M2_9_1 and M2_9_2, which name that group as their REPORTNAME.
        If SingleInteger("SELECT count(*) FROM Menu_settings WHere HEADERTEXT='RPG_SELF_ACCOUNT_BOOK' ", False) = 0 Then
            Cmd_Execute("Insert Into Menu_settings( REPORTNAME,	HEADERTEXT,	REPORTID,	CLICK,	VISIBLITY) Values('RBN_ACCOUNT','RPG_SELF_ACCOUNT_BOOK','M2_9','1','1')")
            Cmd_Execute("Insert Into Menu_settings( REPORTNAME,	HEADERTEXT,	REPORTID,	CLICK,	VISIBLITY) Values('RPG_SELF_ACCOUNT_BOOK','AC_DAYBAYBOOK_ENTRY','M2_9_1','1','1')")
            Cmd_Execute("Insert Into Menu_settings( REPORTNAME,	HEADERTEXT,	REPORTID,	CLICK,	VISIBLITY) Values('RPG_SELF_ACCOUNT_BOOK','AC_DAYBOOK_REPORT','M2_9_2','1','1')")
        End If
        If SingleInteger("SELECT count(*) FROM Menu_settings WHere HEADERTEXT='SI_USER_CASH_CLEAR' ", False) = 0 Then
            Cmd_Execute("Insert Into Menu_settings( REPORTNAME,	HEADERTEXT,	REPORTID,	CLICK,	VISIBLITY) Values('RPG_SALES_INVOICE','SI_USER_CASH_CLEAR','M4_1_8','1','1')")
        End If
        If SingleInteger("SELECT count(*) FROM Menu_settings WHere HEADERTEXT='PI_DAMAGEDRETURN_INVOICE' ", False) = 0 Then
            Cmd_Execute("Insert Into Menu_settings( REPORTNAME,	HEADERTEXT,	REPORTID,	CLICK,	VISIBLITY) Values('RPG_PURCHASEINVOICE','PI_DAMAGEDRETURN_INVOICE','M3_1_7','1','1')")
        End If
        ' Two top-level entries with REPORTNAME HEAD, IDs M9 and M10. Only the first HEADERTEXT is
        ' tested, so an existing RBN_RESTAURENT row alone does not stop this block.
        If SingleInteger("SELECT count(*) FROM Menu_settings WHere HEADERTEXT='RBN_FRONTOFFICE' ", False) = 0 Then
            Cmd_Execute("Insert Into Menu_settings( REPORTNAME,	HEADERTEXT,	REPORTID,	CLICK,	VISIBLITY) Values('HEAD','RBN_FRONTOFFICE','M9','1','1')")
            Cmd_Execute("Insert Into Menu_settings( REPORTNAME,	HEADERTEXT,	REPORTID,	CLICK,	VISIBLITY) Values('HEAD','RBN_RESTAURENT','M10','1','1')")
        End If
        If SingleInteger("SELECT count(*) FROM Menu_settings WHere HEADERTEXT='PR_LOCATIONTRANSFER' ", False) = 0 Then
            Cmd_Execute("Insert Into Menu_settings( REPORTNAME,	HEADERTEXT,	REPORTID,	CLICK,	VISIBLITY) Values('RPG_PRODUCT','PR_LOCATIONTRANSFER','M1_1_8','1','1')")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='SALES_Header' AND COLUMN_NAME = 'UPIStatus'", False) = 0 Then
            Cmd_Execute("ALTER TABLE SALES_Header ADD UPIStatus nvarchar(50) Null, UPIRemarks nvarchar(50) Null")
        End If
        ' This tests the same Staff column as the earlier Cash_body step, with different letter
        ' case. Under a case-insensitive catalog collation both guards match the same row, and
        ' this one is skipped after the first has run.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Cash_Body' AND COLUMN_NAME = 'Staff'", False) = 0 Then
            Cmd_Execute("ALTER TABLE Cash_Body ADD Staff Bigint Null")
        End If
        ' Gated on SALES_Header.DiscMessage. The block adds DefaultLocation to the company table,
        ' Location to four sales headers, DiscMessage to those same four, and Location, Type and
        ' PackQty columns to the production and batch tables. It runs only when the DiscMessage
        ' step above did not already add the column.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='SALES_Header' AND COLUMN_NAME = 'DiscMessage'", False) = 0 Then
            Cmd_Execute("Alter Table Master_Company Add DefaultLocation bigint null")
            Cmd_Execute("ALTER TABLE SALES_Header ADD Location Bigint Null")
            Cmd_Execute("ALTER TABLE SALESRETURN_Header ADD Location Bigint Null")
            Cmd_Execute("ALTER TABLE SALESORDER_Header ADD Location Bigint Null")
            Cmd_Execute("ALTER TABLE SALESPERFORMA_Header ADD Location Bigint Null")
            Cmd_Execute("ALTER TABLE SALES_Header ADD DiscMessage Nvarchar(100) Null")
            Cmd_Execute("ALTER TABLE SALESRETURN_Header ADD DiscMessage Nvarchar(100) Null")
            Cmd_Execute("ALTER TABLE SALESORDER_Header ADD DiscMessage Nvarchar(100) Null")
            Cmd_Execute("ALTER TABLE SALESPERFORMA_Header ADD DiscMessage Nvarchar(100) Null")
            Cmd_Execute("ALTER TABLE Production_Header ADD Location Bigint Null")
            Cmd_Execute("ALTER TABLE Production_Header ADD Type nvarchar(50) Null")
            Cmd_Execute("ALTER TABLE Master_Batchlist ADD Location Bigint Null")
            Cmd_Execute("ALTER TABLE Master_Batchlist ADD PackQty Decimal(15,3) Null")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Production_Header' AND COLUMN_NAME = 'FromLocation'", False) = 0 Then
            Cmd_Execute("ALTER TABLE Production_Header ADD FromLocation Bigint Null,FromCompany Bigint Null")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Purchasereturn_Header' AND COLUMN_NAME = 'TCS'", False) = 0 Then
            Cmd_Execute("Alter Table Purchasereturn_Header Add TCS Decimal(15,2) Null ")
        End If
        ' Tested on Salesorder_Header, while Sales_Header is the first table altered. All four
        ' sales-side headers get the same five payment columns.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Salesorder_Header' AND COLUMN_NAME = 'Card'", False) = 0 Then
            Cmd_Execute("Alter Table Sales_Header Add Card Decimal(15,2) Null,UPI Decimal(15,2) Null,UPIService Decimal(15,2) Null,Cheque Decimal(15,2) Null, Chequedate Date Null ")
            Cmd_Execute("Alter Table Salesorder_Header Add Card Decimal(15,2) Null,UPI Decimal(15,2) Null,UPIService Decimal(15,2) Null,Cheque Decimal(15,2) Null, Chequedate Date Null ")
            Cmd_Execute("Alter Table Salesreturn_Header Add Card Decimal(15,2) Null,UPI Decimal(15,2) Null,UPIService Decimal(15,2) Null,Cheque Decimal(15,2) Null, Chequedate Date Null ")
            Cmd_Execute("Alter Table SALESPERFORMA_Header Add Card Decimal(15,2) Null,UPI Decimal(15,2) Null,UPIService Decimal(15,2) Null,Cheque Decimal(15,2) Null, Chequedate Date Null ")

        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Cash_Header' AND COLUMN_NAME = 'Mode'", False) = 0 Then
            Cmd_Execute("Alter Table Cash_Header Add Mode Nvarchar(30) Null")
            Cmd_Execute("Alter Table Cash_Body Add Mode Nvarchar(30) Null")
        End If
        ' Adds a Company reference to User_Rights. Earlier steps use this table's REPORT_ID
        ' column; this step does not touch it.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='User_Rights' AND COLUMN_NAME = 'Company'", False) = 0 Then
            Cmd_Execute("Alter Table User_Rights Add Company Bigint Null")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Master_User' AND COLUMN_NAME = 'Location'", False) = 0 Then
            Cmd_Execute("Alter Table Master_User Add Location Bigint Null")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='HOLD_HEADER' AND COLUMN_NAME = 'TCS'", False) = 0 Then
            Cmd_Execute("Alter Table HOLD_HEADER Add  TCS Decimal(15,2) Null,TCSAmount Decimal(15,2) Null ")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='PURCHASEPERFORMA_HEADER' AND COLUMN_NAME = 'ESTIMATEVALUE'", False) = 0 Then
            Cmd_Execute("Alter Table PURCHASEPERFORMA_HEADER Add  ESTIMATEVALUE Decimal(15,2) Null,TaxType NVarchar(50) Null ")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='master_pricelist' AND COLUMN_NAME = 'splinclrate'", False) = 0 Then
            Cmd_Execute("Alter Table master_pricelist add splinclrate Decimal(15,2) Null")
            Cmd_Execute("Alter Table master_Product add PInclRate Decimal(15,2) Null")
        End If
        ' TaxRate on Master_Pricelist gates many additions: an inclusive rate on Master_Batchlist,
        ' message and cess columns on five header tables, and inclusive-rate columns on five body
        ' tables.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Master_Pricelist' AND COLUMN_NAME = 'TaxRate'", False) = 0 Then
            Cmd_Execute("Alter Table Master_Pricelist Add TaxRate Decimal(5,2) Null")
            Cmd_Execute("Alter Table Master_Batchlist Add Inclusiverate Decimal(15,3) Null")
            Cmd_Execute("Alter Table Sales_header Add Message1 Nvarchar(100) Null,Message2  Nvarchar(100) Null,Message3  Nvarchar(100) Null, Cessamount Decimal(15,3) Null")
            Cmd_Execute("Alter Table Salesorder_header Add Message1 Nvarchar(100) Null,Message2  Nvarchar(100) Null,Message3  Nvarchar(100) Null, Cessamount Decimal(15,3) Null")
            Cmd_Execute("Alter Table Salesperforma_header Add Message1 Nvarchar(100) Null,Message2  Nvarchar(100) Null,Message3  Nvarchar(100) Null, Cessamount Decimal(15,3) Null")
            Cmd_Execute("Alter Table Salesreturn_header Add Message1 Nvarchar(100) Null,Message2  Nvarchar(100) Null,Message3  Nvarchar(100) Null, Cessamount Decimal(15,3) Null")
            Cmd_Execute("Alter Table Hold_header Add Message1 Nvarchar(100) Null,Message2  Nvarchar(100) Null,Message3  Nvarchar(100) Null, Cessamount Decimal(15,3) Null")


            Cmd_Execute("Alter Table Hold_Body Add Inc_GrossRate Decimal(15,2) Null,Inc_GrossDiscount Decimal(15,2) Null, Inc_Rate Decimal(15,2) Null, TotalWS Decimal(15,2) Null")
            Cmd_Execute("Alter Table Sales_Body Add Inc_GrossRate Decimal(15,2) Null,Inc_GrossDiscount Decimal(15,2) Null, Inc_Rate Decimal(15,2) Null, TotalWS Decimal(15,2) Null")
            Cmd_Execute("Alter Table Salesorder_Body Add Inc_GrossRate Decimal(15,2) Null,Inc_GrossDiscount Decimal(15,2) Null, Inc_Rate Decimal(15,2) Null, TotalWS Decimal(15,2) Null")
            Cmd_Execute("Alter Table Salesperforma_Body Add Inc_GrossRate Decimal(15,2) Null,Inc_GrossDiscount Decimal(15,2) Null, Inc_Rate Decimal(15,2) Null, TotalWS Decimal(15,2) Null")
            Cmd_Execute("Alter Table Salesreturn_Body Add Inc_GrossRate Decimal(15,2) Null,Inc_GrossDiscount Decimal(15,2) Null, Inc_Rate Decimal(15,2) Null, TotalWS Decimal(15,2) Null")

        End If
        ' UnderUnit here is nvarchar(20) on the sales body tables, unlike the bigint Underunit
        ' added to Master_Pricelist.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Sales_Body' AND COLUMN_NAME = 'UnderUnit'", False) = 0 Then
            Cmd_Execute("Alter Table Hold_Body Add UnderUnit nvarchar(20) Null")
            Cmd_Execute("Alter Table Sales_Body Add UnderUnit nvarchar(20) Null")
            Cmd_Execute("Alter Table Salesorder_Body Add UnderUnit nvarchar(20) Null")
            Cmd_Execute("Alter Table Salesperforma_Body Add UnderUnit nvarchar(20) Null")
            Cmd_Execute("Alter Table Salesreturn_Body Add UnderUnit nvarchar(20) Null")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Cash_Header' AND COLUMN_NAME = 'ChequeStatus'", False) = 0 Then
            Cmd_Execute("Alter Table Cash_Header Add ChequeStatus Nvarchar(20) Null")
        End If

        ' Same test and statement as the ChequeStatus step just above. After that step adds the
        ' column, this one and the next find a count of 1 and do nothing.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Cash_Header' AND COLUMN_NAME = 'ChequeStatus'", False) = 0 Then
            Cmd_Execute("Alter Table Cash_Header Add ChequeStatus Nvarchar(20) Null")
        End If
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Cash_Header' AND COLUMN_NAME = 'ChequeStatus'", False) = 0 Then
            Cmd_Execute("Alter Table Cash_Header Add ChequeStatus Nvarchar(20) Null")
        End If
        ' Brings Edit_Header up to date in one go, gated on UPIStatus, which is one of the columns
        ' the statement adds.
        If SingleInteger("SELECT COUNT(*) FROM [INFORMATION_SCHEMA].[COLUMNS] WHERE TABLE_NAME ='Edit_Header' AND COLUMN_NAME = 'UPIStatus'", False) = 0 Then

            ' One ALTER adds every column in the list. A single statement either applies
            ' completely or not at all, so one clash leaves none of the columns added. SGST and
            ' GROSSLESSDISCOUNT are computed columns that need TAX, GROSS and DISCOUNT to exist
            ' already on Edit_Header. For example, with decimal values TAX 18.00, GROSS 500 and
            ' DISCOUNT 50, SGST reads 9.00 and GROSSLESSDISCOUNT reads 450.
            Cmd_Execute("Alter Table Edit_header Add Billingtime	datetime	NULL ,POINTSVALUE	decimal(15, 2)	NULL,POINTS	decimal(15, 2)	NULL,DeliveryBoy	bigint	NULL,CardDescription	nvarchar(200)	NULL,CoupenQty	bigint	NULL,CoupenValue	bigint	NULL,SGST		as ([TAX]/(2)),GROSSLESSDISCOUNT	as ([GROSS]-[DISCOUNT]),IGST	bigint	NULL,Voucher	decimal(15, 2)	NULL,VoucherAccount	bigint	NULL,ChitmemberID	bigint	NULL,ChitCash	decimal(15, 2)	NULL,ChitGold	decimal(15, 3)	NULL,Term	nvarchar(20)	NULL,SName	nvarchar(100)	NULL,SAddress1	nvarchar(100)	NULL,SAddress2	nvarchar(100)	NULL,SCity	nvarchar(100)	NULL,SPhone	nvarchar(50)	NULL,SVerify	nvarchar(50)	NULL,SDeliverydetails	nvarchar(100)	NULL,SDeliveryCharges	decimal(18, 2)	NULL,SVehicle	nvarchar(50)	NULL,SCharges	decimal(18, 2)	NULL,Shipping	nvarchar(100)	NULL,DiscMessage	nvarchar(100)	NULL,SOtherreferrence	nvarchar(100)	NULL,IRNCode	nvarchar(100)	NULL,AckNo	nvarchar(100)	NULL,Ewaybillno	nvarchar(100)	NULL,Card	decimal(15, 2)	NULL,UPI	decimal(15, 2)	NULL,UPIService	decimal(15, 2)	NULL,Cheque	decimal(15, 2)	NULL,Chequedate	date	NULL,Message1	nvarchar(100)	NULL,Message2	nvarchar(100)	NULL,Message3	nvarchar(100)	NULL,Cessamount	decimal(15, 3)	NULL,Transin	nvarchar(50)	NULL,Transporter	nvarchar(100)	NULL,Distance	int	NULL,TransMode	nvarchar(20)	NULL,VehType	nvarchar(20)	NULL,TransDocNo	nvarchar(50)	NULL,TransDocDate	nvarchar(20)	NULL,EWayBDate	nvarchar(20)	NULL,SignedInvoice	nvarchar(MAX)	NULL,SignedQR	nvarchar(MAX)	NULL,AckDate	nvarchar(20)	NULL,SPin	nvarchar(20)	NULL,EWayBillValid	nvarchar(100)	NULL,TCS	decimal(15, 2)	NULL,TCSAmount	decimal(15, 2)	NULL,EInvCancel	nvarchar(10)	NULL,EInvCancelDate	nvarchar(10)	NULL,UPIStatus	nvarchar(50)	NULL,UPIRemarks	nvarchar(50)	NULL,Commission	decimal(15, 2)	NULL")
            ' TaxDiscount is computed as Quantity times Salesrate minus Taxable. For example,
            ' Quantity 2, Salesrate 100 and Taxable 180 give 20. It is NULL when any of the three
            ' is NULL, and Quantity and Salesrate must already exist on Edit_Body.
            Cmd_Execute("Alter Table Edit_body Add Inc_GrossRate	decimal(15, 2)	NULL,Inc_GrossDiscount	decimal(15, 2)	NULL,Inc_Rate	decimal(15, 2)	NULL,TotalWS	decimal(15, 2)	NULL,Taxable Decimal(15,2) Null,TaxDiscount		as ([Quantity]*[Salesrate]-[Taxable])")

        End If
    End Sub
End Module
