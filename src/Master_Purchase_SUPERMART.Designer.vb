Partial Class Master_Purchase_SUPERMART
    Inherits System.Windows.Forms.Form

    Private DT As New DataTable
    Private PartyID As String = ""
    Private RowIndex As Integer = 0
    Private BatchAvail As Boolean = True
    Private HeaderControls As New Hashtable
    Public PGridSearch As String = ""
    Private LastField_Focus As Boolean = False
    Private BatchFocus As Boolean = False
    Public Grid_Search_By As String = ""
    Public TAB_Enter_By As Boolean = True
    Public BENEFIT_SEARCH As Integer = 0
    Public DIRECT_GRID_FOCUS As Integer = 0
    Public AFTER_SALES_HEADER_CLEAR As Integer = 0
    Private PricelistS As String = "STANDARD"
    Private HeaderIn As Boolean = False
    Private DataView As Boolean = False
    Private C_E_i_t As Integer = 0
    Private TransactionType As String = ""
    Private Mode As String = "NEW"
    Private Ordervnos As String = ""
    Private Action As String = ""
    Private Roundoff As Integer = 0
    Private OPENINGSTOCK_INCLRATE_INSTEADOF_PURCHASERATE As Integer = 0
    Private ViewData As Boolean = False
    Public MSales As Boolean = False
    Private LoadDT As New DataTable
    Private OLDCellRIndex As Integer = 0
    Private OLDCellCIndex As Integer = 0
    Public EditMode As String = ""
    Public EditVNo As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer


End Class
