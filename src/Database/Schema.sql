-- Schema of a company database: tables, function, procedure and views the program uses.
-- Columns and tables that Update_Database and View_Updates add themselves are left to them, except the few they read first.

-- Tables
CREATE TABLE Master_Company (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, Canvas nvarchar(100) NULL, Enddate datetime NULL, IsGroup int NULL, Name nvarchar(200) NULL,
  Prefix nvarchar(100) NULL, Register nvarchar(50) NULL, Startdate datetime NULL
)
GO
CREATE TABLE Master_User (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, Name nvarchar(200) NULL, Password nvarchar(50) NULL, Systemname nvarchar(200) NULL,
  Userprefix nvarchar(100) NULL, UserType nvarchar(50) NULL
)
GO
CREATE TABLE Master_UserRights (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, Name nvarchar(50) NULL
)
GO
CREATE TABLE User_Rights (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, USERTYPE bigint NULL, REPORTID bigint NULL, Company bigint NULL
)
GO
CREATE TABLE Menu_settings (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, REPORTNAME nvarchar(200) NULL, HEADERTEXT nvarchar(100) NULL, REPORTID nvarchar(50) NULL,
  CLICK bit NULL, VISIBLITY bit NULL
)
GO
CREATE TABLE General_Settings (
  Description nvarchar(200) NULL, Value1 nvarchar(max) NULL, Value2 nvarchar(max) NULL, Value3 nvarchar(max) NULL, Value4 nvarchar(max) NULL
)
GO
CREATE TABLE Settings_VoucherPrefix (
  Defaultprefix nvarchar(100) NULL, formname nvarchar(200) NULL, Subform nvarchar(50) NULL, Suffix nvarchar(100) NULL
)
GO
CREATE TABLE CUI_Page_Settings (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, BillFor nvarchar(50) NULL, BillName nvarchar(200) NULL, Copy int NULL,
  Printtype nvarchar(50) NULL, SetDefault int NULL, Status int NULL
)
GO
CREATE TABLE GUI_Page_Settings (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, BillFor nvarchar(50) NULL, BillName nvarchar(200) NULL, Copy int NULL,
  Printtype nvarchar(50) NULL, SetDefault int NULL, Status int NULL
)
GO
CREATE TABLE Master_Account (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, AadharNo nvarchar(50) NULL, Account bigint NULL, AccountType bigint NULL,
  Address1 nvarchar(200) NULL, Address2 nvarchar(200) NULL, Balance decimal(18,2) NULL, Balancepoints decimal(18,2) NULL,
  BankAccount bigint NULL, BankAccountNo nvarchar(50) NULL, BasicPay decimal(18,2) NULL, Basicsalary decimal(18,2) NULL,
  Bata decimal(18,2) NULL, Birthdate datetime NULL, Child nvarchar(50) NULL, City nvarchar(50) NULL, Commission decimal(18,2) NULL,
  Company bigint NULL, Country nvarchar(50) NULL, Credit decimal(18,2) NULL, Credit_OLD decimal(15,2) NULL, Creditlimit decimal(18,2) NULL,
  DateofJoin datetime NULL, Dateofreleave datetime NULL, Debit decimal(18,2) NULL, Debit_OLD decimal(15,2) NULL,
  Defaultprefix nvarchar(100) NULL, Description nvarchar(200) NULL, Discount decimal(18,2) NULL, Doctor bigint NULL,
  DueDays decimal(18,2) NULL, Duties decimal(18,2) NULL, EmailID1 nvarchar(50) NULL, fATHERNAME nvarchar(100) NULL,
  FullName nvarchar(200) NULL, IsGroup int NULL, Jobtime1 datetime NULL, Jobtime2 datetime NULL, Jobtime3 datetime NULL,
  Jobtime4 datetime NULL, JournalEntryCredit decimal(18,2) NULL, JournalEntryDebit decimal(18,2) NULL, Manufacturer bigint NULL,
  Margin decimal(18,2) NULL, Marriagedate datetime NULL, MonSalary nvarchar(50) NULL, Name nvarchar(200) NULL, NetBalance decimal(18,2) NULL,
  OldBalance decimal(18,2) NULL, Paid bigint NULL, PanNo nvarchar(50) NULL, Parent nvarchar(50) NULL, Partytype nvarchar(50) NULL,
  Password nvarchar(50) NULL, Patient bigint NULL, Phone1 nvarchar(50) NULL, Phone2 nvarchar(50) NULL, Pin nvarchar(50) NULL,
  pointscredit decimal(18,2) NULL, PointsID nvarchar(50) NULL, Pricelist decimal(18,2) NULL, PRICETYPE nvarchar(50) NULL,
  PTax decimal(18,2) NULL, RegisterNo nvarchar(50) NULL, Root nvarchar(50) NULL, Salary decimal(18,2) NULL, Shortname nvarchar(200) NULL,
  State nvarchar(50) NULL, Status bit NULL, Street nvarchar(50) NULL, Tax bigint NULL, TaxRate decimal(18,2) NULL, ToPay decimal(18,2) NULL,
  TWDays decimal(18,2) NULL
)
GO
CREATE TABLE Sales_Header (
  ID bigint IDENTITY(1,1) NOT NULL, VNo nvarchar(50) NOT NULL CONSTRAINT PK_Sales_Header PRIMARY KEY, Account bigint NULL,
  AckDate nvarchar(20) NULL, AckNo nvarchar(100) NULL, BankAccount decimal(18,2) NULL, BankReceipt decimal(18,3) NULL,
  Billingtime datetime NULL, BillTime datetime NULL, Branch nvarchar(100) NULL, CardBank bigint NULL, CardDescription nvarchar(200) NULL,
  CardReceipt decimal(18,3) NULL, CardType decimal(18,2) NULL, CashAccount bigint NULL, CashReceipt decimal(18,3) NULL,
  CashRefund decimal(18,2) NULL, CheckedBy nvarchar(100) NULL, ChequeBank bigint NULL, ChequeNo nvarchar(100) NULL,
  ChequeReceipt decimal(18,3) NULL, ChitCash decimal(15,2) NULL, ChitGold decimal(15,3) NULL, ChitmemberID bigint NULL, Company bigint NULL,
  CompBy nvarchar(100) NULL, Contra bigint NULL, CoupenQty bigint NULL, CoupenValue bigint NULL, Customer bigint NULL, Date datetime NULL,
  DeliveryBoy bigint NULL, Discount decimal(18,2) NULL, Discount1 decimal(18,2) NULL, DiscountID bigint NULL, Distance int NULL,
  Division nvarchar(100) NULL, Doctor bigint NULL, DueDays decimal(18,2) NULL, EWayBDate nvarchar(20) NULL, Ewaybillno nvarchar(100) NULL,
  FreeProductQty decimal(18,3) NULL, Gross decimal(18,2) NULL, IGST bigint NULL, InvoiceValue decimal(18,2) NULL, IRNCode nvarchar(100) NULL,
  Message nvarchar(200) NULL, ModifiedTime datetime NULL, NetAmount decimal(18,2) NULL, Netcharges decimal(18,2) NULL,
  NetValue decimal(18,2) NULL, Ordertaken nvarchar(50) NULL, OtherCharges decimal(18,2) NULL, PaidAmount decimal(18,2) NULL,
  Patient bigint NULL, PointDiscount decimal(18,2) NULL, Points decimal(15,2) NULL, PointsCustomer decimal(18,2) NULL,
  Pointsvalue decimal(15,2) NULL, Pricelist nvarchar(50) NULL, Project nvarchar(100) NULL, Quantity decimal(18,3) NULL,
  RefDate datetime NULL, Referrer nvarchar(100) NULL, RefVNo bigint NULL, Remarks1 nvarchar(200) NULL, Remarks2 nvarchar(200) NULL,
  Remarks3 nvarchar(200) NULL, Remarks4 nvarchar(200) NULL, Remarks5 nvarchar(200) NULL, Remarks6 nvarchar(200) NULL,
  RoundedPaise decimal(18,2) NULL, SAddress1 nvarchar(100) NULL, SAddress2 nvarchar(100) NULL, Salesman bigint NULL,
  SCharges decimal(18,2) NULL, SCity nvarchar(100) NULL, SDeliveryCharges decimal(18,2) NULL, SDeliveryDetails nvarchar(100) NULL,
  SecretVNo nvarchar(100) NULL, Shipping nvarchar(100) NULL, SignedInvoice nvarchar(max) NULL, SignedQR nvarchar(max) NULL,
  SName nvarchar(100) NULL, SOtherreferrence nvarchar(100) NULL, SPhone nvarchar(50) NULL, SPin nvarchar(20) NULL, Status int NULL,
  SVehicle nvarchar(50) NULL, SVerify nvarchar(50) NULL, Systemname nvarchar(200) NULL, Tax decimal(18,2) NULL, Taxable decimal(18,2) NULL,
  TaxType nvarchar(20) NULL, Tcs decimal(15,2) NULL, TCSAmount decimal(15,2) NULL, Term nvarchar(20) NULL, TotalItems decimal(18,2) NULL,
  TowardsVNo nvarchar(50) NULL, TransDocDate nvarchar(20) NULL, TransDocNo nvarchar(50) NULL, Transin nvarchar(50) NULL,
  TransMode nvarchar(20) NULL, Transporter nvarchar(100) NULL, UPIBank bigint NULL, UPIReceipt decimal(18,3) NULL,
  UPIType decimal(18,2) NULL, Username bigint NULL, VehType nvarchar(20) NULL, Voucher decimal(15,2) NULL, VoucherAccount bigint NULL,
  EInvCancel nvarchar(10) NULL, EInvCancelDate nvarchar(10) NULL, EWayBillValid nvarchar(100) NULL
)
GO
CREATE TABLE SALESRETURN_Header (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, VNo nvarchar(50) NULL, Account bigint NULL, AckDate nvarchar(20) NULL,
  AckNo nvarchar(100) NULL, BankAccount decimal(18,2) NULL, BankReceipt decimal(18,3) NULL, Billingtime datetime NULL,
  BillTime datetime NULL, Branch nvarchar(100) NULL, CardBank bigint NULL, CardDescription nvarchar(200) NULL,
  CardReceipt decimal(18,3) NULL, CardType decimal(18,2) NULL, CashAccount bigint NULL, CashReceipt decimal(18,3) NULL,
  CashRefund decimal(18,2) NULL, CheckedBy nvarchar(100) NULL, ChequeBank bigint NULL, ChequeNo nvarchar(100) NULL,
  ChequeReceipt decimal(18,3) NULL, ChitCash decimal(15,2) NULL, ChitGold decimal(15,3) NULL, ChitmemberID bigint NULL, Company bigint NULL,
  CompBy nvarchar(100) NULL, Contra bigint NULL, CoupenQty bigint NULL, CoupenValue bigint NULL, Customer bigint NULL, Date datetime NULL,
  DeliveryBoy bigint NULL, Discount decimal(18,2) NULL, Discount1 decimal(18,2) NULL, DiscountID bigint NULL, Distance int NULL,
  Division nvarchar(100) NULL, Doctor bigint NULL, DueDays decimal(18,2) NULL, EWayBDate nvarchar(20) NULL, Ewaybillno nvarchar(100) NULL,
  FreeProductQty decimal(18,3) NULL, Gross decimal(18,2) NULL, IGST bigint NULL, InvoiceValue decimal(18,2) NULL, IRNCode nvarchar(100) NULL,
  Message nvarchar(200) NULL, ModifiedTime datetime NULL, NetAmount decimal(18,2) NULL, Netcharges decimal(18,2) NULL,
  NetValue decimal(18,2) NULL, Ordertaken nvarchar(50) NULL, OtherCharges decimal(18,2) NULL, PaidAmount decimal(18,2) NULL,
  Patient bigint NULL, PointDiscount decimal(18,2) NULL, Points decimal(15,2) NULL, PointsCustomer decimal(18,2) NULL,
  Pointsvalue decimal(15,2) NULL, Pricelist nvarchar(50) NULL, Project nvarchar(100) NULL, Quantity decimal(18,3) NULL,
  RefDate datetime NULL, Referrer nvarchar(100) NULL, RefVNo bigint NULL, Remarks1 nvarchar(200) NULL, Remarks2 nvarchar(200) NULL,
  Remarks3 nvarchar(200) NULL, Remarks4 nvarchar(200) NULL, Remarks5 nvarchar(200) NULL, Remarks6 nvarchar(200) NULL,
  RoundedPaise decimal(18,2) NULL, SAddress1 nvarchar(100) NULL, SAddress2 nvarchar(100) NULL, Salesman bigint NULL,
  SCharges decimal(18,2) NULL, SCity nvarchar(100) NULL, SDeliveryCharges decimal(18,2) NULL, SDeliveryDetails nvarchar(100) NULL,
  SecretVNo nvarchar(100) NULL, Shipping nvarchar(100) NULL, SignedInvoice nvarchar(max) NULL, SignedQR nvarchar(max) NULL,
  SName nvarchar(100) NULL, SOtherreferrence nvarchar(100) NULL, SPhone nvarchar(50) NULL, SPin nvarchar(20) NULL, Status int NULL,
  SVehicle nvarchar(50) NULL, SVerify nvarchar(50) NULL, Systemname nvarchar(200) NULL, Tax decimal(18,2) NULL, Taxable decimal(18,2) NULL,
  TaxType nvarchar(20) NULL, Tcs decimal(15,2) NULL, TCSAmount decimal(15,2) NULL, Term nvarchar(20) NULL, TotalItems decimal(18,2) NULL,
  TowardsVNo nvarchar(50) NULL, TransDocDate nvarchar(20) NULL, TransDocNo nvarchar(50) NULL, Transin nvarchar(50) NULL,
  TransMode nvarchar(20) NULL, Transporter nvarchar(100) NULL, UPIBank bigint NULL, UPIReceipt decimal(18,3) NULL,
  UPIRemarks nvarchar(50) NULL, UPIStatus nvarchar(50) NULL, UPIType decimal(18,2) NULL, Username bigint NULL, VehType nvarchar(20) NULL,
  Voucher decimal(15,2) NULL, VoucherAccount bigint NULL, EInvCancel nvarchar(10) NULL, EInvCancelDate nvarchar(10) NULL,
  EWayBillValid nvarchar(100) NULL
)
GO
CREATE TABLE SALESORDER_Header (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, VNo nvarchar(50) NULL, Account bigint NULL, AckDate nvarchar(20) NULL,
  AckNo nvarchar(100) NULL, BankAccount decimal(18,2) NULL, BankReceipt decimal(18,3) NULL, Billingtime datetime NULL,
  BillTime datetime NULL, Branch nvarchar(100) NULL, CardBank bigint NULL, CardDescription nvarchar(200) NULL,
  CardReceipt decimal(18,3) NULL, CardType decimal(18,2) NULL, CashAccount bigint NULL, CashReceipt decimal(18,3) NULL,
  CashRefund decimal(18,2) NULL, CheckedBy nvarchar(100) NULL, ChequeBank bigint NULL, ChequeNo nvarchar(100) NULL,
  ChequeReceipt decimal(18,3) NULL, ChitCash decimal(15,2) NULL, ChitGold decimal(15,3) NULL, ChitmemberID bigint NULL, Company bigint NULL,
  CompBy nvarchar(100) NULL, Contra bigint NULL, CoupenQty bigint NULL, CoupenValue bigint NULL, Customer bigint NULL, Date datetime NULL,
  DeliveryBoy bigint NULL, Discount decimal(18,2) NULL, Discount1 decimal(18,2) NULL, DiscountID bigint NULL, Distance int NULL,
  Division nvarchar(100) NULL, Doctor bigint NULL, DueDays decimal(18,2) NULL, EWayBDate nvarchar(20) NULL, Ewaybillno nvarchar(100) NULL,
  FreeProductQty decimal(18,3) NULL, Gross decimal(18,2) NULL, IGST bigint NULL, InvoiceValue decimal(18,2) NULL, IRNCode nvarchar(100) NULL,
  Message nvarchar(200) NULL, ModifiedTime datetime NULL, NetAmount decimal(18,2) NULL, Netcharges decimal(18,2) NULL,
  NetValue decimal(18,2) NULL, Ordertaken nvarchar(50) NULL, OtherCharges decimal(18,2) NULL, PaidAmount decimal(18,2) NULL,
  Patient bigint NULL, PointDiscount decimal(18,2) NULL, Points decimal(15,2) NULL, PointsCustomer decimal(18,2) NULL,
  Pointsvalue decimal(15,2) NULL, Pricelist nvarchar(50) NULL, Project nvarchar(100) NULL, Quantity decimal(18,3) NULL,
  RefDate datetime NULL, Referrer nvarchar(100) NULL, RefVNo bigint NULL, Remarks1 nvarchar(200) NULL, Remarks2 nvarchar(200) NULL,
  Remarks3 nvarchar(200) NULL, Remarks4 nvarchar(200) NULL, Remarks5 nvarchar(200) NULL, Remarks6 nvarchar(200) NULL,
  RoundedPaise decimal(18,2) NULL, SAddress1 nvarchar(100) NULL, SAddress2 nvarchar(100) NULL, Salesman bigint NULL,
  SCharges decimal(18,2) NULL, SCity nvarchar(100) NULL, SDeliveryCharges decimal(18,2) NULL, SDeliveryDetails nvarchar(100) NULL,
  SecretVNo nvarchar(100) NULL, Shipping nvarchar(100) NULL, SignedInvoice nvarchar(max) NULL, SignedQR nvarchar(max) NULL,
  SName nvarchar(100) NULL, SOtherreferrence nvarchar(100) NULL, SPhone nvarchar(50) NULL, SPin nvarchar(20) NULL, Status int NULL,
  SVehicle nvarchar(50) NULL, SVerify nvarchar(50) NULL, Systemname nvarchar(200) NULL, Tax decimal(18,2) NULL, Taxable decimal(18,2) NULL,
  TaxType nvarchar(20) NULL, Tcs decimal(15,2) NULL, TCSAmount decimal(15,2) NULL, Term nvarchar(20) NULL, TotalItems decimal(18,2) NULL,
  TowardsVNo nvarchar(50) NULL, TransDocDate nvarchar(20) NULL, TransDocNo nvarchar(50) NULL, Transin nvarchar(50) NULL,
  TransMode nvarchar(20) NULL, Transporter nvarchar(100) NULL, UPIBank bigint NULL, UPIReceipt decimal(18,3) NULL,
  UPIRemarks nvarchar(50) NULL, UPIStatus nvarchar(50) NULL, UPIType decimal(18,2) NULL, Username bigint NULL, VehType nvarchar(20) NULL,
  Voucher decimal(15,2) NULL, VoucherAccount bigint NULL, EInvCancel nvarchar(10) NULL, EInvCancelDate nvarchar(10) NULL,
  EWayBillValid nvarchar(100) NULL
)
GO
CREATE TABLE SALESPERFORMA_Header (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, VNo nvarchar(50) NULL, Account bigint NULL, AckDate nvarchar(20) NULL,
  AckNo nvarchar(100) NULL, BankAccount decimal(18,2) NULL, BankReceipt decimal(18,3) NULL, Billingtime datetime NULL,
  BillTime datetime NULL, Branch nvarchar(100) NULL, CardBank bigint NULL, CardDescription nvarchar(200) NULL,
  CardReceipt decimal(18,3) NULL, CardType decimal(18,2) NULL, CashAccount bigint NULL, CashReceipt decimal(18,3) NULL,
  CashRefund decimal(18,2) NULL, CheckedBy nvarchar(100) NULL, ChequeBank bigint NULL, ChequeNo nvarchar(100) NULL,
  ChequeReceipt decimal(18,3) NULL, ChitCash decimal(15,2) NULL, ChitGold decimal(15,3) NULL, ChitmemberID bigint NULL, Company bigint NULL,
  CompBy nvarchar(100) NULL, Contra bigint NULL, CoupenQty bigint NULL, CoupenValue bigint NULL, Customer bigint NULL, Date datetime NULL,
  DeliveryBoy bigint NULL, Discount decimal(18,2) NULL, Discount1 decimal(18,2) NULL, DiscountID bigint NULL, Distance int NULL,
  Division nvarchar(100) NULL, Doctor bigint NULL, DueDays decimal(18,2) NULL, EWayBDate nvarchar(20) NULL, Ewaybillno nvarchar(100) NULL,
  FreeProductQty decimal(18,3) NULL, Gross decimal(18,2) NULL, IGST bigint NULL, InvoiceValue decimal(18,2) NULL, IRNCode nvarchar(100) NULL,
  Message nvarchar(200) NULL, ModifiedTime datetime NULL, NetAmount decimal(18,2) NULL, Netcharges decimal(18,2) NULL,
  NetValue decimal(18,2) NULL, Ordertaken nvarchar(50) NULL, OtherCharges decimal(18,2) NULL, PaidAmount decimal(18,2) NULL,
  Patient bigint NULL, PointDiscount decimal(18,2) NULL, Points decimal(15,2) NULL, PointsCustomer decimal(18,2) NULL,
  Pointsvalue decimal(15,2) NULL, Pricelist nvarchar(50) NULL, Project nvarchar(100) NULL, Quantity decimal(18,3) NULL,
  RefDate datetime NULL, Referrer nvarchar(100) NULL, RefVNo bigint NULL, Remarks1 nvarchar(200) NULL, Remarks2 nvarchar(200) NULL,
  Remarks3 nvarchar(200) NULL, Remarks4 nvarchar(200) NULL, Remarks5 nvarchar(200) NULL, Remarks6 nvarchar(200) NULL,
  RoundedPaise decimal(18,2) NULL, SAddress1 nvarchar(100) NULL, SAddress2 nvarchar(100) NULL, Salesman bigint NULL,
  SCharges decimal(18,2) NULL, SCity nvarchar(100) NULL, SDeliveryCharges decimal(18,2) NULL, SDeliveryDetails nvarchar(100) NULL,
  SecretVNo nvarchar(100) NULL, Shipping nvarchar(100) NULL, SignedInvoice nvarchar(max) NULL, SignedQR nvarchar(max) NULL,
  SName nvarchar(100) NULL, SOtherreferrence nvarchar(100) NULL, SPhone nvarchar(50) NULL, SPin nvarchar(20) NULL, Status int NULL,
  SVehicle nvarchar(50) NULL, SVerify nvarchar(50) NULL, Systemname nvarchar(200) NULL, Tax decimal(18,2) NULL, Taxable decimal(18,2) NULL,
  TaxType nvarchar(20) NULL, Tcs decimal(15,2) NULL, TCSAmount decimal(15,2) NULL, Term nvarchar(20) NULL, TotalItems decimal(18,2) NULL,
  TowardsVNo nvarchar(50) NULL, TransDocDate nvarchar(20) NULL, TransDocNo nvarchar(50) NULL, Transin nvarchar(50) NULL,
  TransMode nvarchar(20) NULL, Transporter nvarchar(100) NULL, UPIBank bigint NULL, UPIReceipt decimal(18,3) NULL,
  UPIRemarks nvarchar(50) NULL, UPIStatus nvarchar(50) NULL, UPIType decimal(18,2) NULL, Username bigint NULL, VehType nvarchar(20) NULL,
  Voucher decimal(15,2) NULL, VoucherAccount bigint NULL, EInvCancel nvarchar(10) NULL, EInvCancelDate nvarchar(10) NULL,
  EWayBillValid nvarchar(100) NULL
)
GO
CREATE TABLE SALESPERFORMARETURN_Header (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, VNo nvarchar(50) NULL, Account bigint NULL, AckDate nvarchar(20) NULL,
  AckNo nvarchar(100) NULL, BankAccount decimal(18,2) NULL, BankReceipt decimal(18,3) NULL, Billingtime datetime NULL,
  BillTime datetime NULL, Branch nvarchar(100) NULL, Card decimal(15,2) NULL, CardBank bigint NULL, CardDescription nvarchar(200) NULL,
  CardReceipt decimal(18,3) NULL, CardType decimal(18,2) NULL, CashAccount bigint NULL, CashReceipt decimal(18,3) NULL,
  CashRefund decimal(18,2) NULL, CessAmount decimal(15,3) NULL, CheckedBy nvarchar(100) NULL, Cheque decimal(15,2) NULL,
  ChequeBank bigint NULL, ChequeDate datetime NULL, ChequeNo nvarchar(100) NULL, ChequeReceipt decimal(18,3) NULL,
  ChitCash decimal(15,2) NULL, ChitGold decimal(15,3) NULL, ChitmemberID bigint NULL, Commission decimal(15,2) NULL, Company bigint NULL,
  CompBy nvarchar(100) NULL, Contra bigint NULL, CoupenQty bigint NULL, CoupenValue bigint NULL, Customer bigint NULL, Date datetime NULL,
  DeliveryBoy bigint NULL, DiscMessage nvarchar(100) NULL, Discount decimal(18,2) NULL, Discount1 decimal(18,2) NULL, DiscountID bigint NULL,
  Distance int NULL, Division nvarchar(100) NULL, Doctor bigint NULL, DueDays decimal(18,2) NULL, Enquirystatus nvarchar(200) NULL,
  EWayBDate nvarchar(20) NULL, Ewaybillno nvarchar(100) NULL, Followupmsg nvarchar(50) NULL, FreeProductQty decimal(18,3) NULL,
  Gross decimal(18,2) NULL, IGST bigint NULL, InvoiceValue decimal(18,2) NULL, IRNCode nvarchar(100) NULL, Location bigint NULL,
  Message nvarchar(200) NULL, Message1 nvarchar(100) NULL, Message2 nvarchar(100) NULL, Message3 nvarchar(100) NULL,
  ModifiedTime datetime NULL, MVNo nvarchar(100) NULL, NetAmount decimal(18,2) NULL, Netcharges decimal(18,2) NULL,
  NetValue decimal(18,2) NULL, OrderLocation bigint NULL, Ordertaken nvarchar(50) NULL, OtherCharges decimal(18,2) NULL,
  PaidAmount decimal(18,2) NULL, Patient bigint NULL, PointDiscount decimal(18,2) NULL, Points decimal(15,2) NULL,
  PointsCustomer decimal(18,2) NULL, Pointsvalue decimal(15,2) NULL, POSAmount decimal(15,2) NULL, Pricelist nvarchar(50) NULL,
  Project nvarchar(100) NULL, Quantity decimal(18,3) NULL, RefDate datetime NULL, Referrer nvarchar(100) NULL, RefVNo bigint NULL,
  Remarks1 nvarchar(200) NULL, Remarks2 nvarchar(200) NULL, Remarks3 nvarchar(200) NULL, Remarks4 nvarchar(200) NULL,
  Remarks5 nvarchar(200) NULL, Remarks6 nvarchar(200) NULL, RoundedPaise decimal(18,2) NULL, SAddress1 nvarchar(100) NULL,
  SAddress2 nvarchar(100) NULL, Salesman bigint NULL, Salesrep decimal(15,2) NULL, SCharges decimal(18,2) NULL, SCity nvarchar(100) NULL,
  SDeliveryCharges decimal(18,2) NULL, SDeliveryDetails nvarchar(100) NULL, SecretVNo nvarchar(100) NULL, Shipping nvarchar(100) NULL,
  SignedInvoice nvarchar(max) NULL, SignedQR nvarchar(max) NULL, SMAmount decimal(15,2) NULL, SName nvarchar(100) NULL,
  SOtherreferrence nvarchar(100) NULL, SPhone nvarchar(50) NULL, SPin nvarchar(20) NULL, SRepAmount decimal(15,2) NULL, Status int NULL,
  SVehicle nvarchar(50) NULL, SVerify nvarchar(50) NULL, Systemname nvarchar(200) NULL, Tax decimal(18,2) NULL, Taxable decimal(18,2) NULL,
  TaxType nvarchar(20) NULL, Tcs decimal(15,2) NULL, TCSAmount decimal(15,2) NULL, Term nvarchar(20) NULL, TotalItems decimal(18,2) NULL,
  TowardsVNo nvarchar(50) NULL, TransDocDate nvarchar(20) NULL, TransDocNo nvarchar(50) NULL, Transin nvarchar(50) NULL,
  TransMode nvarchar(20) NULL, Transporter nvarchar(100) NULL, UPI decimal(15,2) NULL, UPIBank bigint NULL, UPIReceipt decimal(18,3) NULL,
  UPIRemarks nvarchar(50) NULL, UPIService decimal(15,2) NULL, UPIStatus nvarchar(50) NULL, UPIType decimal(18,2) NULL, Username bigint NULL,
  VehType nvarchar(20) NULL, Voucher decimal(15,2) NULL, VoucherAccount bigint NULL, EInvCancel nvarchar(10) NULL,
  EInvCancelDate nvarchar(10) NULL, EWayBillValid nvarchar(100) NULL
)
GO
CREATE TABLE HOLD_Header (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, VNo nvarchar(50) NULL, Account bigint NULL, AckDate nvarchar(20) NULL,
  AckNo nvarchar(100) NULL, BankAccount decimal(18,2) NULL, BankReceipt decimal(18,3) NULL, Billingtime datetime NULL,
  BillTime datetime NULL, Branch nvarchar(100) NULL, Card decimal(15,2) NULL, CardBank bigint NULL, CardDescription nvarchar(200) NULL,
  CardReceipt decimal(18,3) NULL, CardType decimal(18,2) NULL, CashAccount bigint NULL, CashReceipt decimal(18,3) NULL,
  CashRefund decimal(18,2) NULL, CheckedBy nvarchar(100) NULL, Cheque decimal(15,2) NULL, ChequeBank bigint NULL, ChequeDate datetime NULL,
  ChequeNo nvarchar(100) NULL, ChequeReceipt decimal(18,3) NULL, ChitCash decimal(15,2) NULL, ChitGold decimal(15,3) NULL,
  ChitmemberID bigint NULL, Commission decimal(15,2) NULL, Company bigint NULL, CompBy nvarchar(100) NULL, Contra bigint NULL,
  CoupenQty bigint NULL, CoupenValue bigint NULL, Customer bigint NULL, Date datetime NULL, DeliveryBoy bigint NULL,
  DiscMessage nvarchar(100) NULL, Discount decimal(18,2) NULL, Discount1 decimal(18,2) NULL, DiscountID bigint NULL, Distance int NULL,
  Division nvarchar(100) NULL, Doctor bigint NULL, DueDays decimal(18,2) NULL, EWayBDate nvarchar(20) NULL, Ewaybillno nvarchar(100) NULL,
  FreeProductQty decimal(18,3) NULL, Gross decimal(18,2) NULL, IGST bigint NULL, InvoiceValue decimal(18,2) NULL, IRNCode nvarchar(100) NULL,
  Location bigint NULL, Message nvarchar(200) NULL, ModifiedTime datetime NULL, NetAmount decimal(18,2) NULL, Netcharges decimal(18,2) NULL,
  NetValue decimal(18,2) NULL, OrderLocation bigint NULL, Ordertaken nvarchar(50) NULL, OtherCharges decimal(18,2) NULL,
  PaidAmount decimal(18,2) NULL, Patient bigint NULL, PointDiscount decimal(18,2) NULL, Points decimal(15,2) NULL,
  PointsCustomer decimal(18,2) NULL, Pointsvalue decimal(15,2) NULL, Pricelist nvarchar(50) NULL, Project nvarchar(100) NULL,
  Quantity decimal(18,3) NULL, RefDate datetime NULL, Referrer nvarchar(100) NULL, RefVNo bigint NULL, Remarks1 nvarchar(200) NULL,
  Remarks2 nvarchar(200) NULL, Remarks3 nvarchar(200) NULL, Remarks4 nvarchar(200) NULL, Remarks5 nvarchar(200) NULL,
  Remarks6 nvarchar(200) NULL, RoundedPaise decimal(18,2) NULL, SAddress1 nvarchar(100) NULL, SAddress2 nvarchar(100) NULL,
  Salesman bigint NULL, SCharges decimal(18,2) NULL, SCity nvarchar(100) NULL, SDeliveryCharges decimal(18,2) NULL,
  SDeliveryDetails nvarchar(100) NULL, SecretVNo nvarchar(100) NULL, Shipping nvarchar(100) NULL, SignedInvoice nvarchar(max) NULL,
  SignedQR nvarchar(max) NULL, SName nvarchar(100) NULL, SOtherreferrence nvarchar(100) NULL, SPhone nvarchar(50) NULL,
  SPin nvarchar(20) NULL, Status int NULL, SVehicle nvarchar(50) NULL, SVerify nvarchar(50) NULL, Systemname nvarchar(200) NULL,
  Tax decimal(18,2) NULL, Taxable decimal(18,2) NULL, TaxType nvarchar(20) NULL, Term nvarchar(20) NULL, TotalItems decimal(18,2) NULL,
  TowardsVNo nvarchar(50) NULL, TransDocDate nvarchar(20) NULL, TransDocNo nvarchar(50) NULL, Transin nvarchar(50) NULL,
  TransMode nvarchar(20) NULL, Transporter nvarchar(100) NULL, UPI decimal(15,2) NULL, UPIBank bigint NULL, UPIReceipt decimal(18,3) NULL,
  UPIRemarks nvarchar(50) NULL, UPIService decimal(15,2) NULL, UPIStatus nvarchar(50) NULL, UPIType decimal(18,2) NULL, Username bigint NULL,
  VehType nvarchar(20) NULL, Voucher decimal(15,2) NULL, VoucherAccount bigint NULL, EInvCancel nvarchar(10) NULL,
  EInvCancelDate nvarchar(10) NULL, EWayBillValid nvarchar(100) NULL
)
GO
CREATE TABLE Edit_Header (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, VNo nvarchar(50) NULL, Account bigint NULL, BankAccount decimal(18,2) NULL,
  BankReceipt decimal(18,3) NULL, BillTime datetime NULL, Branch nvarchar(100) NULL, CardBank bigint NULL, CardReceipt decimal(18,3) NULL,
  CardType decimal(18,2) NULL, CashAccount bigint NULL, CashReceipt decimal(18,3) NULL, CashRefund decimal(18,2) NULL,
  CheckedBy nvarchar(100) NULL, ChequeBank bigint NULL, ChequeNo nvarchar(100) NULL, ChequeReceipt decimal(18,3) NULL, Company bigint NULL,
  CompBy nvarchar(100) NULL, Contra bigint NULL, Customer bigint NULL, Date datetime NULL, Discount decimal(18,2) NULL,
  Discount1 decimal(18,2) NULL, DiscountID bigint NULL, Division nvarchar(100) NULL, Doctor bigint NULL, DueDays decimal(18,2) NULL,
  Enquirystatus nvarchar(200) NULL, Followupmsg nvarchar(50) NULL, FreeProductQty decimal(18,3) NULL, Gross decimal(18,2) NULL,
  InvoiceValue decimal(18,2) NULL, Location bigint NULL, Message nvarchar(200) NULL, ModifiedTime datetime NULL,
  NetAmount decimal(18,2) NULL, Netcharges decimal(18,2) NULL, NetValue decimal(18,2) NULL, OrderLocation bigint NULL,
  Ordertaken nvarchar(50) NULL, OtherCharges decimal(18,2) NULL, PaidAmount decimal(18,2) NULL, Patient bigint NULL,
  PointDiscount decimal(18,2) NULL, PointsCustomer decimal(18,2) NULL, Pricelist nvarchar(50) NULL, Project nvarchar(100) NULL,
  Quantity decimal(18,3) NULL, RefDate datetime NULL, Referrer nvarchar(100) NULL, RefVNo bigint NULL, Remarks1 nvarchar(200) NULL,
  Remarks2 nvarchar(200) NULL, Remarks3 nvarchar(200) NULL, Remarks4 nvarchar(200) NULL, Remarks5 nvarchar(200) NULL,
  Remarks6 nvarchar(200) NULL, RoundedPaise decimal(18,2) NULL, Salesman bigint NULL, Salesrep decimal(15,2) NULL,
  SecretVNo nvarchar(100) NULL, Status int NULL, Systemname nvarchar(200) NULL, Tax decimal(18,2) NULL, Taxable decimal(18,2) NULL,
  TaxType nvarchar(20) NULL, TotalItems decimal(18,2) NULL, TowardsVNo nvarchar(50) NULL, UPIBank bigint NULL, UPIReceipt decimal(18,3) NULL,
  UPIType decimal(18,2) NULL, Username bigint NULL
)
GO
CREATE TABLE Sales_Body (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, VNo nvarchar(50) NULL, Account bigint NULL, BatchNo bigint NULL, BPTax decimal(18,2) NULL,
  Branch nvarchar(100) NULL, Cess bigint NULL, CessAmount decimal(18,2) NULL, Company bigint NULL, Deductionamount1 decimal(18,2) NULL,
  Deductionamount2 decimal(18,2) NULL, Deductionrate1 decimal(18,2) NULL, Deductionrate2 decimal(18,2) NULL, DeliveryNo nvarchar(100) NULL,
  DiscountAmount decimal(18,2) NULL, DiscountRate decimal(18,2) NULL, Division nvarchar(100) NULL, ExDuty nvarchar(100) NULL,
  ExDutyAmount decimal(18,2) NULL, FreeProduct bigint NULL, FreeProductQty decimal(18,3) NULL, Gross decimal(18,2) NULL,
  Inclrate decimal(18,2) NULL, InvoiceValue decimal(18,2) NULL, Location bigint NULL, MaterialNo nvarchar(100) NULL,
  MRPRate decimal(18,2) NULL, NetAmount decimal(18,2) NULL, NSP_Rate decimal(18,2) NULL, OrderNo nvarchar(100) NULL,
  Othercostamount1 decimal(18,2) NULL, Othercostamount2 decimal(18,2) NULL, OthercostRate1 decimal(18,2) NULL,
  OthercostRate2 decimal(18,2) NULL, Package nvarchar(50) NULL, Pricelist nvarchar(50) NULL, Product bigint NULL, Profit decimal(18,2) NULL,
  Project nvarchar(100) NULL, Purchaserate decimal(18,2) NULL, Quantity decimal(18,3) NULL, Remarks1 nvarchar(200) NULL,
  Remarks2 nvarchar(200) NULL, Remarks3 nvarchar(200) NULL, Remarks4 nvarchar(200) NULL, Remarks5 nvarchar(200) NULL,
  Remarks6 nvarchar(200) NULL, Salesman bigint NULL, SalesMargin decimal(18,2) NULL, SalesRate decimal(18,2) NULL,
  SP_Rate decimal(18,2) NULL, SPInclrate decimal(18,2) NULL, Systemname nvarchar(200) NULL, Tax bigint NULL, Taxable decimal(15,2) NULL,
  TaxAmount decimal(18,2) NULL, TaxRate decimal(18,2) NULL, Unit bigint NULL, UnitQty decimal(18,3) NULL, Username bigint NULL,
  Variance decimal(18,2) NULL, Weight decimal(18,3) NULL, Weightscale nvarchar(50) NULL, Date datetime NULL
)
GO
CREATE TABLE SALESRETURN_Body (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, VNo nvarchar(50) NULL, Account bigint NULL, BatchNo bigint NULL, BPTax decimal(18,2) NULL,
  Branch nvarchar(100) NULL, Cess bigint NULL, CessAmount decimal(18,2) NULL, Company bigint NULL, Deductionamount1 decimal(18,2) NULL,
  Deductionamount2 decimal(18,2) NULL, Deductionrate1 decimal(18,2) NULL, Deductionrate2 decimal(18,2) NULL, DeliveryNo nvarchar(100) NULL,
  DiscountAmount decimal(18,2) NULL, DiscountRate decimal(18,2) NULL, Division nvarchar(100) NULL, ExDuty nvarchar(100) NULL,
  ExDutyAmount decimal(18,2) NULL, FreeProduct bigint NULL, FreeProductQty decimal(18,3) NULL, Gross decimal(18,2) NULL,
  Inclrate decimal(18,2) NULL, InvoiceValue decimal(18,2) NULL, Location bigint NULL, MaterialNo nvarchar(100) NULL,
  MRPRate decimal(18,2) NULL, NetAmount decimal(18,2) NULL, NSP_Rate decimal(18,2) NULL, OrderNo nvarchar(100) NULL,
  Othercostamount1 decimal(18,2) NULL, Othercostamount2 decimal(18,2) NULL, OthercostRate1 decimal(18,2) NULL,
  OthercostRate2 decimal(18,2) NULL, Package nvarchar(50) NULL, Pricelist nvarchar(50) NULL, Product bigint NULL, Profit decimal(18,2) NULL,
  Project nvarchar(100) NULL, Purchaserate decimal(18,2) NULL, Quantity decimal(18,3) NULL, Remarks1 nvarchar(200) NULL,
  Remarks2 nvarchar(200) NULL, Remarks3 nvarchar(200) NULL, Remarks4 nvarchar(200) NULL, Remarks5 nvarchar(200) NULL,
  Remarks6 nvarchar(200) NULL, Salesman bigint NULL, SalesMargin decimal(18,2) NULL, SalesRate decimal(18,2) NULL,
  SP_Rate decimal(18,2) NULL, SPInclrate decimal(18,2) NULL, Systemname nvarchar(200) NULL, Tax bigint NULL, Taxable decimal(15,2) NULL,
  TaxAmount decimal(18,2) NULL, TaxRate decimal(18,2) NULL, Unit bigint NULL, UnitQty decimal(18,3) NULL, Username bigint NULL,
  Variance decimal(18,2) NULL, Weight decimal(18,3) NULL, Weightscale nvarchar(50) NULL, Date datetime NULL
)
GO
CREATE TABLE SALESORDER_Body (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, VNo nvarchar(50) NULL, Account bigint NULL, BatchNo bigint NULL, BPTax decimal(18,2) NULL,
  Branch nvarchar(100) NULL, Cess bigint NULL, CessAmount decimal(18,2) NULL, Company bigint NULL, Deductionamount1 decimal(18,2) NULL,
  Deductionamount2 decimal(18,2) NULL, Deductionrate1 decimal(18,2) NULL, Deductionrate2 decimal(18,2) NULL, DeliveryNo nvarchar(100) NULL,
  DiscountAmount decimal(18,2) NULL, DiscountRate decimal(18,2) NULL, Division nvarchar(100) NULL, ExDuty nvarchar(100) NULL,
  ExDutyAmount decimal(18,2) NULL, FreeProduct bigint NULL, FreeProductQty decimal(18,3) NULL, Gross decimal(18,2) NULL,
  Inclrate decimal(18,2) NULL, InvoiceValue decimal(18,2) NULL, Location bigint NULL, MaterialNo nvarchar(100) NULL,
  MRPRate decimal(18,2) NULL, NetAmount decimal(18,2) NULL, NSP_Rate decimal(18,2) NULL, OrderNo nvarchar(100) NULL,
  Othercostamount1 decimal(18,2) NULL, Othercostamount2 decimal(18,2) NULL, OthercostRate1 decimal(18,2) NULL,
  OthercostRate2 decimal(18,2) NULL, Package nvarchar(50) NULL, Pricelist nvarchar(50) NULL, Product bigint NULL, Profit decimal(18,2) NULL,
  Project nvarchar(100) NULL, Purchaserate decimal(18,2) NULL, Quantity decimal(18,3) NULL, Remarks1 nvarchar(200) NULL,
  Remarks2 nvarchar(200) NULL, Remarks3 nvarchar(200) NULL, Remarks4 nvarchar(200) NULL, Remarks5 nvarchar(200) NULL,
  Remarks6 nvarchar(200) NULL, Salesman bigint NULL, SalesMargin decimal(18,2) NULL, SalesRate decimal(18,2) NULL,
  SP_Rate decimal(18,2) NULL, SPInclrate decimal(18,2) NULL, Systemname nvarchar(200) NULL, Tax bigint NULL, Taxable decimal(15,2) NULL,
  TaxAmount decimal(18,2) NULL, TaxRate decimal(18,2) NULL, Unit bigint NULL, UnitQty decimal(18,3) NULL, Username bigint NULL,
  Variance decimal(18,2) NULL, Weight decimal(18,3) NULL, Weightscale nvarchar(50) NULL, Date datetime NULL
)
GO
CREATE TABLE SALESPERFORMA_Body (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, VNo nvarchar(50) NULL, Account bigint NULL, BatchNo bigint NULL, BPTax decimal(18,2) NULL,
  Branch nvarchar(100) NULL, Cess bigint NULL, CessAmount decimal(18,2) NULL, Company bigint NULL, Deductionamount1 decimal(18,2) NULL,
  Deductionamount2 decimal(18,2) NULL, Deductionrate1 decimal(18,2) NULL, Deductionrate2 decimal(18,2) NULL, DeliveryNo nvarchar(100) NULL,
  DiscountAmount decimal(18,2) NULL, DiscountRate decimal(18,2) NULL, Division nvarchar(100) NULL, ExDuty nvarchar(100) NULL,
  ExDutyAmount decimal(18,2) NULL, FreeProduct bigint NULL, FreeProductQty decimal(18,3) NULL, Gross decimal(18,2) NULL,
  Inclrate decimal(18,2) NULL, InvoiceValue decimal(18,2) NULL, Location bigint NULL, MaterialNo nvarchar(100) NULL,
  MRPRate decimal(18,2) NULL, NetAmount decimal(18,2) NULL, NSP_Rate decimal(18,2) NULL, OrderNo nvarchar(100) NULL,
  Othercostamount1 decimal(18,2) NULL, Othercostamount2 decimal(18,2) NULL, OthercostRate1 decimal(18,2) NULL,
  OthercostRate2 decimal(18,2) NULL, Package nvarchar(50) NULL, Pricelist nvarchar(50) NULL, Product bigint NULL, Profit decimal(18,2) NULL,
  Project nvarchar(100) NULL, Purchaserate decimal(18,2) NULL, Quantity decimal(18,3) NULL, Remarks1 nvarchar(200) NULL,
  Remarks2 nvarchar(200) NULL, Remarks3 nvarchar(200) NULL, Remarks4 nvarchar(200) NULL, Remarks5 nvarchar(200) NULL,
  Remarks6 nvarchar(200) NULL, Salesman bigint NULL, SalesMargin decimal(18,2) NULL, SalesRate decimal(18,2) NULL,
  SP_Rate decimal(18,2) NULL, SPInclrate decimal(18,2) NULL, Systemname nvarchar(200) NULL, Tax bigint NULL, Taxable decimal(15,2) NULL,
  TaxAmount decimal(18,2) NULL, TaxRate decimal(18,2) NULL, Unit bigint NULL, UnitQty decimal(18,3) NULL, Username bigint NULL,
  Variance decimal(18,2) NULL, Weight decimal(18,3) NULL, Weightscale nvarchar(50) NULL, Date datetime NULL
)
GO
CREATE TABLE SALESPERFORMARETURN_Body (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, VNo nvarchar(50) NULL, Account bigint NULL, BatchNo bigint NULL, BPTax decimal(18,2) NULL,
  Branch nvarchar(100) NULL, Cess bigint NULL, CessAmount decimal(18,2) NULL, Company bigint NULL, Deductionamount1 decimal(18,2) NULL,
  Deductionamount2 decimal(18,2) NULL, Deductionrate1 decimal(18,2) NULL, Deductionrate2 decimal(18,2) NULL, DeliveryNo nvarchar(100) NULL,
  DiscountAmount decimal(18,2) NULL, DiscountRate decimal(18,2) NULL, Division nvarchar(100) NULL, ExDuty nvarchar(100) NULL,
  ExDutyAmount decimal(18,2) NULL, FreeProduct bigint NULL, FreeProductQty decimal(18,3) NULL, Gross decimal(18,2) NULL,
  Inc_GrossDiscount decimal(15,2) NULL, Inc_GrossRate decimal(15,2) NULL, Inc_Rate decimal(15,2) NULL, Inclrate decimal(18,2) NULL,
  InvoiceValue decimal(18,2) NULL, Location bigint NULL, MaterialNo nvarchar(100) NULL, MRPRate decimal(18,2) NULL,
  NetAmount decimal(18,2) NULL, NSP_Rate decimal(18,2) NULL, OrderNo nvarchar(100) NULL, Othercostamount1 decimal(18,2) NULL,
  Othercostamount2 decimal(18,2) NULL, OthercostRate1 decimal(18,2) NULL, OthercostRate2 decimal(18,2) NULL, Package nvarchar(50) NULL,
  POSRate decimal(15,2) NULL, Pricelist nvarchar(50) NULL, Product bigint NULL, Profit decimal(18,2) NULL, Project nvarchar(100) NULL,
  Purchaserate decimal(18,2) NULL, Quantity decimal(18,3) NULL, Remarks1 nvarchar(200) NULL, Remarks2 nvarchar(200) NULL,
  Remarks3 nvarchar(200) NULL, Remarks4 nvarchar(200) NULL, Remarks5 nvarchar(200) NULL, Remarks6 nvarchar(200) NULL, Salesman bigint NULL,
  SalesMargin decimal(18,2) NULL, SalesRate decimal(18,2) NULL, SMRate decimal(15,2) NULL, SP_Rate decimal(18,2) NULL,
  SPInclrate decimal(18,2) NULL, SRepRate decimal(15,2) NULL, Systemname nvarchar(200) NULL, Tax bigint NULL, Taxable decimal(15,2) NULL,
  TaxAmount decimal(18,2) NULL, TaxRate decimal(18,2) NULL, TotalWS decimal(15,2) NULL, UnderUnit nvarchar(20) NULL, Unit bigint NULL,
  UnitQty decimal(18,3) NULL, Username bigint NULL, Variance decimal(18,2) NULL, Weight decimal(18,3) NULL, Weightscale nvarchar(50) NULL,
  Date datetime NULL
)
GO
CREATE TABLE HOLD_Body (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, VNo nvarchar(50) NULL, Account bigint NULL, BatchNo bigint NULL, BPTax decimal(18,2) NULL,
  Branch nvarchar(100) NULL, Cess bigint NULL, CessAmount decimal(18,2) NULL, Company bigint NULL, Deductionamount1 decimal(18,2) NULL,
  Deductionamount2 decimal(18,2) NULL, Deductionrate1 decimal(18,2) NULL, Deductionrate2 decimal(18,2) NULL, DeliveryNo nvarchar(100) NULL,
  DiscountAmount decimal(18,2) NULL, DiscountRate decimal(18,2) NULL, Division nvarchar(100) NULL, ExDuty nvarchar(100) NULL,
  ExDutyAmount decimal(18,2) NULL, FreeProduct bigint NULL, FreeProductQty decimal(18,3) NULL, Gross decimal(18,2) NULL,
  Inclrate decimal(18,2) NULL, InvoiceValue decimal(18,2) NULL, Location bigint NULL, MaterialNo nvarchar(100) NULL,
  MRPRate decimal(18,2) NULL, NetAmount decimal(18,2) NULL, NSP_Rate decimal(18,2) NULL, OrderNo nvarchar(100) NULL,
  Othercostamount1 decimal(18,2) NULL, Othercostamount2 decimal(18,2) NULL, OthercostRate1 decimal(18,2) NULL,
  OthercostRate2 decimal(18,2) NULL, Package nvarchar(50) NULL, Pricelist nvarchar(50) NULL, Product bigint NULL, Profit decimal(18,2) NULL,
  Project nvarchar(100) NULL, Purchaserate decimal(18,2) NULL, Quantity decimal(18,3) NULL, Remarks1 nvarchar(200) NULL,
  Remarks2 nvarchar(200) NULL, Remarks3 nvarchar(200) NULL, Remarks4 nvarchar(200) NULL, Remarks5 nvarchar(200) NULL,
  Remarks6 nvarchar(200) NULL, Salesman bigint NULL, SalesMargin decimal(18,2) NULL, SalesRate decimal(18,2) NULL,
  SP_Rate decimal(18,2) NULL, SPInclrate decimal(18,2) NULL, Systemname nvarchar(200) NULL, Tax bigint NULL, Taxable decimal(15,2) NULL,
  TaxAmount decimal(18,2) NULL, TaxRate decimal(18,2) NULL, Unit bigint NULL, UnitQty decimal(18,3) NULL, Username bigint NULL,
  Variance decimal(18,2) NULL, Weight decimal(18,3) NULL, Weightscale nvarchar(50) NULL, Date datetime NULL
)
GO
CREATE TABLE Edit_Body (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, VNo nvarchar(50) NULL, Account bigint NULL, BatchNo bigint NULL, BPTax decimal(18,2) NULL,
  Branch nvarchar(100) NULL, Cess bigint NULL, CessAmount decimal(18,2) NULL, Company bigint NULL, Deductionamount1 decimal(18,2) NULL,
  Deductionamount2 decimal(18,2) NULL, Deductionrate1 decimal(18,2) NULL, Deductionrate2 decimal(18,2) NULL, DeliveryNo nvarchar(100) NULL,
  DiscountAmount decimal(18,2) NULL, DiscountRate decimal(18,2) NULL, Division nvarchar(100) NULL, ExDuty nvarchar(100) NULL,
  ExDutyAmount decimal(18,2) NULL, FreeProduct bigint NULL, FreeProductQty decimal(18,3) NULL, Gross decimal(18,2) NULL,
  Inclrate decimal(18,2) NULL, InvoiceValue decimal(18,2) NULL, Location bigint NULL, MaterialNo nvarchar(100) NULL,
  MRPRate decimal(18,2) NULL, NetAmount decimal(18,2) NULL, NSP_Rate decimal(18,2) NULL, OrderNo nvarchar(100) NULL,
  Othercostamount1 decimal(18,2) NULL, Othercostamount2 decimal(18,2) NULL, OthercostRate1 decimal(18,2) NULL,
  OthercostRate2 decimal(18,2) NULL, Package nvarchar(50) NULL, Pricelist nvarchar(50) NULL, Product bigint NULL, Profit decimal(18,2) NULL,
  Project nvarchar(100) NULL, Purchaserate decimal(18,2) NULL, Quantity decimal(18,3) NULL, Remarks1 nvarchar(200) NULL,
  Remarks2 nvarchar(200) NULL, Remarks3 nvarchar(200) NULL, Remarks4 nvarchar(200) NULL, Remarks5 nvarchar(200) NULL,
  Remarks6 nvarchar(200) NULL, Salesman bigint NULL, SalesMargin decimal(18,2) NULL, SalesRate decimal(18,2) NULL,
  SP_Rate decimal(18,2) NULL, SPInclrate decimal(18,2) NULL, Systemname nvarchar(200) NULL, Tax bigint NULL, TaxAmount decimal(18,2) NULL,
  TaxRate decimal(18,2) NULL, UnderUnit nvarchar(20) NULL, Unit bigint NULL, UnitQty decimal(18,3) NULL, Username bigint NULL,
  Variance decimal(18,2) NULL, Weight decimal(18,3) NULL, Weightscale nvarchar(50) NULL, Date datetime NULL
)
GO
CREATE TABLE Purchase_Header (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, VNo nvarchar(50) NULL, Account bigint NULL, BillTime datetime NULL, CashAccount bigint NULL,
  CashReceipt decimal(18,3) NULL, CashRefund decimal(18,2) NULL, CheckedBy nvarchar(50) NULL, Company bigint NULL, Contra bigint NULL,
  Date datetime NULL, Discount nvarchar(50) NULL, Discount1 decimal(18,2) NULL, DiscountID bigint NULL, Doctor bigint NULL,
  ESTIMATEVALUE decimal(15,2) NULL, FreeProductQty nvarchar(50) NULL, Gross decimal(18,2) NULL, InvoiceValue decimal(18,2) NULL,
  Message nvarchar(200) NULL, NetAmount nvarchar(50) NULL, Netcharges decimal(18,2) NULL, Patient bigint NULL, Pricelist nvarchar(50) NULL,
  Quantity nvarchar(50) NULL, RefDate datetime NULL, RefVNo nvarchar(50) NULL, Remarks4 nvarchar(200) NULL, Remarks5 nvarchar(200) NULL,
  Remarks6 nvarchar(200) NULL, RoundedPaise decimal(18,2) NULL, Salesman bigint NULL, Status int NULL, Systemname nvarchar(200) NULL,
  Tax nvarchar(50) NULL, TaxType nvarchar(50) NULL, TotalItems decimal(18,2) NULL, TowardsVNo nvarchar(50) NULL, Username bigint NULL
)
GO
CREATE TABLE PURCHASERETURN_Header (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, VNo nvarchar(50) NULL, Account bigint NULL, BillTime datetime NULL, CashAccount bigint NULL,
  CashReceipt decimal(18,3) NULL, CashRefund decimal(18,2) NULL, CheckedBy nvarchar(50) NULL, Company bigint NULL, Contra bigint NULL,
  Date datetime NULL, Discount nvarchar(50) NULL, Discount1 decimal(18,2) NULL, DiscountID bigint NULL, Doctor bigint NULL,
  ESTIMATEVALUE decimal(15,2) NULL, FreeProductQty nvarchar(50) NULL, Gross decimal(18,2) NULL, InvoiceValue decimal(18,2) NULL,
  Message nvarchar(200) NULL, NetAmount nvarchar(50) NULL, Netcharges decimal(18,2) NULL, Patient bigint NULL, Pricelist nvarchar(50) NULL,
  Quantity nvarchar(50) NULL, RefDate datetime NULL, RefVNo nvarchar(50) NULL, Remarks4 nvarchar(200) NULL, Remarks5 nvarchar(200) NULL,
  Remarks6 nvarchar(200) NULL, RoundedPaise decimal(18,2) NULL, Salesman bigint NULL, Status int NULL, Systemname nvarchar(200) NULL,
  Tax nvarchar(50) NULL, TaxType nvarchar(50) NULL, TotalItems decimal(18,2) NULL, TowardsVNo nvarchar(50) NULL, Username bigint NULL
)
GO
CREATE TABLE PURCHASEORDER_Header (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, VNo nvarchar(50) NULL, Account bigint NULL, BillTime datetime NULL, CashAccount bigint NULL,
  CashReceipt decimal(18,3) NULL, CashRefund decimal(18,2) NULL, CheckedBy nvarchar(50) NULL, Company bigint NULL, Contra bigint NULL,
  Date datetime NULL, Discount nvarchar(50) NULL, Discount1 decimal(18,2) NULL, DiscountID bigint NULL, Doctor bigint NULL,
  ESTIMATEVALUE decimal(15,2) NULL, FreeProductQty nvarchar(50) NULL, Gross decimal(18,2) NULL, InvoiceValue decimal(18,2) NULL,
  Message nvarchar(200) NULL, NetAmount nvarchar(50) NULL, Netcharges decimal(18,2) NULL, Patient bigint NULL, Pricelist nvarchar(50) NULL,
  Quantity nvarchar(50) NULL, RefDate datetime NULL, RefVNo nvarchar(50) NULL, Remarks4 nvarchar(200) NULL, Remarks5 nvarchar(200) NULL,
  Remarks6 nvarchar(200) NULL, RoundedPaise decimal(18,2) NULL, Salesman bigint NULL, Status int NULL, Systemname nvarchar(200) NULL,
  Tax nvarchar(50) NULL, TaxType nvarchar(50) NULL, TotalItems decimal(18,2) NULL, TowardsVNo nvarchar(50) NULL, Username bigint NULL
)
GO
CREATE TABLE PURCHASEPERFORMA_Header (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, VNo nvarchar(50) NULL, Account bigint NULL, BillTime datetime NULL, CashAccount bigint NULL,
  CashReceipt decimal(18,3) NULL, CashRefund decimal(18,2) NULL, CheckedBy nvarchar(50) NULL, Company bigint NULL, Contra bigint NULL,
  Date datetime NULL, Discount nvarchar(50) NULL, Discount1 decimal(18,2) NULL, DiscountID bigint NULL, Doctor bigint NULL,
  FreeProductQty nvarchar(50) NULL, Gross decimal(18,2) NULL, InvoiceValue decimal(18,2) NULL, Message nvarchar(200) NULL,
  NetAmount nvarchar(50) NULL, Netcharges decimal(18,2) NULL, Patient bigint NULL, Pricelist nvarchar(50) NULL, Quantity nvarchar(50) NULL,
  RefDate datetime NULL, RefVNo nvarchar(50) NULL, Remarks4 nvarchar(200) NULL, Remarks5 nvarchar(200) NULL, Remarks6 nvarchar(200) NULL,
  RoundedPaise decimal(18,2) NULL, Salesman bigint NULL, Status int NULL, Systemname nvarchar(200) NULL, Tax nvarchar(50) NULL,
  TotalItems decimal(18,2) NULL, TowardsVNo nvarchar(50) NULL, Username bigint NULL
)
GO
CREATE TABLE PURCHASEPERFORMARETURN_Header (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, VNo nvarchar(50) NULL, Account bigint NULL, BillTime datetime NULL, CashAccount bigint NULL,
  CashReceipt decimal(18,3) NULL, CashRefund decimal(18,2) NULL, CheckedBy nvarchar(50) NULL, Company bigint NULL, Contra bigint NULL,
  Date datetime NULL, Discount nvarchar(50) NULL, Discount1 decimal(18,2) NULL, DiscountID bigint NULL, Doctor bigint NULL,
  ESTIMATEVALUE decimal(15,2) NULL, FreeProductQty nvarchar(50) NULL, Gross decimal(18,2) NULL, InvoiceValue decimal(18,2) NULL,
  Message nvarchar(200) NULL, NetAmount nvarchar(50) NULL, Netcharges decimal(18,2) NULL, Patient bigint NULL, Pricelist nvarchar(50) NULL,
  Quantity nvarchar(50) NULL, RefDate datetime NULL, RefVNo nvarchar(50) NULL, Remarks4 nvarchar(200) NULL, Remarks5 nvarchar(200) NULL,
  Remarks6 nvarchar(200) NULL, RoundedPaise decimal(18,2) NULL, Salesman bigint NULL, Status int NULL, Systemname nvarchar(200) NULL,
  Tax nvarchar(50) NULL, TaxType nvarchar(50) NULL, Tcs decimal(18,2) NULL, TotalItems decimal(18,2) NULL, TowardsVNo nvarchar(50) NULL,
  Username bigint NULL
)
GO
CREATE TABLE OPENINGSTOCK_Header (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, VNo nvarchar(50) NULL, Account bigint NULL, BillTime datetime NULL, CashAccount bigint NULL,
  CashReceipt decimal(18,3) NULL, CashRefund decimal(18,2) NULL, CheckedBy nvarchar(50) NULL, Company bigint NULL, Contra bigint NULL,
  Date datetime NULL, Discount nvarchar(50) NULL, Discount1 decimal(18,2) NULL, DiscountID bigint NULL, Doctor bigint NULL,
  ESTIMATEVALUE decimal(15,2) NULL, FreeProductQty nvarchar(50) NULL, Gross decimal(18,2) NULL, InvoiceValue decimal(18,2) NULL,
  Message nvarchar(200) NULL, NetAmount nvarchar(50) NULL, Netcharges decimal(18,2) NULL, Patient bigint NULL, Pricelist nvarchar(50) NULL,
  Quantity nvarchar(50) NULL, RefDate datetime NULL, RefVNo nvarchar(50) NULL, Remarks4 nvarchar(200) NULL, Remarks5 nvarchar(200) NULL,
  Remarks6 nvarchar(200) NULL, RoundedPaise decimal(18,2) NULL, Salesman bigint NULL, Status int NULL, Systemname nvarchar(200) NULL,
  Tax nvarchar(50) NULL, TaxType nvarchar(50) NULL, TotalItems decimal(18,2) NULL, TowardsVNo nvarchar(50) NULL, Username bigint NULL
)
GO
CREATE TABLE OPENINGSTOCKPERFORMA_Header (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, VNo nvarchar(50) NULL, Account bigint NULL, BillTime datetime NULL, CashAccount bigint NULL,
  CashReceipt decimal(18,3) NULL, CashRefund decimal(18,2) NULL, CheckedBy nvarchar(50) NULL, Company bigint NULL, Contra bigint NULL,
  Date datetime NULL, Discount nvarchar(50) NULL, Discount1 decimal(18,2) NULL, DiscountID bigint NULL, Doctor bigint NULL,
  ESTIMATEVALUE decimal(15,2) NULL, FreeProductQty nvarchar(50) NULL, Gross decimal(18,2) NULL, InvoiceValue decimal(18,2) NULL,
  Message nvarchar(200) NULL, NetAmount nvarchar(50) NULL, Netcharges decimal(18,2) NULL, Patient bigint NULL, Pricelist nvarchar(50) NULL,
  Quantity nvarchar(50) NULL, RefDate datetime NULL, RefVNo nvarchar(50) NULL, Remarks4 nvarchar(200) NULL, Remarks5 nvarchar(200) NULL,
  Remarks6 nvarchar(200) NULL, RoundedPaise decimal(18,2) NULL, Salesman bigint NULL, Status int NULL, Systemname nvarchar(200) NULL,
  Tax nvarchar(50) NULL, TaxType nvarchar(50) NULL, Tcs decimal(18,2) NULL, TotalItems decimal(18,2) NULL, TowardsVNo nvarchar(50) NULL,
  Username bigint NULL
)
GO
CREATE TABLE DAMAGED_Header (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, VNo nvarchar(50) NULL, Account bigint NULL, BillTime datetime NULL, CashAccount bigint NULL,
  CashReceipt decimal(18,3) NULL, CashRefund decimal(18,2) NULL, CheckedBy nvarchar(50) NULL, Company bigint NULL, Contra bigint NULL,
  Date datetime NULL, Discount nvarchar(50) NULL, Discount1 decimal(18,2) NULL, DiscountID bigint NULL, Doctor bigint NULL,
  ESTIMATEVALUE decimal(15,2) NULL, FreeProductQty nvarchar(50) NULL, Gross decimal(18,2) NULL, InvoiceValue decimal(18,2) NULL,
  Message nvarchar(200) NULL, NetAmount nvarchar(50) NULL, Netcharges decimal(18,2) NULL, Patient bigint NULL, Pricelist nvarchar(50) NULL,
  Quantity nvarchar(50) NULL, RefDate datetime NULL, RefVNo nvarchar(50) NULL, Remarks4 nvarchar(200) NULL, Remarks5 nvarchar(200) NULL,
  Remarks6 nvarchar(200) NULL, RoundedPaise decimal(18,2) NULL, Salesman bigint NULL, Status int NULL, Systemname nvarchar(200) NULL,
  Tax nvarchar(50) NULL, TaxType nvarchar(50) NULL, Tcs decimal(18,2) NULL, TotalItems decimal(18,2) NULL, TowardsVNo nvarchar(50) NULL,
  Username bigint NULL
)
GO
CREATE TABLE Materialreceipt_Header (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, VNo nvarchar(50) NULL, Account bigint NULL, BillTime datetime NULL, CashAccount bigint NULL,
  CashReceipt decimal(18,3) NULL, CashRefund decimal(18,2) NULL, CheckedBy nvarchar(50) NULL, Company bigint NULL, Contra bigint NULL,
  Date datetime NULL, Discount nvarchar(50) NULL, Discount1 decimal(18,2) NULL, DiscountID bigint NULL, Doctor bigint NULL,
  ESTIMATEVALUE decimal(15,2) NULL, FreeProductQty nvarchar(50) NULL, Gross decimal(18,2) NULL, InvoiceValue decimal(18,2) NULL,
  Message nvarchar(200) NULL, NetAmount nvarchar(50) NULL, Netcharges decimal(18,2) NULL, Patient bigint NULL, Pricelist nvarchar(50) NULL,
  Quantity nvarchar(50) NULL, RefDate datetime NULL, RefVNo nvarchar(50) NULL, Remarks4 nvarchar(200) NULL, Remarks5 nvarchar(200) NULL,
  Remarks6 nvarchar(200) NULL, RoundedPaise decimal(18,2) NULL, Salesman bigint NULL, Status int NULL, Systemname nvarchar(200) NULL,
  Tax nvarchar(50) NULL, TaxType nvarchar(50) NULL, TotalItems decimal(18,2) NULL, TowardsVNo nvarchar(50) NULL, Username bigint NULL
)
GO
CREATE TABLE Purchase_Body (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, VNo nvarchar(50) NULL, BatchNo bigint NULL, CessAmount decimal(18,2) NULL,
  Cessrate decimal(18,2) NULL, Company bigint NULL, Deductionamount1 decimal(18,2) NULL, Deductionrate1 decimal(18,2) NULL,
  DiffGain decimal(18,2) NULL, DiscountAmount decimal(18,2) NULL, DiscountRate decimal(18,2) NULL, FreeProduct bigint NULL,
  FreeProductQty decimal(18,3) NULL, Gross decimal(18,3) NULL, Inclrate decimal(18,2) NULL, Location bigint NULL,
  MRPMargin decimal(18,2) NULL, MRPRate decimal(18,2) NULL, NetAmount decimal(18,2) NULL, OldSPInclRate decimal(18,2) NULL,
  OldStockbal decimal(18,3) NULL, Othercostamount1 decimal(18,2) NULL, Othercostamount2 decimal(18,2) NULL,
  OthercostRate1 decimal(18,2) NULL, OthercostRate2 decimal(18,2) NULL, Package nvarchar(50) NULL, Pricelist nvarchar(50) NULL,
  Product bigint NULL, Purchaserate decimal(18,2) NULL, Quantity decimal(18,3) NULL, Remarks2 nvarchar(200) NULL,
  Remarks3 nvarchar(200) NULL, SalesMargin decimal(18,2) NULL, SalesRate decimal(18,3) NULL, SPInclrate decimal(18,2) NULL,
  Systemname nvarchar(200) NULL, Tax bigint NULL, TaxAmount decimal(18,3) NULL, Unit bigint NULL, UnitPurchaserate decimal(18,2) NULL,
  UnitQty decimal(18,3) NULL, Username bigint NULL, Variance decimal(18,2) NULL, Weight decimal(18,3) NULL, Weightscale nvarchar(50) NULL
)
GO
CREATE TABLE PURCHASERETURN_Body (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, VNo nvarchar(50) NULL, BatchNo bigint NULL, CessAmount decimal(18,2) NULL,
  Cessrate decimal(18,2) NULL, Company bigint NULL, Deductionamount1 decimal(18,2) NULL, Deductionrate1 decimal(18,2) NULL,
  DiffGain decimal(18,2) NULL, DiscountAmount decimal(18,2) NULL, DiscountRate decimal(18,2) NULL, FreeProduct bigint NULL,
  FreeProductQty decimal(18,3) NULL, Gross decimal(18,3) NULL, Inclrate decimal(18,2) NULL, Location bigint NULL,
  MRPMargin decimal(18,2) NULL, MRPRate decimal(18,2) NULL, NetAmount decimal(18,2) NULL, OldSPInclRate decimal(18,2) NULL,
  OldStockbal decimal(18,3) NULL, Othercostamount1 decimal(18,2) NULL, Othercostamount2 decimal(18,2) NULL,
  OthercostRate1 decimal(18,2) NULL, OthercostRate2 decimal(18,2) NULL, Package nvarchar(50) NULL, Pricelist nvarchar(50) NULL,
  Product bigint NULL, Purchaserate decimal(18,2) NULL, Quantity decimal(18,3) NULL, Remarks2 nvarchar(200) NULL,
  Remarks3 nvarchar(200) NULL, SalesMargin decimal(18,2) NULL, SalesRate decimal(18,3) NULL, SPInclrate decimal(18,2) NULL,
  Systemname nvarchar(200) NULL, Tax bigint NULL, TaxAmount decimal(18,3) NULL, Unit bigint NULL, UnitPurchaserate decimal(18,2) NULL,
  UnitQty decimal(18,3) NULL, Username bigint NULL, Variance decimal(18,2) NULL, Weight decimal(18,3) NULL, Weightscale nvarchar(50) NULL
)
GO
CREATE TABLE PURCHASEORDER_Body (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, VNo nvarchar(50) NULL, BatchNo bigint NULL, CessAmount decimal(18,2) NULL,
  Cessrate decimal(18,2) NULL, Company bigint NULL, Deductionamount1 decimal(18,2) NULL, Deductionrate1 decimal(18,2) NULL,
  DiffGain decimal(18,2) NULL, DiscountAmount decimal(18,2) NULL, DiscountRate decimal(18,2) NULL, FreeProduct bigint NULL,
  FreeProductQty decimal(18,3) NULL, Gross decimal(18,3) NULL, Inclrate decimal(18,2) NULL, Location bigint NULL,
  MRPMargin decimal(18,2) NULL, MRPRate decimal(18,2) NULL, NetAmount decimal(18,2) NULL, OldSPInclRate decimal(18,2) NULL,
  OldStockbal decimal(18,3) NULL, Othercostamount1 decimal(18,2) NULL, Othercostamount2 decimal(18,2) NULL,
  OthercostRate1 decimal(18,2) NULL, OthercostRate2 decimal(18,2) NULL, Package nvarchar(50) NULL, Pricelist nvarchar(50) NULL,
  Product bigint NULL, Purchaserate decimal(18,2) NULL, Quantity decimal(18,3) NULL, Remarks2 nvarchar(200) NULL,
  Remarks3 nvarchar(200) NULL, SalesMargin decimal(18,2) NULL, SalesRate decimal(18,3) NULL, SPInclrate decimal(18,2) NULL,
  Systemname nvarchar(200) NULL, Tax bigint NULL, TaxAmount decimal(18,3) NULL, Unit bigint NULL, UnitPurchaserate decimal(18,2) NULL,
  UnitQty decimal(18,3) NULL, Username bigint NULL, Variance decimal(18,2) NULL, Weight decimal(18,3) NULL, Weightscale nvarchar(50) NULL
)
GO
CREATE TABLE PURCHASEPERFORMA_Body (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, VNo nvarchar(50) NULL, BatchNo bigint NULL, CessAmount decimal(18,2) NULL,
  Cessrate decimal(18,2) NULL, Company bigint NULL, Deductionamount1 decimal(18,2) NULL, Deductionrate1 decimal(18,2) NULL,
  DiffGain decimal(18,2) NULL, DiscountAmount decimal(18,2) NULL, DiscountRate decimal(18,2) NULL, FreeProduct bigint NULL,
  FreeProductQty decimal(18,3) NULL, Gross decimal(18,3) NULL, Inclrate decimal(18,2) NULL, Location bigint NULL,
  MRPMargin decimal(18,2) NULL, MRPRate decimal(18,2) NULL, NetAmount decimal(18,2) NULL, OldSPInclRate decimal(18,2) NULL,
  OldStockbal decimal(18,3) NULL, Othercostamount1 decimal(18,2) NULL, Othercostamount2 decimal(18,2) NULL,
  OthercostRate1 decimal(18,2) NULL, OthercostRate2 decimal(18,2) NULL, Package nvarchar(50) NULL, Pricelist nvarchar(50) NULL,
  Product bigint NULL, Purchaserate decimal(18,2) NULL, Quantity decimal(18,3) NULL, Remarks2 nvarchar(200) NULL,
  Remarks3 nvarchar(200) NULL, SalesMargin decimal(18,2) NULL, SalesRate decimal(18,3) NULL, SPInclrate decimal(18,2) NULL,
  Systemname nvarchar(200) NULL, Tax bigint NULL, TaxAmount decimal(18,3) NULL, Unit bigint NULL, UnitPurchaserate decimal(18,2) NULL,
  UnitQty decimal(18,3) NULL, Username bigint NULL, Variance decimal(18,2) NULL, Weight decimal(18,3) NULL, Weightscale nvarchar(50) NULL
)
GO
CREATE TABLE PURCHASEPERFORMARETURN_Body (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, VNo nvarchar(50) NULL, BatchNo bigint NULL, Cess bigint NULL, CessAmount decimal(18,2) NULL,
  Cessrate decimal(18,2) NULL, Company bigint NULL, Deductionamount1 decimal(18,2) NULL, Deductionrate1 decimal(18,2) NULL,
  DiffGain decimal(18,2) NULL, DiscountAmount decimal(18,2) NULL, DiscountRate decimal(18,2) NULL, FreeProduct bigint NULL,
  FreeProductQty decimal(18,3) NULL, Gross decimal(18,3) NULL, Inclrate decimal(18,2) NULL, Location bigint NULL,
  MRPMargin decimal(18,2) NULL, MRPRate decimal(18,2) NULL, NetAmount decimal(18,2) NULL, OldSPInclRate decimal(18,2) NULL,
  OldStockbal decimal(18,3) NULL, Othercostamount1 decimal(18,2) NULL, Othercostamount2 decimal(18,2) NULL,
  OthercostRate1 decimal(18,2) NULL, OthercostRate2 decimal(18,2) NULL, Package nvarchar(50) NULL, Pricelist nvarchar(50) NULL,
  Product bigint NULL, Purchaserate decimal(18,2) NULL, Quantity decimal(18,3) NULL, Remarks2 nvarchar(200) NULL,
  Remarks3 nvarchar(200) NULL, SalesMargin decimal(18,2) NULL, SalesRate decimal(18,3) NULL, SPInclrate decimal(18,2) NULL,
  Systemname nvarchar(200) NULL, Tax bigint NULL, Taxable decimal(18,4) NULL, TaxAmount decimal(18,3) NULL, Unit bigint NULL,
  UnitPurchaserate decimal(18,2) NULL, UnitQty decimal(18,3) NULL, Username bigint NULL, Variance decimal(18,2) NULL,
  Weight decimal(18,3) NULL, Weightscale nvarchar(50) NULL
)
GO
CREATE TABLE OPENINGSTOCK_Body (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, VNo nvarchar(50) NULL, BatchNo bigint NULL, CessAmount decimal(18,2) NULL,
  Cessrate decimal(18,2) NULL, Company bigint NULL, Deductionamount1 decimal(18,2) NULL, Deductionrate1 decimal(18,2) NULL,
  DiffGain decimal(18,2) NULL, DiscountAmount decimal(18,2) NULL, DiscountRate decimal(18,2) NULL, FreeProduct bigint NULL,
  FreeProductQty decimal(18,3) NULL, Gross decimal(18,3) NULL, Inclrate decimal(18,2) NULL, Location bigint NULL,
  MRPMargin decimal(18,2) NULL, MRPRate decimal(18,2) NULL, NetAmount decimal(18,2) NULL, OldSPInclRate decimal(18,2) NULL,
  OldStockbal decimal(18,3) NULL, Othercostamount1 decimal(18,2) NULL, Othercostamount2 decimal(18,2) NULL,
  OthercostRate1 decimal(18,2) NULL, OthercostRate2 decimal(18,2) NULL, Package nvarchar(50) NULL, Pricelist nvarchar(50) NULL,
  Product bigint NULL, Purchaserate decimal(18,2) NULL, Quantity decimal(18,3) NULL, Remarks2 nvarchar(200) NULL,
  Remarks3 nvarchar(200) NULL, SalesMargin decimal(18,2) NULL, SalesRate decimal(18,3) NULL, SPInclrate decimal(18,2) NULL,
  Systemname nvarchar(200) NULL, Tax bigint NULL, TaxAmount decimal(18,3) NULL, Unit bigint NULL, UnitPurchaserate decimal(18,2) NULL,
  UnitQty decimal(18,3) NULL, Username bigint NULL, Variance decimal(18,2) NULL, Weight decimal(18,3) NULL, Weightscale nvarchar(50) NULL
)
GO
CREATE TABLE OPENINGSTOCKPERFORMA_Body (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, VNo nvarchar(50) NULL, BatchNo bigint NULL, Cess bigint NULL, CessAmount decimal(18,2) NULL,
  Cessrate decimal(18,2) NULL, Company bigint NULL, Deductionamount1 decimal(18,2) NULL, Deductionrate1 decimal(18,2) NULL,
  DiffGain decimal(18,2) NULL, DiscountAmount decimal(18,2) NULL, DiscountRate decimal(18,2) NULL, FreeProduct bigint NULL,
  FreeProductQty decimal(18,3) NULL, Gross decimal(18,3) NULL, Inclrate decimal(18,2) NULL, Location bigint NULL,
  MRPMargin decimal(18,2) NULL, MRPRate decimal(18,2) NULL, NetAmount decimal(18,2) NULL, OldSPInclRate decimal(18,2) NULL,
  OldStockbal decimal(18,3) NULL, Othercostamount1 decimal(18,2) NULL, Othercostamount2 decimal(18,2) NULL,
  OthercostRate1 decimal(18,2) NULL, OthercostRate2 decimal(18,2) NULL, Package nvarchar(50) NULL, Pricelist nvarchar(50) NULL,
  Product bigint NULL, Purchaserate decimal(18,2) NULL, Quantity decimal(18,3) NULL, Remarks2 nvarchar(200) NULL,
  Remarks3 nvarchar(200) NULL, SalesMargin decimal(18,2) NULL, SalesRate decimal(18,3) NULL, SPInclrate decimal(18,2) NULL,
  Systemname nvarchar(200) NULL, Tax bigint NULL, Taxable decimal(18,4) NULL, TaxAmount decimal(18,3) NULL, Unit bigint NULL,
  UnitPurchaserate decimal(18,2) NULL, UnitQty decimal(18,3) NULL, Username bigint NULL, Variance decimal(18,2) NULL,
  Weight decimal(18,3) NULL, Weightscale nvarchar(50) NULL
)
GO
CREATE TABLE DAMAGED_Body (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, VNo nvarchar(50) NULL, BatchNo bigint NULL, Cess bigint NULL, CessAmount decimal(18,2) NULL,
  Cessrate decimal(18,2) NULL, Company bigint NULL, Deductionamount1 decimal(18,2) NULL, Deductionrate1 decimal(18,2) NULL,
  DiffGain decimal(18,2) NULL, DiscountAmount decimal(18,2) NULL, DiscountRate decimal(18,2) NULL, FreeProduct bigint NULL,
  FreeProductQty decimal(18,3) NULL, Gross decimal(18,3) NULL, Inclrate decimal(18,2) NULL, Location bigint NULL,
  MRPMargin decimal(18,2) NULL, MRPRate decimal(18,2) NULL, NetAmount decimal(18,2) NULL, OldSPInclRate decimal(18,2) NULL,
  OldStockbal decimal(18,3) NULL, Othercostamount1 decimal(18,2) NULL, Othercostamount2 decimal(18,2) NULL,
  OthercostRate1 decimal(18,2) NULL, OthercostRate2 decimal(18,2) NULL, Package nvarchar(50) NULL, Pricelist nvarchar(50) NULL,
  Product bigint NULL, Purchaserate decimal(18,2) NULL, Quantity decimal(18,3) NULL, Remarks2 nvarchar(200) NULL,
  Remarks3 nvarchar(200) NULL, SalesMargin decimal(18,2) NULL, SalesRate decimal(18,3) NULL, SPInclrate decimal(18,2) NULL,
  Systemname nvarchar(200) NULL, Tax bigint NULL, Taxable decimal(18,4) NULL, TaxAmount decimal(18,3) NULL, Unit bigint NULL,
  UnitPurchaserate decimal(18,2) NULL, UnitQty decimal(18,3) NULL, Username bigint NULL, Variance decimal(18,2) NULL,
  Weight decimal(18,3) NULL, Weightscale nvarchar(50) NULL
)
GO
CREATE TABLE Materialreceipt_Body (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, VNo nvarchar(50) NULL, BatchNo bigint NULL, CessAmount decimal(18,2) NULL,
  Cessrate decimal(18,2) NULL, Company bigint NULL, Deductionamount1 decimal(18,2) NULL, Deductionrate1 decimal(18,2) NULL,
  DiffGain decimal(18,2) NULL, DiscountAmount decimal(18,2) NULL, DiscountRate decimal(18,2) NULL, FreeProduct bigint NULL,
  FreeProductQty decimal(18,3) NULL, Gross decimal(18,3) NULL, Inclrate decimal(18,2) NULL, Location bigint NULL,
  MRPMargin decimal(18,2) NULL, MRPRate decimal(18,2) NULL, NetAmount decimal(18,2) NULL, OldSPInclRate decimal(18,2) NULL,
  OldStockbal decimal(18,3) NULL, Othercostamount1 decimal(18,2) NULL, Othercostamount2 decimal(18,2) NULL,
  OthercostRate1 decimal(18,2) NULL, OthercostRate2 decimal(18,2) NULL, Package nvarchar(50) NULL, Pricelist nvarchar(50) NULL,
  Product bigint NULL, Purchaserate decimal(18,2) NULL, Quantity decimal(18,3) NULL, Remarks2 nvarchar(200) NULL,
  Remarks3 nvarchar(200) NULL, SalesMargin decimal(18,2) NULL, SalesRate decimal(18,3) NULL, SPInclrate decimal(18,2) NULL,
  Systemname nvarchar(200) NULL, Tax bigint NULL, TaxAmount decimal(18,3) NULL, Unit bigint NULL, UnitPurchaserate decimal(18,2) NULL,
  UnitQty decimal(18,3) NULL, Username bigint NULL, Variance decimal(18,2) NULL, Weight decimal(18,3) NULL, Weightscale nvarchar(50) NULL
)
GO
CREATE TABLE PHYSICALSTOCK_Header (
  VNo nvarchar(50) NULL, Account bigint NULL, BillTime datetime NULL, CashAccount bigint NULL, CashReceipt decimal(18,3) NULL,
  Company bigint NULL, Contra bigint NULL, Date datetime NULL, Discount decimal(18,2) NULL, Discount1 decimal(18,2) NULL,
  DiscountID bigint NULL, Doctor bigint NULL, FreeProductQty decimal(18,3) NULL, Gross decimal(18,2) NULL, InvoiceValue decimal(18,2) NULL,
  Message nvarchar(200) NULL, NetAmount decimal(18,2) NULL, Netcharges decimal(18,2) NULL, OrderTaken nvarchar(100) NULL, Patient bigint NULL, PointsCustomer bigint NULL, Pricelist nvarchar(50) NULL,
  Quantity nvarchar(50) NULL, RefVNo nvarchar(50) NULL, Remarks6 nvarchar(200) NULL, RoundedPaise decimal(18,2) NULL, Salesman bigint NULL,
  Status int NULL, Systemname nvarchar(200) NULL, Tax decimal(18,2) NULL, TotalItems decimal(18,2) NULL, TowardsVNo nvarchar(50) NULL,
  Username bigint NULL
)
GO
CREATE TABLE INDENTENTRY_Header (
  VNo nvarchar(50) NULL, Account bigint NULL, BillTime datetime NULL, CashAccount bigint NULL, CashReceipt decimal(18,3) NULL,
  Company bigint NULL, Contra bigint NULL, Date datetime NULL, Discount decimal(18,2) NULL, Discount1 decimal(18,2) NULL,
  DiscountID bigint NULL, Doctor bigint NULL, FreeProductQty decimal(18,3) NULL, Gross decimal(18,2) NULL, InvoiceValue decimal(18,2) NULL,
  Message nvarchar(200) NULL, NetAmount decimal(18,2) NULL, Netcharges decimal(18,2) NULL, OrderTaken nvarchar(100) NULL, Patient bigint NULL, PointsCustomer bigint NULL, Pricelist nvarchar(50) NULL,
  Quantity nvarchar(50) NULL, RefVNo nvarchar(50) NULL, Remarks6 nvarchar(200) NULL, RoundedPaise decimal(18,2) NULL, Salesman bigint NULL,
  Status int NULL, Systemname nvarchar(200) NULL, Tax decimal(18,2) NULL, TaxType nvarchar(50) NULL, TotalItems decimal(18,2) NULL, TowardsVNo nvarchar(50) NULL,
  Username bigint NULL
)
GO
CREATE TABLE PHYSICALSTOCK_Body (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, VNo nvarchar(50) NULL, BatchNo bigint NULL, Company bigint NULL,
  Deductionamount1 decimal(18,2) NULL, Deductionrate1 decimal(18,2) NULL, DiscountAmount decimal(18,2) NULL, DiscountRate decimal(18,2) NULL,
  FreeProduct bigint NULL, FreeProductQty decimal(18,3) NULL, Gross decimal(18,2) NULL, Inclrate decimal(18,2) NULL, Location bigint NULL,
  MRPRate decimal(18,2) NULL, NetAmount decimal(18,2) NULL, Othercostamount1 decimal(18,2) NULL, Othercostamount2 decimal(18,2) NULL,
  OthercostRate1 decimal(18,2) NULL, OthercostRate2 decimal(18,2) NULL, Package nvarchar(50) NULL, Pricelist nvarchar(50) NULL,
  Product bigint NULL, Purchaserate decimal(18,2) NULL, Quantity decimal(18,3) NULL, Remarks2 nvarchar(200) NULL,
  SalesRate decimal(18,2) NULL, Systemname nvarchar(200) NULL, Tax bigint NULL, TaxAmount decimal(18,2) NULL, Unit bigint NULL,
  UnitQty decimal(18,3) NULL, Username bigint NULL, Variance decimal(18,2) NULL, Weight decimal(18,3) NULL, Weightscale nvarchar(50) NULL
)
GO
CREATE TABLE INDENTENTRY_Body (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, VNo nvarchar(50) NULL, BatchNo bigint NULL, Company bigint NULL,
  Deductionamount1 decimal(18,2) NULL, Deductionrate1 decimal(18,2) NULL, DiscountAmount decimal(18,2) NULL, DiscountRate decimal(18,2) NULL,
  FreeProduct bigint NULL, FreeProductQty decimal(18,3) NULL, Gross decimal(18,2) NULL, Inclrate decimal(18,2) NULL, Location bigint NULL,
  MRPRate decimal(18,2) NULL, NetAmount decimal(18,2) NULL, Othercostamount1 decimal(18,2) NULL, Othercostamount2 decimal(18,2) NULL,
  OthercostRate1 decimal(18,2) NULL, OthercostRate2 decimal(18,2) NULL, Package nvarchar(50) NULL, Pricelist nvarchar(50) NULL,
  Product bigint NULL, Purchaserate decimal(18,2) NULL, Quantity decimal(18,3) NULL, Remarks2 nvarchar(200) NULL,
  SalesRate decimal(18,2) NULL, Systemname nvarchar(200) NULL, Tax bigint NULL, TaxAmount decimal(18,2) NULL, Unit bigint NULL,
  UnitQty decimal(18,3) NULL, Username bigint NULL, Variance decimal(18,2) NULL, Weight decimal(18,3) NULL, Weightscale nvarchar(50) NULL
)
GO
CREATE TABLE Master_Product (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, AutoBatch bit NULL, Barcode nvarchar(50) NULL, Batch int NULL, BatchID bigint NULL,
  BatchPrefix nvarchar(50) NULL, BDate datetime NULL, BenefitName bigint NULL, Child nvarchar(50) NULL, Combination nvarchar(100) NULL,
  Company bigint NULL, Damaged decimal(18,2) NULL, DefaultQty nvarchar(50) NULL, DefaultUnit bigint NULL, Description nvarchar(200) NULL,
  DiscountRate decimal(18,2) NULL, Excess decimal(18,2) NULL, ExpiryDate int NULL, FQty decimal(18,2) NULL, Inclrate decimal(18,2) NULL,
  InternalConsumption decimal(18,2) NULL, IsGroup int NULL, LineSNo decimal(18,2) NULL, Location bigint NULL, MainGroup nvarchar(50) NULL,
  Manufacturer bigint NULL, MarginRate decimal(18,2) NULL, MaxQty decimal(18,3) NULL, MinQty decimal(18,3) NULL, Mrp decimal(18,2) NULL,
  Name nvarchar(200) NULL, Openingstock decimal(18,3) NULL, Package nvarchar(50) NULL, Parent nvarchar(50) NULL,
  Physicalstock decimal(18,3) NULL, Points int NULL, Product bigint NULL, ProductionIssued decimal(18,3) NULL,
  ProductionReceipt decimal(18,3) NULL, ProductName bigint NULL, Purchase decimal(18,2) NULL, Purchaserate decimal(18,2) NULL,
  Purchasereturn decimal(18,2) NULL, Quantity decimal(18,3) NULL, Root nvarchar(50) NULL, Sales decimal(18,2) NULL,
  SalesRate decimal(18,2) NULL, Salesreturn decimal(18,2) NULL, Shortages decimal(18,2) NULL, Shortname nvarchar(200) NULL,
  SPLInclRate decimal(18,2) NULL, Status int NULL, SubGroup nvarchar(50) NULL, SubProduct nvarchar(100) NULL, Supplier bigint NULL,
  Tax bigint NULL, Type nvarchar(100) NULL, Username bigint NULL, Weightscale decimal(18,3) NULL, Image varbinary(max) NULL,
  Date datetime NULL
)
GO
CREATE TABLE Master_BatchList (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, VNo nvarchar(50) NULL, AlternateBarcode nvarchar(50) NULL, BatchDate datetime NULL,
  BatchNo nvarchar(50) NULL, BDescription nvarchar(200) NULL, BWeight nvarchar(50) NULL, Cess decimal(18,2) NULL, Code nvarchar(100) NULL,
  Color bigint NULL, Comment1 nvarchar(200) NULL, Comment2 nvarchar(200) NULL, Comment3 nvarchar(200) NULL, Companyname bigint NULL,
  Discount decimal(18,2) NULL, ExpiryDate datetime NULL, Freedescriptions nvarchar(200) NULL, FreeManualQty decimal(18,3) NULL,
  FreeProduct bigint NULL, FreeProductQty decimal(18,3) NULL, Issued decimal(18,3) NULL, Manufacturer bigint NULL, Mrp decimal(18,2) NULL,
  Openingstock decimal(18,3) NULL, Package nvarchar(50) NULL, Pattern bigint NULL, Physicalstock decimal(18,3) NULL, Product bigint NULL,
  ProductName bigint NULL, PTax decimal(18,2) NULL, Purchase decimal(18,2) NULL, Purchaserate decimal(18,2) NULL,
  Purchasereturn decimal(18,2) NULL, Quantity decimal(18,3) NULL DEFAULT 0, Receipt decimal(18,3) NULL, Sales decimal(18,2) NULL,
  SalesRate decimal(18,2) NULL, SalesRate1 decimal(18,3) NULL, SalesRate2 decimal(18,3) NULL, SalesRate3 decimal(18,3) NULL,
  Salesreturn decimal(18,2) NULL, Size bigint NULL, SMonth decimal(18,2) NULL, SPLInclRate decimal(18,2) NULL, STax bigint NULL,
  Stopsales decimal(18,2) NULL, Style bigint NULL, Unit bigint NULL, UnitQty decimal(18,3) NULL, Username bigint NULL,
  WSQty decimal(18,3) NULL
)
GO
CREATE TABLE Master_Pricelist (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, BatchNo nvarchar(50) NULL, Comments nvarchar(200) NULL, DefaultUnit bigint NULL,
  DiscountAmount decimal(18,2) NULL, DiscountRate decimal(18,2) NULL, FreeProduct bigint NULL, FreeProductQty decimal(18,3) NULL,
  MarginAmount decimal(18,2) NULL, MarginRate decimal(18,2) NULL, MRPRate decimal(18,2) NULL, Name nvarchar(100) NULL, Product bigint NULL,
  ProductName bigint NULL, Purchaserate decimal(18,2) NULL, Qty decimal(18,3) NULL, SalesRate decimal(18,2) NULL,
  SalesRate1 decimal(18,2) NULL, SalesRate2 decimal(18,2) NULL, SalesRate3 decimal(18,2) NULL, Type nvarchar(50) NULL, Unit bigint NULL
)
GO
CREATE TABLE GridAdjustment (
  Display_At decimal(18,2) NULL, Field nvarchar(50) NULL, GridName nvarchar(200) NULL, LabelName nvarchar(200) NULL,
  Readonlyfield nvarchar(100) NULL, Visiblity bit NULL, Width bigint NULL
)
GO
CREATE TABLE Master_Unit (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, Description nvarchar(200) NULL, Name nvarchar(200) NULL, Qty nvarchar(50) NULL
)
GO
CREATE TABLE Master_Location (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, Company bigint NULL, defaultLocation nvarchar(100) NULL, Location bigint NULL,
  Name nvarchar(200) NULL
)
GO
CREATE TABLE Cash_Body (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, VNo nvarchar(50) NULL, Account bigint NULL, AccountType bigint NULL,
  Amount decimal(18,2) NULL, Bank nvarchar(50) NULL, Billingtime datetime NULL, ChequeDate datetime NULL, ChequeNo nvarchar(50) NULL,
  CollectionDate nvarchar(50) NULL, Comment1 nvarchar(200) NULL, Comment2 nvarchar(200) NULL, Comment3 nvarchar(200) NULL,
  Company bigint NULL, Contra bigint NULL, Credit decimal(18,2) NULL, Date datetime NULL, Debit decimal(18,2) NULL,
  NetAmount decimal(18,2) NULL, Producttype nvarchar(50) NULL, TowardsVNo nvarchar(50) NULL, Type nvarchar(50) NULL, Username bigint NULL
)
GO
CREATE TABLE Master_Room (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, Block decimal(18,2) NULL, CheckoutClean decimal(18,2) NULL, Clean int NULL,
  FloorNo nvarchar(100) NULL, RoomNo nvarchar(50) NULL, RoomType nvarchar(50) NULL, Type nvarchar(100) NULL
)
GO
CREATE TABLE HotelBooking_Body (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, VNo nvarchar(50) NULL, AccountID bigint NULL, Adult decimal(18,2) NULL,
  Advance decimal(18,2) NULL, Amount decimal(18,2) NULL, Balance decimal(18,2) NULL, BookingNo nvarchar(50) NULL,
  BookingRef decimal(18,2) NULL, BookingStaff nvarchar(100) NULL, BookingType nvarchar(50) NULL, BPLevel nvarchar(100) NULL,
  Card decimal(18,2) NULL, Cash decimal(18,2) NULL, CheckIn decimal(18,2) NULL, CheckInStaff nvarchar(100) NULL, CheckInTime datetime NULL,
  CheckOut decimal(18,2) NULL, CheckoutStaff nvarchar(100) NULL, CheckoutTime datetime NULL, Child decimal(18,2) NULL,
  Commision decimal(18,2) NULL, Credit decimal(18,2) NULL, Date datetime NULL, Days decimal(18,2) NULL, Discount decimal(18,2) NULL,
  Expenses decimal(18,2) NULL, Extra nvarchar(100) NULL, Female nvarchar(100) NULL, FoodPlan nvarchar(50) NULL, G_VNo nvarchar(50) NULL,
  GraceHours decimal(18,2) NULL, GRate decimal(18,2) NULL, Gst nvarchar(100) NULL, GstAmount decimal(18,2) NULL, GSTBill decimal(18,2) NULL,
  GstDiscount decimal(18,2) NULL, GstTotal decimal(18,2) NULL, Male nvarchar(100) NULL, Members nvarchar(100) NULL,
  NetAmount decimal(18,2) NULL, OnlineCost decimal(18,2) NULL, OrderNo nvarchar(100) NULL, Purpose nvarchar(100) NULL,
  Rate decimal(18,2) NULL, Refund decimal(18,2) NULL, Restaurent decimal(18,2) NULL, RoomNo bigint NULL, Rooms decimal(18,2) NULL,
  Shiftamount decimal(18,2) NULL, ShiftVNo decimal(18,2) NULL, StaffID bigint NULL, Status nvarchar(50) NULL, Symptoms nvarchar(50) NULL,
  Time datetime NULL, Waiting decimal(18,2) NULL, Weight decimal(18,2) NULL
)
GO
CREATE TABLE Production_Header (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, VNo nvarchar(50) NULL, Account bigint NULL, BillTime datetime NULL, Company bigint NULL,
  Date datetime NULL, InvoiceValue decimal(18,2) NULL, Message nvarchar(200) NULL, NetAmount decimal(18,2) NULL, Remarks6 nvarchar(200) NULL,
  TowardsVNo nvarchar(100) NULL
)
GO
CREATE TABLE Cash_Header (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, VNo nvarchar(50) NULL, Account bigint NULL, AccountType nvarchar(50) NULL,
  ChequeDate datetime NULL, CHEQUEISSUEDDATE datetime NULL, ChequeNo nvarchar(100) NULL, ChequeStatus nvarchar(20) NULL, Company bigint NULL,
  Contra bigint NULL, Credit decimal(18,2) NULL, Date datetime NULL, Debit decimal(18,2) NULL, Grossamount decimal(18,2) NULL,
  InvoiceValue decimal(18,2) NULL, NetAmount decimal(18,2) NULL, Remarks nvarchar(200) NULL, Type nvarchar(50) NULL, Username bigint NULL
)
GO
CREATE TABLE Rawmaterial_Body (
  ID bigint NULL, VNo nvarchar(50) NULL, BatchNo bigint NULL, Company bigint NULL, Gross decimal(18,2) NULL, Location bigint NULL,
  MRPRate decimal(18,2) NULL, NetAmount decimal(18,2) NULL, Package nvarchar(50) NULL, Product bigint NULL, Purchaserate decimal(18,2) NULL,
  Quantity decimal(18,3) NULL, SalesRate decimal(18,2) NULL, Tax bigint NULL, Unit bigint NULL, UnitQty decimal(18,3) NULL
)
GO
CREATE TABLE HotelRoomBooking_Body (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, VNo bigint NULL, Amount decimal(18,2) NULL, Days decimal(18,2) NULL,
  Discount decimal(18,2) NULL, ExAmt decimal(18,2) NULL, ExPer decimal(18,2) NULL, ExpRate decimal(18,2) NULL, GRate decimal(18,2) NULL,
  Gst decimal(18,2) NULL, Rate decimal(18,2) NULL, RoomNo bigint NULL, RoomQty decimal(18,3) NULL
)
GO
CREATE TABLE Master_Benefit (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, Child nvarchar(50) NULL, Description1 nvarchar(200) NULL, Description2 nvarchar(200) NULL,
  Description3 nvarchar(200) NULL, IsGroup int NULL, Name nvarchar(200) NULL, Parent nvarchar(50) NULL, Root nvarchar(50) NULL,
  Shortname nvarchar(200) NULL
)
GO
CREATE TABLE Production_Body (
  ID bigint NULL, VNo nvarchar(50) NULL, BatchNo bigint NULL, Company bigint NULL, Gross decimal(18,2) NULL, Location bigint NULL,
  MRPRate decimal(18,2) NULL, NetAmount decimal(18,2) NULL, Package nvarchar(50) NULL, Product bigint NULL, Purchaserate decimal(18,2) NULL,
  Quantity decimal(18,3) NULL, SalesRate decimal(18,2) NULL, Tax bigint NULL, Unit bigint NULL, UnitQty decimal(18,3) NULL,
  Variance decimal(18,2) NULL
)
GO
CREATE TABLE Master_Batchlist_Barcode (
  Barcode nvarchar(50) NULL, BatchID bigint NULL
)
GO
CREATE TABLE Master_Size (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, Child nvarchar(50) NULL, Description1 nvarchar(200) NULL, Description10 nvarchar(200) NULL,
  Description2 nvarchar(200) NULL, Description3 nvarchar(200) NULL, Description4 nvarchar(200) NULL, Description5 nvarchar(200) NULL,
  Description6 nvarchar(200) NULL, Description7 nvarchar(200) NULL, Description8 nvarchar(200) NULL, Description9 nvarchar(200) NULL,
  IsGroup int NULL, Name nvarchar(200) NULL, Parent nvarchar(50) NULL, Root nvarchar(50) NULL, Shortname nvarchar(200) NULL
)
GO
CREATE TABLE Netcharges_Body (
  VNo nvarchar(50) NULL, Account bigint NULL, Amount decimal(18,2) NULL, Contra bigint NULL, Credit decimal(18,2) NULL, Date datetime NULL,
  Debit decimal(18,2) NULL, Remarks1 nvarchar(200) NULL, Remarks2 nvarchar(200) NULL, Remarks3 nvarchar(200) NULL,
  Remarks4 nvarchar(200) NULL, Remarks5 nvarchar(200) NULL, Remarks6 nvarchar(200) NULL, Type nvarchar(100) NULL
)
GO
CREATE TABLE Master_Color (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, Description1 nvarchar(200) NULL, Name nvarchar(200) NULL
)
GO
CREATE TABLE Master_Pattern (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, Description1 nvarchar(200) NULL, Name nvarchar(200) NULL
)
GO
CREATE TABLE Master_Style (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, Description1 nvarchar(200) NULL, Name nvarchar(200) NULL
)
GO
CREATE TABLE HotelRoomClean_Body (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, FinishTime datetime NULL, RoomNo bigint NULL, Serviceman decimal(18,2) NULL,
  Serviceman1 decimal(18,2) NULL, StartTime datetime NULL
)
GO
CREATE TABLE Hotelresidency_Sales (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, AccountID bigint NULL, Amount decimal(18,2) NULL, Date datetime NULL,
  Narrations nvarchar(200) NULL, Product bigint NULL, Qty decimal(18,3) NULL, Rate decimal(18,2) NULL, Time datetime NULL
)
GO
CREATE TABLE Hotelroomblock_body (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, FinishTime datetime NULL, Reason nvarchar(50) NULL, RoomNo bigint NULL,
  StartTime datetime NULL, Status nvarchar(50) NULL
)
GO
CREATE TABLE HotelMiscellaneous_body (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, VNo nvarchar(50) NULL, Address nvarchar(200) NULL, Amount decimal(18,2) NULL,
  City nvarchar(50) NULL, Customer nvarchar(50) NULL, Date datetime NULL, Event nvarchar(50) NULL, gstno nvarchar(50) NULL,
  mobileno nvarchar(50) NULL, Particular nvarchar(200) NULL, Product bigint NULL, Qty decimal(18,3) NULL, Rate decimal(18,2) NULL,
  Remarks nvarchar(200) NULL, Tax decimal(18,2) NULL, TaxAmount decimal(18,2) NULL, Time datetime NULL
)
GO
CREATE TABLE Master_Group (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, Category nvarchar(50) NULL, Name nvarchar(200) NULL, Status int NULL, Type nvarchar(50) NULL,
  Value decimal(18,2) NULL
)
GO
CREATE TABLE Master_Sub_Product (
  Batch int NULL, ExpiryMonth decimal(18,2) NULL, MRPMargin decimal(18,2) NULL, Product bigint NULL, Production decimal(18,2) NULL,
  Qty decimal(18,3) NULL, Remarks nvarchar(200) NULL, SalesMargin decimal(18,2) NULL, Salesmargin1 decimal(18,2) NULL,
  Salesmargin2 decimal(18,2) NULL, Salesmargin3 decimal(18,2) NULL, SubProduct bigint NULL, Unit bigint NULL
)
GO
CREATE TABLE Daycash_clear (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, VNo nvarchar(50) NULL, Balance decimal(18,2) NULL, [C0.5] decimal(18,2) NULL,
  C1 decimal(18,2) NULL, C10 decimal(18,2) NULL, C100 decimal(18,2) NULL, C1000 decimal(18,2) NULL, C2 decimal(18,2) NULL,
  C20 decimal(18,2) NULL, C200 decimal(18,2) NULL, C2000 decimal(18,2) NULL, C5 decimal(18,2) NULL, C50 decimal(18,2) NULL,
  C500 decimal(18,2) NULL, closecash decimal(18,2) NULL, closedesc nvarchar(500) NULL, Comments nvarchar(200) NULL, Company bigint NULL,
  Date datetime NULL, Excess decimal(18,2) NULL, [O0.5] decimal(18,2) NULL, O1 decimal(18,2) NULL, O10 decimal(18,2) NULL,
  O100 decimal(18,2) NULL, O1000 decimal(18,2) NULL, O2 decimal(18,2) NULL, O20 decimal(18,2) NULL, O200 decimal(18,2) NULL,
  O2000 decimal(18,2) NULL, O5 decimal(18,2) NULL, O50 decimal(18,2) NULL, O500 decimal(18,2) NULL, opencash decimal(18,2) NULL,
  opendesc nvarchar(500) NULL, Remarks nvarchar(200) NULL, Shortages decimal(18,2) NULL, Systemname nvarchar(200) NULL,
  TODAYCASH decimal(18,2) NULL, Username bigint NULL
)
GO
CREATE TABLE MASTER_manufacturer (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, Child nvarchar(50) NULL, Description1 nvarchar(200) NULL, Description10 nvarchar(200) NULL,
  Description2 nvarchar(200) NULL, Description3 nvarchar(200) NULL, Description4 nvarchar(200) NULL, Description5 nvarchar(200) NULL,
  Description6 nvarchar(200) NULL, Description7 nvarchar(200) NULL, Description8 nvarchar(200) NULL, Description9 nvarchar(200) NULL,
  IsGroup int NULL, Name nvarchar(200) NULL, Parent nvarchar(50) NULL, Root nvarchar(50) NULL, Shortname nvarchar(200) NULL
)
GO
CREATE TABLE Staffattendance_Body (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, Account bigint NULL, Date datetime NULL, Duty decimal(18,2) NULL, EIntime datetime NULL,
  EOuttime datetime NULL, Evening decimal(18,2) NULL, MInTime datetime NULL, Monthname decimal(18,2) NULL, Morning decimal(18,2) NULL,
  MOutTime datetime NULL, Narrations nvarchar(200) NULL, Permission nvarchar(100) NULL
)
GO
CREATE TABLE HotelRoomExp_Body (
  VNo bigint NULL, Amount nvarchar(50) NULL, Particular nvarchar(200) NULL, RoomNo bigint NULL
)
GO
CREATE TABLE Staffholidays_master (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, Date datetime NULL, Duties decimal(18,2) NULL, Holidays decimal(18,2) NULL,
  Monthdays int NULL, Name nvarchar(200) NULL
)
GO
CREATE TABLE Doctor_ProductOrder (
  VNo nvarchar(50) NULL, Account bigint NULL, Doctor bigint NULL, Patient bigint NULL, Product bigint NULL, Qty decimal(18,2) NULL,
  RefVNo nvarchar(50) NULL
)
GO
CREATE TABLE Location_Transfer (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, Location bigint NULL, Product bigint NULL, Quantity decimal(18,3) NULL
)
GO
CREATE TABLE Onlinesales_order (
  VNo nvarchar(50) NULL, AccountID bigint NULL, ProductID bigint NULL, Quantity decimal(18,3) NULL, Rate decimal(18,2) NULL,
  RefVNo nvarchar(50) NULL
)
GO
CREATE TABLE Daycash_Advance (
  Date datetime NULL, Particular nvarchar(200) NULL, Payment decimal(18,2) NULL, Receipt decimal(18,3) NULL, Username bigint NULL
)
GO
CREATE TABLE Excess_Body (
  BatchNo bigint NULL, Product bigint NULL, Unit bigint NULL
)
GO
CREATE TABLE HotelRoomReceipt_Body (
  VNo bigint NULL, RoomNo bigint NULL
)
GO
CREATE TABLE InternalConsumption_Body (
  BatchNo bigint NULL, Product bigint NULL, Unit bigint NULL
)
GO
CREATE TABLE Labproduct_Header (
  VNo nvarchar(50) NULL, age nvarchar(100) NULL, Patient bigint NULL, Date datetime NULL
)
GO
CREATE TABLE Labreport_Header (
  VNo nvarchar(50) NULL, age nvarchar(100) NULL, Patient bigint NULL, Date datetime NULL
)
GO
CREATE TABLE returnbilladjustment_body (
  VNo nvarchar(50) NULL, Account bigint NULL, Amount decimal(18,2) NULL, Date datetime NULL, Mode nvarchar(50) NULL,
  TowardsVNo nvarchar(50) NULL, Type nvarchar(50) NULL
)
GO
CREATE TABLE Settings_Smsdetails (
  Action nvarchar(50) NULL, Form nvarchar(50) NULL, Message nvarchar(200) NULL, Name nvarchar(200) NULL, Receiver nvarchar(50) NULL,
  Sender decimal(18,2) NULL, Status int NULL, Subform nvarchar(50) NULL
)
GO
CREATE TABLE Shortages_Body (
  BatchNo bigint NULL, Product bigint NULL, Unit bigint NULL
)
GO
CREATE TABLE Bill_Clear (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY
)
GO
CREATE TABLE cui_line_settings (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY
)
GO
CREATE TABLE Master_Line (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, Name nvarchar(200) NULL, Prefix nvarchar(100) NULL
)
GO
CREATE TABLE Settings_Smssettings (
  Action nvarchar(50) NULL, condition nvarchar(100) NULL, Form nvarchar(100) NULL, Message nvarchar(200) NULL, Name nvarchar(100) NULL,
  Receiver nvarchar(100) NULL, Sender nvarchar(100) NULL, Status int NULL, Subform nvarchar(50) NULL, url nvarchar(100) NULL
)
GO
CREATE TABLE sms (
  Description nvarchar(200) NULL, Message nvarchar(200) NULL, PHONE nvarchar(50) NULL
)
GO
CREATE TABLE Staffincrement_Body (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, Account bigint NULL, Amount decimal(18,2) NULL, Date datetime NULL
)
GO

