' Holds the per-instance state of a DevExpress XtraForm, together with its construction and
' teardown. Field initializers run before the constructor body, so every field already has its
' default when InitializeComponent builds the controls.
Imports System.Math
Imports Microsoft.VisualBasic.Interaction
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSpreadsheet.Model
Imports DevExpress.XtraSplashScreen
Imports System.Threading.Thread
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.Data

Partial Public Class MASTER_SALES_GST_NEW
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Created at construction, so this table and LoadDT are never Nothing when the form first
    ''' runs.
    ''' </summary>
    Dim DT As New DataTable
    Dim PartyID As String = ""
    Dim RowIndex As Integer = 0
    Dim BatchAvail As Boolean = True
    ''' <summary>
    ''' The Hashtable stores untyped Object keys and values, so anything read from it must be cast.
    ''' </summary>
    Dim HeaderControls As New Hashtable

    Dim LastField As String = ""
    Public PGridSearch As String = ""
    Private LastField_Focus As Boolean = False
    Dim BatchFocus As Boolean = False
    Public Grid_Search_By As String = ""
    Public TAB_Enter_By As Boolean = True
    Public BENEFIT_SEARCH As Integer = 0
    Public DIRECT_GRID_FOCUS As Integer = 0
    Public AFTER_SALES_HEADER_CLEAR As Integer = 0
    ''' <summary>
    ''' Starts as the STANDARD price list until something assigns another name.
    ''' </summary>
    Dim PricelistS As String = "STANDARD"
    Dim Message1 As String = ""
    Dim Message2 As String = ""
    Dim Message3 As String = ""
    Dim HeaderIn As Boolean = False, DataView As Boolean = False
    Dim so_stop As Integer = 0
    Dim VNoId As Integer = 0
    Dim TOT_Cessamount As Decimal = 0
    Dim C_E_i_t As Integer = 0
    Dim TransactionType As String = ""
    ''' <summary>
    ''' A new form instance starts in NEW mode.
    ''' </summary>
    Dim Mode As String = "NEW"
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
    Dim EditVNO As Boolean = False
    Dim ViewData As Boolean = False
    Dim OLDCellRIndex As Integer = 0
    Dim OLDCellCIndex As Integer = 0
    ''' <summary>
    ''' The ArrayList holds plain Objects, so items need casting when read back.
    ''' </summary>
    Dim CList As New ArrayList
    Dim MULTIUSER_BILLING As Integer = 0
    Dim K As Integer = 0
    Dim PRICELIST_COUNT As Integer = 0
    ''' <summary>
    ''' The credit limit and the balance below both start at zero for each new form.
    ''' </summary>
    Dim AccountCreditLimit As Decimal = 0
    Dim AccountCreditBalance As Decimal = 0
    Public Goto_VNO As String = ""
    Public LoadTable As String = ""
    Public MSales As Boolean = False
    Dim LoadDT As New DataTable
    Dim Purchase_Order As String = ""
    Dim StopCreditNote As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run before any designer control is touched, because it is what
    ''' creates them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The disposing argument is False on the finalizer path, where managed components must not
        ' be touched, and components is Nothing when the designer created none.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call always runs, so the form's own resources are released on both paths.
        MyBase.Dispose(disposing)
    End Sub
End Class
