' Holds the per-form state of a DevExpress sales form: integer option flags that default to 0,
' points and rate values, port settings, a string queue, card, UPI and cheque details, delivery
' address parts and new-or-edit markers. The constructor builds the designer controls, and Dispose
' releases the designer component container before the base form disposes.
Partial Public Class Sales_Supermarket
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer

#Region "Common Variables"
    Dim Action As String = ""
    Public TABLE As String = ""
    Dim VIEWDATA As String = ""
#End Region

#Region "FORM SELECTION VALUES"
    Dim BarcodeTxt As Decimal = 0.0
    Public ORIGINALTABLE As String = ""
#End Region

#Region "LOADED SETTINGS VALUES"
    Dim WRSFORMAT As Integer = 0
    Dim LMRPValue As Decimal = 0
    ''' <summary>
    ''' These two points values are kept as text preset to "0.00", unlike LPointsvalue, which is a
    ''' Decimal.
    ''' </summary>
    Dim LEditpoints As String = "0.00"
    Dim LIssuedpoints As String = "0.00"
    Dim LPointsvalue As Decimal = 0
    Dim PRICELIST_COUNT As Integer = 0
    Dim Pricelist_Change_Each_Sales_Row As Integer = 0
    Dim NOT_ALLOW_RATE_TYPE_WHOLESALE_RETAILSALE_PRICE_ONLY As Integer = 0
    Dim CREDIT_NOT_ALLOW_CASHRECEIPT As Integer = 0
    Dim NO_NEED_SALES_CASHRECEIPT As Integer = 0
    Dim BARCODE_TO_QTY_999 As Integer = 0
    Dim ALLOW_UNHOLD_TO_ALL_USER As Integer = 0
    Dim ALL_BARCODE_FOCUS_QTY As Integer = 0
    Dim ALERT_PURCHASERATE_LESS_SALESRATE As Integer = 0
    Dim CREDIT_LIMIT As Integer = 0
    Dim COUPEN_SALES As Integer = 0
    Dim ALLOW_NEGATIVE_DISCOUNT As Integer = 0
    Dim CreditCard As String = ""
    Dim Voucher As String = ""
    Dim Manual_Tamil_Dummy_Product As String = ""
    Dim NOT_ALLOW_NEGATIVE_QUANTITY As Integer = 0
    Dim ALLOW_WHOLE_SALE_QTY As Integer = 0


    Dim BaudRate As Integer = 0
    Dim DataBit As Integer = 0
    Dim Portname As String = ""
    Dim VEGITABLEREAD As Integer = 0
    ''' <summary>
    ''' The queue is created with the form, so it is never Nothing and starts empty.
    ''' </summary>
    Dim Q As New Queue(Of String)
    Dim W_S_Value As Decimal = 0
    Dim Roundoff As Integer = 0
    Dim Delivery_Boy_Option As Integer = 0
    Dim Barcode_Weighing_Sticker As Integer = 0
    Dim Barcode_Sep As String = ""
    Dim CashAccount As Integer = 0
    Dim Point_Balance As Decimal = 0.0
    Dim Point_Header_Balance As Decimal = 0.0
    ''' <summary>
    ''' The Integer 0 is implicitly converted, so the field starts as the string "0".
    ''' </summary>
    Dim DeliveryID As String = 0
    Dim Customer_accountType As Integer = 1
#End Region

    Dim Grossamount As Decimal = 0, Credit As Decimal = 0
    Dim CardBankID As String = "", CardBank As String = "", CardType As String = ""
    Dim UPI_Bankid As String = "", UPI_Bank As String = "", UPI_CardType As String = ""
    Dim Cheque_BankID As String = "", Cheque_Bank As String = "", Cheque_No As String = "", Cheque_Date As String = ""
    ''' <summary>
    ''' Editvno and Editmode are Public so other code can set them on the instance; MODE starts as
    ''' "NEW".
    ''' </summary>
    Public Editvno As String = ""
    Public Editmode As String = ""
    Dim MODE As String = "NEW"
    Dim DeliveryPackages As String = ""
    Dim NRow As Integer = 1
    Dim LAddress As String = ""
    Dim LCity As String = ""
    Dim LPin As String = ""
    Dim LPhone As String = ""
    Dim LBox As String = ""
    Dim LBundle As String = ""
    Dim LCover As String = ""

    ''' <summary>
    ''' InitializeComponent runs first so the designer controls exist before any other code touches
    ''' them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container can be Nothing, so it is checked first; the base Dispose runs
        ' either way.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