-- Database-only objects the code calls
CREATE FUNCTION dbo.removechar (@Text nvarchar(4000))
RETURNS bigint
AS
BEGIN
  DECLARE @Digits nvarchar(4000)
  DECLARE @I int
  SET @Digits = ''
  SET @I = 1
  WHILE @I <= LEN(@Text)
  BEGIN
    IF SUBSTRING(@Text, @I, 1) LIKE '[0-9]' SET @Digits = @Digits + SUBSTRING(@Text, @I, 1)
    SET @I = @I + 1
  END
  IF @Digits = '' RETURN NULL
  RETURN CONVERT(bigint, LEFT(@Digits, 18))
END
GO
CREATE PROCEDURE dbo.SP_Edited_History @VNo nvarchar(50), @Type nvarchar(50)
AS
INSERT INTO Edit_Header (VNo, Account, BankAccount, BankReceipt, BillTime, Branch, CardBank, CardReceipt, CardType, CashAccount, CashReceipt, CashRefund, CheckedBy, ChequeBank,
 ChequeNo, ChequeReceipt, Company, CompBy, Contra, Customer, Date, Discount, Discount1, DiscountID, Division, Doctor, DueDays, FreeProductQty, Gross,
 InvoiceValue, Message, ModifiedTime, NetAmount, Netcharges, NetValue, Ordertaken, OtherCharges, PaidAmount, Patient, PointDiscount, PointsCustomer,
 Pricelist, Project, Quantity, RefDate, Referrer, RefVNo, Remarks1, Remarks2, Remarks3, Remarks4, Remarks5, Remarks6, RoundedPaise, Salesman, SecretVNo,
 Status, Systemname, Tax, Taxable, TaxType, TotalItems, TowardsVNo, UPIBank, UPIReceipt, UPIType, Username)
