' Holds the per-instance state of a DevExpress XtraForm used for agency sales, along with its
' constructor and disposal. Most fields start at a neutral default of 0, an empty string or False,
' while a few start with a fixed value. The Public fields can be read and set by code outside the
' class.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports LanvaTec.ClsMain
Partial Public Class MASTER_AGENCY_SALES
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer

    Dim DT As New DataTable
    Dim PartyID As String = ""
    Dim RowIndex As Integer = 0
    ''' <summary>
    ''' Starts as True, unlike most Boolean fields here, which start as False.
    ''' </summary>
    Dim BatchAvail As Boolean = True
    ''' <summary>
    ''' A Hashtable that stores entries by key, so adding an existing key again throws an exception
    ''' rather than keeping duplicates.
    ''' </summary>
    Private HeaderControls As New Hashtable
    Dim LastField As String = ""
    Public PGridSearch As String = ""
    Dim LastField_Focus As Boolean = False
    Dim BatchFocus As Boolean = False
    Public Grid_Search_By As String = ""
    ''' <summary>
    ''' Starts as True and is Public, so callers can change it before or after the form is shown.
    ''' </summary>
    Public TAB_Enter_By As Boolean = True
    Public BENEFIT_SEARCH As Integer = 0
    Public DIRECT_GRID_FOCUS As Integer = 0
    Public AFTER_SALES_HEADER_CLEAR As Integer = 0
    Dim Pricelist_Changes_for As String = ""
    ''' <summary>
    ''' Starts as "STANDARD" rather than empty, so a price list name is already set before any other
    ''' value is assigned.
    ''' </summary>
    Dim PricelistS As String = "STANDARD"
    Public LOCATION_WISE_STOCK_MAINTAIN As Integer = 0
    Dim Message1 As String = ""
    Dim Message2 As String = ""
    Dim Message3 As String = ""
    Dim HeaderIn As Boolean = False
    Dim DataView As Boolean = False
    Dim so_stop As Integer = 0
    Dim VNoId As Integer = 0
    Dim TOT_Cessamount As Decimal = 0
    Dim C_E_i_t As Integer = 0
    ''' <summary>
    ''' Starts as an empty list, so its contents are kept for the life of the form unless code
    ''' clears it.
    ''' </summary>
    Dim PGrid_UP_Deleted As New ArrayList
    Dim TransactionType As String = ""
    ''' <summary>
    ''' A new form starts in "NEW" mode until code assigns another value.
    ''' </summary>
    Dim Mode As String = "NEW"
    Dim OrderLocation As Integer = 0
    Dim Duedays As Integer = 0
    Dim LDeliveryboy_Tag As String = ""
    Dim Action As String = ""
    Dim NEWBILL_PRICELIST_CHANGE As Integer = 0
    Dim SALES_THREAD_SLEEP As Integer = 0
    Dim SALES_THREAD_SLEEP_TIME As Integer = 0
    Dim Sales_Customer_Select_Must As Integer = 0
    Dim Set_ReadOnly_User_Search_Bill As Integer = 0
    Dim NEGATIVELOCATION_STOCK As Integer = 0
    Dim BILLWISEONLY As Integer = 0
    Dim UNSET_REPRINT_SEARCH_SETPRINT_CASHIER As Integer = 0
    Dim NO_NEED_SALES_CASHRECEIPT As Integer = 0
    Dim DELETE_SALES_ORDER_AFTER_SALES As Integer = 0
    Dim DISABLE_PRICELIST_TO_CASHIER As Integer = 0
    Dim SET_ENABLE_SALES_SEARCH_ALL As Integer = 0
    Dim Sales_Product_Edit_Set_Default_Qty As Integer = 0
    Dim EInvoiceGenerate As String = ""
    Public NEGATIVE_STOCK As String = ""
    Dim USER_WISE_SEARCH As String = ""
    Dim LWS As Integer = 0
    Dim NS As String = ""
    Dim Sales_User_Compulsory As String = ""
    Dim CompanyWise As Integer = 0
    Dim COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH As Integer = 0
    Dim COMBINED_STOCK_ALL_LOCATION_WISE_IN_SALES_SEARCH_NEGATIVE As String = ""
    Dim COMPANY_WISE_ACCOUNT_TYPE As String = ""
    Dim POINTSTYPE As String = ""
    Dim SET_ENABLE_QTY_ONLY_CASHIER As Integer = 0
    Dim SET_ENABLE_QTY_ONLY_CASHIER2 As String = ""
    Dim NO_NEED_SALES As String = ""
    Dim Sales_History_Qty_Entry As String = ""
    Dim NEGATIVE_COST As String = ""
    Dim Accounts_Entry_Options As String = ""
    ''' <summary>
    ''' A SortedList keeps its entries ordered by key, and adding a key that already exists throws
    ''' an exception.
    ''' </summary>
    Dim Gridenter As New SortedList
    Dim EditVNO As Boolean = False
    Dim ViewData As Boolean = False
    Dim OLDCellRIndex As Integer = 0
    Dim OLDCellCIndex As Integer = 0
    Dim Sales_Search_Visible As String = ""
    Dim CList As New ArrayList
    Dim MULTIUSER_BILLING As Integer = 0
    Dim K As Integer = 0
    Dim PRICELIST_COUNT As Integer = 0
    Dim AccountCreditLimit As Decimal = 0
    Dim AccountCreditBalance As Decimal = 0
    Public Goto_VNO As String = ""
    Public LoadTable As String = ""
    Public MSales As Boolean = False
    Dim LoadDT As New DataTable
    Dim Purchase_Order As String = ""
    Dim GPay As String = ""
    Dim Transno As String = ""
    Dim CreditCard As String = ""
    Dim StopCreditNote As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run first so the designer's controls exist before any other code
    ''' uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container is only created when the designer adds components, so the null
        ' check prevents a NullReferenceException when there are none.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether disposing is True or False, so the base form always gets to
        ' release its own resources.
        MyBase.Dispose(disposing)
    End Sub
End Class
