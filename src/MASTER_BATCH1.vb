' Declares the designer-side half of a DevExpress form. On disposal it releases the designer's
' component container. It also holds WithEvents references to grid columns, plus public and
' private fields that start as empty strings, False, zero or "0" and that other code can read or
' set. The constructor's only step is to call InitializeComponent.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MASTER_BATCH1
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is still disposed even if disposing the
        ' component container throws.
        Try
            ' The container is disposed only on an explicit Dispose call, when disposing is True,
            ' because during finalization the other managed objects may already have been
            ' collected.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods attach to each of these columns through Handles clauses
    ''' instead of adding handlers by hand.
    ''' </summary>
    Friend WithEvents BReceipt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BIssued As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BQuantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BManufacturer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BSize As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BColor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BPattern As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BStyle As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BFREEPRODUCT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BFREEPRODUCTQTY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BFSIZE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BJUMP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BLSIZE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BPROFIT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BWeight As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Unlike the text columns around it, this is a button column, so its cells show clickable
    ''' buttons rather than editable text.
    ''' </summary>
    Friend WithEvents BSCREATE As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents BCOMMENT1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BCOMMENT2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BCOMMENT3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BInclrate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Freedescriptions As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SPLInclrate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FreeManualQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Margin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InclPurchase As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IncludeMargin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents WSQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cess As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' These defaults mean that reading a field before any caller sets it gives an empty string or
    ''' False, never Nothing.
    ''' </summary>
    Public GridFrom As String = ""
    Dim STRURL As String = ""
    Dim QUERY As String = ""
    Dim QRY As String = ""
    Dim GridSearch As Boolean = False
    Public Table_Name As String = ""
    Dim ExpiryProduct As Boolean = False
    ''' <summary>
    ''' CStr(0) gives the string "0", so both IDs start as "0" rather than as an empty string.
    ''' </summary>
    Public CompanyID As String = CStr(0)
    Public UserID As String = CStr(0)
    Public VNo As String = ""
    Public BatchIdinfo As String = ""
    Public RawMaterial As Boolean = False
    Public Cancel_Stop_Enter As Boolean = False
    Public Callbatchfrom As String = ""
    Public Panel_Search_V As Boolean = True
    Public BTN_info As String = ""
    Dim ACCOUNTNO As String = ""
    Public DUPLICATEBATCH As Boolean = False
    Public BARCODESTRING As String = ""
    Dim Firstload As Integer = 0
    Public Autobatch_Assign As Boolean = False
    Dim ModeChange As Boolean = False
    Dim S_txt_count As Integer = 0
    Dim be As Integer = 0
    Public double_batch_from_sales As Boolean = False
    Dim FirstOpenCheck As Integer = 0
    Dim ALTERNATE_BARCODE As String = ""
    Public GridName As String = ""
    Public FirstStop As Boolean = False
    ''' <summary>
    ''' OldProduct has no initialiser, so unlike the other string fields it stays Nothing until it
    ''' is assigned.
    ''' </summary>
    Dim OldProduct As String
    Public Changeproduct As Boolean = False

    ''' <summary>
    ''' Field initialisers run before this body, so values that callers assign to the public fields
    ''' after New returns are not overwritten by the defaults.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