SELECT VNo, Account, BankAccount, BankReceipt, BillTime, Branch, CardBank, CardReceipt, CardType, CashAccount, CashReceipt, CashRefund, CheckedBy, ChequeBank,
 ChequeNo, ChequeReceipt, Company, CompBy, Contra, Customer, Date, Discount, Discount1, DiscountID, Division, Doctor, DueDays, FreeProductQty, Gross,
 InvoiceValue, Message, ModifiedTime, NetAmount, Netcharges, NetValue, Ordertaken, OtherCharges, PaidAmount, Patient, PointDiscount, PointsCustomer,
 Pricelist, Project, Quantity, RefDate, Referrer, RefVNo, Remarks1, Remarks2, Remarks3, Remarks4, Remarks5, Remarks6, RoundedPaise, Salesman, SecretVNo,
 Status, Systemname, Tax, Taxable, TaxType, TotalItems, TowardsVNo, UPIBank, UPIReceipt, UPIType, Username
FROM Sales_Header WHERE VNo = @VNo AND @Type = 'SALES'
INSERT INTO Edit_Body (VNo, Account, BatchNo, BPTax, Branch, Cess, CessAmount, Company, Deductionamount1, Deductionamount2, Deductionrate1, Deductionrate2, DeliveryNo,
 DiscountAmount, DiscountRate, Division, ExDuty, ExDutyAmount, FreeProduct, FreeProductQty, Gross, Inclrate, InvoiceValue, Location, MaterialNo,
 MRPRate, NetAmount, NSP_Rate, OrderNo, Othercostamount1, Othercostamount2, OthercostRate1, OthercostRate2, Package, Pricelist, Product, Profit,
 Project, Purchaserate, Quantity, Remarks1, Remarks2, Remarks3, Remarks4, Remarks5, Remarks6, Salesman, SalesMargin, SalesRate, SP_Rate, SPInclrate,
 Systemname, Tax, TaxAmount, TaxRate, Unit, UnitQty, Username, Variance, Weight, Weightscale)
