' Holds the purchase form's per-instance state as fields with starting values, builds the form
' through InitializeComponent, and releases its component container on dispose.
Partial Public Class MASTER_PURCHASE_GST_NEW
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim DT As New DataTable
    Dim PartyID As String = ""
    Dim RowIndex As Integer = 0
    Dim BatchAvail As Boolean = True
    Dim HeaderControls As New Hashtable
    Public PGridSearch As String = ""
    Dim LastField_Focus As Boolean = False
    Dim BatchFocus As Boolean = False
    Public Grid_Search_By As String = ""
    Public TAB_Enter_By As Boolean = True
    Public BENEFIT_SEARCH As Integer = 0
    Dim LOCATION_WISE_STOCK_MAINTAIN As Integer = 0

    Public DIRECT_GRID_FOCUS As Integer = 0
    Public AFTER_SALES_HEADER_CLEAR As Integer = 0
    ''' <summary>
    ''' The price list name starts as STANDARD rather than empty.
    ''' </summary>
    Dim PricelistS As String = "STANDARD"
    Dim USER_WISE_SEARCH As String = ""
    Dim HeaderIn As Boolean = False
    Public EditMode As String = ""
    Public EditVNo As String = ""
    Dim DataView As Boolean = False
    Dim StopCost As Boolean = False
    Dim C_E_i_t As Integer = 0
    Dim TransactionType As String = ""
    ''' <summary>
    ''' The form begins in NEW mode, while EditMode and EditVNo are separate public strings that
    ''' start empty.
    ''' </summary>
    Dim Mode As String = "NEW"
    ''' <summary>
    ''' Created once per form instance, so entries persist across calls until removed.
    ''' </summary>
    Dim DeleteAL As New ArrayList
    Dim OD_Stop As Boolean = False
    Dim Action As String = ""
    Dim PURCHASE_SUPPLIER_ESTIMATE_CASH_BANK As Integer = 0
    Dim BILLWISEONLY As Integer = 0
    Dim PURCHASE_OTHERCOST As String = ""
    Dim TXT_UPDATE_RATE_FROM_PURCHASE As Integer = 0
    Dim TXT_UPDATE_RATE_FROM_PURCHASE_v As String = ""
    Dim TXT_UPDATE_RATE_FROM_PURCHASE_O As String = ""
    Dim ENABLE_LAST_YEAR_PURCHASE_HISTORY As Integer = 0
    Dim ENABLE_LAST_YEAR_PURCHASE_HISTORY_DATABASE As String = ""
    Dim ViewData As Boolean = False

    Public MSales As Boolean = False
    Dim LoadDT As New DataTable
    Dim OLDCellRIndex As Integer = 0
    Dim OLDCellCIndex As Integer = 0
    Dim CList As New ArrayList

    Dim VNoId As Integer = 0

    Dim COMPANY_WISE_ACCOUNT_TYPE As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit dispose (disposing True) when the container
        ' exists; a finalizer call skips straight to the base Dispose.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose runs in both cases.
        MyBase.Dispose(disposing)
    End Sub
End Class
