' Holds the purchase form's per-instance state, starting from defaults such as mode NEW and price
' list STANDARD, along with the constructor that builds the designer controls and the disposal
' override that releases them.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Partial Public Class frmPurchaseinfo
    Inherits DevExpress.XtraEditors.XtraForm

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
    Public DIRECT_GRID_FOCUS As Integer = 0
    Public AFTER_SALES_HEADER_CLEAR As Integer = 0
    Dim PricelistS As String = "STANDARD"
    Dim BTN_Local_UserID_Text As String = ""
    Dim BTN_Local_CompanyID_Text As String = ""
    Dim UnitqtyLBL_Text As String = "'"
    Dim C_Discount_Text As String = ""
    Public IDV As Integer = 0
    Dim HeaderIn As Boolean = False
    Dim DataView As Boolean = False
    Dim C_E_i_t As Integer = 0
    Dim TransactionType As String = ""
    Dim Mode As String = "NEW"
    Dim Ordervnos As String = ""
    Dim Action As String = ""
    Dim Roundoff As Integer = 0
    Dim OPENINGSTOCK_INCLRATE_INSTEADOF_PURCHASERATE As Integer = 0
    Dim ViewData As Boolean = False
    Public MSales As Boolean = False
    Dim LoadDT As New DataTable
    Dim OLDCellRIndex As Integer = 0
    Dim OLDCellCIndex As Integer = 0
    ''' <summary>
    ''' These are public with empty defaults, so a caller can set them on the instance after
    ''' construction.
    ''' </summary>
    Public EditMode As String = ""
    Public EditVNo As String = ""

    ''' <summary>
    ''' InitializeComponent must run first so the designer controls exist before any other code
    ''' touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose, never from finalization;
        ' components stays Nothing when no designer component needed it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in every case, so the base form still releases its own resources.
        MyBase.Dispose(disposing)
    End Sub
End Class