SELECT VNo, Account, BatchNo, BPTax, Branch, Cess, CessAmount, Company, Deductionamount1, Deductionamount2, Deductionrate1, Deductionrate2, DeliveryNo,
 DiscountAmount, DiscountRate, Division, ExDuty, ExDutyAmount, FreeProduct, FreeProductQty, Gross, Inclrate, InvoiceValue, Location, MaterialNo,
 MRPRate, NetAmount, NSP_Rate, OrderNo, Othercostamount1, Othercostamount2, OthercostRate1, OthercostRate2, Package, Pricelist, Product, Profit,
 Project, Purchaserate, Quantity, Remarks1, Remarks2, Remarks3, Remarks4, Remarks5, Remarks6, Salesman, SalesMargin, SalesRate, SP_Rate, SPInclrate,
 Systemname, Tax, TaxAmount, TaxRate, Unit, UnitQty, Username, Variance, Weight, Weightscale
FROM Sales_Body WHERE VNo = @VNo AND @Type = 'SALES'
GO

-- Views the program reads and never writes
CREATE VIEW StockLedger AS
SELECT ID, VNo, 'PURCHASE' AS Type, Product, BatchNo, Unit, Location, Company, ISNULL(UnitQty,0)+ISNULL(FreeProductQty,0) AS Receipt, CAST(0 AS decimal(18,3)) AS Issued FROM Purchase_Body
UNION ALL SELECT ID, VNo, 'SALESRETURN', Product, BatchNo, Unit, Location, Company, ISNULL(UnitQty,0)+ISNULL(FreeProductQty,0), 0 FROM SALESRETURN_Body
UNION ALL SELECT ID, VNo, 'OPENINGSTOCK', Product, BatchNo, Unit, Location, Company, ISNULL(UnitQty,0)+ISNULL(FreeProductQty,0), 0 FROM OPENINGSTOCK_Body
UNION ALL SELECT ID, VNo, 'PRODUCTION', Product, BatchNo, Unit, Location, Company, ISNULL(UnitQty,0), 0 FROM Production_Body
UNION ALL SELECT ID, VNo, 'PHYSICALSTOCK', Product, BatchNo, Unit, Location, Company, CASE WHEN Variance>0 THEN Variance ELSE 0 END, CASE WHEN Variance<0 THEN -Variance ELSE 0 END FROM PHYSICALSTOCK_Body
UNION ALL SELECT ID, VNo, 'SALES', Product, BatchNo, Unit, Location, Company, 0, ISNULL(UnitQty,0)+ISNULL(FreeProductQty,0) FROM Sales_Body
UNION ALL SELECT ID, VNo, 'PURCHASERETURN', Product, BatchNo, Unit, Location, Company, 0, ISNULL(UnitQty,0)+ISNULL(FreeProductQty,0) FROM PURCHASERETURN_Body
UNION ALL SELECT ID, VNo, 'DAMAGED', Product, BatchNo, Unit, Location, Company, 0, ISNULL(UnitQty,0)+ISNULL(FreeProductQty,0) FROM DAMAGED_Body
UNION ALL SELECT ID, VNo, 'RAWMATERIAL', Product, BatchNo, Unit, Location, Company, 0, ISNULL(UnitQty,0) FROM Rawmaterial_Body
GO
CREATE VIEW Stock_Location AS
SELECT Location, Product, SUM(ISNULL(Receipt,0)-ISNULL(Issued,0)) AS Qty FROM StockLedger GROUP BY Location, Product
GO
CREATE VIEW Stockledger_Analysis AS
SELECT (SELECT Name FROM Master_Benefit WHERE ID=P.BenefitName) AS Category, (SELECT Name FROM MASTER_manufacturer WHERE ID=P.Manufacturer) AS Brand, P.Parent AS Groupname, P.Name AS Product,
 (SELECT BatchNo FROM Master_BatchList WHERE ID=S.BatchNo) AS BatchNo, P.Package AS HSN, P.Purchaserate AS Rate, (SELECT Name FROM Master_Location WHERE ID=S.Location) AS Location,
 (SELECT Name FROM Master_Company WHERE ID=S.Company) AS Company, S.Receipt, S.Issued, (SELECT Name FROM Master_Account WHERE ID=P.Tax) AS Tax,
 (SELECT ExpiryDate FROM Master_BatchList WHERE ID=S.BatchNo) AS Expiry, S.Receipt-S.Issued AS Stock, (S.Receipt-S.Issued)*ISNULL(P.Purchaserate,0) AS Value
