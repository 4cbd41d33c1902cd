' Defines the sales form's constructor, its disposal and the per-instance fields that the other
' parts of this partial class share. Construction builds the designer controls first. Every field
' starts at a fixed default: empty strings, zero numbers, MODE set to "NEW", and an empty queue
' and list. Disposal releases designer components before the base form cleans up.
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports CarlosAg.ExcelXmlWriter
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Controls
Imports System.IO.Ports
Imports System.ComponentModel
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports System.Web
Imports QRCoder
Partial Public Class MASTER_SALES_SUPERMART_NEW
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' InitializeComponent must run before any code touches the form's controls, because they do
    ''' not exist until it creates them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when the designer created no disposable components, so this
        ' check avoids a null reference during disposal.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether disposing is True or False, so the form's own cleanup always
        ' happens.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer

    Dim Action As String = ""
    ''' <summary>
    ''' Public, so code outside the form can set it before the form is used.
    ''' </summary>
    Public TABLE As String = ""
    Dim VIEWDATA As String = ""
    Dim BarcodeTxt As Decimal = 0
    Public ORIGINALTABLE As String = ""
    Dim LDeliveryboy As Integer = 0
    ''' <summary>
    ''' The integer 0 converts implicitly, so this field starts as the string "0", not as an empty
    ''' string.
    ''' </summary>
    Dim LDeliveryboy_Tag As String = 0
    Dim LDeliveryBoy_Text As String = ""
    Dim DiscMessage As String = ""
    Dim PRICELIST_COUNT As Integer = 0
    Dim PRICELIST_COUNT_ALLOWED_USER As String = ""
    Dim Pricelist_Change_Each_Sales_Row As Integer = 0
    Dim NOT_ALLOW_RATE_TYPE_WHOLESALE_RETAILSALE_PRICE_ONLY As Integer = 0
    Dim CREDIT_NOT_ALLOW_CASHRECEIPT As Integer = 0
    Dim NO_NEED_SALES_CASHRECEIPT As Integer = 0
    Dim NO_NEED_SALES As String = ""
    Dim BARCODE_TO_QTY_999 As Integer = 0
    Dim ALLOW_UNHOLD_TO_ALL_USER As Integer = 0
    Dim ALL_BARCODE_FOCUS_QTY As Integer = 0
    Dim ALERT_PURCHASERATE_LESS_SALESRATE As String = ""
    Dim CREDIT_LIMIT As Integer = 0
    Dim COUPEN_SALES As Integer = 0
    Dim ALLOW_NEGATIVE_DISCOUNT As Integer = 0
    Dim CreditCard As String = ""
    Dim GPay As String = ""
    Dim Transno As String = ""
    Dim Voucher As String = ""
    Dim Manual_Tamil_Dummy_Product As String = ""
    Dim NOT_ALLOW_NEGATIVE_QUANTITY As Integer = 0
    Dim ALLOW_WHOLE_SALE_QTY As Integer = 0
    Dim BaudRate As Integer = 0
    Dim DataBit As Integer = 0
    Dim Portname As String = ""
    Dim VEGITABLEREAD As Integer = 0
    ''' <summary>
    ''' Created when the instance is built, so each form starts with its own empty queue.
    ''' </summary>
    Dim Q As New Queue(Of String)()
    Dim W_S_Value As Decimal = 0.00
    Dim Roundoff As Integer = 0
    Dim Barcode_Weighing_Sticker As Integer = 0
    Dim Barcode_Sep As String = ""
    Dim Wei_Sep_Scan_Sticker As Integer = 0
    Dim LOCATION_WISE_STOCK_MAINTAIN As Integer = 0
    Dim DATESEARCH As Integer = 0
    Dim NEGATIVE_STOCK As String = ""
    Dim SALES_DISCOUNT_FROM As String = ""
    Dim CompanyWise As Integer = 0
    Dim DISABLE_PRICELIST_TO_CASHIER As Integer = 0
    Dim NEWBILL_PRICELIST_CHANGE As Integer = 0
    Dim SALES_DISABLE_OPTIONS As String = ""
    Dim SALES_DISABLE_OPTIONS_FORMS As String = ""
    Dim SALES_DISABLE_OPTIONS_USERS As String = ""
    Dim Sales_User_Compulsory As String = ""
    Dim COMPANY_WISE_ACCOUNT_TYPE As String = ""
    Dim CARD_URL As String = ""
    Dim CARD_MACHINE_INTEGERATION As Integer = 0
    Dim Grossamount As Decimal = 0
    Dim Pricelist_Changes_for As String = ""
    ''' <summary>
    ''' Like Q, each form instance gets its own empty list.
    ''' </summary>
    Dim DeleteAL As New ArrayList()
    ''' <summary>
    ''' Public alongside Editmode, so a caller can supply both values.
    ''' </summary>
    Public Editvno As String = ""
    Public Editmode As String = ""
    Dim Point_Balance As Decimal = 0
    Dim Point_Header_Balance As Decimal = 0
    Dim G_VNo As String = ""
    Dim EInvoiceGenerate As String = ""
    Dim Customer_accountType As Integer = 1
    ''' <summary>
    ''' Starts as "NEW" for every new form instance.
    ''' </summary>
    Dim MODE As String = "NEW"
    Dim DeliveryPackages As String = ""
    ''' <summary>
    ''' Starts at 1 rather than 0.
    ''' </summary>
    Dim NRow As Integer = 1
    Dim Bankname As String = ""
    Dim BankID As Integer = 0
    Dim StopCreditNote As Boolean = False
    Dim Purchase_Order As String = ""
    Dim USER_WISE_SEARCH As String = ""
    Dim Salesbill_VNO As String = ""
End Class