FROM StockLedger S JOIN Master_Product P ON P.ID=S.Product
GO
-- S_AccountLedger: both sides of each entry (the party's, then the cash/bank side of sales, returns, purchases and
-- vouchers; journal lines pair already); a cheque voucher counts once CLEARED, as in S_B_AccountLedger.
CREATE VIEW S_AccountLedger AS
SELECT VNo, Date, Company, Account AS AccountID, (SELECT Name FROM Master_Account WHERE ID=SH.Account) AS Account, (SELECT Name FROM Master_Account WHERE ID=SH.Contra) AS Contra, ISNULL(InvoiceValue,0)-ISNULL(CashReceipt,0)-ISNULL(BankReceipt,0)-ISNULL(Voucher,0)-ISNULL(PointDiscount,0)+ISNULL(CashRefund,0) AS Debit, CAST(0 AS decimal(18,2)) AS Credit, InvoiceValue FROM Sales_Header SH
UNION ALL SELECT VNo, Date, Company, Account, (SELECT Name FROM Master_Account WHERE ID=SH.Account), (SELECT Name FROM Master_Account WHERE ID=SH.Contra), 0, ISNULL(InvoiceValue,0)-ISNULL(CashReceipt,0)+ISNULL(CashRefund,0), InvoiceValue FROM SALESRETURN_Header SH
UNION ALL SELECT VNo, Date, Company, Account, (SELECT Name FROM Master_Account WHERE ID=SH.Account), (SELECT Name FROM Master_Account WHERE ID=SH.Contra), 0, ISNULL(InvoiceValue,0)-ISNULL(CashReceipt,0)+ISNULL(CashRefund,0), InvoiceValue FROM Purchase_Header SH
UNION ALL SELECT VNo, Date, Company, Account, (SELECT Name FROM Master_Account WHERE ID=SH.Account), (SELECT Name FROM Master_Account WHERE ID=SH.Contra), ISNULL(InvoiceValue,0)-ISNULL(CashReceipt,0)+ISNULL(CashRefund,0), 0, InvoiceValue FROM PURCHASERETURN_Header SH
UNION ALL SELECT '', (SELECT MIN(Startdate) FROM Master_Company), (SELECT MIN(ID) FROM Master_Company), ID, Name, 'OPENING BALANCE', ISNULL(Debit_OLD,0), ISNULL(Credit_OLD,0), 0 FROM Master_Account WHERE ISNULL(Credit_OLD,0)<>0 OR ISNULL(Debit_OLD,0)<>0
UNION ALL SELECT VNo, Date, Company, Account, (SELECT Name FROM Master_Account WHERE ID=CB.Account), (SELECT Name FROM Master_Account WHERE ID=CB.Contra), ISNULL(Debit,0), ISNULL(Credit,0), NetAmount FROM Cash_Body CB WHERE ISNULL(Account,0)<>0 AND VNo NOT IN (SELECT VNo FROM Cash_Header WHERE Type='Cheque' AND ISNULL(ChequeStatus,'')<>'CLEARED')
UNION ALL SELECT VNo, Date, Company, ISNULL(CashAccount,(SELECT MIN(ID) FROM Master_Account WHERE AccountType=1)), (SELECT Name FROM Master_Account WHERE ID=ISNULL(SH.CashAccount,(SELECT MIN(ID) FROM Master_Account WHERE AccountType=1))), (SELECT Name FROM Master_Account WHERE ID=SH.Account), ISNULL(CashReceipt,0)-ISNULL(CashRefund,0), 0, InvoiceValue FROM Sales_Header SH WHERE ISNULL(CashReceipt,0)-ISNULL(CashRefund,0)<>0
UNION ALL SELECT VNo, Date, Company, ISNULL(CardBank,(SELECT MIN(ID) FROM Master_Account WHERE AccountType IN (2,5) AND ISNULL(IsGroup,0)=0)), (SELECT Name FROM Master_Account WHERE ID=ISNULL(SH.CardBank,(SELECT MIN(ID) FROM Master_Account WHERE AccountType IN (2,5) AND ISNULL(IsGroup,0)=0))), (SELECT Name FROM Master_Account WHERE ID=SH.Account), ISNULL(BankReceipt,0), 0, InvoiceValue FROM Sales_Header SH WHERE ISNULL(BankReceipt,0)<>0
UNION ALL SELECT VNo, Date, Company, ISNULL(CashAccount,(SELECT MIN(ID) FROM Master_Account WHERE AccountType=1)), (SELECT Name FROM Master_Account WHERE ID=ISNULL(SH.CashAccount,(SELECT MIN(ID) FROM Master_Account WHERE AccountType=1))), (SELECT Name FROM Master_Account WHERE ID=SH.Account), 0, ISNULL(CashReceipt,0)-ISNULL(CashRefund,0), InvoiceValue FROM SALESRETURN_Header SH WHERE ISNULL(CashReceipt,0)-ISNULL(CashRefund,0)<>0
UNION ALL SELECT VNo, Date, Company, ISNULL(CashAccount,(SELECT MIN(ID) FROM Master_Account WHERE AccountType=1)), (SELECT Name FROM Master_Account WHERE ID=ISNULL(SH.CashAccount,(SELECT MIN(ID) FROM Master_Account WHERE AccountType=1))), (SELECT Name FROM Master_Account WHERE ID=SH.Account), 0, ISNULL(CashReceipt,0)-ISNULL(CashRefund,0), InvoiceValue FROM Purchase_Header SH WHERE ISNULL(CashReceipt,0)-ISNULL(CashRefund,0)<>0
UNION ALL SELECT VNo, Date, Company, ISNULL(CashAccount,(SELECT MIN(ID) FROM Master_Account WHERE AccountType=1)), (SELECT Name FROM Master_Account WHERE ID=ISNULL(SH.CashAccount,(SELECT MIN(ID) FROM Master_Account WHERE AccountType=1))), (SELECT Name FROM Master_Account WHERE ID=SH.Account), ISNULL(CashReceipt,0)-ISNULL(CashRefund,0), 0, InvoiceValue FROM PURCHASERETURN_Header SH WHERE ISNULL(CashReceipt,0)-ISNULL(CashRefund,0)<>0
UNION ALL SELECT VNo, Date, Company, Contra, (SELECT Name FROM Master_Account WHERE ID=CB.Contra), (SELECT Name FROM Master_Account WHERE ID=CB.Account), ISNULL(Credit,0), ISNULL(Debit,0), NetAmount FROM Cash_Body CB WHERE ISNULL(Contra,0)<>0 AND ISNULL(Account,0)<>0 AND ISNULL(Producttype,'') NOT IN ('Journal','Contra') AND VNo NOT IN (SELECT VNo FROM Cash_Header WHERE Type='Cheque' AND ISNULL(ChequeStatus,'')<>'CLEARED')
GO
CREATE VIEW S_PointsLedger AS
SELECT VNo, Date, Company, PointsCustomer AS AccountID, ISNULL(Points,0) AS Debit, ISNULL(PointDiscount,0) AS Credit FROM Sales_Header WHERE ISNULL(PointsCustomer,0)<>0
GO
CREATE VIEW Balancevoucher AS
SELECT VNo, Date, Account, 'CREDIT' AS Mode, InvoiceValue, CAST(0 AS decimal(18,2)) AS Paid, ISNULL(InvoiceValue,0)-ISNULL(CashReceipt,0)-ISNULL(BankReceipt,0)-ISNULL(Voucher,0)-ISNULL(PointDiscount,0)+ISNULL(CashRefund,0) AS Balance, 1 AS Symbol, DATEDIFF(day, Date, GETDATE()) AS OverDueDays FROM Sales_Header
UNION ALL SELECT VNo, Date, Account, 'DEBIT', InvoiceValue, 0, ISNULL(InvoiceValue,0)-ISNULL(CashReceipt,0)+ISNULL(CashRefund,0), -1, DATEDIFF(day, Date, GETDATE()) FROM Purchase_Header
UNION ALL SELECT TowardsVNo, Date, Account, 'CREDIT', 0, ISNULL(Credit,0), -ISNULL(Credit,0), 1, 0 FROM Cash_Body WHERE ISNULL(TowardsVNo,'')<>'' AND ISNULL(Credit,0)<>0
UNION ALL SELECT TowardsVNo, Date, Account, 'DEBIT', 0, ISNULL(Debit,0), -ISNULL(Debit,0), -1, 0 FROM Cash_Body WHERE ISNULL(TowardsVNo,'')<>'' AND ISNULL(Debit,0)<>0
UNION ALL SELECT TowardsVNo, Date, Account, Mode, 0, ISNULL(Amount,0), -ISNULL(Amount,0), CASE WHEN Mode='DEBIT' THEN -1 ELSE 1 END, 0 FROM returnbilladjustment_body WHERE ISNULL(TowardsVNo,'')<>''
GO
CREATE VIEW BalPaidvoucher AS
SELECT VNo, TowardsVNo AS RefVNo, Date, ISNULL(Credit,0)+ISNULL(Debit,0) AS Cash FROM Cash_Body WHERE ISNULL(TowardsVNo,'')<>''
GO
CREATE VIEW Cashbill_Clear AS
SELECT VNo, Date, Account, NetAmount FROM Cash_Body
GO
CREATE VIEW Orderreport AS
SELECT SB.ID, SB.VNo, SH.Date, SH.Account, 'SALESORDER_HEADER' AS Type, SB.Quantity-ISNULL((SELECT SUM(Quantity) FROM Sales_Body S WHERE S.OrderNo=SB.VNo AND S.Product=SB.Product),0) AS Quantity, SH.InvoiceValue
FROM SALESORDER_Body SB JOIN SALESORDER_Header SH ON SH.VNo=SB.VNo
WHERE SB.Quantity-ISNULL((SELECT SUM(Quantity) FROM Sales_Body S WHERE S.OrderNo=SB.VNo AND S.Product=SB.Product),0)>0
GO
CREATE VIEW Sales_OrderReceipt AS
SELECT SB.VNo, SB.Product, SB.BatchNo, SB.Quantity-ISNULL((SELECT SUM(P.Quantity) FROM Purchase_Body P WHERE P.Product=SB.Product AND P.VNo IN (SELECT VNo FROM Purchase_Header WHERE TowardsVNo=SB.VNo)),0) AS Quantity FROM PURCHASEORDER_Body SB
UNION ALL SELECT VNo, Product, BatchNo, Quantity FROM INDENTENTRY_Body
GO
CREATE VIEW accountdebitbill AS
SELECT SH.VNo, SH.Date, SH.Account, 'SALES_HEADER' AS Type, SB.Quantity, SH.InvoiceValue FROM Sales_Header SH JOIN Sales_Body SB ON SB.VNo=SH.VNo
UNION ALL SELECT SH.VNo, SH.Date, SH.Account, 'PURCHASE_HEADER', SB.Quantity, SH.InvoiceValue FROM Purchase_Header SH JOIN Purchase_Body SB ON SB.VNo=SH.VNo
GO
CREATE VIEW gstr1b AS
SELECT SB.VNo, SB.Company, CASE WHEN ISNULL(SB.TaxAmount,0)<>0 THEN 'GST' ELSE 'NONGST' END AS BF, SB.NetAmount FROM Sales_Body SB
GO
-- ===== Payroll: the salary a month's attendance gives =====
-- Salarysummary lists, for each salary month of Staffholidays_master (VNo = its Name, e.g. Dec-2026-Salary) and
-- each staff member (type 6) who attended in it, what frmSalarycredits pays and Main_Salarypayment shows: the basic
-- pay with the increments dated up to the month's end, the duties payable (TWDays, the month's days less holidays),
-- the duties attended (half a duty a session, morning or evening) and the salary prorated as REPSalary_Module does.
CREATE VIEW Salarysummary AS
SELECT VNo, Account, BasicPay AS Basicsalary, BasicPay, TWDays, Duties,
 CONVERT(decimal(15,0), CASE WHEN TWDays > 0 THEN Duties * BasicPay / TWDays ELSE 0 END) AS Salary
FROM (SELECT H.Name AS VNo, M.ID AS Account,
  ISNULL(M.Basicsalary,0) + ISNULL((SELECT SUM(Amount) FROM Staffincrement_Body WHERE Account=M.ID AND Date<=DATEADD(dd,H.Monthdays-1,H.Date)),0) AS BasicPay,
  ISNULL(H.Duties,0) AS TWDays,
  ISNULL((SELECT SUM((ISNULL(S.Morning,0)+ISNULL(S.Evening,0))/2) FROM Staffattendance_Body S WHERE S.Account=M.ID AND S.Monthname=H.ID),0) AS Duties
 FROM Staffholidays_master H, Master_Account M WHERE M.AccountType=6 AND ISNULL(M.IsGroup,0)=0) T
WHERE Duties > 0
GO
CREATE VIEW E_Invoice AS
SELECT SH.VNo, 'GST' AS TaxSch, 'B2B' AS SupTyp, 'N' AS IgstOnIntra, 'N' AS RegRev, 'INV' AS Typ, SH.VNo AS No, CONVERT(nvarchar(10),SH.Date,103) AS DT,
 ISNULL(MC.Register,'') AS SGstin, ISNULL(MC.Name,'') AS SLglNm, '' AS SAddr1, '' AS SAddr2, '' AS SLoc, '' AS SPin, ISNULL(LEFT(MC.Register,2),'') AS SStcd, '' AS SPh, '' AS SEm,
 ISNULL(MA.RegisterNo,'') AS BGstin, ISNULL(ISNULL(MA.FullName,MA.Name),'') AS BLglNm, ISNULL(MA.Address1,'') AS BAddr1, ISNULL(MA.Address2,'') AS BAddr2, ISNULL(MA.City,'') AS BLoc, ISNULL(MA.Pin,'') AS BPin, ISNULL(LEFT(MA.RegisterNo,2),'') AS BStcd, ISNULL(MA.Phone1,'') AS BPh, ISNULL(MA.EmailID1,'') AS BEm,
 ISNULL(SH.SName,'') AS ShName, ISNULL(SH.SAddress1,'') AS ShAddress1, ISNULL(SH.SAddress2,'') AS ShAddress2, ISNULL(SH.SCity,'') AS ShCity, ISNULL(LEFT(MA.RegisterNo,2),'') AS ShStcd, ISNULL(SH.SPhone,'') AS ShPhone, ISNULL(SH.SPin,'') AS ShPin,
 ISNULL(SH.Taxable,0) AS AssVal, CASE WHEN LEFT(MA.RegisterNo,2)<>LEFT(MC.Register,2) THEN ISNULL(SH.Tax,0) ELSE 0 END AS IgstVal, CASE WHEN LEFT(MA.RegisterNo,2)<>LEFT(MC.Register,2) THEN 0 ELSE ISNULL(SH.Tax,0)/2 END AS CgstVal, CASE WHEN LEFT(MA.RegisterNo,2)<>LEFT(MC.Register,2) THEN 0 ELSE ISNULL(SH.Tax,0)/2 END AS SgstVal,
 0 AS CesVal, 0 AS StCesVal, ISNULL(SH.Discount,0) AS Discount, ISNULL(SH.Netcharges,0) AS OthChrg, ISNULL(SH.RoundedPaise,0) AS RndOffAmt, ISNULL(SH.InvoiceValue,0) AS TotInvVal,
 ROW_NUMBER() OVER (PARTITION BY SB.VNo ORDER BY SB.ID) AS SlNo, ISNULL(MP.Name,'') AS PrdDesc, 'N' AS IsServc, ISNULL(MP.Package,'') AS HsnCd, ISNULL(SB.Quantity,0) AS PQty, ISNULL(SB.FreeProductQty,0) AS PFreeQty, ISNULL((SELECT Name FROM Master_Unit WHERE ID=SB.Unit),'') AS PUnit,
 ISNULL(SB.SalesRate,0) AS PUnitPrice, ISNULL(SB.Gross,0) AS PTotAmt, ISNULL(SB.DiscountAmount,0) AS PDiscount, 0 AS PPreTaxVal, ISNULL(SB.Taxable,0) AS PAssAmt, ISNULL(NULLIF(SB.TaxRate,0),ISNULL((SELECT TaxRate FROM Master_Account WHERE ID=SB.Tax),0)) AS PGstRt,
 CASE WHEN LEFT(MA.RegisterNo,2)<>LEFT(MC.Register,2) THEN ISNULL(SB.TaxAmount,0) ELSE 0 END AS PIgstAmt, CASE WHEN LEFT(MA.RegisterNo,2)<>LEFT(MC.Register,2) THEN 0 ELSE ISNULL(SB.TaxAmount,0)/2 END AS PCgstAmt, CASE WHEN LEFT(MA.RegisterNo,2)<>LEFT(MC.Register,2) THEN 0 ELSE ISNULL(SB.TaxAmount,0)/2 END AS PSgstAmt,
 0 AS PCesRt, ISNULL(SB.CessAmount,0) AS PCesAmt, 0 AS PCesNonAdvlAmt, 0 AS PStateCesRt, 0 AS PStateCesAmt, 0 AS PStateCesNonAdvlAmt, 0 AS POthChrg, ISNULL(SB.NetAmount,0) AS PTotItemVal,
 ISNULL(SH.Distance,0) AS Distance, ISNULL(SH.TransMode,'') AS TransMode, ISNULL(SH.TransDocNo,'') AS TransDocNo, ISNULL(SH.Transporter,'') AS Transporter, ISNULL(SH.SVehicle,'') AS VehNo, ISNULL(SH.VehType,'') AS VehType, ISNULL(SH.Shipping,'') AS Shipping
FROM Sales_Header SH JOIN Sales_Body SB ON SB.VNo=SH.VNo JOIN Master_Company MC ON MC.ID=SH.Company LEFT JOIN Master_Account MA ON MA.ID=SH.Account LEFT JOIN Master_Product MP ON MP.ID=SB.Product
GO
-- ===== Hotel front office: receipts of a booking kept by frmReservationform =====
ALTER TABLE HotelRoomReceipt_Body ADD Particular nvarchar(200) NULL
GO
ALTER TABLE HotelRoomReceipt_Body ADD Amount decimal(18,2) NULL
GO
ALTER TABLE HotelRoomReceipt_Body ADD Time datetime NULL
GO
ALTER TABLE HotelRoomReceipt_Body ADD SettlementType nvarchar(50) NULL
GO
ALTER TABLE HotelRoomReceipt_Body ADD PaymentMode nvarchar(50) NULL
GO
ALTER TABLE HotelRoomReceipt_Body ADD CardType nvarchar(50) NULL
GO
ALTER TABLE HotelRoomReceipt_Body ADD BankName nvarchar(50) NULL
GO
-- ===== Reports: views the report catalogue (ReportCatalogue.vb) reads =====
CREATE VIEW Report_VoucherDate AS
SELECT VNo, Date, 'PURCHASE' AS Type FROM Purchase_Header
UNION ALL SELECT VNo, Date, 'SALESRETURN' FROM SALESRETURN_Header
UNION ALL SELECT VNo, Date, 'OPENINGSTOCK' FROM OPENINGSTOCK_Header
UNION ALL SELECT VNo, Date, 'PRODUCTION' FROM Production_Header
UNION ALL SELECT VNo, Date, 'RAWMATERIAL' FROM Production_Header
UNION ALL SELECT VNo, Date, 'PHYSICALSTOCK' FROM PHYSICALSTOCK_Header
UNION ALL SELECT VNo, Date, 'SALES' FROM Sales_Header
UNION ALL SELECT VNo, Date, 'PURCHASERETURN' FROM PURCHASERETURN_Header
UNION ALL SELECT VNo, Date, 'DAMAGED' FROM DAMAGED_Header
GO
CREATE VIEW Report_StockLedger AS
SELECT S.ID, S.VNo, S.Type, S.Product, S.BatchNo, S.Unit, S.Location, S.Company, ISNULL(S.Receipt,0) AS Receipt, ISNULL(S.Issued,0) AS Issued,
 (SELECT MAX(D.Date) FROM Report_VoucherDate D WHERE D.VNo=S.VNo AND D.Type=S.Type) AS Date
FROM StockLedger S
GO
CREATE VIEW Report_CashBook AS
SELECT VNo, Date, Company, ISNULL(CashAccount,(SELECT MIN(ID) FROM Master_Account WHERE AccountType=1)) AS Account, 'SALES '+ISNULL((SELECT Name FROM Master_Account WHERE ID=SH.Account),'') AS Particulars, ISNULL(CashReceipt,0)-ISNULL(CashRefund,0) AS Debit, CAST(0 AS decimal(18,2)) AS Credit, 'SALES' AS Type FROM Sales_Header SH WHERE ISNULL(CashReceipt,0)-ISNULL(CashRefund,0)<>0
UNION ALL SELECT VNo, Date, Company, ISNULL(CardBank,(SELECT MIN(ID) FROM Master_Account WHERE AccountType IN (2,5) AND ISNULL(IsGroup,0)=0)), 'SALES '+ISNULL((SELECT Name FROM Master_Account WHERE ID=SH.Account),''), ISNULL(BankReceipt,0), 0, 'SALES' FROM Sales_Header SH WHERE ISNULL(BankReceipt,0)<>0
UNION ALL SELECT VNo, Date, Company, ISNULL(CashAccount,(SELECT MIN(ID) FROM Master_Account WHERE AccountType=1)), 'SALES RETURN '+ISNULL((SELECT Name FROM Master_Account WHERE ID=SH.Account),''), 0, ISNULL(CashReceipt,0)-ISNULL(CashRefund,0), 'SALESRETURN' FROM SALESRETURN_Header SH WHERE ISNULL(CashReceipt,0)-ISNULL(CashRefund,0)<>0
UNION ALL SELECT VNo, Date, Company, ISNULL(CashAccount,(SELECT MIN(ID) FROM Master_Account WHERE AccountType=1)), 'PURCHASE '+ISNULL((SELECT Name FROM Master_Account WHERE ID=SH.Account),''), 0, ISNULL(CashReceipt,0)-ISNULL(CashRefund,0), 'PURCHASE' FROM Purchase_Header SH WHERE ISNULL(CashReceipt,0)-ISNULL(CashRefund,0)<>0
UNION ALL SELECT VNo, Date, Company, ISNULL(CashAccount,(SELECT MIN(ID) FROM Master_Account WHERE AccountType=1)), 'PURCHASE RETURN '+ISNULL((SELECT Name FROM Master_Account WHERE ID=SH.Account),''), ISNULL(CashReceipt,0)-ISNULL(CashRefund,0), 0, 'PURCHASERETURN' FROM PURCHASERETURN_Header SH WHERE ISNULL(CashReceipt,0)-ISNULL(CashRefund,0)<>0
UNION ALL SELECT VNo, Date, Company, Contra, ISNULL(Type,'')+' '+ISNULL((SELECT Name FROM Master_Account WHERE ID=CB.Account),'')+' '+ISNULL(Comment1,''), ISNULL(Credit,0), ISNULL(Debit,0), ISNULL(Type,'') FROM Cash_Body CB WHERE ISNULL(Contra,0)<>0 AND ISNULL(Account,0)<>0
GO
CREATE VIEW Report_Ledger AS
SELECT VNo, Date, Company, AccountID, Contra AS Particulars, ISNULL(Debit,0) AS Debit, ISNULL(Credit,0) AS Credit FROM S_AccountLedger
UNION ALL SELECT VNo, Date, Company, (SELECT MIN(ID) FROM Master_Account WHERE AccountType=101), 'SALES '+ISNULL((SELECT Name FROM Master_Account WHERE ID=SH.Account),''), 0, ISNULL(InvoiceValue,0) FROM Sales_Header SH
UNION ALL SELECT VNo, Date, Company, (SELECT MIN(ID) FROM Master_Account WHERE AccountType=102), 'SALES RETURN '+ISNULL((SELECT Name FROM Master_Account WHERE ID=SH.Account),''), ISNULL(InvoiceValue,0), 0 FROM SALESRETURN_Header SH
UNION ALL SELECT VNo, Date, Company, (SELECT MIN(ID) FROM Master_Account WHERE AccountType=201), 'PURCHASE '+ISNULL((SELECT Name FROM Master_Account WHERE ID=SH.Account),''), ISNULL(InvoiceValue,0), 0 FROM Purchase_Header SH
UNION ALL SELECT VNo, Date, Company, (SELECT MIN(ID) FROM Master_Account WHERE AccountType=202), 'PURCHASE RETURN '+ISNULL((SELECT Name FROM Master_Account WHERE ID=SH.Account),''), 0, ISNULL(InvoiceValue,0) FROM PURCHASERETURN_Header SH
GO

-- ===== Stock screens: tables the new masters keep =====
-- MASTER_NOSIL: pump nozzles (nosils) of a fuel product.
CREATE TABLE Master_Nosil (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, Name nvarchar(100) NULL, NosilType nvarchar(200) NULL, Product bigint NULL,
  OpeningReading decimal(18,2) NULL
)
GO

-- ===== Printing and pump closing =====
-- Bill_Layout: the layout of a graphic (PageType GUI) or text (CUI) bill format, one row per item of the
-- GUI_/CUI_Page_Settings row PageID. Section PAGE holds the page (X = width, Y = height: hundredths of an
-- inch for GUI, characters and lines for CUI; Width = printer number 1-5); HQUERY and BQUERY hold the
-- header and body SQL in Caption (taking @VNo); HEADER, BODY and FOOTER rows are the printed items.
CREATE TABLE Bill_Layout (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, PageType nvarchar(3) NULL, PageID bigint NULL, Section nvarchar(10) NULL, SNo int NULL,
  Caption nvarchar(max) NULL, Field nvarchar(100) NULL, X int NULL, Y int NULL, Width int NULL, FontSize decimal(5,1) NULL, Bold int NULL,
  Align nvarchar(10) NULL
)
GO
-- Pump_Reading: the meter readings of each pump nozzle (Master_Nosil) taken at pump closing (Pumpreading_2).
CREATE TABLE Pump_Reading (
  ID bigint IDENTITY(1,1) NOT NULL PRIMARY KEY, Date datetime NULL, Nosil bigint NULL, Product bigint NULL, Opening decimal(18,2) NULL,
  Closing decimal(18,2) NULL, Testing decimal(18,2) NULL, SalesQty decimal(18,3) NULL, Rate decimal(18,2) NULL, Amount decimal(18,2) NULL,
  BilledQty decimal(18,3) NULL, Username bigint NULL, Company bigint NULL
)
GO
-- eCommerceCustomers and eCommerceITEMS: web-shop flag of accounts and products.
ALTER TABLE Master_Account ADD ECA int NULL
GO
ALTER TABLE Master_Product ADD ECA int NULL
GO



-- ===== Purchase: order, material-request and delivery-note numbers a purchase line came from =====
-- frmPurchaseinfo (Main_Purchase) SaveHeader writes OrderNo, MaterialNo and DeliveryNo on every line of each purchase kind;
-- PURCHASEPERFORMA_Header takes the estimate amount as the other purchase headers do.
ALTER TABLE Purchase_Body ADD OrderNo nvarchar(100) NULL
GO
ALTER TABLE Purchase_Body ADD MaterialNo nvarchar(100) NULL
GO
ALTER TABLE Purchase_Body ADD DeliveryNo nvarchar(100) NULL
GO
ALTER TABLE PURCHASERETURN_Body ADD OrderNo nvarchar(100) NULL
GO
ALTER TABLE PURCHASERETURN_Body ADD MaterialNo nvarchar(100) NULL
GO
ALTER TABLE PURCHASERETURN_Body ADD DeliveryNo nvarchar(100) NULL
GO
ALTER TABLE PURCHASEORDER_Body ADD OrderNo nvarchar(100) NULL
GO
ALTER TABLE PURCHASEORDER_Body ADD MaterialNo nvarchar(100) NULL
GO
ALTER TABLE PURCHASEORDER_Body ADD DeliveryNo nvarchar(100) NULL
GO
ALTER TABLE PURCHASEPERFORMA_Body ADD OrderNo nvarchar(100) NULL
GO
ALTER TABLE PURCHASEPERFORMA_Body ADD MaterialNo nvarchar(100) NULL
GO
ALTER TABLE PURCHASEPERFORMA_Body ADD DeliveryNo nvarchar(100) NULL
GO
ALTER TABLE PURCHASEPERFORMARETURN_Body ADD OrderNo nvarchar(100) NULL
GO
ALTER TABLE PURCHASEPERFORMARETURN_Body ADD MaterialNo nvarchar(100) NULL
GO
ALTER TABLE PURCHASEPERFORMARETURN_Body ADD DeliveryNo nvarchar(100) NULL
GO
ALTER TABLE OPENINGSTOCK_Body ADD OrderNo nvarchar(100) NULL
GO
ALTER TABLE OPENINGSTOCK_Body ADD MaterialNo nvarchar(100) NULL
GO
ALTER TABLE OPENINGSTOCK_Body ADD DeliveryNo nvarchar(100) NULL
GO
ALTER TABLE OPENINGSTOCKPERFORMA_Body ADD OrderNo nvarchar(100) NULL
GO
ALTER TABLE OPENINGSTOCKPERFORMA_Body ADD MaterialNo nvarchar(100) NULL
GO
ALTER TABLE OPENINGSTOCKPERFORMA_Body ADD DeliveryNo nvarchar(100) NULL
GO
ALTER TABLE DAMAGED_Body ADD OrderNo nvarchar(100) NULL
GO
ALTER TABLE DAMAGED_Body ADD MaterialNo nvarchar(100) NULL
GO
ALTER TABLE DAMAGED_Body ADD DeliveryNo nvarchar(100) NULL
GO
ALTER TABLE PURCHASEPERFORMA_Header ADD ESTIMATEVALUE decimal(18,2) NULL
GO

-- ===== Stock screens: physical stock and indent entry (Master_Physicalstock2) write the =====
-- order, material-request and delivery-note numbers into their body tables as the purchase bodies do.
ALTER TABLE PHYSICALSTOCK_Body ADD OrderNo nvarchar(100) NULL
GO
ALTER TABLE PHYSICALSTOCK_Body ADD MaterialNo nvarchar(100) NULL
GO
ALTER TABLE PHYSICALSTOCK_Body ADD DeliveryNo nvarchar(100) NULL
GO
ALTER TABLE INDENTENTRY_Body ADD OrderNo nvarchar(100) NULL
GO
ALTER TABLE INDENTENTRY_Body ADD MaterialNo nvarchar(100) NULL
GO
ALTER TABLE INDENTENTRY_Body ADD DeliveryNo nvarchar(100) NULL
GO

-- ===== Purchase: columns the purchase screens read from every purchase kind's header =====
-- The bill search (frmSearchdialog, Tag INVOICE) lists each header's PointsCustomer, TaxType and OrderTaken; MASTER_PURCHASE_GST_NEW's
-- VIEWRowAdd reads TaxType and its Copy to Performa writes it into PURCHASEPERFORMA_Header.
ALTER TABLE Purchase_Header ADD PointsCustomer bigint NULL
GO
ALTER TABLE Purchase_Header ADD OrderTaken nvarchar(100) NULL
GO
ALTER TABLE PURCHASERETURN_Header ADD PointsCustomer bigint NULL
GO
ALTER TABLE PURCHASERETURN_Header ADD OrderTaken nvarchar(100) NULL
GO
ALTER TABLE PURCHASEORDER_Header ADD PointsCustomer bigint NULL
GO
ALTER TABLE PURCHASEORDER_Header ADD OrderTaken nvarchar(100) NULL
GO
ALTER TABLE PURCHASEPERFORMA_Header ADD PointsCustomer bigint NULL
GO
ALTER TABLE PURCHASEPERFORMA_Header ADD OrderTaken nvarchar(100) NULL
GO
ALTER TABLE PURCHASEPERFORMARETURN_Header ADD PointsCustomer bigint NULL
GO
ALTER TABLE PURCHASEPERFORMARETURN_Header ADD OrderTaken nvarchar(100) NULL
GO
ALTER TABLE DAMAGED_Header ADD PointsCustomer bigint NULL
GO
ALTER TABLE DAMAGED_Header ADD OrderTaken nvarchar(100) NULL
GO
ALTER TABLE OPENINGSTOCK_Header ADD PointsCustomer bigint NULL
GO
ALTER TABLE OPENINGSTOCK_Header ADD OrderTaken nvarchar(100) NULL
GO
ALTER TABLE OPENINGSTOCKPERFORMA_Header ADD PointsCustomer bigint NULL
GO
ALTER TABLE OPENINGSTOCKPERFORMA_Header ADD OrderTaken nvarchar(100) NULL
GO
ALTER TABLE PURCHASEPERFORMA_Header ADD TaxType nvarchar(50) NULL
GO
